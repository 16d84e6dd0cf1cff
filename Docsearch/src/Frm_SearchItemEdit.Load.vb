' Edits the search item layout for each document kind. On load it reads the common folder paths,
' fills the document-kind box from a CSV in the env folder and keeps the key layout group
' disabled. ProcessDialogKey intercepts Enter, and once a kind is typed it enables the group and
' passes control to Add_cbxItems, which acts on the focused control. Add_cbxItems adds new kinds,
' adds choices for items 1 to 8 to three parallel lists, copies item names to labels and moves
' focus from name to chr to the next name. Delete in the kind box removes the kind and its folder,
' and Delete in an item box removes the selected choice from its three lists. Get_SystemCommon
' must set System_Env_Folder before Stack_DocKind or a kind deletion uses it.
Imports Docsearch.Master
Partial Public Class Frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    ''Docsearchフォームロード時のコード----------------------------------------------------------------------
    Private Sub frm_SearchItemEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Messages are reset before the common settings are read, so the hint text is in place
        ' even if loading stops early.
        Call clear_MsgText()
        Call Get_SystemCommon() '-- 共通情報の取得

        '共通情報の取得が正常にできた場合のみスタートする
        If continueflag <> "NG" Then
            Call Stack_DocKind() '文書の種類をコンボボックスへスタック
            ' The key layout group starts disabled and is enabled only by Enter with a document
            ' kind typed, so items cannot be edited before a kind exists.
            Me.Grp_KeyLayout.Enabled = False
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Only lb_DocKindMsg gets text; the other three message labels are emptied.
    ''' </summary>
    Public Sub clear_MsgText()
        Me.lb_DocKindMsg.Text = "入力を確定するにはEnterキーを押下します"
        Me.SavedMsg2.Text = ""
        Me.ErrMsg1.Text = ""
        Me.InfoMsg1.Text = ""
    End Sub
    Public Sub Get_SystemCommon()
        ' Common fills sysini, sysenv and syslog from the path in SysComPath, and the three folder
        ' fields below are copied from them, so this call must come first.
        syscommon.Common(SysComPath) '-- 共通情報の取得
        System_Ini_Folder = syscommon.sysini '---iniフォルダ
        System_Env_Folder = syscommon.sysenv '---envフォルダ
        System_Log_Folder = syscommon.syslog '---Logフォルダ
        continueflag = "OK"
    End Sub
    Public Sub Stack_DocKind()
        Me.cbx_DocKind.Items.Clear()
        ' A new list is made on each call, so reloading does not append to the previous contents.
        DocKindlist = New List(Of String)
        ' The list file sits directly in the env folder, whose path is taken from
        ' Get_SystemCommon.
        DocKindfile = System_Env_Folder & "\文書の種類.csv"
        Try
            ' If reading the CSV fails, the error is shown in a message box and the box stays
            ' empty, because Items was cleared above and this loop never runs.
            Call Master.StackDBlist(DocKindfile, DocKindlist)
            For Each sb As String In DocKindlist
                Me.cbx_DocKind.Items.Add(sb)
            Next
        Catch ex As Exception
            MessageBox.Show("文書の種類を読み込めませんでした" & vbCrLf & vbCrLf & ex.Message, "読込エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    '　戻る　ボタン　押下時のコード
    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        ' Leaving does not save anything: No keeps the form open, while Yes disposes it and drops
        ' any unsaved edits.
        Dim result As DialogResult = MessageBox.Show("設定内容を変更した場合は、「設定内容を保存」をクリックしないと反映されません" & vbCrLf & vbCrLf & "設定内容を保存しましたか？", "保存の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If result = Windows.Forms.DialogResult.No Then
            Exit Sub
        Else
            Me.Dispose()
        End If
    End Sub
    '　戻る　ボタン　マウス操作時のコード
    Private Sub btn_Rtn_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_Rtn.MouseMove
        ' Two buttons share one spot, the plain btn_Rtn and the hover btn_Rtn_m. Moving onto the
        ' plain one swaps in the hover one, and the hover one's MouseLeave swaps back, so the
        ' click handler sits on btn_Rtn_m, the button under the pointer.
        Me.btn_Rtn.Visible = False
        Me.btn_Rtn_m.Visible = True
    End Sub
    Private Sub btn_Rtn_m_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Rtn_m.MouseLeave
        Me.btn_Rtn.Visible = True
        Me.btn_Rtn_m.Visible = False
    End Sub
    ''登録　ボタン　マウス操作時の動作
    Private Sub btn_Set2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_Set2.MouseMove
        ' This is the same swap for the register button; btn_Set2_e stays hidden in both states.
        Me.btn_Set2.Visible = False
        Me.btn_Set2_m.Visible = True
        Me.btn_Set2_e.Visible = False
    End Sub
    Private Sub btn_Set2_m_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Set2_m.MouseLeave
        Me.btn_Set2.Visible = True
        Me.btn_Set2_m.Visible = False
        Me.btn_Set2_e.Visible = False
    End Sub
    'ENTERキーが押下されたとき、動作する
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' Enter never reaches the base handler and is not passed on to the focused control
        ' (Mono ではコンボボックスに渡すと文書の種類の選択が外れる). Nothing is added or moved until a
        ' document kind is typed, so Enter in the item fields does nothing while cbx_DocKind is empty.
        Select Case keyData
            Case Keys.Enter
                If cbx_DocKind.Text <> "" Then
                    '文書の種類が入力された状態であれば、すべてのグループボックスを入力可能とする
                    Me.Grp_KeyLayout.Enabled = True
                    ' The group is enabled on every such Enter before Add_cbxItems runs, whatever
                    ' control has focus.
                    Call Add_cbxItems()
                End If
            Case Else
                Return MyBase.ProcessDialogKey(keyData)

        End Select
        ' Returning True marks Enter as handled, so the key goes no further.
        Return True

    End Function
    Public Sub Add_cbxItems()
        Dim addString As String
        ' Dispatch is by the Name of ActiveControl. A control whose name matches no Case, such as
        ' txb_chr8, makes Enter do nothing beyond enabling the group.
        Dim tgtControl As String = ActiveControl.Name
        Select Case tgtControl
            ''文書の種類
            Case "cbx_Storage"
            ' cbx_Storage has an empty Case, so Enter there adds nothing.
            Case "cbx_DocKind"
                ''文書の種類を追加    
                If cbx_DocKind.Text = "" Then
                    Exit Sub
                ElseIf cbx_DocKind.FindStringExact(cbx_DocKind.Text) <> -1 Then
                    Exit Sub
                Else
                    ' The typed kind is kept in addString. Text is emptied, focus moves to item
                    ' 1's name box, and the kind is written back so the box still shows it as the
                    ' current kind. The new kind is only added to the box's Items here; nothing is
                    ' written to the CSV.
                    addString = cbx_DocKind.Text
                    cbx_DocKind.Items.Add(cbx_DocKind.Text)
                    cbx_DocKind.Text = ""
                    '追加動作を終えたあとは、入力する順番に従って、一番上にある項目1の入力欄テキストへカーソルを移動する
                    txb_ItemName1.Focus()
                    cbx_DocKind.Text = addString
                    Exit Sub
                End If
                ''ステップ1
            Case "cbx_Item1"
                If cbx_Item1.Text = "" Then
                    Exit Sub
                Else
                    ' Each item's text goes into cbx_ItemN, cbx_KeyItemN and lbx_ItemN, keeping
                    ' the three lists parallel for the Delete handlers. There is no duplicate
                    ' check, so entering "A" twice leaves two "A" entries in each list. Text is
                    ' then cleared and focus stays, so several choices can be typed one after
                    ' another.
                    cbx_Item1.Items.Add(cbx_Item1.Text)
                    cbx_KeyItem1.Items.Add(Me.cbx_Item1.Text)
                    lbx_Item1.Items.Add(Me.cbx_Item1.Text)
                    cbx_Item1.Text = ""
                    Exit Sub
                End If
                ''ステップ2
            Case "cbx_Item2"
                If cbx_Item2.Text = "" Then
                    Exit Sub
                Else
                    cbx_Item2.Items.Add(cbx_Item2.Text)
                    cbx_KeyItem2.Items.Add(Me.cbx_Item2.Text)
                    lbx_Item2.Items.Add(Me.cbx_Item2.Text)
                    cbx_Item2.Text = ""
                    Exit Sub
                End If
                ''ステップ3
            Case "cbx_Item3"
                If cbx_Item3.Text = "" Then
                    Exit Sub
                Else
                    cbx_Item3.Items.Add(cbx_Item3.Text)
                    cbx_KeyItem3.Items.Add(Me.cbx_Item3.Text)
                    lbx_Item3.Items.Add(Me.cbx_Item3.Text)
                    cbx_Item3.Text = ""
                    Exit Sub
                End If
                ''ステップ4
            Case "cbx_Item4"
                If cbx_Item4.Text = "" Then
                    Exit Sub
                Else
                    cbx_Item4.Items.Add(cbx_Item4.Text)
                    cbx_KeyItem4.Items.Add(Me.cbx_Item4.Text)
                    lbx_Item4.Items.Add(Me.cbx_Item4.Text)
                    cbx_Item4.Text = ""
                    Exit Sub
                End If
                ''ステップ5
            Case "cbx_Item5"
                If cbx_Item5.Text = "" Then
                    Exit Sub
                Else
                    cbx_Item5.Items.Add(cbx_Item5.Text)
                    cbx_KeyItem5.Items.Add(Me.cbx_Item5.Text)
                    lbx_Item5.Items.Add(Me.cbx_Item5.Text)
                    cbx_Item5.Text = ""
                    Exit Sub
                End If
                ''ステップ6
            Case "cbx_Item6"
                If cbx_Item6.Text = "" Then
                    Exit Sub
                Else
                    cbx_Item6.Items.Add(cbx_Item6.Text)
                    cbx_KeyItem6.Items.Add(Me.cbx_Item6.Text)
                    lbx_Item6.Items.Add(Me.cbx_Item6.Text)
                    cbx_Item6.Text = ""
                    Exit Sub
                End If
                ''ステップ7
            Case "cbx_Item7"
                If cbx_Item7.Text = "" Then
                    Exit Sub
                Else
                    cbx_Item7.Items.Add(cbx_Item7.Text)
                    cbx_KeyItem7.Items.Add(Me.cbx_Item7.Text)
                    lbx_Item7.Items.Add(Me.cbx_Item7.Text)
                    cbx_Item7.Text = ""
                    Exit Sub
                End If
                ''ステップ8
            Case "cbx_Item8"
                If cbx_Item8.Text = "" Then
                    Exit Sub
                Else
                    cbx_Item8.Items.Add(cbx_Item8.Text)
                    ' Cbx_KeyItem8 names the same control as cbx_KeyItem8, because VB names are
                    ' not case-sensitive.
                    Cbx_KeyItem8.Items.Add(Me.cbx_Item8.Text)
                    lbx_Item8.Items.Add(Me.cbx_Item8.Text)
                    cbx_Item8.Text = ""
                    Exit Sub
                End If

            Case "txb_ItemName1"
                ' The item name is copied to two labels; empty text is copied too and blanks both.
                lb_ItemName1.Text = Me.txb_ItemName1.Text
                lb_KeyItem1.Text = Me.txb_ItemName1.Text
                '追加動作を終えたあとは、入力する順番に従って、txb_chr1へカーソルを移動する
                txb_chr1.Focus()
                Exit Sub

            Case "txb_ItemName2"
                lb_ItemName2.Text = Me.txb_ItemName2.Text
                lb_KeyItem2.Text = Me.txb_ItemName2.Text
                '追加動作を終えたあとは、入力する順番に従って、txb_chr2へカーソルを移動する
                txb_chr2.Focus()
                Exit Sub

            Case "txb_ItemName3"
                lb_ItemName3.Text = Me.txb_ItemName3.Text
                lb_KeyItem3.Text = Me.txb_ItemName3.Text
                '追加動作を終えたあとは、入力する順番に従って、txb_chr3へカーソルを移動する
                txb_chr3.Focus()
                Exit Sub

            Case "txb_ItemName4"
                lb_ItemName4.Text = Me.txb_ItemName4.Text
                lb_KeyItem4.Text = Me.txb_ItemName4.Text
                '追加動作を終えたあとは、入力する順番に従って、txb_chr4へカーソルを移動する
                txb_chr4.Focus()
                Exit Sub

            Case "txb_ItemName5"
                lb_ItemName5.Text = Me.txb_ItemName5.Text
                lb_KeyItem5.Text = Me.txb_ItemName5.Text
                '追加動作を終えたあとは、入力する順番に従って、txb_chr5へカーソルを移動する
                txb_chr5.Focus()
                Exit Sub

            Case "txb_ItemName6"
                lb_ItemName6.Text = Me.txb_ItemName6.Text
                lb_KeyItem6.Text = Me.txb_ItemName6.Text
                '追加動作を終えたあとは、入力する順番に従って、txb_chr6へカーソルを移動する
                txb_chr6.Focus()
                Exit Sub

            Case "txb_ItemName7"
                lb_ItemName7.Text = Me.txb_ItemName7.Text
                lb_KeyItem7.Text = Me.txb_ItemName7.Text
                '追加動作を終えたあとは、入力する順番に従って、txb_chr7へカーソルを移動する
                txb_chr7.Focus()
                Exit Sub

            Case "txb_ItemName8"
                lb_ItemName8.Text = Me.txb_ItemName8.Text
                lb_KeyItem8.Text = Me.txb_ItemName8.Text
                '追加動作を終えたあとは、入力する順番に従って、txb_chr8へカーソルを移動する
                txb_chr8.Focus()
                Exit Sub

            ' Enter in a chr box only moves focus to the next item's name box. The order runs
            ' name1, chr1, name2 and so on up to chr8, where it stops.
            Case "txb_chr1"
                '追加動作を終えたあとは、入力する順番に従って、次の項目のtxb_ItemName2へカーソルを移動する
                txb_ItemName2.Focus()
                Exit Sub
            Case "txb_chr2"
                '追加動作を終えたあとは、入力する順番に従って、次の項目のtxb_ItemName3へカーソルを移動する
                txb_ItemName3.Focus()
                Exit Sub
            Case "txb_chr3"
                '追加動作を終えたあとは、入力する順番に従って、次の項目のtxb_ItemName4へカーソルを移動する
                txb_ItemName4.Focus()
                Exit Sub
            Case "txb_chr4"
                '追加動作を終えたあとは、入力する順番に従って、次の項目のtxb_ItemName5へカーソルを移動する
                txb_ItemName5.Focus()
                Exit Sub
            Case "txb_chr5"
                '追加動作を終えたあとは、入力する順番に従って、次の項目のtxb_ItemName6へカーソルを移動する
                txb_ItemName6.Focus()
                Exit Sub
            Case "txb_chr6"
                '追加動作を終えたあとは、入力する順番に従って、次の項目のtxb_ItemName7へカーソルを移動する
                txb_ItemName7.Focus()
                Exit Sub
            Case "txb_chr7"
                '追加動作を終えたあとは、入力する順番に従って、次の項目のtxb_ItemName8へカーソルを移動する
                txb_ItemName8.Focus()
                Exit Sub
        End Select
    End Sub

    Private Sub cbx_DocKind_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_DocKind.KeyDown
        ' Any key pressed in the kind box clears ErrMsg1.
        ErrMsg1.Text = ""
        ' Any exception, such as a missing folder, is caught and ignored with no message shown.
        Try
            If e.KeyCode = Keys.Delete Then
                ' With text typed, deletion goes ahead only on Yes. With empty text, no question
                ' is asked and the folder step below is skipped.
                If cbx_DocKind.Text <> "" AndAlso MessageBox.Show("「" & cbx_DocKind.Text & "」を削除しますか？" & vbCrLf & "フォルダ内のファイルもすべて削除されます", "削除の確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.Yes Then Exit Sub
                Dim DelKind As String = cbx_DocKind.Text    'Mono では選択中の項目を除くと Text も空になる
                ' Remove takes the first match and does nothing if the text is not an item. It
                ' runs before the folder is deleted, so the entry leaves the box even if the
                ' delete then fails.
                cbx_DocKind.Items.Remove(DelKind)
                If DelKind <> "" Then
                    ' Deletes the subfolder named after the kind, with everything under it. For
                    ' example, the kind "Invoice" removes System_Env_Folder\Invoice recursively.
                    Call System.IO.Directory.Delete(System_Env_Folder & "\" & DelKind, True)
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cbx_Item1_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_Item1.KeyDown
        ' Removes the choice selected in this box, not the text typed in the box. With
        ' duplicates, one press removes one copy.
        If e.KeyCode = Keys.Delete AndAlso cbx_Item1.SelectedItem IsNot Nothing Then
            ' DeleteString is a field, not a local, so it keeps the last removed value after the
            ' handler ends.
            DeleteString = Me.cbx_Item1.SelectedItem
            cbx_Item1.Items.Remove(DeleteString)
            cbx_KeyItem1.Items.Remove(DeleteString)
            lbx_Item1.Items.Remove(DeleteString)
        End If
    End Sub
    Private Sub cbx_Item2_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_Item2.KeyDown
        If e.KeyCode = Keys.Delete AndAlso cbx_Item2.SelectedItem IsNot Nothing Then
            ' Items 2 to 8 repeat the item 1 steps on their own three lists.
            DeleteString = Me.cbx_Item2.SelectedItem
            cbx_Item2.Items.Remove(DeleteString)
            cbx_KeyItem2.Items.Remove(DeleteString)
            lbx_Item2.Items.Remove(DeleteString)
        End If

    End Sub
    Private Sub cbx_Item3_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_Item3.KeyDown
        If e.KeyCode = Keys.Delete AndAlso cbx_Item3.SelectedItem IsNot Nothing Then
            DeleteString = Me.cbx_Item3.SelectedItem
            cbx_Item3.Items.Remove(DeleteString)
            cbx_KeyItem3.Items.Remove(DeleteString)
            lbx_Item3.Items.Remove(DeleteString)
        End If
    End Sub
    Private Sub cbx_Item4_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_Item4.KeyDown
        If e.KeyCode = Keys.Delete AndAlso cbx_Item4.SelectedItem IsNot Nothing Then
            DeleteString = Me.cbx_Item4.SelectedItem
            cbx_Item4.Items.Remove(DeleteString)
            cbx_KeyItem4.Items.Remove(DeleteString)
            lbx_Item4.Items.Remove(DeleteString)
        End If
    End Sub
    Private Sub cbx_Item5_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_Item5.KeyDown
        If e.KeyCode = Keys.Delete AndAlso cbx_Item5.SelectedItem IsNot Nothing Then
            DeleteString = Me.cbx_Item5.SelectedItem
            cbx_Item5.Items.Remove(DeleteString)
            cbx_KeyItem5.Items.Remove(DeleteString)
            lbx_Item5.Items.Remove(DeleteString)
        End If

    End Sub
    Private Sub cbx_Item6_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_Item6.KeyDown
        If e.KeyCode = Keys.Delete AndAlso cbx_Item6.SelectedItem IsNot Nothing Then
            DeleteString = Me.cbx_Item6.SelectedItem
            cbx_Item6.Items.Remove(DeleteString)
            cbx_KeyItem6.Items.Remove(DeleteString)
            lbx_Item6.Items.Remove(DeleteString)
        End If

    End Sub
    Private Sub cbx_Item7_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_Item7.KeyDown
        If e.KeyCode = Keys.Delete AndAlso cbx_Item7.SelectedItem IsNot Nothing Then
            DeleteString = Me.cbx_Item7.SelectedItem
            cbx_Item7.Items.Remove(DeleteString)
            cbx_KeyItem7.Items.Remove(DeleteString)
            lbx_Item7.Items.Remove(DeleteString)
        End If

    End Sub
    Private Sub cbx_Item8_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_Item8.KeyDown
        If e.KeyCode = Keys.Delete AndAlso cbx_Item8.SelectedItem IsNot Nothing Then
            DeleteString = Me.cbx_Item8.SelectedItem
            cbx_Item8.Items.Remove(DeleteString)
            Cbx_KeyItem8.Items.Remove(DeleteString)
            lbx_Item8.Items.Remove(DeleteString)
        End If

    End Sub
    Private Sub rbt_dspon1_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon1.CheckedChanged
        ' Checked is not tested, so this runs the same when rbt_dspon1 turns off as when it turns
        ' on.
        Me.txb_ItemName1.Enabled = True
        Me.txb_chr1.Enabled = True
        Me.lb_KeyItem1.Visible = True
        Me.txb_KeyItem1.Visible = True
    End Sub

    Private Sub rbt_dspoff1_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff1.CheckedChanged
        Me.txb_ItemName1.Enabled = False
        Me.txb_chr1.Enabled = False
        Me.lb_KeyItem1.Visible = False
        Me.txb_KeyItem1.Visible = False
        ' txb_Item1S is hidden here, but rbt_dspon1's handler does not make it visible again.
        Me.txb_Item1S.Visible = False
    End Sub


End Class
