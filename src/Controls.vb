' Wraps a FolderBrowser so callers can show a folder picker that starts at the MyComputer location
' and read the chosen path afterwards. Set Description before calling showDialog. ReturnPath then
' holds the selected directory after OK, or an empty string otherwise.
Imports Lassalle.Flow
Imports Lassalle.PrnFlow
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing.Printing
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Windows.Forms


Public Class FolderBrowserDialog
    Inherits System.Windows.Forms.Design.FolderNameEditor

    Private fb As New FolderBrowser
    ''' <summary>
    ''' Stays Nothing until showDialog has run at least once.
    ''' </summary>
    Private fbReturnPath As String
    Public Description As String

    Public ReadOnly Property ReturnPath() As String
        Get
            Return fbReturnPath
        End Get
    End Property
    Public Function showDialog() As DialogResult
        'Set Initial Options:

        fb.Description = Description
        fb.StartLocation = FolderBrowserFolder.MyComputer

        'Display Dialog
        Dim result As DialogResult = fb.ShowDialog()

        'Confirm Dialog Result is OK then set fbReturnPath
        'to the selected directory path.

        If result = DialogResult.OK Then
            fbReturnPath = fb.DirectoryPath
        Else
            fbReturnPath = String.Empty
        End If

        ' The result is passed back unchanged, so callers can tell a cancel apart from an OK whose
        ' path was stored.
        Return result

    End Function
End Class

Public Class MyNode

End Class
