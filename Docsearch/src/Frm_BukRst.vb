' Shows a backup and restore history screen. On load it gets shared folder paths from the common
' settings object, then reads two Shift_JIS comma-separated logs from the log folder and fills
' labels from them. The backup log fills up to five label rows, and the restore log shows only its
' last line; both use the same field positions, 0 to 3 and 8. Backup lines are parsed through
' Edit_Paramlist, which writes into form-level fields that the caller reads right after each call,
' so each parse and its display must stay paired line by line. Hover handlers swap each button
' with its "_m" twin, and clicks on the twins open the backup or restore dialogs or close the
' form.
Imports System.IO

Public Class Frm_BukRst

    '   共通クラスのインスタンス化 
    Public syscommon As StfSystemcommon.getcommon = New StfSystemcommon.getcommon()
    Public ctlini As CynoLor.GetSystemCtlini = New CynoLor.GetSystemCtlini()

    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    '   共通情報の定義
    Dim SysComPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearch\ini"

    Dim System_Ini_Folder As String
    Dim System_data_Folder As String
    Dim System_Env_Folder As String
    ''' <summary>
    ''' Filled by Get_SystemCommon; both log file paths are built from System_Log_Folder, so it must
    ''' be set before BackupLog_Proc or RestoreLog_Proc run.
    ''' </summary>
    Dim System_Log_Folder As String
    ''' <summary>
    ''' Holds "OK" or "NG": Get_SystemCommon sets "OK", and BackupLog_Proc sets "NG" once it has
    ''' disposed the form after an open error, which stops the Load sequence.
    ''' </summary>
    Dim Continuflag As String

    '   機能固有のグローバル宣言
    Dim BKDate As String = ""
    ''' <summary>
    ''' BKDate through BKSize hold one parsed log line; every Edit_Paramlist call overwrites all
    ''' five, so they only mean something until the next call.
    ''' </summary>
    Dim BKResult As String = ""
    Dim BackupPC As String = ""
    Dim BackupFolder As String = ""
    Dim BKSize As Double
    ''' <summary>
    ''' Steps run in a fixed order: common paths first, because both log procedures build their file
    ''' paths from System_Log_Folder, then the backup log, then the restore log only if the backup
    ''' step did not flag "NG".
    ''' </summary>
    Private Sub Frm_BukRst_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InfoMsg1.Text = ""
        ' Update repaints the label at once, so the cleared message shows before the file work
        ' starts.
        InfoMsg1.Update()
        '  初期処理(共通情報取得・個別情報取得)
        Call Get_SystemCommon()

        '   共通／個別初期処理でエラーでない場合の処理続行
        If Continuflag <> "NG" Then
            Call BackupLog_Proc()
            If Continuflag <> "NG" Then
                Call RestoreLog_Proc()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Calls Common with SysComPath, then copies the sysini, sysenv and syslog values into the
    ''' form's folder fields; the copies are taken after the call, so they reflect whatever Common
    ''' loaded.
    ''' </summary>
    Public Sub Get_SystemCommon()

        '   共通情報取得の実行
        Call syscommon.Common(SysComPath)

        '   共通物理フォルダパス名の退避
        System_Ini_Folder = syscommon.sysini
        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog

        '   処理続行フラグ：OK
        Continuflag = "OK"

    End Sub

    ''' <summary>
    ''' Reads every line of RkBackuplog.csv into a list, then picks label rows by line count. No
    ''' lines shows a no-history message. One to five lines fill rows from row 1 in file order, with
    ''' the last line always in row 5. Six or more show only the last five lines. A missing folder
    ''' or file writes a message to LB_BKDate1 and returns. Any other IOException shows a message
    ''' box, sets Continuflag to "NG" and disposes the form.
    ''' </summary>
    Sub BackupLog_Proc()
        Dim Bukrstlog As String
        Dim BukrstlogFS As System.IO.FileStream = Nothing
        Dim BukrstlogSR As System.IO.StreamReader = Nothing
        Bukrstlog = System_Log_Folder + "\RkBackuplog.csv"

        '   System.UnauthorizedAccessException	 書き込みアクセス権がないアプリケーション
        '   IO.DirectoryNotFoundException         指定したパスが存在しない場合
        '   IO.FileNotFoundException              指定したファイルが存在しない場合
        '   IO.IOException                        上記以外
        Try
            ' The file is opened for reading only, and other processes may keep it open for reading
            ' or writing.
            BukrstlogFS = New System.IO.FileStream(Bukrstlog, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
            ' Lines are decoded as Shift_JIS, so the log must be written in that encoding for
            ' Japanese text in the PC or folder fields to show correctly.
            BukrstlogSR = New System.IO.StreamReader(BukrstlogFS, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.DirectoryNotFoundException 'バックアップファイル格納ﾌｫﾙﾀﾞが存在しない場合ｴﾗｰ
            LB_BKDate1.Text = "バックアップログフォルダが存在しません"
            Exit Sub
        Catch ex As IO.FileNotFoundException
            LB_BKDate1.Text = "前回までにこのＰＣでバックアップした履歴はありません"
            Exit Sub
        Catch ex As IO.IOException
            ' FileNotFoundException and DirectoryNotFoundException both derive from IOException,
            ' so they must stay above this handler; placed below it, they would never be reached.
            System.Windows.Forms.MessageBox.Show(
                Bukrstlog + "　のOpen処理でエラーが発生しました。" _
                + vbCrLf +
                "エラー内容：" + ex.Message + vbCrLf +
                "エラーの対処を行ってから再度実行してください",
                "BackupLog_Proc",
                System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            ' Setting "NG" before Dispose is what keeps the Load handler from going on to
            ' RestoreLog_Proc on a disposed form.
            Continuflag = "NG"
            MyBase.Dispose()
            Exit Sub
        End Try

        Dim rstdata As String
        rstdata = BukrstlogSR.ReadLine()

        Dim BukrstAryData As New List(Of String)

        ' ReadLine returns Nothing only at end of stream, so the loop collects every line, keeping
        ' blank lines as empty strings.
        While rstdata IsNot Nothing
            BukrstAryData.Add(rstdata)
            rstdata = BukrstlogSR.ReadLine()
        End While
        '最後までファイル行まで読み込んだら取込ファイルをクローズする
        BukrstlogSR.Close()
        ' Closing the reader also closes the FileStream it wraps, which releases the handle on the
        ' log file.
        BukrstlogSR.Dispose()

        ' index numbers the label rows 1 to 5 in the six-or-more branch; the other branches place
        ' rows by the loop counter instead.
        Dim index As Integer = 0

        ' An empty file sets only LB_BKMSG and leaves every row label unchanged.
        If BukrstAryData.Count = 0 Then
            LB_BKMSG.Text = "バックアップの履歴はありません"
        ElseIf BukrstAryData.Count = 1 Then
            ' A single entry goes to row 5, the slot every branch reserves for the last line of
            ' the file.
            Edit_Paramlist(BukrstAryData(0))
            LB_BKDate5.Text = BKDate
            ' Field 1 equal to "0" shows 正常; any other value, including an empty field, shows 異常.
            If BKResult = "0" Then
                LB_BKResult5.Text = "正常"
            Else
                LB_BKResult5.Text = "異常"
            End If
            LB_BKPC5.Text = BackupPC
            LB_BKFolder5.Text = BackupFolder
            ' Rounds to two places; for example, a size field of 3.14159 shows 3.14. The text
            ' follows the current culture's number format.
            LB_BKSize5.Text = CStr(Math.Round(BKSize, 2))
        ElseIf BukrstAryData.Count = 2 Then
            ' With two lines, the first goes to row 1 and the second to row 5; rows 2 to 4 are
            ' left unchanged.
            For i As Integer = 0 To 1
                Edit_Paramlist(BukrstAryData(i))
                Select Case i
                    Case 0
                        LB_BKDate1.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult1.Text = "正常"
                        Else
                            LB_BKResult1.Text = "異常"
                        End If
                        LB_BKPC1.Text = BackupPC
                        LB_BKFolder1.Text = BackupFolder
                        LB_BKSize1.Text = Math.Round(BKSize, 2).ToString
                    Case 1
                        LB_BKDate5.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult5.Text = "正常"
                        Else
                            LB_BKResult5.Text = "異常"
                        End If
                        LB_BKPC5.Text = BackupPC
                        LB_BKFolder5.Text = BackupFolder
                        LB_BKSize5.Text = Math.Round(BKSize, 2).ToString
                End Select
            Next
        ElseIf BukrstAryData.Count = 3 Then
            For i As Integer = 0 To 2
                Edit_Paramlist(BukrstAryData(i))
                Select Case i
                    Case 0
                        LB_BKDate1.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult1.Text = "正常"
                        Else
                            LB_BKResult1.Text = "異常"
                        End If
                        LB_BKPC1.Text = BackupPC
                        LB_BKFolder1.Text = BackupFolder
                        LB_BKSize1.Text = Math.Round(BKSize, 2).ToString
                    Case 1
                        LB_BKDate2.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult2.Text = "正常"
                        Else
                            LB_BKResult2.Text = "異常"
                        End If
                        LB_BKPC2.Text = BackupPC
                        LB_BKFolder2.Text = BackupFolder
                        LB_BKSize2.Text = Math.Round(BKSize, 2).ToString
                    Case 2
                        LB_BKDate5.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult5.Text = "正常"
                        Else
                            LB_BKResult5.Text = "異常"
                        End If
                        LB_BKPC5.Text = BackupPC
                        LB_BKFolder5.Text = BackupFolder
                        LB_BKSize5.Text = Math.Round(BKSize, 2).ToString
                End Select
            Next
        ElseIf BukrstAryData.Count = 4 Then
            For i As Integer = 0 To 3
                Edit_Paramlist(BukrstAryData(i))
                Select Case i
                    Case 0
                        LB_BKDate1.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult1.Text = "正常"
                        Else
                            LB_BKResult1.Text = "異常"
                        End If
                        LB_BKPC1.Text = BackupPC
                        LB_BKFolder1.Text = BackupFolder
                        LB_BKSize1.Text = Math.Round(BKSize, 2).ToString
                    Case 1
                        LB_BKDate2.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult2.Text = "正常"
                        Else
                            LB_BKResult2.Text = "異常"
                        End If
                        LB_BKPC2.Text = BackupPC
                        LB_BKFolder2.Text = BackupFolder
                        LB_BKSize2.Text = Math.Round(BKSize, 2).ToString
                    Case 2
                        LB_BKDate3.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult3.Text = "正常"
                        Else
                            LB_BKResult3.Text = "異常"
                        End If
                        LB_BKPC3.Text = BackupPC
                        LB_BKFolder3.Text = BackupFolder
                        LB_BKSize3.Text = Math.Round(BKSize, 2).ToString
                    Case 3
                        LB_BKDate5.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult5.Text = "正常"
                        Else
                            LB_BKResult5.Text = "異常"
                        End If
                        LB_BKPC5.Text = BackupPC
                        LB_BKFolder5.Text = BackupFolder
                        LB_BKSize5.Text = Math.Round(BKSize, 2).ToString
                End Select
            Next
        ElseIf BukrstAryData.Count = 5 Then
            ' With five lines, every row is filled in file order; row 4's folder goes into
            ' LLB_BKFolder4 here and in the next branch.
            For i As Integer = 0 To 4
                Edit_Paramlist(BukrstAryData(i))
                Select Case i
                    Case 0
                        LB_BKDate1.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult1.Text = "正常"
                        Else
                            LB_BKResult1.Text = "異常"
                        End If
                        LB_BKPC1.Text = BackupPC
                        LB_BKFolder1.Text = BackupFolder
                        LB_BKSize1.Text = Math.Round(BKSize, 2).ToString
                    Case 1
                        LB_BKDate2.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult2.Text = "正常"
                        Else
                            LB_BKResult2.Text = "異常"
                        End If
                        LB_BKPC2.Text = BackupPC
                        LB_BKFolder2.Text = BackupFolder
                        LB_BKSize2.Text = Math.Round(BKSize, 2).ToString
                    Case 2
                        LB_BKDate3.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult3.Text = "正常"
                        Else
                            LB_BKResult3.Text = "異常"
                        End If
                        LB_BKPC3.Text = BackupPC
                        LB_BKFolder3.Text = BackupFolder
                        LB_BKSize3.Text = Math.Round(BKSize, 2).ToString
                    Case 3
                        LB_BKDate4.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult4.Text = "正常"
                        Else
                            LB_BKResult4.Text = "異常"
                        End If
                        LB_BKPC4.Text = BackupPC
                        LLB_BKFolder4.Text = BackupFolder
                        LB_BKSize4.Text = Math.Round(BKSize, 2).ToString
                    Case 4
                        LB_BKDate5.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult5.Text = "正常"
                        Else
                            LB_BKResult5.Text = "異常"
                        End If
                        LB_BKPC5.Text = BackupPC
                        LB_BKFolder5.Text = BackupFolder
                        LB_BKSize5.Text = Math.Round(BKSize, 2).ToString
                End Select
            Next
        Else
            For i As Integer = BukrstAryData.Count - 5 To BukrstAryData.Count - 1 'count-5から常にcount-1まで
                index = index + 1
                If i < 0 Then Exit For
                Edit_Paramlist(BukrstAryData(i))
                ' Selecting on index rather than i makes row placement depend only on position
                ' within the last five lines.
                Select Case index
                    Case 1
                        LB_BKDate1.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult1.Text = "正常"
                        Else
                            LB_BKResult1.Text = "異常"
                        End If
                        LB_BKPC1.Text = BackupPC
                        LB_BKFolder1.Text = BackupFolder
                        LB_BKSize1.Text = Math.Round(BKSize, 2).ToString
                    Case 2
                        LB_BKDate2.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult2.Text = "正常"
                        Else
                            LB_BKResult2.Text = "異常"
                        End If
                        LB_BKPC2.Text = BackupPC
                        LB_BKFolder2.Text = BackupFolder
                        LB_BKSize2.Text = Math.Round(BKSize, 2).ToString
                    Case 3
                        LB_BKDate3.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult3.Text = "正常"
                        Else
                            LB_BKResult3.Text = "異常"
                        End If
                        LB_BKPC3.Text = BackupPC
                        LB_BKFolder3.Text = BackupFolder
                        LB_BKSize3.Text = Math.Round(BKSize, 2).ToString
                    Case 4
                        LB_BKDate4.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult4.Text = "正常"
                        Else
                            LB_BKResult4.Text = "異常"
                        End If
                        LB_BKPC4.Text = BackupPC
                        LLB_BKFolder4.Text = BackupFolder
                        LB_BKSize4.Text = Math.Round(BKSize, 2).ToString
                    Case 5
                        LB_BKDate5.Text = BKDate
                        If BKResult = "0" Then
                            LB_BKResult5.Text = "正常"
                        Else
                            LB_BKResult5.Text = "異常"
                        End If
                        LB_BKPC5.Text = BackupPC
                        LB_BKFolder5.Text = BackupFolder
                        LB_BKSize5.Text = Math.Round(BKSize, 2).ToString
                End Select
            Next
        End If
    End Sub

    ''' <summary>
    ''' Splits one log line on commas and stores fields 0 to 3 and 8 in the form-level fields;
    ''' fields 4 to 7 are not used. A line with fewer than nine fields raises
    ''' IndexOutOfRangeException. CDbl reads field 8 with the current culture and throws
    ''' InvalidCastException on non-numeric text. Both exceptions propagate up through
    ''' BackupLog_Proc into the Load handler.
    ''' </summary>
    Public Sub Edit_Paramlist(ByRef Paramkist As Object)
        Dim PPlist = CStr(Paramkist).Split(","c)
        BKDate = PPlist(0)
        BKResult = PPlist(1)
        BackupPC = PPlist(2)
        BackupFolder = PPlist(3)
        BKSize = CDbl(PPlist(8))
    End Sub

    ''' <summary>
    ''' Reads RkRestorelog.csv the same way as the backup log but shows only its last line, in the
    ''' LB_Rst labels. A missing folder or file writes a message to LB_RstDate and returns. Another
    ''' IOException shows a message box and disposes the form without changing Continuflag; nothing
    ''' else runs after this in Load.
    ''' </summary>
    Sub RestoreLog_Proc()
        Dim Restorelog As String
        Dim RestorelogFS As System.IO.FileStream = Nothing
        Dim RestorelogSR As System.IO.StreamReader = Nothing
        Restorelog = System_Log_Folder + "\RkRestorelog.csv"

        '   System.UnauthorizedAccessException	 書き込みアクセス権がないアプリケーション
        '   IO.DirectoryNotFoundException         指定したパスが存在しない場合
        '   IO.FileNotFoundException              指定したファイルが存在しない場合
        '   IO.IOException                        上記以外
        Try
            RestorelogFS = New System.IO.FileStream(Restorelog, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
            RestorelogSR = New System.IO.StreamReader(RestorelogFS, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.DirectoryNotFoundException 'バックアップファイル格納ﾌｫﾙﾀﾞが存在しない場合ｴﾗｰ
            LB_RstDate.Text = "復元先のログファイル格納フォルダがありません"
            Exit Sub
        Catch ex As IO.FileNotFoundException
            LB_RstDate.Text = "前回までにこのＰＣで復元した履歴はありません"
            Exit Sub
        Catch ex As IO.IOException
            System.Windows.Forms.MessageBox.Show(
                Restorelog + "　のOpen処理でエラーが発生しました。" _
                + vbCrLf +
                "エラー内容：" + ex.Message + vbCrLf +
                "エラーの対処を行ってから再度実行してください",
                "RestoreLog_Proc",
                System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            MyBase.Dispose()
            Exit Sub
        End Try

        Dim rstdata As String
        rstdata = RestorelogSR.ReadLine()

        Dim RestorelogAryData As New List(Of String)

        While rstdata IsNot Nothing
            RestorelogAryData.Add(rstdata)
            rstdata = RestorelogSR.ReadLine()
        End While
        '最後までファイル行まで読み込んだら取込ファイルをクローズする
        RestorelogSR.Close()
        RestorelogSR.Dispose()

        ' An empty log leaves the restore labels as they are.
        If RestorelogAryData.Count = 0 Then
            Exit Sub
        End If

        Dim ParamAry() As String
        Dim LastIndex As Integer
        LastIndex = RestorelogAryData.Count - 1
        ' Only the last line is split, so older restore entries are read but not parsed; its
        ' fields use the same positions as Edit_Paramlist, and field 8 must again be numeric.
        ParamAry = RestorelogAryData(LastIndex).Split(","c)

        LB_RstDate.Text = ParamAry(0)
        If ParamAry(1) = "0" Then
            LB_RstResult.Text = "正常"
        Else
            LB_RstResult.Text = "異常"
        End If
        LB_RstPC.Text = ParamAry(2)
        LB_RstFolder.Text = ParamAry(3)
        Dim size As Double
        size = CDbl(ParamAry(8))
        ' Two decimals is a maximum, not a fixed width; for example, 10.5 shows as 10.5 and 2.0 as
        ' 2.
        LB_RstSize.Text = Math.Round(size, 2).ToString

    End Sub

    ''' <summary>
    ''' The message is painted with Update before ShowDialog, because the modal Frm_Backup blocks
    ''' this form until it closes; the message is cleared once the dialog returns.
    ''' </summary>
    Private Sub btn_Backup_m_Click(sender As Object, e As EventArgs) Handles btn_Backup_m.Click
        InfoMsg1.Text = "バックアップに必要な環境を調べています　画面が切り替わるまでしばらくかかります"
        InfoMsg1.Update()
        Frm_Backup.ShowDialog()
        InfoMsg1.Text = ""
        InfoMsg1.Update()
    End Sub

    ''' <summary>
    ''' Hover swap: moving over the plain button hides it and shows its "_m" twin, so clicks land on
    ''' the twin, and leaving the twin restores the plain one. The restore and return buttons follow
    ''' the same pattern.
    ''' </summary>
    Private Sub btn_Backup_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Backup.MouseMove
        btn_Backup_m.Visible = True
        btn_Backup.Visible = False
    End Sub

    Private Sub btn_Backup_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Backup_m.MouseLeave
        btn_Backup_m.Visible = False
        btn_Backup.Visible = True
    End Sub

    Private Sub btn_Restore_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Restore.MouseMove
        btn_Restore.Visible = False
        btn_Restore_m.Visible = True
    End Sub

    Private Sub btn_Restore_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Restore_m.MouseLeave
        btn_Restore.Visible = True
        btn_Restore_m.Visible = False
    End Sub

    ''' <summary>
    ''' Opens Frm_Restore modally; the history labels are not reloaded after it returns.
    ''' </summary>
    Private Sub btn_Restore_m_Click(sender As Object, e As EventArgs) Handles btn_Restore_m.Click
        Frm_Restore.ShowDialog()
    End Sub

    ''' <summary>
    ''' Disposing the form closes it, so this click ends the screen.
    ''' </summary>
    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        MyBase.Dispose()
    End Sub

    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub
End Class
