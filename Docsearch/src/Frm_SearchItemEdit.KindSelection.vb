' Loads up to eight item lists for the selected document kind from Shift_JIS text files into the
' item-editing controls, hides the per-slot key input controls, and keeps each slot's combo boxes
' matching its list box when entries are deleted. Stack_cbxItem builds each file path from
' System_Env_Folder and the current cbx_DocKind text, and copies every line into three controls
' per slot: cbx_ItemN, cbx_KeyItemN and lbx_ItemN. After loading, the list box is the source for
' both combo boxes, because the Delete-key handlers rebuild them from lbx_ItemN. Changing the
' document kind hides every key control through Erasure_AllKeyItem before Show_KeyPreview runs and
' the layout group is enabled. Open failures are reported in a message box and recorded in
' continueflag.
Partial Public Class Frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Repeats one block for slots 1 to 8 in order. Each block clears its three controls first, so
    ''' a slot whose file does not exist ends up empty rather than keeping the previous kind's
    ''' entries. If opening a file raises an IOException, the method sets continueflag to "NG" and
    ''' returns at once. Slots after the failing one are then neither cleared nor reloaded, and keep
    ''' whatever they held before. cbx_DocKind.Text must already hold the kind, since it names both
    ''' the subfolder and the file.
    ''' </summary>
    Sub Stack_cbxItem()
        cbx_Item1.Items.Clear()
        cbx_KeyItem1.Items.Clear()
        lbx_Item1.Items.Clear()
        '項目内容
        Dim fn_Item1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名１_" & cbx_DocKind.Text & ".csv"
        ' The path is System_Env_Folder, then the kind as a subfolder, then a prefix ending in the
        ' full-width slot digit, "_", the kind again and ".csv". For folder X and kind A, slot 1
        ' reads X\A\項目名１_A.csv. A missing file skips the read and leaves the slot empty.
        If System.IO.File.Exists(fn_Item1) Then
            Dim sreadfile As System.IO.StreamReader = Nothing
            Dim fs_CopyItem As System.IO.FileStream
            Dim sline As String
            Try
                '処理するファイルを開く
                fs_CopyItem = New System.IO.FileStream(fn_Item1, System.IO.FileMode.Open)
                '読み込む
                sreadfile = New System.IO.StreamReader(fs_CopyItem, System.Text.Encoding.GetEncoding("shift_jis"))
            Catch ex As System.IO.IOException
                ' A file removed after the Exists check, or locked by another process, arrives
                ' here as an IOException. The message shows the path and the exception text, and
                ' its title names the slot.
                System.Windows.Forms.MessageBox.Show(fn_Item1 + "　のOpen処理でエラーが発生しました。" & vbNewLine &
                                                     "エラー内容：" + ex.Message & vbNewLine & vbNewLine &
                                                     "エラーの対処を行ってください", "Stack_Item1",
                                                     System.Windows.Forms.MessageBoxButtons.OK,
                                                     System.Windows.Forms.MessageBoxIcon.Error)
                ' continueflag is not local to this method. "NG" marks that loading stopped part
                ' way, and this method never sets it back. Exit Sub skips every later slot,
                ' including their Clear calls.
                continueflag = "NG"
                Exit Sub
            End Try
            ' Reads line by line until ReadLine returns Nothing at end of file. Each whole line
            ' becomes one item, commas included, and blank lines and duplicates are added as they
            ' are. An empty file leaves all three controls empty.
            sline = sreadfile.ReadLine()
            Do While Not sline Is Nothing
                ' The same string goes into all three controls, so their item lists start out
                ' identical and in file order.
                cbx_Item1.Items.Add(sline)
                cbx_KeyItem1.Items.Add(sline)
                lbx_Item1.Items.Add(sline)
                sline = sreadfile.ReadLine()
            Loop
            ' Closing the reader also closes fs_CopyItem, which it wraps.
            sreadfile.Close()
            sreadfile.Dispose()
        End If
