Imports Docsearch.My

Public Class DocRegTests
    ''' <summary>Installed home with the storage S1\書庫1\C1\F1 and the kind 見積書: key 1 list (A社, B社),
    ''' 2 text, 3 date, 4 number, 5-8 off.</summary>
    Friend Shared Sub BuildKind()
        NewInstalledHome()
        Directory.CreateDirectory(Dir("root/S1/書庫1/C1/F1"))
        Directory.CreateDirectory(Dir("env/見積書"))
        File.WriteAllLines(Dir("env/文書の種類.csv"), {"見積書"}, SJis)
        File.WriteAllLines(Dir("env/見積書/項目定義_見積書.csv"), {"項目1,1,取引先,L,10", "項目2,1,件名,T,15", "項目3,1,見積日,D,10",
                           "項目4,1,金額,N,8", "項目5,0,予備,T,10", "項目6,0,,T,", "項目7,0,,T,", "項目8,0,,T,"}, SJis)
        ' The key 1 list values, which are offered in the key 1 combo box.
        File.WriteAllLines(Dir("env/見積書/項目名１_見積書.csv"), {"A社", "B社"}, SJis)
    End Sub

    Private Shared Function OpenDocReg() As Docsearch.Frm_DocReg
        BuildKind()
        Dim f = MyProject.Forms.Frm_DocReg
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub RegistersTwoScansOfTheSameNameIntoTheStorage()
        Dim f = OpenDocReg()
        For n = 1 To 2
            ' The contents differ between the two passes so that the two stored files can be told
            ' apart.
            File.WriteAllText(Dir("scan/見積.pdf"), "%PDF-" & n)    '1件目の登録で消えた名前に新しいスキャン
            f.OpenFileDialog1.FileName = Dir("scan/見積.pdf")
            WhenDialogShown()
            CallPrivate(f, "btn_inputfile_Click_1")
            ' The location and kind are chosen only on the first pass. The second pass shows that
            ' the screen keeps them between registrations.
            If n = 1 Then
                f.cbx_StorageName.SelectedItem = "S1"
                f.cbx_SyokoName.SelectedItem = "書庫1"
                f.cbx_CabinetName.SelectedItem = "C1"
                f.cbx_FolderName.SelectedItem = "F1"
                f.cbx_DocKind.SelectedItem = "見積書"
            End If
            f.cbx_KeyItem1.Text = "A社"
            f.txb_KeyItem2.Text = "件名" & n
            f.txb_Item3S.Text = "2024/05/01"
            f.txb_KeyItem4.Text = "1000"
            ' Yes answers the confirmations. On the second pass, the same-name message is the one
            ' shown (see below).
            AnswerMessages(DialogResult.Yes)
            CallPrivate(f, "btn_exec_m_Click")
        Next
        Dim store = Dir("root/S1/書庫1/C1/F1/")
        Assert.Equal("%PDF-1", File.ReadAllText(store & "見積.pdf"))
        ' The second scan of 見積.pdf finds that name taken, so it is stored as 見積_0002.pdf.
        Assert.Equal("%PDF-2", File.ReadAllText(store & "見積_0002.pdf"))
        Assert.False(File.Exists(Dir("scan/見積.pdf")))
        Assert.Contains("既に同じファイル名が存在します", Messages.Single())
        Dim db = File.ReadAllLines(Dir("db/DocRegDB.txt"), SJis)
        ' Key 4 (1000) lands in field 8, and the path relative to the root lands in the last
        ' field.
        Assert.Matches("^\d{4}-\d{4}-\d{6},見積書,[^,]*,,,A社,件名1,2024/05/01,1000,,,,,S1\\書庫1\\C1\\F1\\見積\.pdf$", db(0))
        Assert.EndsWith(",A社,件名2,2024/05/01,1000,,,,,S1\書庫1\C1\F1\見積_0002.pdf", db(1))
        Assert.Equal(2, db.Length)
        ' The operation log gets one 書類登録 line for each registration.
        Assert.Equal(2, File.ReadAllLines(Dir("log/RkOpelog.csv"), SJis).Count(Function(l) l.StartsWith("書類登録,")))
        Assert.True(f.btn_Docsearch.Enabled)
        ' 確認 opens the search already searched for the new document
        Dim found As New List(Of String)
        ' Collects the path column of every row that the search screen shows when it opens.
        WhenShown(Of Docsearch.Frm_DocSearch)(Sub(s)
                                                  For r = 0 To s.DataGridView1.RowCount - 1
                                                      found.Add(CStr(s.DataGridView1(13, r).Value))
                                                  Next
                                                  s.Dispose()
                                              End Sub)
        CallPrivate(f, "btn_Docsearch_m_Click")
        Assert.Contains("S1\書庫1\C1\F1\見積_0002.pdf", found)
        ' 既存文書からの登録 opens its screen
        Dim title = ""
        WhenShown(Of Docsearch.Frm_crtRegFile)(Sub(c)
                                                   title = c.Text
                                                   ' Returns at once so that the click on the
                                                   ' registration screen comes back.
                                                   CallPrivate(c, "btn_Rtn_m_Click")
                                               End Sub)
        CallPrivate(f, "btn_crtRegFile_m_Click")
        Assert.Equal("既存文書からの登録", title)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub RefusedRegisterKeepsTheScanAndStoresNothing()
        Dim f = OpenDocReg()
        File.WriteAllText(Dir("scan/見積.pdf"), "%PDF-1")
        f.OpenFileDialog1.FileName = Dir("scan/見積.pdf")
        WhenDialogShown()
        CallPrivate(f, "btn_inputfile_Click_1")
        f.cbx_StorageName.SelectedItem = "S1"
        f.cbx_SyokoName.SelectedItem = "書庫1"
        f.cbx_CabinetName.SelectedItem = "C1"
        f.cbx_FolderName.SelectedItem = "F1"
        f.cbx_DocKind.SelectedItem = "見積書"
        ' A comma is refused because the database fields are separated by commas. The assertion
        ' below shows that the database file is not even created.
        f.txb_KeyItem2.Text = "件名,追記"
        CallPrivate(f, "btn_exec_m_Click")
        Assert.Equal("入力データに , を含めることはできません", f.Errmsg1.Text)
        Assert.False(File.Exists(Dir("db/DocRegDB.txt")))
        f.txb_KeyItem2.Text = "件名"
        ' FileShare.None holds the database open, so the registration's open of it fails.
        Using held As New FileStream(Dir("db/DocRegDB.txt"), FileMode.Create, FileAccess.Write, FileShare.None)   ' 他のプログラムが開いている
            CallPrivate(f, "btn_exec_m_Click")
        End Using
        Assert.Contains("のOpen処理でエラーが発生しました", Messages.Single())
        ' After the failed database write, the scan stays in the scan folder and nothing is placed
        ' in storage.
        Assert.True(File.Exists(Dir("scan/見積.pdf")))
        Assert.False(File.Exists(Dir("root/S1/書庫1/C1/F1/見積.pdf")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub KindLaysOutListTextDateAndNumberKeys()
        Dim f = OpenDocReg()
        f.cbx_DocKind.SelectedItem = "見積書"
        Assert.Equal({"取引先", "件名", "見積日", "金額"}, {f.lb_KeyItem1.Text, f.lb_KeyItem2.Text, f.lb_KeyItem3.Text, f.lb_KeyItem4.Text})
        Assert.Equal({"A社", "B社"}, f.cbx_KeyItem1.Items.Cast(Of String)())
        ' The list key shows its combo box and not its text box. The date key shows both the
        ' picker and its text box. The number key shows a text box, and key 5, being off, shows
        ' neither label nor box.
        Assert.Equal({True, False, True, False, True, True, True, False, False},
                     {f.cbx_KeyItem1.Visible, f.txb_KeyItem1.Visible, f.txb_KeyItem2.Visible, f.cbx_KeyItem2.Visible,
                      f.dtp_KeyItem3.Visible, f.txb_Item3S.Visible, f.txb_KeyItem4.Visible, f.lb_KeyItem5.Visible, f.txb_KeyItem5.Visible})
        ' The number key is right-aligned.
        Assert.Equal(HorizontalAlignment.Right, f.txb_KeyItem4.TextAlign)
        ' A kind with no definition of its own (a name being typed) shows the default: no key items.
        f.cbx_DocKind.Text = "見"
        Assert.Equal({"項目定義が行われていません", "", "False"}, {f.Errmsg1.Text, f.lb_KeyItem1.Text, f.lb_KeyItem1.Visible.ToString()})
        ' The missing definition is reported on the screen's error label, with no message box.
        Assert.Empty(Messages)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DatePickedReachesItsTextBox()
        Dim f = OpenDocReg()
        f.cbx_DocKind.SelectedItem = "見積書"
        ' The condition never holds, so this only waits out the given limit and lets the screen
        ' settle after the kind is laid out.
        WaitFor(Function() False, 300)
        ' As a user picks under Mono: the calendar drops down, then the value changes (no CloseUp).
        CallPrivate(f.dtp_KeyItem3, "OnDropDown", EventArgs.Empty)
        ' While the calendar is dropped down, the date text box is hidden. The value change shows
        ' it again with the picked date.
        Assert.False(f.txb_Item3S.Visible)
        f.dtp_KeyItem3.Value = New Date(2024, 5, 1)
        Assert.True(f.txb_Item3S.Visible)
        Assert.Equal(New Date(2024, 5, 1), CDate(f.txb_Item3S.Text))
        f.Dispose()
    End Sub
End Class
