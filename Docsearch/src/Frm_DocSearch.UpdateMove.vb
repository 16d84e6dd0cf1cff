' Handles the edit, move and export buttons of the document search form, and tidies date text
' typed into some key fields. For an edit or a move, the grid row's 14 columns are joined into one
' comma line. DBUPDate then finds the single stored line in DataBaselist that equals SaveRecord,
' swaps in the new line and writes the list out. Afterwards SaveRecord takes the new line, so the
' next change can find it. A move relocates the file first, rewrites the record next, and moves
' the file back when the record was not rewritten.
Imports System.Data.SqlClient
Imports ElnerenSystemcommon
Imports CynoLor
Imports StackMasterlist
Imports PutMasterlist
Imports stfkinsokustr
Imports System.IO
Imports elnerenPutOpelog
Imports SameNameReplace
Imports ZalviniaRegOpe
Imports tempSystemctl
Imports licenseencr
Imports licensedecr
Imports versioncheck
Imports Docserchinitial

Partial Public Class Frm_DocSearch
    Inherits Form


    ''' <summary>
    ''' Copies the values shown in the key fields into the current grid row and stores that row as
    ''' the new record line. Every check that can reject the input runs before any grid cell is
    ''' written, so a rejected input leaves the row as it was.
    ''' </summary>
    Private Sub btn_UPdate_m_Click(sender As Object, e As EventArgs) Handles btn_UPdate_m.Click
        ' Both labels are cleared so that a non-empty ErrMsg1 later in this click can only come
        ' from this click, which the success test near the end relies on.
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""

        ' Exactly one selected row is required. The count covers rows marked as selected, while
        ' the row edited below is the grid's current row.
        Dim MTarget As Integer = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If MTarget = 0 Then
            ErrMsg1.Text = "修正するデータ行を一覧表から選択してください"
            Exit Sub
        End If
        If MTarget > 1 Then
            ErrMsg1.Text = "修正するデータ行は、１行のみ選択してください"
            Exit Sub
        End If

        ' Button2 makes No the default, so pressing Enter on the dialog cancels the update.
        Dim result As DialogResult = MessageBox.Show("選択された行を修正します" & vbCrLf & vbCrLf &
                                                     "検索キーワードに入力された内容で、データベースを更新してもよろしいですか？",
                                                     "修正の確認",
                                                     MessageBoxButtons.YesNo,
                                                     MessageBoxIcon.Information,
                                                     MessageBoxDefaultButton.Button2)
        If result = DialogResult.Yes Then
            ' 「はい」が選択された時の処理
        ElseIf result = DialogResult.No Then
            ' 「いいえ」が選択された時の処理
            InfoMsg1.Text = "データベースの修正をキャンセルしました"
            Exit Sub
        End If


        Dim SRowno As Integer = DataGridView1.CurrentRow.Index
        Try
            ' Column 13 holds the document path relative to StorageRootPath, the same form the
            ' move handler builds. An error in this block is only reported; processing still goes
            ' on to the date check.
            Dim FullFPath As String = DataGridView1.Item(13, SRowno).Value
            Dim FName As String = System.IO.Path.GetFileName(FullFPath)
            FullFPath.Replace(FName, "")
            Dim SFolderPath As String = "\" &
                                        cbx_SyokoName.Text & "\" &
                                        cbx_CabinetName.Text & "\" &
                                        cbx_FolderName.Text & "\"
        Catch ex As Exception
            MessageBox.Show("格納先フォルダの判定処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "データの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "修正",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try


        Try
            ' Only the yyyy-MMdd part of column 0 is kept. Both it and
            ' txb_DocRegDateS.Text go through date conversion, so equal dates written in different
            ' text forms still compare equal. Text that is not a date ends in the Catch below.
            Dim dt As DateTime = DateTime.ParseExact(DataGridView1.Item(0, SRowno).Value.Substring(0, 9), "yyyy-MMdd", Nothing)
            If dt <> txb_DocRegDateS.Text Then
                ErrMsg1.Text = "文書登録日は変更できません　変更前：" & dt
                Exit Sub
            End If
        Catch ex As Exception
            ErrMsg1.Text = "文書登録日は変更できません"
            Exit Sub
        End Try

        ' A comma in the kind or a shown key value would split it over two fields of the stored
        ' line, as in 登録.
        If cbx_DocKind.Text.Contains(",") OrElse grp_ScanDoc.Controls.OfType(Of Control).Any(
                Function(c) c.Visible AndAlso Not TypeOf c Is DateTimePicker AndAlso c.Text.Contains(",")) Then
            ErrMsg1.Text = "入力データに , を含めることはできません"
            Exit Sub
        End If

        ' Column 1 holds the document kind. The move handler compares the kind box against this
        ' cell to refuse a kind change there.
        DataGridView1.Item(1, SRowno).Value = cbx_DocKind.Text

        Try
            ' Key field n (1 to 8) is copied into grid column n+4 from the control its KeyType
            ' selects: the combo box for L, the key text box for T or N, and the date text box
            ' txb_ItemnS for D. Any other code leaves that column as it was loaded.
            Select Case KeyType1
                Case "L"
                    DataGridView1.Item(5, SRowno).Value = cbx_KeyItem1.Text
                Case "T", "N"
                    DataGridView1.Item(5, SRowno).Value = txb_KeyItem1.Text
                Case "D"
                    DataGridView1.Item(5, SRowno).Value = txb_Item1S.Text
            End Select
            Select Case KeyType2
                Case "L"
                    DataGridView1.Item(6, SRowno).Value = cbx_KeyItem2.Text
                Case "T", "N"
                    DataGridView1.Item(6, SRowno).Value = txb_KeyItem2.Text
                Case "D"
                    DataGridView1.Item(6, SRowno).Value = txb_Item2S.Text
            End Select
            Select Case KeyType3
                Case "L"
                    DataGridView1.Item(7, SRowno).Value = cbx_KeyItem3.Text
                Case "T", "N"
                    DataGridView1.Item(7, SRowno).Value = txb_KeyItem3.Text
                Case "D"
                    DataGridView1.Item(7, SRowno).Value = txb_Item3S.Text
            End Select
            Select Case KeyType4
                Case "L"
                    DataGridView1.Item(8, SRowno).Value = cbx_KeyItem4.Text
                Case "T", "N"
                    DataGridView1.Item(8, SRowno).Value = txb_KeyItem4.Text
                Case "D"
                    DataGridView1.Item(8, SRowno).Value = txb_Item4S.Text
            End Select
            Select Case KeyType5
                Case "L"
                    DataGridView1.Item(9, SRowno).Value = cbx_KeyItem5.Text
                Case "T", "N"
                    DataGridView1.Item(9, SRowno).Value = txb_KeyItem5.Text
                Case "D"
                    DataGridView1.Item(9, SRowno).Value = txb_Item5S.Text
            End Select
            Select Case KeyType6
                Case "L"
                    DataGridView1.Item(10, SRowno).Value = cbx_KeyItem6.Text
                Case "T", "N"
                    DataGridView1.Item(10, SRowno).Value = txb_KeyItem6.Text
                Case "D"
                    DataGridView1.Item(10, SRowno).Value = txb_Item6S.Text
            End Select
            Select Case KeyType7
                Case "L"
                    DataGridView1.Item(11, SRowno).Value = cbx_KeyItem7.Text
                Case "T", "N"
                    DataGridView1.Item(11, SRowno).Value = txb_KeyItem7.Text
                Case "D"
                    DataGridView1.Item(11, SRowno).Value = txb_Item7S.Text
            End Select
            Select Case KeyType8
                Case "L"
                    DataGridView1.Item(12, SRowno).Value = Cbx_KeyItem8.Text
                Case "T", "N"
                    DataGridView1.Item(12, SRowno).Value = txb_KeyItem8.Text
                Case "D"
                    DataGridView1.Item(12, SRowno).Value = txb_Item8S.Text
            End Select


            '更新用レコードの編集
            Dim TranData As String = DataGridView1.Item(0, SRowno).Value & "," &
                            DataGridView1.Item(1, SRowno).Value & "," &
                            DataGridView1.Item(2, SRowno).Value & "," &
                            DataGridView1.Item(3, SRowno).Value & "," &
                            DataGridView1.Item(4, SRowno).Value & "," &
                            DataGridView1.Item(5, SRowno).Value & "," &
                            DataGridView1.Item(6, SRowno).Value & "," &
                            DataGridView1.Item(7, SRowno).Value & "," &
                            DataGridView1.Item(8, SRowno).Value & "," &
                            DataGridView1.Item(9, SRowno).Value & "," &
                            DataGridView1.Item(10, SRowno).Value & "," &
                            DataGridView1.Item(11, SRowno).Value & "," &
                            DataGridView1.Item(12, SRowno).Value & "," &
                            DataGridView1.Item(13, SRowno).Value


            Dim SKey As String = DataGridView1.Item(0, SRowno).Value

            ' TranData joins the 14 grid columns with plain commas and no quoting. A comma in an
            ' input was refused above.
            DBUPDate(TranData)

            ' The log entry pairs the line before the change (SaveRecord) with the new line. It is
            ' written whether or not DBUPDate reported an error; only the message and SaveRecord
            ' below depend on that.
            OpeAction = "データ修正"
            Edit_OpeParam2(SaveRecord, OpeParam1)
            Edit_OpeParam2(TranData, OpeParam2)
            PutLog.PutOpelog(System_Log_Folder, OpeAction, cbx_DocKind.Text, txb_DocName.Text, OpeParam1, OpeParam2)

            ' An empty ErrMsg1 means DBUPDate found exactly one matching line and wrote the list.
            ' An exception from the write goes to the Catch instead.
            If ErrMsg1.Text = "" Then
                InfoMsg1.Text = "表示されている内容でデータベースを修正しました"
                ' The next 修正 or 移動 of this row looks for the line now stored.
                SaveRecord = TranData
            End If

        Catch ex As Exception
            MessageBox.Show("データベース更新前処理でエラーが発生しました。" & vbCrLf &
                                     "エラー内容：" & ex.Message & vbCrLf &
                                     "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                                     "修正",
                                     MessageBoxButtons.OK,
                                     MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try

    End Sub

    ''' <summary>
    ''' Precondition: SaveRecord holds the selected row's line as it is currently stored. The loop
    ''' compares it with every line of DataBaselist for exact string equality, counting matches and
    ''' keeping the last matching index. Example: with lines A, B, A and SaveRecord A, keycnt is 2
    ''' and nothing is written; with SaveRecord B, keycnt is 1, wRowno is 1, and index 1 becomes
    ''' TranData. Callers learn of a failure only through ErrMsg1.
    ''' </summary>
    Public Sub DBUPDate(TranData)
        Dim keycnt As Integer
        Dim wRowno As Integer
        For wni = 0 To DataBaselist.Count - 1
            If DataBaselist(wni) = SaveRecord Then
                keycnt += 1
                wRowno = wni
            End If
        Next
        If keycnt = 0 Then
            ErrMsg1.Text = "合致するデータがデータベースに存在しません"
            Exit Sub
        ElseIf keycnt > 1 Then
            ErrMsg1.Text = "合致するデータが複数見つかりました"
            Exit Sub
        End If
        ' With exactly one match, that line is replaced and the full list is written back to
        ' DBFilePath. The list is changed on a copy, so a write that throws leaves it as stored.
        Dim NewList As New List(Of String)(DataBaselist)
        NewList(wRowno) = TranData
        PutMasterlist.PutDBlist(DBFilePath, NewList)
        DB_Stack()
    End Sub

    ''' <summary>
    ''' Rewrites DBFilePath from DataBaselist, one entry per line in Shift_JIS. FileMode.Create
    ''' empties an existing file first. An IOException on opening shows the path and disposes the
    ''' form; other exception types are not caught here. InfoMsg1 is set before the lines are
    ''' written, and the writer is closed only on the normal path.
    ''' </summary>
    Public Sub zzPutDBFile()
        Dim fs As FileStream
        Dim sw As StreamWriter = Nothing
        Try
            'ファイルを開く
            fs = New FileStream(DBFilePath, FileMode.Create)
            'StreamWriterを作成する
            sw = New StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As System.IO.IOException
            MessageBox.Show(DBFilePath & "　のOpen処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "エラーの対処を行ってから再度実行してください",
                            "PutDBFile",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Me.Dispose()
            Exit Sub
        End Try

        InfoMsg1.Text = "データベースを更新しました。"

        For i As Integer = 0 To DataBaselist.Count - 1
            sw.WriteLine(DataBaselist.Item(i))
        Next
        sw.Close()
        sw.Dispose()
    End Sub

    ''' <summary>
    ''' Moves the selected row's document into the folder named by the storage, syoko, cabinet and
    ''' folder boxes, keeping its file name, then rewrites the record so column 13 points to the new
    ''' place. Key fields edited on screen are not copied into the grid here, so the new line
    ''' differs from the stored one only in column 13.
    ''' </summary>
    Private Sub btn_move_m_Click(sender As Object, e As EventArgs) Handles btn_move_m.Click

        InfoMsg1.Text = ""
        ErrMsg1.Text = ""

        Dim MTarget As Integer = DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If MTarget = 0 Then
            ErrMsg1.Text = "移動するデータ行を一覧表から選択してください"
            Exit Sub
        End If
        If MTarget > 1 Then
            ErrMsg1.Text = "移動するデータ行は、１行のみ選択してください"
            Exit Sub
        End If

        Dim result As DialogResult = MessageBox.Show("選択された行の文書を移動します" & vbCrLf & vbCrLf &
                                                     "指定されているストレージ名/書庫名/キャビネット名/フォルダ名に移動してもよろしいですか？",
                                                     "移動先の確認",
                                                     MessageBoxButtons.YesNo,
                                                     MessageBoxIcon.Information,
                                                     MessageBoxDefaultButton.Button2)
        If result = DialogResult.Yes Then
            ' 「はい」が選択された時の処理
        ElseIf result = DialogResult.No Then
            ' 「いいえ」が選択された時の処理
            InfoMsg1.Text = "文書の移動をキャンセルしました"
            Exit Sub
        End If

        Dim SRowno As Integer = DataGridView1.CurrentRow.Index

        ' Column 13 is relative, so the root is put in front of it to reach the file on disk.
        Dim MoveFromPath As String = StorageRootPath & "\" & DataGridView1.Item(13, SRowno).Value
        '移動先の箇所
        If cbx_SyokoName.Text = "" Then
            ErrMsg1.Text = "移動先の書庫名が指定されていません"
            Exit Sub
        End If
        If cbx_CabinetName.Text = "" Then
            ErrMsg1.Text = "移動先のキャビネット名が指定されていません"
            Exit Sub
        End If
        If cbx_FolderName.Text = "" Then
            ErrMsg1.Text = "移動先のフォルダ名が指定されていません"
            Exit Sub
        End If

        '文書の種類が異なっていないかチェック
        Dim Doctype1 As String
        Doctype1 = DataGridView1.Item(1, SRowno).Value
        ' Only the document kind is compared with the row. A differing kind stops the move before
        ' anything on disk changes.
        If cbx_DocKind.Text <> Doctype1 Then
            ErrMsg1.Text = "文書の種類は変更できません　変更前：" & Doctype1
            Exit Sub
        End If


        ' The source must exist before any target check, so a stale record is reported with the
        ' path it holds.
        If File.Exists(MoveFromPath) = False Then
            MessageBox.Show("選択されている行の文書が存在しません。" & vbCrLf &
                            "データベースに記録されている登録場所は以下の通りです" & vbCrLf & MoveFromPath,
                            "移動元の確認",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim SFolderPath As String = StorageRootPath & "\" &
                                        cbx_StorageName.Text & "\" &
                                        cbx_SyokoName.Text & "\" &
                                        cbx_CabinetName.Text & "\" &
                                        cbx_FolderName.Text

        ' File.Move does not create folders, so the whole target path must already exist.
        If Directory.Exists(SFolderPath) = False Then
            MessageBox.Show("移動先のフォルダパスが存在しません。" & vbCrLf &
                            "指定されている移動先のフォルダは以下の通りです" & vbCrLf & SFolderPath,
                            "移動先の確認",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim FName As String = System.IO.Path.GetFileName(MoveFromPath)

        Try
            ' File.Move throws when a file of that name already sits in the target folder. That
            ' case lands in the Catch with neither the file nor the record changed.
            File.Move(MoveFromPath, SFolderPath + "\" + FName)
        Catch ex As Exception
            MessageBox.Show("文書の移動処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "移動",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error)
            Continuflag = "NG"
            Exit Sub
        End Try

        ' From here on the file already sits in the target folder. The grid and the record store
        ' are brought in line with it afterwards. SaveRecord takes the new line only once the
        ' store is rewritten.
        Dim OldRecord As String = SaveRecord
        Try

            ' Stores the new path relative to the root. Example: with StorageRootPath D:\Root,
            ' SFolderPath D:\Root\S\A\B\C and FName x.pdf, the cell becomes S\A\B\C\x.pdf.
            DataGridView1.Item(13, SRowno).Value = SFolderPath.Replace(StorageRootPath & "\", "") & "\" & FName


            Dim SKey As String = DataGridView1.Item(0, SRowno).Value

            Dim TranData As String = DataGridView1.Item(0, SRowno).Value & "," &
                         DataGridView1.Item(1, SRowno).Value & "," &
                         DataGridView1.Item(2, SRowno).Value & "," &
                         DataGridView1.Item(3, SRowno).Value & "," &
                         DataGridView1.Item(4, SRowno).Value & "," &
                         DataGridView1.Item(5, SRowno).Value & "," &
                         DataGridView1.Item(6, SRowno).Value & "," &
                         DataGridView1.Item(7, SRowno).Value & "," &
                         DataGridView1.Item(8, SRowno).Value & "," &
                         DataGridView1.Item(9, SRowno).Value & "," &
                         DataGridView1.Item(10, SRowno).Value & "," &
                         DataGridView1.Item(11, SRowno).Value & "," &
                         DataGridView1.Item(12, SRowno).Value & "," &
                         DataGridView1.Item(13, SRowno).Value


            ' DBUPDate looks for SaveRecord, the line from before the move, and replaces it with
            ' the line carrying the new column 13.
            DBUPDate(TranData)
            ' ErrMsg1 was cleared at the start, so a non-empty text here means DBUPDate did not
            ' rewrite the record. In that case no log entry is made, and Finally moves the file back.
            If ErrMsg1.Text <> "" Then
                Exit Sub
            End If
            SaveRecord = TranData
            OpeAction = "文書移動"
            OpeParam1 = MoveFromPath
            OpeParam2 = SFolderPath + "\" + FName
            PutLog.PutOpelog(System_Log_Folder, OpeAction, cbx_DocKind.Text, FName, OpeParam1, OpeParam2)

            InfoMsg1.Text = "選択されている文書を移動しました"

        Catch ex As Exception
            MessageBox.Show("データベース更新前処理でエラーが発生しました。" & vbCrLf &
                                     "エラー内容：" & ex.Message & vbCrLf &
                                     "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                                     "移動",
                                     MessageBoxButtons.OK,
                                     MessageBoxIcon.Error)
            Continuflag = "NG"
        Finally
            ' While the store still holds the old line, the file and the grid go back to where it
            ' points, so the document stays found.
            If SaveRecord = OldRecord Then
                File.Move(SFolderPath + "\" + FName, MoveFromPath)
                DataGridView1.Item(13, SRowno).Value = MoveFromPath.Replace(StorageRootPath & "\", "")
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Writes the lines of the last search result to a file the user picks.
    ''' </summary>
    Private Sub btn_Savefile_m_Click(sender As Object, e As EventArgs) Handles btn_Savefile_m.Click
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""

        ' Selectedlist is only checked for Nothing, so an empty list still passes this check.
        If Selectedlist Is Nothing Then
            ErrMsg1.Text = "検索結果のレコードが存在しないためファイルに出力できません"
            Exit Sub
        End If
        ' The filter has an empty description, so the dialog offers *.csv without a label.
        SaveFileDialog1.Filter = "|*.csv"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK AndAlso SaveFileDialog1.FileName <> "" Then
            ' If the chosen file exists, the dialog opens a second time with OverwritePrompt on,
            ' and the name picked there is the one written. Cancelling that second dialog writes
            ' nothing.
            If System.IO.File.Exists(SaveFileDialog1.FileName) Then
                SaveFileDialog1.OverwritePrompt = True
                Dim SquedialogResult As DialogResult = SaveFileDialog1.ShowDialog()
                If SquedialogResult <> DialogResult.OK Then
                    Exit Sub
                End If
            End If
            PutMasterlist.PutDBlist(SaveFileDialog1.FileName, Selectedlist)

            InfoMsg1.Text = "検索結果をファイルに出力しました"

        End If

    End Sub
    ''' <summary>
    ''' On Enter, non-empty text is converted to DateTime by Visual Basic's culture-dependent string
    ''' conversion and written back in that date's string form, so a date typed in any accepted form
    ''' is shown in one form. Text that is not a date throws, and the empty Catch leaves it
    ''' unchanged with no message. This text is what a D-type key 1 puts into grid column 5 on
    ''' update.
    ''' </summary>
    Private Sub txb_Item1S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item1S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter

                    If txb_Item1S.Text = "" Then
                        Exit Sub
                    Else
                        Dim wdate As DateTime = txb_Item1S.Text
                        txb_Item1S.Text = wdate
                    End If
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same conversion as the key 1 S box. The update handler does not copy this box into the grid.
    ''' </summary>
    Private Sub txb_Item1E_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item1E.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item1E.Text = "" Then
                        Exit Sub
                    Else
                        Dim wdate As DateTime = txb_Item1E.Text
                        txb_Item1E.Text = wdate
                    End If
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same conversion as for key 1. For a D-type key 2, this text lands in grid column 6.
    ''' </summary>
    Private Sub txb_Item2S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item2S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter

                    If txb_Item2S.Text = "" Then
                        Exit Sub
                    Else
                        Dim wdate As DateTime = txb_Item2S.Text
                        txb_Item2S.Text = wdate
                    End If
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same conversion, applied to the key 2 E box, which the update handler does not read.
    ''' </summary>
    Private Sub txb_Item2E_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item2E.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item2E.Text = "" Then
                        Exit Sub
                    Else
                        Dim wdate As DateTime = txb_Item2E.Text
                        txb_Item2E.Text = wdate
                    End If
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same conversion as for key 1. For a D-type key 3, this text lands in grid column 7.
    ''' </summary>
    Private Sub txb_Item3S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item3S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter

                    If txb_Item3S.Text = "" Then
                        Exit Sub
                    Else
                        Dim wdate As DateTime = txb_Item3S.Text
                        txb_Item3S.Text = wdate
                    End If
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same conversion, applied to the key 3 E box, which the update handler does not read.
    ''' </summary>
    Private Sub txb_Item3E_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item3E.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item3E.Text = "" Then
                        Exit Sub
                    Else
                        Dim wdate As DateTime = txb_Item3E.Text
                        txb_Item3E.Text = wdate
                    End If
            End Select

        Catch ex As Exception

        End Try
    End Sub

End Class
