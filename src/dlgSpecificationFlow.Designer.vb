<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSpecificationFlow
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSpecificationFlow))
        Me.btnChNodePropCancel = New System.Windows.Forms.Button
        Me.btnChNodePropOk = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtField1 = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.rbLocal = New System.Windows.Forms.RadioButton
        Me.rbAbsolut = New System.Windows.Forms.RadioButton
        Me.ListView1Attachement = New System.Windows.Forms.ListView
        Me.ColumnHeader1File = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1Link = New System.Windows.Forms.ColumnHeader
        Me.btnDetach = New System.Windows.Forms.Button
        Me.btnAttach = New System.Windows.Forms.Button
        Me.txtField4 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnOpenVariable = New System.Windows.Forms.Button
        Me.lbl012 = New System.Windows.Forms.Label
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.rbParameter = New System.Windows.Forms.RadioButton
        Me.rbEquation = New System.Windows.Forms.RadioButton
        Me.rbValue = New System.Windows.Forms.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.Namexy = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnChNodePropCancel
        '
        Me.btnChNodePropCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnChNodePropCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChNodePropCancel.Location = New System.Drawing.Point(400, 424)
        Me.btnChNodePropCancel.Name = "btnChNodePropCancel"
        Me.btnChNodePropCancel.Size = New System.Drawing.Size(96, 24)
        Me.btnChNodePropCancel.TabIndex = 13
        Me.btnChNodePropCancel.Text = "Cancel"
        Me.btnChNodePropCancel.UseVisualStyleBackColor = False
        '
        'btnChNodePropOk
        '
        Me.btnChNodePropOk.Location = New System.Drawing.Point(296, 424)
        Me.btnChNodePropOk.Name = "btnChNodePropOk"
        Me.btnChNodePropOk.Size = New System.Drawing.Size(96, 24)
        Me.btnChNodePropOk.TabIndex = 12
        Me.btnChNodePropOk.Text = "OK"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(9, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Flow Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtField1
        '
        Me.txtField1.AcceptsReturn = True
        Me.txtField1.AllowDrop = True
        Me.txtField1.Location = New System.Drawing.Point(132, 12)
        Me.txtField1.MaxLength = 50
        Me.txtField1.Multiline = True
        Me.txtField1.Name = "txtField1"
        Me.txtField1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtField1.Size = New System.Drawing.Size(209, 41)
        Me.txtField1.TabIndex = 1
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.ItemSize = New System.Drawing.Size(0, 18)
        Me.TabControl1.Location = New System.Drawing.Point(8, 88)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(488, 320)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.rbLocal)
        Me.TabPage1.Controls.Add(Me.rbAbsolut)
        Me.TabPage1.Controls.Add(Me.ListView1Attachement)
        Me.TabPage1.Controls.Add(Me.btnDetach)
        Me.TabPage1.Controls.Add(Me.btnAttach)
        Me.TabPage1.Controls.Add(Me.txtField4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(480, 294)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Element"
        '
        'rbLocal
        '
        Me.rbLocal.Checked = True
        Me.rbLocal.Enabled = False
        Me.rbLocal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLocal.Location = New System.Drawing.Point(224, 271)
        Me.rbLocal.Name = "rbLocal"
        Me.rbLocal.Size = New System.Drawing.Size(123, 22)
        Me.rbLocal.TabIndex = 5
        Me.rbLocal.TabStop = True
        Me.rbLocal.Text = "Copy into model"
        '
        'rbAbsolut
        '
        Me.rbAbsolut.Enabled = False
        Me.rbAbsolut.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAbsolut.Location = New System.Drawing.Point(224, 253)
        Me.rbAbsolut.Name = "rbAbsolut"
        Me.rbAbsolut.Size = New System.Drawing.Size(105, 22)
        Me.rbAbsolut.TabIndex = 4
        Me.rbAbsolut.TabStop = True
        Me.rbAbsolut.Text = "Path absolut"
        '
        'ListView1Attachement
        '
        Me.ListView1Attachement.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1File, Me.ColumnHeader1Link})
        Me.ListView1Attachement.Enabled = False
        Me.ListView1Attachement.FullRowSelect = True
        Me.ListView1Attachement.GridLines = True
        Me.ListView1Attachement.Location = New System.Drawing.Point(120, 157)
        Me.ListView1Attachement.Name = "ListView1Attachement"
        Me.ListView1Attachement.Size = New System.Drawing.Size(352, 88)
        Me.ListView1Attachement.TabIndex = 37
        Me.ListView1Attachement.TabStop = False
        Me.ListView1Attachement.UseCompatibleStateImageBehavior = False
        Me.ListView1Attachement.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1File
        '
        Me.ColumnHeader1File.Text = "File Name"
        Me.ColumnHeader1File.Width = 150
        '
        'ColumnHeader1Link
        '
        Me.ColumnHeader1Link.Text = "Link"
        Me.ColumnHeader1Link.Width = 500
        '
        'btnDetach
        '
        Me.btnDetach.Enabled = False
        Me.btnDetach.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDetach.Location = New System.Drawing.Point(376, 251)
        Me.btnDetach.Name = "btnDetach"
        Me.btnDetach.Size = New System.Drawing.Size(96, 24)
        Me.btnDetach.TabIndex = 6
        Me.btnDetach.Text = "Detach File"
        '
        'btnAttach
        '
        Me.btnAttach.Enabled = False
        Me.btnAttach.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAttach.Location = New System.Drawing.Point(122, 251)
        Me.btnAttach.Name = "btnAttach"
        Me.btnAttach.Size = New System.Drawing.Size(96, 24)
        Me.btnAttach.TabIndex = 3
        Me.btnAttach.Text = "Attach New File"
        '
        'txtField4
        '
        Me.txtField4.AcceptsReturn = True
        Me.txtField4.AllowDrop = True
        Me.txtField4.Enabled = False
        Me.txtField4.Location = New System.Drawing.Point(120, 16)
        Me.txtField4.MaxLength = 255
        Me.txtField4.Multiline = True
        Me.txtField4.Name = "txtField4"
        Me.txtField4.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtField4.Size = New System.Drawing.Size(352, 96)
        Me.txtField4.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 157)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Connection to files"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Short Comment"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnOpenVariable)
        Me.TabPage2.Controls.Add(Me.lbl012)
        Me.TabPage2.Controls.Add(Me.txtValue)
        Me.TabPage2.Controls.Add(Me.rbParameter)
        Me.TabPage2.Controls.Add(Me.rbEquation)
        Me.TabPage2.Controls.Add(Me.rbValue)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(480, 294)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Value Calculation"
        '
        'btnOpenVariable
        '
        Me.btnOpenVariable.Enabled = False
        Me.btnOpenVariable.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenVariable.Location = New System.Drawing.Point(376, 16)
        Me.btnOpenVariable.Name = "btnOpenVariable"
        Me.btnOpenVariable.Size = New System.Drawing.Size(96, 21)
        Me.btnOpenVariable.TabIndex = 9
        Me.btnOpenVariable.Text = "Reset Value"
        Me.btnOpenVariable.Visible = False
        '
        'lbl012
        '
        Me.lbl012.Location = New System.Drawing.Point(176, 40)
        Me.lbl012.Name = "lbl012"
        Me.lbl012.Size = New System.Drawing.Size(194, 20)
        Me.lbl012.TabIndex = 4
        '
        'txtValue
        '
        Me.txtValue.Enabled = False
        Me.txtValue.Location = New System.Drawing.Point(176, 16)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(194, 21)
        Me.txtValue.TabIndex = 8
        '
        'rbParameter
        '
        Me.rbParameter.Enabled = False
        Me.rbParameter.Location = New System.Drawing.Point(16, 160)
        Me.rbParameter.Name = "rbParameter"
        Me.rbParameter.Size = New System.Drawing.Size(136, 24)
        Me.rbParameter.TabIndex = 11
        Me.rbParameter.TabStop = True
        Me.rbParameter.Text = "Define by Parameters"
        '
        'rbEquation
        '
        Me.rbEquation.Enabled = False
        Me.rbEquation.Location = New System.Drawing.Point(16, 88)
        Me.rbEquation.Name = "rbEquation"
        Me.rbEquation.Size = New System.Drawing.Size(136, 24)
        Me.rbEquation.TabIndex = 10
        Me.rbEquation.TabStop = True
        Me.rbEquation.Text = "Define by Equation"
        '
        'rbValue
        '
        Me.rbValue.Checked = True
        Me.rbValue.Enabled = False
        Me.rbValue.Location = New System.Drawing.Point(16, 16)
        Me.rbValue.Name = "rbValue"
        Me.rbValue.Size = New System.Drawing.Size(136, 24)
        Me.rbValue.TabIndex = 7
        Me.rbValue.TabStop = True
        Me.rbValue.Text = "Define by Value"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ListView1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(480, 294)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Parameter"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Namexy, Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.Enabled = False
        Me.ListView1.Location = New System.Drawing.Point(3, 3)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(471, 229)
        Me.ListView1.TabIndex = 0
        Me.ListView1.TabStop = False
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'Namexy
        '
        Me.Namexy.Text = "Name"
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Quantity"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Unit"
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(350, 32)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(146, 21)
        Me.ComboBox1.Sorted = True
        Me.ComboBox1.TabIndex = 34
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(347, 14)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 13)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Choose existing flow name:"
        '
        'dlgSpecificationFlow
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(504, 456)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnChNodePropCancel)
        Me.Controls.Add(Me.btnChNodePropOk)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtField1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgSpecificationFlow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Flow Specification"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnChNodePropCancel As System.Windows.Forms.Button
    Friend WithEvents btnChNodePropOk As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtField1 As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbValue As System.Windows.Forms.RadioButton
    Friend WithEvents rbEquation As System.Windows.Forms.RadioButton
    Friend WithEvents rbParameter As System.Windows.Forms.RadioButton
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents txtField4 As System.Windows.Forms.TextBox
    Friend WithEvents lbl012 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Namexy As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView1Attachement As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1File As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1Link As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDetach As System.Windows.Forms.Button
    Friend WithEvents btnAttach As System.Windows.Forms.Button
    Friend WithEvents rbLocal As System.Windows.Forms.RadioButton
    Friend WithEvents rbAbsolut As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnOpenVariable As System.Windows.Forms.Button
End Class
