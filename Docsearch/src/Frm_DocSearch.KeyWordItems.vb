' Reads the item-definition CSV for the document kind chosen in cbx_DocKind and rebuilds the
' search form's keyword area from it. Each of the eight expected lines describes one key: item,
' display flag, display name, type letter and width. These values go into the KeyItemN, KeyDspN,
' KeyNameN, KeyTypeN and KeyWidthN variables, which are declared outside the method and so keep
' their values after it returns. The values then set the DataGridView1 headers and widths for
' columns 5 to 12, the size of each input box, and which input controls appear for each key.
' Stack_cbxItem is called last. Failures are reported with a message box or ErrMsg1, and the open
' and parse failures also set Continuflag to "NG".
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.Text
Imports System.IO
Imports System.Drawing.Printing     'プリンタ関連のライブラリの取り込み
Imports System.Windows.Forms

Partial Public Class Frm_DocSearch
    Inherits System.Windows.Forms.Form

#Region "Show_KeyEdit文書の種類ごとの項目定義で設定されたキーワードに合わせ画面上の表示を組み替える"
    ''' <summary>
    ''' Does nothing when no document kind is selected. Otherwise the steps must stay in this order:
    ''' read the file, check the line count, parse the rows into the Key variables, size the grid
    ''' columns and input boxes, choose controls by type, then apply the display flags. Each later
    ''' step reads values set by an earlier one, or overrides the visibility an earlier one chose.
    ''' </summary>
    Public Sub Show_KeyWordItem()
        ' Path of the definition file actually read: the kind-specific file when it exists,
        ' otherwise the shared default file.
        Dim strfile As String
        Dim TmpLine As String
        Dim sr As System.IO.StreamReader = Nothing
        ' Raw CSV lines in file order; line N describes key N, and exactly eight are accepted.
        Dim TmpList As List(Of String)
        Dim Tmpary() As String
        ' Pixel width computed for the current key's text box. The same variable is reused for all
        ' eight keys, and the combo box gets this value plus 14.
        Dim width As Integer
        ' Character count parsed from a KeyWidthN value, reused for each key in turn.
        Dim tmpwidth As Integer     '表示幅切替用
        ' Starts at 0 and becomes 70 once a key of type D has been read. It is never set back
        ' inside the method, so one date key changes the value handed to Set_KeyLength for every
        ' later row.
        Dim sizeflag As Integer     '11文字を越えると幅を拡張する  0=通常 70=拡大

        ' An empty selection skips everything, leaving the keyword controls and the Key variables
        ' exactly as they were.
        If cbx_DocKind.Text <> "" Then
            ' For a kind named Invoice, the path is System_Env_Folder\Invoice\項目定義_Invoice.csv, so
            ' each kind keeps its own definition file in a subfolder named after it.
            strfile = System_Env_Folder & "\" & cbx_DocKind.Text & "\項目定義_" & cbx_DocKind.Text & ".csv"
            ' The empty true branch keeps the kind-specific path; only the missing-file case needs
            ' handling.
            If System.IO.File.Exists(strfile) = True Then

            Else
                ' Falls back to the shared default definition. Processing continues, so the screen
                ' is still laid out from the default file while the error label tells the user the
                ' kind has no definition of its own.
                strfile = System_Env_Folder & "\項目定義_初期設定.csv"
                ErrMsg1.Text = "項目定義が行われていません"
            End If
            Dim fs1 As FileStream
            Try
                ' Opened read-only with FileShare.Read, so other readers can open the same file at
                ' the same time. A missing file raises FileNotFoundException, which derives from
                ' IOException and is therefore handled by the catch below.
                fs1 = New FileStream(strfile, FileMode.Open, FileAccess.Read, FileShare.Read)
                ' The file is decoded as Shift_JIS, so it must be saved in that encoding for the
                ' Japanese names to come through intact.
                sr = New StreamReader(fs1, System.Text.Encoding.GetEncoding("shift_jis"))
            Catch iox As IOException
                MessageBox.Show(strfile & "　のOpen処理でエラーが発生しました。" & Chr(13) & Chr(10) &
                               "エラー内容：" & iox.Message & Chr(13) & Chr(10) &
                               "エラーの対処を行ってから再度実行してください", "Show_KeyEdit", MessageBoxButtons.OK,
                                MessageBoxIcon.Error)
                ' On an open failure, Continuflag is set to "NG" and the method returns before any
                ' Key variable or control has been touched.
                Continuflag = "NG"
                Return
            End Try

            ' Every line is kept, blank ones included. ReadLine returns an empty string for a
            ' blank line and Nothing only at the end of the file.
            TmpList = New List(Of String)()
            Try
                ' StreamReader を使って全ての行を読みます
                TmpLine = sr.ReadLine
                While Not TmpLine Is Nothing
                    TmpList.Add(TmpLine)
                    TmpLine = sr.ReadLine
                End While
                ' Closing the reader after the whole file is read also closes the FileStream it
                ' wraps.
                sr.Close()
                sr.Dispose()
            Catch ex As Exception
                ' A read failure is only reported here. Execution then falls through to the count
                ' check with whatever lines were collected before the error.
                MessageBox.Show("DB_Stackでエラーが発生しました。" & Chr(13) & Chr(10) &
                                "エラー内容：" & ex.Message & Chr(13) & Chr(10) &
                                "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                                "DB_Stack", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            ' Exactly eight lines are required, one per key; a file with seven or nine lines, or
            ' one with a stray blank line between rows, stops here. Unlike the other failure
            ' paths, this one leaves Continuflag unchanged and writes its message to ErrMsg1
            ' rather than showing a message box.
            If TmpList.Count <> 8 Then
                ' Clears any information text so that only the error message remains on screen.
                InfoMsg1.Text = ""
                ErrMsg1.Text = "項目定義ファイルの件数が8件でないためプレビューを表示できません"
                Exit Sub
            End If

            '項目名 inhibit 表示フラグ キー項目名 タイプ 長さ
            sizeflag = 0
            Try
                ' Each row is split on commas and read by position: 0 item, 1 display flag, 2
                ' display name, 3 type letter, 4 width. A row with fewer than five fields raises
                ' IndexOutOfRangeException, which the outer handler catches.
                Tmpary = TmpList(0).Split(",")
                KeyItem1 = Tmpary(0)
                ' CChar keeps only the first character of the field, so a flag written as "10" is
                ' read as "1".
                KeyDsp1 = CChar(Tmpary(1))
                KeyName1 = Tmpary(2)
                KeyType1 = Tmpary(3)
                KeyWidth1 = Tmpary(4)
                ' Key rows map to grid columns with an offset of four, so row 1 goes to column 5
                ' and row 8 to column 12. For the first two keys only the header text is set;
                ' their column widths are left as they are.
                DataGridView1.Columns(5).HeaderText = KeyName1
                ' A date type raises sizeflag to 70 for the Set_KeyLength calls on later rows. It
                ' has no effect on this key's own column.
                If KeyType1 = "D" Then
                    sizeflag = 70
                End If
                ' Second key, handled like the first: stored fields plus the header of column 6
                ' only.
                Tmpary = TmpList(1).Split(",")
                KeyItem2 = Tmpary(0)
                KeyDsp2 = CChar(Tmpary(1))
                KeyName2 = Tmpary(2)
                KeyType2 = Tmpary(3)
                KeyWidth2 = Tmpary(4)
                DataGridView1.Columns(6).HeaderText = KeyName2
                If KeyType2 = "D" Then
                    sizeflag = 70
                End If
                Tmpary = TmpList(2).Split(",")
                KeyItem3 = Tmpary(0)
                KeyDsp3 = CChar(Tmpary(1))
                KeyName3 = Tmpary(2)
                KeyType3 = Tmpary(3)
                KeyWidth3 = Tmpary(4)
                DataGridView1.Columns(7).HeaderText = KeyName3
                ' Set_KeyLength receives this key's width text and the current sizeflag, and the
                ' column width is then taken from sizeflag. For example, if key 1 or key 2 was of
                ' type D, sizeflag is already 70 when this call is made.
                Call Set_KeyLength(KeyWidth3, sizeflag)
                DataGridView1.Columns(7).Width = sizeflag
                ' Checked after the width has been applied, so a date key here can only affect
                ' keys 4 to 8.
                If KeyType3 = "D" Then
                    sizeflag = 70
                End If

                Tmpary = TmpList(3).Split(",")
                KeyItem4 = Tmpary(0)
                KeyDsp4 = CChar(Tmpary(1))
                KeyName4 = Tmpary(2)
                KeyType4 = Tmpary(3)
                KeyWidth4 = Tmpary(4)
                DataGridView1.Columns(8).HeaderText = KeyName4
                ' Same pattern as key 3; sizeflag still carries any 70 set by keys 1 to 3.
                Call Set_KeyLength(KeyWidth4, sizeflag)
                DataGridView1.Columns(8).Width = sizeflag
                If KeyType4 = "D" Then
                    sizeflag = 70
                End If

                Tmpary = TmpList(4).Split(",")
                KeyItem5 = Tmpary(0)
                KeyDsp5 = CChar(Tmpary(1))
                KeyName5 = Tmpary(2)
                KeyType5 = Tmpary(3)
                KeyWidth5 = Tmpary(4)
                DataGridView1.Columns(9).HeaderText = KeyName5
                Call Set_KeyLength(KeyWidth5, sizeflag)
                DataGridView1.Columns(9).Width = sizeflag
                If KeyType5 = "D" Then
                    sizeflag = 70
                End If

                Tmpary = TmpList(5).Split(",")
                KeyItem6 = Tmpary(0)
                KeyDsp6 = CChar(Tmpary(1))
                KeyName6 = Tmpary(2)
                KeyType6 = Tmpary(3)
                KeyWidth6 = Tmpary(4)
                DataGridView1.Columns(10).HeaderText = KeyName6
                Call Set_KeyLength(KeyWidth6, sizeflag)
                DataGridView1.Columns(10).Width = sizeflag
                If KeyType6 = "D" Then
                    sizeflag = 70
                End If

                Tmpary = TmpList(6).Split(",")
                KeyItem7 = Tmpary(0)
                KeyDsp7 = CChar(Tmpary(1))
                KeyName7 = Tmpary(2)
                KeyType7 = Tmpary(3)
                KeyWidth7 = Tmpary(4)
                DataGridView1.Columns(11).HeaderText = KeyName7
                Call Set_KeyLength(KeyWidth7, sizeflag)
                DataGridView1.Columns(11).Width = sizeflag
                If KeyType7 = "D" Then
                    sizeflag = 70
                End If

                Tmpary = TmpList(7).Split(",")
                KeyItem8 = Tmpary(0)
                KeyDsp8 = CChar(Tmpary(1))
                KeyName8 = Tmpary(2)
                KeyType8 = Tmpary(3)
                KeyWidth8 = Tmpary(4)
                DataGridView1.Columns(12).HeaderText = KeyName8
                ' Last grid column. The D check just after it can no longer influence any width in
                ' this method.
                Call Set_KeyLength(KeyWidth8, sizeflag)
                DataGridView1.Columns(12).Width = sizeflag
                If KeyType8 = "D" Then
                    sizeflag = 70
                End If

                ' The labels beside the search inputs show the same names as the grid headers.
                lb_KeyItem1.Text = KeyName1
                lb_KeyItem2.Text = KeyName2
                lb_KeyItem3.Text = KeyName3
                lb_KeyItem4.Text = KeyName4
                lb_KeyItem5.Text = KeyName5
                lb_KeyItem6.Text = KeyName6
                lb_KeyItem7.Text = KeyName7
                lb_KeyItem8.Text = KeyName8

                ' Every input is first reset to a 146-pixel default. A key whose width field is
                ' empty therefore ends up at 146 rather than at a width left over from an earlier
                ' call.
                txb_KeyItem1.Width = 146
                cbx_KeyItem1.Width = 146
                txb_KeyItem2.Width = 146
                cbx_KeyItem2.Width = 146
                txb_KeyItem3.Width = 146
                cbx_KeyItem3.Width = 146
                txb_KeyItem4.Width = 146
                cbx_KeyItem4.Width = 146
                txb_KeyItem5.Width = 146
                cbx_KeyItem5.Width = 146
                txb_KeyItem6.Width = 146
                cbx_KeyItem6.Width = 146
                txb_KeyItem7.Width = 146
                cbx_KeyItem7.Width = 146
                txb_KeyItem8.Width = 146
                Cbx_KeyItem8.Width = 146
                ' An empty width field skips sizing and keeps the default. Integer.Parse throws on
                ' non-numeric text, which ends the whole method through the outer handler.
                If KeyWidth1 <> "" Then
                    tmpwidth = Integer.Parse(KeyWidth1)
                    If tmpwidth > 0 And tmpwidth < 16 Then
                        ' Widths of 1 to 15 characters use 14 pixels for each character after the
                        ' first, plus 20. For example, 5 characters give (5-1)*14+20 = 76 with the
                        ' combo box at 90, and 15 characters give 216. Zero, negative values, and
                        ' 16 or more go to SettxbWidth instead.
                        width = (tmpwidth - 1) * 14 + 20
                    Else
                        ' The result is read from width after this call and applied to both the
                        ' text box and the combo box.
                        Call SettxbWidth(tmpwidth, width)
                    End If
                    txb_KeyItem1.Width = width      'コンボボックスの幅も文字数に合わせる
                    ' The combo box is always 14 pixels wider than the text box computed for the
                    ' same key.
                    cbx_KeyItem1.Width = width + 14
                End If
                ' Keys 2 to 8 use the same sizing rule. width is recomputed only for keys whose
                ' width field is not empty.
                If KeyWidth2 <> "" Then
                    tmpwidth = Integer.Parse(KeyWidth2)
                    If tmpwidth > 0 And tmpwidth < 16 Then
                        width = (tmpwidth - 1) * 14 + 20
                    Else
                        Call SettxbWidth(tmpwidth, width)
                    End If
                    txb_KeyItem2.Width = width
                    cbx_KeyItem2.Width = width + 14
                End If
                If KeyWidth3 <> "" Then
                    tmpwidth = Integer.Parse(KeyWidth3)
                    If tmpwidth > 0 And tmpwidth < 16 Then
                        width = (tmpwidth - 1) * 14 + 20
                    Else
                        Call SettxbWidth(tmpwidth, width)
                    End If
                    txb_KeyItem3.Width = width
                    cbx_KeyItem3.Width = width + 14
                End If
                If KeyWidth4 <> "" Then
                    tmpwidth = Integer.Parse(KeyWidth4)
                    If tmpwidth > 0 And tmpwidth < 16 Then
                        width = (tmpwidth - 1) * 14 + 20
                    Else
                        Call SettxbWidth(tmpwidth, width)
                    End If
                    txb_KeyItem4.Width = width
                    cbx_KeyItem4.Width = width + 14
                End If
                If KeyWidth5 <> "" Then
                    tmpwidth = Integer.Parse(KeyWidth5)
                    If tmpwidth > 0 And tmpwidth < 16 Then
                        width = (tmpwidth - 1) * 14 + 20
                    Else
                        Call SettxbWidth(tmpwidth, width)
                    End If
                    txb_KeyItem5.Width = width
                    cbx_KeyItem5.Width = width + 14
                End If
                If KeyWidth6 <> "" Then
                    tmpwidth = Integer.Parse(KeyWidth6)
                    If tmpwidth > 0 And tmpwidth < 16 Then
                        width = (tmpwidth - 1) * 14 + 20
                    Else
                        Call SettxbWidth(tmpwidth, width)
                    End If
                    txb_KeyItem6.Width = width
                    cbx_KeyItem6.Width = width + 14
                End If
                If KeyWidth7 <> "" Then
                    tmpwidth = Integer.Parse(KeyWidth7)
                    If tmpwidth > 0 And tmpwidth < 16 Then
                        width = (tmpwidth - 1) * 14 + 20
                    Else
                        Call SettxbWidth(tmpwidth, width)
                    End If
                    txb_KeyItem7.Width = width
                    cbx_KeyItem7.Width = width + 14
                End If
                If KeyWidth8 <> "" Then
                    tmpwidth = Integer.Parse(KeyWidth8)
                    If tmpwidth > 0 And tmpwidth < 16 Then
                        width = (tmpwidth - 1) * 14 + 20
                    Else
                        Call SettxbWidth(tmpwidth, width)
                    End If
                    txb_KeyItem8.Width = width
                    Cbx_KeyItem8.Width = width + 14
                End If

                ' The type letter decides which input set is shown: L shows a combo box, T and N a
                ' single text box, and D the pair of date pickers with their separator label and
                ' start/end text boxes. A letter other than these four matches no case, so that
                ' key's controls keep whatever visibility they already had.
                Select Case KeyType1
                    Case "L"
                        cbx_KeyItem1.Visible = True             '項目定義のタイプがリストのときはリスト項目表示
                        txb_KeyItem1.Visible = False
                        dtp_KeyItem1S.Visible = False
                        lb_SE1.Visible = False
                        dtp_KeyItem1E.Visible = False
                        txb_Item1S.Visible = False
                        txb_Item1E.Visible = False
                    Case "T"
                        cbx_KeyItem1.Visible = False
                        txb_KeyItem1.Visible = True             '項目定義のタイプがテキストのときはテキスト項目表示
                        ' Text keys turn the IME on and align left for Japanese entry; the N case
                        ' below turns it off and aligns right for digits.
                        txb_KeyItem1.ImeMode = Windows.Forms.ImeMode.[On]
                        txb_KeyItem1.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem1S.Visible = False
                        lb_SE1.Visible = False
                        dtp_KeyItem1E.Visible = False
                        txb_Item1S.Visible = False
                        txb_Item1E.Visible = False
                    Case "N"
                        cbx_KeyItem1.Visible = False
                        txb_KeyItem1.Visible = True             '項目定義のタイプが数値のときはテキスト項目表示
                        txb_KeyItem1.ImeMode = Windows.Forms.ImeMode.[Off]
                        txb_KeyItem1.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem1S.Visible = False
                        lb_SE1.Visible = False
                        dtp_KeyItem1E.Visible = False
                        txb_Item1S.Visible = False
                        txb_Item1E.Visible = False
                    Case "D"
                        cbx_KeyItem1.Visible = False
                        txb_KeyItem1.Visible = False            '項目定義のタイプが日付のときは日付項目表示
                        dtp_KeyItem1S.Visible = True
                        lb_SE1.Visible = True
                        dtp_KeyItem1E.Visible = True
                        txb_Item1S.Visible = True
                        txb_Item1E.Visible = True
                End Select
                ' Keys 2 to 8 follow exactly the same type rules as key 1, each on its own
                ' numbered set of controls.
                Select Case KeyType2
                    Case "L"
                        cbx_KeyItem2.Visible = True
                        txb_KeyItem2.Visible = False
                        dtp_KeyItem2S.Visible = False
                        lb_SE2.Visible = False
                        dtp_KeyItem2E.Visible = False
                        txb_Item2S.Visible = False
                        txb_Item2E.Visible = False
                    Case "T"
                        cbx_KeyItem2.Visible = False
                        txb_KeyItem2.Visible = True
                        txb_KeyItem2.ImeMode = Windows.Forms.ImeMode.[On]
                        txb_KeyItem2.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem2S.Visible = False
                        lb_SE2.Visible = False
                        dtp_KeyItem2E.Visible = False
                        txb_Item2S.Visible = False
                        txb_Item2E.Visible = False
                    Case "N"
                        cbx_KeyItem2.Visible = False
                        txb_KeyItem2.Visible = True
                        txb_KeyItem2.ImeMode = Windows.Forms.ImeMode.[Off]
                        txb_KeyItem2.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem2S.Visible = False
                        lb_SE2.Visible = False
                        dtp_KeyItem2E.Visible = False
                        txb_Item2S.Visible = False
                        txb_Item2E.Visible = False
                    Case "D"
                        cbx_KeyItem2.Visible = False
                        txb_KeyItem2.Visible = False
                        dtp_KeyItem2S.Visible = True
                        lb_SE2.Visible = True
                        dtp_KeyItem2E.Visible = True
                        txb_Item2S.Visible = True
                        txb_Item2E.Visible = True
                End Select
                Select Case KeyType3
                    Case "L"
                        cbx_KeyItem3.Visible = True
                        txb_KeyItem3.Visible = False
                        dtp_KeyItem3S.Visible = False
                        lb_SE3.Visible = False
                        dtp_KeyItem3E.Visible = False
                        txb_Item3S.Visible = False
                        txb_Item3E.Visible = False
                    Case "T"
                        cbx_KeyItem3.Visible = False
                        txb_KeyItem3.Visible = True
                        txb_KeyItem3.ImeMode = Windows.Forms.ImeMode.[On]
                        txb_KeyItem3.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem3S.Visible = False
                        lb_SE3.Visible = False
                        dtp_KeyItem3E.Visible = False
                        txb_Item3S.Visible = False
                        txb_Item3E.Visible = False
                    Case "N"
                        cbx_KeyItem3.Visible = False
                        txb_KeyItem3.Visible = True
                        txb_KeyItem3.ImeMode = Windows.Forms.ImeMode.[Off]
                        txb_KeyItem3.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem3S.Visible = False
                        lb_SE3.Visible = False
                        dtp_KeyItem3E.Visible = False
                        txb_Item3S.Visible = False
                        txb_Item3E.Visible = False
                    Case "D"
                        cbx_KeyItem3.Visible = False
                        txb_KeyItem3.Visible = False
                        dtp_KeyItem3S.Visible = True
                        lb_SE3.Visible = True
                        dtp_KeyItem3E.Visible = True
                        txb_Item3S.Visible = True
                        txb_Item3E.Visible = True
                End Select
                Select Case KeyType4
                    Case "L"
                        cbx_KeyItem4.Visible = True
                        txb_KeyItem4.Visible = False
                        dtp_KeyItem4S.Visible = False
                        lb_SE4.Visible = False
                        dtp_KeyItem4E.Visible = False
                        txb_Item4S.Visible = False
                        txb_Item4E.Visible = False
                    Case "T"
                        cbx_KeyItem4.Visible = False
                        txb_KeyItem4.Visible = True
                        txb_KeyItem4.ImeMode = Windows.Forms.ImeMode.[On]
                        txb_KeyItem4.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem4S.Visible = False
                        lb_SE4.Visible = False
                        dtp_KeyItem4E.Visible = False
                        txb_Item4S.Visible = False
                        txb_Item4E.Visible = False
                    Case "N"
                        cbx_KeyItem4.Visible = False
                        txb_KeyItem4.Visible = True
                        txb_KeyItem4.ImeMode = Windows.Forms.ImeMode.[Off]
                        txb_KeyItem4.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem4S.Visible = False
                        lb_SE4.Visible = False
                        dtp_KeyItem4E.Visible = False
                        txb_Item4S.Visible = False
                        txb_Item4E.Visible = False
                    Case "D"
                        cbx_KeyItem4.Visible = False
                        txb_KeyItem4.Visible = False
                        dtp_KeyItem4S.Visible = True
                        lb_SE4.Visible = True
                        dtp_KeyItem4E.Visible = True
                        txb_Item4S.Visible = True
                        txb_Item4E.Visible = True
                End Select
                Select Case KeyType5
                    Case "L"
                        cbx_KeyItem5.Visible = True
                        txb_KeyItem5.Visible = False
                        dtp_KeyItem5S.Visible = False
                        lb_SE5.Visible = False
                        dtp_KeyItem5E.Visible = False
                        txb_Item5S.Visible = False
                        txb_Item5E.Visible = False
                    Case "T"
                        cbx_KeyItem5.Visible = False
                        txb_KeyItem5.Visible = True
                        txb_KeyItem5.ImeMode = Windows.Forms.ImeMode.[On]
                        txb_KeyItem5.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem5S.Visible = False
                        lb_SE5.Visible = False
                        dtp_KeyItem5E.Visible = False
                        txb_Item5S.Visible = False
                        txb_Item5E.Visible = False
                    Case "N"
                        cbx_KeyItem5.Visible = False
                        txb_KeyItem5.Visible = True
                        txb_KeyItem5.ImeMode = Windows.Forms.ImeMode.[Off]
                        txb_KeyItem5.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem5S.Visible = False
                        lb_SE5.Visible = False
                        dtp_KeyItem5E.Visible = False
                        txb_Item5S.Visible = False
                        txb_Item5E.Visible = False
                    Case "D"
                        cbx_KeyItem5.Visible = False
                        txb_KeyItem5.Visible = False
                        dtp_KeyItem5S.Visible = True
                        lb_SE5.Visible = True
                        dtp_KeyItem5E.Visible = True
                        txb_Item5S.Visible = True
                        txb_Item5E.Visible = True
                End Select
                Select Case KeyType6
                    Case "L"
                        cbx_KeyItem6.Visible = True
                        txb_KeyItem6.Visible = False
                        dtp_KeyItem6S.Visible = False
                        lb_SE6.Visible = False
                        dtp_KeyItem6E.Visible = False
                        txb_Item6S.Visible = False
                        txb_Item6E.Visible = False
                    Case "T"
                        cbx_KeyItem6.Visible = False
                        txb_KeyItem6.Visible = True
                        txb_KeyItem6.ImeMode = Windows.Forms.ImeMode.[On]
                        txb_KeyItem6.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem6S.Visible = False
                        lb_SE6.Visible = False
                        dtp_KeyItem6E.Visible = False
                        txb_Item6S.Visible = False
                        txb_Item6E.Visible = False
                    Case "N"
                        cbx_KeyItem6.Visible = False
                        txb_KeyItem6.Visible = True
                        txb_KeyItem6.ImeMode = Windows.Forms.ImeMode.[Off]
                        txb_KeyItem6.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem6S.Visible = False
                        lb_SE6.Visible = False
                        dtp_KeyItem6E.Visible = False
                        txb_Item6S.Visible = False
                        txb_Item6E.Visible = False
                    Case "D"
                        cbx_KeyItem6.Visible = False
                        txb_KeyItem6.Visible = False
                        dtp_KeyItem6S.Visible = True
                        lb_SE6.Visible = True
                        dtp_KeyItem6E.Visible = True
                        txb_Item6S.Visible = True
                        txb_Item6E.Visible = True
                End Select
                Select Case KeyType7
                    Case "L"
                        cbx_KeyItem7.Visible = True
                        txb_KeyItem7.Visible = False
                        dtp_KeyItem7S.Visible = False
                        lb_SE7.Visible = False
                        dtp_KeyItem7E.Visible = False
                        txb_Item7S.Visible = False
                        txb_Item7E.Visible = False
                    Case "T"
                        cbx_KeyItem7.Visible = False
                        txb_KeyItem7.Visible = True
                        txb_KeyItem7.ImeMode = Windows.Forms.ImeMode.[On]
                        txb_KeyItem7.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem7S.Visible = False
                        lb_SE7.Visible = False
                        dtp_KeyItem7E.Visible = False
                        txb_Item7S.Visible = False
                        txb_Item7E.Visible = False
                    Case "N"
                        cbx_KeyItem7.Visible = False
                        txb_KeyItem7.Visible = True
                        txb_KeyItem7.ImeMode = Windows.Forms.ImeMode.[Off]
                        txb_KeyItem7.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem7S.Visible = False
                        lb_SE7.Visible = False
                        dtp_KeyItem7E.Visible = False
                        txb_Item7S.Visible = False
                        txb_Item7E.Visible = False
                    Case "D"
                        cbx_KeyItem7.Visible = False
                        txb_KeyItem7.Visible = False
                        dtp_KeyItem7S.Visible = True
                        lb_SE7.Visible = True
                        dtp_KeyItem7E.Visible = True
                        txb_Item7S.Visible = True
                        txb_Item7E.Visible = True
                End Select
                Select Case KeyType8
                    Case "L"
                        Cbx_KeyItem8.Visible = True
                        txb_KeyItem8.Visible = False
                        dtp_KeyItem8S.Visible = False
                        lb_SE8.Visible = False
                        dtp_KeyItem8E.Visible = False
                        txb_Item8S.Visible = False
                        txb_Item8E.Visible = False
                    Case "T"
                        Cbx_KeyItem8.Visible = False
                        txb_KeyItem8.Visible = True
                        txb_KeyItem8.ImeMode = Windows.Forms.ImeMode.[On]
                        txb_KeyItem8.TextAlign = HorizontalAlignment.Left
                        dtp_KeyItem8S.Visible = False
                        lb_SE8.Visible = False
                        dtp_KeyItem8E.Visible = False
                        txb_Item8S.Visible = False
                        txb_Item8E.Visible = False
                    Case "N"
                        Cbx_KeyItem8.Visible = False
                        txb_KeyItem8.Visible = True
                        txb_KeyItem8.ImeMode = Windows.Forms.ImeMode.[Off]
                        txb_KeyItem8.TextAlign = HorizontalAlignment.Right
                        dtp_KeyItem8S.Visible = False
                        lb_SE8.Visible = False
                        dtp_KeyItem8E.Visible = False
                        txb_Item8S.Visible = False
                        txb_Item8E.Visible = False
                    Case "D"
                        Cbx_KeyItem8.Visible = False
                        txb_KeyItem8.Visible = False
                        dtp_KeyItem8S.Visible = True
                        lb_SE8.Visible = True
                        dtp_KeyItem8E.Visible = True
                        txb_Item8S.Visible = True
                        txb_Item8E.Visible = True
                End Select

                '項目定義でinhibitにした項目の表示を制御
                If CStr(KeyDsp1) = "1" Then         '項目定義で表示フラグがイネビットのときはそのままテキスト項目表示
                    ' A flag of "1" only makes the label visible. The input controls keep the
                    ' visibility chosen by type above.
                    lb_KeyItem1.Visible = True
                End If
                If CStr(KeyDsp2) = "1" Then         '項目定義で表示フラグがイネビットのときはそのままテキスト項目表示
                    lb_KeyItem2.Visible = True
                End If
                If CStr(KeyDsp3) = "1" Then         '項目定義で表示フラグがイネビットのときはそのままテキスト項目表示
                    lb_KeyItem3.Visible = True
                End If
                If CStr(KeyDsp4) = "1" Then         '項目定義で表示フラグがイネビットのときはそのままテキスト項目表示
                    lb_KeyItem4.Visible = True
                End If
                If CStr(KeyDsp5) = "1" Then         '項目定義で表示フラグがイネビットのときはそのままテキスト項目表示
                    lb_KeyItem5.Visible = True
                End If
                If CStr(KeyDsp6) = "1" Then         '項目定義で表示フラグがイネビットのときはそのままテキスト項目表示
                    lb_KeyItem6.Visible = True
                End If
                If CStr(KeyDsp7) = "1" Then         '項目定義で表示フラグがイネビットのときはそのままテキスト項目表示
                    lb_KeyItem7.Visible = True
                End If
                If CStr(KeyDsp8) = "1" Then         '項目定義で表示フラグがイネビットのときはそのままテキスト項目表示
                    lb_KeyItem8.Visible = True
                End If
                ' A flag of "0" hides the label and every input control for that key, overriding
                ' the type choice; that is why these checks run after all the Select Case blocks.
                ' A flag other than "0" or "1" leaves the label as it was.
                If CStr(KeyDsp1) = "0" Then
                    lb_KeyItem1.Visible = False
                    cbx_KeyItem1.Visible = False
                    txb_KeyItem1.Visible = False
                    dtp_KeyItem1S.Visible = False
                    lb_SE1.Visible = False
                    dtp_KeyItem1E.Visible = False
                    txb_Item1S.Visible = False
                    txb_Item1E.Visible = False
                End If
                If CStr(KeyDsp2) = "0" Then
                    lb_KeyItem2.Visible = False
                    cbx_KeyItem2.Visible = False
                    txb_KeyItem2.Visible = False
                    dtp_KeyItem2S.Visible = False
                    lb_SE2.Visible = False
                    dtp_KeyItem2E.Visible = False
                    txb_Item2S.Visible = False
                    txb_Item2E.Visible = False
                End If
                If CStr(KeyDsp3) = "0" Then
                    lb_KeyItem3.Visible = False
                    cbx_KeyItem3.Visible = False
                    txb_KeyItem3.Visible = False
                    dtp_KeyItem3S.Visible = False
                    lb_SE3.Visible = False
                    dtp_KeyItem3E.Visible = False
                    txb_Item3S.Visible = False
                    txb_Item3E.Visible = False
                End If
                If CStr(KeyDsp4) = "0" Then
                    lb_KeyItem4.Visible = False
                    cbx_KeyItem4.Visible = False
                    txb_KeyItem4.Visible = False
                    dtp_KeyItem4S.Visible = False
                    lb_SE4.Visible = False
                    dtp_KeyItem4E.Visible = False
                    txb_Item4S.Visible = False
                    txb_Item4E.Visible = False
                End If
                If CStr(KeyDsp5) = "0" Then
                    lb_KeyItem5.Visible = False
                    cbx_KeyItem5.Visible = False
                    txb_KeyItem5.Visible = False
                    dtp_KeyItem5S.Visible = False
                    lb_SE5.Visible = False
                    dtp_KeyItem5E.Visible = False
                    txb_Item5S.Visible = False
                    txb_Item5E.Visible = False
                End If
                If CStr(KeyDsp6) = "0" Then
                    lb_KeyItem6.Visible = False
                    cbx_KeyItem6.Visible = False
                    txb_KeyItem6.Visible = False
                    dtp_KeyItem6S.Visible = False
                    lb_SE6.Visible = False
                    dtp_KeyItem6E.Visible = False
                    txb_Item6S.Visible = False
                    txb_Item6E.Visible = False
                End If
                If CStr(KeyDsp7) = "0" Then
                    lb_KeyItem7.Visible = False
                    cbx_KeyItem7.Visible = False
                    txb_KeyItem7.Visible = False
                    dtp_KeyItem7S.Visible = False
                    lb_SE7.Visible = False
                    dtp_KeyItem7E.Visible = False
                    txb_Item7S.Visible = False
                    txb_Item7E.Visible = False
                End If
                If CStr(KeyDsp8) = "0" Then
                    lb_KeyItem8.Visible = False
                    Cbx_KeyItem8.Visible = False
                    txb_KeyItem8.Visible = False
                    dtp_KeyItem8S.Visible = False
                    lb_SE8.Visible = False
                    dtp_KeyItem8E.Visible = False
                    txb_Item8S.Visible = False
                    txb_Item8E.Visible = False
                End If
                ' Called only after all eight KeyTypeN values have been stored and every key's
                ' visibility has been settled for this file.
                Call Stack_cbxItem()                 'コンボボックス項目のタイプがリストであれば内容をコンボボックスに格納

                ' Control.Focus succeeds only for a control that can take focus, which requires it
                ' to be visible, so the last of these three calls that succeeds decides where
                ' focus ends up. For key 1 of type L the combo box wins, for T or N the text box,
                ' and for D the start box keeps focus because the other two are hidden.
                txb_Item1S.Focus()                  '日付ならフォーカスは開始日付ボックス

                txb_KeyItem1.Focus()
                cbx_KeyItem1.Focus()
            Catch ex As Exception
                ' Any failure while parsing rows or laying out controls ends up here. Variables
                ' and controls assigned before the failing line keep their new values, because
                ' nothing is rolled back.
                MessageBox.Show("文書の種類ごとの検索キーワード表示処理でエラーが発生しました。" & Chr(13) & Chr(10) &
                                "エラー内容：" & ex.Message & Chr(13) & Chr(10) &
                                "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                                "Show_KeyEdit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' Continuflag is set to "NG", matching the file-open failure path.
                Continuflag = "NG"
                Exit Sub
            End Try
        End If

    End Sub

#End Region


End Class
