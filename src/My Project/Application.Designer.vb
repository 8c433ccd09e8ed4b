Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.dbExplorer.frmMain
        End Sub
    End Class
End Namespace
