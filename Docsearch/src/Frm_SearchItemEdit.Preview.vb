' Loads the item-definition CSV for the document kind chosen in cbx_DocKind and shows its eight
' rows on the edit form as a preview. Show_KeyPreview first calls Stack_cbxItem, then builds the
' path from System_Env_Folder and the kind name and reads the file line by line as Shift_JIS into
' a list. Only a file of exactly eight lines goes further. Each line is split on commas into the
' numbered KeyDsp, KeyName, KeyType, KeyWidth, IndexItem and ContentItem variables declared
' outside this method. Those values then set each item's name, width, display radio buttons and
' which input control it shows. Open failures other than a missing file set continueflag to "NG"
' for the caller, while a missing file or a wrong row count leaves the key controls as they were.
Imports System.IO

Partial Public Class Frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the preview from the definition file each time it is called. Stack_cbxItem is
    ''' called before the kind check, so it runs even when no document kind is selected and nothing
    ''' else happens.
    ''' </summary>
    Sub Show_KeyPreview()

        'キーワード項目プレビュー

        '項目セットコンボボックス
        Stack_cbxItem()
        ' An empty kind name would produce a path with an empty folder and an empty file suffix,
        ' so the whole load is skipped instead.
        If cbx_DocKind.Text <> "" Then
            ' The path is the folder, then the kind, then a file named after the kind: with
            ' System_Env_Folder "C:\env" and kind "A", pass becomes "C:\env\A\項目定義_A.csv".
            Dim pass As String
            'パスの指定
            pass = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目定義_" & cbx_DocKind.Text & ".csv"

            '項目定義ファイルの存在チェック
            If File.Exists(pass) Then
                ' 項目定義ファイル名をlb_DocKindMsgに表示
                lb_DocKindMsg.Text = "項目定義ファイルの内容：" & pass
            Else
                ' When the kind has no definition file, the method stops here. The
                ' default-definition path built on this line is not opened in this method, and no
                ' Key variable or control is changed; only lb_DocKindMsg tells the user that a new
                ' definition will be set.
                pass = System_Env_Folder & "\項目定義_初期設定.csv"
                lb_DocKindMsg.Text = "新規に項目定義を設定します。"
                Exit Sub
            End If

            ' Fileオブジェクトを作成する
            ' 読み込むファイルのパスを指定してFileStreamオブジェクトを作成する
            ' この時、ファイルが存在しないとエラー：はいったん非表示20250217
            Dim fs As FileStream
            ' Both Catch branches below exit the method, so the read loop only runs after the
            ' reader has been created.
            Dim reader As StreamReader = Nothing
            Try
                ' FileShare.Read lets other readers open the file at the same time. If another
                ' process holds it open for writing, this open fails with an IOException that is
                ' handled below.
                fs = New FileStream(pass, FileMode.Open,
                                     FileAccess.Read, FileShare.Read)
                ' ファイルを開く
                ' Shift_JISで読み込みStreamReaderオブジェクトを作成
                reader = New StreamReader(fs, System.Text.Encoding.GetEncoding("shift_jis"))
            Catch ex As FileNotFoundException
                ' FileNotFoundException derives from IOException, so this Catch must stay ahead of
                ' the general one. It covers the file disappearing after the Exists check and
                ' returns silently, leaving continueflag unchanged.
                Exit Sub
            Catch ex As IOException
                ' Any other open failure, such as a sharing conflict, shows the full path and the
                ' exception text in a message box before giving up.
                MessageBox.Show(pass & "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf &
                        "エラーの対処を行ってから再度実行してください", "Show_KeyPreview",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' continueflag is set to "NG" only on this path, so a caller that reads it can
                ' tell that the definition file could not be opened.
                continueflag = "NG"
                Exit Sub
            End Try
            ' 読み込みデータ格納リスト
            Dim rec As New List(Of String)

            'データを1行ずつ読み込む
            Try
                ' ReadLine returns Nothing only at end of file. Blank lines inside the file are
                ' stored as empty strings and count toward the eight, while a single trailing line
                ' break adds no entry.
                Dim nowData As String = reader.ReadLine()
                'nullではない間は繰り返し
                Do While nowData IsNot Nothing
                    ' rec（リスト）にファイルから読み込んだデータを格納する
                    rec.Add(nowData)
                    ' 次の行を読み込む
                    nowData = reader.ReadLine()
                Loop

                ' StreamReaderオブジェクトを閉じる（解放する）
                reader.Close()
                ' Closing the reader also closes the FileStream it wraps, so fs needs no separate
                ' cleanup on this path.
                reader.Dispose()

            Catch ex As Exception
                ' A read error is only reported here. Execution continues with whatever lines were
                ' stored, and the count check below decides whether the preview goes on.
                MessageBox.Show("DB_Stackでエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "DB_Stack", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


            '件数不足のときは実施せず「無し」で終了
            If rec.Count <> 8 Then
                ' The check is exact: seven lines or nine lines both stop here with ErrMsg1 set.
                ' No Key variable or control from an earlier preview is cleared, and continueflag
                ' is not set.
                ErrMsg1.Text = "項目定義ファイルの件数が8件でないためプレビューを表示できません"
                Exit Sub
            End If

            '読み込んだ件数分を項目のリストに書き込む
            Try
                ' Rows map to items in order, rec(0) to item 1 through rec(7) to item 8, and
                ' columns 1 to 6 of each row fill that item's six variables. A row with fewer than
                ' seven fields throws when indexed. The empty Catch at the end absorbs it, so
                ' earlier items keep their new values, everything after stays as before, and no
                ' message appears.
                Dim a() As String
                ' Splitting has no quote handling, so a comma inside a name shifts every later
                ' column, and columns past the seventh are ignored. Example: "x,1,Name,T,10,i,c"
                ' gives KeyDsp1 "1", KeyName1 "Name", KeyType1 "T" and KeyWidth1 "10".
                a = rec(0).Split(",")
                Dim DspData As String = a(0)
                KeyDsp1 = a(1)
                KeyName1 = a(2)
                KeyType1 = a(3)
                KeyWidth1 = a(4)
                IndexItem1 = a(5)
                ContentItem1 = a(6)

                ' Row 2 uses the same seven-column layout as row 1; only the target variables
                ' change, and the same holds for rows 3 to 8 below.
                a = rec(1).Split(",")
                DspData = a(0)
                KeyDsp2 = a(1)
                KeyName2 = a(2)
                KeyType2 = a(3)
                KeyWidth2 = a(4)
                IndexItem2 = a(5)
                ContentItem2 = a(6)

                a = rec(2).Split(",")
                DspData = a(0)
                KeyDsp3 = a(1)
                KeyName3 = a(2)
                KeyType3 = a(3)
                KeyWidth3 = a(4)
                IndexItem3 = a(5)
                ContentItem3 = a(6)

                a = rec(3).Split(",")
                DspData = a(0)
                KeyDsp4 = a(1)
                KeyName4 = a(2)
                KeyType4 = a(3)
                KeyWidth4 = a(4)
                IndexItem4 = a(5)
                ContentItem4 = a(6)

                a = rec(4).Split(",")
                DspData = a(0)
                KeyDsp5 = a(1)
                KeyName5 = a(2)
                KeyType5 = a(3)
                KeyWidth5 = a(4)
                IndexItem5 = a(5)
                ContentItem5 = a(6)

                a = rec(5).Split(",")
                DspData = a(0)
                KeyDsp6 = a(1)
                KeyName6 = a(2)
                KeyType6 = a(3)
                KeyWidth6 = a(4)
                IndexItem6 = a(5)
                ContentItem6 = a(6)

                a = rec(6).Split(",")
                DspData = a(0)
                KeyDsp7 = a(1)
                KeyName7 = a(2)
                KeyType7 = a(3)
                KeyWidth7 = a(4)
                IndexItem7 = a(5)
                ContentItem7 = a(6)

                a = rec(7).Split(",")
                DspData = a(0)
                KeyDsp8 = a(1)
                KeyName8 = a(2)
                KeyType8 = a(3)
                KeyWidth8 = a(4)
                IndexItem8 = a(5)
                ContentItem8 = a(6)

                ' Each name is copied to three controls: the txb_ItemName box, the lb_ItemName
                ' label and the lb_KeyItem label of the same item number.
                txb_ItemName1.Text = KeyName1
                lb_ItemName1.Text = KeyName1
                lb_KeyItem1.Text = KeyName1
                txb_ItemName2.Text = KeyName2
                lb_ItemName2.Text = KeyName2
                lb_KeyItem2.Text = KeyName2
                txb_ItemName3.Text = KeyName3
                lb_ItemName3.Text = KeyName3
                lb_KeyItem3.Text = KeyName3
                lb_KeyItem4.Text = KeyName4
                txb_ItemName4.Text = KeyName4
                lb_ItemName4.Text = KeyName4
                lb_KeyItem5.Text = KeyName5
                txb_ItemName5.Text = KeyName5
                lb_ItemName5.Text = KeyName5
                lb_KeyItem6.Text = KeyName6
                txb_ItemName6.Text = KeyName6
                lb_ItemName6.Text = KeyName6
                txb_ItemName7.Text = KeyName7
                lb_ItemName7.Text = KeyName7
                lb_KeyItem7.Text = KeyName7
                txb_ItemName8.Text = KeyName8
                lb_ItemName8.Text = KeyName8
                lb_KeyItem8.Text = KeyName8

                ' Only the exact string "1" checks the on button. "0" is handled after the type
                ' settings below, and any other value, including "1" with a space, changes neither
                ' button.
                If KeyDsp1 = "1" Then
                    rbt_dspon1.Checked = True
                End If
                If KeyDsp2 = "1" Then
                    rbt_dspon2.Checked = True
                End If
                If KeyDsp3 = "1" Then
                    rbt_dspon3.Checked = True
                End If
                If KeyDsp4 = "1" Then
                    rbt_dspon4.Checked = True
                End If
                If KeyDsp5 = "1" Then
                    rbt_dspon5.Checked = True
                End If
                If KeyDsp6 = "1" Then
                    rbt_dspon6.Checked = True
                End If
                If KeyDsp7 = "1" Then
                    rbt_dspon7.Checked = True
                End If
                If KeyDsp8 = "1" Then
                    rbt_dspon8.Checked = True
                End If

                ' Widths are copied as raw text; nothing here checks that they are numeric or
                ' within any range.
                txb_chr1.Text = KeyWidth1
                txb_chr2.Text = KeyWidth2
                txb_chr3.Text = KeyWidth3
                txb_chr4.Text = KeyWidth4
                txb_chr5.Text = KeyWidth5
                txb_chr6.Text = KeyWidth6
                txb_chr7.Text = KeyWidth7
                txb_chr8.Text = KeyWidth8

                ' Every item combo is disabled first so that only items typed "L" end up enabled.
                ' Without this reset, an item that was "L" for a previously shown kind would stay
                ' enabled.
                cbx_Item1.Enabled = False
                cbx_Item2.Enabled = False
                cbx_Item3.Enabled = False
                cbx_Item4.Enabled = False
                cbx_Item5.Enabled = False
                cbx_Item6.Enabled = False
                cbx_Item7.Enabled = False
                cbx_Item8.Enabled = False

                '項目１
                Select Case KeyType1
                    ' Type codes are matched exactly and case-sensitively. "L" selects a combo box
                    ' input, "T" a text box, "N" a right-aligned text box with the IME off, and
                    ' "D" a date picker. Any other code matches no Case, leaving the earlier radio
                    ' buttons and visibility untouched.
                    Case "L"
                        rbt_cbx1.Checked = True

                        ' This is the only place cbx_Item1 is turned back on after the reset
                        ' above, and the display-off block further down can still disable it
                        ' again.
                        cbx_Item1.Enabled = True

                        cbx_KeyItem1.Visible = True
                        txb_KeyItem1.Visible = False
                        dtp_KeyItem1.Visible = False
                        txb_Item1S.Visible = False

                    Case "T"
                        rbt_txbC1.Checked = True

                        cbx_KeyItem1.Visible = False
                        txb_KeyItem1.Visible = True
                        ' Text items start with the IME on and left alignment, while the "N"
                        ' branch below turns the IME off and right-aligns the box, the usual
                        ' layout for digits.
                        txb_KeyItem1.ImeMode = ImeMode.On
                        txb_KeyItem1.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem1.Visible = False
                        txb_Item1S.Visible = False

                    Case "N"
                        rbt_txbN1.Checked = True

                        cbx_KeyItem1.Visible = False
                        txb_KeyItem1.Visible = True
                        txb_KeyItem1.ImeMode = ImeMode.Off
                        txb_KeyItem1.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem1.Visible = False
                        txb_Item1S.Visible = False

                    Case "D"
                        rbt_Date1.Checked = True

                        cbx_KeyItem1.Visible = False
                        txb_KeyItem1.Visible = False
                        ' Only the date type shows txb_Item1S, next to the date picker; every
                        ' other type hides it.
                        dtp_KeyItem1.Visible = True
                        txb_Item1S.Visible = True

                End Select

                '項目２
                Select Case KeyType2
                    ' Item 2 follows the same four-way mapping as item 1. Each item is set
                    ' independently, so the eight items may use different types.
                    Case "L"
                        rbt_cbx2.Checked = True

                        cbx_Item2.Enabled = True

                        cbx_KeyItem2.Visible = True
                        txb_KeyItem2.Visible = False
                        dtp_KeyItem2.Visible = False
                        txb_Item2S.Visible = False


                    Case "T"
                        rbt_txbC2.Checked = True

                        cbx_KeyItem2.Visible = False
                        txb_KeyItem2.Visible = True
                        txb_KeyItem2.ImeMode = ImeMode.On
                        txb_KeyItem2.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem2.Visible = False
                        txb_Item2S.Visible = False

                    Case "N"
                        rbt_txbN2.Checked = True

                        cbx_KeyItem2.Visible = False
                        txb_KeyItem2.Visible = True
                        txb_KeyItem2.ImeMode = ImeMode.Off
                        txb_KeyItem2.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem2.Visible = False
                        txb_Item2S.Visible = False

                    Case "D"
                        rbt_Date2.Checked = True

                        cbx_KeyItem2.Visible = False
                        txb_KeyItem2.Visible = False
                        dtp_KeyItem2.Visible = True
                        txb_Item2S.Visible = True

                End Select

                '項目３
                Select Case KeyType3
                    ' Item 3 uses the same mapping with its own numbered controls; an unknown code
                    ' again leaves them as they were.
                    Case "L"
                        rbt_cbx3.Checked = True

                        cbx_Item3.Enabled = True

                        cbx_KeyItem3.Visible = True
                        txb_KeyItem3.Visible = False
                        dtp_KeyItem3.Visible = False
                        txb_Item3S.Visible = False

                    Case "T"
                        rbt_txbC3.Checked = True

                        cbx_KeyItem3.Visible = False
                        txb_KeyItem3.Visible = True
                        txb_KeyItem3.ImeMode = ImeMode.On
                        txb_KeyItem3.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem3.Visible = False
                        txb_Item3S.Visible = False

                    Case "N"
                        rbt_txbN3.Checked = True

                        cbx_KeyItem3.Visible = False
                        txb_KeyItem3.Visible = True
                        txb_KeyItem3.ImeMode = ImeMode.Off
                        txb_KeyItem3.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem3.Visible = False
                        txb_Item3S.Visible = False

                    Case "D"
                        rbt_Date3.Checked = True

                        cbx_KeyItem3.Visible = False
                        txb_KeyItem3.Visible = False
                        dtp_KeyItem3.Visible = True
                        txb_Item3S.Visible = True

                End Select

                '項目４
                Select Case KeyType4
                    ' Item 4 uses the same mapping; only the "L" branch enables cbx_Item4.
                    Case "L"
                        rbt_cbx4.Checked = True

                        cbx_Item4.Enabled = True

                        cbx_KeyItem4.Visible = True
                        txb_KeyItem4.Visible = False
                        dtp_KeyItem4.Visible = False
                        txb_Item4S.Visible = False

                    Case "T"
                        rbt_txbC4.Checked = True

                        cbx_KeyItem4.Visible = False
                        txb_KeyItem4.Visible = True
                        txb_KeyItem4.ImeMode = ImeMode.On
                        txb_KeyItem4.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem4.Visible = False
                        txb_Item4S.Visible = False

                    Case "N"
                        rbt_txbN4.Checked = True

                        cbx_KeyItem4.Visible = False
                        txb_KeyItem4.Visible = True
                        txb_KeyItem4.ImeMode = ImeMode.Off
                        txb_KeyItem4.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem4.Visible = False
                        txb_Item4S.Visible = False

                    Case "D"
                        rbt_Date4.Checked = True

                        cbx_KeyItem4.Visible = False
                        txb_KeyItem4.Visible = False
                        dtp_KeyItem4.Visible = True
                        txb_Item4S.Visible = True

                End Select

                '項目５
                Select Case KeyType5
                    ' Item 5 uses the same mapping; only the "D" branch shows txb_Item5S.
                    Case "L"
                        rbt_cbx5.Checked = True

                        cbx_Item5.Enabled = True

                        cbx_KeyItem5.Visible = True
                        txb_KeyItem5.Visible = False
                        dtp_KeyItem5.Visible = False
                        txb_Item5S.Visible = False

                    Case "T"
                        rbt_txbC5.Checked = True

                        cbx_KeyItem5.Visible = False
                        txb_KeyItem5.Visible = True
                        txb_KeyItem5.ImeMode = ImeMode.On
                        txb_KeyItem5.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem5.Visible = False
                        txb_Item5S.Visible = False

                    Case "N"
                        rbt_txbN5.Checked = True

                        cbx_KeyItem5.Visible = False
                        txb_KeyItem5.Visible = True
                        txb_KeyItem5.ImeMode = ImeMode.Off
                        txb_KeyItem5.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem5.Visible = False
                        txb_Item5S.Visible = False

                    Case "D"
                        rbt_Date5.Checked = True

                        cbx_KeyItem5.Visible = False
                        txb_KeyItem5.Visible = False
                        dtp_KeyItem5.Visible = True
                        txb_Item5S.Visible = True

                End Select

                '項目６
                Select Case KeyType6
                    ' Item 6 uses the same mapping with its own numbered controls.
                    Case "L"
                        rbt_cbx6.Checked = True

                        cbx_Item6.Enabled = True

                        cbx_KeyItem6.Visible = True
                        txb_KeyItem6.Visible = False
                        dtp_KeyItem6.Visible = False
                        txb_Item6S.Visible = False

                    Case "T"
                        rbt_txbC6.Checked = True

                        cbx_KeyItem6.Visible = False
                        txb_KeyItem6.Visible = True
                        txb_KeyItem6.ImeMode = ImeMode.On
                        txb_KeyItem6.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem6.Visible = False
                        txb_Item6S.Visible = False

                    Case "N"
                        rbt_txbN6.Checked = True

                        cbx_KeyItem6.Visible = False
                        txb_KeyItem6.Visible = True
                        txb_KeyItem6.ImeMode = ImeMode.Off
                        txb_KeyItem6.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem6.Visible = False
                        txb_Item6S.Visible = False

                    Case "D"
                        rbt_Date6.Checked = True

                        cbx_KeyItem6.Visible = False
                        txb_KeyItem6.Visible = False
                        dtp_KeyItem6.Visible = True
                        txb_Item6S.Visible = True

                End Select

                '項目７
                Select Case KeyType7
                    ' Item 7 uses the same mapping with its own numbered controls.
                    Case "L"
                        rbt_cbx7.Checked = True

                        cbx_Item7.Enabled = True

                        cbx_KeyItem7.Visible = True
                        txb_KeyItem7.Visible = False
                        dtp_KeyItem7.Visible = False
                        txb_Item7S.Visible = False

                    Case "T"
                        rbt_txbC7.Checked = True

                        cbx_KeyItem7.Visible = False
                        txb_KeyItem7.Visible = True
                        txb_KeyItem7.ImeMode = ImeMode.On
                        txb_KeyItem7.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem7.Visible = False
                        txb_Item7S.Visible = False

                    Case "N"
                        rbt_txbN7.Checked = True

                        cbx_KeyItem7.Visible = False
                        txb_KeyItem7.Visible = True
                        txb_KeyItem7.ImeMode = ImeMode.Off
                        txb_KeyItem7.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem7.Visible = False
                        txb_Item7S.Visible = False

                    Case "D"
                        rbt_Date7.Checked = True

                        cbx_KeyItem7.Visible = False
                        txb_KeyItem7.Visible = False
                        dtp_KeyItem7.Visible = True
                        txb_Item7S.Visible = True

                End Select

                '項目８
                Select Case KeyType8
                    Case "L"
                        rbt_cbx8.Checked = True

                        cbx_Item8.Enabled = True

                        ' Cbx_KeyItem8 differs from the other items' names only in letter case.
                        ' Visual Basic identifiers are case-insensitive, so it resolves to the
                        ' same control that a lowercase spelling would.
                        Cbx_KeyItem8.Visible = True
                        txb_KeyItem8.Visible = False
                        dtp_KeyItem8.Visible = False
                        txb_Item8S.Visible = False

                    Case "T"
                        rbt_txbC8.Checked = True

                        Cbx_KeyItem8.Visible = False
                        txb_KeyItem8.Visible = True
                        txb_KeyItem8.ImeMode = ImeMode.On
                        txb_KeyItem8.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem8.Visible = False
                        txb_Item8S.Visible = False

                    Case "N"
                        rbt_txbN8.Checked = True

                        Cbx_KeyItem8.Visible = False
                        txb_KeyItem8.Visible = True
                        txb_KeyItem8.ImeMode = ImeMode.Off
                        txb_KeyItem8.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem8.Visible = False
                        txb_Item8S.Visible = False


                    Case "D"
                        rbt_Date8.Checked = True

                        Cbx_KeyItem8.Visible = False
                        txb_KeyItem8.Visible = False
                        dtp_KeyItem8.Visible = True
                        txb_Item8S.Visible = True

                End Select

                '項目の表示非表示
                If KeyDsp1 = "0" Then
                    ' This block must run after the type blocks because it overrides them: it
                    ' hides the label and all three inputs and disables cbx_Item1 again, even for
                    ' an "L" item. Placed before the Select blocks, those blocks would show the
                    ' inputs again. txb_Item1S is not touched here, so for a "D" item it keeps the
                    ' visibility set above.
                    rbt_dspoff1.Checked = True
                    cbx_Item1.Enabled = False
                    lb_KeyItem1.Visible = False
                    cbx_KeyItem1.Visible = False
                    txb_KeyItem1.Visible = False
                    dtp_KeyItem1.Visible = False
                End If
                ' Item 2 gets the same override. Its txb_ItemName2 box and width box are not
                ' touched, so they stay as set earlier.
                If KeyDsp2 = "0" Then
                    rbt_dspoff2.Checked = True
                    cbx_Item2.Enabled = False
                    lb_KeyItem2.Visible = False
                    cbx_KeyItem2.Visible = False
                    txb_KeyItem2.Visible = False
                    dtp_KeyItem2.Visible = False
                End If
                If KeyDsp3 = "0" Then
                    rbt_dspoff3.Checked = True
                    cbx_Item3.Enabled = False
                    lb_KeyItem3.Visible = False
                    cbx_KeyItem3.Visible = False
                    txb_KeyItem3.Visible = False
                    dtp_KeyItem3.Visible = False
                End If
                ' Item 4 gets the same override; the rbt_dspon4 button was not cleared earlier, so
                ' checking rbt_dspoff4 is what switches the pair.
                If KeyDsp4 = "0" Then
                    rbt_dspoff4.Checked = True
                    cbx_Item4.Enabled = False
                    lb_KeyItem4.Visible = False
                    cbx_KeyItem4.Visible = False
                    txb_KeyItem4.Visible = False
                    dtp_KeyItem4.Visible = False
                End If
                If KeyDsp5 = "0" Then
                    rbt_dspoff5.Checked = True
                    cbx_Item5.Enabled = False
                    lb_KeyItem5.Visible = False
                    cbx_KeyItem5.Visible = False
                    txb_KeyItem5.Visible = False
                    dtp_KeyItem5.Visible = False
                End If
                If KeyDsp6 = "0" Then
                    rbt_dspoff6.Checked = True
                    cbx_Item6.Enabled = False
                    lb_KeyItem6.Visible = False
                    cbx_KeyItem6.Visible = False
                    txb_KeyItem6.Visible = False
                    dtp_KeyItem6.Visible = False
                End If
                If KeyDsp7 = "0" Then
                    rbt_dspoff7.Checked = True
                    cbx_Item7.Enabled = False
                    lb_KeyItem7.Visible = False
                    cbx_KeyItem7.Visible = False
                    txb_KeyItem7.Visible = False
                    dtp_KeyItem7.Visible = False
                End If
                ' Item 8 gets the same override. After this the method ends, and the Key variables
                ' keep the loaded values after it returns.
                If KeyDsp8 = "0" Then
                    rbt_dspoff8.Checked = True
                    cbx_Item8.Enabled = False
                    lb_KeyItem8.Visible = False
                    Cbx_KeyItem8.Visible = False
                    txb_KeyItem8.Visible = False
                    dtp_KeyItem8.Visible = False
                End If

            Catch ex As Exception

            End Try


        End If

    End Sub
End Class
