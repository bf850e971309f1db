<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgSpecificationState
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
    Friend WithEvents ListView1Attachement As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1File As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1Link As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDetach As System.Windows.Forms.Button
    Friend WithEvents rbLocal As System.Windows.Forms.RadioButton
    Friend WithEvents rbAbsolut As System.Windows.Forms.RadioButton
    Friend WithEvents btnAttach As System.Windows.Forms.Button
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgSpecificationState))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtField1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnChNodePropCancel = New System.Windows.Forms.Button()
        Me.btnChNodePropOk = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtField4 = New System.Windows.Forms.TextBox()
        Me.txtField2 = New System.Windows.Forms.TextBox()
        Me.ListView1Attachement = New System.Windows.Forms.ListView()
        Me.ColumnHeader1File = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1Link = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDetach = New System.Windows.Forms.Button()
        Me.btnAttach = New System.Windows.Forms.Button()
        Me.rbLocal = New System.Windows.Forms.RadioButton()
        Me.rbAbsolut = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 280)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 16)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Connection to files"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "State Number"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtField1
        '
        Me.txtField1.Location = New System.Drawing.Point(144, 72)
        Me.txtField1.MaxLength = 2
        Me.txtField1.Name = "txtField1"
        Me.txtField1.Size = New System.Drawing.Size(40, 21)
        Me.txtField1.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 16)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Short Comment"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnChNodePropCancel
        '
        Me.btnChNodePropCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnChNodePropCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChNodePropCancel.Location = New System.Drawing.Point(400, 424)
        Me.btnChNodePropCancel.Name = "btnChNodePropCancel"
        Me.btnChNodePropCancel.Size = New System.Drawing.Size(96, 24)
        Me.btnChNodePropCancel.TabIndex = 9
        Me.btnChNodePropCancel.Text = "Cancel"
        Me.btnChNodePropCancel.UseVisualStyleBackColor = False
        '
        'btnChNodePropOk
        '
        Me.btnChNodePropOk.Location = New System.Drawing.Point(298, 424)
        Me.btnChNodePropOk.Name = "btnChNodePropOk"
        Me.btnChNodePropOk.Size = New System.Drawing.Size(96, 24)
        Me.btnChNodePropOk.TabIndex = 8
        Me.btnChNodePropOk.Text = "OK"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "State Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtField4
        '
        Me.txtField4.AcceptsReturn = True
        Me.txtField4.AllowDrop = True
        Me.txtField4.Enabled = False
        Me.txtField4.Location = New System.Drawing.Point(144, 176)
        Me.txtField4.MaxLength = 255
        Me.txtField4.Multiline = True
        Me.txtField4.Name = "txtField4"
        Me.txtField4.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtField4.Size = New System.Drawing.Size(352, 96)
        Me.txtField4.TabIndex = 3
        '
        'txtField2
        '
        Me.txtField2.AcceptsReturn = True
        Me.txtField2.AllowDrop = True
        Me.txtField2.Location = New System.Drawing.Point(144, 16)
        Me.txtField2.MaxLength = 50
        Me.txtField2.Multiline = True
        Me.txtField2.Name = "txtField2"
        Me.txtField2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtField2.Size = New System.Drawing.Size(352, 41)
        Me.txtField2.TabIndex = 1
        '
        'ListView1Attachement
        '
        Me.ListView1Attachement.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1File, Me.ColumnHeader1Link})
        Me.ListView1Attachement.Enabled = False
        Me.ListView1Attachement.FullRowSelect = True
        Me.ListView1Attachement.GridLines = True
        Me.ListView1Attachement.Location = New System.Drawing.Point(144, 280)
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
        Me.btnDetach.Location = New System.Drawing.Point(400, 376)
        Me.btnDetach.Name = "btnDetach"
        Me.btnDetach.Size = New System.Drawing.Size(96, 24)
        Me.btnDetach.TabIndex = 7
        Me.btnDetach.Text = "Detach File"
        '
        'btnAttach
        '
        Me.btnAttach.Enabled = False
        Me.btnAttach.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAttach.Location = New System.Drawing.Point(144, 376)
        Me.btnAttach.Name = "btnAttach"
        Me.btnAttach.Size = New System.Drawing.Size(96, 24)
        Me.btnAttach.TabIndex = 4
        Me.btnAttach.Text = "Attach New File"
        '
        'rbLocal
        '
        Me.rbLocal.Checked = True
        Me.rbLocal.Enabled = False
        Me.rbLocal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLocal.Location = New System.Drawing.Point(246, 396)
        Me.rbLocal.Name = "rbLocal"
        Me.rbLocal.Size = New System.Drawing.Size(123, 22)
        Me.rbLocal.TabIndex = 6
        Me.rbLocal.TabStop = True
        Me.rbLocal.Text = "Copy into model"
        '
        'rbAbsolut
        '
        Me.rbAbsolut.Enabled = False
        Me.rbAbsolut.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAbsolut.Location = New System.Drawing.Point(246, 378)
        Me.rbAbsolut.Name = "rbAbsolut"
        Me.rbAbsolut.Size = New System.Drawing.Size(105, 22)
        Me.rbAbsolut.TabIndex = 5
        Me.rbAbsolut.TabStop = True
        Me.rbAbsolut.Text = "Path absolut"
        '
        'dlgSpecificationState
        '
        Me.AcceptButton = Me.btnChNodePropOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnChNodePropCancel
        Me.ClientSize = New System.Drawing.Size(504, 456)
        Me.Controls.Add(Me.rbLocal)
        Me.Controls.Add(Me.rbAbsolut)
        Me.Controls.Add(Me.ListView1Attachement)
        Me.Controls.Add(Me.btnDetach)
        Me.Controls.Add(Me.btnAttach)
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
        Me.Name = "dlgSpecificationState"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "State Specification"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
