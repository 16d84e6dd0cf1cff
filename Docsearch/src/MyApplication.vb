Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' Both hooks attach to Application.Idle before the main form exists. ModalEnable is
            ' registered on every runtime, while MonoDatePicker checks for Mono itself.
            Call ModalEnable.Register()
            Call MonoDatePicker.Register()
            Me.MainForm = Global.Docsearch.Frm_main
            ' Mono の Application.Exit は、Me.Dispose() で閉じたセットアップ各画面のメッセージループを終わらせず、
            ' プロセスが残る。Mono のときは、メイン画面が破棄された（プログラムを終える）後の最初の待ち時間に
            ' プロセスを終える（破棄の最中に終えると Application.Exit の処理と行き詰まる）。
            If Type.GetType("Mono.Runtime") IsNot Nothing Then
                ' The outer handler only subscribes the Idle handler, so Environment.Exit(0) runs
                ' at the first idle after disposal, always with exit code 0.
                AddHandler Me.MainForm.Disposed, Sub() AddHandler System.Windows.Forms.Application.Idle, Sub() Environment.Exit(0)
            End If
        End Sub
    End Class
End Namespace
