' Registers one document: it builds a storage subfolder from the four location combo boxes, copies
' the source file named in txb_ScanFilePath under StorageRootPath, may delete the source, and
' appends one comma-separated line to DocRegDB.txt in DBFolderPath. After that it writes an
' operation log entry and shows a completion PDF in WebBrowser1. Put_ScanDocReg is the main path.
' The drag handlers only fill txb_ScanFilePath, which Put_ScanDocReg then reads as the source. The
' form fields Put_KeyItem1 to Put_KeyItem8 that it fills are read again by btn_Docsearch_m_Click,
' so the search form receives the key values of the last registration run.
Imports System.IO

Partial Public Class Frm_DocReg
    Inherits System.Windows.Forms.Form

    'パス等画面内共通変数（登録）

    'キー項目・書類属性項目タイプ

    'キー項目値

    'ユーザー属性を含む
    '書類のアクセス権コントロール
    '書類の保存期間
    '------------------------------------
    '書類情報の登録
    '------------------------------------
    Sub Put_ScanDocReg()

        ' The outer Try shows any exception the inner blocks do not catch, with its stack trace.
        ' Every early exit leaves its reason in Errmsg1, which is cleared here so no earlier
        ' message remains.
        Try
            '変数初期化
            Errmsg1.Text = ""
            ' Only the non-empty names are joined, in the order storage, 書庫, cabinet, folder, with
            ' "\" between them. For example "S", "", "C", "F" give "S\C\F". An empty storage name
            ' with a set cabinet "C" gives "\C", with a leading backslash.
            Dim savefolder As String = ""

            If cbx_StorageName.Text <> "" Then
                savefolder = cbx_StorageName.Text
            End If

            If cbx_SyokoName.Text <> "" Then
                savefolder &= "\" & cbx_SyokoName.Text
            End If

            If cbx_CabinetName.Text <> "" Then
                savefolder &= "\" & cbx_CabinetName.Text
            End If

            If cbx_FolderName.Text <> "" Then
                savefolder &= "\" & cbx_FolderName.Text
            End If

            '登録処理
            '書類管理番号（２２桁）・・・使わないんじゃない？
            '書類種類名
            '格納された日付
            '文書名
            '文書格納パス
            '以下キー項目２


            '格納された時間
            Dim dtmNow As DateTime
            dtmNow = Now()
            Dim Inserted_at As String
            ' The pattern gives four digits, a hyphen, four digits, a hyphen and six digits, so
            ' two registrations in the same second get the same timestamp.
            Inserted_at = dtmNow.ToString("yyyy-MMdd-HHmmss")

            '2023版
            '文書格納フォルダの確定
            '------------------------------------------------------------
            '元データの拡張子取得
            Dim Extention As String
            ' GetExtension keeps the leading dot, so "scan.pdf" gives ".pdf". A source with no
            ' extension gives "", and the stored file then has none either.
            Extention = IO.Path.GetExtension(txb_ScanFilePath.Text)

            ' filenameForDB is relative to the storage root, and fileName is the full path used
            ' for the clash check. For example, savefolder "S\C", document name "Inv" and ".pdf"
            ' give "S\C\Inv.pdf", and root R gives "R\S\C\Inv.pdf".
            Dim filenameForDB As String = savefolder & "\" & txb_DocName.Text & Extention    'SQL登録文書名称
            Dim fileName As String = StorageRootPath + "\" & filenameForDB       '文書格納先のファイル名称
            ' This is the copy target. It stays empty until one of the branches below sets it, and
            ' after the copy it is cut down to a root-relative path for the register line.
            Dim registfilename As String = ""           '書類内容ファイル複写先パス＋新ファイル名
            ' A comma in the path, the kind or a shown key value would split it over two fields of
            ' the register line.
            If filenameForDB.Contains(",") OrElse cbx_DocKind.Text.Contains(",") OrElse grp_ScanDoc.Controls.OfType(Of Control).Any(
                    Function(c) c.Visible AndAlso Not TypeOf c Is DateTimePicker AndAlso c.Text.Contains(",")) Then
                Errmsg1.Text = "入力データに , を含めることはできません"
                Exit Sub
            End If

            Dim result As Integer
            'チェック
            '書類内容ファイル格納先フォルダ名（スキャン文書）
            '書類内容ファイル格納先パス＋文書名称＋拡張子書類の重複ファイル存在確認
            If System.IO.File.Exists(fileName) = True Then
                Dim res As DialogResult = MessageBox.Show(
                        "格納先のフォルダに、既に同じファイル名が存在します" & vbCrLf _
                        & vbCrLf _
                        & "ファイル名： " & txb_DocName.Text & Extention & vbCrLf _
                        & "ファイル名の末尾に_0002のように連番を付与して登録しますか？",
                        vbCrLf & "同名登録の確認",
                        MessageBoxButtons.YesNo,
                        MessageBoxIcon.Asterisk,
                        MessageBoxDefaultButton.Button2)
                If res = Windows.Forms.DialogResult.Yes Then
                    ' After this call the code reads result as a status and registfilename as the
                    ' new target path. A nonzero status or an empty name ends the run before the
                    ' register is opened or anything is copied.
                    SameNameReplace.TofileCountUp(fileName, registfilename, result)
                    If result <> 0 Then
                        Errmsg1.Text = "同一ファイル名の処理でエラーが発生しました"
                        Exit Sub
                    Else
                        If registfilename = "" Then
                            Errmsg1.Text = "同一ファイル名の処理で新ファイル名が取得できませんでした"
                            Exit Sub
                        End If
                    End If
                Else
                    Errmsg1.Text = "同一ファイル名が存在するため、登録をキャンセルしました"
                    Exit Sub
                End If
            Else
                ' With no clash, the copy goes to the same path that was just checked.
                registfilename = StorageRootPath + "\" & filenameForDB
            End If

            'FileStreamオブジェクトの作成
            Dim fs As System.IO.FileStream = Nothing
            Dim sw As System.IO.StreamWriter = Nothing

            Dim targetDBFilepath As String
            ' The register is a plain text file, and each successful registration appends exactly
            ' one line to it.
            targetDBFilepath = DBFolderPath & "\DocRegDB.txt"

            Try
                'ファイルを開く
                fs = New System.IO.FileStream(targetDBFilepath, System.IO.FileMode.Append)
                ' Lines are written in Shift_JIS, so anything that reads the register must decode
                ' it the same way.
                sw = New System.IO.StreamWriter(
                         fs, System.Text.Encoding.GetEncoding("shift_jis"))
            Catch ioe As System.IO.IOException
                MessageBox.Show(targetDBFilepath & "　のOpen処理でエラーが発生しました。" & Chr(13) & Chr(10) & _
                                "エラー内容：" & ioe.Message() & Chr(13) & Chr(10) & _
                                "エラーの対処を行ってから再度実行してください", "Put_ScanDocReg2", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try

            Try
                Infomsg1.Text = "文書格納先に文書を登録しています"
                ' DoEvents lets the label repaint before the copy blocks the UI thread.
                Application.DoEvents()
                '書類内容ファイル複写
                System.IO.File.Copy(txb_ScanFilePath.Text, registfilename, True)
            Catch ex As Exception
                MessageBox.Show(txb_ScanFilePath.Text & "　の登録処理でエラーが発生しました。" & Chr(13) & Chr(10) & _
                        "エラー内容：" & ex.Message() & Chr(13) & Chr(10) & _
                        "エラーの対処を行ってから再度実行してください", "Put_ScanDocReg_Copy", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' On a failed copy the register writer is closed, releasing the file, and no line
                ' is written.
                sw.Close()
                Exit Sub
            End Try

            'コピーするファイル以外の処理
            deletefile = ""
            ' Runs only after a successful copy, so the scan is never removed without a stored
            ' copy. A failed delete is ignored and registration goes on; deletefile keeps the path
            ' only while the scan is still there.
            If chk_eDocSave.Checked = False Then
                deletefile = txb_ScanFilePath.Text
                Try
                    '元のスキャン文書は削除する
                    System.IO.File.Delete(txb_ScanFilePath.Text)
                    deletefile = ""
                Catch ex As Exception

                End Try
            End If

            ' All eight values are cleared first. A key whose type is not L, T, N or D then writes
            ' an empty field instead of a value left from an earlier run.
            Put_KeyItem1 = ""
            Put_KeyItem2 = ""
            Put_KeyItem3 = ""
            Put_KeyItem4 = ""
            Put_KeyItem5 = ""
            Put_KeyItem6 = ""
            Put_KeyItem7 = ""
            Put_KeyItem8 = ""
            'KeyItem1の処理
            '----------------------------------------------------
            Select Case KeyType1
                Case "L"
                    Put_KeyItem1 = cbx_KeyItem1.Text
                Case "T"
                    Put_KeyItem1 = txb_KeyItem1.Text
                Case "N"
                    Put_KeyItem1 = txb_KeyItem1.Text
                Case "D"
                    Put_KeyItem1 = txb_Item1S.Text
            End Select
            'KeyItem2の処理
            '----------------------------------------------------
            Select Case KeyType2
                Case "L"
                    Put_KeyItem2 = cbx_KeyItem2.Text
                Case "T"
                    Put_KeyItem2 = txb_KeyItem2.Text
                Case "N"
                    Put_KeyItem2 = txb_KeyItem2.Text
                Case "D"
                    Put_KeyItem2 = txb_Item2S.Text
            End Select
            'KeyItem3の処理
            '----------------------------------------------------
            Select Case KeyType3
                Case "L"
                    Put_KeyItem3 = cbx_KeyItem3.Text
                Case "T"
                    Put_KeyItem3 = txb_KeyItem3.Text
                Case "N"
                    Put_KeyItem3 = txb_KeyItem3.Text
                Case "D"
                    Put_KeyItem3 = txb_Item3S.Text
            End Select
            'KeyItem4の処理
            '----------------------------------------------------
            Select Case KeyType4
                Case "L"
                    Put_KeyItem4 = cbx_KeyItem4.Text
                Case "T"
                    Put_KeyItem4 = txb_KeyItem4.Text
                Case "N"
                    Put_KeyItem4 = txb_KeyItem4.Text
                Case "D"
                    Put_KeyItem4 = txb_Item4S.Text
            End Select
            'KeyItem5の処理
            '----------------------------------------------------
            Select Case KeyType5
                Case "L"
                    Put_KeyItem5 = cbx_KeyItem5.Text
                Case "T"
                    Put_KeyItem5 = txb_KeyItem5.Text
                Case "N"
                    Put_KeyItem5 = txb_KeyItem5.Text
                Case "D"
                    Put_KeyItem5 = txb_Item5S.Text
            End Select
            'KeyItem6の処理
            '----------------------------------------------------
            Select Case KeyType6
                Case "L"
                    Put_KeyItem6 = cbx_KeyItem6.Text
                Case "T"
                    Put_KeyItem6 = txb_KeyItem6.Text
                Case "N"
                    Put_KeyItem6 = txb_KeyItem6.Text
                Case "D"
                    Put_KeyItem6 = txb_Item6S.Text
            End Select
            'KeyItem7の処理
            '----------------------------------------------------
            Select Case KeyType7
                Case "L"
                    Put_KeyItem7 = cbx_KeyItem7.Text
                Case "T"
                    Put_KeyItem7 = txb_KeyItem7.Text
                Case "N"
                    Put_KeyItem7 = txb_KeyItem7.Text
                Case "D"
                    Put_KeyItem7 = txb_Item7S.Text
            End Select
            'KeyItem8の処理
            '----------------------------------------------------
            Select Case KeyType8
                Case "L"
                    Put_KeyItem8 = Cbx_KeyItem8.Text
                Case "T"
                    Put_KeyItem8 = txb_KeyItem8.Text
                Case "N"
                    Put_KeyItem8 = txb_KeyItem8.Text
                Case "D"
                    Put_KeyItem8 = txb_Item8S.Text
            End Select


            Dim now1 As DateTime
            now1 = Now
            '登録文字列を作成

            Dim UserName As String
            ' The logged-on Windows user name is stored as the registrant in the third field.
            UserName = System.Environment.UserName

            ' Leaves a path relative to the storage root, e.g. root R and R\A\B\X.pdf give
            ' A\B\X.pdf. Replace removes every match, not only the leading one. "/" (Mono's
            ' listed and SameNameReplace's paths) is taken as "\" first.
            registfilename = registfilename.Replace("/", "\").Replace(StorageRootPath.Replace("/", "\") & "\", "")

            Try
                Dim regtxt As String = ""
                ' The 14 fields are, in order: timestamp, document kind, user, DocAcsCtl,
                ' DocSaveLmt, key values 1 to 8, and the relative path. The comma check above
                ' keeps each value in its own position.
                regtxt = Inserted_at & "," & _
                    cbx_DocKind.Text & "," & _
                    UserName & "," & _
                    DocAcsCtl & "," & _
                    DocSaveLmt & "," & _
                    Put_KeyItem1 & "," & _
                    Put_KeyItem2 & "," & _
                    Put_KeyItem3 & "," & _
                    Put_KeyItem4 & "," & _
                    Put_KeyItem5 & "," & _
                    Put_KeyItem6 & "," & _
                    Put_KeyItem7 & "," & _
                    Put_KeyItem8 & "," & _
                    registfilename
                ' WriteLine ends the record with Environment.NewLine, so there is one record per
                ' line.
                sw.WriteLine(regtxt)

                'ファイルを閉じる
                sw.Close()
                'リソースを解放する
                sw.Dispose()

                '--------------------------------------------------
                '操作ログ書込み
                OpeAction = "書類登録"
                ' The whole register line is copied into OpeParam1 as the log detail.
                Edit_OpeParam1(regtxt, OpeParam1)
                OpeParam2 = ""
                ' The log entry is written only after the register line has been closed, and it
                ' records the kind and the document name.
                PutLog.PutOpelog(System_Log_Folder, OpeAction, cbx_DocKind.Text, txb_DocName.Text, OpeParam1, OpeParam2)
                '--------------------------------------------------

                WebBrowser1.Visible = True
                Dim myStr As String
                ' The completion screen is a PDF file under the user's roaming application data
                ' folder, shown in the embedded browser.
                myStr = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\ini\RkCompleted.pdf"
                WebBrowser1.Navigate(myStr)
                ' Both register buttons are hidden and btn_exec_e is shown once the registration
                ' has completed.
                btn_exec.Visible = False
                btn_exec_m.Visible = False
                btn_exec_e.Visible = True
            Catch ex As Exception
                ' This handler covers building and writing the line, the log and the display. By
                ' the time it runs, the copy and any delete of the source have already happened.
                MessageBox.Show(
                     "文書の登録処理でエラーが発生しました。" & vbCrLf &
                    "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                    "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                    "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                     "Put_ScanDocReg", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        Catch ex As Exception
            MessageBox.Show(
                   "文書の登録処理でエラーが発生しました。" & vbCrLf &
                    "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                    "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                    "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                   "Put_ScanDocReg", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
Skip1:
    End Sub

    ''' <summary>
    ''' Plays the system asterisk sound and shows the balloon on NotifyIconScan. The ShowBalloonTip
    ''' argument is a timeout in milliseconds.
    ''' </summary>
    Sub ShowScanBalloon()
        System.Media.SystemSounds.Asterisk.Play()
        Dim ni As New System.Windows.Forms.NotifyIcon()
        NotifyIconScan.ShowBalloonTip(100)
        ni.Visible = False
    End Sub

    ''' <summary>
    ''' Both parameters are untyped, so they are Object. Concatenating with empty strings stores the
    ''' data in the ByRef parameter as a string. That parameter hides any member of the same name,
    ''' so it is the caller's variable that receives the value.
    ''' </summary>
    Sub Edit_OpeParam1(ByVal 登録データ, ByRef OpeParam1)
        OpeParam1 = "" & 登録データ & ""
    End Sub

    ''' <summary>
    ''' Opens the search form with 13 comma-separated values: the four location names, the document
    ''' kind, and Put_KeyItem1 to 8. The key values come from the fields set by the last
    ''' Put_ScanDocReg run, not from the controls. The two-argument Show is a member of
    ''' Frm_DocSearch.
    ''' </summary>
    Private Sub btn_Docsearch_m_Click(sender As Object, e As EventArgs) Handles btn_Docsearch_m.Click
        Dim childForm As New Frm_DocSearch
        '---------------------------------------------
        Dim pMsg As String
        pMsg = cbx_StorageName.Text & "," & cbx_SyokoName.Text & "," & cbx_CabinetName.Text & "," & cbx_FolderName.Text
        pMsg = pMsg & "," & cbx_DocKind.Text
        pMsg = pMsg & "," & Put_KeyItem1 & "," & Put_KeyItem2 & "," & Put_KeyItem3 & "," & Put_KeyItem4
        pMsg = pMsg & "," & Put_KeyItem5 & "," & Put_KeyItem6 & "," & Put_KeyItem7 & "," & Put_KeyItem8
        '---------------------------------------------
        childForm.Show(Me, pMsg)
    End Sub

    ''' <summary>
    ''' Each dragged path is checked in turn. If any path is not an existing file, the loop exits
    ''' before Effect is set, so the drop is refused. The text box is set only on drop.
    ''' </summary>
    Private Sub frm_DocReg_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            '配列で取得（Allow Multiple=Trueにしていれば複数ファイル）
            Dim fileNames() As String =
                CType(e.Data.GetData(DataFormats.FileDrop), String())
            Dim fileName As String


            ' Folders fail File.Exists, so dropping any folder is refused. An empty list of paths
            ' still sets Copy.
            For Each fileName In fileNames
                'ファイルチェック
                If Not System.IO.File.Exists(fileName) Then
                    Exit Sub
                End If
            Next
            'ドラッグカーソルを表示
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Each dropped path is written to the text box in turn, so the last one remains.
    ''' </summary>
    Private Sub frm_DocReg_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim fileNames() As String =
                CType(e.Data.GetData(DataFormats.FileDrop), String())
            For Each fileName As String In fileNames
                txb_ScanFilePath.Text = fileName
            Next
        End If
    End Sub

    ''' <summary>
    ''' On Enter, the text is converted to DateTime using the current culture and written back
    ''' through VB's Date-to-String conversion, which leaves out the time when it is midnight. Text
    ''' that does not parse throws InvalidCastException, which the empty Catch swallows, so the text
    ''' stays as typed. Other keys are left alone.
    ''' </summary>
    Private Sub txb_Item1S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item1S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item1S.Text <> "" Then
                        Dim txb_Item1DT As DateTime = txb_Item1S.Text
                        txb_Item1S.Text = txb_Item1DT
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This handler, and those for items 3 to 8 below, do the same as the one for item 1, each on
    ''' its own date text box.
    ''' </summary>
    Private Sub txb_Item2S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item2S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item2S.Text <> "" Then
                        Dim txb_Item2DT As DateTime = txb_Item2S.Text
                        txb_Item2S.Text = txb_Item2DT
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txb_Item3S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item3S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item3S.Text <> "" Then
                        Dim txb_Item3DT As DateTime = txb_Item3S.Text
                        txb_Item3S.Text = txb_Item3DT
                    End If
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txb_Item4S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item4S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item4S.Text <> "" Then
                        Dim txb_Item4DT As DateTime = txb_Item4S.Text
                        txb_Item4S.Text = txb_Item4DT
                    End If
            End Select
        Catch ex As Exception

        End Try


    End Sub

    Private Sub txb_Item5S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item5S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item5S.Text <> "" Then
                        Dim txb_Item5DT As DateTime = txb_Item5S.Text
                        txb_Item5S.Text = txb_Item5DT
                    End If
            End Select
        Catch ex As Exception

        End Try


    End Sub

    Private Sub txb_Item6S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item6S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item6S.Text <> "" Then
                        Dim txb_Item6DT As DateTime = txb_Item6S.Text
                        txb_Item6S.Text = txb_Item6DT
                    End If
            End Select
        Catch ex As Exception

        End Try


    End Sub

    Private Sub txb_Item7S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item7S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item7S.Text <> "" Then
                        Dim txb_Item7DT As DateTime = txb_Item7S.Text
                        txb_Item7S.Text = txb_Item7DT
                    End If
            End Select
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' This is the date field that Put_ScanDocReg reads for key 8 when KeyType8 is "D".
    ''' </summary>
    Private Sub txb_Item8S_KeyDown(sender As Object, e As KeyEventArgs) Handles txb_Item8S.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    If txb_Item8S.Text <> "" Then
                        Dim txb_Item8DT As DateTime = txb_Item8S.Text
                        txb_Item8S.Text = txb_Item8DT
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub
End Class
