Imports Docsearch.My

Public Class EvtSetTests
    <Fact>
    Public Sub SaveWritesBothFilesAsTheStartReadsThemAndTheMainWindowReadsThemAgain()
        ' A home without settings. The main window reports an error, and No answers its prompts.
        NewHome()
        For Each d As String In {"env", "log", "root", "db", "scan"}
            Directory.CreateDirectory(Dir(d))
        Next
        AnswerMessages(DialogResult.No)
        Dim main = MyProject.Forms.Frm_main
        main.Show()
        Assert.True(WaitFor(Function() main.ErrMsg1.Text <> ""))
        ' The settings are saved and the screen is closed. Pressing the settings button on the
        ' main window runs this and then reads the settings again.
        WhenShown(Of Frm_EvtSet)(
            Sub(f)
                f.txb_envfolder.Text = Dir("env") : f.txb_logfolder.Text = Dir("log")
                f.txb_StorageRootPath.Text = Dir("root") : f.TXB_DBFolder_Path.Text = Dir("db")
                f.txb_ScanFolderPath.Text = Dir("scan") : f.chk_ScanPop.Checked = True
                CallPrivate(f, "btn_Set_m_Click")
                CallPrivate(f, "btn_Rtn_m_Click")
            End Sub)
        main.btn_EnvSet.PerformClick()
        Assert.Equal("", main.ErrMsg1.Text)
        Assert.StartsWith("使用期限終了まであと", main.lb_UseDate.Text)
        Assert.True(main.Enabled)

        ' 他の画面と同じ読み方
        Dim common As New StfSystemcommon.getcommon
        ' The settings are read back the way other screens read them. The checked scan option is
        ' stored as "1".
        common.Common(IniFolder)
        Assert.Equal({IniFolder, Dir("env"), Dir("log")}, {common.sysini, common.sysenv, common.syslog})
        Dim ctl As New CynoLor.GetSystemCtlini
        ctl.SystemCtl(IniFolder)
        Assert.Equal({Dir("root"), Dir("db"), Dir("scan"), "1"}, {ctl.StorageRootPath, ctl.DBFolderPath, ctl.ScanFolderPath, ctl.ScanPop})
        main.Dispose()
    End Sub

    <Fact>
    Public Sub StorageFolderIsCreatedAndRemovedAndAForbiddenNameRefused()
        NewInstalledHome()
        ' S1 is created before the screen opens so that the storage list contains it.
        Directory.CreateDirectory(Path.Combine(Dir("root"), "S1"))
        Dim f = MyProject.Forms.Frm_EvtSet
        f.Show()
        Assert.Equal({"S1"}, f.cbx_StorageName.Items.Cast(Of String))
        f.cbx_StorageName.SelectedIndex = 0
        f.cbx_SyokoName.Text = "書庫A"
        CallPrivate(f, "btn_FolderCreate_Click")
        Dim made = Path.Combine(Dir("root"), "S1", "書庫A")
        Assert.True(Directory.Exists(made))
        CallPrivate(f, "btn_FolderDelete_Click")
        Assert.Equal("フォルダを削除しました", f.lb_CreateFolder.Text)
        Assert.False(Directory.Exists(made))

        ' "*" is a forbidden character. The name is refused and nothing new appears under the
        ' root.
        f.cbx_StorageName.Text = "S*2"
        CallPrivate(f, "btn_FolderCreate_Click")
        Assert.Equal("ストレージ名に禁則文字が含まれています", f.lb_RegPathErr.Text)
        Assert.Equal({"S1"}, Directory.GetDirectories(Dir("root")).Select(AddressOf Path.GetFileName))

        ' After the root is changed and saved, folders are made under the new root.
        Directory.CreateDirectory(Dir("root2"))
        f.txb_StorageRootPath.Text = Dir("root2")
        ' The new root is saved first, so the folders below are created under root2.
        CallPrivate(f, "btn_Set_m_Click")
        f.cbx_StorageName.Text = "S2"
        f.cbx_SyokoName.Text = "書庫B"
        CallPrivate(f, "btn_FolderCreate_Click")
        Assert.True(Directory.Exists(Path.Combine(Dir("root2"), "S2", "書庫B")))
        f.Dispose()
    End Sub
End Class
