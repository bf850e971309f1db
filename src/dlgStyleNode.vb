' Edits the drawing style of a DefNode: dash pattern, pen width, shadow style and colour, fill,
' draw and text colours, and font. The caller sets DefNodeProp before the form loads. The Load
' handler copies each value into a combo box, or into a label's BackColor or Font, and those
' controls then hold the working copy. The colour and font buttons change only those labels. Only
' the OK handler writes anything back to the DefNode, so closing the form any other way leaves the
' node as it was.
Imports Lassalle.Flow

Partial Public Class dlgStyleNode

    ''' <summary>
    ''' The node being edited. It must be assigned before Load runs, because the Load handler reads
    ''' it with no Nothing check.
    ''' </summary>
    Private m_DefNodeProp As DefNode

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region " Model Style Node "
    Public Property DefNodeProp() As DefNode
        Get
            Return Me.m_DefNodeProp
        End Get
        Set(ByVal Value As DefNode)
            Me.m_DefNodeProp = Value
        End Set
    End Property

    Private Sub dlgStyleNode_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lists the DashStyle names in the order Enum.GetValues returns them. The OK handler turns
        ' the list index back into the value, so item n must stand for value n.
        Dim types1 As System.Collections.IEnumerator = _
            System.Enum.GetValues(Me.DefNodeProp.DashStyle.GetType()).GetEnumerator
        Do While types1.MoveNext
            Dim member1 As System.Drawing.Drawing2D.DashStyle = _
                CType(types1.Current, System.Drawing.Drawing2D.DashStyle)
            Me.cboDashStyle.Items.Add(member1.ToString)
        Loop
        ' The items are the enum names, so selecting by name works; a value with no matching item
        ' leaves SelectedIndex at -1.
        Me.cboDashStyle.SelectedItem = Me.DefNodeProp.DashStyle.ToString

        ' An upper bound of 4 gives five slots, indexes 0 to 4.
        Dim strPenWidth(4) As String
        strPenWidth(0) = "0" : strPenWidth(1) = "1" : strPenWidth(2) = "2"
        strPenWidth(3) = "3" : strPenWidth(4) = "4"
        Me.cboPenWidth.Items.AddRange(strPenWidth)
        ' A width that does not print as one of "0" to "4" selects nothing here.
        Me.cboPenWidth.SelectedItem = Me.DefNodeProp.DrawWidth.ToString

        ' Same name list and index-as-value rule as the dash style, applied to ShadowStyle.
        Dim types2 As System.Collections.IEnumerator = _
            System.Enum.GetValues(Me.DefNodeProp.Shadow.Style.GetType()).GetEnumerator
        Do While types2.MoveNext
            Dim member2 As Lassalle.Flow.ShadowStyle = _
                CType(types2.Current, Lassalle.Flow.ShadowStyle)
            Me.cboShadow.Items.Add(member2.ToString)
        Loop
        Me.cboShadow.SelectedItem = Me.DefNodeProp.Shadow.Style.ToString

        ' The label colours are the working copy that the colour buttons edit and the OK handler
        ' reads.
        Me.lblFillColor.BackColor = Me.DefNodeProp.FillColor
        Me.lblDrawColor.BackColor = Me.DefNodeProp.DrawColor
        Me.lblTextColor.BackColor = Me.DefNodeProp.TextColor
        Me.lblShadowColor.BackColor = Me.DefNodeProp.Shadow.Color

        Me.lblFont.Font = Me.DefNodeProp.Font
    End Sub

    Private Sub btnSNOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSNOk.Click
        ' Casting the enum to Integer compares it with the list position, which holds only under
        ' the index-equals-value rule above.
        If CType(Me.DefNodeProp.DashStyle, Integer) <> Me.cboDashStyle.SelectedIndex Then
            Me.DefNodeProp.DashStyle = CType(Me.cboDashStyle.SelectedIndex, System.Drawing.Drawing2D.DashStyle)
        End If

        ' The index doubles as the width: item "3" sits at index 3 and gives width 3, so the list
        ' must keep "0" to "4" in order. A width not in the list leaves nothing selected and is kept.
        If Me.cboPenWidth.SelectedIndex <> -1 AndAlso Me.DefNodeProp.DrawWidth <> Me.cboPenWidth.SelectedIndex Then
            Me.DefNodeProp.DrawWidth = Me.cboPenWidth.SelectedIndex
        End If

        If CType(Me.DefNodeProp.Shadow.Style, Integer) <> Me.cboShadow.SelectedIndex Then
            Me.DefNodeProp.Shadow.Style = CType(Me.cboShadow.SelectedIndex, Lassalle.Flow.ShadowStyle)
        End If

        ' Color.Equals compares names as well as ARGB, so a named colour and an identical FromArgb
        ' colour count as different and are simply reassigned.
        If Not Me.DefNodeProp.FillColor.Equals(Me.lblFillColor.BackColor) Then
            Me.DefNodeProp.FillColor = Me.lblFillColor.BackColor
        End If

        If Not Me.DefNodeProp.DrawColor.Equals(Me.lblDrawColor.BackColor) Then
            Me.DefNodeProp.DrawColor = Me.lblDrawColor.BackColor
        End If

        If Not Me.DefNodeProp.TextColor.Equals(Me.lblTextColor.BackColor) Then
            Me.DefNodeProp.TextColor = Me.lblTextColor.BackColor
        End If

        If Not Me.DefNodeProp.Shadow.Color.Equals(Me.lblShadowColor.BackColor) Then
            Me.DefNodeProp.Shadow.Color = Me.lblShadowColor.BackColor
        End If

        If Not Me.DefNodeProp.Font.Equals(Me.lblFont.Font) Then
            Me.DefNodeProp.Font = lblFont.Font
        End If
    End Sub

    ''' <summary>
    ''' Each colour button seeds its dialog from its label; Cancel leaves the label, and so the
    ''' pending value, unchanged.
    ''' </summary>
    Private Sub btnFillColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFillColor.Click
        Dim dlg As New System.Windows.Forms.ColorDialog
        dlg.Color = Me.lblFillColor.BackColor
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblFillColor.BackColor = dlg.Color
        End If
    End Sub

    Private Sub btnDrawColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrawColor.Click
        Dim dlg As New System.Windows.Forms.ColorDialog
        dlg.Color = Me.lblDrawColor.BackColor
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblDrawColor.BackColor = dlg.Color
        End If
    End Sub

    Private Sub btnTextColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextColor.Click
        Dim dlg As New System.Windows.Forms.ColorDialog
        dlg.Color = Me.lblTextColor.BackColor
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblTextColor.BackColor = dlg.Color
        End If
    End Sub

    Private Sub btnShadowColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShadowColor.Click
        Dim dlg As New System.Windows.Forms.ColorDialog
        dlg.Color = Me.lblShadowColor.BackColor
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblShadowColor.BackColor = dlg.Color
        End If
    End Sub

    ''' <summary>
    ''' Works like the colour buttons, but edits the label's Font, which the OK handler copies to
    ''' the node.
    ''' </summary>
    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        Dim dlg As New System.Windows.Forms.FontDialog
        dlg.Font = Me.lblFont.Font
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.lblFont.Font = dlg.Font
        End If
    End Sub
#End Region
End Class
