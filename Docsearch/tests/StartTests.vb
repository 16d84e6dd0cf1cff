Imports Docsearch.My

Public Class StartTests
    <Fact>
    Public Sub FirstStartWithoutSettingsOffersSetupAndStopsWhenRefused()
        NewHome()
        AnswerMessages(DialogResult.No)
        Dim main = MyProject.Forms.Frm_main
        main.Show()
        ' WaitFor runs a message loop so the timer can answer the message box.
        Assert.True(WaitFor(Function() main.ErrMsg1.Text <> ""))
        Assert.Contains("環境設定が行われていません", Messages.Single())
        Assert.Equal("「環境設定」ボタンから動作環境の設定を行ってください", main.ErrMsg1.Text)
        Assert.True(Directory.Exists(IniFolder))
        Assert.False(File.Exists(IniFolder & "\SystemCtl.ini"))
        main.Dispose()
    End Sub
End Class
