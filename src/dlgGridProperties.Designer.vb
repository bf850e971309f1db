<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgGridProperties
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgGridProperties))
        Me.chkGridShow = New System.Windows.Forms.CheckBox
        Me.chkGridSnap = New System.Windows.Forms.CheckBox
        Me.btnGridColor = New System.Windows.Forms.Button
        Me.lblGridColor = New System.Windows.Forms.Label
        Me.lblgridSizeY = New System.Windows.Forms.Label
        Me.lblGridSizeX = New System.Windows.Forms.Label
        Me.lblGridStyle = New System.Windows.Forms.Label
        Me.txtGridSizey = New System.Windows.Forms.TextBox
        Me.txtGridSizeX = New System.Windows.Forms.TextBox
        Me.cboGridStyle = New System.Windows.Forms.ComboBox
        Me.btnGridCancel = New System.Windows.Forms.Button
        Me.btnGridOk = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'chkGridShow
        '
        Me.chkGridShow.Location = New System.Drawing.Point(8, 8)
        Me.chkGridShow.Name = "chkGridShow"
        Me.chkGridShow.Size = New System.Drawing.Size(160, 16)
        Me.chkGridShow.TabIndex = 0
        Me.chkGridShow.TabStop = False
        Me.chkGridShow.Text = "Show Grid"
        '
        'chkGridSnap
        '
        Me.chkGridSnap.Location = New System.Drawing.Point(8, 32)
        Me.chkGridSnap.Name = "chkGridSnap"
        Me.chkGridSnap.Size = New System.Drawing.Size(160, 16)
        Me.chkGridSnap.TabIndex = 0
        Me.chkGridSnap.TabStop = False
        Me.chkGridSnap.Text = "Snap to Grid"
        '
        'btnGridColor
        '
        Me.btnGridColor.Location = New System.Drawing.Point(8, 64)
        Me.btnGridColor.Name = "btnGridColor"
        Me.btnGridColor.Size = New System.Drawing.Size(104, 24)
        Me.btnGridColor.TabIndex = 1
        Me.btnGridColor.Text = "Grid Color"
        '
        'lblGridColor
        '
        Me.lblGridColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGridColor.Location = New System.Drawing.Point(118, 64)
        Me.lblGridColor.Name = "lblGridColor"
        Me.lblGridColor.Size = New System.Drawing.Size(48, 24)
        Me.lblGridColor.TabIndex = 0
        '
        'lblgridSizeY
        '
        Me.lblgridSizeY.Location = New System.Drawing.Point(208, 32)
        Me.lblgridSizeY.Name = "lblgridSizeY"
        Me.lblgridSizeY.Size = New System.Drawing.Size(80, 24)
        Me.lblgridSizeY.TabIndex = 0
        Me.lblgridSizeY.Text = "Grid Height"
        Me.lblgridSizeY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGridSizeX
        '
        Me.lblGridSizeX.Location = New System.Drawing.Point(208, 8)
        Me.lblGridSizeX.Name = "lblGridSizeX"
        Me.lblGridSizeX.Size = New System.Drawing.Size(80, 24)
        Me.lblGridSizeX.TabIndex = 0
        Me.lblGridSizeX.Text = "Grid Width"
        Me.lblGridSizeX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGridStyle
        '
        Me.lblGridStyle.Location = New System.Drawing.Point(208, 64)
        Me.lblGridStyle.Name = "lblGridStyle"
        Me.lblGridStyle.Size = New System.Drawing.Size(80, 24)
        Me.lblGridStyle.TabIndex = 0
        Me.lblGridStyle.Text = "Grid Style"
        Me.lblGridStyle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGridSizey
        '
        Me.txtGridSizey.Location = New System.Drawing.Point(280, 32)
        Me.txtGridSizey.Name = "txtGridSizey"
        Me.txtGridSizey.Size = New System.Drawing.Size(56, 21)
        Me.txtGridSizey.TabIndex = 3
        '
        'txtGridSizeX
        '
        Me.txtGridSizeX.Location = New System.Drawing.Point(280, 8)
        Me.txtGridSizeX.Name = "txtGridSizeX"
        Me.txtGridSizeX.Size = New System.Drawing.Size(56, 21)
        Me.txtGridSizeX.TabIndex = 2
        '
        'cboGridStyle
        '
        Me.cboGridStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGridStyle.Location = New System.Drawing.Point(280, 64)
        Me.cboGridStyle.Name = "cboGridStyle"
        Me.cboGridStyle.Size = New System.Drawing.Size(120, 21)
        Me.cboGridStyle.TabIndex = 4
        '
        'btnGridCancel
        '
        Me.btnGridCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnGridCancel.Location = New System.Drawing.Point(304, 105)
        Me.btnGridCancel.Name = "btnGridCancel"
        Me.btnGridCancel.Size = New System.Drawing.Size(96, 24)
        Me.btnGridCancel.TabIndex = 6
        Me.btnGridCancel.Text = "Cancel"
        '
        'btnGridOk
        '
        Me.btnGridOk.Location = New System.Drawing.Point(202, 105)
        Me.btnGridOk.Name = "btnGridOk"
        Me.btnGridOk.Size = New System.Drawing.Size(96, 24)
        Me.btnGridOk.TabIndex = 5
        Me.btnGridOk.Text = "OK"
        '
        'dlgGridProperties
        '
        Me.AcceptButton = Me.btnGridOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnGridCancel
        Me.ClientSize = New System.Drawing.Size(408, 137)
        Me.Controls.Add(Me.btnGridCancel)
        Me.Controls.Add(Me.btnGridOk)
        Me.Controls.Add(Me.txtGridSizey)
        Me.Controls.Add(Me.txtGridSizeX)
        Me.Controls.Add(Me.cboGridStyle)
        Me.Controls.Add(Me.lblgridSizeY)
        Me.Controls.Add(Me.lblGridSizeX)
        Me.Controls.Add(Me.lblGridStyle)
        Me.Controls.Add(Me.lblGridColor)
        Me.Controls.Add(Me.btnGridColor)
        Me.Controls.Add(Me.chkGridSnap)
        Me.Controls.Add(Me.chkGridShow)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgGridProperties"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grid Properties"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkGridShow As System.Windows.Forms.CheckBox
    Friend WithEvents chkGridSnap As System.Windows.Forms.CheckBox
    Friend WithEvents btnGridColor As System.Windows.Forms.Button
    Friend WithEvents lblGridColor As System.Windows.Forms.Label
    Friend WithEvents lblgridSizeY As System.Windows.Forms.Label
    Friend WithEvents lblGridSizeX As System.Windows.Forms.Label
    Friend WithEvents lblGridStyle As System.Windows.Forms.Label
    Friend WithEvents txtGridSizey As System.Windows.Forms.TextBox
    Friend WithEvents txtGridSizeX As System.Windows.Forms.TextBox
    Friend WithEvents cboGridStyle As System.Windows.Forms.ComboBox
    Friend WithEvents btnGridOk As System.Windows.Forms.Button
    Friend WithEvents btnGridCancel As System.Windows.Forms.Button
End Class
