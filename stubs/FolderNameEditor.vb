' Stand-in for System.Design's FolderNameEditor: Mono's protected FolderBrowser.ShowDialog throws
' NotImplementedException, so this one keeps the members Tallerex calls and hands the work on to the
' WinForms FolderBrowserDialog.
Namespace System.Windows.Forms.Design

    Public Class FolderNameEditor

        Protected Enum FolderBrowserFolder
            MyComputer = 17
        End Enum

        Protected NotInheritable Class FolderBrowser
            Private m_DirectoryPath As String = ""

            Public Property Description As String
            Public Property StartLocation As FolderBrowserFolder

            Public ReadOnly Property DirectoryPath() As String
                Get
                    Return m_DirectoryPath
                End Get
            End Property

            Public Function ShowDialog() As Global.System.Windows.Forms.DialogResult
                Using dlg As New Global.System.Windows.Forms.FolderBrowserDialog
                    dlg.Description = Description
                    dlg.RootFolder = Global.System.Environment.SpecialFolder.MyComputer
                    Dim result As Global.System.Windows.Forms.DialogResult = dlg.ShowDialog()
                    If result = Global.System.Windows.Forms.DialogResult.OK Then m_DirectoryPath = dlg.SelectedPath
                    Return result
                End Using
            End Function
        End Class

    End Class

End Namespace
