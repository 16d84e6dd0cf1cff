Imports System.IO

Partial Public Class Frm_crtRegFile
    Inherits System.Windows.Forms.Form

#Region "Show_KeyEdit文書の種類ごとの項目定義で設定されたキー項目に合わせ画面上の表示を組み替える"
    ''' <summary>
    ''' Each of the eight definition lines fills key slots 1 to 8 in file order, and any failure
    ''' sets Continuflag to "NG" for the caller to check.
    ''' </summary>
    Public Sub Show_KeyEdit()
        Dim strfile As String
        Dim TmpList As List(Of String)

        ' The path is built from the chosen document kind, for example
        ' System_Env_Folder\<kind>\項目定義_<kind>.csv.
        strfile = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目定義_" & cbx_DocKind.Text & ".csv"
        If File.Exists(strfile) = False Then
            '文書の種類ごとの項目定義が無ければ初期設定で表示する
            strfile = System_Env_Folder & "\項目定義_初期設定.csv"
            ' Processing carries on with the default file. The message only warns.
            Errmsg1.Text = "項目定義が行われていません"
        End If
        Try
            ' The file is read as Shift_JIS. A missing default file throws here and is handled by
            ' the Catch below.
            TmpList = New List(Of String)(File.ReadAllLines(strfile, System.Text.Encoding.GetEncoding("shift_jis")))
            ' Requiring exactly eight lines keeps the TmpList(0) to TmpList(7) indexes below in
            ' range.
            If TmpList.Count <> 8 Then
                Errmsg1.Text = "項目定義ファイルの件数が8件でないためキー項目を表示できません"
                Continuflag = "NG"
                Exit Sub
            End If
            Call Set_KeyItem(TmpList(0), KeyDsp1, KeyName1, KeyType1, KeyWidth1, lb_KeyItem1, cbx_KeyItem1, txb_KeyItem1, dtp_KeyItem1, txb_Item1S)
            Call Set_KeyItem(TmpList(1), KeyDsp2, KeyName2, KeyType2, KeyWidth2, lb_KeyItem2, cbx_KeyItem2, txb_KeyItem2, dtp_KeyItem2, txb_Item2S)
            Call Set_KeyItem(TmpList(2), KeyDsp3, KeyName3, KeyType3, KeyWidth3, lb_KeyItem3, cbx_KeyItem3, txb_KeyItem3, dtp_KeyItem3, txb_Item3S)
            Call Set_KeyItem(TmpList(3), KeyDsp4, KeyName4, KeyType4, KeyWidth4, lb_KeyItem4, cbx_KeyItem4, txb_KeyItem4, dtp_KeyItem4, txb_Item4S)
            Call Set_KeyItem(TmpList(4), KeyDsp5, KeyName5, KeyType5, KeyWidth5, lb_KeyItem5, cbx_KeyItem5, txb_KeyItem5, dtp_KeyItem5, txb_Item5S)
            Call Set_KeyItem(TmpList(5), KeyDsp6, KeyName6, KeyType6, KeyWidth6, lb_KeyItem6, cbx_KeyItem6, txb_KeyItem6, dtp_KeyItem6, txb_Item6S)
            Call Set_KeyItem(TmpList(6), KeyDsp7, KeyName7, KeyType7, KeyWidth7, lb_KeyItem7, cbx_KeyItem7, txb_KeyItem7, dtp_KeyItem7, txb_Item7S)
            Call Set_KeyItem(TmpList(7), KeyDsp8, KeyName8, KeyType8, KeyWidth8, lb_KeyItem8, Cbx_KeyItem8, txb_KeyItem8, dtp_KeyItem8, txb_Item8S)
            'コンボボックス項目のタイプがリストであれば内容をコンボボックスに格納
            Call Stack_cbxItem()
        Catch ex As Exception
            ' This also catches errors raised inside Set_KeyItem, such as a definition line with
            ' fewer than five comma-separated fields.
            MessageBox.Show("文書の種類ごとのキー項目表示処理でエラーが発生しました。" & Chr(13) & Chr(10) &
                            "エラー内容：" & ex.Message & Chr(13) & Chr(10) &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Show_KeyEdit", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try
    End Sub

    '項目定義の1行（項目名,表示フラグ,キー項目名,タイプ,長さ）をキー項目1件の表示に反映する（KeyItemはキー値の格納用）
    Sub Set_KeyItem(ByVal defline As String, ByRef KeyDsp As Char, ByRef KeyName As String,
                    ByRef KeyType As String, ByRef KeyWidth As String, lb As TextBox, cbx As ComboBox, txb As TextBox, dtp As DateTimePicker, txbS As TextBox)
        ' Field 0 is read past and never used. A line with fewer than five fields throws an index
        ' error that Show_KeyEdit reports.
        Dim Tmpary() As String = defline.Split(",")
        ' Only the first character of the display-flag field is kept.
        KeyDsp = CChar(Tmpary(1))
        KeyName = Tmpary(2)
        KeyType = Tmpary(3)
        KeyWidth = Tmpary(4)
        lb.Text = KeyName
        ' Only lengths 1 to 15 resize the box, and anything else keeps the designer width. For
        ' example, length 5 gives (5-1)*14+20 = 76 px and a 90 px combobox. A non-numeric length
        ' gives Val 0 and is skipped.
        If Val(KeyWidth) > 0 And Val(KeyWidth) < 16 Then
            txb.Width = (Val(KeyWidth) - 1) * 14 + 20      'キーボックスの幅を文字数に合わせる
            cbx.Width = txb.Width + 14
        End If
        '表示フラグが0の項目は非表示のまま（AllKeyItem_Hideで全て非表示済）
        If CStr(KeyDsp) = "0" Then
            ' The width has already been applied, but the label and input controls stay hidden.
            Exit Sub
        End If
        lb.Visible = True
        ' L shows the combobox, T shows text with IME on and left alignment, N shows text with IME
        ' off and right alignment, and D shows the date picker together with txbS. Any other type
        ' shows only the label.
        Select Case KeyType
            Case "L"
                cbx.Visible = True
            Case "T", "N"
                txb.Visible = True
                txb.ImeMode = If(KeyType = "T", Windows.Forms.ImeMode.On, Windows.Forms.ImeMode.Off)
                txb.TextAlign = If(KeyType = "T", HorizontalAlignment.Left, HorizontalAlignment.Right)
            Case "D"
                dtp.Visible = True
                txbS.Visible = True
        End Select
    End Sub
#End Region

    '文書のパスを検索用データベースの形式（StorageRootPathからの相対パス、区切りは\）にする
    Function RegPath(ByVal DocPath As String) As String
        ' Every occurrence of the root prefix is removed, and the match is case-sensitive. For
        ' example, root "C:/Docs" and "C:/Docs/a/b.pdf" give "a\b.pdf". A path outside the root
        ' only has its separators changed.
        Return DocPath.Replace("/", "\").Replace(StorageRootPath.Replace("/", "\") & "\", "")
    End Function

End Class
