' Declares the state of a Windows Forms window built around a Lassalle AddFlow diagram control.
' That state includes a PrnFlow object, the diagram's identifying strings, creation and grid
' positions, a group of drawing-style values, and the menu, context-menu, toolbar, dialog and
' status-bar controls the form holds. Because the class is Partial, every declaration here is a
' member of the one frmDiagram type and is per-instance state of each open form. Apart from the
' constants, no field has an initialiser, so each one starts at its type default (Nothing, 0,
' False or SizeF.Empty) until code assigns it.
Option Explicit On 

Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports Lassalle.Flow
Imports Lassalle.PrnFlow

Partial Public Class frmDiagram
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' No object is created for this field here, so it stays Nothing until it is assigned; any
    ''' member that calls through it before then gets a NullReferenceException.
    ''' </summary>
    Private prnflow As Lassalle.PrnFlow.PrnFlow
    '***************************************************************************************
    'para generar el codigo
    Private Path As String
    ''' <summary>
    ''' Like every String field in this class, it starts as Nothing rather than holding text until
    ''' something assigns it.
    ''' </summary>
    Private ModelName As String
    ''' <summary>
    ''' DiaType and DiaID are Public, so code outside this form can read and change them.
    ''' </summary>
    Public DiaType As String
    ''' <summary>
    ''' DiaTypel differs from the public DiaType only by its trailing letter and is a separate
    ''' private field, so writing one never changes the other.
    ''' </summary>
    Private DiaTypel As String
    Private DiaName As String
    Public DiaID As String
    ''' <summary>
    ''' DiaIDSave is a separate private field, so outside code that changes the public DiaID leaves
    ''' this value as it was.
    ''' </summary>
    Private DiaIDSave As String
    ''' <summary>
    ''' A class-level Dim field is Private by default, and as a Boolean it starts as False.
    ''' </summary>
    Dim Allow As Boolean

    ''' <summary>
    ''' These four Integer fields start at 0, so until they are set, any position read from them is
    ''' the origin (0, 0).
    ''' </summary>
    Private PosCreaX As Integer
    Private PosCreaY As Integer
    Private PosGridX As Integer
    Private PosGridY As Integer

    ''' <summary>
    ''' Being a Const, the value 20 is fixed when the code is compiled, and every use reads the same
    ''' number; changing it means rebuilding.
    ''' </summary>
    Private Const fieldHeight As Integer = 20

    '-------------------------------------------------------------------------
    ' Name of GUI tags such as XML tags in document
    '-------------------------------------------------------------------------
    Private Const tagTable As String = "table"

    ' Horizontal gap between printed columns
    Private Const xGap As Single = 1.0F
    ' Vertical gap between printed rows
    Private Const yGap As Single = 1.0F

    ''' <summary>
    ''' Line and colour settings are kept as Strings rather than as DashStyle, Color or numeric
    ''' values, so their text has to be converted before it can set a drawing property.
    ''' </summary>
    Private dashstyle As String
    Private drawwidth As String
    Private shadowstyle As String
    Private fillcolor As String
    Private drawcolor As String
    Private textcolor As String
    Private shadowcolor As String
    Private fontname As String
    ''' <summary>
    ''' The size starts at 0.0, and the System.Drawing.Font constructor rejects a size of zero or
    ''' less with an ArgumentException, so it must be given a positive value before a Font is built
    ''' from it.
    ''' </summary>
    Private fontsize As Single
    ''' <summary>
    ''' The four style flags all start as False, which leaves text regular until one of them is set.
    ''' </summary>
    Private bold As Boolean
    Private italic As Boolean
    Private strikeout As Boolean
    Private underline As Boolean
    Private jump1 As String
    Private roundedcorner As String

    ''' <summary>
    ''' A SizeF field starts as SizeF.Empty, so both Width and Height are 0 until a page size is
    ''' assigned.
    ''' </summary>
    Private pagesize As SizeF
