' Narrows a list of comma-separated document records to those matching the search fields on the
' form, and fills the eight key-item dropdowns from CSV files for the chosen document kind. The
' re-search click resets the table and saved keys, copies the current key inputs into the KeyItem
' fields, then filters Selectedlist in a fixed order: tree location, document name, document kind,
' registration date, then keywords joined by AND or OR. Each filter reads Selectedlist, collects
' the rows that pass into a new list, and assigns that list back, so each step only sees rows kept
' by the steps before it. Records are read by position: field 0 holds the registration timestamp,
' field 1 the document kind, and field 13 a backslash-separated path whose first four parts match
' the tree dropdowns and whose file name matches the document name. Set_KeyLength and SettxbWidth
' turn a configured key length into control widths.
Partial Public Class Frm_DocSearch
    Inherits System.Windows.Forms.Form

    '******************************************************************************
    '機能：キーボックス横幅設定
    '
    '引数：ARG1:KEY:キーボックスの横幅
    '　　：ARG2:ByRef KeyWidthLength As Object:設定されたテキストの横幅長さ
    '
    '戻り値：なし
    '
    '機能説明：テキストボックスの横幅長さ設定（規定の文字数をTextBoxに設定）
    '******************************************************************************
    Public Sub Set_KeyLength(ByVal KeyWidth As Object, ByRef KeyWidthLength As Object)
        ' An empty setting gives the default width of 100 and no parsing is tried.
        If KeyWidth = "" Then
            KeyWidthLength = 100
            Exit Sub
        End If

        Try
            ' The width is ten units per character, so "12" gives 120. A value Integer.Parse
            ' rejects, such as "ab", lands in the Catch and gives 0.
            KeyWidthLength = Integer.Parse(CStr(KeyWidth)) * 10
        Catch ex As Exception
            KeyWidthLength = 0
        End Try
    End Sub

    '******************************************************************************
    '機能：テキストボックス横幅設定
    '
    '引数：ARG1:txblength:キーボックスの横幅
    '　　：ARG2:ByRef txbWidth:キー項目名の横幅
    '
    '戻り値：なし
    '******************************************************************************
    Public Sub SettxbWidth(ByVal txblength As Object, ByRef txbWidth As Object)

        ' A length of 0 gives 146. Lengths 16 to 19 grow by 14 per character, from 216 up to 258.
        ' Every other value, including 1 to 15 and anything above 19, falls to Case Else and gives
        ' 272.
        Select Case txblength
            Case 0
                txbWidth = 146
            Case 16
                txbWidth = 216
            Case 17
                txbWidth = 230
            Case 18
                txbWidth = 244
            Case 19
                txbWidth = 258
            Case Else
                txbWidth = 272
        End Select
    End Sub

    '******************************************************************************
    '機能：コンボボックス
    '
    '引数：なし
    '
    '戻り値：なし
    '******************************************************************************
    Public Sub Stack_cbxItem()

        '項目名１
        cbx_KeyItem1.Items.Clear()

        Dim buf As String
        ' The list file is System_Env_Folder\<kind text>\項目名N_<kind text>.csv, with N as a
        ' full-width digit. The name must match exactly or the dropdown stays empty.
        buf = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名１" & "_" & cbx_DocKind.Text & ".csv"
        ' If the file is missing, the dropdown stays empty after the Clear above. Paramlist is
        ' replaced with a new list before each file so that entries loaded for the previous item
        ' are not added again. Whatever the list holds after Master.StackDBlist returns becomes
        ' the dropdown entries, in list order.
        If System.IO.File.Exists(buf) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(buf, Paramlist)

            For Each item In Paramlist
                cbx_KeyItem1.Items.Add(item)
            Next
        End If

        '項目名2
        cbx_KeyItem2.Items.Clear()

        ' Items 2 to 8 repeat the same steps. Only the full-width digit in the file name and the
        ' target dropdown change.
        buf = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名２" & "_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(buf) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(buf, Paramlist)

            For Each item In Paramlist
                cbx_KeyItem2.Items.Add(item)
            Next
        End If

        '項目名3
        cbx_KeyItem3.Items.Clear()

        buf = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名３" & "_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(buf) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(buf, Paramlist)

            For Each item In Paramlist
                cbx_KeyItem3.Items.Add(item)
            Next
        End If

        '項目名4
        cbx_KeyItem4.Items.Clear()

        buf = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名４" & "_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(buf) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(buf, Paramlist)

            For Each item In Paramlist
                cbx_KeyItem4.Items.Add(item)
            Next
        End If

        '項目名5
        cbx_KeyItem5.Items.Clear()

        buf = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名５" & "_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(buf) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(buf, Paramlist)

            For Each item In Paramlist
                cbx_KeyItem5.Items.Add(item)
            Next
        End If

        '項目名6
        cbx_KeyItem6.Items.Clear()
        buf = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名６" & "_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(buf) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(buf, Paramlist)

            For Each item In Paramlist
                cbx_KeyItem6.Items.Add(item)
            Next
        End If

        '項目名7
        cbx_KeyItem7.Items.Clear()

        buf = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名７" & "_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(buf) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(buf, Paramlist)

            For Each item In Paramlist
                cbx_KeyItem7.Items.Add(item)
            Next
        End If

        '項目名8
        Cbx_KeyItem8.Items.Clear()

        buf = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名８" & "_" & cbx_DocKind.Text & ".csv"
        If System.IO.File.Exists(buf) Then
            Paramlist = New List(Of String)
            Master.StackDBlist(buf, Paramlist)

            For Each item In Paramlist
                Cbx_KeyItem8.Items.Add(item)
            Next
        End If
    End Sub
    ''' <summary>
    ''' The filters run in this order, and each one narrows the list the previous one left, so
    ''' moving a call changes which rows later filters see.
    ''' </summary>
    Private Sub btn_Search_m_Click(sender As Object, e As EventArgs) Handles btn_Search_m.Click

        '再検索ボタン表示処理
        clear_Table()

        'キーボックス退避エリア初期化
        Clear_SaveArea()

        '現在、キーボックスに入っている文字列を退避エリアにセットする
        Save_KeyItem()

        ' The message is set, but the search still runs. Every filter then works on an empty list,
        ' and the grid is shown empty.
        If DataBaselist.Count = 0 Then
            lb_FindRecCnt.Text = "キーワードを指定して登録したデータはありません"
        End If

        '検索データをコピーしておく
        Selectedlist = DataBaselist

        'ツリー検索
        Search_Tree()

        '文書名検索
        Search_DocName()

        ' Search_DocName sets ErrMsg1 when a record has fewer than 14 fields. The click stops
        ' here, so the grid stays cleared and the buttons stay as clear_Table left them.
        If ErrMsg1.Text <> "" Then
            Exit Sub
        End If

        '書類種類検索
        Search_DocKind()

        '登録日付検索
        Search_DocRegDate()

        'キーワード検索（項目１～項目8をAnd条件またはOR条件で検索）
        If CHK_AND.Checked = True Then
            Search_KeyWord_AND()
        Else
            Search_KeyWord_OR()
        End If

        Show_DataGridview()

        ' Both branches show btn_Search and hide btn_Search_m. Only a non-empty result also shows
        ' btn_BindOpen and hides its _m and _e variants.
        If Selectedlist.Count > 0 Then
            btn_BindOpen.Visible = True
            btn_BindOpen_m.Visible = False
            btn_BindOpen_e.Visible = False
            btn_Search.Visible = True
            btn_Search_m.Visible = False

        Else
            '検索結果がない場合
            btn_Search.Visible = True
            btn_Search_m.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Resets messages, grid rows, and search buttons, and gives Selectedlist and
    ''' DeleteTimeStamplist new empty lists. The click handler runs this before the filters start.
    ''' </summary>
    Public Sub clear_Table()

        ErrMsg1.Text = ""
        InfoMsg1.Text = ""

        DataGridView1.Rows.Clear()

        btn_Search.Visible = True
        btn_Search_m.Visible = False

        Selectedlist = New List(Of String)
        Selectedlist.Clear()
        DeleteTimeStamplist = New List(Of String)

        '保存領域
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
    ''' For each item the dropdown text is saved first, and the text box text then overwrites it
    ''' when the box is filled. If cbx_KeyItem1 holds "A" and txb_KeyItem1 holds "B", KeyItem1 ends
    ''' as "B". Empty controls leave the saved value untouched, which is why the click clears the
    ''' save area first.
    ''' </summary>
    Public Sub Save_KeyItem()

        'キーコンボボックス
        If cbx_KeyItem1.Text <> "" Then
            KeyItem1 = cbx_KeyItem1.Text
        End If

        If txb_KeyItem1.Text <> "" Then
            KeyItem1 = txb_KeyItem1.Text
        End If

        ' The range start and end values are saved only when filled. An empty box keeps whatever
        ' value was stored before.
        If txb_Item1S.Text <> "" Then
            KeyItem1S = txb_Item1S.Text
        End If
        If txb_Item1E.Text <> "" Then
            KeyItem1E = txb_Item1E.Text
        End If

        If cbx_KeyItem2.Text <> "" Then
            KeyItem2 = cbx_KeyItem2.Text
        End If

        If txb_KeyItem2.Text <> "" Then
            KeyItem2 = txb_KeyItem2.Text
        End If
        If txb_Item2S.Text <> "" Then
            KeyItem2S = txb_Item2S.Text
        End If
        If txb_Item2E.Text <> "" Then
            KeyItem2E = txb_Item2E.Text
        End If

        If cbx_KeyItem3.Text <> "" Then
            KeyItem3 = cbx_KeyItem3.Text
        End If

        If txb_KeyItem3.Text <> "" Then
            KeyItem3 = txb_KeyItem3.Text
        End If

        If txb_Item3S.Text <> "" Then
            KeyItem3S = txb_Item3S.Text
        End If

        If txb_Item3E.Text <> "" Then
            KeyItem3E = txb_Item3E.Text
        End If

        If cbx_KeyItem4.Text <> "" Then
            KeyItem4 = cbx_KeyItem4.Text
        End If

        If txb_KeyItem4.Text <> "" Then
            KeyItem4 = txb_KeyItem4.Text
        End If

        If txb_Item4S.Text <> "" Then
            KeyItem4S = txb_Item4S.Text
        End If

        If txb_Item4E.Text <> "" Then
            KeyItem4E = txb_Item4E.Text
        End If

        If cbx_KeyItem5.Text <> "" Then
            KeyItem5 = cbx_KeyItem5.Text
        End If

        If txb_KeyItem5.Text <> "" Then
            KeyItem5 = txb_KeyItem5.Text
        End If

        If txb_Item5S.Text <> "" Then
            KeyItem5S = txb_Item5S.Text
        End If

        If txb_Item5E.Text <> "" Then
            KeyItem5E = txb_Item5E.Text
        End If

        If cbx_KeyItem6.Text <> "" Then
            KeyItem6 = cbx_KeyItem6.Text
        End If

        If txb_KeyItem6.Text <> "" Then
            KeyItem6 = txb_KeyItem6.Text
        End If

        If txb_Item6S.Text <> "" Then
            KeyItem6S = txb_Item6S.Text
        End If

        If txb_Item6E.Text <> "" Then
            KeyItem6E = txb_Item6E.Text
        End If


        If cbx_KeyItem7.Text <> "" Then
            KeyItem7 = cbx_KeyItem7.Text
        End If

        If txb_KeyItem7.Text <> "" Then
            KeyItem7 = txb_KeyItem7.Text
        End If

        If txb_Item7S.Text <> "" Then
            KeyItem7S = txb_Item7S.Text
        End If

        If txb_Item7E.Text <> "" Then
            KeyItem7E = txb_Item7E.Text
        End If

        ' Item 8 follows the same order: the dropdown first, then the text box wins when filled.
        If Cbx_KeyItem8.Text <> "" Then
            KeyItem8 = Cbx_KeyItem8.Text
        End If

        'キーテキストボックス
        If txb_KeyItem8.Text <> "" Then
            KeyItem8 = txb_KeyItem8.Text
        End If

        If txb_Item8S.Text <> "" Then
            KeyItem8S = txb_Item8S.Text
        End If

        If txb_Item8E.Text <> "" Then
            KeyItem8E = txb_Item8E.Text
        End If

    End Sub

    Public Sub Search_Tree()
        ' The concatenation is empty only when all four tree dropdowns are empty, and in that case
        ' the whole tree filter is skipped.
        If cbx_StorageName.Text & cbx_SyokoName.Text & cbx_CabinetName.Text & cbx_FolderName.Text <> "" Then
            Dim Zenntou() As String
            Dim Selectedlisttmp As List(Of String)
            Selectedlisttmp = New List(Of String)

            Dim bufline As String
            If cbx_StorageName.Text <> "" Then
                Selectedlisttmp = New List(Of String)
                For i As Integer = 0 To Selectedlist.Count - 1 Step 1
                    bufline = Selectedlist(i)
                    'データを「","」スプリット
                    Zenntou = bufline.Split(",")

                    'データベースのtree項目名称をスプリット（「\」たち分ける）
                    Dim DocumentName_bufs() As String
                    ' Field 13 is split on backslashes. For "A\B\C\D\doc.pdf", part 0 "A" is
                    ' compared with cbx_StorageName, part 1 "B" with cbx_SyokoName, part 2 "C"
                    ' with cbx_CabinetName, and part 3 "D" with cbx_FolderName.
                    DocumentName_bufs = Zenntou(13).Split("\")
                    '書棚名 =DocumentName_bufs(0)
                    If DocumentName_bufs(0) = cbx_StorageName.Text Then
                        '書棚名が一致した場合
                        Selectedlisttmp.Add(bufline)
                    End If
                Next
                ' Each filled level filters the survivors of the level before it, so all filled
                ' levels must match together. An empty level is skipped and does not stop the
                ' lower levels from being checked.
                Selectedlist = Selectedlisttmp
            End If

            If cbx_SyokoName.Text <> "" Then
                Selectedlisttmp = New List(Of String)
                For i As Integer = 0 To Selectedlist.Count - 1 Step 1
                    bufline = Selectedlist(i)
                    'データを「","」スプリット
                    Zenntou = bufline.Split(",")

                    'データベースのtree項目名称をスプリット（「\」たち分ける）
                    Dim DocumentName_bufs() As String
                    DocumentName_bufs = Zenntou(13).Split("\")
                    '書庫名 =DocumentName_bufs(1)
                    If DocumentName_bufs(1) = cbx_SyokoName.Text Then
                        '書庫名が一致した場合
                        Selectedlisttmp.Add(bufline)
                    End If
                Next
                Selectedlist = Selectedlisttmp
            End If

            '段名称（フォルダ）検索
            If cbx_CabinetName.Text <> "" Then
                Selectedlisttmp = New List(Of String)
                For i As Integer = 0 To Selectedlist.Count - 1 Step 1
                    bufline = Selectedlist(i)
                    'データを「","」スプリット
                    Zenntou = bufline.Split(",")

                    'データベースのtree項目名称をスプリット（「\」たち分ける）
                    Dim DocumentName_bufs() As String
                    DocumentName_bufs = Zenntou(13).Split("\")
                    '段名称 =DocumentName_bufs(2)
                    If DocumentName_bufs(2) = cbx_CabinetName.Text Then
                        '段名称が一致した場合
                        Selectedlisttmp.Add(bufline)
                    End If
                Next
                Selectedlist = Selectedlisttmp
            End If

            'フォルダ名称検索
            If cbx_FolderName.Text <> "" Then
                Selectedlisttmp = New List(Of String)
                For i As Integer = 0 To Selectedlist.Count - 1 Step 1
                    bufline = Selectedlist(i)
                    'データを「","」スプリット
                    Zenntou = bufline.Split(",")

                    'データベースのtree項目名称をスプリット（「\」たち分ける）
                    Dim DocumentName_bufs() As String
                    DocumentName_bufs = Zenntou(13).Split("\")
                    'フォルダ名称=DocumentName_bufs(3)
                    If DocumentName_bufs(3) = cbx_FolderName.Text Then
                        'フォルダ名称一致した場合
                        Selectedlisttmp.Add(bufline)
                    End If
                Next
                Selectedlist = Selectedlisttmp
            End If
        End If
    End Sub

    Public Sub Search_DocName()
        If txb_DocName.Text <> "" Then
            ' ErrMsg1 is cleared only when a document name is entered. The click handler reads it
            ' right after this method returns.
            ErrMsg1.Text = ""
            Dim Selectedlisttmp As List(Of String)
            Selectedlisttmp = New List(Of String)

            For i As Integer = 0 To Selectedlist.Count - 1 Step 1
                Dim bufline As String = Selectedlist(i)
                Dim bufs() As String
                'データを「","」スプリット
                bufs = bufline.Split(",")

                ' A single short record aborts the filter with Selectedlist unchanged. The click
                ' handler sees the message and stops.
                If bufs.Length < 14 Then
                    ErrMsg1.Text = "検索用データベースの項目数が正しくありません"
                    Exit Sub
                End If

                ' Only the file name without its extension is compared. For "A\B\C\D\report.pdf"
                ' the name is "report".
                Dim Namebuf As String = System.IO.Path.GetFileNameWithoutExtension(bufs(13))

                ' Exactly one of the four mode blocks can match the dropdown text. If the text
                ' matches none of them, no record is added and the result becomes empty.
                If cbx_DocNameSearchMode.Text = "部分一致" Then
                    ' String.Contains compares ordinally and is case-sensitive. The prefix and
                    ' suffix modes below pass OrdinalIgnoreCase, so "Rep" matches "report" there
                    ' but not here.
                    If Namebuf.Contains(txb_DocName.Text) Then
                        'コンボボックス項目一致した場合
                        Selectedlisttmp.Add(Selectedlist(i))
                    End If
                End If

                If cbx_DocNameSearchMode.Text = "前方一致" Then
                    If Namebuf.StartsWith(txb_DocName.Text, StringComparison.OrdinalIgnoreCase) Then
                        'コンボボックス項目一致した場合
                        Selectedlisttmp.Add(Selectedlist(i))
                    End If
                End If

                If cbx_DocNameSearchMode.Text = "後方一致" Then
                    If Namebuf.EndsWith(txb_DocName.Text, StringComparison.OrdinalIgnoreCase) Then
                        'コンボボックス項目一致した場合
                        Selectedlisttmp.Add(Selectedlist(i))
                    End If
                End If

                If cbx_DocNameSearchMode.Text = "完全一致" Then
                    If Namebuf = txb_DocName.Text Then
                        'コンボボックス項目一致した場合
                        Selectedlisttmp.Add(Selectedlist(i))
                    End If
                End If
            Next
            Selectedlist = Selectedlisttmp
        End If
    End Sub

    'Selectedlistから書類種類で抽出する
    Public Sub Search_DocKind()
        ' An empty kind dropdown skips this filter. Otherwise field 1 must equal the dropdown text
        ' exactly.
        If cbx_DocKind.Text <> "" Then
            Dim Selectedlisttmp As List(Of String)
            Selectedlisttmp = New List(Of String)

            For i As Integer = 0 To Selectedlist.Count - 1 Step 1
                Dim Zenntou() As String
                Zenntou = Selectedlist(i).Split(",")

                If Zenntou(1) = cbx_DocKind.Text Then
                    'コンボボックス項目一致した場合
                    Selectedlisttmp.Add(Selectedlist(i))
                End If
            Next
            Selectedlist = Selectedlisttmp
        End If
    End Sub
    Public Sub Search_DocRegDate()
        '登録日付範囲開始
        If (txb_DocRegDateS.Text = "" And txb_DocRegDateE.Text = "") Then
            Exit Sub
        End If

        ' With only a start date, the record's day must equal that date exactly. The start date is
        ' not used as a lower bound here.
        If (txb_DocRegDateS.Text <> "" And txb_DocRegDateE.Text = "") Then
            Dim sTargetDate As Date
            Dim Selectedlisttmp As List(Of String)
            Selectedlisttmp = New List(Of String)

            Dim itemkey() As String
            Dim tatajihenkann() As String
            For i As Integer = 0 To Selectedlist.Count - 1 Step 1

                ' The record date is built from the first two dash-separated parts of field 0.
                ' Parts "2019" and "0813" give "2019/08/13", so everything after the day is
                ' dropped before the compare.
                itemkey = Selectedlist(i).Split(",")
                'itemkey(0)は日付データ"2019-0813-59 501"
                '時までカットしたいので
                tatajihenkann = itemkey(0).Split("-")

                '分、秒をカットしたい
                sTargetDate = CDate(tatajihenkann(0) & "/" & tatajihenkann(1).Substring(0, 2) & "/" & tatajihenkann(1).Substring(2, 2))
                ' Date.Parse runs inside the Try for every record. If the start text cannot be
                ' parsed, each record is skipped silently and the result is empty.
                Try
                    '登録日 = 基準日
                    If Date.Compare(sTargetDate, Date.Parse(txb_DocRegDateS.Text)) = 0 Then
                        '指定日付と一致した場合
                        Selectedlisttmp.Add(Selectedlist(i))
                    End If
                Catch ex As Exception
                End Try
            Next
            Selectedlist = Selectedlisttmp
            Exit Sub
        End If

        If (txb_DocRegDateS.Text <> "" And txb_DocRegDateE.Text <> "") Then
            Dim sTargetDate As Date
            Dim Selectedlisttmp As List(Of String)
            Selectedlisttmp = New List(Of String)

            Dim itemkey() As String
            Dim tatajihenkann() As String
            For i As Integer = 0 To Selectedlist.Count - 1 Step 1

                itemkey = Selectedlist(i).Split(",")
                '時までカットしたいので
                tatajihenkann = itemkey(0).Split("-")

                '分、秒をカットしたい
                sTargetDate = CDate(tatajihenkann(0) & "/" & tatajihenkann(1).Substring(0, 2) & "/" & tatajihenkann(1).Substring(2, 2))
                ' Both bounds are inclusive. The record date is read from field 0 as in the
                ' start-only branch. An unparseable bound drops every record, as there.
                Try
                    '基準日<= 登録日 <= 終了日
                    If Date.Compare(sTargetDate, Date.Parse(txb_DocRegDateS.Text)) >= 0 And Date.Compare(sTargetDate, Date.Parse(txb_DocRegDateE.Text)) <= 0 Then
                        '指定日付範囲内の場合
                        Selectedlisttmp.Add(Selectedlist(i))
                    End If
                Catch ex As Exception
                End Try
            Next
            Selectedlist = Selectedlisttmp
            Exit Sub
        End If

        ' With only an end date, the lower bound is fixed at 1900/01/01. With an end date of
        ' 2019/08/31, a record dated 2019/08/13 is kept and one dated 2019/09/01 is dropped.
        If (txb_DocRegDateS.Text = "" And txb_DocRegDateE.Text <> "") Then
            Dim sTargetDate As Date
            Dim Selectedlisttmp As List(Of String)
            Selectedlisttmp = New List(Of String)

            Dim itemkey() As String
            Dim tatajihenkann() As String
            For i As Integer = 0 To Selectedlist.Count - 1 Step 1

                itemkey = Selectedlist(i).Split(",")
                '時までカットしたいので
                tatajihenkann = itemkey(0).Split("-")

                '分、秒をカットしたい
                sTargetDate = CDate(tatajihenkann(0) & "/" & tatajihenkann(1).Substring(0, 2) & "/" & tatajihenkann(1).Substring(2, 2))
                ' If the end text cannot be parsed, every record lands in the empty Catch and the
                ' filtered list comes out empty.
                Try
                    '1900/01/01 <= 登録日 <= 終了日
                    If Date.Compare(sTargetDate, Date.Parse("1900/01/01")) >= 0 And Date.Compare(sTargetDate, Date.Parse(txb_DocRegDateE.Text)) <= 0 Then
                        '指定日付範囲内の場合
                        Selectedlisttmp.Add(Selectedlist(i))
                    End If
                Catch ex As Exception
                End Try
            Next
            Selectedlist = Selectedlisttmp
            Exit Sub
        End If
    End Sub

End Class
