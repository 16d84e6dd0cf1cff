''' <summary>
''' Lets the user pick the folder for the search database, starting from a fixed default path. On
''' load it reads the temporary control ini, if the file exists, into private fields through
''' GetTempctlini, and shows any saved DB folder in place of the default. On Next it creates the
''' folder if needed, writes all fields back to the same ini through PutMasterlist, disposes itself
''' and opens step 5 modally. Back opens step 3 the same way. Any other close asks for confirmation,
''' then either exits the application or cancels the close.
''' </summary>
Public Class Frm_envstep4
    Public GetTempctlini As New tempSystemctl.GetTempSystemCtlin
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    Private copyright As String = "copyright Sample Works"
    Private CtlMode As String
    Private System_Env_Folder As String
    Private System_Log_Folder As String
    Private StorageRootPath As String
    Private DBFolderPath As String
    Private ScanFolderPath As String
    Private ScanPop As String
    ''' <summary>
    ''' This file sits under the per-user roaming application data folder. It is read on load and
    ''' rewritten on Next, so values set in other wizard steps pass through this form unchanged.
    ''' </summary>
    Private TempSystemctlfile As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\ini\TempSystemctl.ini"
    Private DefaltDBPath As String = "C:\Fenvibex\Docsearch\DB"
    Private TempSystemctllist As List(Of String)


    Private Sub frm_envstep4_Load(sender As Object, e As EventArgs) Handles Me.Load
        ErrMsg1.Text = ""
        txb_DBfolder.Text = DefaltDBPath

        ' If the file is missing, every field stays Nothing. VB compares Nothing as equal to "",
        ' so Put_TempSystemCtl skips the optional keys and writes SystemEnvFolder with an empty
        ' value.
        If System.IO.File.Exists(TempSystemctlfile) Then
            Get_TempSystemCtl_ini()
        End If
    End Sub
    Public Sub Get_TempSystemCtl_ini()
        GetTempctlini.SystemCtl(TempSystemctlfile)
        ' A missing key reads as empty. Any exception ends reading at that point, and the later
        ' fields keep their previous values.
        Try
            CtlMode = GetTempctlini.CtlMode
            System_Env_Folder = GetTempctlini.SystemEnvFolder
            ' Put_TempSystemCtl wraps path values in double quotes. Stripping them here stops each
            ' read-and-write round trip from adding another pair.
            System_Env_Folder = System_Env_Folder.Replace("""", "")
            System_Log_Folder = GetTempctlini.SystemLogFolder
            System_Log_Folder = System_Log_Folder.Replace("""", "")
            StorageRootPath = GetTempctlini.StorageRootPath
            StorageRootPath = StorageRootPath.Replace("""", "")
            DBFolderPath = GetTempctlini.DBFolderPath
            DBFolderPath = DBFolderPath.Replace("""", "")
            ' An empty saved value keeps the default path that the Load handler placed in the text
            ' box.
            If DBFolderPath <> "" Then
                txb_DBfolder.Text = DBFolderPath
            End If
            ScanFolderPath = GetTempctlini.ScanFolderPath
            ScanFolderPath = ScanFolderPath.Replace("""", "")
            ScanPop = GetTempctlini.ScanPop
        Catch ex As Exception
        End Try
    End Sub
    Private Sub frm_envstep4_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only when the ini folder exists. Otherwise the close goes ahead
        ' without asking.
        If System.IO.Directory.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\ini") Then
            Dim Result = MessageBox.Show("④動作環境セットアップを中断します" & vbCrLf & "動作環境の設定を中断しますか？" & vbCrLf & vbCrLf & "「はい」を応答すると、これまでの設定は保存されません。" & vbCrLf & "「いいえ」を応答した場合は、終了せずに動作環境の設定を続行します。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            If Result = DialogResult.Yes Then
                ' Answering Yes writes nothing to the ini, so choices made on this step are lost.
                Me.Dispose()
                System.Windows.Forms.Application.Exit()
            End If
            If Result = DialogResult.No Then
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub
    Private Sub btn_DBfolder_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_DBfolder.MouseMove
        ' The button turns darker blue while the pointer is over it. MouseLeave restores the
        ' lighter blue.
        Me.btn_DBfolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))
    End Sub
    Private Sub btn_DBfolder_MouseLeave(sender As Object, e As EventArgs) Handles btn_DBfolder.MouseLeave
        Me.btn_DBfolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(203, Byte), Integer))
    End Sub
    Private Sub btn_DBfolder_Click(sender As Object, e As EventArgs) Handles btn_DBfolder.Click
        ' Cancelling the dialog or returning an empty path leaves the text box as it was.
        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso FolderBrowserDialog1.SelectedPath <> "" Then
            txb_DBfolder.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
    Private Sub btn_Next_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Next.MouseMove
        Me.btn_Next.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))
    End Sub
    Private Sub btn_Next_MouseLeave(sender As Object, e As EventArgs) Handles btn_Next.MouseLeave
        Me.btn_Next.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(203, Byte), Integer))
    End Sub
    Private Sub btn_Next_Click(sender As Object, e As EventArgs) Handles btn_Next.Click
        ErrMsg1.Text = ""

        ' Only an empty box is rejected. A folder that does not exist yet is created below.
        If txb_DBfolder.Text = "" Then
            ErrMsg1.Text = "検索用データベースフォルダが存在していません"
            Exit Sub
        End If

        Try
            ' A path that cannot be created, such as an unreachable share, throws into the Catch,
            ' which shows the error, and the wizard stays on this step.
            If System.IO.Directory.Exists(txb_DBfolder.Text) = False Then
                System.IO.Directory.CreateDirectory(txb_DBfolder.Text)
            End If

            '***************システム制御ファイルへの書き込み***************
            DBFolderPath = txb_DBfolder.Text
            ' DBFolderPath is taken from the text box just before writing, so the ini records the
            ' folder that was just checked or created.
            Put_TempSystemCtl()
            '******************************************************************
            Me.Dispose()
            Application.DoEvents() 'Mono: Dispose で出た終了通知を次の画面が受け取って閉じないよう、ここで処理しておく
            ' This runs after the form is disposed. An exception raised while step 5 is shown also
            ' lands in the Catch below.
            Frm_envstep5.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Builds key=value lines in a fixed order and leaves out optional keys whose values are empty.
    ''' SystemEnvFolder is always written. Path values are quoted, while CtlMode and ScanPop are
    ''' written bare, matching how Get_TempSystemCtl_ini reads them without stripping quotes.
    ''' </summary>
    Public Sub Put_TempSystemCtl()
        ErrMsg1.Text = ""
        TempSystemctllist = New List(Of String)
        If CtlMode <> "" Then
            TempSystemctllist.Add("CtlMode=" & CtlMode)
        End If
        TempSystemctllist.Add("SystemEnvFolder=" & """" & System_Env_Folder & """")
        If System_Log_Folder <> "" Then
            TempSystemctllist.Add("SystemLogFolder=" & """" & System_Log_Folder & """")
        End If
        If StorageRootPath <> "" Then
            TempSystemctllist.Add("StorageRootPath=" & """" & StorageRootPath & """")
        End If
        If DBFolderPath <> "" Then
            TempSystemctllist.Add("DBFolderPath=" & """" & DBFolderPath & """")
        End If
        If ScanFolderPath <> "" Then
            TempSystemctllist.Add("ScanFolderPath=" & """" & ScanFolderPath & """")
        End If
        If ScanPop <> "" Then
            TempSystemctllist.Add("ScanPop=" & ScanPop)
        End If
        ' The list and the ini path are handed to PutDBlist, which performs the actual file write.
        PutMasterlist.PutDBlist(TempSystemctlfile, TempSystemctllist)

    End Sub

    Private Sub btn_Returen_Click(sender As Object, e As EventArgs) Handles btn_Returen.Click
        Me.Dispose()
        Application.DoEvents() 'Mono: Dispose で出た終了通知を次の画面が受け取って閉じないよう、ここで処理しておく
        ' Going back does not save the DB folder chosen here. Step 3 receives only what the ini
        ' already holds.
        Frm_envstep3.ShowDialog()
    End Sub

End Class