200:
        ' Slot 2 uses slot 1's steps with its own controls, file digit and message title. It runs
        ' only if slot 1's file opened without error or was absent.
        cbx_Item2.Items.Clear()
        cbx_KeyItem2.Items.Clear()
        lbx_Item2.Items.Clear()
        '項目内容
        Dim fn_Item2 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名２_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(fn_Item2) Then
            Dim sreadfile As System.IO.StreamReader = Nothing
            Dim fs_CopyItem As System.IO.FileStream
            Dim sline As String
            Try
                '処理するファイルを開く
                fs_CopyItem = New System.IO.FileStream(fn_Item2, System.IO.FileMode.Open)
                '読み込む
                sreadfile = New System.IO.StreamReader(fs_CopyItem, System.Text.Encoding.GetEncoding("shift_jis"))
            Catch ex As System.IO.IOException
                System.Windows.Forms.MessageBox.Show(fn_Item2 + "　のOpen処理でエラーが発生しました。" & vbNewLine &
                                                     "エラー内容：" + ex.Message & vbNewLine & vbNewLine &
                                                     "エラーの対処を行ってください", "Stack_Item2",
                                                     System.Windows.Forms.MessageBoxButtons.OK,
                                                     System.Windows.Forms.MessageBoxIcon.Error)
                continueflag = "NG"
                Exit Sub
            End Try
            sline = sreadfile.ReadLine()
            Do While Not sline Is Nothing
                cbx_Item2.Items.Add(sline)
                cbx_KeyItem2.Items.Add(sline)
                lbx_Item2.Items.Add(sline)
                sline = sreadfile.ReadLine()
            Loop
            sreadfile.Close()
            sreadfile.Dispose()
        End If
300:
        ' Slot 3 follows the same steps and is reached only when slots 1 and 2 raised no open
        ' error.
        cbx_Item3.Items.Clear()
        cbx_KeyItem3.Items.Clear()
        lbx_Item3.Items.Clear()
        '項目内容
        Dim fn_Item3 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名３_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(fn_Item3) Then
            Dim sreadfile As System.IO.StreamReader = Nothing
            Dim fs_CopyItem As System.IO.FileStream
            Dim sline As String
            Try
                '処理するファイルを開く
                fs_CopyItem = New System.IO.FileStream(fn_Item3, System.IO.FileMode.Open)
                '読み込む
                sreadfile = New System.IO.StreamReader(fs_CopyItem, System.Text.Encoding.GetEncoding("shift_jis"))
            Catch ex As System.IO.IOException
                System.Windows.Forms.MessageBox.Show(fn_Item3 + "　のOpen処理でエラーが発生しました。" & vbNewLine &
                                                     "エラー内容：" + ex.Message & vbNewLine & vbNewLine &
                                                     "エラーの対処を行ってください", "Stack_Item3",
                                                     System.Windows.Forms.MessageBoxButtons.OK,
                                                     System.Windows.Forms.MessageBoxIcon.Error)
                continueflag = "NG"
                Exit Sub
            End Try
            sline = sreadfile.ReadLine()
            Do While Not sline Is Nothing
                cbx_Item3.Items.Add(sline)
                cbx_KeyItem3.Items.Add(sline)
                lbx_Item3.Items.Add(sline)
                sline = sreadfile.ReadLine()
            Loop
            sreadfile.Close()
            sreadfile.Dispose()
        End If
400:
        ' Slot 4 follows the same steps. An open error in any earlier slot means this block never
        ' runs.
        cbx_Item4.Items.Clear()
        cbx_KeyItem4.Items.Clear()
        lbx_Item4.Items.Clear()
        '項目内容
        Dim fn_Item4 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名４_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(fn_Item4) Then
            Dim sreadfile As System.IO.StreamReader = Nothing
            Dim fs_CopyItem As System.IO.FileStream
            Dim sline As String
            Try
                '処理するファイルを開く
                fs_CopyItem = New System.IO.FileStream(fn_Item4, System.IO.FileMode.Open)
                '読み込む
                sreadfile = New System.IO.StreamReader(fs_CopyItem, System.Text.Encoding.GetEncoding("shift_jis"))
            Catch ex As System.IO.IOException
                System.Windows.Forms.MessageBox.Show(fn_Item4 + "　のOpen処理でエラーが発生しました。" & vbNewLine &
                                                     "エラー内容：" + ex.Message & vbNewLine & vbNewLine &
                                                     "エラーの対処を行ってください", "Stack_Item4",
                                                     System.Windows.Forms.MessageBoxButtons.OK,
                                                     System.Windows.Forms.MessageBoxIcon.Error)
                continueflag = "NG"
                Exit Sub
            End Try
            sline = sreadfile.ReadLine()
            Do While Not sline Is Nothing
                cbx_Item4.Items.Add(sline)
                cbx_KeyItem4.Items.Add(sline)
                lbx_Item4.Items.Add(sline)
                sline = sreadfile.ReadLine()
            Loop
            sreadfile.Close()
            sreadfile.Dispose()
        End If
