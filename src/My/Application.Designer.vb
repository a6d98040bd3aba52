Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ascii2binary.frmMain
        End Sub
    End Class
End Namespace
