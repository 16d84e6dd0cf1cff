Imports System.IO

Partial Public Class Frm_DocReg
    Inherits System.Windows.Forms.Form

#Region "Show_KeyEdit文書の種類ごとの項目定義で設定されたキー項目に合わせ画面上の表示を組み替える"
    ''' <summary>
    ''' Rebuilds the eight key item rows for the kind in cbx_DocKind, handing definition line N to
    ''' Set_KeyItem for slot N. Any failure sets Continuflag to "NG"; the KeyTypeN values set here
    ''' decide which control Put_ScanDocReg reads for each key.
    ''' </summary>
    Public Sub Show_KeyEdit()
        Dim strfile As String
        Dim TmpList As List(Of String)

        ' For kind A the path is System_Env_Folder\A\項目定義_A.csv.
        strfile = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目定義_" & cbx_DocKind.Text & ".csv"
        If File.Exists(strfile) = False Then
            '文書の種類ごとの項目定義が無ければ初期設定で表示する
            strfile = System_Env_Folder & "\項目定義_初期設定.csv"
            ' The message stays even when the default file loads; if that file is also missing,
            ' the Catch below reports it.
            Errmsg1.Text = "項目定義が行われていません"
        End If
        Try
            TmpList = New List(Of String)(File.ReadAllLines(strfile, System.Text.Encoding.GetEncoding("shift_jis")))
            ' A blank line inside the file counts as a line; seven or nine lines stop here before
            ' any slot changes.
            If TmpList.Count <> 8 Then
                Errmsg1.Text = "項目定義ファイルの件数が8件でないためキー項目を表示できません"
                Continuflag = "NG"
                Exit Sub
            End If
            ' The full-width digit is used only to name the list file for L type items; the ByRef
            ' fields receive the parsed definition.
            Call Set_KeyItem(TmpList(0), "１", KeyItem1, KeyDsp1, KeyName1, KeyType1, KeyWidth1, lb_KeyItem1, cbx_KeyItem1, txb_KeyItem1, dtp_KeyItem1, txb_Item1S)
            Call Set_KeyItem(TmpList(1), "２", KeyItem2, KeyDsp2, KeyName2, KeyType2, KeyWidth2, lb_KeyItem2, cbx_KeyItem2, txb_KeyItem2, dtp_KeyItem2, txb_Item2S)
            Call Set_KeyItem(TmpList(2), "３", KeyItem3, KeyDsp3, KeyName3, KeyType3, KeyWidth3, lb_KeyItem3, cbx_KeyItem3, txb_KeyItem3, dtp_KeyItem3, txb_Item3S)
            Call Set_KeyItem(TmpList(3), "４", KeyItem4, KeyDsp4, KeyName4, KeyType4, KeyWidth4, lb_KeyItem4, cbx_KeyItem4, txb_KeyItem4, dtp_KeyItem4, txb_Item4S)
            Call Set_KeyItem(TmpList(4), "５", KeyItem5, KeyDsp5, KeyName5, KeyType5, KeyWidth5, lb_KeyItem5, cbx_KeyItem5, txb_KeyItem5, dtp_KeyItem5, txb_Item5S)
            Call Set_KeyItem(TmpList(5), "６", KeyItem6, KeyDsp6, KeyName6, KeyType6, KeyWidth6, lb_KeyItem6, cbx_KeyItem6, txb_KeyItem6, dtp_KeyItem6, txb_Item6S)
            Call Set_KeyItem(TmpList(6), "７", KeyItem7, KeyDsp7, KeyName7, KeyType7, KeyWidth7, lb_KeyItem7, cbx_KeyItem7, txb_KeyItem7, dtp_KeyItem7, txb_Item7S)
            Call Set_KeyItem(TmpList(7), "８", KeyItem8, KeyDsp8, KeyName8, KeyType8, KeyWidth8, lb_KeyItem8, Cbx_KeyItem8, txb_KeyItem8, dtp_KeyItem8, txb_Item8S)
        Catch ex As Exception
            ' Also reached when a line has fewer than five fields; slots handled before the bad
            ' line keep their new settings.
            MessageBox.Show("文書の種類ごとのキー項目表示処理でエラーが発生しました。" & Chr(13) & Chr(10) &
                            "エラー内容：" & ex.Message & Chr(13) & Chr(10) &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Show_KeyEdit", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try
    End Sub

    '項目定義の1行（項目名,表示フラグ,キー項目名,タイプ,長さ）をキー項目1件の表示に反映する
    Sub Set_KeyItem(ByVal defline As String, ByVal no As String, ByRef KeyItem As String, ByRef KeyDsp As Char, ByRef KeyName As String,
                    ByRef KeyType As String, ByRef KeyWidth As String, lb As TextBox, cbx As ComboBox, txb As TextBox, dtp As DateTimePicker, txbS As TextBox)
        ' Split has no quoting, so fewer than five fields throws IndexOutOfRangeException and
        ' fields past the fifth are ignored.
        Dim Tmpary() As String = defline.Split(",")
        Dim Paramlist As New List(Of String)
        KeyItem = Tmpary(0)
        ' CChar keeps only the first character, so a flag of "01" counts as 0 and hides the item.
        KeyDsp = CChar(Tmpary(1))
        KeyName = Tmpary(2)
        KeyType = Tmpary(3)
        KeyWidth = Tmpary(4)
        lb.Text = KeyName
        ' Val gives 0 for non-numeric text. Width 10 gives (10 - 1) * 14 + 20 = 146 pixels and a
        ' combo of 160; other widths keep the current sizes.
        If Val(KeyWidth) > 0 And Val(KeyWidth) < 16 Then
            txb.Width = (Val(KeyWidth) - 1) * 14 + 20      'キーボックスの幅を文字数に合わせる
            cbx.Width = txb.Width + 14
        End If
        '表示フラグが0の項目は非表示のまま（AllKeyItem_Hideで全て非表示済）
        If CStr(KeyDsp) = "0" Then
            ' Label text and widths are already set here, so a hidden item still carries its
            ' definition name and width.
            Exit Sub
        End If
        lb.Visible = True
        ' A type other than L, T, N or D shows only the label, and Put_ScanDocReg then registers
        ' an empty value for it.
        Select Case KeyType
            Case "L"
                cbx.Visible = True
                ' Clearing first keeps a repeated call from duplicating entries; Paramlist is
                ' local, so each slot gets only its own list.
                cbx.Items.Clear()
                ' Slot 3 of kind A reads System_Env_Folder\A\項目名３_A.csv.
                Master.StackDBlist(System_Env_Folder & "\" & cbx_DocKind.Text & "\項目名" & no & "_" & cbx_DocKind.Text & ".csv", Paramlist)
                cbx.Items.AddRange(Paramlist.ToArray())
            Case "T", "N"
                txb.Visible = True
                ' T turns the IME on and aligns left, N turns it off and aligns right; both
                ' register the text box value.
                txb.ImeMode = If(KeyType = "T", Windows.Forms.ImeMode.On, Windows.Forms.ImeMode.Off)
                txb.TextAlign = If(KeyType = "T", HorizontalAlignment.Left, HorizontalAlignment.Right)
            Case "D"
                dtp.Visible = True
                ' The text box, not the picker, holds the value Put_ScanDocReg registers for a D
                ' item.
                txbS.Visible = True
        End Select
    End Sub
#End Region

    Private Sub btn_exec_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_exec.MouseMove
        ' btn_exec only shows after a file is chosen, so this swap and the clickable btn_exec_m
        ' are reachable only then.
        btn_exec.Visible = False
        btn_exec_m.Visible = True
        btn_exec_e.Visible = False
    End Sub

    Private Sub btn_exec_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_exec_m.MouseLeave
        ' Restores btn_exec, not btn_exec_e; btn_exec_e comes back through initialProc,
        ' field_Clear or a successful registration.
        btn_exec.Visible = True
        btn_exec_m.Visible = False
        btn_exec_e.Visible = False
    End Sub

    Private Sub btn_exec_m_Click(sender As Object, e As EventArgs) Handles btn_exec_m.Click
        ' Failure paths in Put_ScanDocReg return without touching the buttons, so btn_exec_m stays
        ' visible and no balloon or search button follows.
        Call Put_ScanDocReg()
        '登録が完了するとbtn_exec_eに戻る
        If btn_exec_e.Visible = True Then
            ' ScanPop is read from SystemCtl.ini during load; any value other than "1" skips the
            ' balloon.
            If ScanPop = "1" Then
                Call ShowScanBalloon()
            End If
            '登録した文書を検索画面で確認できるようにする
            btn_Docsearch.Enabled = True
            btn_Docsearch.Visible = True
        End If
    End Sub

    Private Sub btn_Docsearch_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Docsearch.MouseMove
        ' Same hover swap as the other image buttons; the _m copy carries the click that opens the
        ' search form.
        btn_Docsearch.Visible = False
        btn_Docsearch_m.Visible = True
    End Sub

    Private Sub btn_Docsearch_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Docsearch_m.MouseLeave
        btn_Docsearch.Visible = True
        btn_Docsearch_m.Visible = False
    End Sub

    Private Sub btn_crtRegFile_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_crtRegFile.MouseMove
        btn_crtRegFile.Visible = False
        btn_crtRegFile_m.Visible = True
    End Sub

    Private Sub btn_crtRegFile_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_crtRegFile_m.MouseLeave
        btn_crtRegFile.Visible = True
        btn_crtRegFile_m.Visible = False
    End Sub

    Private Sub btn_crtRegFile_m_Click(sender As Object, e As EventArgs) Handles btn_crtRegFile_m.Click
        '既存文書からの登録
        Frm_crtRegFile.ShowDialog()
    End Sub

    Private Sub dtp_KeyItem1_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem1.DropDown
        ' The date text box is hidden only while the calendar is open and comes back on CloseUp.
        txb_Item1S.Visible = False
    End Sub

    Private Sub dtp_KeyItem1_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem1.CloseUp
        txb_Item1S.Visible = True
        ' Value.Date has a zero time, so the implicit conversion writes only the date, in the
        ' current culture's format, even when the calendar closes without a pick.
        txb_Item1S.Text = dtp_KeyItem1.Value.Date
    End Sub

    Private Sub dtp_KeyItem2_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem2.DropDown
        ' Slots 2 to 8 repeat this pair with their own picker and text box.
        txb_Item2S.Visible = False
    End Sub

    Private Sub dtp_KeyItem2_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem2.CloseUp
        txb_Item2S.Visible = True
        txb_Item2S.Text = dtp_KeyItem2.Value.Date
    End Sub

    Private Sub dtp_KeyItem3_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem3.DropDown
        txb_Item3S.Visible = False
    End Sub

    Private Sub dtp_KeyItem3_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem3.CloseUp
        txb_Item3S.Visible = True
        txb_Item3S.Text = dtp_KeyItem3.Value.Date
    End Sub

    Private Sub dtp_KeyItem4_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem4.DropDown
        txb_Item4S.Visible = False
    End Sub

    Private Sub dtp_KeyItem4_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem4.CloseUp
        txb_Item4S.Visible = True
        txb_Item4S.Text = dtp_KeyItem4.Value.Date
    End Sub

    Private Sub dtp_KeyItem5_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem5.DropDown
        txb_Item5S.Visible = False
    End Sub

    Private Sub dtp_KeyItem5_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem5.CloseUp
        txb_Item5S.Visible = True
        txb_Item5S.Text = dtp_KeyItem5.Value.Date
    End Sub

    Private Sub dtp_KeyItem6_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem6.DropDown
        txb_Item6S.Visible = False
    End Sub

    Private Sub dtp_KeyItem6_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem6.CloseUp
        txb_Item6S.Visible = True
        txb_Item6S.Text = dtp_KeyItem6.Value.Date
    End Sub

    Private Sub dtp_KeyItem7_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem7.DropDown
        txb_Item7S.Visible = False
    End Sub

    Private Sub dtp_KeyItem7_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem7.CloseUp
        txb_Item7S.Visible = True
        txb_Item7S.Text = dtp_KeyItem7.Value.Date
    End Sub

    Private Sub dtp_KeyItem8_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem8.DropDown
        txb_Item8S.Visible = False
    End Sub

    Private Sub dtp_KeyItem8_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem8.CloseUp
        ' Typing into the text box is the other way a date reaches it.
        txb_Item8S.Visible = True
        txb_Item8S.Text = dtp_KeyItem8.Value.Date
    End Sub

End Class
