Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SolreLio.Form4
        End Sub
    End Class
End Namespace
