Imports Docsearch.My

Public Class ChecklistTests
    <Fact>
    Public Sub MenuButtonOpensTheChecklistAndItCloses()
        NewInstalledHome()
        Dim main = MyProject.Forms.Frm_main
        main.Show()
        Assert.True(WaitFor(Function() main.btn_exec.Visible))
        Dim title As String = Nothing
        ' The handler is registered before the menu click that opens the checklist. It copies the
        ' window title and presses the return button, so the title is already set when the
        ' assertion below runs.
        WhenShown(Of Docsearch.Frm_Checklist)(Sub(f)
                                                   title = f.Text
                                                   f.btn_Rtn.PerformClick()
                                               End Sub)
        CallPrivate(main, "Pic_CheckList_m_Click")
        Assert.Equal("チェックリスト", title)
        main.Dispose()
    End Sub
End Class
