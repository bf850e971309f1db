' Edits whether a Lassalle.Flow Grid is drawn and snapped, plus its style, color and cell size.
' Load copies the grid's values into the controls. The color button changes only the preview
' label. OK writes the controls back to the grid and sets DialogResult. The Grid property must be
' set before the form is shown, because Load reads it.
Imports Lassalle.Flow

Public Class dlgGridProperties
    Inherits System.Windows.Forms.Form


#Region " Windows Form  "

    Private m_Grid As Grid

    Public Property Grid() As Grid
        Get
            Return m_Grid
        End Get
        Set(ByVal Value As Grid)
            m_Grid = Value
        End Set
    End Property


    Private Sub dlgGridProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim GridProperty As GridStyle

        chkGridShow.Checked = Me.Grid.Draw
        chkGridSnap.Checked = Me.Grid.Snap

        ' Style names are added in the order GetValues returns them, so on OK the combo's
        ' SelectedIndex is assigned back as the style.
        For Each GridProperty In System.Enum.GetValues(Me.Grid.Style.GetType)
            cboGridStyle.Items.Add(GridProperty.ToString)
        Next

        cboGridStyle.SelectedItem = Me.Grid.Style.ToString
        lblGridColor.BackColor = Me.Grid.Color

        txtGridSizeX.Text = Me.Grid.Size.Width.ToString
        txtGridSizey.Text = Me.Grid.Size.Height.ToString

    End Sub

    Private Sub btnGridOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridOk.Click
        ' OK closes the dialog only when both size boxes hold numbers; otherwise it stays open
        ' with nothing changed.
        If Not (IsNumeric(txtGridSizeX.Text) And IsNumeric(txtGridSizey.Text)) Then Return

        'Modify the Grid Properties only if it changed
        If Not Me.Grid.Draw = chkGridShow.Checked Then Me.Grid.Draw = chkGridShow.Checked
        If Not Me.Grid.Snap = chkGridSnap.Checked Then Me.Grid.Snap = chkGridSnap.Checked
        If Not Me.Grid.Style = cboGridStyle.SelectedIndex Then Me.Grid.Style = cboGridStyle.SelectedIndex
        If Not Me.Grid.Color.Equals(lblGridColor.BackColor) Then Me.Grid.Color = lblGridColor.BackColor
        ' Size is always reassigned.
        Me.Grid.Size = New System.Drawing.Size(CInt(txtGridSizeX.Text), CInt(txtGridSizey.Text))
        ' Setting DialogResult closes the modal dialog. A size like "10.5" passes IsNumeric, and
        ' CInt rounds it to 10.
        DialogResult = DialogResult.OK

    End Sub

    Private Sub btnGridColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGridColor.Click
        Dim gridColorDialog As New System.Windows.Forms.ColorDialog
        gridColorDialog.Color = lblGridColor.BackColor
        ' The label's back color holds the pending choice; the grid itself changes only on OK.
        If gridColorDialog.ShowDialog() = DialogResult.OK Then lblGridColor.BackColor = gridColorDialog.Color
    End Sub

#End Region

End Class
