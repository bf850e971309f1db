' Main MDI window that opens diagram child windows and arranges them. A new diagram's type code
' and name are picked in a dialog and stored in the public DType and DName fields. Opening a file
' instead puts its full path in DName. Either way, a frmDiagram child is created and shown only
' after those fields are set. The toolbar and menus send clicks to the same handlers.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.IO
Imports Lassalle.Flow


Public Class frmPOA

#Region " Declarations "
    Private ModelName As String
    Private Path As String
    Private DiaID As String
    Private startuppath As String
    Private DirName As String
    ''' <summary>
    ''' Evaluated once when the form is constructed, so it does not follow later changes of the
    ''' active child.
    ''' </summary>
    Private activeChild As Tallerex.frmDiagram = ActiveMdiChild

    Private ModelExit As Integer
    Private dashstyle As String
    Private drawwidth As String
    Private shadowstyle As String
    Private fillcolor As String
    Private drawcolor As String
    Private textcolor As String
    Private shadowcolor As String
    Private fontname As String
    Private fontsize As Single
    Private bold As Boolean
    Private italic As Boolean
    Private strikeout As Boolean
    Private underline As Boolean
    Private jump1 As String
    Private roundedcorner As String
    Private styleelement As String
    Private namec As String
    Private namerec As String
    Private namerecid As String
    Private index As String

    Private SaveStep As Integer = -1 'Store Position for each step change
    Private InProcess As Boolean = False
    Private Ex As Boolean = False

    'Variables for algorithms
    Private aa As String
    Private IDObject As Integer
    Private IDObjectLS As Integer
    Private FlowValue As Double
    Private FlowOut As Boolean = False
    Private NoNode As Integer
    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds 10001 entries, indexed 0 to 10000.
    ''' </summary>
    Private BlackNodes(10000) As Integer
    ''' <summary>
    ''' Sized 6 by 3001, with indexes 0–5 and 0–3000.
    ''' </summary>
    Private MetaLayerAlgo(5, 3000) As String
    Private OverdeterminedFlows As String = ""
    Private iii As Integer

    Private ProgramClose As Boolean = False

    Private DiaIDMouseDown As String = ""
    Private EntityIDMouseDown As String = ""
    Private ProcessIDMouseDown As String = ""
    Private FlowIDMouseDown As String = ""
    Private StateIDMouseDown As String = ""
    Private TransitionIDMouseDown As String = ""

    Private OpenModelTab As Boolean = False

    Public DType As String = ""
    Public DName As String = ""
#End Region

#Region " Main "
    ''' <summary>
    ''' Resets shared Globals flags each time the main window loads, before any diagram is created.
    ''' </summary>
    Private Sub frmPOA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text = "POAdesigner"
        Globals.TVOpen = ""

        Globals.RealDoubleClick = "True"
        Globals.Which = ""
        Globals.SaveModelDia = False

        Application.EnableVisualStyles()
        Application.DoEvents()
        MenuStrip1.BackColor = SystemColors.ButtonFace
        tbCalculations.BackColor = SystemColors.ControlLight

    End Sub
    Private Sub frmPOA_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

#End Region

#Region " Menu - File "
    Public Sub mnuDiaNewMdi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDiaNewMdi.Click
        CreateDia()
    End Sub

    Private Function CreateDia() As MdiClient
        Dim f As New frmDiagram
        Dim dlg As New dlgNewDiagram
        ' Globals.Which limits the dialog to one diagram kind. It is cleared inside the branch, so
        ' the limit applies to this one call only.
        If Globals.Which = "fd" Then
            dlg.TabPage1.Enabled = True
            dlg.TabPage2.Enabled = False
            dlg.TabPage1.Select()
            dlg.TabControl1.SelectedIndex = 0
            dlg.chkContextDiagram.Enabled = False
            Globals.Which = ""
        End If

        If Globals.Which = "sc" Then
            dlg.TabPage1.Enabled = False
            dlg.TabPage2.Enabled = True
            dlg.TabPage2.Select()
            dlg.TabControl1.SelectedIndex = 1
            Globals.Which = ""
        End If

        dlg.ShowDialog()

        ' On cancel, DType and DName keep their previous values and no child is shown, but the
        ' dialog is still disposed below.
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then

            ' The result depends on the selected tab and the checkbox. For example, first tab with
            ' the box checked gives "cd", first tab unchecked gives "fd", and the second tab gives
            ' "sc" with its own name field.
            If dlg.TabControl1.SelectedTab Is dlg.TabPage1 Then
                Select Case dlg.chkContextDiagram.Checked
                    Case True
                        DType = "cd"
                        DName = dlg.txtDiaNewNameFD.Text
                    Case False
                        DType = "fd"
                        DName = dlg.txtDiaNewNameFD.Text
                End Select
            Else
                DType = "sc"
                DName = dlg.txtDiaNewNameSC.Text
            End If

            ' DType and DName are already set at this point, so the child is shown only after its
            ' type and name are stored.
            f.Text = "new"
            f.MdiParent = Me
            f.Show()

        Else
        End If
        dlg.Dispose()

    End Function

    Public Sub mnuDiaOpenMdi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDiaOpenMdi.Click
        Dim dlg As New OpenFileDialog
        dlg.InitialDirectory = Application.StartupPath
        dlg.Filter = "AddFlow Diagrams(*.xml)|*.xml|All Files(*.*)|*.*"
        dlg.FileName = "*.xml"
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Holds the full path chosen in the dialog, not just the file name.
            DName = dlg.FileName

            OpenDia()


        End If
    End Sub

    Private Function OpenDia() As MdiClient
        Dim f As New frmDiagram

        f.Text = DName

        ' Resets the process working directory to the startup folder, because browsing in the file
        ' dialog can change it.
        ChDir(Application.StartupPath)
        f.MdiParent = Me
        f.Show()

    End Function
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()

    End Sub

#End Region

#Region " Buttons "
    Private Sub tbCalculations_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tbCalculations.ItemClicked
        ' Dispatches on the clicked item's position in the toolbar. Positions 2 and 4 are matched
        ' but do nothing, and any other position also does nothing.
        Select Case tbCalculations.Items.IndexOf(e.ClickedItem)
            Case 0
                ' Passing Nothing works because the menu handlers ignore sender and e.
                mnuDiaNewMdi_Click(Nothing, Nothing)
            Case 1
                mnuDiaOpenMdi_Click(Nothing, Nothing)
            Case 2
            Case 4
        End Select
    End Sub

#End Region

#Region " Menu - Windows "
    Private Sub mnuWindowsDiagonal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowsDiagonal.Click
        ' Diagonal maps to Cascade, Neben to TileVertical and Unter to TileHorizontal.
        LayoutMdi(MdiLayout.Cascade)
    End Sub
    Private Sub mnuWindowsNeben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowsNeben.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub
    Private Sub mnuWindowsUnter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWindowsUnter.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

#End Region

#Region " Menu - Help "
    Private Sub mnuPoaWebSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPoaWebSite.Click
        ' Opens the product web page through the shell's default handler.
        System.Diagnostics.Process.Start("http://www.product.example")
    End Sub
    Private Sub mnuHelpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpAbout.Click
        ShowDialogAbout()
    End Sub

#End Region

#Region " Functions "
    ''' <summary>
    ''' Shows the about box modally with this form as owner. It is disposed explicitly because a
    ''' form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Public Sub ShowDialogAbout()
        Dim aboutBox As New dlgAbout
        aboutBox.ShowDialog(Me)
        aboutBox.Dispose()
    End Sub

#End Region

End Class
