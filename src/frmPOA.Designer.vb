<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOA
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ' Hinweis : Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    ' Sie kann mit dem Windows Form-Designer geändert werden.  Es kann nicht
    ' mit dem Code-Editor geändert werden.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPOA))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.AddFlowModel = New Lassalle.Flow.AddFlow
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDiaNewMdi = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDiaOpenMdi = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuModelNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuModelOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuModelSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuModelClose = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuListOfObj = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRuleCheckMode = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuModel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuModelSpec = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDefineFlowtype = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.FormatFlowDiagramsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEntityStyle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProcessStyle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFlowStyle = New System.Windows.Forms.ToolStripMenuItem
        Me.FormatStateChartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStateStyle = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTransitionStyle = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ResetDefaultStyleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuResetA = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuResetE = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuResetP = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuResetF = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuResetS = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuResetT = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRuleCheck = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRules = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuValueCalculation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuChangeTypeFlowDiagram = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuValueCalculationMode = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRessourceCalculation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSimulation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindows = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindowsDiagonal = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindowsNeben = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuWindowsUnter = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpRequested = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuFeedback = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPoaWebSite = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuHelpAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMouseRightDia = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmnuGotoParent = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuGotoContext = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuDetachParent = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.cmnuDiaDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.cMenuDiaClose = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuDiaTitle = New System.Windows.Forms.ToolStripMenuItem
        Me.tbCalculations = New System.Windows.Forms.ToolStrip
        Me.tbbNew = New System.Windows.Forms.ToolStripButton
        Me.tbbOpen = New System.Windows.Forms.ToolStripButton
        Me.tbbSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbRefreshLoO = New System.Windows.Forms.ToolStripButton
        Me.cmnuMouseRightS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificationS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuGTCS = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCCDS = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuACDS = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDCDS = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.DeletefToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMouseRightT = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificationT = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.DeletefToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMouseRightF = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificationF = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReverseFlowRM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.DeletefToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMouseRightE = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificationE = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.DeletefToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.cmnuMouseRightP = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuSpecificationP = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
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
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.DeletefToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ssModel = New System.Windows.Forms.StatusStrip
        Me.lbl3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lbl1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lbl2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.MenuStrip1.SuspendLayout()
        Me.cmnuMouseRightDia.SuspendLayout()
        Me.tbCalculations.SuspendLayout()
        Me.cmnuMouseRightS.SuspendLayout()
        Me.cmnuMouseRightT.SuspendLayout()
        Me.cmnuMouseRightF.SuspendLayout()
        Me.cmnuMouseRightE.SuspendLayout()
        Me.cmnuMouseRightP.SuspendLayout()
        Me.ssModel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "Refresh.gif")
        Me.ImageList1.Images.SetKeyName(5, "refreshd.gif")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "")
        Me.ImageList2.Images.SetKeyName(1, "")
        Me.ImageList2.Images.SetKeyName(2, "")
        Me.ImageList2.Images.SetKeyName(3, "")
        Me.ImageList2.Images.SetKeyName(4, "")
        Me.ImageList2.Images.SetKeyName(5, "")
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter2.Location = New System.Drawing.Point(786, 24)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 295)
        Me.Splitter2.TabIndex = 13
        Me.Splitter2.TabStop = False
        '
        'AddFlowModel
        '
        Me.AddFlowModel.Location = New System.Drawing.Point(571, 46)
        Me.AddFlowModel.Name = "AddFlowModel"
        Me.AddFlowModel.Size = New System.Drawing.Size(155, 120)
        Me.AddFlowModel.TabIndex = 54
        Me.AddFlowModel.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuModel, Me.mnuRuleCheck, Me.mnuValueCalculation, Me.mnuRessourceCalculation, Me.mnuSimulation, Me.mnuWindows, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.MdiWindowListItem = Me.mnuWindows
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(789, 24)
        Me.MenuStrip1.TabIndex = 56
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDiaNewMdi, Me.mnuDiaOpenMdi, Me.ToolStripSeparator1, Me.mnuModelNew, Me.mnuModelOpen, Me.mnuModelSave, Me.mnuModelClose, Me.ToolStripSeparator2, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuDiaNewMdi
        '
        Me.mnuDiaNewMdi.Name = "mnuDiaNewMdi"
        Me.mnuDiaNewMdi.Size = New System.Drawing.Size(165, 22)
        Me.mnuDiaNewMdi.Text = "New Diagram..."
        '
        'mnuDiaOpenMdi
        '
        Me.mnuDiaOpenMdi.Name = "mnuDiaOpenMdi"
        Me.mnuDiaOpenMdi.Size = New System.Drawing.Size(165, 22)
        Me.mnuDiaOpenMdi.Text = "Open Diagram..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(162, 6)
        '
        'mnuModelNew
        '
        Me.mnuModelNew.Enabled = False
        Me.mnuModelNew.Name = "mnuModelNew"
        Me.mnuModelNew.Size = New System.Drawing.Size(165, 22)
        Me.mnuModelNew.Text = "New Model..."
        '
        'mnuModelOpen
        '
        Me.mnuModelOpen.Enabled = False
        Me.mnuModelOpen.Name = "mnuModelOpen"
        Me.mnuModelOpen.Size = New System.Drawing.Size(165, 22)
        Me.mnuModelOpen.Text = "Open Model..."
        '
        'mnuModelSave
        '
        Me.mnuModelSave.Enabled = False
        Me.mnuModelSave.Name = "mnuModelSave"
        Me.mnuModelSave.Size = New System.Drawing.Size(165, 22)
        Me.mnuModelSave.Text = "Save Model"
        '
        'mnuModelClose
        '
        Me.mnuModelClose.Enabled = False
        Me.mnuModelClose.Name = "mnuModelClose"
        Me.mnuModelClose.Size = New System.Drawing.Size(165, 22)
        Me.mnuModelClose.Text = "Close Model"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(162, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(165, 22)
        Me.mnuExit.Text = "Exit"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuListOfObj, Me.mnuRuleCheckMode})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(41, 20)
        Me.mnuView.Text = "View"
        '
        'mnuListOfObj
        '
        Me.mnuListOfObj.Enabled = False
        Me.mnuListOfObj.Name = "mnuListOfObj"
        Me.mnuListOfObj.Size = New System.Drawing.Size(189, 22)
        Me.mnuListOfObj.Text = "List of Objects"
        '
        'mnuRuleCheckMode
        '
        Me.mnuRuleCheckMode.Enabled = False
        Me.mnuRuleCheckMode.Name = "mnuRuleCheckMode"
        Me.mnuRuleCheckMode.Size = New System.Drawing.Size(189, 22)
        Me.mnuRuleCheckMode.Text = "List Rule Check Errors"
        '
        'mnuModel
        '
        Me.mnuModel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuModelSpec, Me.mnuDefineFlowtype, Me.ToolStripSeparator3, Me.FormatFlowDiagramsToolStripMenuItem, Me.FormatStateChartsToolStripMenuItem, Me.ToolStripSeparator4, Me.ResetDefaultStyleToolStripMenuItem})
        Me.mnuModel.Name = "mnuModel"
        Me.mnuModel.Size = New System.Drawing.Size(47, 20)
        Me.mnuModel.Text = "Model"
        '
        'mnuModelSpec
        '
        Me.mnuModelSpec.Enabled = False
        Me.mnuModelSpec.Name = "mnuModelSpec"
        Me.mnuModelSpec.Size = New System.Drawing.Size(191, 22)
        Me.mnuModelSpec.Text = "Model Specification..."
        '
        'mnuDefineFlowtype
        '
        Me.mnuDefineFlowtype.Enabled = False
        Me.mnuDefineFlowtype.Name = "mnuDefineFlowtype"
        Me.mnuDefineFlowtype.Size = New System.Drawing.Size(191, 22)
        Me.mnuDefineFlowtype.Text = "Define Flowtype..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(188, 6)
        '
        'FormatFlowDiagramsToolStripMenuItem
        '
        Me.FormatFlowDiagramsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEntityStyle, Me.mnuProcessStyle, Me.mnuFlowStyle})
        Me.FormatFlowDiagramsToolStripMenuItem.Enabled = False
        Me.FormatFlowDiagramsToolStripMenuItem.Name = "FormatFlowDiagramsToolStripMenuItem"
        Me.FormatFlowDiagramsToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.FormatFlowDiagramsToolStripMenuItem.Text = "Format Flow Diagrams"
        '
        'mnuEntityStyle
        '
        Me.mnuEntityStyle.Name = "mnuEntityStyle"
        Me.mnuEntityStyle.Size = New System.Drawing.Size(195, 22)
        Me.mnuEntityStyle.Text = "External Entity Style..."
        '
        'mnuProcessStyle
        '
        Me.mnuProcessStyle.Name = "mnuProcessStyle"
        Me.mnuProcessStyle.Size = New System.Drawing.Size(195, 22)
        Me.mnuProcessStyle.Text = "Process Style..."
        '
        'mnuFlowStyle
        '
        Me.mnuFlowStyle.Name = "mnuFlowStyle"
        Me.mnuFlowStyle.Size = New System.Drawing.Size(195, 22)
        Me.mnuFlowStyle.Text = "Flow Style..."
        '
        'FormatStateChartsToolStripMenuItem
        '
        Me.FormatStateChartsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStateStyle, Me.mnuTransitionStyle})
        Me.FormatStateChartsToolStripMenuItem.Enabled = False
        Me.FormatStateChartsToolStripMenuItem.Name = "FormatStateChartsToolStripMenuItem"
        Me.FormatStateChartsToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.FormatStateChartsToolStripMenuItem.Text = "Format State Charts"
        '
        'mnuStateStyle
        '
        Me.mnuStateStyle.Name = "mnuStateStyle"
        Me.mnuStateStyle.Size = New System.Drawing.Size(171, 22)
        Me.mnuStateStyle.Text = "State Style..."
        '
        'mnuTransitionStyle
        '
        Me.mnuTransitionStyle.Name = "mnuTransitionStyle"
        Me.mnuTransitionStyle.Size = New System.Drawing.Size(171, 22)
        Me.mnuTransitionStyle.Text = "Transition Style..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(188, 6)
        '
        'ResetDefaultStyleToolStripMenuItem
        '
        Me.ResetDefaultStyleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuResetA, Me.ToolStripSeparator5, Me.mnuResetE, Me.mnuResetP, Me.mnuResetF, Me.ToolStripSeparator6, Me.mnuResetS, Me.mnuResetT})
        Me.ResetDefaultStyleToolStripMenuItem.Enabled = False
        Me.ResetDefaultStyleToolStripMenuItem.Name = "ResetDefaultStyleToolStripMenuItem"
        Me.ResetDefaultStyleToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ResetDefaultStyleToolStripMenuItem.Text = "Reset Default Style"
        '
        'mnuResetA
        '
        Me.mnuResetA.Name = "mnuResetA"
        Me.mnuResetA.Size = New System.Drawing.Size(182, 22)
        Me.mnuResetA.Text = "All Type of Elements"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(179, 6)
        '
        'mnuResetE
        '
        Me.mnuResetE.Name = "mnuResetE"
        Me.mnuResetE.Size = New System.Drawing.Size(182, 22)
        Me.mnuResetE.Text = "External Entity"
        '
        'mnuResetP
        '
        Me.mnuResetP.Name = "mnuResetP"
        Me.mnuResetP.Size = New System.Drawing.Size(182, 22)
        Me.mnuResetP.Text = "Process"
        '
        'mnuResetF
        '
        Me.mnuResetF.Name = "mnuResetF"
        Me.mnuResetF.Size = New System.Drawing.Size(182, 22)
        Me.mnuResetF.Text = "Flow"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(179, 6)
        '
        'mnuResetS
        '
        Me.mnuResetS.Name = "mnuResetS"
        Me.mnuResetS.Size = New System.Drawing.Size(182, 22)
        Me.mnuResetS.Text = "State"
        '
        'mnuResetT
        '
        Me.mnuResetT.Name = "mnuResetT"
        Me.mnuResetT.Size = New System.Drawing.Size(182, 22)
        Me.mnuResetT.Text = "Transition"
        '
        'mnuRuleCheck
        '
        Me.mnuRuleCheck.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRules})
        Me.mnuRuleCheck.Enabled = False
        Me.mnuRuleCheck.Name = "mnuRuleCheck"
        Me.mnuRuleCheck.Size = New System.Drawing.Size(72, 20)
        Me.mnuRuleCheck.Text = "Rule Check"
        '
        'mnuRules
        '
        Me.mnuRules.Enabled = False
        Me.mnuRules.Name = "mnuRules"
        Me.mnuRules.Size = New System.Drawing.Size(152, 22)
        Me.mnuRules.Text = "Rules..."
        '
        'mnuValueCalculation
        '
        Me.mnuValueCalculation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuChangeTypeFlowDiagram, Me.ToolStripSeparator7, Me.mnuValueCalculationMode})
        Me.mnuValueCalculation.Enabled = False
        Me.mnuValueCalculation.Name = "mnuValueCalculation"
        Me.mnuValueCalculation.Size = New System.Drawing.Size(112, 20)
        Me.mnuValueCalculation.Text = "Value Flow Diagram"
        '
        'mnuChangeTypeFlowDiagram
        '
        Me.mnuChangeTypeFlowDiagram.Enabled = False
        Me.mnuChangeTypeFlowDiagram.Name = "mnuChangeTypeFlowDiagram"
        Me.mnuChangeTypeFlowDiagram.Size = New System.Drawing.Size(241, 22)
        Me.mnuChangeTypeFlowDiagram.Text = "Change Type of Flow Diagram..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(238, 6)
        '
        'mnuValueCalculationMode
        '
        Me.mnuValueCalculationMode.Enabled = False
        Me.mnuValueCalculationMode.Name = "mnuValueCalculationMode"
        Me.mnuValueCalculationMode.Size = New System.Drawing.Size(241, 22)
        Me.mnuValueCalculationMode.Text = "Calculation Mode"
        '
        'mnuRessourceCalculation
        '
        Me.mnuRessourceCalculation.Enabled = False
        Me.mnuRessourceCalculation.Name = "mnuRessourceCalculation"
        Me.mnuRessourceCalculation.Size = New System.Drawing.Size(136, 20)
        Me.mnuRessourceCalculation.Text = "Ressource Flow Diagram"
        '
        'mnuSimulation
        '
        Me.mnuSimulation.Enabled = False
        Me.mnuSimulation.Name = "mnuSimulation"
        Me.mnuSimulation.Size = New System.Drawing.Size(67, 20)
        Me.mnuSimulation.Text = "Simulation"
        '
        'mnuWindows
        '
        Me.mnuWindows.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuWindowsDiagonal, Me.mnuWindowsNeben, Me.mnuWindowsUnter})
        Me.mnuWindows.Name = "mnuWindows"
        Me.mnuWindows.Size = New System.Drawing.Size(62, 20)
        Me.mnuWindows.Text = "Windows"
        '
        'mnuWindowsDiagonal
        '
        Me.mnuWindowsDiagonal.MergeIndex = 12
        Me.mnuWindowsDiagonal.Name = "mnuWindowsDiagonal"
        Me.mnuWindowsDiagonal.Size = New System.Drawing.Size(133, 22)
        Me.mnuWindowsDiagonal.Text = "Cascade"
        '
        'mnuWindowsNeben
        '
        Me.mnuWindowsNeben.Name = "mnuWindowsNeben"
        Me.mnuWindowsNeben.Size = New System.Drawing.Size(133, 22)
        Me.mnuWindowsNeben.Text = "Vertical"
        '
        'mnuWindowsUnter
        '
        Me.mnuWindowsUnter.Name = "mnuWindowsUnter"
        Me.mnuWindowsUnter.Size = New System.Drawing.Size(133, 22)
        Me.mnuWindowsUnter.Text = "Horizontal"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpRequested, Me.ToolStripSeparator8, Me.mnuFeedback, Me.mnuPoaWebSite, Me.ToolStripSeparator9, Me.mnuHelpAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(24, 20)
        Me.mnuHelp.Text = "?"
        '
        'mnuHelpRequested
        '
        Me.mnuHelpRequested.Enabled = False
        Me.mnuHelpRequested.MergeIndex = 13
        Me.mnuHelpRequested.Name = "mnuHelpRequested"
        Me.mnuHelpRequested.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuHelpRequested.Size = New System.Drawing.Size(149, 22)
        Me.mnuHelpRequested.Text = "Help..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.MergeIndex = 13
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(146, 6)
        '
        'mnuFeedback
        '
        Me.mnuFeedback.Enabled = False
        Me.mnuFeedback.MergeIndex = 13
        Me.mnuFeedback.Name = "mnuFeedback"
        Me.mnuFeedback.Size = New System.Drawing.Size(149, 22)
        Me.mnuFeedback.Text = "Feedback"
        '
        'mnuPoaWebSite
        '
        Me.mnuPoaWebSite.MergeIndex = 13
        Me.mnuPoaWebSite.Name = "mnuPoaWebSite"
        Me.mnuPoaWebSite.Size = New System.Drawing.Size(149, 22)
        Me.mnuPoaWebSite.Text = "POA WebSite"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.MergeIndex = 13
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(146, 6)
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.MergeIndex = 13
        Me.mnuHelpAbout.Name = "mnuHelpAbout"
        Me.mnuHelpAbout.Size = New System.Drawing.Size(149, 22)
        Me.mnuHelpAbout.Text = "About..."
        '
        'cmnuMouseRightDia
        '
        Me.cmnuMouseRightDia.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmnuGotoParent, Me.cmnuGotoContext, Me.ToolStripSeparator11, Me.cmnuDetachParent, Me.ToolStripSeparator12, Me.cmnuDiaDelete, Me.cMenuDiaClose, Me.cmnuDiaTitle})
        Me.cmnuMouseRightDia.Name = "cmnuMouseRightDia"
        Me.cmnuMouseRightDia.Size = New System.Drawing.Size(220, 148)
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
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(216, 6)
        '
        'cmnuDetachParent
        '
        Me.cmnuDetachParent.Enabled = False
        Me.cmnuDetachParent.Name = "cmnuDetachParent"
        Me.cmnuDetachParent.Size = New System.Drawing.Size(219, 22)
        Me.cmnuDetachParent.Text = "Detach from Parent Process"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(216, 6)
        '
        'cmnuDiaDelete
        '
        Me.cmnuDiaDelete.Enabled = False
        Me.cmnuDiaDelete.Name = "cmnuDiaDelete"
        Me.cmnuDiaDelete.Size = New System.Drawing.Size(219, 22)
        Me.cmnuDiaDelete.Text = "Delete Diagram (f)"
        '
        'cMenuDiaClose
        '
        Me.cMenuDiaClose.Enabled = False
        Me.cMenuDiaClose.Name = "cMenuDiaClose"
        Me.cMenuDiaClose.Size = New System.Drawing.Size(219, 22)
        Me.cMenuDiaClose.Text = "Close Diagram (f)"
        '
        'cmnuDiaTitle
        '
        Me.cmnuDiaTitle.Enabled = False
        Me.cmnuDiaTitle.Name = "cmnuDiaTitle"
        Me.cmnuDiaTitle.Size = New System.Drawing.Size(219, 22)
        Me.cmnuDiaTitle.Text = "Change Diagram Name...(f)"
        '
        'tbCalculations
        '
        Me.tbCalculations.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbbNew, Me.tbbOpen, Me.tbbSave, Me.ToolStripSeparator14, Me.tsbRefreshLoO})
        Me.tbCalculations.Location = New System.Drawing.Point(0, 24)
        Me.tbCalculations.Name = "tbCalculations"
        Me.tbCalculations.Size = New System.Drawing.Size(789, 25)
        Me.tbCalculations.TabIndex = 58
        Me.tbCalculations.Text = "ToolStrip1"
        Me.tbCalculations.Visible = True
        '
        'tbbNew
        '
        Me.tbbNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbNew.Image = CType(resources.GetObject("tbbNew.Image"), System.Drawing.Image)
        Me.tbbNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbNew.Name = "tbbNew"
        Me.tbbNew.Size = New System.Drawing.Size(23, 22)
        Me.tbbNew.Text = "ToolStripButton1"
        Me.tbbNew.ToolTipText = "New Diagram..."
        '
        'tbbOpen
        '
        Me.tbbOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbOpen.Image = CType(resources.GetObject("tbbOpen.Image"), System.Drawing.Image)
        Me.tbbOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbOpen.Name = "tbbOpen"
        Me.tbbOpen.Size = New System.Drawing.Size(23, 22)
        Me.tbbOpen.Text = "ToolStripButton2"
        Me.tbbOpen.ToolTipText = "Open Diagram..."
        '
        'tbbSave
        '
        Me.tbbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbSave.Enabled = False
        Me.tbbSave.Image = CType(resources.GetObject("tbbSave.Image"), System.Drawing.Image)
        Me.tbbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbSave.Name = "tbbSave"
        Me.tbbSave.Size = New System.Drawing.Size(23, 22)
        Me.tbbSave.Text = "ToolStripButton3"
        Me.tbbSave.ToolTipText = "Save Model"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'tsbRefreshLoO
        '
        Me.tsbRefreshLoO.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRefreshLoO.Enabled = False
        Me.tsbRefreshLoO.Image = CType(resources.GetObject("tsbRefreshLoO.Image"), System.Drawing.Image)
        Me.tsbRefreshLoO.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefreshLoO.Name = "tsbRefreshLoO"
        Me.tsbRefreshLoO.Size = New System.Drawing.Size(23, 22)
        Me.tsbRefreshLoO.Text = "Refresh LoO"
        Me.tsbRefreshLoO.ToolTipText = "Refresh List of Objects"
        '
        'cmnuMouseRightS
        '
        Me.cmnuMouseRightS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificationS, Me.ToolStripSeparator29, Me.mnuGTCS, Me.mnuCCDS, Me.mnuACDS, Me.mnuDCDS, Me.ToolStripSeparator10, Me.DeletefToolStripMenuItem1})
        Me.cmnuMouseRightS.Name = "cmnuMouseRightS"
        Me.cmnuMouseRightS.Size = New System.Drawing.Size(203, 148)
        '
        'mnuSpecificationS
        '
        Me.mnuSpecificationS.Name = "mnuSpecificationS"
        Me.mnuSpecificationS.Size = New System.Drawing.Size(202, 22)
        Me.mnuSpecificationS.Text = "Specification..."
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(199, 6)
        '
        'mnuGTCS
        '
        Me.mnuGTCS.Enabled = False
        Me.mnuGTCS.Name = "mnuGTCS"
        Me.mnuGTCS.Size = New System.Drawing.Size(202, 22)
        Me.mnuGTCS.Text = "Go to Child Diagram (f)"
        '
        'mnuCCDS
        '
        Me.mnuCCDS.Enabled = False
        Me.mnuCCDS.Name = "mnuCCDS"
        Me.mnuCCDS.Size = New System.Drawing.Size(202, 22)
        Me.mnuCCDS.Text = "Create Child Diagram (f)"
        '
        'mnuACDS
        '
        Me.mnuACDS.Enabled = False
        Me.mnuACDS.Name = "mnuACDS"
        Me.mnuACDS.Size = New System.Drawing.Size(202, 22)
        Me.mnuACDS.Text = "Attach Child Diagram (f)"
        '
        'mnuDCDS
        '
        Me.mnuDCDS.Enabled = False
        Me.mnuDCDS.Name = "mnuDCDS"
        Me.mnuDCDS.Size = New System.Drawing.Size(202, 22)
        Me.mnuDCDS.Text = "Detach Child Diagram (f)"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(199, 6)
        '
        'DeletefToolStripMenuItem1
        '
        Me.DeletefToolStripMenuItem1.Enabled = False
        Me.DeletefToolStripMenuItem1.Name = "DeletefToolStripMenuItem1"
        Me.DeletefToolStripMenuItem1.Size = New System.Drawing.Size(202, 22)
        Me.DeletefToolStripMenuItem1.Text = "Delete (f)"
        '
        'cmnuMouseRightT
        '
        Me.cmnuMouseRightT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificationT, Me.ToolStripSeparator31, Me.DeletefToolStripMenuItem})
        Me.cmnuMouseRightT.Name = "cmnuMouseRightT"
        Me.cmnuMouseRightT.Size = New System.Drawing.Size(158, 54)
        '
        'mnuSpecificationT
        '
        Me.mnuSpecificationT.Name = "mnuSpecificationT"
        Me.mnuSpecificationT.Size = New System.Drawing.Size(157, 22)
        Me.mnuSpecificationT.Text = "Specification..."
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(154, 6)
        '
        'DeletefToolStripMenuItem
        '
        Me.DeletefToolStripMenuItem.Enabled = False
        Me.DeletefToolStripMenuItem.Name = "DeletefToolStripMenuItem"
        Me.DeletefToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.DeletefToolStripMenuItem.Text = "Delete (f)"
        '
        'cmnuMouseRightF
        '
        Me.cmnuMouseRightF.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificationF, Me.ToolStripSeparator27, Me.mnuReverseFlowRM, Me.ToolStripSeparator13, Me.DeletefToolStripMenuItem2})
        Me.cmnuMouseRightF.Name = "cmnuMouseRightF"
        Me.cmnuMouseRightF.Size = New System.Drawing.Size(166, 82)
        '
        'mnuSpecificationF
        '
        Me.mnuSpecificationF.Name = "mnuSpecificationF"
        Me.mnuSpecificationF.Size = New System.Drawing.Size(165, 22)
        Me.mnuSpecificationF.Text = "Specification..."
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(162, 6)
        '
        'mnuReverseFlowRM
        '
        Me.mnuReverseFlowRM.Enabled = False
        Me.mnuReverseFlowRM.Name = "mnuReverseFlowRM"
        Me.mnuReverseFlowRM.Size = New System.Drawing.Size(165, 22)
        Me.mnuReverseFlowRM.Text = "Reverse Flow (f)"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(162, 6)
        '
        'DeletefToolStripMenuItem2
        '
        Me.DeletefToolStripMenuItem2.Enabled = False
        Me.DeletefToolStripMenuItem2.Name = "DeletefToolStripMenuItem2"
        Me.DeletefToolStripMenuItem2.Size = New System.Drawing.Size(165, 22)
        Me.DeletefToolStripMenuItem2.Text = "Delete (f)"
        '
        'cmnuMouseRightE
        '
        Me.cmnuMouseRightE.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificationE, Me.ToolStripSeparator17, Me.DeletefToolStripMenuItem4})
        Me.cmnuMouseRightE.Name = "cmnuMouseRightE"
        Me.cmnuMouseRightE.Size = New System.Drawing.Size(158, 54)
        '
        'mnuSpecificationE
        '
        Me.mnuSpecificationE.Name = "mnuSpecificationE"
        Me.mnuSpecificationE.Size = New System.Drawing.Size(157, 22)
        Me.mnuSpecificationE.Text = "Specification..."
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(154, 6)
        '
        'DeletefToolStripMenuItem4
        '
        Me.DeletefToolStripMenuItem4.Enabled = False
        Me.DeletefToolStripMenuItem4.Name = "DeletefToolStripMenuItem4"
        Me.DeletefToolStripMenuItem4.Size = New System.Drawing.Size(157, 22)
        Me.DeletefToolStripMenuItem4.Text = "Delete (f)"
        '
        'cmnuMouseRightP
        '
        Me.cmnuMouseRightP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSpecificationP, Me.ToolStripSeparator25, Me.mnuGTCP, Me.mnuCCDP, Me.mnuACDP, Me.mnuDCDP, Me.ToolStripSeparator16, Me.DeletefToolStripMenuItem3})
        Me.cmnuMouseRightP.Name = "cmnuMouseRightP"
        Me.cmnuMouseRightP.Size = New System.Drawing.Size(203, 148)
        '
        'mnuSpecificationP
        '
        Me.mnuSpecificationP.Name = "mnuSpecificationP"
        Me.mnuSpecificationP.Size = New System.Drawing.Size(202, 22)
        Me.mnuSpecificationP.Text = "Specification..."
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(199, 6)
        '
        'mnuGTCP
        '
        Me.mnuGTCP.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGTCPfd, Me.mnuGTCPsc})
        Me.mnuGTCP.Enabled = False
        Me.mnuGTCP.Name = "mnuGTCP"
        Me.mnuGTCP.Size = New System.Drawing.Size(202, 22)
        Me.mnuGTCP.Text = "Go to Child Diagram (f)"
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
        Me.mnuCCDP.Size = New System.Drawing.Size(202, 22)
        Me.mnuCCDP.Text = "Create Child Diagram (f)"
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
        Me.mnuACDP.Size = New System.Drawing.Size(202, 22)
        Me.mnuACDP.Text = "Attach Child Diagram (f)"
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
        Me.mnuDCDP.Size = New System.Drawing.Size(202, 22)
        Me.mnuDCDP.Text = "Detach Child Diagram (f)"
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
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(199, 6)
        '
        'DeletefToolStripMenuItem3
        '
        Me.DeletefToolStripMenuItem3.Enabled = False
        Me.DeletefToolStripMenuItem3.Name = "DeletefToolStripMenuItem3"
        Me.DeletefToolStripMenuItem3.Size = New System.Drawing.Size(202, 22)
        Me.DeletefToolStripMenuItem3.Text = "Delete (f)"
        '
        'ssModel
        '
        Me.ssModel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl3, Me.lbl1, Me.lbl2})
        Me.ssModel.Location = New System.Drawing.Point(0, 297)
        Me.ssModel.Name = "ssModel"
        Me.ssModel.Size = New System.Drawing.Size(789, 22)
        Me.ssModel.TabIndex = 63
        Me.ssModel.Text = "StatusStrip1"
        Me.ssModel.Visible = True
        '
        'lbl3
        '
        Me.lbl3.BackColor = System.Drawing.Color.Transparent
        Me.lbl3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(75, 17)
        Me.lbl3.Text = "Flow Diagram"
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.Color.Transparent
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(135, 17)
        Me.lbl1.Text = "Running Time Calculations:"
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.Color.Transparent
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(27, 17)
        Me.lbl2.Text = "- ms"
        '
        'frmPOA
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(789, 319)
        Me.Controls.Add(Me.Splitter2)
        Me.Controls.Add(Me.AddFlowModel)
        Me.Controls.Add(Me.tbCalculations)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.ssModel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmPOA"
        Me.Text = "POAdesigner"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.cmnuMouseRightDia.ResumeLayout(False)
        Me.tbCalculations.ResumeLayout(False)
        Me.tbCalculations.PerformLayout()
        Me.cmnuMouseRightS.ResumeLayout(False)
        Me.cmnuMouseRightT.ResumeLayout(False)
        Me.cmnuMouseRightF.ResumeLayout(False)
        Me.cmnuMouseRightE.ResumeLayout(False)
        Me.cmnuMouseRightP.ResumeLayout(False)
        Me.ssModel.ResumeLayout(False)
        Me.ssModel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents AddFlowModel As Lassalle.Flow.AddFlow

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuModel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRuleCheck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuValueCalculation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRessourceCalculation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSimulation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDiaNewMdi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDiaOpenMdi As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuModelNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuModelOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuModelSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuModelClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuListOfObj As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRuleCheckMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuModelSpec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDefineFlowtype As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FormatFlowDiagramsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEntityStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProcessStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFlowStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormatStateChartsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStateStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTransitionStyle As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ResetDefaultStyleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuResetA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuResetE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuResetP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuResetF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuResetS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuResetT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRules As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents mnuChangeTypeFlowDiagram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuValueCalculationMode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuWindowsDiagonal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindowsNeben As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuWindowsUnter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpRequested As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFeedback As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPoaWebSite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents cmnuMouseRightDia As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmnuGotoParent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuGotoContext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuDetachParent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuDiaDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cMenuDiaClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuDiaTitle As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents tbCalculations As System.Windows.Forms.ToolStrip
    Friend WithEvents tbbNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuMouseRightS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSpecificationS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuGTCS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCCDS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuACDS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDCDS As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents cmnuMouseRightT As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSpecificationT As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmnuMouseRightF As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSpecificationF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuReverseFlowRM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMouseRightE As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSpecificationE As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmnuMouseRightP As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSpecificationP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuGTCP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGTCPfd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGTCPsc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCCDP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCCDPfd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCCDPsc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuACDP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuACDPfd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuACDPsc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDCDP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDCDPfd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDCDPsc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeletefToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeletefToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeletefToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeletefToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeletefToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbRefreshLoO As System.Windows.Forms.ToolStripButton
    Friend WithEvents ssModel As System.Windows.Forms.StatusStrip
    Friend WithEvents lbl2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbl3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog

End Class