500:
        ' Slot 5 follows the same steps, with its own file and controls.
        cbx_Item5.Items.Clear()
        cbx_KeyItem5.Items.Clear()
        lbx_Item5.Items.Clear()
        '項目内容
        Dim fn_Item5 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名５_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(fn_Item5) Then
            Dim sreadfile As System.IO.StreamReader = Nothing
            Dim fs_CopyItem As System.IO.FileStream
            Dim sline As String
            Try
                '処理するファイルを開く
                fs_CopyItem = New System.IO.FileStream(fn_Item5, System.IO.FileMode.Open)
                '読み込む
                sreadfile = New System.IO.StreamReader(fs_CopyItem, System.Text.Encoding.GetEncoding("shift_jis"))
            Catch ex As System.IO.IOException
                System.Windows.Forms.MessageBox.Show(fn_Item5 + "　のOpen処理でエラーが発生しました。" & vbNewLine &
                                                     "エラー内容：" + ex.Message & vbNewLine & vbNewLine &
                                                     "エラーの対処を行ってください", "Stack_Item5",
                                                     System.Windows.Forms.MessageBoxButtons.OK,
                                                     System.Windows.Forms.MessageBoxIcon.Error)
                continueflag = "NG"
                Exit Sub
            End Try
            sline = sreadfile.ReadLine()
            Do While Not sline Is Nothing
                cbx_Item5.Items.Add(sline)
                cbx_KeyItem5.Items.Add(sline)
                lbx_Item5.Items.Add(sline)
                sline = sreadfile.ReadLine()
            Loop
            sreadfile.Close()
            sreadfile.Dispose()
        End If
600:
        ' Slot 6 follows the same steps, with its own file and controls.
        cbx_Item6.Items.Clear()
        cbx_KeyItem6.Items.Clear()
        lbx_Item6.Items.Clear()
        '項目内容
        Dim fn_Item6 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名６_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(fn_Item6) Then
            Dim sreadfile As System.IO.StreamReader = Nothing
            Dim fs_CopyItem As System.IO.FileStream
            Dim sline As String
            Try
                '処理するファイルを開く
                fs_CopyItem = New System.IO.FileStream(fn_Item6, System.IO.FileMode.Open)
                '読み込む
                sreadfile = New System.IO.StreamReader(fs_CopyItem, System.Text.Encoding.GetEncoding("shift_jis"))
            Catch ex As System.IO.IOException
                System.Windows.Forms.MessageBox.Show(fn_Item6 + "　のOpen処理でエラーが発生しました。" & vbNewLine &
                                                     "エラー内容：" + ex.Message & vbNewLine & vbNewLine &
                                                     "エラーの対処を行ってください", "Stack_Item6",
                                                     System.Windows.Forms.MessageBoxButtons.OK,
                                                     System.Windows.Forms.MessageBoxIcon.Error)
                continueflag = "NG"
                Exit Sub
            End Try
            sline = sreadfile.ReadLine()
            Do While Not sline Is Nothing
                cbx_Item6.Items.Add(sline)
                cbx_KeyItem6.Items.Add(sline)
                lbx_Item6.Items.Add(sline)
                sline = sreadfile.ReadLine()
            Loop
            sreadfile.Close()
            sreadfile.Dispose()
        End If
700:
        ' Slot 7 follows the same steps, with its own file and controls.
        cbx_Item7.Items.Clear()
        cbx_KeyItem7.Items.Clear()
        lbx_Item7.Items.Clear()
        '項目内容
        Dim fn_Item7 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名７_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(fn_Item7) Then
            Dim sreadfile As System.IO.StreamReader = Nothing
            Dim fs_CopyItem As System.IO.FileStream
            Dim sline As String
            Try
                '処理するファイルを開く
                fs_CopyItem = New System.IO.FileStream(fn_Item7, System.IO.FileMode.Open)
                '読み込む
                sreadfile = New System.IO.StreamReader(fs_CopyItem, System.Text.Encoding.GetEncoding("shift_jis"))
            Catch ex As System.IO.IOException
                System.Windows.Forms.MessageBox.Show(fn_Item7 + "　のOpen処理でエラーが発生しました。" & vbNewLine &
                                                     "エラー内容：" + ex.Message & vbNewLine & vbNewLine &
                                                     "エラーの対処を行ってください", "Stack_Item7",
                                                     System.Windows.Forms.MessageBoxButtons.OK,
                                                     System.Windows.Forms.MessageBoxIcon.Error)
                continueflag = "NG"
                Exit Sub
            End Try
            sline = sreadfile.ReadLine()
            Do While Not sline Is Nothing
                cbx_Item7.Items.Add(sline)
                cbx_KeyItem7.Items.Add(sline)
                lbx_Item7.Items.Add(sline)
                sline = sreadfile.ReadLine()
            Loop
            sreadfile.Close()
            sreadfile.Dispose()
        End If
