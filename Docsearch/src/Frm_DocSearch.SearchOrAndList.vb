' Filters the comma-separated ledger records in Selectedlist by an OR over eight keyword
' conditions, shows the remaining records in DataGridView1, and copies a chosen grid row into the
' form's detail, keyword and save fields. Search_KeyWord_OR reads the KeyType, KeyItem and
' start/end values already set on the form, and replaces Selectedlist with the union of its
' matches. Show_DataGridview then turns each record's first fourteen fields into a grid row and
' picks which variant of the open, update, delete and move buttons is visible. Show_BaseValue,
' Show_KeywordValue and Save_SelectedRec read grid columns 0 to 13 by position, so they depend on
' the column order Show_DataGridview writes. Errors go to a message box, and the search and detail
' methods also set Continuflag to "NG".
Imports System.IO
Imports System.Runtime.InteropServices
Partial Public Class Frm_DocSearch
    Inherits System.Windows.Forms.Form

#Region "OR"

    ''' <summary>
    ''' Record fields 5 to 12 hold the eight keywords, so key N is tested against field N+4; for
    ''' example, key 3 is tested against SelectRecord(7). A key of type "D" matches by exact value
    ''' or by an inclusive range, and any other type matches by substring.
    ''' </summary>
    Sub Search_KeyWord_OR()
        ' Joining the keys and start values gives "" only when no condition applies: an end value
        ' without its start is none, as in the AND search. In that case the method does nothing:
        ' Selectedlist is left as it was and the grid is not redrawn.
        If KeyItem1 & KeyItem2 & KeyItem3 & KeyItem4 & KeyItem5 & KeyItem6 & KeyItem7 & KeyItem8 _
         & KeyItem1S & KeyItem2S & KeyItem3S & KeyItem4S & KeyItem5S & KeyItem6S & KeyItem7S & KeyItem8S <> "" Then
            ' One Try wraps all eight key scans and the copy-back, so a failure in any key
            ' abandons the whole search.
            Try
                ' Every condition that applies adds its matches to the same WorkList, and the union
                ' is copied back into Selectedlist at the end.
                Dim WorkList As List(Of String) '作業用のリストを定義
                Dim Record As String    '台帳から読み込んだレコードの文字列を一時的に格納する
                Dim SelectRecord() As String  '台帳のレコードをバラして項目単位に格納する
                ' Each key scans the whole original Selectedlist, not the result of the earlier
                ' keys, which is what makes this an OR: a record is kept if any one key matches
                ' it.
                WorkList = New List(Of String)

                ' The two date branches below test opposite cases of KeyItem1E, so a record is
                ' added at most once per key; duplicates in WorkList come only from different keys
                ' matching the same record.
                If KeyType1 = "D" Then  'KeyType1が"D"の時は日付項目
                    If KeyItem1S <> "" And KeyItem1E = "" Then  'Item1Sに指定がありItem1Eに指定がない場合はItem1Sを基準にSelectする
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            ' A record with too few comma fields makes SelectRecord(5), or a
                            ' higher index in the later keys, throw. The Catch then reports it,
                            ' and Selectedlist keeps its old contents because it is replaced only
                            ' after all eight keys.
                            SelectRecord = Record.Split(",")
                            ' A start value alone matches only fields equal to it character for
                            ' character, with no trimming or format conversion.
                            If SelectRecord(5) = KeyItem1S Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                    ' If only the end value (KeyItem1E) is filled, neither this branch nor the one
                    ' above runs, so the end-only condition is ignored, as in the AND search.
                    If KeyItem1S <> "" And KeyItem1E <> "" Then  'Item1S及びItem1Eの両方に指定がある場合は範囲の指定があった物として選択する
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            ' This is a string comparison, not a date comparison, and both ends
                            ' are inclusive. "150" lies between "100" and "199", but "20" counts
                            ' as greater than "100" because '2' sorts after '1', so values must
                            ' share the same fixed-width layout.
                            If SelectRecord(5) >= KeyItem1S AndAlso SelectRecord(5) <= KeyItem1E Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                Else
                    If KeyItem1 <> "" Then  '日付以外の場合は１項目の指定しかない。その場合は指定されたItemの値が含まれるものを選択する
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            ' Contains is a case-sensitive ordinal substring test, so key "12"
                            ' matches "12", "3120" and "A12B"; an empty field never matches a
                            ' non-empty key.
                            If SelectRecord(5).Contains(KeyItem1) Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                End If


                ' Keys 2 to 8 repeat the key 1 logic against fields 6 to 12, so a change to the
                ' matching rule has to be made in all eight blocks to keep the keys consistent.
                If KeyType2 = "D" Then
                    If KeyItem2S <> "" And KeyItem2E = "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(6) = KeyItem2S Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                    If KeyItem2S <> "" And KeyItem2E <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(6) >= KeyItem2S AndAlso SelectRecord(6) <= KeyItem2E Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                Else
                    If KeyItem2 <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(6).Contains(KeyItem2) Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                End If


                If KeyType3 = "D" Then
                    If KeyItem3S <> "" And KeyItem3E = "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(7) = KeyItem3S Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                    If KeyItem3S <> "" And KeyItem3E <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(7) >= KeyItem3S AndAlso SelectRecord(7) <= KeyItem3E Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                Else
                    If KeyItem3 <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(7).Contains(KeyItem3) Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                End If

                If KeyType4 = "D" Then
                    If KeyItem4S <> "" And KeyItem4E = "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(8) = KeyItem4S Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                    If KeyItem4S <> "" And KeyItem4E <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(8) >= KeyItem4S AndAlso SelectRecord(8) <= KeyItem4E Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                Else
                    If KeyItem4 <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(8).Contains(KeyItem4) Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                End If

                If KeyType5 = "D" Then
                    If KeyItem5S <> "" And KeyItem5E = "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(9) = KeyItem5S Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                    If KeyItem5S <> "" And KeyItem5E <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(9) >= KeyItem5S AndAlso SelectRecord(9) <= KeyItem5E Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                Else
                    If KeyItem5 <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(9).Contains(KeyItem5) Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                End If

                If KeyType6 = "D" Then
                    If KeyItem6S <> "" And KeyItem6E = "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(10) = KeyItem6S Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                    If KeyItem6S <> "" And KeyItem6E <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(10) >= KeyItem6S AndAlso SelectRecord(10) <= KeyItem6E Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                Else
                    If KeyItem6 <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(10).Contains(KeyItem6) Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                End If

                If KeyType7 = "D" Then
                    If KeyItem7S <> "" And KeyItem7E = "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(11) = KeyItem7S Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                    If KeyItem7S <> "" And KeyItem7E <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(11) >= KeyItem7S AndAlso SelectRecord(11) <= KeyItem7E Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                Else
                    If KeyItem7 <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(11).Contains(KeyItem7) Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                End If

                ' Key 8 reads field 12, the last keyword field, so the search needs at least
                ' thirteen fields per record, while Show_DataGridview needs fourteen.
                If KeyType8 = "D" Then
                    If KeyItem8S <> "" And KeyItem8E = "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(12) = KeyItem8S Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                    If KeyItem8S <> "" And KeyItem8E <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(12) >= KeyItem8S AndAlso SelectRecord(12) <= KeyItem8E Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                Else
                    If KeyItem8 <> "" Then
                        For Ix = 0 To Selectedlist.Count - 1
                            Record = Selectedlist.Item(Ix)
                            SelectRecord = Record.Split(",")
                            If SelectRecord(12).Contains(KeyItem8) Then
                                WorkList.Add(Record)
                            End If
                        Next
                    End If
                End If
                ' A record that matched several keys is copied once.
                Selectedlist = New List(Of String)      'WorkListを書き戻す前にSelectedlistをクリア
                Dim lastsearchrecord As String = ""     '最近の検索レコードを一時保管する
                'WorkListを１件ずつSelectedlistへ書き戻す処理
                For Ix = 0 To WorkList.Count - 1
                    ' List.Contains scans the list on each call, so the de-duplication cost grows
                    ' with the square of the match count. Order follows first appearance: if
                    ' record A matches keys 1 and 3 and B matches key 2, WorkList is A, B, A and
                    ' Selectedlist becomes A, B.
                    If Not Selectedlist.Contains(WorkList.Item(Ix)) Then
                        Selectedlist.Add(WorkList.Item(Ix))
                        lastsearchrecord = WorkList.Item(Ix)
                    End If
                Next
            Catch ex As Exception
                MessageBox.Show("OR条件の検索処理でエラーが発生しました。" & vbCrLf _
                                & "エラー内容：" & ex.Message & vbCrLf _
                                & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                                "Search_OR_Select", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Setting Continuflag to "NG" leaves a failure mark in form state after the
                ' message box closes.
                Continuflag = "NG"
            End Try
        End If
    End Sub
#End Region


#Region "一覧表の表示・" '-- 一覧表の表示・ -------------------------------

    ''' <summary>
    ''' Appends one grid row for each non-empty record in Selectedlist; nothing here clears
    ''' DataGridView1, so rows already in the grid stay. Each action has _e, plain and _m button
    ''' variants: an empty result shows only _e, any other result shows only the plain one, and _m
    ''' is hidden in both cases.
    ''' </summary>
    Sub Show_DataGridview()
        ' Only elements 0 to 13 of these 43 are written, and the rest are passed as Nothing.
        ' Reusing the array carries nothing from one row to the next, because every iteration
        ' overwrites all fourteen of the elements it uses.
        Dim ArrRecord(42) As String '項目を格納する一時領域を42項目宣言
        Dim AllItem() As String  '台帳のレコードをカンマ区切りで配列に分解し項目単位にAllItem()に格納する
        Dim DisplayMsg As String = ""
        Dim strTarget As String = ""
        Try
            ' With no records, the grid gets no new rows and only the _e variants remain visible.
            If Selectedlist.Count = 0 Then
                DisplayMsg = "指定された条件を満たすレコードは見つかりませんでした"
                btn_BindOpen_e.Visible = True
                btn_BindOpen.Visible = False
                btn_BindOpen_m.Visible = False
                btn_delete_e.Visible = True
                btn_delete.Visible = False
                btn_delete_m.Visible = False
                btn_UPdate_e.Visible = True
                btn_UPdate.Visible = False
                btn_UPdate_m.Visible = False
                btn_move_e.Visible = True
                btn_move.Visible = False
                btn_move_m.Visible = False
                lb_FindRecCnt.Text = DisplayMsg
            Else
                ' The count shown is Selectedlist.Count, which also counts records skipped by the
                ' all-commas test below, so it can exceed the number of rows added.
                DisplayMsg = "データベースに該当するレコードが　" & Selectedlist.Count.ToString & "件見つかりました"
                lb_FindRecCnt.Text = DisplayMsg

                lb_FindRecCnt.Text = DisplayMsg

                InfoMsg2.Text = "一覧表を作成中です。しばらくお待ちください。"
                ' DoEvents lets the label changes paint before the loop, which keeps the UI thread
                ' busy until every row is added.
                Application.DoEvents()

                For Ix = 0 To Selectedlist.Count - 1
                    strTarget = Selectedlist.Item(Ix)   'スプレッドに書き出すレコードをstrTargetに格納
                    ' Only records made of nothing but commas are skipped; ",,,," becomes "" after
                    ' Replace, and a record with any other character goes on to the field copy.
                    If strTarget.Replace(",", "") <> "" Then    '-- 環境汚染によるゼロデータの読み飛ばし -- 
                        strTarget = strTarget           '台帳の１レコードの文字列をstrTargetに格納
                        ' A record with fewer than fourteen fields makes AllItem(13) or a lower
                        ' index throw. The Catch shows strTarget, so the message names the record
                        ' being processed; fields after index 13 are not shown.
                        AllItem = strTarget.Split(",")  ' strTargetをカンマ区切りで項目単位にバラしAllItem()へ連続Moveする Moveで指定する()はゼロから始まるので注意
                        ArrRecord(0) = AllItem(0)
                        ArrRecord(1) = AllItem(1)
                        ArrRecord(2) = AllItem(2)
                        ArrRecord(3) = AllItem(3)
                        ArrRecord(4) = AllItem(4)
                        ArrRecord(5) = AllItem(5)
                        ArrRecord(6) = AllItem(6)
                        ArrRecord(7) = AllItem(7)
                        ArrRecord(8) = AllItem(8)
                        ArrRecord(9) = AllItem(9)
                        ArrRecord(10) = AllItem(10)
                        ArrRecord(11) = AllItem(11)
                        ArrRecord(12) = AllItem(12)
                        ArrRecord(13) = AllItem(13)
                        DataGridView1.Rows.Add(ArrRecord) ' DataGridView1へ１レコード書き込み
                    End If
                Next Ix
                InfoMsg2.Text = ""
                If Selectedlist.Count >= 1 Then
                    btn_BindOpen.Visible = True
                    btn_BindOpen_m.Visible = False
                    btn_BindOpen_e.Visible = False

                    btn_UPdate.Visible = True
                    btn_UPdate_e.Visible = False
                    btn_UPdate_m.Visible = False

                    btn_delete.Visible = True
                    btn_delete_e.Visible = False
                    btn_delete_m.Visible = False

                    btn_move.Visible = True
                    btn_move_e.Visible = False
                    btn_move_m.Visible = False

                    ' PerformClick runs btn_Sort's Click handler here, so the rows just added are
                    ' sorted before ClearSelection runs.
                    btn_Sort.PerformClick()
                End If
                ' ClearSelection removes the default highlight, so no row looks chosen until the
                ' user picks one.
                DataGridView1.ClearSelection()
            End If
        Catch ex As Exception
            MessageBox.Show("検索結果の一覧表示処理でエラーが発生しました。" & vbCrLf _
                             & "エラー内容：" & ex.Message & vbCrLf _
                             & vbCrLf & "データの個所： " & strTarget & vbCrLf _
                             & vbCrLf & strTarget & vbCrLf & vbCrLf & "データの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Show_DataGridview",
                             MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "明細データ" '-- 明細データ -------------------------------

    ''' <summary>
    ''' Row is used as the row index in DataGridView1.Item(column, Row). Columns 0, 1 and 13 give
    ''' the timestamp, document kind and stored path, and the path also gives the document name and
    ''' extension. A path with no extension, or a timestamp whose second hyphen part is shorter than
    ''' four characters, ends in the Catch with Continuflag set to "NG".
    ''' </summary>
    Sub Show_BaseValue(Row As Object) '指定されたrowのベースとなる金額等の明細データを表示
        Try
            '--詳細項目のクリア
            Clear_Detail()
            '---終了日の表示のクリア
            clear_EndDate()

            '格納場所を先に表示する（コンボの変更処理が明細項目をクリアするため）
            ' Column 13 holds the stored path, which is split into the four location names below.
            Dim tmpRegpath As String = DataGridView1.Item(13, Row).Value
            Dim Wcbx_StorageName As String = ""
            Dim Wcbx_SyokoName As String = ""
            Dim Wcbx_CabinetName As String = ""
            Dim Wcbx_FolderName As String = ""
            ' The combos take whatever the four variables hold after Get_SyokoCabiFolder returns;
            ' each starts as "", so an unset part shows blank.
            Get_SyokoCabiFolder(tmpRegpath, Wcbx_StorageName, Wcbx_SyokoName, Wcbx_CabinetName, Wcbx_FolderName)
            cbx_StorageName.Text = Wcbx_StorageName
            cbx_SyokoName.Text = Wcbx_SyokoName
            cbx_CabinetName.Text = Wcbx_CabinetName
            cbx_FolderName.Text = Wcbx_FolderName

            ' Column 0 is shown as stored here, and the same value is reformatted into
            ' txb_DocRegDateS below.
            lb_TimeStamp.Text = DataGridView1.Item(0, Row).Value
            cbx_DocKind.Text = DataGridView1.Item(1, Row).Value
            ' GetFileNameWithoutExtension drops both the folder and the last extension:
            ' "a\b\report.v2.pdf" gives "report.v2".
            txb_DocName.Text = Path.GetFileNameWithoutExtension(DataGridView1.Item(13, Row).Value)

            Dim exte As String = Path.GetExtension(DataGridView1.Item(13, Row).Value)
            ' GetExtension includes the leading dot, which Substring drops, so ".pdf" becomes
            ' "pdf". A path without an extension gives "", and Substring(1, -1) then throws.
            lb_DocExtension.Text = exte.Substring(1, exte.Length - 1)
            Dim ary() As String = DataGridView1.Item(0, Row).Value.Split("-") '書庫/キャビネット/段名和暦年月日をハイフンで分割
            ' For a column 0 value of "AB-1234-X", ary holds "AB", "1234" and "X", and the box
            ' shows "AB/12/34"; parts after the second are not used.
            txb_DocRegDateS.Text = ary(0) & "/" & ary(1).Substring(0, 2) & "/" & ary(1).Substring(2, 2) '和暦年をスラッシュで区切って表示

        Catch ex As Exception
            MessageBox.Show("明細行の表示処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Show_Detail", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try
    End Sub

    ''' <summary>
    ''' Copies the eight keyword columns of the current row into all three input controls of each
    ''' key, the start box, the key box and the combo, so each of a key's controls shows the value.
    ''' There is no Try block here, so when DataGridView1 has no current cell, reading RowIndex
    ''' throws to the caller.
    ''' </summary>
    Sub Show_KeywordValue()
        Dim Row As Integer = DataGridView1.CurrentCell.RowIndex '現在選択中の行番号をRowに格納
        txb_Item1S.Text = DataGridView1.Item(5, Row).Value  '選択した行番号の値をtxb_Item1S.Textに表示(1)-
        txb_KeyItem1.Text = DataGridView1.Item(5, Row).Value
        cbx_KeyItem1.Text = DataGridView1.Item(5, Row).Value
        txb_Item2S.Text = DataGridView1.Item(6, Row).Value  '選択した行番号の値をtxb_Item2S.Textに表示(2)-
        txb_KeyItem2.Text = DataGridView1.Item(6, Row).Value
        cbx_KeyItem2.Text = DataGridView1.Item(6, Row).Value
        txb_Item3S.Text = DataGridView1.Item(7, Row).Value  '選択した行番号の値をtxb_Item3S.Textに表示(3)-
        txb_KeyItem3.Text = DataGridView1.Item(7, Row).Value
        cbx_KeyItem3.Text = DataGridView1.Item(7, Row).Value
        txb_Item4S.Text = DataGridView1.Item(8, Row).Value  '選択した行番号の値をtxb_Item4S.Textに表示(4)-
        txb_KeyItem4.Text = DataGridView1.Item(8, Row).Value
        cbx_KeyItem4.Text = DataGridView1.Item(8, Row).Value
        txb_Item5S.Text = DataGridView1.Item(9, Row).Value  '選択した行番号の値をtxb_Item5S.Textに表示(5)-
        txb_KeyItem5.Text = DataGridView1.Item(9, Row).Value
        cbx_KeyItem5.Text = DataGridView1.Item(9, Row).Value
        txb_Item6S.Text = DataGridView1.Item(10, Row).Value '選択した行番号の値をtxb_Item6S.Textに表示(6)-
        txb_KeyItem6.Text = DataGridView1.Item(10, Row).Value
        cbx_KeyItem6.Text = DataGridView1.Item(10, Row).Value
        txb_Item7S.Text = DataGridView1.Item(11, Row).Value '選択した行番号の値をtxb_Item7S.Textに表示(7)-
        txb_KeyItem7.Text = DataGridView1.Item(11, Row).Value
        cbx_KeyItem7.Text = DataGridView1.Item(11, Row).Value
        txb_Item8S.Text = DataGridView1.Item(12, Row).Value '選択した行番号の値をtxb_Item8S.Textに表示(8)-
        txb_KeyItem8.Text = DataGridView1.Item(12, Row).Value
        Cbx_KeyItem8.Text = DataGridView1.Item(12, Row).Value

    End Sub

#End Region

    ''' <summary>
    ''' Copies the fourteen cells of a row into the Save_ fields and rejoins them with commas in the
    ''' same field order that Selectedlist records use. For a fourteen-field record with unchanged
    ''' cells, SaveRecord equals the original list entry, and a Nothing cell joins as an empty
    ''' field: an empty column 2 gives "a,b,,d,…".
    ''' </summary>
    Sub Save_SelectedRec(Row As Object) 'Dadagridviの行の値をサムネイルへ渡すworkareaへ項目をセットする
        Save_TimeStamp = DataGridView1.Item(0, Row).Value
        Save_DocKind = DataGridView1.Item(1, Row).Value
        Save_DocRegUser = DataGridView1.Item(2, Row).Value
        Save_DocAcsCtl = DataGridView1.Item(3, Row).Value
        Save_DocSaveLmt = DataGridView1.Item(4, Row).Value
        Save_KeyWord1 = DataGridView1.Item(5, Row).Value
        Save_KeyWord2 = DataGridView1.Item(6, Row).Value
        Save_KeyWord3 = DataGridView1.Item(7, Row).Value
        Save_KeyWord4 = DataGridView1.Item(8, Row).Value
        Save_KeyWord5 = DataGridView1.Item(9, Row).Value
        Save_KeyWord6 = DataGridView1.Item(10, Row).Value
        Save_KeyWord7 = DataGridView1.Item(11, Row).Value
        Save_KeyWord8 = DataGridView1.Item(12, Row).Value
        Save_RegPath = DataGridView1.Item(13, Row).Value
        SaveRecord = Save_TimeStamp & "," & Save_DocKind & "," & Save_DocRegUser & "," &
                     Save_DocAcsCtl & "," & Save_DocSaveLmt & "," & Save_KeyWord1 & "," &
                     Save_KeyWord2 & "," & Save_KeyWord3 & "," & Save_KeyWord4 & "," &
                     Save_KeyWord5 & "," & Save_KeyWord6 & "," & Save_KeyWord7 & "," &
                     Save_KeyWord8 & "," & Save_RegPath
    End Sub

End Class
