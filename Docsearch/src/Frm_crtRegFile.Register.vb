' Registers documents in a comma-separated search database, either one file described by the form
' fields or a batch listed in DataGridView1. The database lines are held in DataBaselist and saved
' under the name in LB_DBFname.Text. For a batch, Show_Datagridview loads DocRegFilelist into the
' grid. Check_dgvall then marks rows red whose file is missing or whose path Search_RegDB finds
' already registered, and disables the save and register buttons if any row is marked. The
' register button reloads the database, appends one 14-field record per document and writes the
' whole list back through PutMasterlist.PutDBlist. The KeyDown handlers rewrite typed dates into
' the current culture's date format.
Imports System.IO
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Environment
Imports System.Threading
Imports StackMasterlist
Imports PutMasterlist
Imports stfkinsokustr

Partial Public Class Frm_crtRegFile
    Inherits System.Windows.Forms.Form

    '20230131メモリスト追加に伴う変更
    Public Sub Show_Datagridview()
        ' Only indices 0 to 9 are filled, and the same array is reused for every row added to the
        ' grid.
        Dim DocRegFilestr(42) As String
        Dim arrFiledata As String()
        Try '20230130他PCとの性能差を吸収しないとエラーになることが確認されたため、対応を追加　といっても非ずから有りとするだけであるが
            For i As Integer = 0 To DocRegFilelist.Count - 1 Step 1
                ' Each line needs at least 10 comma-separated fields. A shorter line throws, and
                ' the catch below ends the load, leaving the rows already added in the grid.
                arrFiledata = DocRegFilelist(i).Split(",")
                DocRegFilestr(0) = arrFiledata(0)
                DocRegFilestr(1) = arrFiledata(1)
                DocRegFilestr(2) = arrFiledata(2)
                DocRegFilestr(3) = arrFiledata(3)
                DocRegFilestr(4) = arrFiledata(4)
                DocRegFilestr(5) = arrFiledata(5)
                DocRegFilestr(6) = arrFiledata(6)
                DocRegFilestr(7) = arrFiledata(7)
                DocRegFilestr(8) = arrFiledata(8)
                DocRegFilestr(9) = arrFiledata(9)
                DataGridView1.Rows.Add(DocRegFilestr)
                ' The whole grid is rechecked after every added row, so n lines cause n full
                ' passes. Only the final pass decides the button state for the complete list.
                Check_dgvall()
            Next i
        Catch ex As Exception
            MessageBox.Show("既存のファイルから一覧表への格納処理でエラーが発生しました。" & vbCrLf &
                     "エラー内容：" + ex.Message & vbCrLf &
                                "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Show_Datagridview", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub Check_dgvall()
        ' Errmsg1 also serves as the error flag, so it is cleared before the pass. When several
        ' rows fail, the text shows the last problem found.
        Errmsg1.Text = ""
        For k As Integer = 0 To DataGridView1.RowCount - 1 Step 1
            '文書のパスが存在しない場合は登録処理させない
            If File.Exists(DataGridView1(9, k).Value) = False Then
                Errmsg1.Text = "文書の格納パスにしていされた文書は存在しません"
                DataGridView1.Rows(k).DefaultCellStyle.BackColor = Color.Red
            End If
            Dim Regerrstatus As Boolean
            ' Regerrstatus is always set by Search_RegDB. The lookup uses whatever DataBaselist
            ' holds at this moment.
            Call Search_RegDB(DataGridView1(9, k).Value, Regerrstatus) '20230131バグ修正　一覧作成時のデータベース検索においても登録済の場合は赤表示し登録不可とするよう修正
            If Regerrstatus = True Then
                Errmsg1.Text = "一覧中の赤色は既に登録済の文書です"
                DataGridView1.Rows(k).DefaultCellStyle.BackColor = Color.Red
            End If
        Next k
        ' Both buttons are enabled here when no row is flagged. Any flagged row disables
        ' them.
        If Errmsg1.Text = "" Then
            btn_PutRegSaveFile.Enabled = True
            btn_DocReg.Enabled = True
        Else
            btn_PutRegSaveFile.Enabled = False
            btn_DocReg.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Each database line is split on commas and field 13 is compared. Records written here have 14
    ''' fields (timestamp, kind, name, extension, user, eight key items, path), so index 13 is the
    ''' path. RegStatus becomes True on the first match and False otherwise, including when
    ''' DataBaselist is empty.
    ''' </summary>
    Public Sub Search_RegDB(ByVal DgvfilePath, ByRef RegStatus)
        'データベース検索プログラム
        Dim DBfilePath As String
        For j = 0 To DataBaselist.Count - 1 Step 1
            Dim arrRegFiletext = DataBaselist(j).Split(",")
            DBfilePath = arrRegFiletext(13)
            ' The path match is an exact, case-sensitive string comparison of the relative paths.
            If DBfilePath = RegPath(DgvfilePath) Then
                RegStatus = True
                Exit Sub
            End If
        Next
        RegStatus = False
    End Sub

    Private Sub btn_DocReg_m_Click(sender As Object, e As EventArgs) Handles btn_DocReg_m.Click

        If rbt_DocReg.Checked = True Then
            DocReg_Single()
        End If

        If rbt_FileReg.Checked = True Then
            DocReg_fileReg()
        End If
        ' This runs after either path, even when validation failed and nothing was written.
        btn_DocReg.Enabled = False

    End Sub
    Public Sub DocReg_Single()
        Dim ErrStatus As Boolean
        ' ErrStatus starts as False and Check_RegParam only ever sets it to True, so a False value
        ' means every check passed.
        Call Check_RegParam(ErrStatus)
        If ErrStatus = False Then
            Call Put_DocRegSingle()
        End If

    End Sub
    Public Sub Check_RegParam(ByRef ErrStatus)
        Infomsg1.Text = ""
        Errmsg1.Text = ""
        'cbx_DocKind.TextがNullならエラー
        If rbt_DocReg.Checked = True Then
            ' The kind is required only in single-document mode.
            If cbx_DocKind.Text = "" Then
                Errmsg1.Text = "文書の種類が指定されていません"
                ErrStatus = True
                Exit Sub
            End If
        End If

        '20230131メモリスト追加に伴う変更
        Call Clear_SaveArea()       '非表示のキー項目は空白
        ' The comma check and Put_DocRegSingle read KeyItem1 to KeyItem8 after these two calls
        ' run.
        Call Save_KeyItem()
        '20230131
        '文字チェックはカレントの処理と共用して持たせることにする
        Dim ErrflagCom As String
        ' Search_Comma only ever sets the flag and never clears it, so it must start empty.
        ErrflagCom = ""
        Call Chek_Comma(ErrflagCom)
        ' The path is checked too. An extra comma in any field would shift the fields of the
        ' stored record, and Search_RegDB reads the path by position.
        Call Search_Comma(lb_RegDocFilePath.Text, ErrflagCom)
        If ErrflagCom <> "" Then
            Errmsg1.Text = "入力データに , を含めることはできません"
            Continuflag = "NG"
            ErrStatus = True
            Exit Sub
        End If
        '全データベース読み込みして照合
        DataBaselist = New List(Of String)
        ' The database is reloaded so the duplicate check sees the current file contents.
        ' Put_DocRegSingle then appends to this same list.
        Master.StackDBlist(LB_DBFname.Text, DataBaselist)
        '登録する文書がローカルデバイスに格納されていない場合はNG扱いとして登録処理を許可しない
        If File.Exists(lb_RegDocFilePath.Text) = False Then
            Errmsg1.Text = "登録対象の文書が存在しません"
            Continuflag = "NG"
            ErrStatus = True
        End If
        '20230130性能差によるエラーを回避するため制限を戻す
        Dim Regerrstatus As Boolean
        Call Search_RegDB(lb_RegDocFilePath.Text, Regerrstatus)
        If Regerrstatus = True Then
            Errmsg1.Text = "既に登録済の文書です"
            ErrStatus = True
        End If

    End Sub
    Public Sub Put_DocRegSingle()
        ' A four-digit year, then month and day, then hours, minutes and seconds, joined by
        ' hyphens. The resolution is one second.
        Dim nowdate As String = Now.ToString("yyyy-MMdd-HHmmss")
        Dim userID As String = UserName
        Dim DocName As String = Path.GetFileNameWithoutExtension(lb_RegDocFilePath.Text)
        Dim DocExtension As String = Path.GetExtension(lb_RegDocFilePath.Text)
        ' Drops the leading dot, so ".docx" becomes "docx". A path with no extension gives an
        ' empty string.
        DocExtension = DocExtension.TrimStart("."c)
        ' This builds the same 14-field layout that Search_RegDB expects, with the path from
        ' RegPath as the last field.
        Dim Putdata As String = nowdate + "," + cbx_DocKind.Text + "," + DocName + "," + DocExtension + "," + userID + "," _
                            + KeyItem1 + "," + KeyItem2 + "," + KeyItem3 + "," + KeyItem4 + "," + KeyItem5 + "," _
                            + KeyItem6 + "," + KeyItem7 + "," + KeyItem8 + "," + RegPath(lb_RegDocFilePath.Text)
        DataBaselist.Add(Putdata)
        ' The whole list is written, not just the new line.
        Call PutMasterlist.PutDBlist(LB_DBFname.Text, DataBaselist)
        Infomsg1.Text = "検索用データベースに追加しました"
    End Sub
    Public Sub DocReg_fileReg()
        Dim arrFiletitle As String
        Dim arrFileextension As String
        Dim userID As String
        Dim Putdata As String
        Infomsg1.Text = ""
        Errmsg1.Text = ""
        ProgressBar1.Visible = True
        ProgressBar1.Minimum = 0
        ' Maximum equals the row count, while Value below reaches at most RowCount - 1.
        ProgressBar1.Maximum = DataGridView1.RowCount
        '一覧中にファイルがすべて存在することを確認　一つでもなければ登録処理中止
        For i As Integer = 0 To DataGridView1.RowCount - 1 Step 1
            If File.Exists(DataGridView1(9, i).Value) = False Then
                Errmsg1.Text = "登録用ファイルが指定されたパスに存在しません"
                DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.PeachPuff
            End If
        Next i
        If Errmsg1.Text = "" Then
            '全データベース読み込んで格納
            DataBaselist = New List(Of String)
            Master.StackDBlist(LB_DBFname.Text, DataBaselist)

            ' This value is replaced inside the loop before it is ever used.
            Dim nowdate As String = CStr(Now())
            userID = UserName
            For i As Integer = 0 To DataGridView1.RowCount - 1 Step 1
                ' The time is taken again for each row, so rows can get different timestamps.
                nowdate = Now.ToString("yyyy-MMdd-HHmmss")
                arrFiletitle = Path.GetFileNameWithoutExtension(DataGridView1(9, i).Value)
                arrFileextension = Path.GetExtension(DataGridView1(9, i).Value)
                arrFileextension = arrFileextension.TrimStart("."c)
                '20230131キー項目、備考追加に伴う変更を反映
                Putdata = nowdate & "," & DataGridView1(0, i).Value & "," & arrFiletitle & "," & arrFileextension & "," & userID & "," & DataGridView1(1, i).Value & "," & DataGridView1(2, i).Value & "," & DataGridView1(3, i).Value & "," & DataGridView1(4, i).Value & "," & DataGridView1(5, i).Value & "," & DataGridView1(6, i).Value & "," & DataGridView1(7, i).Value & "," & DataGridView1(8, i).Value & "," & RegPath(DataGridView1(9, i).Value)
                DataBaselist.Add(Putdata)
                ProgressBar1.Value = i
                ' The one-second pause runs on the UI thread, so 10 rows take at least 10 seconds.
                ' Because timestamps have one-second resolution, the pause also gives each row a
                ' different time.
                Thread.Sleep(1000)
            Next i
            ' One write after all rows are appended, so an exception inside the loop leaves the
            ' file unchanged.
            Call PutMasterlist.PutDBlist(LB_DBFname.Text, DataBaselist)
            ProgressBar1.Visible = False
            btn_PutRegSaveFile.Enabled = False
            btn_DocReg.Enabled = False
            Infomsg1.Text = "検索用データベースに追加しました"
        End If
    End Sub
    Public Sub Chek_Comma(ByRef ErrflagCom)
        ' The flag accumulates across all calls, so one comma in any field marks the whole input.
        Call Search_Comma(cbx_DocKind.Text, ErrflagCom)
        '20230131キー項目、備考追加に伴う変更を反映
        Call Search_Comma(KeyItem1, ErrflagCom)
        Call Search_Comma(KeyItem2, ErrflagCom)
        Call Search_Comma(KeyItem3, ErrflagCom)
        Call Search_Comma(KeyItem4, ErrflagCom)
        Call Search_Comma(KeyItem5, ErrflagCom)
        Call Search_Comma(KeyItem6, ErrflagCom)
        Call Search_Comma(KeyItem7, ErrflagCom)
        Call Search_Comma(KeyItem8, ErrflagCom)

    End Sub
    Public Sub Search_Comma(ByVal Chektxt, ByRef ErrflagCom)
        Dim Chekstr As String = CStr(Chektxt)
        ' Removing commas shortens any text that contains one, for example "a,b" (3 characters)
        ' becomes "ab" (2).
        If Chekstr.Length <> Chekstr.Replace(",", "").Length Then
            ErrflagCom = "Err"
        End If
    End Sub

    Private Sub txb_Item1S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item1S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    ' An empty box is left alone, so clearing a date is allowed.
                    If txb_Item1S.Text <> "" Then
                        Dim datetxt As Date
                        ' CDate parses using the current culture. Text that is not a date throws
                        ' into the empty Catch, so the box keeps what was typed.
                        datetxt = CDate(txb_Item1S.Text)
                        ' Assigning the Date back converts it to text in the culture's standard
                        ' format, so dates entered in different styles end up looking the same.
                        txb_Item1S.Text = datetxt
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txb_Item2S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item2S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item2S.Text <> "" Then
                        Dim datetxt As Date
                        datetxt = CDate(txb_Item2S.Text)
                        txb_Item2S.Text = datetxt
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txb_Item3S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item3S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item3S.Text <> "" Then
                        Dim datetxt As Date
                        datetxt = CDate(txb_Item3S.Text)
                        txb_Item3S.Text = datetxt
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txb_Item4S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item4S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item4S.Text <> "" Then
                        Dim datetxt As Date
                        datetxt = CDate(txb_Item4S.Text)
                        txb_Item4S.Text = datetxt
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txb_Item5S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item5S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item5S.Text <> "" Then
                        Dim datetxt As Date
                        datetxt = CDate(txb_Item5S.Text)
                        txb_Item5S.Text = datetxt
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txb_Item6S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item6S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item6S.Text <> "" Then
                        Dim datetxt As Date
                        datetxt = CDate(txb_Item6S.Text)
                        txb_Item6S.Text = datetxt
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txb_Item7S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item7S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item7S.Text <> "" Then
                        Dim datetxt As Date
                        datetxt = CDate(txb_Item7S.Text)
                        txb_Item7S.Text = datetxt
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same Enter-key date formatting as the other seven key-item boxes; other keys are ignored.
    ''' </summary>
    Private Sub txb_Item8S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item8S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item8S.Text <> "" Then
                        Dim datetxt As Date
                        datetxt = CDate(txb_Item8S.Text)
                        txb_Item8S.Text = datetxt
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Changing the selection in lbx_RegFileName has no effect.
    ''' </summary>
    Private Sub lbx_RegFileName_SelectedValueChanged(sender As Object, e As EventArgs) Handles lbx_RegFileName.SelectedValueChanged


    End Sub
End Class
