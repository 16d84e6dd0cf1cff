Imports Docsearch.My

''' <summary>
''' Each test starts from NewInstalledHome and drives the screens by calling their private click
''' handlers through CallPrivate.
''' </summary>
Public Class BackupTests
    <Fact>
    Public Sub BackupThenRestoreBringsBackDeletedDocumentAndHistoryShowsBoth()
        NewInstalledHome()
        Directory.CreateDirectory(Dir("root/2024"))
        File.WriteAllText(Dir("root/2024/a.pdf"), "A")
        File.WriteAllText(Dir("db/DocRegDB.txt"), "1,a.pdf")
        ' Linux のドライブ（マウント先）は末尾に "/" がない
        Dim drive = Dir("usb")
        Directory.CreateDirectory(drive)
        ' Folder name carries today's day of month as two digits; on the 5th it is
        ' usb/DocSearchBackup05. A backup and a restore on the same day therefore meet in one
        ' folder.
        Dim top = drive & "/DocSearchBackup" & Today.Day.ToString("00")
        Dim menu As New Form   ' メニュー画面の代わり
        menu.Show()
        ' Frm_BukRst.Enabled is recorded after each child screen's button returns, and the menu's
        ' state is appended at the end. A form left disabled after a child's Dispose fails the
        ' test.
        Dim enabledAfter As New List(Of Boolean)

        ' バックアップ: 一時フォルダをドライブとして選び実行、戻る
        WhenShown(Of Frm_Backup)(Sub(f)
                                     f.CBX_BukDrives.Items.Add(drive)
                                     f.CBX_BukDrives.SelectedItem = drive
                                     CallPrivate(f, "btn_exec_m_Click")
                                     Assert.Equal("バックアップが正常に終了しました。", f.InfoMsg1.Text)
                                     CallPrivate(f, "btn_Rtn_m_Click")
                                 End Sub)
        ' 復元: 前回の退避先を確認して実行、戻る
        WhenShown(Of Frm_Restore)(Sub(f)
                                      ' The restore screen must offer the folder the backup just
                                      ' wrote.
                                      Assert.Equal(top, f.TXB_BKFolder_Path.Text)
                                      CallPrivate(f, "BTN_OK_Click")
                                      f.CBX_BukDrives.SelectedIndex = 0
                                      CallPrivate(f, "BTN_Yes_Click")
                                      CallPrivate(f, "btn_exec_Click_1")
                                      Assert.Equal("復元処理が正常終了しました", f.InfoMsg1.Text)
                                      CallPrivate(f, "btn_Rtn_m_Click")
                                  End Sub)
        Dim bukrst = MyProject.Forms.Frm_BukRst
        bukrst.Show()
        CallPrivate(bukrst, "btn_Backup_m_Click")
        enabledAfter.Add(bukrst.Enabled)
        Assert.True(File.Exists(top & "/DocumentRoot/2024/a.pdf"))
        ' Deleting the original makes the next step prove that restore copies the file back.
        File.Delete(Dir("root/2024/a.pdf"))
        CallPrivate(bukrst, "btn_Restore_m_Click")
        enabledAfter.Add(bukrst.Enabled)
        Assert.Equal("A", File.ReadAllText(Dir("root/2024/a.pdf")))
        CallPrivate(bukrst, "btn_Rtn_m_Click")

        ' 履歴: メニューから開き直すと両方の記録が表示され、戻るとメニューが操作できる
        Dim rows As String() = Nothing
        WhenShown(Of Frm_BukRst)(Sub(b)
                                     rows = {b.LB_BKResult5.Text, b.LB_BKFolder5.Text, b.LB_RstResult.Text, b.LB_RstFolder.Text}
                                     CallPrivate(b, "btn_Rtn_m_Click")
                                 End Sub)
        ' Reopening as a dialog reads the history again. The callback captures the labels before
        ' closing the screen.
        MyProject.Forms.Frm_BukRst.ShowDialog()
        Assert.Equal({"正常", top, "正常", top}, rows)
        ' Append returns a new sequence, so enabledAfter itself keeps two entries while the
        ' expected array has three.
        Assert.Equal({True, True, True}, enabledAfter.Append(menu.Enabled))
        ' Messages must stay empty, so neither run may report an error.
        Assert.Empty(Messages)
        menu.Dispose()
    End Sub

    <Fact>
    Public Sub RestoreFromAMovedBackupCopiesFromTheFolderPicked()
        NewInstalledHome()
        Directory.CreateDirectory(Dir("root/2024"))
        File.WriteAllText(Dir("root/2024/a.pdf"), "A")
        Directory.CreateDirectory(Dir("usb"))
        Dim backup = MyProject.Forms.Frm_Backup
        backup.Show()
        backup.CBX_BukDrives.Items.Add(Dir("usb"))
        backup.CBX_BukDrives.SelectedItem = Dir("usb")
        CallPrivate(backup, "btn_exec_m_Click")
        backup.Dispose()
        ' 媒体が別の場所に付いた：RkBackup.ini の BackupFolder はもう無い
        Directory.Move(Dir("usb"), Dir("usb2"))
        File.Delete(Dir("root/2024/a.pdf"))
        Dim f = MyProject.Forms.Frm_Restore
        f.Show()
        CallPrivate(f, "BTN_OK_Click")
        ' Clearing the offered path and setting the dialog's SelectedPath makes the restore use
        ' the moved folder.
        f.TXB_BKFolder_Path.Text = ""
        f.CBX_BukDrives.SelectedIndex = 0
        f.FolderBrowserDialog1.SelectedPath = Dir("usb2/DocSearchBackup" & Today.Day.ToString("00"))
        ' Called before the click that opens the folder dialog.
        WhenDialogShown()
        CallPrivate(f, "BTN_BackupSelect_Click")
        CallPrivate(f, "BTN_Yes_Click")
        CallPrivate(f, "btn_exec_Click_1")
        ' The file can only come back if the copy came from usb2.
        Assert.Equal("A", File.ReadAllText(Dir("root/2024/a.pdf")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub BackupWhoseRecordCannotBeOpenedCopiesNothing()
        NewInstalledHome()
        Dim drive = Dir("usb")
        Directory.CreateDirectory(drive)
        AnswerMessages()
        Dim f = MyProject.Forms.Frm_Backup
        f.Show()
        f.CBX_BukDrives.Items.Add(drive)
        f.CBX_BukDrives.SelectedItem = drive
        Using held As New FileStream(IniFolder & "/RkBackup.ini", FileMode.Create, FileAccess.Write, FileShare.None)   ' 他のプログラムが開いている
            CallPrivate(f, "btn_exec_m_Click")
        End Using
        ' Single throws unless exactly one message was recorded, so any extra error message also
        ' fails the test.
        Assert.Contains("のOpen処理でエラーが発生しました", Messages.Single())
        ' The backup folder must not exist: nothing was copied after the record failed to open.
        Assert.False(Directory.Exists(drive & "/DocSearchBackup" & Today.Day.ToString("00")))
    End Sub

    <Fact>
    Public Sub BackupWithAFailedCopyIsRecordedAndShownAsAbnormal()
        NewInstalledHome()
        Dim drive = Dir("usb")
        Dim top = drive & "/DocSearchBackup" & Today.Day.ToString("00")
        ' The top folder is created first so a plain file named DB can sit inside it. Creating a
        ' directory where a file of that name exists fails.
        Directory.CreateDirectory(top)
        File.WriteAllText(top & "/DB", "")   ' DB の退避先にフォルダが作れない
        Dim shown = ""
        WhenShown(Of Frm_Backup)(Sub(f)
                                     f.CBX_BukDrives.Items.Add(drive)
                                     f.CBX_BukDrives.SelectedItem = drive
                                     ' 実行はこのハンドラの後で（エラーの確認に答えられるように）
                                     f.BeginInvoke(New Action(Sub()
                                                                  CallPrivate(f, "btn_exec_m_Click")
                                                                  shown = f.InfoMsg1.Text
                                                                  CallPrivate(f, "btn_Rtn_m_Click")
                                                              End Sub))
                                 End Sub)
        Dim bukrst = MyProject.Forms.Frm_BukRst
        bukrst.Show()
        CallPrivate(bukrst, "btn_Backup_m_Click")
        CallPrivate(bukrst, "btn_Rtn_m_Click")
        Assert.Equal("バックアップが異常終了しました。", shown)
        Assert.Contains("ＤＢフォルダの退避処理でエラーが発生しました", Messages.Single())
        ' The record must hold the line Result=1, and a freshly opened Frm_BukRst must show 異常 in
        ' LB_BKResult5.
        Assert.Contains("Result=1", File.ReadAllLines(IniFolder & "/RkBackup.ini"))
        Dim again = MyProject.Forms.Frm_BukRst
        again.Show()
        Assert.Equal("異常", again.LB_BKResult5.Text)
        again.Dispose()
    End Sub
End Class
