Imports Lassalle.Flow
Partial Public Class frmDiagram
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiagram))
        Me.MenuItem28 = New System.Windows.Forms.MenuItem
        Me.MenuItem12 = New System.Windows.Forms.MenuItem
        Me.sfd = New System.Windows.Forms.SaveFileDialog
        Me.tbbLeer1 = New System.Windows.Forms.ToolBarButton
        Me.tbbLeer2 = New System.Windows.Forms.ToolBarButton
        Me.tbbLeer3 = New System.Windows.Forms.ToolBarButton
        Me.tbbLeer4 = New System.Windows.Forms.ToolBarButton
        Me.stbDiagram = New System.Windows.Forms.StatusBar
        Me.stbPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.stbPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.stbPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.mnuDrawFlowDefault2 = New System.Windows.Forms.MenuItem
        Me.mnuDrawFlowProduct2 = New System.Windows.Forms.MenuItem
        Me.mnuDrawFlowMaterial2 = New System.Windows.Forms.MenuItem
        Me.mnuDrawFlowEnergy2 = New System.Windows.Forms.MenuItem
        Me.mnuDrawFlowInformation2 = New System.Windows.Forms.MenuItem
        Me.mnuDrawFlowFictitious2 = New System.Windows.Forms.MenuItem
        Me.Label1 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.cmnuMouseRightDia = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuGotoParent = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuGotoContext = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuDetachParent = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuDiaDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.cMenuDiaClose = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuDiaTitle = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuDiaSaveAsImage = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveDiagramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDiaDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuDiaClose = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDiaTitle = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuDiaSaveAsImage = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPageSetup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFitToPage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrintPreview = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUndo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRedo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCut = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSelectMode = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelectAll = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelEntity = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelProcess = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelFlow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSelFlowtype = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSpecEntity = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecProcess = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecFlow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecState = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSpecTransition = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReverseFlow = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCopyMetafile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHideFlowtype = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHideValue = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuGridProperties = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuZoomProzent = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoom100 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoom150 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoom75 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoomRectangle = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuToolbar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStatusbar = New System.Windows.Forms.ToolStripMenuItem
        Me.UserInterfaceOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuDrawElement = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDefaultMode = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuDrawEntity = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDrawProcess = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDrawFlow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDrawFlowDefault = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDrawSplitMerge = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDrawopCF = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuDrawState = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDrawTransition = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDrawopCT = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuInfoBox = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTextBox = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEntityStyle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProcessStyle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFlowStyle = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuStateStyle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTransitionStyle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGoTo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGotoChild = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGotoChildFD = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGotoChildSC = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGotoParent = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGotoContext = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCreateChild = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCreateChildFD = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCreateChildSC = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAttachChild = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAttachChildFD = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAttachChildSC = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDetachChild = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDetachChildFD = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDetachChildSC = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCreateParent = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCreateParentFD = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCreateParentSC = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAttachParent = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAttachParentFD = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAttachParentSC = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDetachParent = New System.Windows.Forms.ToolStripMenuItem
        Me.tbrMain = New System.Windows.Forms.ToolStrip
        Me.tbbPrint = New System.Windows.Forms.ToolStripButton
        Me.tbbPreview = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.tbbCut = New System.Windows.Forms.ToolStripButton
        Me.tbbCopy = New System.Windows.Forms.ToolStripButton
        Me.tbbPaste = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.tbbUndo = New System.Windows.Forms.ToolStripButton
        Me.tbbRedo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.tbbDefault = New System.Windows.Forms.ToolStripButton
        Me.tbbEntity = New System.Windows.Forms.ToolStripButton
        Me.tbbProcess = New System.Windows.Forms.ToolStripButton
        Me.tbbState = New System.Windows.Forms.ToolStripButton
        Me.tbbFlow = New System.Windows.Forms.ToolStripButton
        Me.tbbTransition = New System.Windows.Forms.ToolStripButton
        Me.tbbSplitMerge = New System.Windows.Forms.ToolStripButton
        Me.tbbopCF = New System.Windows.Forms.ToolStripButton
        Me.tbbopCT = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator
        Me.tbbGotoChildfd = New System.Windows.Forms.ToolStripButton
        Me.tbbGotoChildsc = New System.Windows.Forms.ToolStripButton
        Me.tbbGotoParent = New System.Windows.Forms.ToolStripButton
        Me.tbbGotoContext = New System.Windows.Forms.ToolStripButton
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMouseRightE = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificationE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFormatE = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormatResetE = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMouseRightP = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificationP = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFormatP = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormatResetP = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuGTCP = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGTCPfd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGTCPsc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCCDP = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCCDPfd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCCDPsc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuACDP = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuACDPfd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuACDPsc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDCDP = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDCDPfd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDCDPsc = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMouseRightF = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificationF = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFormatF = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormatResetF = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReverseFlowRM = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMouseRightS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificationS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFormatS = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormatResetS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuGTCS = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCCDS = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuACDS = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDCDS = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMouseRightT = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificationT = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFormatT = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFormatResetT = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMouseRightVisible = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuVisible = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToBackground = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.AddFlow1 = New Lassalle.Flow.AddFlow
        CType(Me.stbPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stbPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stbPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmnuMouseRightDia.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.tbrMain.SuspendLayout()
        Me.cmnuMouseRightE.SuspendLayout()
        Me.cmnuMouseRightP.SuspendLayout()
        Me.cmnuMouseRightF.SuspendLayout()
        Me.cmnuMouseRightS.SuspendLayout()
        Me.cmnuMouseRightT.SuspendLayout()
        Me.cmnuMouseRightVisible.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = -1
        Me.MenuItem28.Text = ""
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = -1
        Me.MenuItem12.Text = ""
        '
        'sfd
        '
        Me.sfd.FileName = "doc1"
        '
        'tbbLeer1
        '
        Me.tbbLeer1.Name = "tbbLeer1"
        Me.tbbLeer1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbLeer2
        '
        Me.tbbLeer2.Name = "tbbLeer2"
        Me.tbbLeer2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbLeer3
        '
        Me.tbbLeer3.Name = "tbbLeer3"
        Me.tbbLeer3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbLeer4
        '
        Me.tbbLeer4.Name = "tbbLeer4"
        Me.tbbLeer4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'stbDiagram
        '
        Me.stbDiagram.Location = New System.Drawing.Point(0, 210)
        Me.stbDiagram.Name = "stbDiagram"
        Me.stbDiagram.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.stbPanel1, Me.stbPanel2, Me.stbPanel3})
        Me.stbDiagram.ShowPanels = True
        Me.stbDiagram.Size = New System.Drawing.Size(672, 24)
        Me.stbDiagram.TabIndex = 2
        '
        'stbPanel1
        '
        Me.stbPanel1.Name = "stbPanel1"
        Me.stbPanel1.Width = 250
        '
        'stbPanel2
        '
        Me.stbPanel2.Name = "stbPanel2"
        Me.stbPanel2.Width = 200
        '
        'stbPanel3
        '
        Me.stbPanel3.Name = "stbPanel3"
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDrawFlowDefault2, Me.mnuDrawFlowProduct2, Me.mnuDrawFlowMaterial2, Me.mnuDrawFlowEnergy2, Me.mnuDrawFlowInformation2, Me.mnuDrawFlowFictitious2})
        '
        'mnuDrawFlowDefault2
        '
        Me.mnuDrawFlowDefault2.Index = 0
        Me.mnuDrawFlowDefault2.Text = "Default Flow"
        '
        'mnuDrawFlowProduct2
        '
        Me.mnuDrawFlowProduct2.Enabled = False
        Me.mnuDrawFlowProduct2.Index = 1
        Me.mnuDrawFlowProduct2.Text = "Product Flow"
        '
        'mnuDrawFlowMaterial2
        '
        Me.mnuDrawFlowMaterial2.Enabled = False
        Me.mnuDrawFlowMaterial2.Index = 2
        Me.mnuDrawFlowMaterial2.Text = "Material Flow"
        '
        'mnuDrawFlowEnergy2
        '
        Me.mnuDrawFlowEnergy2.Enabled = False
        Me.mnuDrawFlowEnergy2.Index = 3
        Me.mnuDrawFlowEnergy2.Text = "Energy Flow"
        '
        'mnuDrawFlowInformation2
        '
        Me.mnuDrawFlowInformation2.Enabled = False
        Me.mnuDrawFlowInformation2.Index = 4
        Me.mnuDrawFlowInformation2.Text = "Information Flow"
        '
        'mnuDrawFlowFictitious2
        '
        Me.mnuDrawFlowFictitious2.Enabled = False
        Me.mnuDrawFlowFictitious2.Index = 5
        Me.mnuDrawFlowFictitious2.Text = "Fictitious Flow"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Visible = False
        '
        'cmnuMouseRightDia
        '
        Me.cmnuMouseRightDia.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuGotoParent, Me.cmnuGotoContext, Me.ToolStripSeparator1, Me.cmnuDetachParent, Me.ToolStripSeparator2, Me.cmnuDiaDelete, Me.cMenuDiaClose, Me.cmnuDiaTitle, Me.ToolStripSeparator3, Me.cmnuDiaSaveAsImage})
        Me.cmnuMouseRightDia.Name = "cmnuMouseRightDia"
        Me.cmnuMouseRightDia.Size = New System.Drawing.Size(220, 176)
        '
        'cmnuGotoParent
        '
        Me.cmnuGotoParent.Enabled = False
        Me.cmnuGotoParent.Name = "cmnuGotoParent"
        Me.cmnuGotoParent.Size = New System.Drawing.Size(219, 22)
        Me.cmnuGotoParent.Text = "Go to Parent Diagram"
        '
        'cmnuGotoContext
        '
        Me.cmnuGotoContext.Enabled = False
        Me.cmnuGotoContext.Name = "cmnuGotoContext"
        Me.cmnuGotoContext.Size = New System.Drawing.Size(219, 22)
        Me.cmnuGotoContext.Text = "Go to Context Diagram"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(216, 6)
        '
        'cmnuDetachParent
        '
        Me.cmnuDetachParent.Enabled = False
        Me.cmnuDetachParent.Name = "cmnuDetachParent"
        Me.cmnuDetachParent.Size = New System.Drawing.Size(219, 22)
        Me.cmnuDetachParent.Text = "Detach from Parent Process"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(216, 6)
        '
        'cmnuDiaDelete
        '
        Me.cmnuDiaDelete.Name = "cmnuDiaDelete"
        Me.cmnuDiaDelete.Size = New System.Drawing.Size(219, 22)
        Me.cmnuDiaDelete.Text = "Delete Diagram"
        '
        'cMenuDiaClose
        '
        Me.cMenuDiaClose.Name = "cMenuDiaClose"
        Me.cMenuDiaClose.Size = New System.Drawing.Size(219, 22)
        Me.cMenuDiaClose.Text = "Close Diagram"
        '
        'cmnuDiaTitle
        '
        Me.cmnuDiaTitle.Enabled = False
        Me.cmnuDiaTitle.Name = "cmnuDiaTitle"
        Me.cmnuDiaTitle.Size = New System.Drawing.Size(219, 22)
        Me.cmnuDiaTitle.Text = "Change Diagram Name..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(216, 6)
        '
        'cmnuDiaSaveAsImage
        '
        Me.cmnuDiaSaveAsImage.Enabled = False
        Me.cmnuDiaSaveAsImage.Name = "cmnuDiaSaveAsImage"
        Me.cmnuDiaSaveAsImage.Size = New System.Drawing.Size(219, 22)
        Me.cmnuDiaSaveAsImage.Text = "Save Diagram as Image..."
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuView, Me.mnuDrawElement, Me.mnuFormat, Me.mnuGoTo})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(672, 24)
        Me.MenuStrip2.TabIndex = 6
        Me.MenuStrip2.Text = "MenuStrip2"
        Me.MenuStrip2.Visible = False
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveDiagramToolStripMenuItem, Me.mnuDiaDelete, Me.MenuDiaClose, Me.mnuDiaTitle, Me.ToolStripSeparator4, Me.mnuDiaSaveAsImage, Me.ToolStripSeparator5, Me.mnuPageSetup, Me.mnuFitToPage, Me.mnuPrint, Me.mnuPrintPreview, Me.ToolStripSeparator32})
        Me.mnuFile.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, fieldHeight)
        Me.mnuFile.Text = "&File"
        '
        'SaveDiagramToolStripMenuItem
        '
        Me.SaveDiagramToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.SaveDiagramToolStripMenuItem.MergeIndex = 2
        Me.SaveDiagramToolStripMenuItem.Name = "SaveDiagramToolStripMenuItem"
        Me.SaveDiagramToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveDiagramToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.SaveDiagramToolStripMenuItem.Text = "Save Diagram"
        '
        'mnuDiaDelete
        '
        Me.mnuDiaDelete.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuDiaDelete.MergeIndex = 3
        Me.mnuDiaDelete.Name = "mnuDiaDelete"
        Me.mnuDiaDelete.Size = New System.Drawing.Size(210, 22)
        Me.mnuDiaDelete.Text = "Delete Diagram"
        '
        'MenuDiaClose
        '
        Me.MenuDiaClose.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.MenuDiaClose.MergeIndex = 4
        Me.MenuDiaClose.Name = "MenuDiaClose"
        Me.MenuDiaClose.Size = New System.Drawing.Size(210, 22)
        Me.MenuDiaClose.Text = "Close Diagram"
        '
        'mnuDiaTitle
        '
        Me.mnuDiaTitle.Enabled = False
        Me.mnuDiaTitle.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuDiaTitle.MergeIndex = 5
        Me.mnuDiaTitle.Name = "mnuDiaTitle"
        Me.mnuDiaTitle.Size = New System.Drawing.Size(210, 22)
        Me.mnuDiaTitle.Text = "Change Diagram Name..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.MergeAction = System.Windows.Forms.MergeAction.Replace
        Me.ToolStripSeparator4.MergeIndex = 19
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(207, 6)
        '
        'mnuDiaSaveAsImage
        '
        Me.mnuDiaSaveAsImage.Enabled = False
        Me.mnuDiaSaveAsImage.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuDiaSaveAsImage.MergeIndex = 7
        Me.mnuDiaSaveAsImage.Name = "mnuDiaSaveAsImage"
        Me.mnuDiaSaveAsImage.Size = New System.Drawing.Size(210, 22)
        Me.mnuDiaSaveAsImage.Text = "Save Diagram as Image..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ToolStripSeparator5.MergeIndex = 8
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(207, 6)
        '
        'mnuPageSetup
        '
        Me.mnuPageSetup.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuPageSetup.MergeIndex = 14
        Me.mnuPageSetup.Name = "mnuPageSetup"
        Me.mnuPageSetup.Size = New System.Drawing.Size(210, 22)
        Me.mnuPageSetup.Text = "Page Setup..."
        '
        'mnuFitToPage
        '
        Me.mnuFitToPage.Enabled = False
        Me.mnuFitToPage.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuFitToPage.MergeIndex = 15
        Me.mnuFitToPage.Name = "mnuFitToPage"
        Me.mnuFitToPage.Size = New System.Drawing.Size(210, 22)
        Me.mnuFitToPage.Text = "Fit To Page"
        '
        'mnuPrint
        '
        Me.mnuPrint.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuPrint.MergeIndex = 16
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.Size = New System.Drawing.Size(210, 22)
        Me.mnuPrint.Text = "Print..."
        '
        'mnuPrintPreview
        '
        Me.mnuPrintPreview.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuPrintPreview.MergeIndex = 17
        Me.mnuPrintPreview.Name = "mnuPrintPreview"
        Me.mnuPrintPreview.Size = New System.Drawing.Size(210, 22)
        Me.mnuPrintPreview.Text = "Print Preview..."
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ToolStripSeparator32.MergeIndex = 18
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(207, 6)
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUndo, Me.mnuRedo, Me.ToolStripSeparator6, Me.mnuCopy, Me.mnuCut, Me.mnuPaste, Me.DeleteMenu, Me.ToolStripSeparator7, Me.mnuSelectMode, Me.mnuSelectAll, Me.mnuSelEntity, Me.mnuSelProcess, Me.mnuSelFlow, Me.mnuSelFlowtype, Me.ToolStripSeparator8, Me.mnuSpecEntity, Me.mnuSpecProcess, Me.mnuSpecFlow, Me.mnuSpecState, Me.mnuSpecTransition, Me.ToolStripSeparator9, Me.mnuReverseFlow, Me.ToolStripSeparator34, Me.mnuCopyMetafile})
        Me.mnuEdit.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuEdit.MergeIndex = 1
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(37, fieldHeight)
        Me.mnuEdit.Text = "Edit"
        '
        'mnuUndo
        '
        Me.mnuUndo.Enabled = False
        Me.mnuUndo.Name = "mnuUndo"
        Me.mnuUndo.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.mnuUndo.Size = New System.Drawing.Size(251, 22)
        Me.mnuUndo.Text = "Undo"
        '
        'mnuRedo
        '
        Me.mnuRedo.Enabled = False
        Me.mnuRedo.Name = "mnuRedo"
        Me.mnuRedo.Size = New System.Drawing.Size(251, 22)
        Me.mnuRedo.Text = "Redo"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(248, 6)
        '
        'mnuCopy
        '
        Me.mnuCopy.Enabled = False
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuCopy.Size = New System.Drawing.Size(251, 22)
        Me.mnuCopy.Text = "Copy"
        '
        'mnuCut
        '
        Me.mnuCut.Enabled = False
        Me.mnuCut.Name = "mnuCut"
        Me.mnuCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuCut.Size = New System.Drawing.Size(251, 22)
        Me.mnuCut.Text = "Cut"
        '
        'mnuPaste
        '
        Me.mnuPaste.Enabled = False
        Me.mnuPaste.Name = "mnuPaste"
        Me.mnuPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mnuPaste.Size = New System.Drawing.Size(251, 22)
        Me.mnuPaste.Text = "Paste"
        '
        'DeleteMenu
        '
        Me.DeleteMenu.Name = "DeleteMenu"
        Me.DeleteMenu.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.DeleteMenu.Size = New System.Drawing.Size(251, 22)
        Me.DeleteMenu.Text = "Delete"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(248, 6)
        '
        'mnuSelectMode
        '
        Me.mnuSelectMode.Name = "mnuSelectMode"
        Me.mnuSelectMode.Size = New System.Drawing.Size(251, 22)
        Me.mnuSelectMode.Text = "Select Rectangle"
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Name = "mnuSelectAll"
        Me.mnuSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuSelectAll.Size = New System.Drawing.Size(251, 22)
        Me.mnuSelectAll.Text = "Select all"
        '
        'mnuSelEntity
        '
        Me.mnuSelEntity.Enabled = False
        Me.mnuSelEntity.Name = "mnuSelEntity"
        Me.mnuSelEntity.Size = New System.Drawing.Size(251, 22)
        Me.mnuSelEntity.Text = "Select all External Entities"
        '
        'mnuSelProcess
        '
        Me.mnuSelProcess.Enabled = False
        Me.mnuSelProcess.Name = "mnuSelProcess"
        Me.mnuSelProcess.Size = New System.Drawing.Size(251, 22)
        Me.mnuSelProcess.Text = "Select all Processes"
        '
        'mnuSelFlow
        '
        Me.mnuSelFlow.Enabled = False
        Me.mnuSelFlow.Name = "mnuSelFlow"
        Me.mnuSelFlow.Size = New System.Drawing.Size(251, 22)
        Me.mnuSelFlow.Text = "Select all Flows"
        '
        'mnuSelFlowtype
        '
        Me.mnuSelFlowtype.Enabled = False
        Me.mnuSelFlowtype.Name = "mnuSelFlowtype"
        Me.mnuSelFlowtype.Size = New System.Drawing.Size(251, 22)
        Me.mnuSelFlowtype.Text = "Select Flowtype"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(248, 6)
        '
        'mnuSpecEntity
        '
        Me.mnuSpecEntity.Enabled = False
        Me.mnuSpecEntity.Name = "mnuSpecEntity"
        Me.mnuSpecEntity.Size = New System.Drawing.Size(251, 22)
        Me.mnuSpecEntity.Text = "Specification External Entity..."
        '
        'mnuSpecProcess
        '
        Me.mnuSpecProcess.Enabled = False
        Me.mnuSpecProcess.Name = "mnuSpecProcess"
        Me.mnuSpecProcess.Size = New System.Drawing.Size(251, 22)
        Me.mnuSpecProcess.Text = "Specification Process..."
        '
        'mnuSpecFlow
        '
        Me.mnuSpecFlow.Enabled = False
        Me.mnuSpecFlow.Name = "mnuSpecFlow"
        Me.mnuSpecFlow.Size = New System.Drawing.Size(251, 22)
        Me.mnuSpecFlow.Text = "Specification Flow..."
        '
        'mnuSpecState
        '
        Me.mnuSpecState.Enabled = False
        Me.mnuSpecState.Name = "mnuSpecState"
        Me.mnuSpecState.Size = New System.Drawing.Size(251, 22)
        Me.mnuSpecState.Text = "Specification State..."
        '
        'mnuSpecTransition
        '
        Me.mnuSpecTransition.Enabled = False
        Me.mnuSpecTransition.Name = "mnuSpecTransition"
        Me.mnuSpecTransition.Size = New System.Drawing.Size(251, 22)
        Me.mnuSpecTransition.Text = "Specification Transition..."
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(248, 6)
        '
        'mnuReverseFlow
        '
        Me.mnuReverseFlow.Name = "mnuReverseFlow"
        Me.mnuReverseFlow.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.mnuReverseFlow.Size = New System.Drawing.Size(251, 22)
        Me.mnuReverseFlow.Text = "Reverse Flow"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(248, 6)
        '
        'mnuCopyMetafile
        '
        Me.mnuCopyMetafile.Enabled = False
        Me.mnuCopyMetafile.Name = "mnuCopyMetafile"
        Me.mnuCopyMetafile.Size = New System.Drawing.Size(251, 22)
        Me.mnuCopyMetafile.Text = "Copy/Export as Enhanced Metafile"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHideFlowtype, Me.mnuHideValue, Me.ToolStripSeparator10, Me.mnuGridProperties, Me.ToolStripSeparator11, Me.mnuZoomProzent, Me.mnuZoomRectangle, Me.ToolStripSeparator12, Me.mnuToolbar, Me.mnuStatusbar, Me.UserInterfaceOptionsToolStripMenuItem, Me.ToolStripSeparator13})
        Me.mnuView.MergeAction = System.Windows.Forms.MergeAction.MatchOnly
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(41, fieldHeight)
        Me.mnuView.Text = "View"
        '
        'mnuHideFlowtype
        '
        Me.mnuHideFlowtype.Enabled = False
        Me.mnuHideFlowtype.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuHideFlowtype.MergeIndex = 0
        Me.mnuHideFlowtype.Name = "mnuHideFlowtype"
        Me.mnuHideFlowtype.Size = New System.Drawing.Size(195, 22)
        Me.mnuHideFlowtype.Text = "Show/Hide Flowtype"
        '
        'mnuHideValue
        '
        Me.mnuHideValue.Enabled = False
        Me.mnuHideValue.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuHideValue.MergeIndex = 1
        Me.mnuHideValue.Name = "mnuHideValue"
        Me.mnuHideValue.Size = New System.Drawing.Size(195, 22)
        Me.mnuHideValue.Text = "Show/Hide Value"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ToolStripSeparator10.MergeIndex = 2
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(192, 6)
        '
        'mnuGridProperties
        '
        Me.mnuGridProperties.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuGridProperties.MergeIndex = 3
        Me.mnuGridProperties.Name = "mnuGridProperties"
        Me.mnuGridProperties.Size = New System.Drawing.Size(195, 22)
        Me.mnuGridProperties.Text = "Grid Properties..."
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ToolStripSeparator11.MergeIndex = 4
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(192, 6)
        '
        'mnuZoomProzent
        '
        Me.mnuZoomProzent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuZoom100, Me.mnuZoom150, Me.mnuZoom75})
        Me.mnuZoomProzent.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuZoomProzent.MergeIndex = 5
        Me.mnuZoomProzent.Name = "mnuZoomProzent"
        Me.mnuZoomProzent.Size = New System.Drawing.Size(195, 22)
        Me.mnuZoomProzent.Text = "Zoom %"
        '
        'mnuZoom100
        '
        Me.mnuZoom100.Name = "mnuZoom100"
        Me.mnuZoom100.Size = New System.Drawing.Size(114, 22)
        Me.mnuZoom100.Text = "100%"
        '
        'mnuZoom150
        '
        Me.mnuZoom150.Name = "mnuZoom150"
        Me.mnuZoom150.Size = New System.Drawing.Size(114, 22)
        Me.mnuZoom150.Text = "150%"
        '
        'mnuZoom75
        '
        Me.mnuZoom75.Name = "mnuZoom75"
        Me.mnuZoom75.Size = New System.Drawing.Size(114, 22)
        Me.mnuZoom75.Text = "75%"
        '
        'mnuZoomRectangle
        '
        Me.mnuZoomRectangle.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuZoomRectangle.MergeIndex = 6
        Me.mnuZoomRectangle.Name = "mnuZoomRectangle"
        Me.mnuZoomRectangle.Size = New System.Drawing.Size(195, 22)
        Me.mnuZoomRectangle.Text = "Zoom Rectangle"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ToolStripSeparator12.MergeIndex = 7
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(192, 6)
        '
        'mnuToolbar
        '
        Me.mnuToolbar.Checked = True
        Me.mnuToolbar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuToolbar.Enabled = False
        Me.mnuToolbar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuToolbar.MergeIndex = 8
        Me.mnuToolbar.Name = "mnuToolbar"
        Me.mnuToolbar.Size = New System.Drawing.Size(195, 22)
        Me.mnuToolbar.Text = "Toolbar"
        '
        'mnuStatusbar
        '
        Me.mnuStatusbar.Checked = True
        Me.mnuStatusbar.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStatusbar.Enabled = False
        Me.mnuStatusbar.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuStatusbar.MergeIndex = 9
        Me.mnuStatusbar.Name = "mnuStatusbar"
        Me.mnuStatusbar.Size = New System.Drawing.Size(195, 22)
        Me.mnuStatusbar.Text = "Statusbar"
        '
        'UserInterfaceOptionsToolStripMenuItem
        '
        Me.UserInterfaceOptionsToolStripMenuItem.Enabled = False
        Me.UserInterfaceOptionsToolStripMenuItem.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.UserInterfaceOptionsToolStripMenuItem.MergeIndex = 10
        Me.UserInterfaceOptionsToolStripMenuItem.Name = "UserInterfaceOptionsToolStripMenuItem"
        Me.UserInterfaceOptionsToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.UserInterfaceOptionsToolStripMenuItem.Text = "User Interface Options"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.ToolStripSeparator13.MergeIndex = 11
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(192, 6)
        '
        'mnuDrawElement
        '
        Me.mnuDrawElement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDefaultMode, Me.ToolStripSeparator14, Me.mnuDrawEntity, Me.mnuDrawProcess, Me.mnuDrawFlow, Me.mnuDrawSplitMerge, Me.mnuDrawopCF, Me.ToolStripSeparator15, Me.mnuDrawState, Me.mnuDrawTransition, Me.mnuDrawopCT, Me.ToolStripSeparator16, Me.mnuInfoBox, Me.ToolStripSeparator35, Me.mnuTextBox})
        Me.mnuDrawElement.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuDrawElement.MergeIndex = 3
        Me.mnuDrawElement.Name = "mnuDrawElement"
        Me.mnuDrawElement.Size = New System.Drawing.Size(85, fieldHeight)
        Me.mnuDrawElement.Text = "Draw Element"
        '
        'mnuDefaultMode
        '
        Me.mnuDefaultMode.Checked = True
        Me.mnuDefaultMode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDefaultMode.Name = "mnuDefaultMode"
        Me.mnuDefaultMode.Size = New System.Drawing.Size(206, 22)
        Me.mnuDefaultMode.Text = "Default Mode"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(203, 6)
        '
        'mnuDrawEntity
        '
        Me.mnuDrawEntity.Name = "mnuDrawEntity"
        Me.mnuDrawEntity.Size = New System.Drawing.Size(206, 22)
        Me.mnuDrawEntity.Text = "External Entity"
        '
        'mnuDrawProcess
        '
        Me.mnuDrawProcess.Name = "mnuDrawProcess"
        Me.mnuDrawProcess.Size = New System.Drawing.Size(206, 22)
        Me.mnuDrawProcess.Text = "Process"
        '
        'mnuDrawFlow
        '
        Me.mnuDrawFlow.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDrawFlowDefault})
        Me.mnuDrawFlow.Name = "mnuDrawFlow"
        Me.mnuDrawFlow.Size = New System.Drawing.Size(206, 22)
        Me.mnuDrawFlow.Text = "Flow"
        '
        'mnuDrawFlowDefault
        '
        Me.mnuDrawFlowDefault.Name = "mnuDrawFlowDefault"
        Me.mnuDrawFlowDefault.Size = New System.Drawing.Size(145, 22)
        Me.mnuDrawFlowDefault.Text = "Default Flow"
        '
        'mnuDrawSplitMerge
        '
        Me.mnuDrawSplitMerge.Name = "mnuDrawSplitMerge"
        Me.mnuDrawSplitMerge.Size = New System.Drawing.Size(206, 22)
        Me.mnuDrawSplitMerge.Text = "Split/Merge"
        '
        'mnuDrawopCF
        '
        Me.mnuDrawopCF.Name = "mnuDrawopCF"
        Me.mnuDrawopCF.Size = New System.Drawing.Size(206, 22)
        Me.mnuDrawopCF.Text = "Off-Page Connector (FD)"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(203, 6)
        '
        'mnuDrawState
        '
        Me.mnuDrawState.Name = "mnuDrawState"
        Me.mnuDrawState.Size = New System.Drawing.Size(206, 22)
        Me.mnuDrawState.Text = "State"
        '
        'mnuDrawTransition
        '
        Me.mnuDrawTransition.Name = "mnuDrawTransition"
        Me.mnuDrawTransition.Size = New System.Drawing.Size(206, 22)
        Me.mnuDrawTransition.Text = "Transition"
        '
        'mnuDrawopCT
        '
        Me.mnuDrawopCT.Name = "mnuDrawopCT"
        Me.mnuDrawopCT.Size = New System.Drawing.Size(206, 22)
        Me.mnuDrawopCT.Text = "Off-Page Connector (SC)"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(203, 6)
        '
        'mnuInfoBox
        '
        Me.mnuInfoBox.Enabled = False
        Me.mnuInfoBox.Name = "mnuInfoBox"
        Me.mnuInfoBox.Size = New System.Drawing.Size(206, 22)
        Me.mnuInfoBox.Text = "Info Box"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(203, 6)
        '
        'mnuTextBox
        '
        Me.mnuTextBox.Name = "mnuTextBox"
        Me.mnuTextBox.Size = New System.Drawing.Size(206, 22)
        Me.mnuTextBox.Text = "Text Box"
        '
        'mnuFormat
        '
        Me.mnuFormat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEntityStyle, Me.mnuProcessStyle, Me.mnuFlowStyle, Me.ToolStripSeparator17, Me.mnuStateStyle, Me.mnuTransitionStyle})
        Me.mnuFormat.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuFormat.MergeIndex = 4
        Me.mnuFormat.Name = "mnuFormat"
        Me.mnuFormat.Size = New System.Drawing.Size(53, fieldHeight)
        Me.mnuFormat.Text = "Format"
        '
        'mnuEntityStyle
        '
        Me.mnuEntityStyle.Enabled = False
        Me.mnuEntityStyle.Name = "mnuEntityStyle"
        Me.mnuEntityStyle.Size = New System.Drawing.Size(195, 22)
        Me.mnuEntityStyle.Text = "External Entity Style..."
        '
        'mnuProcessStyle
        '
        Me.mnuProcessStyle.Enabled = False
        Me.mnuProcessStyle.Name = "mnuProcessStyle"
        Me.mnuProcessStyle.Size = New System.Drawing.Size(195, 22)
        Me.mnuProcessStyle.Text = "Process Style..."
        '
        'mnuFlowStyle
        '
        Me.mnuFlowStyle.Enabled = False
        Me.mnuFlowStyle.Name = "mnuFlowStyle"
        Me.mnuFlowStyle.Size = New System.Drawing.Size(195, 22)
        Me.mnuFlowStyle.Text = "Flow Style..."
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(192, 6)
        '
        'mnuStateStyle
        '
        Me.mnuStateStyle.Enabled = False
        Me.mnuStateStyle.Name = "mnuStateStyle"
        Me.mnuStateStyle.Size = New System.Drawing.Size(195, 22)
        Me.mnuStateStyle.Text = "State Style..."
        '
        'mnuTransitionStyle
        '
        Me.mnuTransitionStyle.Enabled = False
        Me.mnuTransitionStyle.Name = "mnuTransitionStyle"
        Me.mnuTransitionStyle.Size = New System.Drawing.Size(195, 22)
        Me.mnuTransitionStyle.Text = "Transition Style..."
        '
        'mnuGoTo
        '
        Me.mnuGoTo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGotoChild, Me.mnuGotoParent, Me.mnuGotoContext, Me.ToolStripSeparator18, Me.mnuCreateChild, Me.mnuAttachChild, Me.mnuDetachChild, Me.ToolStripSeparator19, Me.mnuCreateParent, Me.mnuAttachParent, Me.mnuDetachParent})
        Me.mnuGoTo.MergeAction = System.Windows.Forms.MergeAction.Insert
        Me.mnuGoTo.MergeIndex = 5
        Me.mnuGoTo.Name = "mnuGoTo"
        Me.mnuGoTo.Size = New System.Drawing.Size(65, fieldHeight)
        Me.mnuGoTo.Text = "Hierarchy"
        '
        'mnuGotoChild
        '
        Me.mnuGotoChild.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGotoChildFD, Me.mnuGotoChildSC})
        Me.mnuGotoChild.Enabled = False
        Me.mnuGotoChild.Name = "mnuGotoChild"
        Me.mnuGotoChild.Size = New System.Drawing.Size(219, 22)
        Me.mnuGotoChild.Text = "Go to Child Diagram"
        '
        'mnuGotoChildFD
        '
        Me.mnuGotoChildFD.Enabled = False
        Me.mnuGotoChildFD.Name = "mnuGotoChildFD"
        Me.mnuGotoChildFD.Size = New System.Drawing.Size(149, 22)
        Me.mnuGotoChildFD.Text = "Flow Diagram"
        '
        'mnuGotoChildSC
        '
        Me.mnuGotoChildSC.Enabled = False
        Me.mnuGotoChildSC.Name = "mnuGotoChildSC"
        Me.mnuGotoChildSC.Size = New System.Drawing.Size(149, 22)
        Me.mnuGotoChildSC.Text = "State Chart"
        '
        'mnuGotoParent
        '
        Me.mnuGotoParent.Enabled = False
        Me.mnuGotoParent.Name = "mnuGotoParent"
        Me.mnuGotoParent.Size = New System.Drawing.Size(219, 22)
        Me.mnuGotoParent.Text = "Go to Parent Diagram"
        '
        'mnuGotoContext
        '
        Me.mnuGotoContext.Enabled = False
        Me.mnuGotoContext.Name = "mnuGotoContext"
        Me.mnuGotoContext.Size = New System.Drawing.Size(219, 22)
        Me.mnuGotoContext.Text = "Go to Context Diagram"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(216, 6)
        '
        'mnuCreateChild
        '
        Me.mnuCreateChild.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCreateChildFD, Me.mnuCreateChildSC})
        Me.mnuCreateChild.Enabled = False
        Me.mnuCreateChild.Name = "mnuCreateChild"
        Me.mnuCreateChild.Size = New System.Drawing.Size(219, 22)
        Me.mnuCreateChild.Text = "Create Child Diagram"
        '
        'mnuCreateChildFD
        '
        Me.mnuCreateChildFD.Enabled = False
        Me.mnuCreateChildFD.Name = "mnuCreateChildFD"
        Me.mnuCreateChildFD.Size = New System.Drawing.Size(149, 22)
        Me.mnuCreateChildFD.Text = "Flow Diagram"
        '
        'mnuCreateChildSC
        '
        Me.mnuCreateChildSC.Enabled = False
        Me.mnuCreateChildSC.Name = "mnuCreateChildSC"
        Me.mnuCreateChildSC.Size = New System.Drawing.Size(149, 22)
        Me.mnuCreateChildSC.Text = "State Chart"
        '
        'mnuAttachChild
        '
        Me.mnuAttachChild.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAttachChildFD, Me.mnuAttachChildSC})
        Me.mnuAttachChild.Enabled = False
        Me.mnuAttachChild.Name = "mnuAttachChild"
        Me.mnuAttachChild.Size = New System.Drawing.Size(219, 22)
        Me.mnuAttachChild.Text = "Attach Child Diagram"
        '
        'mnuAttachChildFD
        '
        Me.mnuAttachChildFD.Enabled = False
        Me.mnuAttachChildFD.Name = "mnuAttachChildFD"
        Me.mnuAttachChildFD.Size = New System.Drawing.Size(149, 22)
        Me.mnuAttachChildFD.Text = "Flow Diagram"
        '
        'mnuAttachChildSC
        '
        Me.mnuAttachChildSC.Enabled = False
        Me.mnuAttachChildSC.Name = "mnuAttachChildSC"
        Me.mnuAttachChildSC.Size = New System.Drawing.Size(149, 22)
        Me.mnuAttachChildSC.Text = "State Chart"
        '
        'mnuDetachChild
        '
        Me.mnuDetachChild.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDetachChildFD, Me.mnuDetachChildSC})
        Me.mnuDetachChild.Enabled = False
        Me.mnuDetachChild.Name = "mnuDetachChild"
        Me.mnuDetachChild.Size = New System.Drawing.Size(219, 22)
        Me.mnuDetachChild.Text = "Detach Child Diagram"
        '
        'mnuDetachChildFD
        '
        Me.mnuDetachChildFD.Enabled = False
        Me.mnuDetachChildFD.Name = "mnuDetachChildFD"
        Me.mnuDetachChildFD.Size = New System.Drawing.Size(149, 22)
        Me.mnuDetachChildFD.Text = "Flow Diagram"
        '
        'mnuDetachChildSC
        '
        Me.mnuDetachChildSC.Enabled = False
        Me.mnuDetachChildSC.Name = "mnuDetachChildSC"
        Me.mnuDetachChildSC.Size = New System.Drawing.Size(149, 22)
        Me.mnuDetachChildSC.Text = "State Chart"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(216, 6)
        '
        'mnuCreateParent
        '
        Me.mnuCreateParent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCreateParentFD, Me.mnuCreateParentSC})
        Me.mnuCreateParent.Enabled = False
        Me.mnuCreateParent.Name = "mnuCreateParent"
        Me.mnuCreateParent.Size = New System.Drawing.Size(219, 22)
        Me.mnuCreateParent.Text = "Create Parent Diagram"
        '
        'mnuCreateParentFD
        '
        Me.mnuCreateParentFD.Enabled = False
        Me.mnuCreateParentFD.Name = "mnuCreateParentFD"
        Me.mnuCreateParentFD.Size = New System.Drawing.Size(149, 22)
        Me.mnuCreateParentFD.Text = "Flow Diagram"
        '
        'mnuCreateParentSC
        '
        Me.mnuCreateParentSC.Enabled = False
        Me.mnuCreateParentSC.Name = "mnuCreateParentSC"
        Me.mnuCreateParentSC.Size = New System.Drawing.Size(149, 22)
        Me.mnuCreateParentSC.Text = "State Chart"
        '
        'mnuAttachParent
        '
        Me.mnuAttachParent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAttachParentFD, Me.mnuAttachParentSC})
        Me.mnuAttachParent.Enabled = False
        Me.mnuAttachParent.Name = "mnuAttachParent"
        Me.mnuAttachParent.Size = New System.Drawing.Size(219, 22)
        Me.mnuAttachParent.Text = "Attach to Parent Process"
        '
        'mnuAttachParentFD
        '
        Me.mnuAttachParentFD.Enabled = False
        Me.mnuAttachParentFD.Name = "mnuAttachParentFD"
        Me.mnuAttachParentFD.Size = New System.Drawing.Size(149, 22)
        Me.mnuAttachParentFD.Text = "Flow Diagram"
        '
        'mnuAttachParentSC
        '
        Me.mnuAttachParentSC.Enabled = False
        Me.mnuAttachParentSC.Name = "mnuAttachParentSC"
        Me.mnuAttachParentSC.Size = New System.Drawing.Size(149, 22)
        Me.mnuAttachParentSC.Text = "State Chart"
        '
        'mnuDetachParent
        '
        Me.mnuDetachParent.Enabled = False
        Me.mnuDetachParent.Name = "mnuDetachParent"
        Me.mnuDetachParent.Size = New System.Drawing.Size(219, 22)
        Me.mnuDetachParent.Text = "Detach from Parent Process"
        '
        'tbrMain
        '
        Me.tbrMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbbPrint, Me.tbbPreview, Me.ToolStripSeparator20, Me.tbbCut, Me.tbbCopy, Me.tbbPaste, Me.ToolStripSeparator21, Me.tbbUndo, Me.tbbRedo, Me.ToolStripSeparator22, Me.tbbDefault, Me.tbbEntity, Me.tbbProcess, Me.tbbState, Me.tbbFlow, Me.tbbTransition, Me.tbbSplitMerge, Me.tbbopCF, Me.tbbopCT, Me.ToolStripSeparator23, Me.tbbGotoChildfd, Me.tbbGotoChildsc, Me.tbbGotoParent, Me.tbbGotoContext})
        Me.tbrMain.Location = New System.Drawing.Point(0, 24)
        Me.tbrMain.Name = "tbrMain"
        Me.tbrMain.Size = New System.Drawing.Size(672, 25)
        Me.tbrMain.TabIndex = 7
        Me.tbrMain.Text = "tbrMain"
        '
        'tbbPrint
        '
        Me.tbbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbPrint.Enabled = False
        Me.tbbPrint.Image = CType(resources.GetObject("tbbPrint.Image"), System.Drawing.Image)
        Me.tbbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbPrint.Name = "tbbPrint"
        Me.tbbPrint.Size = New System.Drawing.Size(23, 22)
        Me.tbbPrint.Text = "ToolStripButton1"
        Me.tbbPrint.ToolTipText = "Print..."
        '
        'tbbPreview
        '
        Me.tbbPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbPreview.Enabled = False
        Me.tbbPreview.Image = CType(resources.GetObject("tbbPreview.Image"), System.Drawing.Image)
        Me.tbbPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbPreview.Name = "tbbPreview"
        Me.tbbPreview.Size = New System.Drawing.Size(23, 22)
        Me.tbbPreview.Text = "ToolStripButton1"
        Me.tbbPreview.ToolTipText = "Print Preview..."
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(6, 25)
        '
        'tbbCut
        '
        Me.tbbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbCut.Enabled = False
        Me.tbbCut.Image = CType(resources.GetObject("tbbCut.Image"), System.Drawing.Image)
        Me.tbbCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbCut.Name = "tbbCut"
        Me.tbbCut.Size = New System.Drawing.Size(23, 22)
        Me.tbbCut.Text = "ToolStripButton1"
        Me.tbbCut.ToolTipText = "Cut"
        '
        'tbbCopy
        '
        Me.tbbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbCopy.Enabled = False
        Me.tbbCopy.Image = CType(resources.GetObject("tbbCopy.Image"), System.Drawing.Image)
        Me.tbbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbCopy.Name = "tbbCopy"
        Me.tbbCopy.Size = New System.Drawing.Size(23, 22)
        Me.tbbCopy.Text = "ToolStripButton2"
        Me.tbbCopy.ToolTipText = "Copy"
        '
        'tbbPaste
        '
        Me.tbbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbPaste.Enabled = False
        Me.tbbPaste.Image = CType(resources.GetObject("tbbPaste.Image"), System.Drawing.Image)
        Me.tbbPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbPaste.Name = "tbbPaste"
        Me.tbbPaste.Size = New System.Drawing.Size(23, 22)
        Me.tbbPaste.Text = "ToolStripButton3"
        Me.tbbPaste.ToolTipText = "Paste"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'tbbUndo
        '
        Me.tbbUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbUndo.Enabled = False
        Me.tbbUndo.Image = CType(resources.GetObject("tbbUndo.Image"), System.Drawing.Image)
        Me.tbbUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbUndo.Name = "tbbUndo"
        Me.tbbUndo.Size = New System.Drawing.Size(23, 22)
        Me.tbbUndo.Text = "ToolStripButton4"
        Me.tbbUndo.ToolTipText = "Undo"
        '
        'tbbRedo
        '
        Me.tbbRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbRedo.Enabled = False
        Me.tbbRedo.Image = CType(resources.GetObject("tbbRedo.Image"), System.Drawing.Image)
        Me.tbbRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbRedo.Name = "tbbRedo"
        Me.tbbRedo.Size = New System.Drawing.Size(23, 22)
        Me.tbbRedo.Text = "ToolStripButton5"
        Me.tbbRedo.ToolTipText = "Redo"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'tbbDefault
        '
        Me.tbbDefault.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbDefault.Image = CType(resources.GetObject("tbbDefault.Image"), System.Drawing.Image)
        Me.tbbDefault.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbDefault.Name = "tbbDefault"
        Me.tbbDefault.Size = New System.Drawing.Size(23, 22)
        Me.tbbDefault.Text = "ToolStripButton6"
        Me.tbbDefault.ToolTipText = "Default Mode"
        '
        'tbbEntity
        '
        Me.tbbEntity.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbEntity.Image = CType(resources.GetObject("tbbEntity.Image"), System.Drawing.Image)
        Me.tbbEntity.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbEntity.Name = "tbbEntity"
        Me.tbbEntity.Size = New System.Drawing.Size(23, 22)
        Me.tbbEntity.Text = "ToolStripButton7"
        Me.tbbEntity.ToolTipText = "Draw External Entity"
        '
        'tbbProcess
        '
        Me.tbbProcess.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbProcess.Image = CType(resources.GetObject("tbbProcess.Image"), System.Drawing.Image)
        Me.tbbProcess.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbProcess.Name = "tbbProcess"
        Me.tbbProcess.Size = New System.Drawing.Size(23, 22)
        Me.tbbProcess.Text = "ToolStripButton1"
        Me.tbbProcess.ToolTipText = "Draw Process"
        '
        'tbbState
        '
        Me.tbbState.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbState.Image = CType(resources.GetObject("tbbState.Image"), System.Drawing.Image)
        Me.tbbState.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbState.Name = "tbbState"
        Me.tbbState.Size = New System.Drawing.Size(23, 22)
        Me.tbbState.Text = "ToolStripButton8"
        Me.tbbState.ToolTipText = "Draw State"
        '
        'tbbFlow
        '
        Me.tbbFlow.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbFlow.Image = CType(resources.GetObject("tbbFlow.Image"), System.Drawing.Image)
        Me.tbbFlow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbFlow.Name = "tbbFlow"
        Me.tbbFlow.Size = New System.Drawing.Size(23, 22)
        Me.tbbFlow.Text = "ToolStripButton9"
        Me.tbbFlow.ToolTipText = "Draw Flow"
        '
        'tbbTransition
        '
        Me.tbbTransition.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbTransition.Image = CType(resources.GetObject("tbbTransition.Image"), System.Drawing.Image)
        Me.tbbTransition.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbTransition.Name = "tbbTransition"
        Me.tbbTransition.Size = New System.Drawing.Size(23, 22)
        Me.tbbTransition.Text = "ToolStripButton10"
        Me.tbbTransition.ToolTipText = "Draw Transition"
        '
        'tbbSplitMerge
        '
        Me.tbbSplitMerge.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbSplitMerge.Image = CType(resources.GetObject("tbbSplitMerge.Image"), System.Drawing.Image)
        Me.tbbSplitMerge.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbSplitMerge.Name = "tbbSplitMerge"
        Me.tbbSplitMerge.Size = New System.Drawing.Size(23, 22)
        Me.tbbSplitMerge.Text = "ToolStripButton11"
        Me.tbbSplitMerge.ToolTipText = "Draw Split/Merge"
        '
        'tbbopCF
        '
        Me.tbbopCF.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbopCF.Image = CType(resources.GetObject("tbbopCF.Image"), System.Drawing.Image)
        Me.tbbopCF.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbopCF.Name = "tbbopCF"
        Me.tbbopCF.Size = New System.Drawing.Size(23, 22)
        Me.tbbopCF.Text = "ToolStripButton12"
        Me.tbbopCF.ToolTipText = "Draw Off-Page Connector (Flow Diagram)"
        '
        'tbbopCT
        '
        Me.tbbopCT.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbopCT.Image = CType(resources.GetObject("tbbopCT.Image"), System.Drawing.Image)
        Me.tbbopCT.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbopCT.Name = "tbbopCT"
        Me.tbbopCT.Size = New System.Drawing.Size(23, 22)
        Me.tbbopCT.Text = "ToolStripButton13"
        Me.tbbopCT.ToolTipText = "Draw Off-Page Connector (State Chart)"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(6, 25)
        '
        'tbbGotoChildfd
        '
        Me.tbbGotoChildfd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbGotoChildfd.Enabled = False
        Me.tbbGotoChildfd.Image = CType(resources.GetObject("tbbGotoChildfd.Image"), System.Drawing.Image)
        Me.tbbGotoChildfd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbGotoChildfd.Name = "tbbGotoChildfd"
        Me.tbbGotoChildfd.Size = New System.Drawing.Size(23, 22)
        Me.tbbGotoChildfd.Text = "ToolStripButton14"
        Me.tbbGotoChildfd.ToolTipText = "Go to Child Diagram (Flow Diagram)"
        '
        'tbbGotoChildsc
        '
        Me.tbbGotoChildsc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbGotoChildsc.Enabled = False
        Me.tbbGotoChildsc.Image = CType(resources.GetObject("tbbGotoChildsc.Image"), System.Drawing.Image)
        Me.tbbGotoChildsc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbGotoChildsc.Name = "tbbGotoChildsc"
        Me.tbbGotoChildsc.Size = New System.Drawing.Size(23, 22)
        Me.tbbGotoChildsc.Text = "ToolStripButton15"
        Me.tbbGotoChildsc.ToolTipText = "Go to Child Diagram (State Chart)"
        '
        'tbbGotoParent
        '
        Me.tbbGotoParent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbGotoParent.Enabled = False
        Me.tbbGotoParent.Image = CType(resources.GetObject("tbbGotoParent.Image"), System.Drawing.Image)
        Me.tbbGotoParent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbGotoParent.Name = "tbbGotoParent"
        Me.tbbGotoParent.Size = New System.Drawing.Size(23, 22)
        Me.tbbGotoParent.Text = "ToolStripButton16"
        Me.tbbGotoParent.ToolTipText = "Go to Parent Diagram"
        '
        'tbbGotoContext
        '
        Me.tbbGotoContext.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbGotoContext.Enabled = False
        Me.tbbGotoContext.Image = CType(resources.GetObject("tbbGotoContext.Image"), System.Drawing.Image)
        Me.tbbGotoContext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbGotoContext.Name = "tbbGotoContext"
        Me.tbbGotoContext.Size = New System.Drawing.Size(23, 22)
        Me.tbbGotoContext.Text = "ToolStripButton17"
        Me.tbbGotoContext.ToolTipText = "Go to Context Diagram"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(32, 19)
        Me.ToolStripMenuItem2.Text = "ToolStripMenuItem2"
        '
        'cmnuMouseRightE
        '
        Me.cmnuMouseRightE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificationE, Me.ToolStripSeparator24, Me.mnuFormatE, Me.mnuFormatResetE})
        Me.cmnuMouseRightE.Name = "cmnuMouseRightE"
        Me.cmnuMouseRightE.Size = New System.Drawing.Size(179, 76)
        '
        'mnuSpecificationE
        '
        Me.mnuSpecificationE.Name = "mnuSpecificationE"
        Me.mnuSpecificationE.Size = New System.Drawing.Size(178, 22)
        Me.mnuSpecificationE.Text = "Specification..."
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(175, 6)
        '
        'mnuFormatE
        '
        Me.mnuFormatE.Name = "mnuFormatE"
        Me.mnuFormatE.Size = New System.Drawing.Size(178, 22)
        Me.mnuFormatE.Text = "Format..."
        '
        'mnuFormatResetE
        '
        Me.mnuFormatResetE.Enabled = False
        Me.mnuFormatResetE.Name = "mnuFormatResetE"
        Me.mnuFormatResetE.Size = New System.Drawing.Size(178, 22)
        Me.mnuFormatResetE.Text = "Reset Default Style"
        '
        'cmnuMouseRightP
        '
        Me.cmnuMouseRightP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificationP, Me.ToolStripSeparator25, Me.mnuFormatP, Me.mnuFormatResetP, Me.ToolStripSeparator26, Me.mnuGTCP, Me.mnuCCDP, Me.mnuACDP, Me.mnuDCDP})
        Me.cmnuMouseRightP.Name = "cmnuMouseRightP"
        Me.cmnuMouseRightP.Size = New System.Drawing.Size(188, 170)
        '
        'mnuSpecificationP
        '
        Me.mnuSpecificationP.Name = "mnuSpecificationP"
        Me.mnuSpecificationP.Size = New System.Drawing.Size(187, 22)
        Me.mnuSpecificationP.Text = "Specification..."
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(184, 6)
        '
        'mnuFormatP
        '
        Me.mnuFormatP.Name = "mnuFormatP"
        Me.mnuFormatP.Size = New System.Drawing.Size(187, 22)
        Me.mnuFormatP.Text = "Format..."
        '
        'mnuFormatResetP
        '
        Me.mnuFormatResetP.Enabled = False
        Me.mnuFormatResetP.Name = "mnuFormatResetP"
        Me.mnuFormatResetP.Size = New System.Drawing.Size(187, 22)
        Me.mnuFormatResetP.Text = "Reset Default Style"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(184, 6)
        '
        'mnuGTCP
        '
        Me.mnuGTCP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGTCPfd, Me.mnuGTCPsc})
        Me.mnuGTCP.Enabled = False
        Me.mnuGTCP.Name = "mnuGTCP"
        Me.mnuGTCP.Size = New System.Drawing.Size(187, 22)
        Me.mnuGTCP.Text = "Go to Child Diagram"
        '
        'mnuGTCPfd
        '
        Me.mnuGTCPfd.Enabled = False
        Me.mnuGTCPfd.Name = "mnuGTCPfd"
        Me.mnuGTCPfd.Size = New System.Drawing.Size(149, 22)
        Me.mnuGTCPfd.Text = "Flow Diagram"
        '
        'mnuGTCPsc
        '
        Me.mnuGTCPsc.Enabled = False
        Me.mnuGTCPsc.Name = "mnuGTCPsc"
        Me.mnuGTCPsc.Size = New System.Drawing.Size(149, 22)
        Me.mnuGTCPsc.Text = "State Chart"
        '
        'mnuCCDP
        '
        Me.mnuCCDP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCCDPfd, Me.mnuCCDPsc})
        Me.mnuCCDP.Enabled = False
        Me.mnuCCDP.Name = "mnuCCDP"
        Me.mnuCCDP.Size = New System.Drawing.Size(187, 22)
        Me.mnuCCDP.Text = "Create Child Diagram"
        '
        'mnuCCDPfd
        '
        Me.mnuCCDPfd.Enabled = False
        Me.mnuCCDPfd.Name = "mnuCCDPfd"
        Me.mnuCCDPfd.Size = New System.Drawing.Size(149, 22)
        Me.mnuCCDPfd.Text = "Flow Diagram"
        '
        'mnuCCDPsc
        '
        Me.mnuCCDPsc.Enabled = False
        Me.mnuCCDPsc.Name = "mnuCCDPsc"
        Me.mnuCCDPsc.Size = New System.Drawing.Size(149, 22)
        Me.mnuCCDPsc.Text = "State Chart"
        '
        'mnuACDP
        '
        Me.mnuACDP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuACDPfd, Me.mnuACDPsc})
        Me.mnuACDP.Enabled = False
        Me.mnuACDP.Name = "mnuACDP"
        Me.mnuACDP.Size = New System.Drawing.Size(187, 22)
        Me.mnuACDP.Text = "Attach Child Diagram"
        '
        'mnuACDPfd
        '
        Me.mnuACDPfd.Enabled = False
        Me.mnuACDPfd.Name = "mnuACDPfd"
        Me.mnuACDPfd.Size = New System.Drawing.Size(149, 22)
        Me.mnuACDPfd.Text = "Flow Diagram"
        '
        'mnuACDPsc
        '
        Me.mnuACDPsc.Enabled = False
        Me.mnuACDPsc.Name = "mnuACDPsc"
        Me.mnuACDPsc.Size = New System.Drawing.Size(149, 22)
        Me.mnuACDPsc.Text = "State Chart"
        '
        'mnuDCDP
        '
        Me.mnuDCDP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDCDPfd, Me.mnuDCDPsc})
        Me.mnuDCDP.Enabled = False
        Me.mnuDCDP.Name = "mnuDCDP"
        Me.mnuDCDP.Size = New System.Drawing.Size(187, 22)
        Me.mnuDCDP.Text = "Detach Child Diagram"
        '
        'mnuDCDPfd
        '
        Me.mnuDCDPfd.Enabled = False
        Me.mnuDCDPfd.Name = "mnuDCDPfd"
        Me.mnuDCDPfd.Size = New System.Drawing.Size(149, 22)
        Me.mnuDCDPfd.Text = "Flow Diagram"
        '
        'mnuDCDPsc
        '
        Me.mnuDCDPsc.Enabled = False
        Me.mnuDCDPsc.Name = "mnuDCDPsc"
        Me.mnuDCDPsc.Size = New System.Drawing.Size(149, 22)
        Me.mnuDCDPsc.Text = "State Chart"
        '
        'cmnuMouseRightF
        '
        Me.cmnuMouseRightF.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificationF, Me.ToolStripSeparator27, Me.mnuFormatF, Me.mnuFormatResetF, Me.ToolStripSeparator28, Me.mnuReverseFlowRM})
        Me.cmnuMouseRightF.Name = "cmnuMouseRightF"
        Me.cmnuMouseRightF.Size = New System.Drawing.Size(179, 104)
        '
        'mnuSpecificationF
        '
        Me.mnuSpecificationF.Name = "mnuSpecificationF"
        Me.mnuSpecificationF.Size = New System.Drawing.Size(178, 22)
        Me.mnuSpecificationF.Text = "Specification..."
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(175, 6)
        '
        'mnuFormatF
        '
        Me.mnuFormatF.Name = "mnuFormatF"
        Me.mnuFormatF.Size = New System.Drawing.Size(178, 22)
        Me.mnuFormatF.Text = "Format..."
        '
        'mnuFormatResetF
        '
        Me.mnuFormatResetF.Enabled = False
        Me.mnuFormatResetF.Name = "mnuFormatResetF"
        Me.mnuFormatResetF.Size = New System.Drawing.Size(178, 22)
        Me.mnuFormatResetF.Text = "Reset Default Style"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(175, 6)
        '
        'mnuReverseFlowRM
        '
        Me.mnuReverseFlowRM.Name = "mnuReverseFlowRM"
        Me.mnuReverseFlowRM.Size = New System.Drawing.Size(178, 22)
        Me.mnuReverseFlowRM.Text = "Reverse Flow"
        '
        'cmnuMouseRightS
        '
        Me.cmnuMouseRightS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificationS, Me.ToolStripSeparator29, Me.mnuFormatS, Me.mnuFormatResetS, Me.ToolStripSeparator30, Me.mnuGTCS, Me.mnuCCDS, Me.mnuACDS, Me.mnuDCDS})
        Me.cmnuMouseRightS.Name = "cmnuMouseRightS"
        Me.cmnuMouseRightS.Size = New System.Drawing.Size(188, 170)
        '
        'mnuSpecificationS
        '
        Me.mnuSpecificationS.Name = "mnuSpecificationS"
        Me.mnuSpecificationS.Size = New System.Drawing.Size(187, 22)
        Me.mnuSpecificationS.Text = "Specification..."
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(184, 6)
        '
        'mnuFormatS
        '
        Me.mnuFormatS.Name = "mnuFormatS"
        Me.mnuFormatS.Size = New System.Drawing.Size(187, 22)
        Me.mnuFormatS.Text = "Format..."
        '
        'mnuFormatResetS
        '
        Me.mnuFormatResetS.Enabled = False
        Me.mnuFormatResetS.Name = "mnuFormatResetS"
        Me.mnuFormatResetS.Size = New System.Drawing.Size(187, 22)
        Me.mnuFormatResetS.Text = "Reset Default Style"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(184, 6)
        '
        'mnuGTCS
        '
        Me.mnuGTCS.Enabled = False
        Me.mnuGTCS.Name = "mnuGTCS"
        Me.mnuGTCS.Size = New System.Drawing.Size(187, 22)
        Me.mnuGTCS.Text = "Go to Child Diagram"
        '
        'mnuCCDS
        '
        Me.mnuCCDS.Enabled = False
        Me.mnuCCDS.Name = "mnuCCDS"
        Me.mnuCCDS.Size = New System.Drawing.Size(187, 22)
        Me.mnuCCDS.Text = "Create Child Diagram"
        '
        'mnuACDS
        '
        Me.mnuACDS.Enabled = False
        Me.mnuACDS.Name = "mnuACDS"
        Me.mnuACDS.Size = New System.Drawing.Size(187, 22)
        Me.mnuACDS.Text = "Attach Child Diagram"
        '
        'mnuDCDS
        '
        Me.mnuDCDS.Enabled = False
        Me.mnuDCDS.Name = "mnuDCDS"
        Me.mnuDCDS.Size = New System.Drawing.Size(187, 22)
        Me.mnuDCDS.Text = "Detach Child Diagram"
        '
        'cmnuMouseRightT
        '
        Me.cmnuMouseRightT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificationT, Me.ToolStripSeparator31, Me.mnuFormatT, Me.mnuFormatResetT})
        Me.cmnuMouseRightT.Name = "cmnuMouseRightT"
        Me.cmnuMouseRightT.Size = New System.Drawing.Size(179, 76)
        '
        'mnuSpecificationT
        '
        Me.mnuSpecificationT.Name = "mnuSpecificationT"
        Me.mnuSpecificationT.Size = New System.Drawing.Size(178, 22)
        Me.mnuSpecificationT.Text = "Specification..."
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(175, 6)
        '
        'mnuFormatT
        '
        Me.mnuFormatT.Name = "mnuFormatT"
        Me.mnuFormatT.Size = New System.Drawing.Size(178, 22)
        Me.mnuFormatT.Text = "Format..."
        '
        'mnuFormatResetT
        '
        Me.mnuFormatResetT.Enabled = False
        Me.mnuFormatResetT.Name = "mnuFormatResetT"
        Me.mnuFormatResetT.Size = New System.Drawing.Size(178, 22)
        Me.mnuFormatResetT.Text = "Reset Default Style"
        '
        'cmnuMouseRightVisible
        '
        Me.cmnuMouseRightVisible.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVisible, Me.mnuToBackground})
        Me.cmnuMouseRightVisible.Name = "cmnuMouseRightVisible"
        Me.cmnuMouseRightVisible.Size = New System.Drawing.Size(157, 48)
        '
        'mnuVisible
        '
        Me.mnuVisible.Checked = True
        Me.mnuVisible.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuVisible.Name = "mnuVisible"
        Me.mnuVisible.Size = New System.Drawing.Size(156, 22)
        Me.mnuVisible.Text = "Visible"
        '
        'mnuToBackground
        '
        Me.mnuToBackground.Name = "mnuToBackground"
        Me.mnuToBackground.Size = New System.Drawing.Size(156, 22)
        Me.mnuToBackground.Text = "To Background"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "POA16.ico")
        '
        'AddFlow1
        '
        Me.AddFlow1.AutoScroll = True
        Me.AddFlow1.AutoScrollMinSize = New System.Drawing.Size(785, 254)
        Me.AddFlow1.BackColor = System.Drawing.SystemColors.Window
        Me.AddFlow1.CanDrawLink = False
        Me.AddFlow1.CanDrawNode = False
        Me.AddFlow1.DefLinkProp.ConnectionStyleDst = CType(1, Lassalle.Flow.ConnectionStyle)
        Me.AddFlow1.DefLinkProp.ConnectionStyleOrg = CType(1, Lassalle.Flow.ConnectionStyle)
        Me.AddFlow1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddFlow1.Location = New System.Drawing.Point(0, 49)
        Me.AddFlow1.Name = "AddFlow1"
        Me.AddFlow1.Size = New System.Drawing.Size(672, 161)
        Me.AddFlow1.TabIndex = 5
        '
        'frmDiagram
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(672, 234)
        Me.Controls.Add(Me.AddFlow1)
        Me.Controls.Add(Me.stbDiagram)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbrMain)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip2
        Me.Name = "frmDiagram"
        Me.Text = "Diagram"
        CType(Me.stbPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stbPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stbPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmnuMouseRightDia.ResumeLayout(False)
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.tbrMain.ResumeLayout(False)
        Me.tbrMain.PerformLayout()
        Me.cmnuMouseRightE.ResumeLayout(False)
        Me.cmnuMouseRightP.ResumeLayout(False)
        Me.cmnuMouseRightF.ResumeLayout(False)
        Me.cmnuMouseRightS.ResumeLayout(False)
        Me.cmnuMouseRightT.ResumeLayout(False)
        Me.cmnuMouseRightVisible.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tbbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbbUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbbDefault As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbEntity As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbState As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbTransition As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbSplitMerge As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbopCF As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbopCT As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbbGotoChildfd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbGotoChildsc As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbGotoParent As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbGotoContext As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbProcess As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbFlow As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmnuMouseRightE As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSpecificationE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFormatE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFormatResetE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMouseRightP As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSpecificationP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFormatP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFormatResetP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuGTCP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGTCPfd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGTCPsc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCCDP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCCDPfd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCCDPsc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuACDP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDCDP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuACDPsc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDCDPfd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDCDPsc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuACDPfd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMouseRightF As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSpecificationF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFormatF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFormatResetF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuReverseFlowRM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMouseRightS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSpecificationS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFormatS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFormatResetS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuGTCS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCCDS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuACDS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDCDS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMouseRightT As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSpecificationT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFormatT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFormatResetT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMouseRightVisible As System.Windows.Forms.ContextMenuStrip
End Class
