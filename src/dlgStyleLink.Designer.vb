<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgStyleLink
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    Friend WithEvents tbbStyles As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbbColors As System.Windows.Forms.TabPage
    Friend WithEvents tbbFont As System.Windows.Forms.TabPage
    Friend WithEvents lblFont As System.Windows.Forms.Label
    Friend WithEvents btnFont As System.Windows.Forms.Button
    Friend WithEvents tcSL As System.Windows.Forms.TabControl
    Friend WithEvents btnSLCancel As System.Windows.Forms.Button
    Friend WithEvents btnSLOk As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgStyleLink))
        Me.tcSL = New System.Windows.Forms.TabControl
        Me.tbbStyles = New System.Windows.Forms.TabPage
        Me.chkRoundedCorner = New System.Windows.Forms.CheckBox
        Me.cboPenWidth = New System.Windows.Forms.ComboBox
        Me.cboDashStyle = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboJump = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbbColors = New System.Windows.Forms.TabPage
        Me.lblTextColor = New System.Windows.Forms.Label
        Me.btnTextColor = New System.Windows.Forms.Button
        Me.lblDrawColor = New System.Windows.Forms.Label
        Me.btnDrawColor = New System.Windows.Forms.Button
        Me.tbbFont = New System.Windows.Forms.TabPage
        Me.lblFont = New System.Windows.Forms.Label
        Me.btnFont = New System.Windows.Forms.Button
        Me.btnSLCancel = New System.Windows.Forms.Button
        Me.btnSLOk = New System.Windows.Forms.Button
        Me.tcSL.SuspendLayout()
        Me.tbbStyles.SuspendLayout()
        Me.tbbColors.SuspendLayout()
        Me.tbbFont.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcSL
        '
        Me.tcSL.Controls.Add(Me.tbbStyles)
        Me.tcSL.Controls.Add(Me.tbbColors)
        Me.tcSL.Controls.Add(Me.tbbFont)
        Me.tcSL.Location = New System.Drawing.Point(8, 8)
        Me.tcSL.Name = "tcSL"
        Me.tcSL.SelectedIndex = 0
        Me.tcSL.Size = New System.Drawing.Size(200, 200)
        Me.tcSL.TabIndex = 1
        '
        'tbbStyles
        '
        Me.tbbStyles.Controls.Add(Me.chkRoundedCorner)
        Me.tbbStyles.Controls.Add(Me.cboPenWidth)
        Me.tbbStyles.Controls.Add(Me.cboDashStyle)
        Me.tbbStyles.Controls.Add(Me.Label3)
        Me.tbbStyles.Controls.Add(Me.Label2)
        Me.tbbStyles.Controls.Add(Me.cboJump)
        Me.tbbStyles.Controls.Add(Me.Label1)
        Me.tbbStyles.Location = New System.Drawing.Point(4, 22)
        Me.tbbStyles.Name = "tbbStyles"
        Me.tbbStyles.Size = New System.Drawing.Size(192, 174)
        Me.tbbStyles.TabIndex = 0
        Me.tbbStyles.Text = "Styles"
        '
        'chkRoundedCorner
        '
        Me.chkRoundedCorner.Checked = True
        Me.chkRoundedCorner.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRoundedCorner.Location = New System.Drawing.Point(16, 56)
        Me.chkRoundedCorner.Name = "chkRoundedCorner"
        Me.chkRoundedCorner.Size = New System.Drawing.Size(112, 16)
        Me.chkRoundedCorner.TabIndex = 4
        Me.chkRoundedCorner.Text = "RoundedCorner"
        '
        'cboPenWidth
        '
        Me.cboPenWidth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPenWidth.Location = New System.Drawing.Point(16, 144)
        Me.cboPenWidth.Name = "cboPenWidth"
        Me.cboPenWidth.Size = New System.Drawing.Size(112, 21)
        Me.cboPenWidth.TabIndex = 3
        '
        'cboDashStyle
        '
        Me.cboDashStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDashStyle.Location = New System.Drawing.Point(16, 104)
        Me.cboDashStyle.Name = "cboDashStyle"
        Me.cboDashStyle.Size = New System.Drawing.Size(112, 21)
        Me.cboDashStyle.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "PenWidth"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "DashStyle"
        '
        'cboJump
        '
        Me.cboJump.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJump.Location = New System.Drawing.Point(16, 24)
        Me.cboJump.Name = "cboJump"
        Me.cboJump.Size = New System.Drawing.Size(112, 21)
        Me.cboJump.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Jump"
        '
        'tbbColors
        '
        Me.tbbColors.Controls.Add(Me.lblTextColor)
        Me.tbbColors.Controls.Add(Me.btnTextColor)
        Me.tbbColors.Controls.Add(Me.lblDrawColor)
        Me.tbbColors.Controls.Add(Me.btnDrawColor)
        Me.tbbColors.Location = New System.Drawing.Point(4, 22)
        Me.tbbColors.Name = "tbbColors"
        Me.tbbColors.Size = New System.Drawing.Size(192, 174)
        Me.tbbColors.TabIndex = 1
        Me.tbbColors.Text = "Colors"
        Me.tbbColors.Visible = False
        '
        'lblTextColor
        '
        Me.lblTextColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTextColor.Location = New System.Drawing.Point(128, 56)
        Me.lblTextColor.Name = "lblTextColor"
        Me.lblTextColor.Size = New System.Drawing.Size(48, 24)
        Me.lblTextColor.TabIndex = 10
        '
        'btnTextColor
        '
        Me.btnTextColor.Location = New System.Drawing.Point(16, 56)
        Me.btnTextColor.Name = "btnTextColor"
        Me.btnTextColor.Size = New System.Drawing.Size(104, 24)
        Me.btnTextColor.TabIndex = 2
        Me.btnTextColor.Text = "Text Color..."
        '
        'lblDrawColor
        '
        Me.lblDrawColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDrawColor.Location = New System.Drawing.Point(128, 16)
        Me.lblDrawColor.Name = "lblDrawColor"
        Me.lblDrawColor.Size = New System.Drawing.Size(48, 24)
        Me.lblDrawColor.TabIndex = 8
        '
        'btnDrawColor
        '
        Me.btnDrawColor.Location = New System.Drawing.Point(16, 16)
        Me.btnDrawColor.Name = "btnDrawColor"
        Me.btnDrawColor.Size = New System.Drawing.Size(104, 24)
        Me.btnDrawColor.TabIndex = 1
        Me.btnDrawColor.Text = "Draw Color..."
        '
        'tbbFont
        '
        Me.tbbFont.Controls.Add(Me.lblFont)
        Me.tbbFont.Controls.Add(Me.btnFont)
        Me.tbbFont.Location = New System.Drawing.Point(4, 22)
        Me.tbbFont.Name = "tbbFont"
        Me.tbbFont.Size = New System.Drawing.Size(192, 174)
        Me.tbbFont.TabIndex = 2
        Me.tbbFont.Text = "Font"
        Me.tbbFont.Visible = False
        '
        'lblFont
        '
        Me.lblFont.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFont.Location = New System.Drawing.Point(16, 48)
        Me.lblFont.Name = "lblFont"
        Me.lblFont.Size = New System.Drawing.Size(104, 24)
        Me.lblFont.TabIndex = 9
        Me.lblFont.Text = "aAbBcCzZ"
        Me.lblFont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFont
        '
        Me.btnFont.Location = New System.Drawing.Point(16, 16)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(104, 24)
        Me.btnFont.TabIndex = 1
        Me.btnFont.Text = "Font..."
        '
        'btnSLCancel
        '
        Me.btnSLCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnSLCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSLCancel.Location = New System.Drawing.Point(112, 216)
        Me.btnSLCancel.Name = "btnSLCancel"
        Me.btnSLCancel.Size = New System.Drawing.Size(96, 24)
        Me.btnSLCancel.TabIndex = 8
        Me.btnSLCancel.Text = "Cancel"
        Me.btnSLCancel.UseVisualStyleBackColor = False
        '
        'btnSLOk
        '
        Me.btnSLOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSLOk.Location = New System.Drawing.Point(8, 216)
        Me.btnSLOk.Name = "btnSLOk"
        Me.btnSLOk.Size = New System.Drawing.Size(96, 24)
        Me.btnSLOk.TabIndex = 7
        Me.btnSLOk.Text = "OK"
        '
        'dlgStyleLink
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(218, 247)
        Me.Controls.Add(Me.btnSLCancel)
        Me.Controls.Add(Me.btnSLOk)
        Me.Controls.Add(Me.tcSL)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgStyleLink"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.tcSL.ResumeLayout(False)
        Me.tbbStyles.ResumeLayout(False)
        Me.tbbColors.ResumeLayout(False)
        Me.tbbFont.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboJump As System.Windows.Forms.ComboBox
    Friend WithEvents cboDashStyle As System.Windows.Forms.ComboBox
    Friend WithEvents cboPenWidth As System.Windows.Forms.ComboBox
    Friend WithEvents lblTextColor As System.Windows.Forms.Label
    Friend WithEvents btnTextColor As System.Windows.Forms.Button
    Friend WithEvents lblDrawColor As System.Windows.Forms.Label
    Friend WithEvents btnDrawColor As System.Windows.Forms.Button
    Friend WithEvents chkRoundedCorner As System.Windows.Forms.CheckBox

End Class
