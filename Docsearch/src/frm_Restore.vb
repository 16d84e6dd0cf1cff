' Restores a system's data from a backup folder by reading two copies of RkBackup.ini and then
' copying the backup's DocumentRoot, DB, ini, Env and Log subfolders to their destination folders.
' The first copy is the record kept in the local ini folder; the second is the record inside the
' folder the user picks. Load resolves the local folders through the two helper objects before any
' handler runs. The drive combo, folder button and Yes/No buttons then lead the user step by step
' to the execute button. The ini parser fills shared fields (BackupFolder, destination paths,
' sizes, TotalFileCount) that the execute handler reads, so a backup record must be parsed before
' a restore. A run writes RkRestore.ini in two sections and appends one row to each of two CSV
' logs.
Imports System.IO
Public Class Frm_Restore
    Inherits System.Windows.Forms.Form
    Public syscommon As New StfSystemcommon.getcommon
    Public ctlini As New CynoLor.GetSystemCtlini()
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Fixed folder under the user's application-data path. It stays the location of
    ''' SystemCommon.ini and the argument passed to both helper objects, even after Get_SystemCommon
    ''' replaces System_Ini_Folder.
    ''' </summary>
    Dim SysComPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearch\ini"

    Dim SystmCommon_Path As String
    ''' <summary>
    ''' Starts with the same value as SysComPath, then Get_SystemCommon overwrites it with
    ''' syscommon.sysini. From then on it is where the local RkBackup.ini is looked up, where
    ''' RkRestore.ini is written and where the backup's ini subfolder is copied.
    ''' </summary>
    Dim System_Ini_Folder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearch\ini"

    Dim System_data_Folder As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim Paramlist As List(Of String)
    ''' <summary>
    ''' Set to "OK" or "NG" by the two loaders; Load stops the setup chain as soon as it reads "NG".
    ''' </summary>
    Dim Continuflag As String
    Dim LoginID As String
    Dim CtlMode As String
    Dim StorageRootPath As String
    Dim DBFolderPath As String
    Dim Select_BukDrives As String

    Dim StorageSize As Double = 0
    Dim DBFileSize As Double = 0
    Dim iniFolderSize As Double = 0
    Dim EnvFolderSize As Double = 0
    Dim LogFolderSize As Double = 0
    Dim TotalSize As Double
    Dim DocumentCount As Integer = 0
    ''' <summary>
    ''' Read from the backup record and used as the progress bar maximum, so it should match the
    ''' number of files the copy steps over.
    ''' </summary>
    Dim TotalFileCount As Integer = 0
    ''' <summary>
    ''' Root of the backup being restored; each Restore_* method appends a fixed subfolder name to
    ''' it. The folder button and drive handler reset it to the folder the user chose, after the
    ''' parser may have set it to the recorded path.
    ''' </summary>
    Dim BackupFolder As String
    ''' <summary>
    ''' Written only by CheckBkDate, as "CAN" when the user cancels and "OK" when the user
    ''' continues.
    ''' </summary>
    Dim Continue_Flg As String = ""
    Dim Restore_StartTime As String
    Dim Restore_EndTime As String
    ''' <summary>
    ''' Starts at 10. Result_Restoreini sets it to 0 before writing, and Put_Log then records that
    ''' value, so the log sees 0 only after a completed run.
    ''' </summary>
    Dim BkResult As Integer = 10
    Dim Action As String

    ''' <summary>
    ''' The order matters: InitialProc clears the form first, then the common settings and control
    ''' settings supply the folders that Show_initial needs to find the local backup record.
    ''' </summary>
    Private Sub Frm_Restore_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        InitialProc()
        Get_SystemCommon()
        If Not Continuflag = "NG" Then
            Get_SystemCtl_ini()
            If Not Continuflag = "NG" Then
                Show_initial()

            End If
        End If
    End Sub
    ''' <summary>
    ''' Puts the form in its starting state: every result label is blank, the path boxes and drive
    ''' combo are locked, only the inert execute image shows and Yes/No are hidden.
    ''' </summary>
    Sub InitialProc()
        InfoMsg1.Text = ""
        InfoMsg2.Text = ""
        LB_RstMsg1.Text = ""
        ErrMsg1.Text = ""
        LB_BackupDate.Text = ""
        lb_Hostname.Text = ""
        LB_BukDocumentCount.Text = ""
        LB_BukStorageSize.Text = ""
        LB_BukDBFileSize.Text = ""
        LB_BukINIFolderSize.Text = ""
        LB_BukEnvFolderSize.Text = ""
        LB_BukLogFolderSize.Text = ""
        LB_TotalSize.Text = ""
        BTN_BackupSelect.Enabled = False
        btn_exec_m.Visible = False
        btn_exec.Visible = False
        btn_exec_e.Visible = True
        CBX_BukDrives.Enabled = False
        TXB_BKFolder_Path.Enabled = False
        TXB_RstStorage_Path.Enabled = False
        TXB_RstDBFolder_Path.Enabled = False
        TXB_RstIniFolder_Path.Enabled = False
        TXB_RstEnvFolder_Path.Enabled = False
        TXB_RstLogFolder_Path.Enabled = False
        BTN_No.Enabled = False
        BTN_No.Enabled = False

        ' Yes and No stay hidden until a backup record has been parsed, by either the drive
        ' handler or the folder button.
        BTN_No.Hide()
        BTN_Yes.Hide()

    End Sub
    Sub Show_initial()

        ' Reads the backup record kept on this machine. Because LB_BackupDate is still empty here,
        ' this first parse fixes LB_BackupDate to the local record's end time. Later parses of a
        ' backup folder's record only fill LB_BKdevDate.
        If File.Exists(System_Ini_Folder + "\RkBackup.ini") Then
            Dim Backupini As String = System_Ini_Folder + "\RkBackup.ini"
            Get_Buk_Backupini(Backupini)
            ' Path.GetPathRoot turns a recorded folder such as "E:\Backup\Run1" into "E:\", which
            ' pre-selects the drive the last backup went to.
            Dim BkDrive = Path.GetPathRoot(BackupFolder)
            CBX_BukDrives.SelectedText = BkDrive

        Else
            ' The exact text is compared again in BTN_Yes_Click to tell "no local record" apart
            ' from a date.
            LB_BackupDate.Text = "前回バックアップした記録はありません"
        End If
    End Sub

    ''' <summary>
    ''' Shows the drive root of any path already in the folder box as a hint, then unlocks the combo
    ''' and fills it with this machine's logical drives, so picking one fires the selection handler.
    ''' </summary>
    Private Sub BTN_OK_Click(sender As Object, e As EventArgs) Handles BTN_OK.Click

        If TXB_BKFolder_Path.Text <> "" Then
            CBX_BukDrives.Text = Path.GetPathRoot(TXB_BKFolder_Path.Text)
        End If
        InfoMsg2.Text = "確認のため、バックアップしたドライブを上記の退避先を参考にして選択してください"
        InfoMsg2.Update()
        CBX_BukDrives.Enabled = True


        Dim LogicalDrive As String()
        '起動しているコンピュータのドライブを取得する
        LogicalDrive = System.IO.Directory.GetLogicalDrives()

        ' Clearing first keeps repeated clicks from listing each drive more than once.
        Me.CBX_BukDrives.Items.Clear()
        '取得したドライブを追加する
        For i As Integer = 0 To LogicalDrive.Length - 1
            Me.CBX_BukDrives.Items.Add(LogicalDrive(i))
        Next
    End Sub
    ''' <summary>
    ''' Choosing a drive either asks for a folder (empty box) or re-reads the record in the folder
    ''' already named in the box. The existence check uses that box's path as it stands; the chosen
    ''' drive is not combined into it.
    ''' </summary>
    Private Sub CBX_BukDrives_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBX_BukDrives.SelectedIndexChanged
        InfoMsg2.Text = ""
        TXB_BKFolder_Path.Enabled = True

        ' SelectedItem is an Object holding one of the drive strings added in BTN_OK_Click.
        Select_BukDrives = CBX_BukDrives.SelectedItem

        If TXB_BKFolder_Path.Text = "" Then
            InfoMsg2.Text = "前回退避したファイルを指定してください"
            BTN_BackupSelect.Enabled = True
            TXB_BKFolder_Path.Enabled = True
        Else
            If Not Directory.Exists(TXB_BKFolder_Path.Text) Then
                MessageBox.Show("指定したドライブにバックアップが存在しません。" & ControlChars.CrLf _
                                     & ControlChars.CrLf _
                                     & TXB_BKFolder_Path.Text & "というフォルダが見つかりませんでした。" & ControlChars.CrLf _
                                     & "ドライブの選択を変更するか、媒体を交換してからドライブを選択し直してください。", "", MessageBoxButtons.OK, MessageBoxIcon.Error)

                ' Leaves Yes/No and the folder button unchanged, so the user can pick another
                ' drive or swap the media and choose again.
                Exit Sub
            End If

            BTN_BackupSelect.Enabled = True

            Dim BKFolder = TXB_BKFolder_Path.Text
            Dim Backupini = TXB_BKFolder_Path.Text + "\RkBackup.ini"

            If File.Exists(Backupini) Then

                ' This second parse fills the sizes, paths and LB_BKdevDate from the backup
                ' folder's own record. LB_BackupDate keeps the local value when Show_initial
                ' already set it.
                Get_Buk_Backupini(Backupini)

                BTN_No.Show()
                BTN_Yes.Show()
                BTN_No.Enabled = True
                BTN_No.Enabled = True

                ' SystemCommon.ini is only created when missing, from the current Ini/Env/Log path
                ' boxes; an existing file is left as it is.
                If Not File.Exists(SysComPath + "\SystemCommon.ini") Then
                    Create_SystemCommon()
                End If
                ' The parse above may overwrite the text box with the recorded path, so the
                ' checked folder is put back and used as BackupFolder.
                TXB_BKFolder_Path.Text = BKFolder
                BackupFolder = TXB_BKFolder_Path.Text
                LB_RstMsg1.Text = "復元先は上記の内容でいいですか？"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Parses a RkBackup.ini into labels, path boxes and fields. Each line is matched by prefix,
    ''' and the value is the rest of the line after the prefix's character count. A line whose value
    ''' is empty is skipped, so the earlier value stays. When a key appears twice, the later line
    ''' wins. On an open failure it shows a message and disposes the form, so callers must check
    ''' IsDisposed before touching controls.
    ''' </summary>
    Sub Get_Buk_Backupini(ByRef Backupini)
        Dim Backupini_Path As Object = Backupini
        Dim fs2 As FileStream

        Dim sr2 As StreamReader = Nothing
        Try

            fs2 = New FileStream(Backupini_Path, FileMode.Open)
            ' The record is read as Shift_JIS, the same encoding every writer in this class uses.
            sr2 = New StreamReader(fs2, System.Text.Encoding.GetEncoding("shift_jis"))

        Catch ex As System.IO.FileNotFoundException
            MessageBox.Show(Backupini_Path + "　のOpen処理でエラーが発生しました。" + vbCrLf + "エラー内容：退避された媒体（ドライブ）に、RkBackup.ini が存在しません" + vbCrLf + vbCrLf + "復元処理を中断します。", "Get_Buk_Backupini", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Disposing closes the form; the Return keeps the parse loop from running with a null
            ' reader.
            Call Me.Dispose()
            Return

        Catch ex As System.IO.IOException

            MessageBox.Show(Backupini + "　のOpen処理でエラーが発生しました。" + vbCrLf + "エラー内容：" & ex.Message + vbCrLf + "エラーの対処を行ってから再度実行してください", "Get_Buk_Backupini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Call Me.Dispose()
            Return
        End Try

        Dim line As String
        line = sr2.ReadLine()
        Dim paramlist2 As List(Of String) = New List(Of String)
        While (line IsNot Nothing)
            paramlist2.Add(line)
            line = sr2.ReadLine()
        End While
        sr2.Close()
        sr2.Dispose()
        ' Lines are collected first and the reader is closed before any parsing, so the file is
        ' not held open while controls update.
        For i As Integer = 0 To paramlist2.Count - 1
            Dim getparam As String = paramlist2.Item(i)
            Dim settinglen As Integer = getparam.Length
            If getparam.StartsWith("HostName=") Then
                ' Guard example: "HostName=" is 9 characters, so "HostName=PC01" has length 13, 13
                ' - 9 = 4 > 0, and Substring(9, 4) gives "PC01". A bare "HostName=" gives 0 and is
                ' skipped.
                If settinglen - 9 > 0 Then
                    lb_Hostname.Text = getparam.Substring(9, settinglen - 9)
                End If
            End If

            If getparam.StartsWith("StorageRootPath=") Then
                If settinglen - 16 > 0 Then
                    TXB_RstStorage_Path.Text = getparam.Substring(16, settinglen - 16)
                    StorageRootPath = TXB_RstStorage_Path.Text
                End If
            End If

            If getparam.StartsWith("DBFilePath=") Then
                If settinglen - 11 > 0 Then
                    TXB_RstDBFolder_Path.Text = getparam.Substring(11, settinglen - 11)
                    DBFolderPath = TXB_RstDBFolder_Path.Text
                End If
            End If

            If getparam.StartsWith("SystemEnvFolder=") Then
                If settinglen - 16 > 0 Then
                    TXB_RstEnvFolder_Path.Text = getparam.Substring(16, settinglen - 16)
                    System_Env_Folder = TXB_RstEnvFolder_Path.Text
                End If
            End If
            If getparam.StartsWith("SystemLogFolder=") Then
                If settinglen - 16 > 0 Then
                    TXB_RstLogFolder_Path.Text = getparam.Substring(16, settinglen - 16)
                    System_Log_Folder = TXB_RstLogFolder_Path.Text
                End If
            End If
            If getparam.StartsWith("BackupFolder=") Then
                If settinglen - 13 > 0 Then
                    ' After this, TXB_BKFolder_Path holds the path recorded in the file, not
                    ' necessarily the folder that was picked or typed. The drive-selection and folder
                    ' buttons then put that folder back and copy it into BackupFolder.
                    TXB_BKFolder_Path.Text = getparam.Substring(13, settinglen - 13)
                    BackupFolder = TXB_BKFolder_Path.Text
                End If
            End If
            If getparam.StartsWith("StorageSize=") Then
                If settinglen - 12 > 0 Then
                    ' The string converts implicitly to Double, so a non-numeric value throws
                    ' here. For example, "StorageSize=12.3456" stores 12.3456 and the label shows
                    ' 12.35.
                    StorageSize = getparam.Substring(12, settinglen - 12)
                    LB_BukStorageSize.Text = Math.Round(StorageSize, 2).ToString()
                End If
            End If

            If getparam.StartsWith("DBFileSize=") Then
                If settinglen - 11 > 0 Then
                    DBFileSize = getparam.Substring(11, settinglen - 11)
                    LB_BukDBFileSize.Text = Math.Round(DBFileSize, 2).ToString()
                End If
            End If
            If getparam.StartsWith("iniFolderSize=") Then
                If settinglen - 14 > 0 Then
                    iniFolderSize = getparam.Substring(14, settinglen - 14)
                    LB_BukINIFolderSize.Text = Math.Round(iniFolderSize, 2).ToString()
                End If
            End If

            If getparam.StartsWith("EnvFolderSize=") Then
                If settinglen - 14 > 0 Then
                    EnvFolderSize = getparam.Substring(14, settinglen - 14)
                    LB_BukEnvFolderSize.Text = Math.Round(EnvFolderSize, 2).ToString()
                End If
            End If

            If getparam.StartsWith("LogFolderSize=") Then
                If settinglen - 14 > 0 Then
                    LogFolderSize = getparam.Substring(14, settinglen - 14)
                    LB_BukLogFolderSize.Text = Math.Round(LogFolderSize, 2).ToString()
                End If
            End If

            If getparam.StartsWith("TotalSize=") Then
                If settinglen - 10 > 0 Then
                    TotalSize = getparam.Substring(10, settinglen - 10)
                    LB_TotalSize.Text = Math.Round(TotalSize, 2).ToString()
                End If
            End If

            If getparam.StartsWith("DocumentCount=") Then
                If settinglen - 14 > 0 Then
                    DocumentCount = getparam.Substring(14, settinglen - 14)
                    LB_BukDocumentCount.Text = Math.Round(DocumentCount, 2).ToString()
                End If
            End If

            If getparam.StartsWith("TotalFileCount=") Then
                If settinglen - 15 > 0 Then
                    ' Not shown on screen; it only sets the progress bar's range for the restore.
                    TotalFileCount = getparam.Substring(15, settinglen - 15)
                End If
            End If

            ' Fills LB_BackupDate only while it is empty, so on the first parse (the local record)
            ' it keeps this machine's last backup time, and later parses leave it alone.
            If getparam.StartsWith("BackupEndTime=") Then
                If settinglen - 11 > 0 Then
                    If LB_BackupDate.Text = "" Then
                        LB_BackupDate.Text = getparam.Substring(14, settinglen - 14)
                    End If
                End If
            End If

            ' Always overwrites LB_BKdevDate, so it ends up holding the end time from the most
            ' recently parsed record. CheckBkDate and BTN_Yes_Click compare it against
            ' LB_BackupDate.
            If getparam.StartsWith("BackupEndTime=") Then
                If settinglen - 14 > 0 Then
                    LB_BKdevDate.Text = getparam.Substring(14, settinglen - 14)
                End If
            End If
            If getparam.StartsWith("Result=") Then
                If settinglen - 7 > 0 Then
                    ' Only the exact value "0" counts as a normal backup; any other non-empty
                    ' value shows the abnormal-end message.
                    If getparam.Substring(7, settinglen - 7) = "0" Then
                        LB_Result.Text = "退避先のバックアップは正常です"
                    Else
                        LB_Result.Text = "退避先のバックアップは異常終了しています"
                    End If
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Creates or truncates SystemCommon.ini under SysComPath with one section of three quoted
    ''' folder paths taken from the path boxes. For example, an Env box holding C:\Env gives the
    ''' line SystemEnvFolder="C:\Env".
    ''' </summary>
    Sub Create_SystemCommon()

        SystmCommon_Path = SysComPath + "\SystemCommon.ini"

        Dim fs As FileStream
        Dim sw As StreamWriter = Nothing
        Dim strset As String
        Try
            fs = New FileStream(SystmCommon_Path, FileMode.Create)
            sw = New StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As System.IO.IOException

            MessageBox.Show(SystmCommon_Path + "　のOpen処理でエラーが発生しました。" + vbCrLf + "エラー内容：" + ex.Message + vbCrLf + "エラーの対処を行ってから再度実行してください", "Create_SystemCommon", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' On an open failure the form is disposed, so nothing is written and the caller's
            ' later steps act on a closed form.
            Call Me.Dispose()
            Return
        End Try
        strset = "[RkSystemCommon_Input]"
        sw.WriteLine(strset)
        strset = "SysteminiFolder=""" + TXB_RstIniFolder_Path.Text + """"
        sw.WriteLine(strset)
        strset = "SystemEnvFolder=""" + TXB_RstEnvFolder_Path.Text + """"
        sw.WriteLine(strset)
        strset = "SystemLogFolder=""" + TXB_RstLogFolder_Path.Text + """"
        sw.WriteLine(strset)

        sw.Close()
        sw.Dispose()

    End Sub

    ''' <summary>
    ''' Lighter reader for the record inside the folder named in the box. A missing folder or file
    ''' returns silently, and only BackupFolder, the backup end time and a non-"0" Result are picked
    ''' up.
    ''' </summary>
    Sub zzGet_BKFolder_Path_Backupini()

        Dim BKFolder_path = TXB_BKFolder_Path.Text & "\RkBackup.ini"
        Dim fs2 As FileStream

        Dim sr2 As StreamReader = Nothing
        Try
            fs2 = New FileStream(BKFolder_path, FileMode.Open)
            sr2 = New StreamReader(fs2, System.Text.Encoding.GetEncoding("shift_jis"))

        Catch ex As System.IO.DirectoryNotFoundException
            Return

        Catch ex As System.IO.FileNotFoundException
            Return

        Catch ex As System.IO.IOException

            MessageBox.Show(BKFolder_path + "　のOpen処理でエラーが発生しました。" + vbCrLf + "エラー内容：" & ex.Message + vbCrLf + "エラーの対処を行ってから再度実行してください", "Get_Rst_Backupini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Call Me.Dispose()
            Return

        End Try

        Dim line As String
        line = sr2.ReadLine()
        Dim paramlist2 As List(Of String) = New List(Of String)
        While (line IsNot Nothing)
            paramlist2.Add(line)
            line = sr2.ReadLine()
        End While
        sr2.Close()
        sr2.Dispose()
        For i As Integer = 0 To paramlist2.Count - 1
            Dim getparam As String = paramlist2.Item(i)
            Dim settinglen As Integer = getparam.Length

            If getparam.StartsWith("BackupFolder=") Then
                If settinglen - 13 > 0 Then
                    TXB_BKFolder_Path.Text = getparam.Substring(13, settinglen - 13)
                End If
            End If
            If getparam.StartsWith("BackupEndTime=") Then
                If settinglen - 11 > 0 Then
                    LB_BKdevDate.Text = getparam.Substring(14, settinglen - 14)
                End If
            End If
            If getparam.StartsWith("Result=") Then
                If settinglen - 7 > 0 Then
                    If getparam.Substring(7, settinglen - 7) <> "0" Then
                        LB_Result.Text = "前回のバックアップは異常終了"
                    End If
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Compares the local and backup-folder end times after converting both label texts to Date, so
    ''' both must hold convertible date text. Equal times return without touching Continue_Flg.
    ''' Otherwise the user is asked whether to continue, and the answer is stored as "OK" or "CAN".
    ''' </summary>
    Sub CheckBkDate()
        Dim BK_Date As Date = LB_BackupDate.Text
        Dim BKdev_Date As Date = LB_BKdevDate.Text
        If BK_Date = BKdev_Date Then Exit Sub

        Dim res As Integer
        ' A later local time means the chosen media holds an older backup than the last one made
        ' here. The else branch covers a media backup newer than the local record.
        If BK_Date > BKdev_Date Then
            res = MessageBox.Show("退避先のバックアップは、最終のバックアップではありません。" & ControlChars.CrLf _
                                     & ControlChars.CrLf _
                                     & "　退避先のバックアップ日時　：" + LB_BKdevDate.Text & ControlChars.CrLf _
                                     & "　復元先のバックアップ日時　：" + LB_BackupDate.Text _
                                     & ControlChars.CrLf & ControlChars.CrLf _
                                     & "指定されたバックアップ媒体の日付が古いものとなっています。" & ControlChars.CrLf _
                                     & "バックアップ媒体が間違っていませんか？" & ControlChars.CrLf _
                                     & ControlChars.CrLf _
                                     & LB_BackupDate.Text + " にバックアップしたデータを退避先に指定してください" + ControlChars.CrLf _
                                     & ControlChars.CrLf _
                                     & "　" & ControlChars.CrLf + "  ！！　このまま復元すると古いデータが復元されます　！！　？　" _
                                     , "バックアップ日時の不一致", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            If res = DialogResult.Cancel Then
                Continue_Flg = "CAN"
                Exit Sub
            End If
            If res = DialogResult.OK Then
                Continue_Flg = "OK"
                Exit Sub
            End If

        Else
            res = MessageBox.Show("前回バックアップしたＰＣとは異なる環境に復元しようとしています。" & ControlChars.CrLf _
                                        & ControlChars.CrLf _
                                        & "　退避先のバックアップ日時　：" + LB_BKdevDate.Text & ControlChars.CrLf _
                                        & "　復元先のバックアップ日時　：" + LB_BackupDate.Text _
                                        & ControlChars.CrLf & ControlChars.CrLf _
                                        & "　" & ControlChars.CrLf _
                                        & "復元処理を続行しますか？　" _
                                        , "バックアップ日時の不一致", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            If res = DialogResult.Cancel Then
                Continue_Flg = "CAN"
                Exit Sub
            End If
            If res = DialogResult.OK Then
                Continue_Flg = "OK"
                Exit Sub
            End If
        End If

    End Sub
    ''' <summary>
    ''' Accepting the shown destinations locks the path boxes and arms the execute button. A date
    ''' mismatch only shows a warning and does not block the run.
    ''' </summary>
    Private Sub BTN_Yes_Click(sender As Object, e As EventArgs) Handles BTN_Yes.Click
        ErrMsg1.Text = ""
        If LB_BackupDate.Text <> "前回バックアップした記録はありません" Then
            ' This is a plain string comparison of the two labels, so the same moment written in
            ' different formats would also count as a mismatch.
            If LB_BackupDate.Text <> LB_BKdevDate.Text Then
                ErrMsg1.Text = "最終のバックアップ日時と、指定された退避先のバックアップ日付が異なります"
            End If
        End If
        TXB_RstStorage_Path.Enabled = False
        TXB_RstDBFolder_Path.Enabled = False
        TXB_RstIniFolder_Path.Enabled = False
        TXB_RstEnvFolder_Path.Enabled = False
        TXB_RstLogFolder_Path.Enabled = False

        InfoMsg1.Text = "実行ボタンで復元処理が開始されます"
        InfoMsg1.Update()

        btn_exec_m.Visible = False
        ' Only btn_exec becomes visible here. Its MouseMove swaps in btn_exec_m, which is the
        ' control that actually handles the restore click.
        btn_exec.Visible = True
        btn_exec_e.Visible = False
    End Sub

    ''' <summary>
    ''' Re-enables the path boxes. Edits there are written to RkRestore.ini, SystemCommon.ini and
    ''' the restore log. Create_Restoreini copies the non-empty storage, DB, Env and Log boxes into
    ''' the copy destinations; the ini destination stays System_Ini_Folder.
    ''' </summary>
    Private Sub BTN_No_Click(sender As Object, e As EventArgs) Handles BTN_No.Click
        TXB_RstStorage_Path.Enabled = True
        TXB_RstDBFolder_Path.Enabled = True
        TXB_RstIniFolder_Path.Enabled = True
        TXB_RstEnvFolder_Path.Enabled = True
        TXB_RstLogFolder_Path.Enabled = True

        InfoMsg1.Text = ""
        InfoMsg1.Update()
        btn_exec_m.Visible = False
        btn_exec.Visible = False
        btn_exec_e.Visible = True
    End Sub
    ''' <summary>
    ''' Writes the [RkRestore_Input] section, replacing any earlier RkRestore.ini. It also copies
    ''' each non-empty destination box into the field that the matching Restore_* method uses, so an
    ''' empty box leaves the earlier path in place.
    ''' </summary>
    Sub Create_Restoreini()
        Dim Backupini_Path As String = System_Ini_Folder + "\RkRestore.ini"
        Dim fs3 As FileStream
        Dim sw3 As StreamWriter = Nothing
        Dim strset3 As String
        Try
            fs3 = New FileStream(Backupini_Path, FileMode.Create)
            sw3 = New StreamWriter(fs3, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As System.IO.IOException
            MessageBox.Show(Backupini_Path + "　のOpen処理でエラーが発生しました。***" + vbCrLf + "エラー内容：" + ex.Message + vbCrLf + "エラーの対処を行ってから再度実行してください", "Create_Restoreini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Call Me.Dispose()
            Return

        End Try
        strset3 = ""
        strset3 = "[RkRestore_Input]"
        sw3.WriteLine(strset3)
        ' DateTime.Now is converted to text in the current culture's format when assigned to this
        ' String field.
        Restore_StartTime = System.DateTime.Now
        strset3 = "RestoreStartTime=" & Restore_StartTime
        sw3.WriteLine(strset3)
        If TXB_RstStorage_Path.Text <> "" Then StorageRootPath = TXB_RstStorage_Path.Text
        strset3 = "StorageRootPath=" & TXB_RstStorage_Path.Text
        sw3.WriteLine(strset3)
        If TXB_RstDBFolder_Path.Text <> "" Then DBFolderPath = TXB_RstDBFolder_Path.Text
        strset3 = "DBFilePath=" & TXB_RstDBFolder_Path.Text
        sw3.WriteLine(strset3)
        ' Only written to the record; the ini copy always goes to System_Ini_Folder, whatever this
        ' box holds.
        strset3 = "SysteminiFolder=" & TXB_RstIniFolder_Path.Text
        sw3.WriteLine(strset3)
        If TXB_RstEnvFolder_Path.Text <> "" Then System_Env_Folder = TXB_RstEnvFolder_Path.Text
        strset3 = "SystemEnvFolder=" & TXB_RstEnvFolder_Path.Text
        sw3.WriteLine(strset3)
        If TXB_RstLogFolder_Path.Text <> "" Then System_Log_Folder = TXB_RstLogFolder_Path.Text
        strset3 = "SystemLogFolder=" & TXB_RstLogFolder_Path.Text
        sw3.WriteLine(strset3)
        strset3 = "BackupFolder=" & BackupFolder
        sw3.WriteLine(strset3)
        strset3 = "StorageSize=" & StorageSize.ToString()
        sw3.WriteLine(strset3)

        sw3.Close()
        sw3.Dispose()
    End Sub
    ''' <summary>
    ''' Example: a BackupFolder of F:\Bk copies F:\Bk\DocumentRoot and everything under it into
    ''' StorageRootPath, creating the destination if it does not exist.
    ''' </summary>
    Sub Restore_Storage()
        Dim StrCopySource As String
        Dim strCopyDest As String

        StrCopySource = BackupFolder + "\DocumentRoot"
        strCopyDest = StorageRootPath
        CopyDirectory(StrCopySource, strCopyDest)

    End Sub
    Sub Restore_DBFile()
        Dim StrCopySource As String
        Dim strCopyDest As String
        StrCopySource = BackupFolder + "\DB"
        strCopyDest = DBFolderPath
        CopyDirectory(StrCopySource, strCopyDest)


    End Sub
    ''' <summary>
    ''' Copies into the same folder that holds RkRestore.ini, which is why the execute handler
    ''' snapshots and rewrites that file around this call.
    ''' </summary>
    Sub Restore_iniFolder()
        Dim StrCopySource As String
        Dim strCopyDest As String
        StrCopySource = BackupFolder + "\ini"
        strCopyDest = System_Ini_Folder
        CopyDirectory(StrCopySource, strCopyDest)


    End Sub
    Sub Restore_EnvFolder()
        Dim StrCopySource As String
        Dim strCopyDest As String
        StrCopySource = BackupFolder + "\Env"
        strCopyDest = System_Env_Folder
        CopyDirectory(StrCopySource, strCopyDest)


    End Sub
    Sub Restore_LogFolder()
        Dim StrCopySource As String
        Dim strCopyDest As String
        StrCopySource = BackupFolder + "\Log"
        strCopyDest = System_Log_Folder
        CopyDirectory(StrCopySource, strCopyDest)

    End Sub
    ''' <summary>
    ''' Appends the [RkRestore_Output] section after the input section that Create_Restoreini wrote,
    ''' with the end time and result.
    ''' </summary>
    Sub Result_Restoreini()
        Dim Backupini_Path As String = System_Ini_Folder + "\RkRestore.ini"
        Dim fs As FileStream
        Dim sw As StreamWriter = Nothing
        Dim strset As String

        Try
            fs = New FileStream(Backupini_Path, FileMode.Append)
            sw = New StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As System.IO.IOException
            MessageBox.Show(Backupini_Path & "　のOpen処理でエラーが発生しました。" _
                & ControlChars.CrLf & "エラー内容：" & ex.Message _
                & ControlChars.CrLf & "エラーの対処を行ってから再度実行してください", "Result_Restoreini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Call Me.Dispose()
            Return
        End Try

        strset = ""
        strset = "[RkRestore_Output]"
        sw.WriteLine(strset)

        Restore_EndTime = System.DateTime.Now
        strset = "RestoreEndTime=" & Restore_EndTime
        sw.WriteLine(strset)
        ' Set to 0 whenever this method is reached; a copy that throws never gets here.
        BkResult = 0
        strset = "Result=" & BkResult.ToString()
        sw.WriteLine(strset)

        sw.Close()
        sw.Dispose()

    End Sub
    ''' <summary>
    ''' Appends one CSV row to RkRestorelog.csv in the log folder, which may be the folder just
    ''' restored from the backup. The row has nine fields and ends with a trailing comma.
    ''' </summary>
    Sub Put_Log()
        Dim BackupLog_path As String = System_Log_Folder + "\RkRestorelog.csv"
        Dim fs3 As FileStream
        Dim sw3 As StreamWriter = Nothing
        Dim strset3 As String
        Try
            fs3 = New FileStream(BackupLog_path, FileMode.Append)
            sw3 = New StreamWriter(fs3, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As System.IO.IOException
            MessageBox.Show(BackupLog_path + "　のOpen処理でエラーが発生しました。" + vbCrLf + "エラー内容：" + ex.Message + vbCrLf + "エラーの対処を行ってから再度実行してください", "Put_Log", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Call Me.Dispose()
            Return
        End Try
        strset3 = ""
        ' Field order: end time, result, host name, backup folder, storage box, DB box, then
        ' storage, DB and total sizes as read from the backup record.
        strset3 = Restore_EndTime & "," & BkResult.ToString() & "," & System.Net.Dns.GetHostName() & "," _
            & BackupFolder & "," & TXB_RstStorage_Path.Text & "," & TXB_RstDBFolder_Path.Text & "," _
            & StorageSize.ToString() & "," & DBFileSize.ToString() & "," & TotalSize.ToString() & ","
        sw3.WriteLine(strset3)
        sw3.Close()
        sw3.Dispose()

    End Sub
    ''' <summary>
    ''' Takes the ini, Env and Log folders from the common-settings helper, and marks the chain "OK"
    ''' so Load goes on to the control settings.
    ''' </summary>
    Sub Get_SystemCommon()
        syscommon.Common(SysComPath)
        System_Ini_Folder = syscommon.sysini
        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog
        Continuflag = "OK"
    End Sub

    Sub Get_SystemCtl_ini()
        ctlini.SystemCtl(SysComPath)
        ' Only the two property reads are inside the Try. A failure there shows the message and
        ' sets "NG", which stops Load before Show_initial runs.
        Try
            StorageRootPath = ctlini.StorageRootPath
            DBFolderPath = ctlini.DBFolderPath
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" + vbCrLf + "エラー内容：" + ex.Message + vbCrLf + "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try
    End Sub

    ''' <summary>
    ''' Hides the armed execute images first, so the user must confirm with Yes again after choosing
    ''' a new folder.
    ''' </summary>
    Private Sub BTN_BackupSelect_Click(sender As Object, e As EventArgs) Handles BTN_BackupSelect.Click
        ErrMsg1.Text = ""
        btn_exec_e.Visible = True
        btn_exec.Visible = False
        btn_exec_m.Visible = False

        ' A cancelled dialog changes nothing. SelectedPath is empty only if nothing was ever
        ' picked.
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim BKFolder = FolderBrowserDialog1.SelectedPath
        If BKFolder = "" Then Exit Sub
        TXB_BKFolder_Path.Text = FolderBrowserDialog1.SelectedPath
        If TXB_BKFolder_Path.Text = "" Then
            BTN_Yes.Enabled = False
            BTN_No.Enabled = False
        Else
            BTN_Yes.Enabled = True
            BTN_No.Enabled = True
        End If

        Dim Backupini = TXB_BKFolder_Path.Text + "\RkBackup.ini"
        ' Missing or unreadable RkBackup.ini in the chosen folder makes the parser dispose the
        ' form.
        Get_Buk_Backupini(Backupini)
        ' Stops here after that disposal, because the remaining lines would touch controls on a
        ' disposed form.
        If Me.IsDisposed Then Exit Sub

        BTN_No.Show()
        BTN_Yes.Show()
        BTN_No.Enabled = True
        BTN_No.Enabled = True

        If Not File.Exists(SysComPath + "\SystemCommon.ini") Then
            Create_SystemCommon()
        End If

        ' The parse above may overwrite the text box with the recorded path, so the picked folder
        ' is put back and used as BackupFolder.
        TXB_BKFolder_Path.Text = BKFolder
        BackupFolder = TXB_BKFolder_Path.Text

        LB_RstMsg1.Text = "復元先は上記の内容でいいですか？"



    End Sub


    ''' <summary>
    ''' Reads the local record in System_Ini_Folder for its backup folder, end time and a non-"0"
    ''' result. Unlike Get_Buk_Backupini, it overwrites LB_BackupDate unconditionally.
    ''' </summary>
    Sub zzGet_Rst_Backupini()
        Dim Rst_Backupini As String = System_Ini_Folder + "\RkBackup.ini"
        Dim fs2 As FileStream
        Dim sr2 As StreamReader = Nothing
        Try
            fs2 = New FileStream(Rst_Backupini, FileMode.Open)
            sr2 = New StreamReader(fs2, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As System.IO.DirectoryNotFoundException
            Return

        Catch ex As System.IO.FileNotFoundException
            Return

        Catch ex As System.IO.IOException

            MessageBox.Show(Rst_Backupini + "　のOpen処理でエラーが発生しました。" + vbCrLf + "エラー内容：" & ex.Message + vbCrLf + "エラーの対処を行ってから再度実行してください", "Get_Rst_Backupini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Call Me.Dispose()
            Return

        End Try
        Dim line As String
        line = sr2.ReadLine
        Dim paramlist2 As List(Of String) = New List(Of String)
        While (line IsNot Nothing)
            paramlist2.Add(line)
            line = sr2.ReadLine
        End While
        sr2.Close()
        sr2.Dispose()
        For i As Integer = 0 To paramlist2.Count - 1
            Dim getparam As String = paramlist2.Item(i)
            Dim settinglen As Integer = getparam.Length

            If getparam.StartsWith("BackupFolder=") Then
                If settinglen - 13 > 0 Then
                    TXB_BKFolder_Path.Text = getparam.Substring(13, settinglen - 13)
                End If
            End If
            If getparam.StartsWith("BackupEndTime=") Then
                If settinglen - 11 > 0 Then
                    LB_BackupDate.Text = getparam.Substring(14, settinglen - 14)
                End If
            End If
            If getparam.StartsWith("Result=") Then
                If settinglen - 7 > 0 Then
                    If getparam.Substring(7, settinglen - 7) <> "0" Then
                        LB_Result.Text = "前回のバックアップは異常終了"
                    End If
                End If
            End If

        Next

    End Sub
    ''' <summary>
    ''' Runs the restore from the hover image, since this handler is attached to btn_exec_m. The
    ''' steps are: write the input record, copy the five subfolders, append the output record, then
    ''' write the restore log and the operation log.
    ''' </summary>
    Private Sub btn_exec_Click_1(sender As Object, e As EventArgs) Handles btn_exec_m.Click

        btn_exec_m.Visible = False
        btn_exec.Visible = False
        btn_exec_e.Visible = True
        ErrMsg1.Text = ""
        ' Requires a drive in the combo; this is the only input checked before copying starts.
        If CBX_BukDrives.Text = "" Then
            ErrMsg1.Text = "退避先ドライブ名が指定されていません"
            Exit Sub
        End If
        InfoMsg1.Text = "復元処理を実行中です。終了するまでしばらくお待ちください"
        InfoMsg1.Update()

        ProgressBar1.Minimum = 0
        ' The range comes from TotalFileCount in the parsed record; CopyDirectory advances the bar
        ' once for each file it copies.
        ProgressBar1.Maximum = TotalFileCount
        ProgressBar1.Value = 0

        ' The return button stays disabled during the copy, because DoEvents inside CopyDirectory
        ' would otherwise let it close the form mid-run.
        btn_Rtn_m.Enabled = False
        Create_Restoreini()
        ' Create_Restoreini disposes the form if RkRestore.ini cannot be opened, and the run stops
        ' here.
        If Me.IsDisposed Then Exit Sub
        ' Snapshot taken right after the input section is written, before any copy can touch the
        ' ini folder.
        Dim Restoreini_Data As Byte() = File.ReadAllBytes(System_Ini_Folder + "\RkRestore.ini")

        Restore_Storage()
        Restore_DBFile()
        ' Copies into System_Ini_Folder, which also holds RkRestore.ini written just above. A file
        ' of that name in the backup's ini folder would replace it, so the record is written back
        ' before Result_Restoreini appends.
        Restore_iniFolder()
        File.WriteAllBytes(System_Ini_Folder + "\RkRestore.ini", Restoreini_Data)
        Restore_EnvFolder()
        Restore_LogFolder()

        Result_Restoreini()
        Put_Log()

        ' Forces the bar to full at the end, whatever number of steps the copy actually made.
        ProgressBar1.Value = TotalFileCount
        ProgressBar1.Update()

        InfoMsg1.Text = "復元処理が正常終了しました"
        InfoMsg1.Update()
        ' Lets the final message paint before the operation log write.
        Application.DoEvents()
        Action = "復元"
        Put_OpeLog(Action)
        btn_Rtn_m.Enabled = True

    End Sub

    ''' <summary>
    ''' The execute control is a set of swapped images: hovering btn_exec shows btn_exec_m, and
    ''' leaving btn_exec_m shows btn_exec again. Only btn_exec_m is clickable for the restore.
    ''' </summary>
    Private Sub btn_exec_m_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_exec.MouseMove
        btn_exec_m.Visible = True
        btn_exec.Visible = False
        btn_exec_e.Visible = False
    End Sub
    Private Sub btn_exec_MouseLeave(sender As Object, e As EventArgs) Handles btn_exec_m.MouseLeave
        btn_exec_m.Visible = False
        btn_exec.Visible = True
        btn_exec_e.Visible = False
    End Sub

    ''' <summary>
    ''' Disposing closes the form; no restore state is saved.
    ''' </summary>
    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        Call Me.Dispose()
    End Sub

    ''' <summary>
    ''' Same image swap as the execute button, for the return control.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub
    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub
    ' 再帰処理
    Sub CopyDirectory(sourceDirName As String, destDirName As String)
        ' コピー先がない場合、新規作成+属性コピー
        If Not Directory.Exists(destDirName) Then
            ' A newly created destination takes the source folder's attributes. This call reads
            ' the source, so the source folder must exist.
            Directory.CreateDirectory(destDirName)
            File.SetAttributes(destDirName, File.GetAttributes(sourceDirName))
        End If

        ' ディレクトリ名の末尾に"\"がない場合、追加
        If destDirName(destDirName.Length - 1) <> Path.DirectorySeparatorChar Then
            ' Example: "C:\Data\DB" becomes "C:\Data\DB\", so a file F:\Bk\DB\a.dat is copied to
            ' "C:\Data\DB\a.dat". destDirName must not be empty, since its last character is read
            ' above.
            destDirName += Path.DirectorySeparatorChar
        End If

        ' コピー元のディレクトリ内のすべてのファイルをコピー
        Dim fileName As String
        ' Files at this level are copied before any subfolder, overwriting same-named files
        ' already in the destination.
        For Each fileName In Directory.GetFiles(sourceDirName)
            ' ファイルをコピー(上書きコピー)
            File.Copy(fileName, destDirName + Path.GetFileName(fileName), True)
            ' One step per file, with DoEvents keeping the window responsive and repainting during
            ' a long copy.
            ProgressBar1.PerformStep()
            ProgressBar1.Update()
            Application.DoEvents()
        Next

        ' Each subfolder is copied recursively to the folder of the same name under the
        ' destination; for example, F:\Bk\DB\sub goes to C:\Data\DB\sub.
        Dim subDirName As String
        ' コピー元のディレクトリ内のすべてのディレクトリに対して処理
        For Each subDirName In Directory.GetDirectories(sourceDirName)
            ' 再帰的に呼び出し
            CopyDirectory(subDirName, destDirName + Path.GetFileName(subDirName))
        Next
    End Sub
    ''' <summary>
    ''' Appends one CSV row to RkOpelog.csv in the log folder, with the action, Windows user name,
    ''' current time, selected drive, folder box text and the total size label.
    ''' </summary>
    Sub Put_OpeLog(ByVal Action)
        Dim login_User = System.Environment.UserName

        Dim OpeLog_Path As String = System_Log_Folder + "\RkOpelog.csv"
        Dim fs3 As FileStream
        Dim sw3 As StreamWriter = Nothing
        Dim strset9 As String
        Try
            fs3 = New FileStream(OpeLog_Path, FileMode.Append)
            sw3 = New StreamWriter(fs3, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As System.IO.IOException
            MessageBox.Show(OpeLog_Path + "　のOpen処理でエラーが発生しました。" + vbCrLf + "エラー内容：" + ex.Message + vbCrLf + "エラーの対処を行ってから再度実行してください", "Put_OpeLog", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Unlike the other writers, an open failure here only skips the log row and leaves the
            ' form open.
            Exit Sub
        End Try
        strset9 = Action & "," & login_User & "," & System.DateTime.Now & "," & CBX_BukDrives.Text & "," & TXB_BKFolder_Path.Text & "," & LB_TotalSize.Text
        sw3.WriteLine(strset9)
        sw3.Close()
        sw3.Dispose()

    End Sub
End Class
