Partial Class dlgNewDiagram
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnDiaNewOk As System.Windows.Forms.Button
    Friend WithEvents btnDiaNewCancel As System.Windows.Forms.Button
    Friend WithEvents lblDiaNewName As System.Windows.Forms.Label
    Friend WithEvents lblDiaNewNameSC As System.Windows.Forms.Label
    Friend WithEvents txtDiaNewNameSC As System.Windows.Forms.TextBox
    Friend WithEvents txtDiaNewNameFD As System.Windows.Forms.TextBox
    Friend WithEvents chkContextDiagram As System.Windows.Forms.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgNewDiagram))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.chkContextDiagram = New System.Windows.Forms.CheckBox
        Me.lblDiaNewName = New System.Windows.Forms.Label
        Me.txtDiaNewNameFD = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lblDiaNewNameSC = New System.Windows.Forms.Label
        Me.txtDiaNewNameSC = New System.Windows.Forms.TextBox
        Me.btnDiaNewOk = New System.Windows.Forms.Button
        Me.btnDiaNewCancel = New System.Windows.Forms.Button
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(8, 10)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(280, 96)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkContextDiagram)
        Me.TabPage1.Controls.Add(Me.lblDiaNewName)
        Me.TabPage1.Controls.Add(Me.txtDiaNewNameFD)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(272, 70)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Flow Diagram"
        '
        'chkContextDiagram
        '
        Me.chkContextDiagram.Location = New System.Drawing.Point(8, 47)
        Me.chkContextDiagram.Name = "chkContextDiagram"
        Me.chkContextDiagram.Size = New System.Drawing.Size(112, 21)
        Me.chkContextDiagram.TabIndex = 2
        Me.chkContextDiagram.Text = "Context Diagram"
        '
        'lblDiaNewName
        '
        Me.lblDiaNewName.Location = New System.Drawing.Point(8, 8)
        Me.lblDiaNewName.Name = "lblDiaNewName"
        Me.lblDiaNewName.Size = New System.Drawing.Size(88, 16)
        Me.lblDiaNewName.TabIndex = 0
        Me.lblDiaNewName.Text = "Diagram Name:"
        '
        'txtDiaNewNameFD
        '
        Me.txtDiaNewNameFD.Location = New System.Drawing.Point(8, 24)
        Me.txtDiaNewNameFD.MaxLength = 20
        Me.txtDiaNewNameFD.Name = "txtDiaNewNameFD"
        Me.txtDiaNewNameFD.Size = New System.Drawing.Size(256, 21)
        Me.txtDiaNewNameFD.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lblDiaNewNameSC)
        Me.TabPage2.Controls.Add(Me.txtDiaNewNameSC)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(272, 70)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "State Chart"
        '
        'lblDiaNewNameSC
        '
        Me.lblDiaNewNameSC.Location = New System.Drawing.Point(8, 8)
        Me.lblDiaNewNameSC.Name = "lblDiaNewNameSC"
        Me.lblDiaNewNameSC.Size = New System.Drawing.Size(88, 16)
        Me.lblDiaNewNameSC.TabIndex = 0
        Me.lblDiaNewNameSC.Text = "Diagram Name:"
        '
        'txtDiaNewNameSC
        '
        Me.txtDiaNewNameSC.Location = New System.Drawing.Point(8, 24)
        Me.txtDiaNewNameSC.MaxLength = 20
        Me.txtDiaNewNameSC.Name = "txtDiaNewNameSC"
        Me.txtDiaNewNameSC.Size = New System.Drawing.Size(256, 21)
        Me.txtDiaNewNameSC.TabIndex = 1
        '
        'btnDiaNewOk
        '
        Me.btnDiaNewOk.BackColor = System.Drawing.SystemColors.Control
        Me.btnDiaNewOk.Location = New System.Drawing.Point(88, 112)
        Me.btnDiaNewOk.Name = "btnDiaNewOk"
        Me.btnDiaNewOk.Size = New System.Drawing.Size(96, 24)
        Me.btnDiaNewOk.TabIndex = 2
        Me.btnDiaNewOk.Text = "OK"
        Me.btnDiaNewOk.UseVisualStyleBackColor = False
        '
        'btnDiaNewCancel
        '
        Me.btnDiaNewCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnDiaNewCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDiaNewCancel.Location = New System.Drawing.Point(192, 112)
        Me.btnDiaNewCancel.Name = "btnDiaNewCancel"
        Me.btnDiaNewCancel.Size = New System.Drawing.Size(96, 24)
        Me.btnDiaNewCancel.TabIndex = 3
        Me.btnDiaNewCancel.Text = "Cancel"
        Me.btnDiaNewCancel.UseVisualStyleBackColor = False
        '
        'dlgNewDiagram
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(294, 141)
        Me.Controls.Add(Me.btnDiaNewCancel)
        Me.Controls.Add(Me.btnDiaNewOk)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgNewDiagram"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Diagram"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