800:
        ' Slot 8 is the last slot. Cbx_KeyItem8 differs from the other slots' names only in letter
        ' case, which Visual Basic ignores, so it refers to the same control as cbx_KeyItem8.
        cbx_Item8.Items.Clear()
        Cbx_KeyItem8.Items.Clear()
        lbx_Item8.Items.Clear()
        '項目内容
        Dim fn_Item8 = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名８_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(fn_Item8) Then
            Dim sreadfile As System.IO.StreamReader = Nothing
            Dim fs_CopyItem As System.IO.FileStream
            Dim sline As String
            Try
                '処理するファイルを開く
                fs_CopyItem = New System.IO.FileStream(fn_Item8, System.IO.FileMode.Open)
                '読み込む
                sreadfile = New System.IO.StreamReader(fs_CopyItem, System.Text.Encoding.GetEncoding("shift_jis"))
            Catch ex As System.IO.IOException
                System.Windows.Forms.MessageBox.Show(fn_Item8 + "　のOpen処理でエラーが発生しました。" & vbNewLine &
                                                     "エラー内容：" + ex.Message & vbNewLine & vbNewLine &
                                                     "エラーの対処を行ってください", "Stack_Item8",
                                                     System.Windows.Forms.MessageBoxButtons.OK,
                                                     System.Windows.Forms.MessageBoxIcon.Error)
                continueflag = "NG"
                Exit Sub
            End Try
            sline = sreadfile.ReadLine()
            Do While Not sline Is Nothing
                cbx_Item8.Items.Add(sline)
                Cbx_KeyItem8.Items.Add(sline)
                lbx_Item8.Items.Add(sline)
                sline = sreadfile.ReadLine()
            Loop
            ' After this close, every slot has been rebuilt from the current kind's files, and
            ' continueflag has not been changed by this call.
            sreadfile.Close()
            sreadfile.Dispose()
        End If
