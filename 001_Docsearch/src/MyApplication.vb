Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Call ModalEnable.Register()
            Me.MainForm = Global.Docsearch.Frm_main
        End Sub
    End Class
End Namespace
