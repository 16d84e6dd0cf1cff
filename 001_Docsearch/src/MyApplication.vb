Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Docsearch.Frm_main
        End Sub
    End Class
End Namespace