900:
    End Sub
    ''' <summary>
    ''' Runs whenever the selected document kind changes. It does not reload the item lists itself.
    ''' It shows a reminder to save, resets the key-entry controls, calls Show_KeyPreview, and then
    ''' enables Grp_KeyLayout.
    ''' </summary>
    Private Sub cbx_DocKind_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbx_DocKind.SelectedIndexChanged
        InfoMsg1.Text = "設定内容を変更した場合は、[設定内容を保存]ボタンをクリックしてください"
        ' Hiding all the key controls first means none stays visible from the previous kind unless
        ' Show_KeyPreview shows it again.
        Call Erasure_AllKeyItem()
        Call Show_KeyPreview()
        ' The group is enabled only after the preview has been rebuilt, and nothing in this file
        ' disables it again.
        Grp_KeyLayout.Enabled = True
    End Sub
    ''' <summary>
    ''' Hides four controls for each of slots 1 to 8, 32 in all: the key text box, key combo box,
    ''' date picker and the txb_ItemNS box. Only Visible changes. Text, items and dates stay as they
    ''' are, so a control shown again later still holds its old value.
    ''' </summary>
    Public Sub Erasure_AllKeyItem()
        txb_KeyItem1.Visible = False
        cbx_KeyItem1.Visible = False
        dtp_KeyItem1.Visible = False
        txb_Item1S.Visible = False
        txb_KeyItem2.Visible = False
        cbx_KeyItem2.Visible = False
        dtp_KeyItem2.Visible = False
        txb_Item2S.Visible = False
        txb_KeyItem3.Visible = False
        cbx_KeyItem3.Visible = False
        dtp_KeyItem3.Visible = False
        txb_Item3S.Visible = False
        txb_KeyItem4.Visible = False
        cbx_KeyItem4.Visible = False
        dtp_KeyItem4.Visible = False
        txb_Item4S.Visible = False
        txb_KeyItem5.Visible = False
        cbx_KeyItem5.Visible = False
        dtp_KeyItem5.Visible = False
        txb_Item5S.Visible = False
        txb_KeyItem6.Visible = False
        cbx_KeyItem6.Visible = False
        dtp_KeyItem6.Visible = False
        txb_Item6S.Visible = False
        txb_KeyItem7.Visible = False
        cbx_KeyItem7.Visible = False
        dtp_KeyItem7.Visible = False
        txb_Item7S.Visible = False
        txb_KeyItem8.Visible = False
        Cbx_KeyItem8.Visible = False
        dtp_KeyItem8.Visible = False
        txb_Item8S.Visible = False
    End Sub
    ''' <summary>
    ''' Pressing Delete removes the entry equal to the list box's current Text, then rebuilds both
    ''' slot-1 combo boxes from the remaining items so all three lists match again. Items.Remove
    ''' drops only the first equal entry. For example, with A, B, A and the second A selected, the
    ''' first A goes, and the list and both combos become B, A. With nothing selected, Text is
    ''' empty, so nothing is removed unless a blank line was loaded, but the combos are still
    ''' rebuilt.
    ''' </summary>
    Private Sub lbx_Item1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lbx_Item1.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            lbx_Item1.Items.Remove(lbx_Item1.Text)
            ' Rebuilding from scratch, rather than removing the string from each combo separately,
            ' keeps both combos in the list box's order.
            cbx_Item1.Items.Clear()
            cbx_KeyItem1.Items.Clear()
            For Each data As String In lbx_Item1.Items
                cbx_Item1.Items.Add(data)
                cbx_KeyItem1.Items.Add(data)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Slot 2 uses the same Delete handling as slot 1, applied to lbx_Item2 and its two combo
    ''' boxes.
    ''' </summary>
    Private Sub lbx_Item2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lbx_Item2.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            lbx_Item2.Items.Remove(lbx_Item2.Text)
            cbx_Item2.Items.Clear()
            cbx_KeyItem2.Items.Clear()
            For Each data As String In lbx_Item2.Items
                cbx_Item2.Items.Add(data)
                cbx_KeyItem2.Items.Add(data)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Slot 3 uses the same Delete handling: remove the first entry matching Text, then refill both
    ''' combos from the list box.
    ''' </summary>
    Private Sub lbx_Item3_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lbx_Item3.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            lbx_Item3.Items.Remove(lbx_Item3.Text)
            cbx_Item3.Items.Clear()
            cbx_KeyItem3.Items.Clear()
            For Each data As String In lbx_Item3.Items
                cbx_Item3.Items.Add(data)
                cbx_KeyItem3.Items.Add(data)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Slot 4 uses the same Delete handling, with its own list box and combos.
    ''' </summary>
    Private Sub lbx_Item4_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lbx_Item4.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            lbx_Item4.Items.Remove(lbx_Item4.Text)
            cbx_Item4.Items.Clear()
            cbx_KeyItem4.Items.Clear()
            For Each data As String In lbx_Item4.Items
                cbx_Item4.Items.Add(data)
                cbx_KeyItem4.Items.Add(data)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Slot 5 uses the same Delete handling, with its own list box and combos.
    ''' </summary>
    Private Sub lbx_Item5_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lbx_Item5.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            lbx_Item5.Items.Remove(lbx_Item5.Text)
            cbx_Item5.Items.Clear()
            cbx_KeyItem5.Items.Clear()
            For Each data As String In lbx_Item5.Items
                cbx_Item5.Items.Add(data)
                cbx_KeyItem5.Items.Add(data)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Slot 6 uses the same Delete handling, with its own list box and combos.
    ''' </summary>
    Private Sub lbx_Item6_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lbx_Item6.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            lbx_Item6.Items.Remove(lbx_Item6.Text)
            cbx_Item6.Items.Clear()
            cbx_KeyItem6.Items.Clear()
            For Each data As String In lbx_Item6.Items
                cbx_Item6.Items.Add(data)
                cbx_KeyItem6.Items.Add(data)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Slot 7 uses the same Delete handling, with its own list box and combos.
    ''' </summary>
    Private Sub lbx_Item7_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lbx_Item7.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            lbx_Item7.Items.Remove(lbx_Item7.Text)
            cbx_Item7.Items.Clear()
            cbx_KeyItem7.Items.Clear()
            For Each data As String In lbx_Item7.Items
                cbx_Item7.Items.Add(data)
                cbx_KeyItem7.Items.Add(data)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Slot 8 uses the same Delete handling. Cbx_KeyItem8 is the same control that Stack_cbxItem
    ''' fills for this slot.
    ''' </summary>
    Private Sub lbx_Item8_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lbx_Item8.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            lbx_Item8.Items.Remove(lbx_Item8.Text)
            cbx_Item8.Items.Clear()
            Cbx_KeyItem8.Items.Clear()
            For Each data As String In lbx_Item8.Items
                cbx_Item8.Items.Add(data)
                Cbx_KeyItem8.Items.Add(data)
            Next
        End If
    End Sub
End Class
