Imports Docsearch.My
Imports Microsoft.Win32

Public Class LicenseTests
    Private Shared Function StartMain() As Docsearch.Frm_main
        Dim main = MyProject.Forms.Frm_main
        main.Show()
        ' Waits until the use-date label is filled, which happens only after the main window has
        ' finished its start checks.
        Assert.True(WaitFor(Function() main.lb_UseDate.Text <> ""))
        Return main
    End Function

    <Fact>
    Public Sub FreshInstallRunsAsThirtyDayTrialWithTheMenuOpen()
        NewInstalledHome()
        Dim main = StartMain()
        Assert.Equal("体験版", main.lb_ProductTitle.Text)
        ' A fresh install starts the trial with 30 days left.
        Assert.Equal("使用期限終了まであと 30日", main.lb_UseDate.Text)
        Assert.True(main.btn_exec.Visible)
        Assert.True(main.Pic_DocSearch.Visible)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub ExpiredTrialKeepsTheMenuGreyed()
        NewInstalledHome()
        Using key = Registry.CurrentUser.CreateSubKey("Software\Fenvibex\DocSearch")
            key.SetValue("Version", "V3L20R16")
            ' The first-use date is stored as a whole OADate day number. Thirty-one days ago is
            ' past the 30-day trial.
            key.SetValue("FirstDate", (CInt(Today.ToOADate) - 31).ToString())
        End Using
        Dim main = StartMain()
        Assert.Equal("使用期限が終了しています", main.lb_UseDate.Text)
        Assert.Equal("引き続きご利用になる場合は、ライセンスの購入をお願いします", main.InfoMsg1.Text)
        Assert.False(main.Pic_DocSearch.Visible)
        Assert.True(main.Pic_DocSearch_e.Visible)
        ' The menu picture is swapped for its greyed version, and the stop button is disabled.
        Assert.False(main.btn_Stop.Enabled)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub SettingsScreenRefusesAWrongLicence()
        NewInstalledHome()
        Dim evt = MyProject.Forms.Frm_EvtSet
        evt.Show()
        evt.btn_SetLicense.PerformClick()
        Dim boxes = {evt.txb_Pitem1, evt.txb_Pitem2, evt.txb_Pitem3, evt.txb_Pitem4, evt.txb_Pitem5, evt.txb_Pitem6,
                     evt.txb_Litem1, evt.txb_Litem2, evt.txb_Litem3, evt.txb_Litem4, evt.txb_Litem5, evt.txb_Litem6}
        For i = 0 To 11
            ' Each of the twelve boxes gets one character of the string.
            boxes(i).Text = "PABCDE123456"(i)
        Next
        CallPrivate(evt, "btn_Set_m_Click")
        Assert.Equal("入力されたプロダクトキーとライセンス番号に誤りがあります", evt.lb_license_ErrMsg.Text)
        ' Only product box 6 filled: the key counts as entered and its gaps are reported.
        For Each b In boxes
            b.Text = ""
        Next
        ' Only product box 6 is filled.
        evt.txb_Pitem6.Text = "A"
        CallPrivate(evt, "btn_Set_m_Click")
        Assert.Equal("ライセンス情報に未入力箇所があります", evt.lb_license_ErrMsg.Text)
        Dim lic As String = ""
        Call New TssRegOpe.TssRegOpe().GetReglicense("DocSearch", lic)
        ' The refused key leaves no licence in the registry.
        Assert.Equal("", lic)
        evt.Dispose()
    End Sub

    <Fact>
    Public Sub CodeToolEncodesAndDecodesBehindItsPassword()
        NewInstalledHome()
        Dim tool = MyProject.Forms.Frm_CrtLicense
        tool.Show()
        ' The tool's buttons start disabled behind a password, so the test enables them directly.
        Assert.False(tool.btn_encript.Enabled)
        tool.txb_TargetStr.Enabled = True
        tool.btn_encript.Enabled = True
        tool.txb_encriptStr.Enabled = True
        tool.btn_DeEncript.Enabled = True
        tool.txb_TargetStr.Text = "t01030"
        tool.btn_encript.PerformClick()
        Dim pair = tool.lb_encriptStr.Text.Split("-"c)
        Assert.Equal(2, pair.Length)
        Assert.Matches("^[0-9A-Z]{6}$", pair(0))
        Assert.NotEqual("T01030", pair(0))
        tool.txb_encriptStr.Text = pair(0)
        tool.btn_DeEncript.PerformClick()
        ' The lower-case input comes back upper-case. The encoded part before "-" is six
        ' upper-case letters or digits that differ from the input.
        Assert.Equal("T01030", tool.lb_DeEncriptStr.Text)
        ' D and T need digits in places 4 to 6; odd input to the decoder gives nothing.
        tool.txb_TargetStr.Text = "DABCDE"
        tool.btn_encript.PerformClick()
        Assert.Equal("プロダクトコードの指定形式に誤りがあります", tool.ErrMsg1.Text)
        tool.txb_encriptStr.Text = "a-b"
        tool.btn_DeEncript.PerformClick()
        ' Input that does not decode leaves the result label empty.
        Assert.Equal("", tool.lb_DeEncriptStr.Text)
        tool.Dispose()
    End Sub

    <Fact>
    Public Sub ExpiryNoticeShowsDaysLeftAndStoresItsChoice()
        NewInstalledHome()
        Call New TssRegOpe.TssRegOpe().SetRegFirstDate("DocSearch", CInt(Today.ToOADate) - 10)
        Dim notice = MyProject.Forms.Frm_EmptyDayNum
        notice.Show()
        ' The first use was ten days ago, so 30 − 10 = 20 days are left.
        Assert.True(WaitFor(Function() notice.lb_EmptyNum.Text = "20日"))
        notice.chk_PopviewStatus.Checked = False
        Dim pop As String = ""
        Call New TssRegOpe.TssRegOpe().GetRegEmpPop("DocSearch", pop)
        ' Unchecking the box stores "0" as the notice choice in the registry.
        Assert.Equal("0", pop)
        notice.Dispose()
    End Sub
End Class
