Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Tallerex.frmPOA
        End Sub
    End Class
End Namespace
