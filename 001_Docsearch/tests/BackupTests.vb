Imports Docsearch.My

Public Class BackupTests
    <Fact>
    Public Sub BackupThenRestoreBringsBackDeletedDocumentAndHistoryShowsBoth()
        NewInstalledHome()
        Directory.CreateDirectory(Dir("root/2024"))
        File.WriteAllText(Dir("root/2024/a.pdf"), "A")
        File.WriteAllText(Dir("db/DocRegDB.txt"), "1,a.pdf")
        Directory.CreateDirectory(Dir("usb"))
        ' Linux のドライブ（マウント先）は末尾に "/" がない
        Dim drive = Dir("usb")
        Dim top = drive & "/DocSearchBackup" & Today.Day.ToString("00")

        ' バックアップ: 一時フォルダをドライブとして選び、実行（退避先はそのドライブの中）
        Dim bukrst = MyProject.Forms.Frm_BukRst
        WhenShown(Of Frm_Backup)(Sub(f)
                                     f.CBX_BukDrives.Items.Add(drive)
                                     f.CBX_BukDrives.SelectedItem = drive
                                     CallPrivate(f, "btn_exec_m_Click")
                                     Assert.Equal("バックアップが正常に終了しました。", f.InfoMsg1.Text)
                                     CallPrivate(f, "btn_Rtn_m_Click")
                                 End Sub)
        bukrst.Show()
        CallPrivate(bukrst, "btn_Backup_m_Click")
        Assert.True(File.Exists(top & "/DocumentRoot/2024/a.pdf"))
        Assert.True(File.Exists(top & "/RkBackup.ini"))

        ' 復元: 文書を消してから、前回の退避先を確認して実行
        File.Delete(Dir("root/2024/a.pdf"))
        WhenShown(Of Frm_Restore)(Sub(f)
                                      Assert.Equal(top, f.TXB_BKFolder_Path.Text)
                                      CallPrivate(f, "BTN_OK_Click")
                                      f.CBX_BukDrives.SelectedIndex = 0
                                      CallPrivate(f, "BTN_Yes_Click")
                                      CallPrivate(f, "btn_exec_Click_1")
                                      Assert.Equal("復元処理が正常終了しました", f.InfoMsg1.Text)
                                      CallPrivate(f, "btn_Rtn_m_Click")
                                  End Sub)
        CallPrivate(bukrst, "btn_Restore_m_Click")
        Assert.Equal("A", File.ReadAllText(Dir("root/2024/a.pdf")))
        CallPrivate(bukrst, "btn_Rtn_m_Click")

        ' 履歴: 開き直すと両方の記録が表示される
        bukrst = MyProject.Forms.Frm_BukRst
        bukrst.Show()
        Assert.Equal("正常", bukrst.LB_BKResult5.Text)
        Assert.Equal(top, bukrst.LB_BKFolder5.Text)
        Assert.Equal("正常", bukrst.LB_RstResult.Text)
        Assert.Equal(top, bukrst.LB_RstFolder.Text)
        Assert.Empty(Messages)
        bukrst.Dispose()
    End Sub
End Class
