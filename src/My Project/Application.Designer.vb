Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.caddy.caddy
        End Sub
    End Class
End Namespace
