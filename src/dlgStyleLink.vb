' Edits the drawing style of a DefLink that the caller supplies through DefLinkProp, which must be
' set before the form loads because the Load handler reads it. On load, the combo boxes are filled
' from the Jump and DashStyle enums and with fixed pen widths 0 to 4, and each control is set from
' the link's current values. The colour and font buttons keep the user's choices in the labels'
' BackColor and Font. Only the OK click copies the changed values back to the link.
Imports System.Drawing.Drawing2D
Imports Lassalle.Flow
Public Class dlgStyleLink
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region
    Private m_StyleLink As DefLink
    Property DefLinkProp() As DefLink
        Get
            Return m_StyleLink
        End Get
        Set(ByVal Value As DefLink)
            m_StyleLink = Value
        End Set
    End Property
    Private Sub dlgStyleLink_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Initialize jump combobox
        Dim j As Jump
        ' The OK handler stores SelectedIndex as the Jump value, so each item's position in this
        ' list stands for its enum value.
        For Each j In [Enum].GetValues(DefLinkProp.Jump.GetType)
            cboJump.Items.Add(j.ToString)
        Next
        ' The item is selected by matching the value's name string.
        cboJump.SelectedItem = DefLinkProp.Jump.ToString
        chkRoundedCorner.Checked = DefLinkProp.Line.RoundedCorner

        'Initialize dash style combobox
        Dim d As DashStyle
        ' Drawing2D.DashStyle runs from Solid = 0 to Custom = 5 in order, so the index OK writes
        ' back equals the chosen value.
        For Each d In [Enum].GetValues(DefLinkProp.DashStyle.GetType)
            cboDashStyle.Items.Add(d.ToString)
        Next
        cboDashStyle.SelectedItem = DefLinkProp.DashStyle.ToString

        'Initialize pen withs combobox
        Dim sValues() As String = {"0", "1", "2", "3", "4"}
        cboPenWidth.Items.AddRange(sValues)
        cboPenWidth.SelectedItem = DefLinkProp.DrawWidth.ToString

        ' These labels hold the pending colours and font until OK.
        lblDrawColor.BackColor = DefLinkProp.DrawColor
        lblTextColor.BackColor = DefLinkProp.TextColor
        lblFont.Font = DefLinkProp.Font
    End Sub

    Private Sub btnSLOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSLOk.Click
        ' Each property is assigned only when the control's value differs from it, so unchanged
        ' settings are never reassigned.
        If DefLinkProp.Jump <> cboJump.SelectedIndex Then DefLinkProp.Jump = cboJump.SelectedIndex
        If DefLinkProp.Line.RoundedCorner <> chkRoundedCorner.Checked Then DefLinkProp.Line.RoundedCorner = chkRoundedCorner.Checked
        If DefLinkProp.DashStyle <> cboDashStyle.SelectedIndex Then DefLinkProp.DashStyle = cboDashStyle.SelectedIndex
        ' The index doubles as the width because the items are "0" to "4" in order; picking "3"
        ' (index 3) sets DrawWidth 3. A width not in the list leaves nothing selected and is kept.
        If cboPenWidth.SelectedIndex <> -1 AndAlso DefLinkProp.DrawWidth <> cboPenWidth.SelectedIndex Then DefLinkProp.DrawWidth = cboPenWidth.SelectedIndex
        If DefLinkProp.DrawColor.Equals(lblDrawColor.BackColor) = False Then DefLinkProp.DrawColor = lblDrawColor.BackColor
        If DefLinkProp.TextColor.Equals(lblTextColor.BackColor) = False Then DefLinkProp.TextColor = lblTextColor.BackColor
        If DefLinkProp.Font.Equals(lblFont.Font) = False Then DefLinkProp.Font = lblFont.Font
    End Sub

    Private Sub btnDrawColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrawColor.Click
        Dim dlg As New ColorDialog
        ' The dialog opens on the pending colour, and Cancel leaves the label as it was.
        dlg.Color = lblDrawColor.BackColor
        If dlg.ShowDialog = DialogResult.OK Then
            lblDrawColor.BackColor = dlg.Color
        End If
    End Sub

    Private Sub btnTextColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextColor.Click
        Dim dlg As New ColorDialog
        dlg.Color = lblTextColor.BackColor
        If dlg.ShowDialog = DialogResult.OK Then
            lblTextColor.BackColor = dlg.Color
        End If
    End Sub

    Private Sub btnFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFont.Click
        Dim dlgfont As New FontDialog
        ' The font dialog follows the same pattern, and only OK replaces the label's font.
        dlgfont.Font = lblFont.Font
        If dlgfont.ShowDialog = DialogResult.OK Then
            lblFont.Font = dlgfont.Font
        End If
    End Sub
End Class
