Option Explicit On

Imports Lassalle.Flow
Imports Lassalle.PrnFlow
Imports System.Data.OleDb
Imports System.Runtime.Serialization.Formatters.Binary



''' <summary>
''' Module members are shared by the whole application, so every form sees the others' writes.
''' </summary>
Module Globals

    ''' <summary>
    ''' Microsoft.VisualBasic.Collection is 1-based, and these stay Nothing until assigned with New.
    ''' </summary>
    Public glModel As Collection
    Public glDiagrams As Collection
    Public glProcesses As Collection
    Public glEntities As Collection
    Public glFlows As Collection
    Public glStates As Collection
    Public glTransitions As Collection
    Public glSplitmerges As Collection
    Public glOffpageconnectors As Collection
    Public glNodestyles As Collection
    Public glLinkstyles As Collection
    Public glAttachements As Collection

    ''' <summary>
    ''' These start as "", not Nothing, so test for no value against "".
    ''' </summary>
    Public ParentNumber As String = ""
    Public ParentID As String = ""
    Public ParentEbene As String = ""
    Public ParentDID As String = ""
    Public KindOfChild As String = ""
    Public NoAttach As String = ""
    Public AttachName As String = ""
    Public AttachDiaID As String = ""
    Public AttachPSID As String = ""
    Public AttachDID As String = ""
    Public TVOpen As String = ""
    ''' <summary>
    ''' Held as text, so compare with the string "True", not a Boolean.
    ''' </summary>
    Public RealDoubleClick As String = "True"


    Public Which As String = ""
    Public SaveModelDia As Boolean = False

    Public TypeOfFD As String = "FD" 'FD =   Zielausprägungen werden vom Top-Element zum Bottom-Element verteilt. 
    '                                   TVA(i) = (i-1)*(TVAbbruch-TVAStart)/(Ebenen-1)+TVAStart
    'Kennzahlen müssen besser werden   

    '                                 PP =   Zielausprägungen werden bei fixen Zielen nach oben gegeben, 
    '                                        bei Ober- und Untergrenzen nach unten, bei fixen Gewichten nach oben oder unten
    'Kennzahlen müssen schlechter werden

    'Alles andere bekommt 'nan'
    Public RCMode As Boolean = True
    Public VCalcMode As Boolean = True
    Public CalcAllowed As Boolean = True
    Public Unit As String = "CHF"

    Public GlobalChange As Boolean = False
    Public LocalChange As Boolean = False

    Public ChangedOIC As Boolean = False

    Public Multiple As Boolean = False
    Public SuperGlobalChange As Boolean = False
    Public DialogSettings As Boolean = False
    Public SameFlowAtta As Boolean = False

End Module
