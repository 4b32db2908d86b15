Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TordaRio.frm_WelletraTool
        End Sub
    End Class
End Namespace
