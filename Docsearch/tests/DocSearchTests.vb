Imports Docsearch.My

''' <summary>
''' The search screen as the menu opens it (default instance), on a small data set written the way
''' the registration screen writes it. The documents are shell scripts that log their own path when
''' opened, so an open can be seen.
''' </summary>
Public Class DocSearchTests
    ''' <summary>
    ''' The fields are the timestamp, kind, name, extension, a free field, keys 1 to 3 (key 3 is a
    ''' date), five blank keys and, at index 13, the path relative to the root. The name, extension
    ''' and free fields hold placeholders.
    ''' </summary>
    Private Shared ReadOnly Records As String() = {
        "2024-0115-101500,請求書,u,0,0,AAA,山田,2024/01/15,,,,,,S1\B1\C1\F1\請求A.sh",
        "2024-0220-090000,請求書,u,0,0,BBB,佐藤,2024/02/20,,,,,,S1\B1\C1\F1\請求B.sh",
        "2024-0310-120000,見積書,u,0,0,CCC,山田,2024/03/10,,,,,,S1\B1\C2\F2\見積C.sh"}

    ''' <summary>
    ''' Both kinds get the same eight items, with items 1 to 3 on. Item 3 is the date 発行日, so i = 3
    ''' gives "KeyItem3,1,発行日,D,10" and i = 5 gives "KeyItem5,0,項目5,T,10".
    ''' </summary>
    Private Function OpenSearch() As Frm_DocSearch
        NewInstalledHome()
        File.WriteAllLines(Dir("env") & "/文書の種類.csv", {"請求書", "見積書"}, SJis)
        For Each k In {"請求書", "見積書"}
            Directory.CreateDirectory(Dir("env") & "/" & k)
            File.WriteAllLines(Dir("env") & "/" & k & "/項目定義_" & k & ".csv", Enumerable.Range(1, 8).Select(
                Function(i) "KeyItem" & i & "," & If(i < 4, 1, 0) & "," & If(i = 3, "発行日,D", "項目" & i & ",T") & ",10"), SJis)
        Next
        ' F2 is created empty under C1 so that it can be chosen as a move target for 請求A.sh.
        Directory.CreateDirectory(Dir("root") & "/S1/B1/C1/F2")
        For Each r In Records
            ' Field 13 is turned into a real path by swapping backslashes for slashes under the
            ' root.
            Dim p = Dir("root") & "/" & r.Split(","c)(13).Replace("\", "/")
            Directory.CreateDirectory(Path.GetDirectoryName(p))
            File.WriteAllText(p, "#!/bin/sh" & vbLf & "echo ""$0"" >> " & Dir("open.log") & vbLf)
        Next
        Process.Start("chmod", "-R +x " & Dir("root")).WaitForExit()
        File.WriteAllLines(Dir("db") & "/DocRegDB.txt", Records, SJis)
        Dim f = MyProject.Forms.Frm_DocSearch
        ' Cast to Form so that the plain Form.Show is called. The screen is also shown with an
        ' owner and a hand-off string elsewhere.
        DirectCast(f, Form).Show()
        Return f
    End Function

    Private Function Search(f As Frm_DocSearch) As String
        CallPrivate(f, "btn_Search_m_Click")
        Return Names(f)
    End Function

    Private Function Names(f As Frm_DocSearch) As String
        ' Takes the file name after the last backslash in column 13, in grid order. The assertions
        ' rely on that order, for example 請求B.sh before 請求A.sh.
        Return String.Join(" ", f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(13).Value).Split("\"c).Last()))
    End Function

    Private Function RowOf(f As Frm_DocSearch, name As String) As Integer
        Return f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(13).Value).EndsWith(name)).Index
    End Function

    Private Sub Pick(f As Frm_DocSearch, name As String)
        Dim i = RowOf(f, name)
        f.DataGridView1.CurrentCell = f.DataGridView1(0, i)
        ' Makes the row current and then calls the content-click handler with that row, as a click
        ' on it would.
        CallPrivate(f, "DataGridView1_CellContentClick", f.DataGridView1, New DataGridViewCellEventArgs(0, i))
    End Sub

    ''' <summary>Picks 請求A.sh and moves it to folder F2, answering Yes.</summary>
    Private Sub MoveAToF2(f As Frm_DocSearch)
        Pick(f, "請求A.sh")
        f.cbx_FolderName.SelectedItem = "F2"
        f.cbx_DocKind.Text = "請求書"
        AnswerMessages(DialogResult.Yes)
        CallPrivate(f, "btn_move_m_Click")
    End Sub

    Private Function Db() As String()
        Return File.ReadAllLines(Dir("db") & "/DocRegDB.txt", SJis)
    End Function

    <Fact>
    Public Sub LocationCascadeListsFolderNamesAndFilters()
        Dim f = OpenSearch()
        Assert.Equal({"S1"}, f.cbx_StorageName.Items.Cast(Of String))
        f.cbx_StorageName.SelectedItem = "S1"
        f.cbx_SyokoName.SelectedItem = "B1"
        ' Sorted because the test does not depend on the order in which the cabinets are listed.
        Assert.Equal({"C1", "C2"}, f.cbx_CabinetName.Items.Cast(Of String).OrderBy(Function(s) s))
        f.cbx_CabinetName.SelectedItem = "C2"
        f.cbx_FolderName.SelectedItem = "F2"
        Assert.Equal("見積C.sh", Search(f))
    End Sub

    <Fact>
    Public Sub NameSearchInFourModes()
        Dim f = OpenSearch()
        ' The name is matched without its extension. 後方一致 "B" finds 請求B.sh, and 完全一致 "請求A" finds
        ' 請求A.sh.
        For Each c In {({"部分一致", "求", "請求B.sh 請求A.sh"}), ({"前方一致", "見積", "見積C.sh"}), ({"後方一致", "B", "請求B.sh"}), ({"完全一致", "請求A", "請求A.sh"})}
            f.cbx_DocNameSearchMode.Text = c(0)
            f.txb_DocName.Text = c(1)
            Assert.Equal(c(2), Search(f))
        Next
    End Sub

    <Fact>
    Public Sub KindAndRegistrationDateFilters()
        Dim f = OpenSearch()
        f.cbx_DocKind.Text = "請求書"
        Assert.Equal("請求B.sh 請求A.sh", Search(f))
        f.cbx_DocKind.Text = ""
        ' The registration date comes from the timestamp. Start 2024/02/20 alone finds B, a range
        ' from January 1 to February 28 finds A and B, and an end of 2024/02/01 alone finds A.
        ' 見積C.sh (March 10) falls outside each range.
        For Each c In {({"2024/02/20", "", "請求B.sh"}), ({"2024/01/01", "2024/02/28", "請求B.sh 請求A.sh"}), ({"", "2024/02/01", "請求A.sh"})}
            f.txb_DocRegDateS.Text = c(0)
            f.txb_DocRegDateE.Text = c(1)
            Assert.Equal(c(2), Search(f))
        Next
    End Sub

    <Fact>
    Public Sub KeyWordSearchAndGivesIntersectionOrGivesUnionOnce()
        Dim f = OpenSearch()
        f.txb_KeyItem1.Text = "AAA"
        f.txb_KeyItem2.Text = "佐藤"
        ' Without CHK_AND the two keys are joined as OR, so each matching document is listed once.
        ' With AND, AAA and 佐藤 never occur together.
        Assert.Equal("請求B.sh 請求A.sh", Search(f))
        f.CHK_AND.Checked = True
        Assert.Equal("", Search(f))
        f.txb_KeyItem2.Text = "山田"
        Assert.Equal("請求A.sh", Search(f))
    End Sub

    <Fact>
    Public Sub OrSearchWithOnlyAnEndDateKeepsTheOtherFilters()
        Dim f = OpenSearch()
        f.cbx_DocKind.Text = "請求書"
        f.txb_Item3E.Text = "2024/01/31"   ' 発行日の終わりだけ
        ' The kind filter still excludes 見積C.sh. B is returned although its 発行日 (2024/02/20) is
        ' after the end date.
        Assert.Equal("請求B.sh 請求A.sh", Search(f))
    End Sub

    <Fact>
    Public Sub DetailOfARowKeepsItsFields()
        Dim f = OpenSearch()
        Search(f)
        Pick(f, "請求A.sh")
        ' The name 請求A and the extension sh come from the stored path, not from the placeholder
        ' fields. The registration date 2024/01/15 is taken from the timestamp 2024-0115-101500.
        Assert.Equal({"2024-0115-101500", "請求書", "請求A", "sh", "2024/01/15", "S1", "B1", "C1", "F1", "AAA", "山田", "2024/01/15"},
                     {f.lb_TimeStamp.Text, f.cbx_DocKind.Text, f.txb_DocName.Text, f.lb_DocExtension.Text, f.txb_DocRegDateS.Text,
                      f.cbx_StorageName.Text, f.cbx_SyokoName.Text, f.cbx_CabinetName.Text, f.cbx_FolderName.Text,
                      f.txb_KeyItem1.Text, f.txb_KeyItem2.Text, f.txb_Item3S.Text})
    End Sub

    <Fact>
    Public Sub DoubleClickOpensTheDocument()
        Dim f = OpenSearch()
        Search(f)
        Dim i = RowOf(f, "請求B.sh")
        f.DataGridView1.CurrentCell = f.DataGridView1(0, i)
        CallPrivate(f, "DataGridView1_CellDoubleClick", f.DataGridView1, New DataGridViewCellEventArgs(0, i))
        Assert.True(WaitFor(Function() File.Exists(Dir("open.log"))))
        ' The script wrote its own path, so the last line names the document that was opened.
        Assert.EndsWith("請求B.sh", File.ReadAllText(Dir("open.log")).Trim())
    End Sub

    <Fact>
    Public Sub DeleteRemovesRecordAndFile()
        Dim f = OpenSearch()
        Search(f)
        Pick(f, "請求B.sh")
        AnswerMessages(DialogResult.Yes)
        CallPrivate(f, "btn_delete_m_Click")
        ' Only the picked record is removed, the file is deleted from storage, and the grid is
        ' redrawn without it.
        Assert.Equal({Records(0), Records(2)}, Db())
        Assert.False(File.Exists(Dir("root") & "/S1/B1/C1/F1/請求B.sh"))
        Assert.Equal("見積C.sh 請求A.sh", Names(f))
    End Sub

    <Fact>
    Public Sub UpdateWritesTheShownKeyWordsAndAMoveAfterItKeepsThem()
        Dim f = OpenSearch()
        Search(f)
        Pick(f, "請求A.sh")
        f.txb_KeyItem1.Text = "AAA,2"
        AnswerMessages(DialogResult.Yes)
        CallPrivate(f, "btn_UPdate_m_Click")
        Assert.Equal("入力データに , を含めることはできません", f.ErrMsg1.Text)
        ' The comma is refused and the database is left unchanged.
        Assert.Equal(Records, Db())
        f.txb_KeyItem1.Text = "AAA2"
        CallPrivate(f, "btn_UPdate_m_Click")
        Assert.Equal("", f.ErrMsg1.Text)
        Assert.Equal(Records(0).Replace("AAA", "AAA2"), Db()(0))
        ' 移動 of the same shown document, without picking the row again
        f.cbx_FolderName.SelectedItem = "F2"
        f.cbx_DocKind.Text = "請求書"
        ' The move acts on the document already shown after the update. Its record keeps AAA2 and
        ' changes only the folder F1 to F2.
        CallPrivate(f, "btn_move_m_Click")
        Assert.Equal("", f.ErrMsg1.Text)
        Assert.Equal(Records(0).Replace("AAA", "AAA2").Replace("F1", "F2"), Db()(0))
    End Sub

    <Fact>
    Public Sub MoveToAnotherFolder()
        Dim f = OpenSearch()
        Search(f)
        MoveAToF2(f)
        Assert.Equal("選択されている文書を移動しました", f.InfoMsg1.Text)
        Assert.True(File.Exists(Dir("root") & "/S1/B1/C1/F2/請求A.sh"))
        Assert.Equal(Records(0).Replace("F1", "F2"), Db()(0))
    End Sub

    <Fact>
    Public Sub MoveWhoseRecordIsNotUpdatedPutsTheFileBack()
        Dim f = OpenSearch()
        ' The duplicate line makes the record update match two lines. The move is therefore
        ' refused, the file goes back to F1, and both lines stay unchanged.
        File.AppendAllLines(Dir("db") & "/DocRegDB.txt", {Records(0)}, SJis)   ' 同じ記録が二重に入っている
        f.DB_Stack()
        Search(f)
        Dim picked = RowOf(f, "請求A.sh")
        MoveAToF2(f)
        Assert.Equal("合致するデータが複数見つかりました", f.ErrMsg1.Text)
        Assert.True(File.Exists(Dir("root") & "/S1/B1/C1/F1/請求A.sh"))
        Assert.Equal({Records(0), Records(0)}, Db().Where(Function(l) l.EndsWith("請求A.sh")))
        ' The grid row that was picked still shows the old F1 path.
        Assert.Equal("S1\B1\C1\F1\請求A.sh", f.DataGridView1(13, picked).Value)
    End Sub

    <Fact>
    Public Sub ExportWritesTheFoundRecords()
        Dim f = OpenSearch()
        f.cbx_DocKind.Text = "請求書"
        Search(f)
        f.SaveFileDialog1.FileName = Dir("out.csv")
        WhenDialogShown()
        CallPrivate(f, "btn_Savefile_m_Click")
        ' Sorted because the test does not depend on the order in which rows are written.
        Assert.Equal({Records(0), Records(1)}, File.ReadAllLines(Dir("out.csv"), SJis).OrderBy(Function(s) s))
    End Sub

    <Fact>
    Public Sub RegistrationScreenHandOffOpensAlreadySearched()
        OpenSearch().Dispose()
        Dim found As String = Nothing
        Dim child As New Frm_DocSearch
        AddHandler child.Shown, Sub()
                                    found = Names(child)
                                    child.Close()
                                End Sub
        ' The hand-off string holds storage, 書庫, cabinet, folder, kind and keys 1 to 3. The screen
        ' opens already searched, and the Shown handler added above reads the result.
        child.Show(Nothing, "S1,B1,C1,F1,請求書,BBB,佐藤,2024/02/20,,,,,")
        Assert.Equal("請求B.sh", found)
    End Sub

    <Fact>
    Public Sub ContinuousViewStepsThroughTheFoundDocuments()
        Dim f = OpenSearch()
        f.cbx_DocKind.Text = "請求書"
        Search(f)
        f.chk_Continu.Checked = True
        Dim seen As New List(Of String)
        WhenShown(Of Frm_DocViewer)(Sub(v)
                                        ' DocList holds the found records, and field 13 is the
                                        ' path. The count reads "1 / 2 件目" before Next and "2 / 2
                                        ' 件目" after it.
                                        seen.AddRange(v.DocList.Select(Function(l) l.Split(","c)(13)))
                                        seen.Add(v.lb_DocCount.Text)
                                        v.btn_Next.PerformClick()
                                        seen.Add(v.lb_DocCount.Text & " " & v.lb_DocName.Text)
                                        v.Dispose()
                                    End Sub)
        CallPrivate(f, "btn_BindOpen_m_Click")
        Assert.Equal({"S1\B1\C1\F1\請求B.sh", "S1\B1\C1\F1\請求A.sh", "1 / 2 件目", "2 / 2 件目 S1\B1\C1\F1\請求A.sh"}, seen)
        Assert.True(WaitFor(Function() File.Exists(Dir("open.log")) AndAlso File.ReadAllLines(Dir("open.log")).Length = 2))
        ' The log lines are split on both separators so that only the script name is compared.
        Assert.Equal({"請求B.sh", "請求A.sh"}, File.ReadAllLines(Dir("open.log")).Select(Function(l) l.Split("/"c, "\"c).Last()))
    End Sub
End Class
