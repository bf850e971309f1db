Partial Public Class dlgStyleNode
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents tbbStyles As System.Windows.Forms.TabPage
    Friend WithEvents tbbColors As System.Windows.Forms.TabPage
    Friend WithEvents tbbFont As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboDashStyle As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboPenWidth As System.Windows.Forms.ComboBox
    Friend WithEvents lblFillColor As System.Windows.Forms.Label
    Friend WithEvents btnFillColor As System.Windows.Forms.Button
    Friend WithEvents lblDrawColor As System.Windows.Forms.Label
    Friend WithEvents btnDrawColor As System.Windows.Forms.Button
    Friend WithEvents lblTextColor As System.Windows.Forms.Label
    Friend WithEvents btnTextColor As System.Windows.Forms.Button
    Friend WithEvents lblShadowColor As System.Windows.Forms.Label
    Friend WithEvents btnShadowColor As System.Windows.Forms.Button
    Friend WithEvents btnFont As System.Windows.Forms.Button
    Friend WithEvents cboShadow As System.Windows.Forms.ComboBox
    Friend WithEvents lblFont As System.Windows.Forms.Label
    Friend WithEvents tcSN As System.Windows.Forms.TabControl
    Friend WithEvents btnSNCancel As System.Windows.Forms.Button
    Friend WithEvents btnSNOk As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgStyleNode))
        Me.tcSN = New System.Windows.Forms.TabControl
        Me.tbbStyles = New System.Windows.Forms.TabPage
        Me.cboShadow = New System.Windows.Forms.ComboBox
        Me.cboPenWidth = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboDashStyle = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbbColors = New System.Windows.Forms.TabPage
        Me.lblShadowColor = New System.Windows.Forms.Label
        Me.btnShadowColor = New System.Windows.Forms.Button
        Me.lblTextColor = New System.Windows.Forms.Label
        Me.btnTextColor = New System.Windows.Forms.Button
        Me.lblDrawColor = New System.Windows.Forms.Label
        Me.btnDrawColor = New System.Windows.Forms.Button
        Me.lblFillColor = New System.Windows.Forms.Label
        Me.btnFillColor = New System.Windows.Forms.Button
        Me.tbbFont = New System.Windows.Forms.TabPage
        Me.lblFont = New System.Windows.Forms.Label
        Me.btnFont = New System.Windows.Forms.Button
        Me.btnSNCancel = New System.Windows.Forms.Button
        Me.btnSNOk = New System.Windows.Forms.Button
        Me.tcSN.SuspendLayout()
        Me.tbbStyles.SuspendLayout()
        Me.tbbColors.SuspendLayout()
        Me.tbbFont.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcSN
        '
        Me.tcSN.Controls.Add(Me.tbbStyles)
        Me.tcSN.Controls.Add(Me.tbbColors)
        Me.tcSN.Controls.Add(Me.tbbFont)
        Me.tcSN.Location = New System.Drawing.Point(8, 8)
        Me.tcSN.Name = "tcSN"
        Me.tcSN.SelectedIndex = 0
        Me.tcSN.Size = New System.Drawing.Size(200, 200)
        Me.tcSN.TabIndex = 0
        '
        'tbbStyles
        '
        Me.tbbStyles.Controls.Add(Me.cboShadow)
        Me.tbbStyles.Controls.Add(Me.cboPenWidth)
        Me.tbbStyles.Controls.Add(Me.Label3)
        Me.tbbStyles.Controls.Add(Me.Label2)
        Me.tbbStyles.Controls.Add(Me.cboDashStyle)
        Me.tbbStyles.Controls.Add(Me.Label1)
        Me.tbbStyles.Location = New System.Drawing.Point(4, 22)
        Me.tbbStyles.Name = "tbbStyles"
        Me.tbbStyles.Size = New System.Drawing.Size(192, 174)
        Me.tbbStyles.TabIndex = 0
        Me.tbbStyles.Text = "Styles"
        '
        'cboShadow
        '
        Me.cboShadow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShadow.Location = New System.Drawing.Point(16, 128)
        Me.cboShadow.Name = "cboShadow"
        Me.cboShadow.Size = New System.Drawing.Size(112, 21)
        Me.cboShadow.TabIndex = 3
        '
        'cboPenWidth
        '
        Me.cboPenWidth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPenWidth.Location = New System.Drawing.Point(16, 80)
        Me.cboPenWidth.Name = "cboPenWidth"
        Me.cboPenWidth.Size = New System.Drawing.Size(112, 21)
        Me.cboPenWidth.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Shadow"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "PenWidth"
        '
        'cboDashStyle
        '
        Me.cboDashStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDashStyle.Location = New System.Drawing.Point(16, 32)
        Me.cboDashStyle.Name = "cboDashStyle"
        Me.cboDashStyle.Size = New System.Drawing.Size(112, 21)
        Me.cboDashStyle.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "DashStyle"
        '
        'tbbColors
        '
        Me.tbbColors.Controls.Add(Me.lblShadowColor)
        Me.tbbColors.Controls.Add(Me.btnShadowColor)
        Me.tbbColors.Controls.Add(Me.lblTextColor)
        Me.tbbColors.Controls.Add(Me.btnTextColor)
        Me.tbbColors.Controls.Add(Me.lblDrawColor)
        Me.tbbColors.Controls.Add(Me.btnDrawColor)
        Me.tbbColors.Controls.Add(Me.lblFillColor)
        Me.tbbColors.Controls.Add(Me.btnFillColor)
        Me.tbbColors.Location = New System.Drawing.Point(4, 22)
        Me.tbbColors.Name = "tbbColors"
        Me.tbbColors.Size = New System.Drawing.Size(192, 174)
        Me.tbbColors.TabIndex = 1
        Me.tbbColors.Text = "Colors"
        '
        'lblShadowColor
        '
        Me.lblShadowColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblShadowColor.Location = New System.Drawing.Point(128, 136)
        Me.lblShadowColor.Name = "lblShadowColor"
        Me.lblShadowColor.Size = New System.Drawing.Size(48, 24)
        Me.lblShadowColor.TabIndex = 14
        '
        'btnShadowColor
        '
        Me.btnShadowColor.Location = New System.Drawing.Point(16, 136)
        Me.btnShadowColor.Name = "btnShadowColor"
        Me.btnShadowColor.Size = New System.Drawing.Size(104, 24)
        Me.btnShadowColor.TabIndex = 4
        Me.btnShadowColor.Text = "Shadow Color..."
        '
        'lblTextColor
        '
        Me.lblTextColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTextColor.Location = New System.Drawing.Point(128, 96)
        Me.lblTextColor.Name = "lblTextColor"
        Me.lblTextColor.Size = New System.Drawing.Size(48, 24)
        Me.lblTextColor.TabIndex = 12
        '
        'btnTextColor
        '
        Me.btnTextColor.Location = New System.Drawing.Point(16, 96)
        Me.btnTextColor.Name = "btnTextColor"
        Me.btnTextColor.Size = New System.Drawing.Size(104, 24)
        Me.btnTextColor.TabIndex = 3
        Me.btnTextColor.Text = "Text Color..."
        '
        'lblDrawColor
        '
        Me.lblDrawColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDrawColor.Location = New System.Drawing.Point(128, 56)
        Me.lblDrawColor.Name = "lblDrawColor"
        Me.lblDrawColor.Size = New System.Drawing.Size(48, 24)
        Me.lblDrawColor.TabIndex = 10
        '
        'btnDrawColor
        '
        Me.btnDrawColor.Location = New System.Drawing.Point(16, 56)
        Me.btnDrawColor.Name = "btnDrawColor"
        Me.btnDrawColor.Size = New System.Drawing.Size(104, 24)
        Me.btnDrawColor.TabIndex = 2
        Me.btnDrawColor.Text = "Draw Color..."
        '
        'lblFillColor
        '
        Me.lblFillColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFillColor.Location = New System.Drawing.Point(128, 16)
        Me.lblFillColor.Name = "lblFillColor"
        Me.lblFillColor.Size = New System.Drawing.Size(48, 24)
        Me.lblFillColor.TabIndex = 8
        '
        'btnFillColor
        '
        Me.btnFillColor.Location = New System.Drawing.Point(16, 16)
        Me.btnFillColor.Name = "btnFillColor"
        Me.btnFillColor.Size = New System.Drawing.Size(104, 24)
        Me.btnFillColor.TabIndex = 1
        Me.btnFillColor.Text = "Fill Color..."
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
        'btnSNCancel
        '
        Me.btnSNCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnSNCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSNCancel.Location = New System.Drawing.Point(112, 216)
        Me.btnSNCancel.Name = "btnSNCancel"
        Me.btnSNCancel.Size = New System.Drawing.Size(96, 24)
        Me.btnSNCancel.TabIndex = 6
        Me.btnSNCancel.Text = "Cancel"
        Me.btnSNCancel.UseVisualStyleBackColor = False
        '
        'btnSNOk
        '
        Me.btnSNOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnSNOk.Location = New System.Drawing.Point(8, 216)
        Me.btnSNOk.Name = "btnSNOk"
        Me.btnSNOk.Size = New System.Drawing.Size(96, 24)
        Me.btnSNOk.TabIndex = 5
        Me.btnSNOk.Text = "OK"
        '
        'dlgStyleNode
        '
        Me.AcceptButton = Me.btnSNOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnSNCancel
        Me.ClientSize = New System.Drawing.Size(218, 247)
        Me.Controls.Add(Me.btnSNCancel)
        Me.Controls.Add(Me.btnSNOk)
        Me.Controls.Add(Me.tcSN)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgStyleNode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.tcSN.ResumeLayout(False)
        Me.tbbStyles.ResumeLayout(False)
        Me.tbbColors.ResumeLayout(False)
        Me.tbbFont.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
