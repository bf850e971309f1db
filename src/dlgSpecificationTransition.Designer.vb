<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSpecificationTransition
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtField1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnChNodePropCancel As System.Windows.Forms.Button
    Friend WithEvents btnChNodePropOk As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtField4 As System.Windows.Forms.TextBox
    Friend WithEvents txtField2 As System.Windows.Forms.TextBox
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtField3 As System.Windows.Forms.TextBox
    Friend WithEvents ListView1Attachement As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1File As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1Link As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDetach As System.Windows.Forms.Button
    Friend WithEvents rbLocal As System.Windows.Forms.RadioButton
    Friend WithEvents rbAbsolut As System.Windows.Forms.RadioButton
    Friend WithEvents btnAttach As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSpecificationTransition))
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtField1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnChNodePropCancel = New System.Windows.Forms.Button
        Me.btnChNodePropOk = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtField4 = New System.Windows.Forms.TextBox
        Me.txtField2 = New System.Windows.Forms.TextBox
        Me.rb1 = New System.Windows.Forms.RadioButton
        Me.rb2 = New System.Windows.Forms.RadioButton
        Me.txtField3 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListView1Attachement = New System.Windows.Forms.ListView
        Me.ColumnHeader1File = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1Link = New System.Windows.Forms.ColumnHeader
        Me.btnDetach = New System.Windows.Forms.Button
        Me.btnAttach = New System.Windows.Forms.Button
        Me.rbLocal = New System.Windows.Forms.RadioButton
        Me.rbAbsolut = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 430)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 16)
        Me.Label5.TabIndex = 42
        Me.Label5.Text = "Connection to files"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Condition"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtField1
        '
        Me.txtField1.AcceptsReturn = True
        Me.txtField1.AllowDrop = True
        Me.txtField1.Enabled = False
        Me.txtField1.Location = New System.Drawing.Point(136, 185)
        Me.txtField1.MaxLength = 50
        Me.txtField1.Multiline = True
        Me.txtField1.Name = "txtField1"
        Me.txtField1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtField1.Size = New System.Drawing.Size(360, 41)
        Me.txtField1.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 326)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Short Comment"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnChNodePropCancel
        '
        Me.btnChNodePropCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnChNodePropCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChNodePropCancel.Location = New System.Drawing.Point(400, 574)
        Me.btnChNodePropCancel.Name = "btnChNodePropCancel"
        Me.btnChNodePropCancel.Size = New System.Drawing.Size(96, 24)
        Me.btnChNodePropCancel.TabIndex = 12
        Me.btnChNodePropCancel.Text = "Cancel"
        Me.btnChNodePropCancel.UseVisualStyleBackColor = False
        '
        'btnChNodePropOk
        '
        Me.btnChNodePropOk.Location = New System.Drawing.Point(298, 574)
        Me.btnChNodePropOk.Name = "btnChNodePropOk"
        Me.btnChNodePropOk.Size = New System.Drawing.Size(96, 24)
        Me.btnChNodePropOk.TabIndex = 11
        Me.btnChNodePropOk.Text = "OK"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 185)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Transition Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtField4
        '
        Me.txtField4.AcceptsReturn = True
        Me.txtField4.AllowDrop = True
        Me.txtField4.Enabled = False
        Me.txtField4.Location = New System.Drawing.Point(136, 326)
        Me.txtField4.MaxLength = 255
        Me.txtField4.Multiline = True
        Me.txtField4.Name = "txtField4"
        Me.txtField4.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtField4.Size = New System.Drawing.Size(360, 96)
        Me.txtField4.TabIndex = 6
        '
        'txtField2
        '
        Me.txtField2.AcceptsReturn = True
        Me.txtField2.AllowDrop = True
        Me.txtField2.Location = New System.Drawing.Point(136, 11)
        Me.txtField2.MaxLength = 255
        Me.txtField2.Multiline = True
        Me.txtField2.Name = "txtField2"
        Me.txtField2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtField2.Size = New System.Drawing.Size(360, 72)
        Me.txtField2.TabIndex = 1
        '
        'rb1
        '
        Me.rb1.Enabled = False
        Me.rb1.Location = New System.Drawing.Point(16, 245)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(368, 16)
        Me.rb1.TabIndex = 4
        Me.rb1.TabStop = True
        Me.rb1.Text = "Use Transition Name"
        '
        'rb2
        '
        Me.rb2.Checked = True
        Me.rb2.Location = New System.Drawing.Point(16, 267)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(368, 16)
        Me.rb2.TabIndex = 5
        Me.rb2.TabStop = True
        Me.rb2.Text = "Use Conditions/Action"
        '
        'txtField3
        '
        Me.txtField3.AcceptsReturn = True
        Me.txtField3.AllowDrop = True
        Me.txtField3.Location = New System.Drawing.Point(136, 89)
        Me.txtField3.MaxLength = 255
        Me.txtField3.Multiline = True
        Me.txtField3.Name = "txtField3"
        Me.txtField3.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtField3.Size = New System.Drawing.Size(360, 72)
        Me.txtField3.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "Action"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'ListView1Attachement
        '
        Me.ListView1Attachement.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1File, Me.ColumnHeader1Link})
        Me.ListView1Attachement.Enabled = False
        Me.ListView1Attachement.FullRowSelect = True
        Me.ListView1Attachement.GridLines = True
        Me.ListView1Attachement.Location = New System.Drawing.Point(136, 430)
        Me.ListView1Attachement.Name = "ListView1Attachement"
        Me.ListView1Attachement.Size = New System.Drawing.Size(360, 88)
        Me.ListView1Attachement.TabIndex = 7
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
        Me.btnDetach.Location = New System.Drawing.Point(400, 526)
        Me.btnDetach.Name = "btnDetach"
        Me.btnDetach.Size = New System.Drawing.Size(96, 24)
        Me.btnDetach.TabIndex = 10
        Me.btnDetach.Text = "Detach File"
        '
        'btnAttach
        '
        Me.btnAttach.Enabled = False
        Me.btnAttach.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAttach.Location = New System.Drawing.Point(136, 526)
        Me.btnAttach.Name = "btnAttach"
        Me.btnAttach.Size = New System.Drawing.Size(96, 24)
        Me.btnAttach.TabIndex = 7
        Me.btnAttach.Text = "Attach New File"
        '
        'rbLocal
        '
        Me.rbLocal.Checked = True
        Me.rbLocal.Enabled = False
        Me.rbLocal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLocal.Location = New System.Drawing.Point(238, 546)
        Me.rbLocal.Name = "rbLocal"
        Me.rbLocal.Size = New System.Drawing.Size(123, 22)
        Me.rbLocal.TabIndex = 9
        Me.rbLocal.TabStop = True
        Me.rbLocal.Text = "Copy into model"
        '
        'rbAbsolut
        '
        Me.rbAbsolut.Enabled = False
        Me.rbAbsolut.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAbsolut.Location = New System.Drawing.Point(238, 528)
        Me.rbAbsolut.Name = "rbAbsolut"
        Me.rbAbsolut.Size = New System.Drawing.Size(105, 22)
        Me.rbAbsolut.TabIndex = 8
        Me.rbAbsolut.TabStop = True
        Me.rbAbsolut.Text = "Path absolut"
        '
        'dlgSpecificationTransition
        '
        Me.AcceptButton = Me.btnChNodePropOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnChNodePropCancel
        Me.ClientSize = New System.Drawing.Size(504, 606)
        Me.Controls.Add(Me.rbLocal)
        Me.Controls.Add(Me.rbAbsolut)
        Me.Controls.Add(Me.ListView1Attachement)
        Me.Controls.Add(Me.btnDetach)
        Me.Controls.Add(Me.btnAttach)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtField3)
        Me.Controls.Add(Me.rb2)
        Me.Controls.Add(Me.rb1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtField1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnChNodePropCancel)
        Me.Controls.Add(Me.btnChNodePropOk)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtField4)
        Me.Controls.Add(Me.txtField2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgSpecificationTransition"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transition Specification"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
