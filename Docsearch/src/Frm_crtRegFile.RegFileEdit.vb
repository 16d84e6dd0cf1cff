' Builds a registration list for documents by moving selected files from two parallel list boxes,
' one of file names and one of full paths, into a grid. Each grid row holds the document kind,
' eight key items and the path. Each key item can be entered through a combo filled from a
' per-kind CSV, a plain text box, or a date picker backed by a text box. Clear_SaveArea resets the
' shared KeyItem fields, and Save_KeyItem then reads whichever control is visible into them.
' Selecting a grid row copies its values back into the controls and records the row in DGVRow,
' which the update button writes to. Deleting a row returns its path and name to the end of both
' lists, and the output button joins each row's ten columns with commas and writes them to the
' chosen save file.
Imports System.IO


Partial Public Class Frm_crtRegFile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each of the eight key combos is refilled from its own list file, named from the document
    ''' kind text and the item number. If a file is missing, that combo is left
    ''' empty rather than keeping the old kind's items.
    ''' </summary>
    Sub Stack_cbxItem()
        cbx_KeyItem1.Items.Clear()
        ' For a kind text of Contract the path is System_Env_Folder\Contract\項目名１_Contract.csv.
        ' The other seven blocks differ only in the digit and the target combo.
        Dim StackFile As String = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名１_" & cbx_DocKind.Text & ".csv"
        If IO.File.Exists(StackFile) Then
            ' A fresh list for each file keeps entries read for an earlier item from being added
            ' again to this combo. Master.StackDBlist receives the path and the list, and whatever
            ' the list holds afterwards becomes the combo's items.
            Paramlist = New List(Of String)
            Master.StackDBlist(StackFile, Paramlist)
            For Each Param In Paramlist
                cbx_KeyItem1.Items.Add(Param)
            Next
        End If

        cbx_KeyItem2.Items.Clear()
        StackFile = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名２_" & cbx_DocKind.Text & ".csv"
        If IO.File.Exists(StackFile) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(StackFile, Paramlist)
            For Each Param In Paramlist
                cbx_KeyItem2.Items.Add(Param)
            Next
        End If

        cbx_KeyItem3.Items.Clear()
        StackFile = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名３_" & cbx_DocKind.Text & ".csv"
        If IO.File.Exists(StackFile) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(StackFile, Paramlist)
            For Each Param In Paramlist
                cbx_KeyItem3.Items.Add(Param)
            Next
        End If

        cbx_KeyItem4.Items.Clear()
        StackFile = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名４_" & cbx_DocKind.Text & ".csv"
        If IO.File.Exists(StackFile) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(StackFile, Paramlist)
            For Each Param In Paramlist
                cbx_KeyItem4.Items.Add(Param)
            Next
        End If

        cbx_KeyItem5.Items.Clear()
        StackFile = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名５_" & cbx_DocKind.Text & ".csv"
        If IO.File.Exists(StackFile) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(StackFile, Paramlist)
            For Each Param In Paramlist
                cbx_KeyItem5.Items.Add(Param)
            Next
        End If

        cbx_KeyItem6.Items.Clear()
        StackFile = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名６_" & cbx_DocKind.Text & ".csv"
        If IO.File.Exists(StackFile) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(StackFile, Paramlist)
            For Each Param In Paramlist
                cbx_KeyItem6.Items.Add(Param)
            Next
        End If

        cbx_KeyItem7.Items.Clear()
        StackFile = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名７_" & cbx_DocKind.Text & ".csv"
        If IO.File.Exists(StackFile) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(StackFile, Paramlist)
            For Each Param In Paramlist
                cbx_KeyItem7.Items.Add(Param)
            Next
        End If

        Cbx_KeyItem8.Items.Clear()
        StackFile = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名８_" & cbx_DocKind.Text & ".csv"
        If IO.File.Exists(StackFile) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(StackFile, Paramlist)
            For Each Param In Paramlist
                Cbx_KeyItem8.Items.Add(Param)
            Next
        End If

    End Sub


    Private Sub dtp_KeyItem1_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem1.DropDown
        txb_Item1S.Visible = False
    End Sub


    ''' <summary>
    ''' On close the text box is shown again and gets the picked value with its time cut to midnight
    ''' through Date. Because it is visible again, Save_KeyItem takes this text over the combo and
    ''' plain text box for item 1. Items 2 to 8 repeat this DropDown and CloseUp pair with their own
    ''' picker and text box.
    ''' </summary>
    Private Sub dtp_KeyItem1_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem1.CloseUp
        txb_Item1S.Visible = True
        Dim Kikann = dtp_KeyItem1.Value
        txb_Item1S.Text = Kikann.Date
    End Sub

    Private Sub dtp_KeyItem2_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem2.DropDown
        txb_Item2S.Visible = False

    End Sub

    Private Sub dtp_KeyItem2_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem2.CloseUp
        txb_Item2S.Visible = True
        Dim Kikann = dtp_KeyItem2.Value
        txb_Item2S.Text = Kikann.Date
    End Sub

    Private Sub dtp_KeyItem3_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem3.DropDown
        txb_Item3S.Visible = False

    End Sub

    Private Sub dtp_KeyItem3_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem3.CloseUp
        txb_Item3S.Visible = True
        Dim Kikann = dtp_KeyItem3.Value
        txb_Item3S.Text = Kikann.Date
    End Sub

    Private Sub dtp_KeyItem4_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem4.DropDown
        txb_Item4S.Visible = False

    End Sub

    Private Sub dtp_KeyItem4_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem4.CloseUp
        txb_Item4S.Visible = True
        Dim Kikann = dtp_KeyItem4.Value
        txb_Item4S.Text = Kikann.Date
    End Sub

    Private Sub dtp_KeyItem5_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem5.DropDown
        txb_Item5S.Visible = False

    End Sub

    Private Sub dtp_KeyItem5_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem5.CloseUp
        txb_Item5S.Visible = True
        Dim Kikann = dtp_KeyItem5.Value
        txb_Item5S.Text = Kikann.Date
    End Sub

    Private Sub dtp_KeyItem6_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem6.DropDown
        txb_Item6S.Visible = False

    End Sub

    Private Sub dtp_KeyItem6_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem6.CloseUp
        txb_Item6S.Visible = True
        Dim Kikann = dtp_KeyItem6.Value
        txb_Item6S.Text = Kikann.Date
    End Sub

    Private Sub dtp_KeyItem7_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem7.DropDown
        txb_Item7S.Visible = False

    End Sub

    Private Sub dtp_KeyItem7_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem7.CloseUp
        txb_Item7S.Visible = True
        Dim Kikann = dtp_KeyItem7.Value
        txb_Item7S.Text = Kikann.Date
    End Sub

    Private Sub dtp_KeyItem8_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem8.DropDown
        txb_Item8S.Visible = False

    End Sub

    Private Sub dtp_KeyItem8_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem8.CloseUp
        txb_Item8S.Visible = True
        Dim Kikann = dtp_KeyItem8.Value
        txb_Item8S.Text = Kikann.Date
    End Sub

    ''' <summary>
    ''' Adds one grid row per selected file name, then removes those files from both lists. Every
    ''' row gets the same kind and key items, read again from the visible controls for each row.
    ''' Errmsg1 is cleared first because Check_RegPath_Daburi signals a duplicate only through that
    ''' label.
    ''' </summary>
    Private Sub btn_fileAppend_Click(sender As Object, e As EventArgs) Handles btn_fileAppend.Click
        Errmsg1.Text = ""

        ' Names and paths are paired by index, and column 9 is looked up through the name's index.
        ' If the counts differ, the append stops before anything is touched.
        If lbx_RegFileName.Items.Count <> lbx_filepaths.Items.Count Then
            MessageBox.Show("登録対象文書のファイル名リストとファイルパスリストの数が一致しません" + ControlChars.NewLine _
                + "ファイル名リスト：" & lbx_RegFileName.Items.Count.ToString & ControlChars.NewLine _
                + ControlChars.NewLine + "ファイルパスリスト：" & lbx_filepaths.Items.Count.ToString & ControlChars.NewLine _
                + ControlChars.NewLine + "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "一覧に追加", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If

        If cbx_DocKind.Text = "" Then
            Errmsg1.Text = "文書の種類が指定されていません"
            Exit Sub
        End If

        ' Both a non-empty lb_RegDocFilePath and at least one list selection are required, and
        ' both failures show the same message.
        If lb_RegDocFilePath.Text = "" Then
            Errmsg1.Text = "登録対象文書がリストから選択されていません"
            Exit Sub
        End If


        ' Each selected index in lbx_RegFileName becomes one grid row.
        If lbx_RegFileName.SelectedItems.Count = 0 Then
            Errmsg1.Text = "登録対象文書がリストから選択されていません"
            Exit Sub
        End If

        Dim value(42) As String

        Try
            For rcount As Integer = 0 To lbx_RegFileName.SelectedIndices.Count - 1

                ' Resetting before each read means a key item with none of its three controls
                ' visible goes into the row as an empty string, not as a value left from an
                ' earlier row or call.
                Clear_SaveArea()

                Save_KeyItem()

                ' Array positions 0 to 9 match grid columns 0 to 9: the kind, key items 1 to 8,
                ' then the path. btn_PutRegSaveFile_m_Click writes the columns in this same order.
                value(0) = cbx_DocKind.Text
                value(1) = KeyItem1
                value(2) = KeyItem2
                value(3) = KeyItem3
                value(4) = KeyItem4
                value(5) = KeyItem5
                value(6) = KeyItem6
                value(7) = KeyItem7
                value(8) = KeyItem8
                ' Column 9 holds the full path from the path list, at the name's index. The
                ' duplicate check and the CSV output both rely on this column.
                value(9) = lbx_filepaths.Items(lbx_RegFileName.SelectedIndices(rcount))

                ' A comma would split the path over two fields of the list and register lines.
                If value(9).Contains(",") Then
                    Errmsg1.Text = "入力データに , を含めることはできません"
                    Exit Sub
                End If
                ' The path is compared with column 9 of every row already in the grid, including
                ' rows added earlier in this same loop. So selecting two entries with the same
                ' path stops at the second.
                Check_RegPath_Daburi(value(9))
                ' A non-empty Errmsg1 here means the duplicate check found a match, and the method
                ' returns before the removal loop.
                If Errmsg1.Text <> "" Then
                    Exit Sub
                End If
                DataGridView1.Rows.Add(value)
            Next

            ' Every appended item is removed, last first, from both lists at the same index, so
            ' they stay aligned.
            For rcount As Integer = lbx_RegFileName.SelectedIndices.Count - 1 To 0 Step -1
                Dim selInx As Integer
                ' With selected indices 1 and 4, removing 4 first leaves index 1 still pointing at
                ' the same item. Removing 1 first would shift the old item 4 to position 3.
                selInx = lbx_RegFileName.SelectedIndices(rcount)
                lbx_RegFileName.Items.RemoveAt(selInx)
                lbx_filepaths.Items.RemoveAt(selInx)
                ' The count label and the output button are refreshed inside the loop, so they
                ' reflect the lists after each removal.
                lb_lbx_RegFileName_Count.Text = "表示されている個数 " & lbx_RegFileName.Items.Count.ToString & " 個"
                btn_PutRegSaveFile.Enabled = True
            Next

        Catch excep As Exception
            ' Any exception inside either loop ends here, and the user sees its message before the
            ' method returns.
            MessageBox.Show("登録対象文書の一覧追加処理でエラーが発生しました。" + ControlChars.NewLine _
                + "エラー内容：" + excep.Message + ControlChars.NewLine + ControlChars.NewLine _
                + "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "一覧に追加", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Sets Errmsg1 to a message when DocRegPath equals the column 9 value of any grid row, and
    ''' leaves it empty otherwise. Callers read the label rather than a return value. The column
    ''' values are first gathered into the shared DocRegFileNamelist, which is replaced with a new
    ''' list on every call.
    ''' </summary>
    Sub Check_RegPath_Daburi(DocRegPath)
        Errmsg1.Text = ""
        DocRegFileNamelist = New List(Of String)
        For m = 0 To DataGridView1.RowCount - 1
            DocRegFileNamelist.Add(DataGridView1(9, m).Value)
        Next
        For DGVcount = 0 To DocRegFileNamelist.Count - 1
            If DocRegPath = DocRegFileNamelist(DGVcount) Then
                Errmsg1.Text = "既に選択済です"
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Empties the eight shared KeyItem fields that Save_KeyItem fills and btn_fileAppend_Click and
    ''' btn_Update_Click read.
    ''' </summary>
    Sub Clear_SaveArea()
        KeyItem1 = ""
        KeyItem2 = ""
        KeyItem3 = ""
        KeyItem4 = ""
        KeyItem5 = ""
        KeyItem6 = ""
        KeyItem7 = ""
        KeyItem8 = ""
    End Sub

    ''' <summary>
    ''' For each item the three controls are tested in the order combo, text box, date text box, and
    ''' each visible one overwrites the field. If more than one is visible, the later one wins: with
    ''' both txb_KeyItem1 and txb_Item1S visible, KeyItem1 gets the date text. If none is visible,
    ''' the field keeps what Clear_SaveArea left.
    ''' </summary>
    Sub Save_KeyItem()
        If cbx_KeyItem1.Visible = True Then
            KeyItem1 = cbx_KeyItem1.Text
        End If
        If txb_KeyItem1.Visible = True Then
            KeyItem1 = txb_KeyItem1.Text
        End If
        If txb_Item1S.Visible = True Then
            KeyItem1 = txb_Item1S.Text
        End If
        If cbx_KeyItem2.Visible = True Then
            KeyItem2 = cbx_KeyItem2.Text
        End If
        If txb_KeyItem2.Visible = True Then
            KeyItem2 = txb_KeyItem2.Text
        End If
        If txb_Item2S.Visible = True Then
            KeyItem2 = txb_Item2S.Text
        End If
        If cbx_KeyItem3.Visible = True Then
            KeyItem3 = cbx_KeyItem3.Text
        End If
        If txb_KeyItem3.Visible = True Then
            KeyItem3 = txb_KeyItem3.Text
        End If
        If txb_Item3S.Visible = True Then
            KeyItem3 = txb_Item3S.Text
        End If
        If cbx_KeyItem4.Visible = True Then
            KeyItem4 = cbx_KeyItem4.Text
        End If
        If txb_KeyItem4.Visible = True Then
            KeyItem4 = txb_KeyItem4.Text
        End If
        If txb_Item4S.Visible = True Then
            KeyItem4 = txb_Item4S.Text
        End If
        If cbx_KeyItem5.Visible = True Then
            KeyItem5 = cbx_KeyItem5.Text
        End If
        If txb_KeyItem5.Visible = True Then
            KeyItem5 = txb_KeyItem5.Text
        End If
        If txb_Item5S.Visible = True Then
            KeyItem5 = txb_Item5S.Text
        End If
        If cbx_KeyItem6.Visible = True Then
            KeyItem6 = cbx_KeyItem6.Text
        End If
        If txb_KeyItem6.Visible = True Then
            KeyItem6 = txb_KeyItem6.Text
        End If
        If txb_Item6S.Visible = True Then
            KeyItem6 = txb_Item6S.Text
        End If
        If cbx_KeyItem7.Visible = True Then
            KeyItem7 = cbx_KeyItem7.Text
        End If
        If txb_KeyItem7.Visible = True Then
            KeyItem7 = txb_KeyItem7.Text
        End If
        If txb_Item7S.Visible = True Then
            KeyItem7 = txb_Item7S.Text
        End If
        If Cbx_KeyItem8.Visible = True Then
            KeyItem8 = Cbx_KeyItem8.Text
        End If
        If txb_KeyItem8.Visible = True Then
            KeyItem8 = txb_KeyItem8.Text
        End If
        If txb_Item8S.Visible = True Then
            KeyItem8 = txb_Item8S.Text
        End If

    End Sub

    ''' <summary>
    ''' Writes every grid row as one comma-joined line of ten fields, columns 0 to 9 in order, to
    ''' the file named in txb_RegSaveFile.
    ''' </summary>
    Private Sub btn_PutRegSaveFile_m_Click(sender As Object, e As EventArgs) Handles btn_PutRegSaveFile_m.Click
        Errmsg1.Text = ""
        If txb_RegSaveFile.Text = "" Then
            Errmsg1.Text = "作成する登録用キーワードファイルが指定されていません"
            Exit Sub
        End If

        ' answer stays 0 when the file does not exist, so no prompt is shown and the cancel test
        ' passes. Only choosing Cancel in the overwrite prompt (vbCancel, 2) stops the write.
        Dim answer As Integer
        If IO.File.Exists(txb_RegSaveFile.Text) Then
            answer = MessageBox.Show(txb_RegSaveFile.Text + "　を上書きします。" + ControlChars.NewLine _
                     + ControlChars.NewLine + "処理を続行しますか？　", "上書きの確認", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
        End If
        If answer = vbCancel Then
            Exit Sub
        End If

        ' Fields are joined with bare commas and no quoting, so a line splits back into ten fields
        ' only while no value contains a comma. btn_fileAppend_Click rejects commas in the path.
        DocRegFilelist = New List(Of String)
        For DGVRcount = 0 To DataGridView1.RowCount - 1
            DocRegFilelist.Add(DataGridView1(0, DGVRcount).Value & "," & DataGridView1(1, DGVRcount).Value & "," _
                               & DataGridView1(2, DGVRcount).Value & "," & DataGridView1(3, DGVRcount).Value & "," _
                                        & DataGridView1(4, DGVRcount).Value & "," & DataGridView1(5, DGVRcount).Value & "," _
                               & DataGridView1(6, DGVRcount).Value & "," & DataGridView1(7, DGVRcount).Value & "," _
                                        & DataGridView1(8, DGVRcount).Value & "," & DataGridView1(9, DGVRcount).Value)
        Next
        ' PutMasterlist.PutDBlist gets the target path and the lines. After it returns, the info
        ' label reports the output, and in file-registration mode the registration button is
        ' enabled.
        PutMasterlist.PutDBlist(txb_RegSaveFile.Text, DocRegFilelist)
        Infomsg1.Text = "検索結果をファイルに出力しました"
        If rbt_FileReg.Checked Then
            btn_DocReg.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' The save-file text box and its browse button are enabled only while file registration is
    ''' chosen. lb_RegSelect is cleared on every change of this option.
    ''' </summary>
    Private Sub rbt_FileReg_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_FileReg.CheckedChanged
        If rbt_FileReg.Checked = True Then
            txb_RegSaveFile.Enabled = True
            btn_RegSaveFile.Enabled = True
        Else
            txb_RegSaveFile.Enabled = False
            btn_RegSaveFile.Enabled = False
        End If
        lb_RegSelect.Text = ""
    End Sub

    Private Sub rbt_DocReg_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_DocReg.CheckedChanged
        If rbt_DocReg.Checked = True Then
            txb_RegSaveFile.Enabled = False
            btn_RegSaveFile.Enabled = False
        Else
            txb_RegSaveFile.Enabled = False
            btn_RegSaveFile.Enabled = False
        End If
        lb_RegSelect.Text = ""
    End Sub

    ''' <summary>
    ''' Moves the grid's current row back into the selectable lists. Its path goes to the end of
    ''' lbx_filepaths, and its file name, taken from the same path, goes to the end of
    ''' lbx_RegFileName, so both lists grow by one at the same index. For example, a row holding
    ''' C:\docs\a.pdf adds C:\docs\a.pdf and a.pdf.
    ''' </summary>
    Private Sub btn_fileDelete_Click(sender As Object, e As EventArgs) Handles btn_fileDelete.Click
        If lbx_RegFileName.Items.Count <> lbx_filepaths.Items.Count Then
            MessageBox.Show("登録対象文書のファイル名リストとファイルパスリストの数が一致しません" + ControlChars.NewLine _
                + "ファイル名リスト：" & lbx_RegFileName.Items.Count.ToString & ControlChars.NewLine _
                + ControlChars.NewLine + "ファイルパスリスト：" & lbx_filepaths.Items.Count.ToString & ControlChars.NewLine _
                + ControlChars.NewLine + "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "一覧に追加", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End If
        'キーワード一覧表の該当データを削除する
        '選択した行のインデックスを取得する
        Dim Delrow As Integer = DataGridView1.CurrentCell.RowIndex

        ' Both items are appended before the row is removed because the row's column 9 is the only
        ' source of the path.
        lbx_filepaths.Items.Add(DataGridView1(9, Delrow).Value)
        lbx_RegFileName.Items.Add(Path.GetFileName(DataGridView1(9, Delrow).Value))
        lb_lbx_RegFileName_Count.Text = "表示されている個数 " & lbx_RegFileName.Items.Count.ToString & " 個"

        DataGridView1.Rows.RemoveAt(Delrow)

        ' Called after the removal, so it sees the grid without the deleted row.
        Check_dgvall()

    End Sub


    ''' <summary>
    ''' Records the clicked row in DGVRow, which btn_Update_Click writes back to, and loads that row
    ''' into the entry controls.
    ''' </summary>
    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        DGVRow = DataGridView1.CurrentCell.RowIndex
        DataGridView1_selected()
    End Sub

    ''' <summary>
    ''' Copies columns 0 to 8 of the current row into the kind combo and into all three controls of
    ''' each key item, so the value shows in whichever control is visible for that item. DGVRow is
    ''' set to the same row at the end.
    ''' </summary>
    Sub Value_Keyword()

        Dim SelRow = DataGridView1.CurrentCell.RowIndex


        cbx_DocKind.Text = DataGridView1(0, SelRow).Value
        txb_Item1S.Text = DataGridView1(1, SelRow).Value
        txb_KeyItem1.Text = DataGridView1(1, SelRow).Value
        cbx_KeyItem1.Text = DataGridView1(1, SelRow).Value
        txb_Item2S.Text = DataGridView1(2, SelRow).Value
        txb_KeyItem2.Text = DataGridView1(2, SelRow).Value
        cbx_KeyItem2.Text = DataGridView1(2, SelRow).Value
        txb_Item3S.Text = DataGridView1(3, SelRow).Value
        txb_KeyItem3.Text = DataGridView1(3, SelRow).Value
        cbx_KeyItem3.Text = DataGridView1(3, SelRow).Value
        txb_Item4S.Text = DataGridView1(4, SelRow).Value
        txb_KeyItem4.Text = DataGridView1(4, SelRow).Value
        cbx_KeyItem4.Text = DataGridView1(4, SelRow).Value
        txb_Item5S.Text = DataGridView1(5, SelRow).Value
        txb_KeyItem5.Text = DataGridView1(5, SelRow).Value
        cbx_KeyItem5.Text = DataGridView1(5, SelRow).Value
        txb_Item6S.Text = DataGridView1(6, SelRow).Value
        txb_KeyItem6.Text = DataGridView1(6, SelRow).Value
        cbx_KeyItem6.Text = DataGridView1(6, SelRow).Value
        txb_Item7S.Text = DataGridView1(7, SelRow).Value
        txb_KeyItem7.Text = DataGridView1(7, SelRow).Value
        cbx_KeyItem7.Text = DataGridView1(7, SelRow).Value
        txb_Item8S.Text = DataGridView1(8, SelRow).Value
        txb_KeyItem8.Text = DataGridView1(8, SelRow).Value
        Cbx_KeyItem8.Text = DataGridView1(8, SelRow).Value


        DGVRow = SelRow
    End Sub

    ''' <summary>
    ''' Overwrites the row in DGVRow, the last row loaded through selection, with the kind and the
    ''' key items read from the visible controls. Column 9 comes from lb_RegDocFilePath, which
    ''' selection set from that row's own column 9, so the path is unchanged unless the label
    ''' changed.
    ''' </summary>
    Private Sub btn_Update_Click(sender As Object, e As EventArgs) Handles btn_Update.Click

        Clear_SaveArea()

        Save_KeyItem()
        Dim value(42) As String


        DataGridView1(0, DGVRow).Value = cbx_DocKind.Text
        DataGridView1(1, DGVRow).Value = KeyItem1
        DataGridView1(2, DGVRow).Value = KeyItem2
        DataGridView1(3, DGVRow).Value = KeyItem3
        DataGridView1(4, DGVRow).Value = KeyItem4
        DataGridView1(5, DGVRow).Value = KeyItem5
        DataGridView1(6, DGVRow).Value = KeyItem6
        DataGridView1(7, DGVRow).Value = KeyItem7
        DataGridView1(8, DGVRow).Value = KeyItem8
        DataGridView1(9, DGVRow).Value = lb_RegDocFilePath.Text

    End Sub

    Private Sub btn_Clear_m_Click(sender As Object, e As EventArgs) Handles btn_Clear_m.Click
        field_Clear()
    End Sub

    ''' <summary>
    ''' Empties the entries of all eight key items and disables the update and registration buttons.
    ''' The kind combo, the grid and the file lists are left as they are.
    ''' </summary>
    Sub field_Clear()
        btn_Update.Enabled = False
        btn_DocReg.Enabled = False

        txb_KeyItem1.Text = ""
        cbx_KeyItem1.Text = ""

        dtp_KeyItem1.Text = ""
        txb_Item1S.Text = ""

        txb_KeyItem2.Text = ""
        cbx_KeyItem2.Text = ""
        dtp_KeyItem2.Text = ""
        txb_Item2S.Text = ""

        txb_KeyItem3.Text = ""
        cbx_KeyItem3.Text = ""
        dtp_KeyItem3.Text = ""
        txb_Item3S.Text = ""

        txb_KeyItem4.Text = ""
        cbx_KeyItem4.Text = ""
        dtp_KeyItem4.Text = ""
        txb_Item4S.Text = ""

        txb_KeyItem5.Text = ""
        cbx_KeyItem5.Text = ""
        dtp_KeyItem5.Text = ""
        txb_Item5S.Text = ""

        txb_KeyItem6.Text = ""
        cbx_KeyItem6.Text = ""
        dtp_KeyItem6.Text = ""
        txb_Item6S.Text = ""

        txb_KeyItem7.Text = ""
        cbx_KeyItem7.Text = ""
        dtp_KeyItem7.Text = ""
        txb_Item7S.Text = ""

        txb_KeyItem8.Text = ""
        Cbx_KeyItem8.Text = ""
        dtp_KeyItem8.Text = ""
        txb_Item8S.Text = ""

    End Sub

    ''' <summary>
    ''' A click on cell content selects the row for editing in the same way as a row header click.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        DGVRow = DataGridView1.CurrentCell.RowIndex
        DataGridView1_selected()
    End Sub
    ''' <summary>
    ''' Loads the current grid row into the entry controls and enables the update and delete
    ''' buttons, and does nothing when the grid has no rows. Any exception while loading is
    ''' swallowed and the method returns, leaving btn_fileDelete as it was.
    ''' </summary>
    Sub DataGridView1_selected()
        Dim myRow As Integer
        Dim rslt As Boolean
        If DataGridView1.RowCount > 0 Then
            btn_Update.Enabled = True
            Clear_SaveArea()
            Try
                '選択した行のインデックスを取得する
                myRow = DataGridView1.CurrentCell.RowIndex
                Value_Keyword()
                ' The path label takes column 9 of the row, and btn_Update_Click later writes this
                ' label back into the same column.
                lb_RegDocFilePath.Text = DataGridView1(9, myRow).Value
                Check_RegParam(rslt)
                btn_fileDelete.Enabled = True
            Catch excption As Exception
                Exit Sub
            End Try
        End If
    End Sub


End Class
