Imports Docsearch.My

Public Class CrtRegFileTests
    ''' <summary>The kind of DocRegTests, the documents a.sh (a script noting its start) and b.txt in the
    ''' storage folder F1, the screen open on that folder in the given mode with the kind chosen.</summary>
    Private Shared Function OpenCrtRegFile(bulk As Boolean) As Docsearch.Frm_crtRegFile
        DocRegTests.BuildKind()
        ' When run, a.sh appends its own path to opened.log. A later test can therefore tell from
        ' that file's existence that the document was really opened.
        File.WriteAllText(Dir("root/S1/書庫1/C1/F1/a.sh"), "#!/bin/sh" & vbLf & "echo ""$0"" >> " & Dir("opened.log") & vbLf)
        ' The script is made executable so that opening it runs it. WaitForExit makes sure the
        ' mode is set before any test opens the file.
        Process.Start("chmod", "+x " & Dir("root/S1/書庫1/C1/F1/a.sh")).WaitForExit()
        File.WriteAllText(Dir("root/S1/書庫1/C1/F1/b.txt"), "b")
        Dim f = MyProject.Forms.Frm_crtRegFile
        f.Show()
        f.rbt_FileReg.Checked = bulk
        f.rbt_DocReg.Checked = Not bulk
        f.FolderBrowserDialog1.SelectedPath = Dir("root/S1/書庫1/C1/F1")
        ' Prepared before the folder button is pressed, because that button shows the browser
        ' dialog whose SelectedPath was filled above.
        WhenDialogShown()
        CallPrivate(f, "btn_RegDocFolder_Click")
        f.cbx_DocKind.SelectedItem = "見積書"
        Return f
    End Function

    ''' <summary>
    ''' The selection is cleared first so that only the named file is picked. Key 2 gets "件名" plus
    ''' the file name, so each registered row can be told apart in the database.
    ''' </summary>
    Private Shared Sub Pick(f As Docsearch.Frm_crtRegFile, name As String)
        f.lbx_RegFileName.ClearSelected()
        f.lbx_RegFileName.SelectedItem = name
        f.cbx_KeyItem1.Text = "B社"
        f.txb_KeyItem2.Text = "件名" & name
        f.txb_Item3S.Text = "2024/06/01"
    End Sub

    ''' <summary>
    ''' The registration database is read with the SJis encoding, the same encoding used to write
    ''' list files in these tests.
    ''' </summary>
    Private Shared Function DB() As String()
        Return File.ReadAllLines(Dir("db/DocRegDB.txt"), SJis)
    End Function

    <Fact>
    Public Sub RegistersOneDocumentInPlaceOnlyOnce()
        Dim f = OpenCrtRegFile(False)
        f.dtp_KeyItem3.Value = New Date(2024, 6, 1)
        ' Setting the value and then raising CloseUp mimics a pick from the calendar. The
        ' assertion checks that the date reaches the text box.
        CallPrivate(f.dtp_KeyItem3, "OnCloseUp", EventArgs.Empty)
        Assert.Equal(New Date(2024, 6, 1), CDate(f.txb_Item3S.Text))
        Pick(f, "a.sh")
        CallPrivate(f, "btn_DocReg_m_Click")
        Assert.Equal("検索用データベースに追加しました", f.Infomsg1.Text)
        ' The same file is registered a second time. It must be refused as a duplicate, and Single
        ' below checks that the database still holds exactly one line.
        CallPrivate(f, "btn_DocReg_m_Click")
        Assert.Equal("既に登録済の文書です", f.Errmsg1.Text)
        ' The expected row holds the timestamp in the form dddd-dddd-dddddd, then the kind. The
        ' name "a" and the extension "sh" go in separate fields, followed by one free field and
        ' the keys. The last field is the path relative to the storage root, with backslashes.
        Assert.Matches("^\d{4}-\d{4}-\d{6},見積書,a,sh,[^,]*,B社,件名a.sh,2024/06/01,,,,,,S1\\書庫1\\C1\\F1\\a\.sh$", DB().Single())
        f.Dispose()
    End Sub

    <Fact>
    Public Sub RegistersADocumentWithoutAnExtension()
        Dim f = OpenCrtRegFile(False)
        File.WriteAllText(Dir("root/S1/書庫1/C1/F1/memo"), "m")
        WhenDialogShown()
        ' memo is written after the first listing, so the folder button is pressed again to list
        ' it.
        CallPrivate(f, "btn_RegDocFolder_Click")
        Pick(f, "memo")
        CallPrivate(f, "btn_DocReg_m_Click")
        ' A file without an extension leaves the extension field empty, which gives "memo,,".
        Assert.Matches("^[^,]*,見積書,memo,,[^,]*,B社,件名memo,.*,S1\\書庫1\\C1\\F1\\memo$", DB().Single())
        f.Dispose()
    End Sub

    <Fact>
    Public Sub RegistersListFileRowsAndAddedRowsInBulk()
        Dim f = OpenCrtRegFile(True)
        ' A list-file row holds the kind, key 1 (A社), key 2, blank fields and then the absolute
        ' path of the document.
        File.WriteAllLines(Dir("list.csv"), {"見積書,A社,件名,,,,,,," & Dir("root/S1/書庫1/C1/F1/a.sh")}, SJis)
        f.SaveFileDialog1.FileName = Dir("list.csv")
        WhenDialogShown()
        CallPrivate(f, "btn_RegSaveFile_Click")
        Pick(f, "b.txt")
        CallPrivate(f, "btn_fileAppend_Click")
        f.txb_RegSaveFile.Text = Dir("list2.csv")
        ' Saving to list2.csv writes the loaded row together with the added b.txt row. The loaded
        ' list.csv is left with its single line.
        CallPrivate(f, "btn_PutRegSaveFile_m_Click")
        Assert.Equal(2, File.ReadAllLines(Dir("list2.csv"), SJis).Length)
        Assert.Single(File.ReadAllLines(Dir("list.csv"), SJis))
        CallPrivate(f, "btn_DocReg_m_Click")
        ' The list-file row is registered first and the added row second. The stored path is
        ' relative to the root, even though the list held an absolute path.
        Assert.Matches("^\d{4}-\d{4}-\d{6},見積書,a,sh,[^,]*,A社,件名,,,,,,,S1\\書庫1\\C1\\F1\\a\.sh$", DB()(0))
        Assert.EndsWith(",B社,件名b.txt,2024/06/01,,,,,,S1\書庫1\C1\F1\b.txt", DB()(1))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub RegistersAddedRowsInBulkWithoutAListFile()
        Dim f = OpenCrtRegFile(True)
        Pick(f, "a.sh")
        CallPrivate(f, "btn_fileAppend_Click")
        Pick(f, "b.txt")
        CallPrivate(f, "btn_fileAppend_Click")
        ' Row 1 is the b.txt row added second. It is made current so that deleting it leaves only
        ' a.sh to register.
        f.DataGridView1.CurrentCell = f.DataGridView1(0, 1)
        CallPrivate(f, "btn_fileDelete_Click")
        CallPrivate(f, "btn_DocReg_m_Click")
        Assert.EndsWith(",S1\書庫1\C1\F1\a.sh", DB().Single())
        f.Dispose()
    End Sub

    <Fact>
    Public Sub AppendsSeveralPickedFilesByTheirListedPaths()
        Dim f = OpenCrtRegFile(True)
        Pick(f, "a.sh")
        f.lbx_RegFileName.SetSelected(f.lbx_RegFileName.Items.IndexOf("b.txt"), True)
        ' Because the folder box is changed after listing, the append must take the paths held in
        ' lbx_filepaths, not the folder box. Cell 9 of each row is checked to be an existing full
        ' path.
        f.txb_RegDocFolder.Text = Dir("root")   ' 一覧を出した後でフォルダ欄を書き換えた
        CallPrivate(f, "btn_fileAppend_Click")
        Assert.Empty(f.lbx_RegFileName.Items)
        Assert.Empty(f.lbx_filepaths.Items)
        Assert.Equal({"a.sh", "b.txt"}, f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) Path.GetFileName(CStr(r.Cells(9).Value))).OrderBy(Function(n) n))
        Assert.All(f.DataGridView1.Rows.Cast(Of DataGridViewRow), Sub(r) Assert.True(File.Exists(CStr(r.Cells(9).Value))))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub RegisteredDocumentIsFoundAndOpenedFromTheSearch()
        Dim f = OpenCrtRegFile(False)
        Pick(f, "a.sh")
        CallPrivate(f, "btn_DocReg_m_Click")
        f.Dispose()
        Dim found As Object = Nothing, err As Exception = Nothing
        ' Errors are caught inside the handler so that the screen still closes and ShowDialog
        ' returns. They are rethrown afterwards on the test's own thread.
        WhenShown(Of Docsearch.Frm_DocSearch)(Sub(s)
                                                  Try
                                                      s.cbx_StorageName.SelectedItem = "S1"
                                                      s.cbx_DocKind.SelectedItem = "見積書"
                                                      s.cbx_KeyItem1.Text = "B社"
                                                      CallPrivate(s, "btn_Search_m_Click")
                                                      ' Column 13 holds the stored path relative to the
                                                      ' root.
                                                      found = s.DataGridView1(13, 0).Value
                                                      s.DataGridView1.CurrentCell = s.DataGridView1(0, 0)
                                                      CallPrivate(s, "btn_BindOpen_m_Click")
                                                  Catch ex As Exception
                                                      err = ex
                                                  End Try
                                                  s.Close()
                                              End Sub)
        MyProject.Forms.Frm_DocSearch.ShowDialog()
        If err IsNot Nothing Then Throw err
        Assert.Equal("S1\書庫1\C1\F1\a.sh", found)
        ' opened.log exists only after a.sh has run, so polling for it shows that the open from
        ' the search started the document.
        Assert.True(WaitFor(Function() File.Exists(Dir("opened.log"))))
    End Sub
End Class
