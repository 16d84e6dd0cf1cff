' Backs up a document search system's document storage, its database folder and its ini, Env and
' Log folders onto a chosen drive, under a folder named DocSearchBackup followed by the two-digit
' day of the month. On load it reads the common settings and SystemCtl.ini to get the five source
' paths, and it shows the previous run's end time and result from RkBackup.ini. It then checks
' that every folder exists and shows their sizes in megabytes, along with the file count that sets
' the progress bar's range. The shared Continuflag string gates each step: a step leaves it as
' "NG" on failure, and the steps after it run only while it is not "NG". Choosing a drive reveals
' the run button, whose click writes the input section of RkBackup.ini, copies the folders one
' progress step per file, appends the result section, and writes the backup log and the operation
' log.
Imports System.IO
Imports System.Text
Imports System.Net
Imports System.Threading
Imports StackMasterlist
Imports PutMasterlist
Imports Docserchinitial
Imports CynoLor
Imports StfSystemcommon
Imports stfPutOpelog

Public Class Frm_Backup
    ''' <summary>
    ''' Filled by Common(SysComPath) in Get_SystemCommon; its sysini, sysenv and syslog values
    ''' become the ini, Env and Log folder paths.
    ''' </summary>
    Public syscommon As New StfSystemcommon.getcommon
    ''' <summary>
    ''' Filled by SystemCtl(SysComPath) in Get_SystemCtl_ini; supplies the document storage root and
    ''' the database folder.
    ''' </summary>
    Public ctlini As New CynoLor.GetSystemCtlini

    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Folder under the user's roaming application data, passed to both settings readers.
    ''' </summary>
    Dim SysComPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                  & "\Fenvibex\docsearch\ini"
    ''' <summary>
    ''' Get_SystemCommon replaces this starting value on load; RkBackup.ini is read from and written
    ''' to this folder.
    ''' </summary>
    Dim System_ini_Folder As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) _
                  & "\Fenvibex\docsearch\ini"
    Dim System_Data_Folder As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim Paramlist As List(Of String)
    ''' <summary>
    ''' "NG" stops the chain of load and backup steps and "" lets it go on; each gating step sets it
    ''' to "NG" first and clears it only on success.
    ''' </summary>
    Dim Continuflag As String
    ''' <summary>
    ''' Root of the selected drive, always ending in a directory separator after a selection, for
    ''' example "E:\"; the backup folder name is appended to it directly.
    ''' </summary>
    Dim Select_BukDrives As String
    Dim LoginID As String
    Dim CtlMode As String
    Dim StorageRootPath As String
    Dim DBFolderPath As String
    ''' <summary>
    ''' Sizes in megabytes, parsed back from the two-decimal label text, so each is rounded to 0.01
    ''' MB before it is summed and logged.
    ''' </summary>
    Dim StorageSize As Decimal = 0
    Dim DBFileSize As Decimal = 0
    Dim iniFolderSize As Decimal = 0
    Dim EnvFolderSize As Decimal = 0
    Dim LogFolderSize As Decimal = 0
    Dim TotalSize As Decimal = 0
    ''' <summary>
    ''' File counts include the files in every subfolder.
    ''' </summary>
    Dim StorageFileCount As Integer = 0
    Dim DBFileCount As Integer = 0
    Dim iniFileCount As Integer = 0
    Dim EnvFileCount As Integer = 0
    Dim LogFileCount As Integer = 0
    Dim TotalFileCount As Integer = 0

    ''' <summary>
    ''' Destination root of the current run, set in the click handler before any copy starts.
    ''' </summary>
    Dim OT_TopFolder_Path As String
    Dim ProgressBar_Step As Double
    Dim Backup_StartTime As String
    Dim Backup_EndTime As String
    ''' <summary>
    ''' Stays 10 until Result_Backupini writes 0 or 1 for a run.
    ''' </summary>
    Dim BkResult As Integer = 10
    ''' <summary>
    ''' Two-digit day of the month from DD_Edit, used as the backup folder's suffix.
    ''' </summary>
    Dim DD As String
    Dim FileCount As Decimal
    Dim DspSize As String
    Dim Action As String

    ''' <summary>
    ''' Each stage runs only if the one before it left Continuflag clear, so a missing setting or
    ''' folder leaves the size labels empty and the drive list unfilled, and a run cannot be
    ''' started.
    ''' </summary>
    Private Sub Frm_Backup_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        intialProc()
        Get_SystemCommon()
        If Continuflag <> "NG" Then
            Get_SystemCtl_ini()
            If Continuflag <> "NG" Then
                Backup_initial_Proc()

                LB_StoragePath.Text = StorageRootPath
                LB_DBFolder_Path.Text = DBFolderPath
                LB_INIFolder_Path.Text = System_ini_Folder
                LB_EnvFolder_Path.Text = System_Env_Folder
                LB_LogFolder_Path.Text = System_Log_Folder

                Check_BackupEnv()
                If Continuflag <> "NG" Then

                    ' Sizes are taken only after Check_BackupEnv has confirmed every folder
                    ' exists; each call returns text such as "12.34", which is shown and then
                    ' parsed for the totals.
                    Call Directory_Size(StorageRootPath, DspSize)
                    Me.LB_StorageSize.Text = DspSize
                    StorageSize = Decimal.Parse(DspSize)

                    Call Directory_Size(DBFolderPath, DspSize)
                    Me.LB_DBFileSize.Text = DspSize
                    DBFileSize = Decimal.Parse(DspSize)

                    Call Directory_Size(System_ini_Folder, DspSize)
                    Me.LB_INIFolderSize.Text = DspSize
                    iniFolderSize = Decimal.Parse(DspSize)

                    Call Directory_Size(System_Env_Folder, DspSize)
                    Me.LB_EnvFolderSize.Text = DspSize
                    EnvFolderSize = Decimal.Parse(DspSize)

                    Call Directory_Size(System_Log_Folder, DspSize)
                    Me.LB_LogFolderSize.Text = DspSize
                    LogFolderSize = Decimal.Parse(DspSize)

                    ' Example: 120.50 + 3.25 + 0.01 + 0.10 + 2.00 gives a TotalSize of 125.86 MB.
                    TotalSize = StorageSize + DBFileSize + iniFolderSize + EnvFolderSize + LogFolderSize
                    Me.LB_TotalSize.Text = TotalSize.ToString("0.00")

                    Call Directory_FileCount(StorageRootPath, FileCount)
                    LB_DocCount.Text = FileCount.ToString()
                    StorageFileCount = Convert.ToInt32(FileCount)

                    Call Directory_FileCount(DBFolderPath, FileCount)
                    DBFileCount = Convert.ToInt32(FileCount)

                    Call Directory_FileCount(System_ini_Folder, FileCount)
                    iniFileCount = Convert.ToInt32(FileCount)

                    Call Directory_FileCount(System_Env_Folder, FileCount)
                    EnvFileCount = Convert.ToInt32(FileCount)

                    Call Directory_FileCount(System_Log_Folder, FileCount)
                    LogFileCount = Convert.ToInt32(FileCount)

                    TotalFileCount = StorageFileCount + DBFileCount + iniFileCount + EnvFileCount + LogFileCount

                    ' The maximum is the total file count because CopyDirectory steps the bar once
                    ' per copied file, so it fills exactly when no files were added or removed
                    ' after loading.
                    ProgressBar1.Minimum = 0
                    ProgressBar1.Maximum = TotalFileCount
                    ProgressBar1.Step = 1
                    ProgressBar1.Value = 0

                    ' The drive list is filled last, so a drive can only be picked once everything
                    ' above has succeeded.
                    Call Edit_Drives()

                    Call DD_Edit()

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the result and path labels so no stale text stays when a step stops the load; it runs
    ''' first because Backup_initial_Proc later fills LB_BackupDate and LB_Result.
    ''' </summary>
    Sub intialProc()
        InfoMsg1.Text = ""
        LB_Result.Text = ""
        ErrMsg1.Text = ""
        LB_BackupDate.Text = ""
        LB_StoragePath.Text = ""
        LB_StorageSize.Text = ""
        LB_DocCount.Text = ""
        LB_DBFolder_Path.Text = ""
        LB_DBFileSize.Text = ""
        LB_INIFolder_Path.Text = ""
        LB_INIFolderSize.Text = ""
        LB_EnvFolder_Path.Text = ""
        LB_EnvFolderSize.Text = ""
        LB_LogFolder_Path.Text = ""
        LB_LogFolderSize.Text = ""
        LB_TotalSize.Text = ""
    End Sub

    ''' <summary>
    ''' 共通設定取得処理
    ''' </summary>
    ''' <remarks></remarks>
    Sub Get_SystemCommon()
        ' Starts as "NG", so an empty ini folder path from the common settings stops the load.
        Continuflag = "NG"

        Call syscommon.Common(SysComPath)
        System_ini_Folder = syscommon.sysini
        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog
        If Not System_ini_Folder = "" Then
            Continuflag = ""
        End If
    End Sub

    ''' <summary>
    ''' SystemCtl.ini読込処理
    ''' </summary>
    ''' <remarks></remarks>
    Sub Get_SystemCtl_ini()
        ' Only reading the two paths sits inside the Try; an error there is reported and keeps the
        ' flag at "NG".
        Continuflag = "NG"

        Call ctlini.SystemCtl(SysComPath)
        Try
            StorageRootPath = ctlini.StorageRootPath
            DBFolderPath = ctlini.DBFolderPath

            Continuflag = ""
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Get_SystemCtl_ini",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error
                            )
            Continuflag = "NG"
        End Try

    End Sub

    ''' <summary>
    ''' フォルダの存在チェック
    ''' </summary>
    Sub Check_BackupEnv()
        ' Checks storage, database, ini, Env and Log in that order and reports only the first
        ' folder that is missing; the flag is cleared only when all five exist.
        Continuflag = "NG"

        '文書格納フォルダ存在チェック
        If Not (Directory.Exists(StorageRootPath)) Then
            ErrMsg1.Text = StorageRootPath & " が存在しません"
            Exit Sub
        End If
        'データベースフォルダ存在チェック
        If Not (Directory.Exists(DBFolderPath)) Then
            ErrMsg1.Text = DBFolderPath & " が存在しません"
            Exit Sub
        End If
        'iniフォルダ存在チェック
        If Not (Directory.Exists(System_ini_Folder)) Then
            ErrMsg1.Text = System_ini_Folder & " が存在しません"
            Exit Sub
        End If
        'Envフォルダ存在チェック
        If Not (Directory.Exists(System_Env_Folder)) Then
            ErrMsg1.Text = System_Env_Folder & " が存在しません"
            Exit Sub
        End If
        'ログフォルダ存在チェック
        If Not (Directory.Exists(System_Log_Folder)) Then
            ErrMsg1.Text = System_Log_Folder & " が存在しません"
            Exit Sub
        End If
        Continuflag = ""
    End Sub

    ''' <summary>
    ''' フォルダのサイズ算出処理
    ''' </summary>
    ''' <param name="TargetDir"></param>
    ''' <param name="DspSize"></param>
    Public Sub Directory_Size(ByVal TargetDir, ByRef DspSize)

        ' Sums the bytes with GetDirectorySize and divides by 1024^2 to get megabytes, for example
        ' 5,242,880 bytes becomes "5.00"; a folder with no bytes gives "0". On error it shows a
        ' message and sets Continuflag to "NG".
        Try
            Dim di As New System.IO.DirectoryInfo(TargetDir)
            Dim TotalSize As Decimal

            TotalSize = GetDirectorySize(di)

            'Mbyteに変換して表示
            If TotalSize > 0 Then
                TotalSize = TotalSize / (1024 ^ 2)
                DspSize = TotalSize.ToString("0.00")

            Else
                DspSize = 0
            End If

        Catch ex As Exception
            MessageBox.Show("ＤＢフォルダのサイズ算出処理でエラーが発生しました 　" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf & vbCrLf _
                            & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "StorageSize_Cal",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error
                            )
            Continuflag = "NG"
        End Try

    End Sub

    ''' <summary>
    ''' Counts every file in the folder and all its subfolders and returns the count through
    ''' FileCount.
    ''' </summary>
    Public Sub Directory_FileCount(ByVal strTargetDir, ByRef FileCount)
        Dim c As Integer

        Dim strFilePath As String

        '指定されたディレクトリにあるファイル一覧を取得
        '全てのサブフォルダに対しても検索する場合は「IO.SearchOption.AllDirectories」を指定
        Dim strFiles As String() = System.IO.Directory.GetFiles(
            strTargetDir,
            "*",
            IO.SearchOption.AllDirectories
            )

        '一覧の数だけ"処理"を繰り返す

        For Each strFilePath In strFiles
            c += 1
        Next
        FileCount = c
    End Sub

    ''' <summary>
    ''' Copies the storage tree into a DocumentRoot subfolder of the backup root.
    ''' </summary>
    Sub Backup_Storage()

        Call CopyDirectory(StorageRootPath, OT_TopFolder_Path & "\DocumentRoot")

    End Sub

    ''' <summary>
    ''' Copies into a DB subfolder; a copy error is shown and sets Continuflag to "NG", so the
    ''' Result written later becomes 1.
    ''' </summary>
    Sub Backup_DBFile()

        Try
            Call CopyDirectory(DBFolderPath, OT_TopFolder_Path & "\DB")

        Catch ex As Exception
            MessageBox.Show("ＤＢフォルダの退避処理でエラーが発生しました 　" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf & vbCrLf _
                            & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Backup_DBFile",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error
                            )
            Continuflag = "NG"
        End Try
    End Sub

    ''' <summary>
    ''' Copies into an ini subfolder; the click handler calls this after RkBackup.ini has its result
    ''' section, so the copy holds the finished record.
    ''' </summary>
    Sub Backup_iniFolder()

        Try
            Call CopyDirectory(System_ini_Folder, OT_TopFolder_Path & "\ini")

        Catch ex As Exception
            MessageBox.Show("iniフォルダの退避処理でエラーが発生しました 　" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf & vbCrLf _
                            & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Backup_iniFolder",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error
                            )
            Continuflag = "NG"
        End Try
    End Sub

    ''' <summary>
    ''' Copies into an Env subfolder; a copy error sets Continuflag to "NG" before the Result is
    ''' written.
    ''' </summary>
    Sub Backup_EnvFolder()

        Try
            Call CopyDirectory(System_Env_Folder, OT_TopFolder_Path & "\Env")

        Catch ex As Exception
            MessageBox.Show("Envフォルダの退避処理でエラーが発生しました 　" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf & vbCrLf _
                            & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Backup_EnvFolder",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error
                            )
            Continuflag = "NG"
        End Try
    End Sub

    ''' <summary>
    ''' Copies into a Log subfolder; the click handler calls this after Put_Log, so the copy
    ''' includes the new log line.
    ''' </summary>
    Sub Backup_LogFolder()

        Try
            Call CopyDirectory(System_Log_Folder, OT_TopFolder_Path & "\Log")

        Catch ex As Exception
            MessageBox.Show("Envフォルダの退避処理でエラーが発生しました 　" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf & vbCrLf _
                            & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                            "Backup_LogFolder",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error
                            )
            Continuflag = "NG"
        End Try
    End Sub

    ''' <summary>
    ''' FileMode.Create empties any earlier RkBackup.ini, so the file holds only the current run's
    ''' input section (host, start time, paths, sizes and counts), written in Shift_JIS before any
    ''' copy starts. If the file cannot be opened, the form is disposed.
    ''' </summary>
    Sub Create_Backupini()
        Dim filepath As String = System_ini_Folder & "\RkBackup.ini"
        Dim FILE As FileStream
        Dim SW As StreamWriter = Nothing
        Dim rstr As String
        '書込みOpen

        Try
            FILE = New System.IO.FileStream(filepath,
                                            IO.FileMode.Create)
            SW = New StreamWriter(FILE, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.IOException
            MessageBox.Show(filepath & "　のOpen処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "エラーの対処を行ってから再度実行してください",
                            "Create_Backupini",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error
                            )
            Dispose()
            Exit Sub
        End Try

        rstr = "" '出力文字クリア

        rstr = "[RkBuckup_Input]"
        SW.WriteLine(rstr)

        rstr = "HostName=" & Dns.GetHostName()
        SW.WriteLine(rstr)

        ' Backup_StartTime is a String, so the current time is stored in the current culture's
        ' date format.
        Backup_StartTime = DateTime.Now
        rstr = "BackupStartTime=" & Backup_StartTime
        SW.WriteLine(rstr)

        rstr = "StorageRootPath=" & StorageRootPath
        SW.WriteLine(rstr)

        rstr = "DBFilePath=" & DBFolderPath
        SW.WriteLine(rstr)

        rstr = "SysteminiFolder=" & System_ini_Folder
        SW.WriteLine(rstr)

        rstr = "SystemEnvFolder=" & System_Env_Folder
        SW.WriteLine(rstr)

        rstr = "SystemLogFolder=" & System_Log_Folder
        SW.WriteLine(rstr)

        ' Same path that the click handler then assigns to OT_TopFolder_Path.
        rstr = "BackupFolder=" & Select_BukDrives & "DocSearchBackup" & DD
        SW.WriteLine(rstr)

        rstr = "StorageSize=" & StorageSize.ToString()
        SW.WriteLine(rstr)

        rstr = "DBFileSize=" & DBFileSize.ToString()
        SW.WriteLine(rstr)

        rstr = "iniFolderSize=" & iniFolderSize.ToString()
        SW.WriteLine(rstr)

        rstr = "EnvFolderSize=" & EnvFolderSize.ToString()
        SW.WriteLine(rstr)

        rstr = "LogFolderSize=" & LogFolderSize.ToString()
        SW.WriteLine(rstr)

        rstr = "TotalSize=" & TotalSize.ToString()
        SW.WriteLine(rstr)

        rstr = "DocumentCount=" & StorageFileCount.ToString()
        SW.WriteLine(rstr)

        rstr = "TotalFileCount=" & TotalFileCount.ToString()
        SW.WriteLine(rstr)

        '閉じる
        SW.Close()
        SW.Dispose()
    End Sub

    ''' <summary>
    ''' Appends the output section to the record that Create_Backupini started, holding the end time
    ''' and a Result of 0 or 1 decided by Continuflag at that moment.
    ''' </summary>
    Sub Result_Backupini()
        Dim filepath As String = System_ini_Folder & "\RkBackup.ini"
        Dim FILE As FileStream
        Dim SW As StreamWriter = Nothing
        Dim rstr As String
        '書込みOpen

        Try
            FILE = New System.IO.FileStream(filepath,
                                            IO.FileMode.Append)
            SW = New StreamWriter(FILE, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.IOException
            MessageBox.Show(filepath & "　のOpen処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "エラーの対処を行ってから再度実行してください",
                            "Result_Backupini",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error
                            )
            Dispose()
            Exit Sub
        End Try
        rstr = "" '出力文字クリア

        rstr = "[RkBuckup_Output]"
        SW.WriteLine(rstr)

        Backup_EndTime = DateTime.Now
        rstr = "BackupEndTime=" & Backup_EndTime
        SW.WriteLine(rstr)

        ' Result is 0 unless a copy before this point failed (Continuflag NG). Backup_initial_Proc
        ' treats any other value as an abnormal end.
        BkResult = If(Continuflag = "NG", 1, 0)
        rstr = "Result=" & BkResult.ToString()
        SW.WriteLine(rstr)

        '閉じる
        SW.Close()
        SW.Dispose()

    End Sub

    ''' <summary>
    ''' Appends one comma-separated line per run to RkBackuplog.csv: end time, result, host, backup
    ''' folder, storage root, database folder, storage size, database size and total size, followed
    ''' by a trailing comma.
    ''' </summary>
    Sub Put_Log()
        Dim filepath As String = System_Log_Folder & "\RkBackuplog.csv"
        Dim FILE As FileStream
        Dim SW As StreamWriter = Nothing
        Dim rstr As String
        '書込みOpen

        Try
            FILE = New System.IO.FileStream(filepath,
                                            IO.FileMode.Append)
            SW = New StreamWriter(FILE, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.IOException
            MessageBox.Show(filepath & "　のOpen処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "エラーの対処を行ってから再度実行してください",
                            "Put_Log",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error
                            )
            Dispose()
            Exit Sub
        End Try
        rstr = "" '出力文字クリア

        rstr = Backup_EndTime & "," & BkResult.ToString() & "," _
               & Dns.GetHostName() & "," & Select_BukDrives & "DocSearchBackup" & DD & "," _
               & StorageRootPath & "," & DBFolderPath & "," _
               & StorageSize.ToString() & "," & DBFileSize.ToString() & "," _
               & TotalSize.ToString() & ","
        SW.WriteLine(rstr)

        '閉じる
        SW.Close()
        SW.Dispose()

    End Sub

    ''' <summary>
    ''' Reads every line of RkBackup.ini and scans them for the end time and the result; when the
    ''' file holds several matching lines, the last one wins for the date.
    ''' </summary>
    Sub Backup_initial_Proc()
        Dim filepath As String = System_ini_Folder & "\RkBackup.ini"
        Dim FILE As FileStream
        Dim SR As StreamReader = Nothing
        Dim rstr As String
        Dim Br As List(Of String)
        Dim ln As String
        Dim recLen As Integer
        '読込みOpen

        Try
            FILE = New System.IO.FileStream(filepath,
                                             IO.FileMode.Open)
            SR = New StreamReader(FILE, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As FileNotFoundException
            ' A missing file means no backup has been recorded yet; both labels keep the text that
            ' intialProc cleared, apart from this message.
            Me.LB_BackupDate.Text = "前回バックアップした履歴はありません"
            Exit Sub
        Catch ex As IO.IOException
            MessageBox.Show(filepath & "　のOpen処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "エラーの対処を行ってから再度実行してください",
                            "Backup_initial_Proc",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error
                            )
            Dispose()
            Exit Sub
        End Try

        rstr = SR.ReadLine()

        Br = New List(Of String)
        While (rstr IsNot Nothing)
            Br.Add(rstr)

            rstr = SR.ReadLine()
        End While

        '閉じる
        SR.Close()
        SR.Dispose()

        For i = 0 To Br.Count - 1
            ln = Br.Item(i)
            recLen = ln.Length()
            'rec()の解析
            If ln.StartsWith("BackupEndTime=") Then
                ' "BackupEndTime=" is 14 characters long, so the value starts at index 14; a line
                ' with nothing after the key is ignored.
                If recLen - 14 > 0 Then
                    Me.LB_BackupDate.Text = ln.Substring(14, recLen - 14)
                End If
            End If
            If ln.StartsWith("Result=") Then
                If recLen - 7 > 0 Then
                    ' "Result=" is 7 characters long; for "Result=1" the length is 8 and
                    ' Substring(7, 1) gives "1", which is shown as an abnormal end; only "0"
                    ' counts as normal.
                    If ln.Substring(7, recLen - 7) <> "0" Then
                        Me.LB_Result.Text = "前回のバックアップは異常終了"
                    End If

                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Puts a copy of the finished record at the top of the backup folder, overwriting any copy
    ''' there from an earlier run.
    ''' </summary>
    Sub RkBackupini_Copy()
        File.Copy(System_ini_Folder & "\RkBackup.ini", OT_TopFolder_Path & "\RkBackup.ini", True)

    End Sub

    ''' <summary>
    ''' Lists every logical drive returned by the system, each with its trailing separator, for
    ''' example "C:\".
    ''' </summary>
    Sub Edit_Drives()
        CBX_BukDrives.Enabled = True
        Dim drives As String() = Directory.GetLogicalDrives()
        ' ドライブ名を表示
        CBX_BukDrives.Items.Clear()

        For i = 0 To drives.Length - 1
            CBX_BukDrives.Items.Add(drives(i))
        Next
    End Sub

    ''' <summary>
    ''' Picking a drive shows the plain run button; its hover counterpart btn_exec_m is the one that
    ''' handles the click.
    ''' </summary>
    Private Sub CBX_BukDrives_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBX_BukDrives.SelectedIndexChanged
        Select_BukDrives = CBX_BukDrives.SelectedItem
        'Linux のマウント先（"/media/usb" など）は末尾に区切り文字がないため付ける
        If Not Select_BukDrives.EndsWith(Path.DirectorySeparatorChar) Then Select_BukDrives &= Path.DirectorySeparatorChar
        btn_exec.Visible = True
        btn_exec_e.Visible = False
        btn_exec_m.Visible = False
    End Sub

    ''' <summary>
    ''' Pads days 1 to 9 with a leading zero, so the 5th gives "05" while days 10 to 31 stay as they
    ''' are. Because only the day is used, runs on the same day of different months share one
    ''' folder; copies overwrite files of the same name, and other files stay.
    ''' </summary>
    Sub DD_Edit()
        DD = Today.Day.ToString()
        If DD = "1" Then
            DD = "01"
        End If
        If DD = "2" Then
            DD = "02"
        End If
        If DD = "3" Then
            DD = "03"
        End If

        If DD = "4" Then
            DD = "04"
        End If
        If DD = "5" Then
            DD = "05"
        End If
        If DD = "6" Then
            DD = "06"
        End If

        If DD = "7" Then
            DD = "07"
        End If
        If DD = "8" Then
            DD = "08"
        End If
        If DD = "9" Then
            DD = "09"
        End If

    End Sub

    ''' <summary>
    ''' Runs the whole backup on the UI thread in a fixed order, and updates the progress bar while
    ''' it copies.
    ''' </summary>
    Private Sub btn_exec_m_Click(ByVal sender As System.Object,
                                 ByVal e As System.EventArgs
                                 ) Handles btn_exec_m.Click
        '実行押し下げ

        If Select_BukDrives = "" Then
            ErrMsg1.Text = "バックアップ先のドライブ名が指定されていません"
            Exit Sub
        End If

        InfoMsg1.Text = "バックアップ中です しばらく時間がかかります"
        InfoMsg1.Update()
        '1秒待つ
        Thread.Sleep(1000)

        ' The copies below let clicks through (DoEvents), so 実行 and 戻る are off until the
        ' backup ends.
        btn_exec_m.Enabled = False
        btn_Rtn_m.Enabled = False
        ' A copy that failed in an earlier run of this screen does not count against this one.
        Continuflag = ""
        Call Create_Backupini()
        ' A record that cannot be opened disposes the form, and nothing is copied.
        If Me.IsDisposed Then Exit Sub

        ' Example: drive "E:\" on the 5th gives "E:\DocSearchBackup05".
        OT_TopFolder_Path = Select_BukDrives & "DocSearchBackup" & DD

        Call Backup_Storage()

        Call Backup_DBFile()

        Call Backup_EnvFolder()

        ' The Result reflects only the copies made before this point: storage, database and Env.
        Call Result_Backupini()
        If Me.IsDisposed Then Exit Sub

        Call Put_Log()

        ' The ini and Log folders are copied after the record and the log line are written, so the
        ' backup contains both.
        Call Backup_iniFolder()

        Call Backup_LogFolder()

        Call RkBackupini_Copy()

        InfoMsg1.Text = If(Continuflag = "NG", "バックアップが異常終了しました。", "バックアップが正常に終了しました。")
        InfoMsg1.Update()
        ' Sets the bar to full at the end, because the number of files copied can differ from the
        ' count taken at load.
        ProgressBar1.Value = TotalFileCount
        ProgressBar1.Update()
        Application.DoEvents()
        Action = "退避"
        ' The operation log takes its drive, document count and total size from the labels, so it
        ' records the values shown at load.
        Call Put_OpeLog(Action)
        btn_exec_m.Enabled = True
        btn_Rtn_m.Enabled = True
    End Sub

    ''' <summary>
    ''' Hovering swaps the plain button for btn_exec_m, which carries the click handler; leaving
    ''' swaps them back.
    ''' </summary>
    Private Sub btn_exec_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_exec.MouseMove
        btn_exec_m.Visible = True
        btn_exec.Visible = False
        btn_exec_e.Visible = False
    End Sub

    Private Sub btn_exec_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_exec_m.MouseLeave
        btn_exec_m.Visible = False
        btn_exec.Visible = True
        btn_exec_e.Visible = False
    End Sub


    ''' <summary>
    ''' Disposing closes the form.
    ''' </summary>
    Private Sub btn_Rtn_m_Click(ByVal sender As System.Object,
                               ByVal e As System.EventArgs
                               ) Handles btn_Rtn_m.Click
        '終了押し下げ

        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Same hover swap for the return button, whose clickable version is btn_Rtn_m.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    ''' <summary>
    ''' Returns the total size in bytes of all files in the folder, adding each subfolder's total
    ''' through a recursive call.
    ''' </summary>
    Public Shared Function GetDirectorySize(ByVal dirInfo As DirectoryInfo) As Long
        Dim totalSize As Long = 0

        'ファイルのサイズを取得する
        For Each fi As FileInfo In dirInfo.GetFiles()
            totalSize += fi.Length
        Next

        'サブフォルダのサイズを取得する
        For Each di As DirectoryInfo In dirInfo.GetDirectories()
            'サブフォルダ内のサブフォルダも見るので再帰的に呼び出す
            totalSize += GetDirectorySize(di)
        Next

        Return totalSize

    End Function

    ''' <summary>
    ''' Mirrors the source tree under the destination, overwriting files that already exist; errors
    ''' are not caught here and pass up to the calling Backup_ method.
    ''' </summary>
    Public Sub CopyDirectory(ByVal sourceDirName As String, ByVal destDirName As String)
        'コピー先のディレクトリがないときは作る
        If Not System.IO.Directory.Exists(destDirName) Then
            System.IO.Directory.CreateDirectory(destDirName)
            ' The source folder's attributes are applied only when the destination is newly
            ' created; an existing destination keeps its own attributes.
            System.IO.File.SetAttributes(destDirName, System.IO.File.GetAttributes(sourceDirName))
        End If

        'コピー先のディレクトリ名の末尾に"\"をつける
        If destDirName(destDirName.Length - 1) <>
            System.IO.Path.DirectorySeparatorChar Then
            destDirName = destDirName & System.IO.Path.DirectorySeparatorChar
        End If

        'コピー元のディレクトリにあるファイルをコピー
        Dim fileName As String
        For Each fileName In System.IO.Directory.GetFiles(sourceDirName)
            System.IO.File.Copy(fileName, destDirName & System.IO.Path.GetFileName(fileName), True)
            ' One step per file matches the per-file count set in the load handler; PerformStep
            ' stops at Maximum, so any extra files do not overflow the bar.
            ProgressBar1.PerformStep()
            ProgressBar1.Update()
            Application.DoEvents()
        Next

        'コピー元のディレクトリにあるディレクトリと
        'そのディレクトリにあるファイルをコピー(再帰的にコピー)
        Dim destDirectName As String
        For Each destDirectName In System.IO.Directory.GetDirectories(sourceDirName)
            ' Each subfolder is copied to a same-named folder under the destination, so the full
            ' depth of the source tree is kept.
            CopyDirectory(destDirectName, destDirName & System.IO.Path.GetFileName(destDirectName))
        Next
    End Sub

    ''' <summary>
    ''' 操作ログ出力処理
    ''' </summary>
    Sub Put_OpeLog(ByVal Action)
        ' Appends the action, the Windows user name, the current time, the drive text and the
        ' document count and total size labels to RkOpelog.csv; if the file cannot be opened it
        ' only shows a message, and the form stays open.
        Dim ExeUser As String
        Dim OpeLogFilePath As String
        Dim writer As StreamWriter = Nothing
        Dim FILE As FileStream
        Dim Rstr As String
        ExeUser = Environment.UserName
        OpeLogFilePath = System_Log_Folder & "\RkOpelog.csv"

        Try
            FILE = New System.IO.FileStream(OpeLogFilePath,
                                             IO.FileMode.Append)
            writer = New StreamWriter(FILE, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch ex As IO.IOException
            MessageBox.Show(OpeLogFilePath & "　のOpen処理でエラーが発生しました。" & vbCrLf _
                            & "エラー内容：" & ex.Message & vbCrLf _
                            & "エラーの対処を行ってから再度実行してください",
                            "Put_OpeLog",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error
                            )
            Exit Sub
        End Try

        Rstr = "" '出力文字クリア
        Rstr = Action & "," & ExeUser & "," &
                DateTime.Now() & "," & CBX_BukDrives.Text & "," &
                LB_DocCount.Text & "," & LB_TotalSize.Text
        writer.WriteLine(Rstr)
        writer.Close()

        writer.Dispose()

    End Sub
End Class