#End Region

    ''' <summary>
    ''' Because the field is WithEvents, any Handles clauses on it are bound to whatever instance it
    ''' currently holds; assigning a new AddFlow moves those handlers to the new object and detaches
    ''' them from the old one.
    ''' </summary>
    Friend WithEvents AddFlow1 As Lassalle.Flow.AddFlow
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' This ContextMenuStrip is separate from the MenuStrip below, and its cmnu items (parent,
    ''' context, detach, delete, close, title, save as image) sit alongside same-purpose mnu items
    ''' on the main menu.
    ''' </summary>
    Friend WithEvents cmnuMouseRightDia As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuGotoParent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuGotoContext As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Separators only group items visually and raise no commands, yet as WithEvents fields they
    ''' can still be reached by name.
    ''' </summary>
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuDetachParent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuDiaDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cMenuDiaClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuDiaTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuDiaSaveAsImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDrawElement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFormat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGoTo As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' mnuDiaDelete and cmnuDiaDelete are two distinct menu items, so a Handles clause on one does
    ''' not cover the other unless both are listed.
    ''' </summary>
    Friend WithEvents mnuDiaDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDiaClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDiaTitle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuDiaSaveAsImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPageSetup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFitToPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintPreview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUndo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRedo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSelectMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelProcess As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelEntity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelFlow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelFlowtype As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSpecEntity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSpecProcess As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSpecFlow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSpecState As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSpecTransition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuReverseFlow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHideFlowtype As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHideValue As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuGridProperties As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' mnuZoomProzent appears to act as a parent entry for the fixed zoom items and the rectangle
    ''' zoom that follow.
    ''' </summary>
    Friend WithEvents mnuZoomProzent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuZoom100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuZoom150 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuZoom75 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuZoomRectangle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuToolbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStatusbar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UserInterfaceOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDefaultMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuDrawEntity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDrawProcess As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDrawFlow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDrawSplitMerge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDrawopCF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuDrawState As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDrawTransition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDrawopCT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuInfoBox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDrawFlowDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEntityStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProcessStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFlowStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuStateStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTransitionStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGotoChild As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGotoParent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGotoContext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCreateChild As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAttachChild As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDetachChild As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCreateParent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAttachParent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDetachParent As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The FD and SC items come in matching pairs for go to, create, attach and detach, so a change
    ''' made to one member of a pair usually has to be repeated on its partner.
    ''' </summary>
    Friend WithEvents mnuGotoChildFD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGotoChildSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCreateChildFD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCreateChildSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAttachChildFD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAttachChildSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDetachChildFD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDetachChildSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCreateParentFD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCreateParentSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAttachParentFD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAttachParentSC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbrMain As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' These two items keep their generic designer names, so their role can only be found from
    ''' their Text and any handlers attached to them.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The toolbar buttons are ToolStripButtons on tbrMain, and their Click events are separate
    ''' from those of the menu items with the same purpose.
    ''' </summary>
    Friend WithEvents tbbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbCopy As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' mnuVisible and mnuToBackground are plain ToolStripMenuItems; any checked state or effect
    ''' they have comes from code that handles them.
    ''' </summary>
    Friend WithEvents mnuVisible As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuToBackground As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuCopyMetafile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveDiagramToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTextBox As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Any component added to this container is disposed together with it, and the field stays
    ''' Nothing until a container is created for it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' From here on, the controls use the older MenuItem, ContextMenu, ToolBarButton, StatusBar and
    ''' StatusBarPanel classes, which cannot be placed in the ToolStrip-based MenuStrip,
    ''' ContextMenuStrip or tbrMain above.
    ''' </summary>
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' sfd and SaveFileDialog1 are two separate SaveFileDialog fields, so the filter, folder or
    ''' file name set on one does not carry over to the other.
    ''' </summary>
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tbbLeer1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbLeer2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbLeer3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbLeer4 As System.Windows.Forms.ToolBarButton
    ''' <summary>
    ''' ContextMenu1 and its mnuDrawFlow...2 items belong to the older menu model and are separate
    ''' from the mnuDrawFlowDefault ToolStripMenuItem, so the two do not share click handling.
    ''' </summary>
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuDrawFlowDefault2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDrawFlowProduct2 As System.Windows.Forms.MenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mnuDrawFlowMaterial2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDrawFlowEnergy2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDrawFlowInformation2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDrawFlowFictitious2 As System.Windows.Forms.MenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' These StatusBarPanel objects show up only when they are added to a StatusBar's Panels
    ''' collection and that bar's ShowPanels is True; otherwise the bar shows its single Text.
    ''' </summary>
    Friend WithEvents stbPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents stbPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents stbPanel1 As System.Windows.Forms.StatusBarPanel

    ''' <summary>
    ''' stbDiagram is an old-style StatusBar, unlike the ToolStrip controls used for the menus and
    ''' toolbar, so its text is set through its own Text or Panels rather than through ToolStrip
    ''' items.
    ''' </summary>
    Friend WithEvents stbDiagram As System.Windows.Forms.StatusBar
#End Region

End Class
