Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Call ModalEnable.Register()
            Call MonoDatePicker.Register()
            Me.MainForm = Global.Docsearch.Frm_main
        End Sub
    End Class
End Namespace
