' Saves the search-item layout edited on this form to Shift_JIS CSV files under System_Env_Folder.
' The save button first runs check_KeyWordLayout, which shows the first problem in ErrMsg1 and
' leaves the shared continueflag at "NG" unless every check passes. Only then does it call
' Put_KeyWordLayout, Put_DocKind and the Put_cbxItemN writers, in that order. Put_KeyWordLayout
' copies control states into the shared KeyDsp/KeyName/KeyType/KeyWidth fields, writes eight fixed
' records to the kind's definition file and creates the kind's folder that the list writers then
' write into. Every writer opens its file with FileMode.Create, so the old content is replaced.
Option Explicit On

Imports System.Text ' ファイル出力で、エンコード指定用
Imports System.IO ' ファイル出力で、StreamWriterクラス用

Partial Public Class Frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches item 8's inputs to the date layout. The list combo and width box are disabled, and
    ''' the key combo, key text box and list box are hidden. txb_Item8S and the date picker are
    ''' shown. ErrMsg1 is cleared so an old error does not stay beside the new layout.
    ''' </summary>
    Private Sub chk_Date8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbt_Date8.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item8.Enabled = False
        txb_chr8.Enabled = False
        Cbx_KeyItem8.Visible = False
        txb_KeyItem8.Visible = False
        txb_Item8S.Visible = True
        dtp_KeyItem8.Visible = True
        lbx_Item8.Visible = False
    End Sub

    ''' <summary>
    ''' Save handler. The order matters: validation comes first, then the definition file, then the
    ''' list files. The definition file goes before the list files because Put_KeyWordLayout creates
    ''' the kind's folder that the Put_cbxItemN writers open their files in.
    ''' </summary>
    Private Sub btn_Set2_m_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Set2_m.Click
        '-------------------------------------------------------------------------
        InfoMsg1.Text = ""
        SavedMsg2.Text = ""
        check_KeyWordLayout()
        ' continueflag is shared state. check_KeyWordLayout sets it to "NG" on entry and clears it
        ' to "" only after a full pass.
        If continueflag = "NG" Then
            Exit Sub
        End If
        ' Put_KeyWordLayout reads the confirmed labels, which the validation above has just
        ' compared with the name boxes.
        Put_KeyWordLayout()
        '文書の種類一覧表編集
        Put_DocKind()
        ' A list file is rewritten only for items whose list radio is checked. With rbt_cbx1 and
        ' rbt_cbx3 checked, for example, only 項目名１_<kind>.csv and 項目名３_<kind>.csv are replaced.
        ' Files of other items are left as they were.
        If rbt_cbx1.Checked = True Then
            'cbx_Item1すべてをcsvに書き込む
            Put_cbxItem1()
        End If
        If rbt_cbx2.Checked = True Then
            'cbx_Item2を書き込む
            Put_cbxItem2()
        End If
        If rbt_cbx3.Checked = True Then
            'cbx_Item3を書き込む
            Put_cbxItem3()
        End If
        If rbt_cbx4.Checked = True Then
            'cbx_Item4を書き込む
            Put_cbxItem4()
        End If
        If rbt_cbx5.Checked = True Then
            'cbx_Item5を書き込む
            Put_cbxItem5()
        End If
        If rbt_cbx6.Checked = True Then
            'cbx_Item6を書き込む
            Put_cbxItem6()
        End If
        If rbt_cbx7.Checked = True Then
            'cbx_Item7を書き込む
            Put_cbxItem7()
        End If
        If rbt_cbx8.Checked = True Then
            'cbx_Item8を書き込む
            Put_cbxItem8()
        End If
        ' After a save both save buttons are disabled and hidden and btn_Set2_e is shown, so this
        ' state offers no second save. InfoMsg1 tells the user to go back before adding a document
        ' kind.
        SavedMsg2.Text = "設定内容を項目定義ファイルに保存しました。"
        btn_Set2.Enabled = False
        btn_Set2_m.Enabled = False
        btn_Set2.Visible = False
        btn_Set2_m.Visible = False
        btn_Set2_e.Visible = True
        InfoMsg1.Text = "文書の種類を追加する場合は、一旦戻ってから再度設定してください"
    End Sub

    ''' <summary>
    ''' Validates the form before saving. continueflag is set to "NG" first, and each failed check
    ''' puts a message in ErrMsg1 and exits. The flag is therefore cleared only when the method
    ''' reaches its end. Checks stop at the first failure, so one message shows at a time.
    ''' </summary>
    Sub check_KeyWordLayout()
        ErrMsg1.Text = ""
        continueflag = "NG"
        If cbx_DocKind.Text = "" Then
            ErrMsg1.Text = "文書の種類が指定されていません"
            cbx_DocKind.Focus()
            Exit Sub
        End If
        ' The definition file joins its fields with bare commas and no quoting. A comma in any
        ' confirmed name (the labels) or width would shift every later column: a name "A,B" turns
        ' a seven-field record into eight. All eight items are checked, whether displayed or not.
        If (lb_KeyItem1.Text & lb_KeyItem2.Text & lb_KeyItem3.Text & lb_KeyItem4.Text & lb_KeyItem5.Text & lb_KeyItem6.Text & lb_KeyItem7.Text & lb_KeyItem8.Text & _
            txb_chr1.Text & txb_chr2.Text & txb_chr3.Text & txb_chr4.Text & txb_chr5.Text & txb_chr6.Text & txb_chr7.Text & txb_chr8.Text).Contains(",") Then
            ErrMsg1.Text = "項目名・桁数に「,」は使用できません"
            Exit Sub
        End If
        ' The per-item checks apply only to items marked for display. Such an item needs an
        ' entered name, a confirmed name, and at least one choice if it is a list. Hidden items
        ' pass these checks whatever they hold.
        If rbt_dspon1.Checked = True Then
            If txb_ItemName1.Text = "" Then
                ErrMsg1.Text = "項目名１が指定されていません"
                Exit Sub
            End If
            ' The label holds the name confirmed with Enter, and Put_KeyWordLayout writes the
            ' label, not the text box. Requiring the two to match makes the saved name equal to
            ' what the user sees in the box.
            If txb_ItemName1.Text <> lb_KeyItem1.Text Then
                ErrMsg1.Text = "項目名１のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            ' A list item with no choices would give searchers nothing to pick, and Put_cbxItem1
            ' would write an empty file.
            If rbt_cbx1.Checked = True Then
                If cbx_Item1.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名１のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If
        If rbt_dspon2.Checked = True Then
            If txb_ItemName2.Text = "" Then
                ErrMsg1.Text = "項目名２が指定されていません"
                Exit Sub
            End If
            If txb_ItemName2.Text <> lb_KeyItem2.Text Then
                ErrMsg1.Text = "項目名２のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If rbt_cbx2.Checked = True Then
                If cbx_Item2.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名２のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If
        If rbt_dspon3.Checked = True Then
            If txb_ItemName3.Text = "" Then
                ErrMsg1.Text = "項目名３が指定されていません"
                Exit Sub
            End If
            If txb_ItemName3.Text <> lb_KeyItem3.Text Then
                ErrMsg1.Text = "項目名３のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If rbt_cbx3.Checked = True Then
                If cbx_Item3.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名３のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If
        If rbt_dspon4.Checked = True Then
            If txb_ItemName4.Text = "" Then
                ErrMsg1.Text = "項目名４が指定されていません"
                Exit Sub
            End If
            If txb_ItemName4.Text <> lb_KeyItem4.Text Then
                ErrMsg1.Text = "項目名４のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If rbt_cbx4.Checked = True Then
                If cbx_Item4.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名４のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If
        If rbt_dspon5.Checked = True Then
            If txb_ItemName5.Text = "" Then
                ErrMsg1.Text = "項目名５が指定されていません"
                Exit Sub
            End If
            If txb_ItemName5.Text <> lb_KeyItem5.Text Then
                ErrMsg1.Text = "項目名５のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If rbt_cbx5.Checked = True Then
                If cbx_Item5.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名５のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If
        If rbt_dspon6.Checked = True Then
            If txb_ItemName6.Text = "" Then
                ErrMsg1.Text = "項目名６が指定されていません"
                Exit Sub
            End If
            If txb_ItemName6.Text <> lb_KeyItem6.Text Then
                ErrMsg1.Text = "項目名６のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If rbt_cbx6.Checked = True Then
                If cbx_Item6.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名６のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If
        If rbt_dspon7.Checked = True Then
            If txb_ItemName7.Text = "" Then
                ErrMsg1.Text = "項目名７が指定されていません"
                Exit Sub
            End If
            If txb_ItemName7.Text <> lb_KeyItem7.Text Then
                ErrMsg1.Text = "項目名７のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If rbt_cbx7.Checked = True Then
                If cbx_Item7.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名７のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If
        If rbt_dspon8.Checked = True Then
            If txb_ItemName8.Text = "" Then
                ErrMsg1.Text = "項目名８が指定されていません"
                Exit Sub
            End If
            If txb_ItemName8.Text <> lb_KeyItem8.Text Then
                ErrMsg1.Text = "項目名８のテキストボックスでEnterキー押下で確定してください"
                Exit Sub
            End If
            If rbt_cbx8.Checked = True Then
                If cbx_Item8.Items.Count = 0 Then
                    ErrMsg1.Text = "項目名８のリスト項目に選択項目が設定されていません"
                    Exit Sub
                End If
            End If
        End If
        ' Every failing check exits earlier, so ErrMsg1 is empty whenever this point is reached
        ' and the flag is cleared here.
        If ErrMsg1.Text = "" Then
            continueflag = ""
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Copies the form's state into the shared Key* fields and writes 項目定義_&lt;kind&gt;.csv. It
    ''' does not test continueflag itself, so the caller must validate first.
    ''' </summary>
    Sub Put_KeyWordLayout()
        ' This "0" pass, followed by the "1" pass below, sets each KeyDspN to '1' exactly when its
        ' display radio is checked and to '0' otherwise.
        If rbt_dspon1.Checked = False Then
            KeyDsp1 = "0"c
        End If
        If rbt_dspon2.Checked = False Then
            KeyDsp2 = "0"c
        End If
        If rbt_dspon3.Checked = False Then
            KeyDsp3 = "0"c
        End If
        If rbt_dspon4.Checked = False Then
            KeyDsp4 = "0"c
        End If
        If rbt_dspon5.Checked = False Then
            KeyDsp5 = "0"c
        End If
        If rbt_dspon6.Checked = False Then
            KeyDsp6 = "0"c
        End If
        If rbt_dspon7.Checked = False Then
            KeyDsp7 = "0"c
        End If
        If rbt_dspon8.Checked = False Then
            KeyDsp8 = "0"c
        End If
        If rbt_dspon1.Checked = True Then
            KeyDsp1 = "1"c
        End If
        If rbt_dspon2.Checked = True Then
            KeyDsp2 = "1"c
        End If
        If rbt_dspon3.Checked = True Then
            KeyDsp3 = "1"c
        End If
        If rbt_dspon4.Checked = True Then
            KeyDsp4 = "1"c
        End If
        If rbt_dspon5.Checked = True Then
            KeyDsp5 = "1"c
        End If
        If rbt_dspon6.Checked = True Then
            KeyDsp6 = "1"c
        End If
        If rbt_dspon7.Checked = True Then
            KeyDsp7 = "1"c
        End If
        If rbt_dspon8.Checked = True Then
            KeyDsp8 = "1"c
        End If
        ' Names come from the confirmed labels, not from the name text boxes.
        KeyName1 = lb_KeyItem1.Text
        KeyName2 = lb_KeyItem2.Text
        KeyName3 = lb_KeyItem3.Text
        KeyName4 = lb_KeyItem4.Text
        KeyName5 = lb_KeyItem5.Text
        KeyName6 = lb_KeyItem6.Text
        KeyName7 = lb_KeyItem7.Text
        KeyName8 = lb_KeyItem8.Text
        ' Type codes are list L, text T, number N and date D. If none of an item's four radios is
        ' checked, its KeyType keeps whatever the shared field already held.
        If rbt_cbx1.Checked = True Then
            KeyType1 = "L"
        End If
        If rbt_txbC1.Checked = True Then
            KeyType1 = "T"
        End If
        If rbt_txbN1.Checked = True Then
            KeyType1 = "N"
        End If
        If rbt_Date1.Checked = True Then
            KeyType1 = "D"
        End If
        If rbt_cbx2.Checked = True Then
            KeyType2 = "L"
        End If
        If rbt_txbC2.Checked = True Then
            KeyType2 = "T"
        End If
        If rbt_txbN2.Checked = True Then
            KeyType2 = "N"
        End If
        If rbt_Date2.Checked = True Then
            KeyType2 = "D"
        End If
        If rbt_cbx3.Checked = True Then
            KeyType3 = "L"
        End If
        If rbt_txbC3.Checked = True Then
            KeyType3 = "T"
        End If
        If rbt_txbN3.Checked = True Then
            KeyType3 = "N"
        End If
        If rbt_Date3.Checked = True Then
            KeyType3 = "D"
        End If
        If rbt_cbx4.Checked = True Then
            KeyType4 = "L"
        End If
        If rbt_txbC4.Checked = True Then
            KeyType4 = "T"
        End If
        If rbt_txbN4.Checked = True Then
            KeyType4 = "N"
        End If
        If rbt_Date4.Checked = True Then
            KeyType4 = "D"
        End If
        If rbt_cbx5.Checked = True Then
            KeyType5 = "L"
        End If
        If rbt_txbC5.Checked = True Then
            KeyType5 = "T"
        End If
        If rbt_txbN5.Checked = True Then
            KeyType5 = "N"
        End If
        If rbt_Date5.Checked = True Then
            KeyType5 = "D"
        End If
        If rbt_cbx6.Checked = True Then
            KeyType6 = "L"
        End If
        If rbt_txbC6.Checked = True Then
            KeyType6 = "T"
        End If
        If rbt_txbN6.Checked = True Then
            KeyType6 = "N"
        End If
        If rbt_Date6.Checked = True Then
            KeyType6 = "D"
        End If
        If rbt_cbx7.Checked = True Then
            KeyType7 = "L"
        End If
        If rbt_txbC7.Checked = True Then
            KeyType7 = "T"
        End If
        If rbt_txbN7.Checked = True Then
            KeyType7 = "N"
        End If
        If rbt_Date7.Checked = True Then
            KeyType7 = "D"
        End If
        If rbt_cbx8.Checked = True Then
            KeyType8 = "L"
        End If
        If rbt_txbC8.Checked = True Then
            KeyType8 = "T"
        End If
        If rbt_txbN8.Checked = True Then
            KeyType8 = "N"
        End If
        If rbt_Date8.Checked = True Then
            KeyType8 = "D"
        End If
        ' Widths are copied as raw text with no numeric check. The only earlier check on them
        ' rejects commas.
        KeyWidth1 = txb_chr1.Text
        KeyWidth2 = txb_chr2.Text
        KeyWidth3 = txb_chr3.Text
        KeyWidth4 = txb_chr4.Text
        KeyWidth5 = txb_chr5.Text
        KeyWidth6 = txb_chr6.Text
        KeyWidth7 = txb_chr7.Text
        KeyWidth8 = txb_chr8.Text
        ' IndexItem and ContentItem are always written as "0" from this form.
        IndexItem1 = "0"
        IndexItem2 = "0"
        IndexItem3 = "0"
        IndexItem4 = "0"
        IndexItem5 = "0"
        IndexItem6 = "0"
        IndexItem7 = "0"
        IndexItem8 = "0"
        ContentItem1 = "0"
        ContentItem2 = "0"
        ContentItem3 = "0"
        ContentItem4 = "0"
        ContentItem5 = "0"
        ContentItem6 = "0"
        ContentItem7 = "0"
        ContentItem8 = "0"
        '-----------------------------------------------------------------------
        Dim pDirName As String = System_Env_Folder & "\" & cbx_DocKind.Text
        Dim pFileName As String = pDirName & "\項目定義_" & cbx_DocKind.Text & ".csv"
        Dim fs As FileStream
        Dim objWriter As StreamWriter = Nothing
        Dim pRecord As String
        Try
            ' Any exception while checking for or creating the folder is discarded, and processing
            ' goes on to open the file.
            If System.IO.Directory.Exists(pDirName) = False Then
                System.IO.Directory.CreateDirectory(pDirName)
            End If
        Catch ex As Exception
        End Try
        ' FileMode.Create makes a new file or truncates an existing one. Only IOException is
        ' caught here, which includes DirectoryNotFoundException. Other exceptions, such as
        ' UnauthorizedAccessException, are not caught in this method.
        Try
            fs = New FileStream(pFileName, FileMode.Create)
            objWriter = New StreamWriter(fs, Encoding.GetEncoding("shift_jis"))
        Catch ex As IOException
            MessageBox.Show(pFileName & "　のOpen処理でエラーが発生しました。" & _
                            vbCrLf & "エラー内容：" & ex.Message & vbCrLf & _
                            "エラーの対処を行ってから再度実行してください", _
                            "Put_KeyWordLayout", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On an open failure the message box names the file and this method, and nothing is
            ' written.
            Exit Sub
        End Try
        pRecord = ""
        ' Each record is "KeyItemN,display,name,type,width,index,content". Item 1 shown as a date
        ' with width "10" and label 日付 gives "KeyItem1,1,日付,D,10,0,0". All eight records are
        ' written, including those of hidden items.
        pRecord = "KeyItem1" & "," & KeyDsp1 & "," & KeyName1 & "," & KeyType1 & "," & KeyWidth1 & "," & IndexItem1 & "," & ContentItem1
        objWriter.WriteLine(pRecord)
        pRecord = "KeyItem2" & "," & KeyDsp2 & "," & KeyName2 & "," & KeyType2 & "," & KeyWidth2 & "," & IndexItem2 & "," & ContentItem2
        objWriter.WriteLine(pRecord)
        pRecord = "KeyItem3" & "," & KeyDsp3 & "," & KeyName3 & "," & KeyType3 & "," & KeyWidth3 & "," & IndexItem3 & "," & ContentItem3
        objWriter.WriteLine(pRecord)
        pRecord = "KeyItem4" & "," & KeyDsp4 & "," & KeyName4 & "," & KeyType4 & "," & KeyWidth4 & "," & IndexItem4 & "," & ContentItem4
        objWriter.WriteLine(pRecord)
        pRecord = "KeyItem5" & "," & KeyDsp5 & "," & KeyName5 & "," & KeyType5 & "," & KeyWidth5 & "," & IndexItem5 & "," & ContentItem5
        objWriter.WriteLine(pRecord)
        pRecord = "KeyItem6" & "," & KeyDsp6 & "," & KeyName6 & "," & KeyType6 & "," & KeyWidth6 & "," & IndexItem6 & "," & ContentItem6
        objWriter.WriteLine(pRecord)
        pRecord = "KeyItem7" & "," & KeyDsp7 & "," & KeyName7 & "," & KeyType7 & "," & KeyWidth7 & "," & IndexItem7 & "," & ContentItem7
        objWriter.WriteLine(pRecord)
        pRecord = "KeyItem8" & "," & KeyDsp8 & "," & KeyName8 & "," & KeyType8 & "," & KeyWidth8 & "," & IndexItem8 & "," & ContentItem8
        objWriter.WriteLine(pRecord)
        ' Close flushes the buffered text to disk and releases the file. Dispose after Close has
        ' nothing more to release.
        objWriter.Close()
        objWriter.Dispose()
    End Sub

    ''' <summary>
    ''' Rewrites 文書の種類.csv in System_Env_Folder from the kind combo, one entry per line, in list
    ''' order. Only Items are written. A kind typed into cbx_DocKind but never added to its list
    ''' gets a folder and definition file but no line here.
    ''' </summary>
    Sub Put_DocKind()
        ' The entries are copied into a list before the file is opened, and the writing loop works
        ' only from that copy.
        Dim DockindItems As New List(Of String)
        For ix As Integer = 0 To cbx_DocKind.Items.Count - 1 Step 1
            DockindItems.Add(cbx_DocKind.Items(ix))
        Next
        Dim pFileName As String = System_Env_Folder & "\" & "文書の種類.csv"
        Dim fs As FileStream
        Dim objWriter As StreamWriter = Nothing
        Dim pRecord As String
        Try
            fs = New FileStream(pFileName, FileMode.Create)
            objWriter = New StreamWriter(fs, Encoding.GetEncoding("shift_jis"))
        Catch ex As IOException
            MessageBox.Show(pFileName & "　のOpen処理でエラーが発生しました。" & _
                            vbCrLf & "エラー内容：" & ex.Message & vbCrLf & _
                            "エラーの対処を行ってから再度実行してください", _
                            "Put_DocKind", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        pRecord = ""
        For iy As Integer = 0 To DockindItems.Count - 1 Step 1
            pRecord = DockindItems(iy)
            objWriter.WriteLine(pRecord)
        Next
        objWriter.Close()
        objWriter.Dispose()
    End Sub

    ''' <summary>
    ''' Writes item 1's list choices, one per line, to 項目名１_&lt;kind&gt;.csv in the kind's folder.
    ''' An empty kind text ends the method before any file is opened. check_KeyWordLayout already
    ''' rejects that case on the save path.
    ''' </summary>
    Sub Put_cbxItem1()
        'cbx_Item1の項目をすべて書き込む---------------------------------
        Dim ItemItems As New List(Of String)
        For ix As Integer = 0 To cbx_Item1.Items.Count - 1 Step 1
            ItemItems.Add(cbx_Item1.Items(ix))
        Next
        If cbx_DocKind.Text = "" Then
            Exit Sub
        End If
        ' The folder and the file name both come from the kind text, whether it was typed or
        ' selected from the list.
        Dim pFileName = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名１_" & cbx_DocKind.Text & ".csv"
        Dim fs As FileStream
        Dim objWriter As StreamWriter = Nothing
        Dim pRecord As String
        Try
            ' The kind's folder must already exist. Put_KeyWordLayout creates it earlier in the
            ' save sequence.
            fs = New FileStream(pFileName, FileMode.Create)
            objWriter = New StreamWriter(fs, Encoding.GetEncoding("shift_jis"))
        Catch ex As IOException
            MessageBox.Show(pFileName + "　のOpen処理でエラーが発生しました。" & _
                            vbCrLf & "エラー内容：" & ex.Message & vbCrLf & _
                            "エラーの対処を行ってから再度実行してください", _
                            "Put_cbxitem1", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        pRecord = ""
        ' An empty list still truncates the file, leaving it with no lines.
        For iy As Integer = 0 To ItemItems.Count - 1 Step 1
            pRecord = ItemItems(iy)
            objWriter.WriteLine(pRecord)
        Next
        ' Close flushes the last lines to disk.
        objWriter.Close()
        objWriter.Dispose()
    End Sub

    ''' <summary>
    ''' Writes item 2's choices to 項目名２_&lt;kind&gt;.csv in the same way as Put_cbxItem1. It has no
    ''' empty-kind guard of its own and relies on check_KeyWordLayout having rejected an empty kind.
    ''' </summary>
    Sub Put_cbxItem2()
        Dim ItemItems As New List(Of String)
        For ix As Integer = 0 To cbx_Item2.Items.Count - 1 Step 1
            ItemItems.Add(cbx_Item2.Items(ix))
        Next
        Dim pFileName = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名２_" & cbx_DocKind.Text & ".csv"
        Dim fs As FileStream
        Dim objWriter As StreamWriter = Nothing
        Dim pRecord As String
        Try
            fs = New FileStream(pFileName, FileMode.Create)
            objWriter = New StreamWriter(fs, Encoding.GetEncoding("shift_jis"))
        Catch ex As IOException
            MessageBox.Show(pFileName + "　のOpen処理でエラーが発生しました。" & _
                            vbCrLf & "エラー内容：" & ex.Message & vbCrLf & _
                            "エラーの対処を行ってから再度実行してください", _
                            "Put_cbxitem2", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        pRecord = ""
        ' One line per choice, in the combo's order.
        For iy As Integer = 0 To ItemItems.Count - 1 Step 1
            pRecord = ItemItems(iy)
            objWriter.WriteLine(pRecord)
        Next
        objWriter.Close()
        objWriter.Dispose()
    End Sub
    ''' <summary>
    ''' Writes item 3's choices to 項目名３_&lt;kind&gt;.csv. Like the other writers, it opens the file
    ''' with FileMode.Create and reports only IOException.
    ''' </summary>
    Sub Put_cbxItem3()
        Dim ItemItems As New List(Of String)
        For ix As Integer = 0 To cbx_Item3.Items.Count - 1 Step 1
            ItemItems.Add(cbx_Item3.Items(ix))
        Next
        Dim pFileName = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名３_" & cbx_DocKind.Text & ".csv"
        Dim fs As FileStream
        Dim objWriter As StreamWriter = Nothing
        Dim pRecord As String
        Try
            fs = New FileStream(pFileName, FileMode.Create)
            objWriter = New StreamWriter(fs, Encoding.GetEncoding("shift_jis"))
        Catch ex As IOException
            MessageBox.Show(pFileName + "　のOpen処理でエラーが発生しました。" & _
                            vbCrLf & "エラー内容：" & ex.Message & vbCrLf & _
                            "エラーの対処を行ってから再度実行してください", _
                            "Put_cbxitem3", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        pRecord = ""
        For iy As Integer = 0 To ItemItems.Count - 1 Step 1
            pRecord = ItemItems(iy)
            objWriter.WriteLine(pRecord)
        Next
        objWriter.Close()
        objWriter.Dispose()
    End Sub
    ''' <summary>
    ''' Writes item 4's choices to 項目名４_&lt;kind&gt;.csv. It needs the kind folder that
    ''' Put_KeyWordLayout created.
    ''' </summary>
    Sub Put_cbxItem4()
        Dim ItemItems As New List(Of String)
        For ix As Integer = 0 To cbx_Item4.Items.Count - 1 Step 1
            ItemItems.Add(cbx_Item4.Items(ix))
        Next
        Dim pFileName = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名４_" & cbx_DocKind.Text & ".csv"
        Dim fs As FileStream
        Dim objWriter As StreamWriter = Nothing
        Dim pRecord As String
        Try
            fs = New FileStream(pFileName, FileMode.Create)
            objWriter = New StreamWriter(fs, Encoding.GetEncoding("shift_jis"))
        Catch ex As IOException
            MessageBox.Show(pFileName + "　のOpen処理でエラーが発生しました。" & _
                            vbCrLf & "エラー内容：" & ex.Message & vbCrLf & _
                            "エラーの対処を行ってから再度実行してください", _
                            "Put_cbxitem4", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        pRecord = ""
        For iy As Integer = 0 To ItemItems.Count - 1 Step 1
            pRecord = ItemItems(iy)
            objWriter.WriteLine(pRecord)
        Next
        objWriter.Close()
        objWriter.Dispose()
    End Sub
    ''' <summary>
    ''' Writes item 5's choices to 項目名５_&lt;kind&gt;.csv, replacing the file's previous lines.
    ''' </summary>
    Sub Put_cbxItem5()
        Dim ItemItems As New List(Of String)
        For ix As Integer = 0 To cbx_Item5.Items.Count - 1 Step 1
            ItemItems.Add(cbx_Item5.Items(ix))
        Next
        Dim pFileName = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名５_" & cbx_DocKind.Text & ".csv"
        Dim fs As FileStream
        Dim objWriter As StreamWriter = Nothing
        Dim pRecord As String
        Try
            fs = New FileStream(pFileName, FileMode.Create)
            objWriter = New StreamWriter(fs, Encoding.GetEncoding("shift_jis"))
        Catch ex As IOException
            MessageBox.Show(pFileName + "　のOpen処理でエラーが発生しました。" & _
                            vbCrLf & "エラー内容：" & ex.Message & vbCrLf & _
                            "エラーの対処を行ってから再度実行してください", _
                            "Put_cbxitem5", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        pRecord = ""
        For iy As Integer = 0 To ItemItems.Count - 1 Step 1
            pRecord = ItemItems(iy)
            objWriter.WriteLine(pRecord)
        Next
        objWriter.Close()
        objWriter.Dispose()
    End Sub

    ''' <summary>
    ''' Writes item 6's choices to 項目名６_&lt;kind&gt;.csv. Each combo entry is converted to String
    ''' with CType before it goes into the local list.
    ''' </summary>
    Public Sub Put_cbxItem6()
        Dim System_Env_Folder_File As New List(Of String)
        Dim Count_Folder As Integer
        Dim swFile1 As Object
        Dim CPointer As Integer


        For Count_Folder = 0 To cbx_Item6.Items.Count - 1
            System_Env_Folder_File.Add(CType(cbx_Item6.Items(Count_Folder), String))
        Next

        ' The kind's Text names the subfolder and becomes the file-name suffix. A
        ' missing subfolder raises DirectoryNotFoundException, which is an IOException, so it is
        ' reported, not created.
        swFile1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名６" & "_" & cbx_DocKind.Text & ".csv"
        Dim fs As FileStream
        Dim strm As StreamWriter = Nothing
        Dim i2 As String
        Try
            fs = New FileStream(swFile1, FileMode.Create)
            strm = New StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))

        Catch ex As System.IO.IOException
            MessageBox.Show(swFile1 + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & _
                            "エラーの対処を行ってから再度実行してください", "Put_cbxitem6", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End Try

        i2 = ""
        ' The lines are written in the combo's order. An empty combo leaves an empty file.
        For CPointer = 0 To System_Env_Folder_File.Count - 1
            i2 = System_Env_Folder_File(CPointer)
            strm.WriteLine(i2)
        Next CPointer

        ' Closing flushes the writer and releases the file so later saves can reopen it.
        strm.Close()
        strm.Dispose()

    End Sub
    ''' <summary>
    ''' Writes item 7's choices to 項目名７_&lt;kind&gt;.csv with the same copy, open and write steps as
    ''' item 6.
    ''' </summary>
    Public Sub Put_cbxItem7()
        Dim System_Env_Folder_File As New List(Of String)
        Dim Count_Folder As Integer
        Dim swFile1 As Object
        Dim CPointer As Integer


        For Count_Folder = 0 To cbx_Item7.Items.Count - 1
            System_Env_Folder_File.Add(CType(cbx_Item7.Items(Count_Folder), String))
        Next
        swFile1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名７" & "_" & cbx_DocKind.Text & ".csv"
        Dim fs As FileStream
        Dim strm As StreamWriter = Nothing
        Dim i2 As String
        Try
            fs = New FileStream(swFile1, FileMode.Create)
            strm = New StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))

        Catch ex As System.IO.IOException
            MessageBox.Show(swFile1 + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & _
                            "エラーの対処を行ってから再度実行してください", "Put_cbxitem7", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End Try

        i2 = ""
        ' One line per choice, in combo order.
        For CPointer = 0 To System_Env_Folder_File.Count - 1
            i2 = System_Env_Folder_File(CPointer)
            strm.WriteLine(i2)
        Next CPointer

        strm.Close()
        strm.Dispose()

    End Sub
    ''' <summary>
    ''' Writes item 8's choices to 項目名８_&lt;kind&gt;.csv. Like the other writers, it is called from
    ''' the save handler only when item 8's list radio is checked.
    ''' </summary>
    Public Sub Put_cbxItem8()
        Dim System_Env_Folder_File As New List(Of String)
        Dim Count_Folder As Integer
        Dim swFile1 As Object
        Dim CPointer As Integer


        For Count_Folder = 0 To cbx_Item8.Items.Count - 1
            System_Env_Folder_File.Add(CType(cbx_Item8.Items(Count_Folder), String))
        Next

        swFile1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名８" & "_" & cbx_DocKind.Text & ".csv"
        Dim fs As FileStream
        Dim strm As StreamWriter = Nothing
        Dim i2 As String
        Try
            fs = New FileStream(swFile1, FileMode.Create)
            strm = New StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))

        Catch ex As System.IO.IOException
            MessageBox.Show(swFile1 + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & _
                            "エラーの対処を行ってから再度実行してください", "Put_cbxitem8", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End Try

        i2 = ""
        ' Every entry becomes one line. The line ending comes from StreamWriter's default NewLine.
        For CPointer = 0 To System_Env_Folder_File.Count - 1
            i2 = System_Env_Folder_File(CPointer)
            strm.WriteLine(i2)
        Next CPointer

        strm.Close()
        strm.Dispose()

    End Sub

End Class
