'動作環境の設定　ステップ３：文書格納ルートフォルダ
Public Class Frm_envstep3
    ''' <summary>
    ''' Reader for the work file. Its fields start as "" and hold file values only after SystemCtl.
    ''' </summary>
    Public GetTempctlini As New tempSystemctl.GetTempSystemCtlin
    Public PutMasterlist As New PutMasterlist.PutMasterlist
    ''' <summary>
    ''' Every key of the work file is carried here, including those set by other steps, because
    ''' Put_TempSystemCtl writes the file from these fields alone.
    ''' </summary>
    Private CtlMode As String
    Private System_Env_Folder As String
    Private System_Log_Folder As String
    Private StorageRootPath As String
    Private DBFolderPath As String
    Private ScanFolderPath As String
    Private ScanPop As String
    ''' <summary>
    ''' Same work file as the other setup steps. Values chosen earlier reach this step only through
    ''' it.
    ''' </summary>
    Private TempSystemctlfile As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\ini\TempSystemctl.ini"
    ''' <summary>
    ''' Suggested document root, replaced on Load by a non-empty saved StorageRootPath.
    ''' </summary>
    Private DefaltStorageRootPath As String = "C:\Fenvibex\Docsearch\DocumentRoot"
    Private TempSystemctllist As List(Of String)


    ''' <summary>
    ''' The default is set first so the saved value read next wins. If the work file is absent, all
    ''' seven fields stay Nothing until Next assigns StorageRootPath.
    ''' </summary>
    Private Sub frm_envstep3_Load(sender As Object, e As EventArgs) Handles Me.Load
        ErrMsg1.Text = ""
        txb_StorageRootPath.Text = DefaltStorageRootPath

        If System.IO.File.Exists(TempSystemctlfile) Then
            Get_TempSystemCtl_ini()
        End If
    End Sub
    ''' <summary>
    ''' Loads every key so none is lost at the next save, and strips the quotes that saving adds
    ''' around paths. The text box changes only for a non-empty StorageRootPath.
    ''' </summary>
    Public Sub Get_TempSystemCtl_ini()
        ' Outside the Try, so a read error propagates to frm_envstep3_Load.
        GetTempctlini.SystemCtl(TempSystemctlfile)
        Try
            CtlMode = GetTempctlini.CtlMode
            System_Env_Folder = GetTempctlini.SystemEnvFolder
            System_Env_Folder = System_Env_Folder.Replace("""", "")
            System_Log_Folder = GetTempctlini.SystemLogFolder
            System_Log_Folder = System_Log_Folder.Replace("""", "")
            StorageRootPath = GetTempctlini.StorageRootPath
            ' Example: the line StorageRootPath="E:\Docs" arrives with its quotes and is shown as
            ' E:\Docs.
            StorageRootPath = StorageRootPath.Replace("""", "")
            If StorageRootPath <> "" Then
                txb_StorageRootPath.Text = StorageRootPath
            End If
            DBFolderPath = GetTempctlini.DBFolderPath
            DBFolderPath = DBFolderPath.Replace("""", "")
            ScanFolderPath = GetTempctlini.ScanFolderPath
            ScanFolderPath = ScanFolderPath.Replace("""", "")
            ScanPop = GetTempctlini.ScanPop
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Prompts only when the ini folder exists; otherwise the close goes ahead silently.
    ''' </summary>
    Private Sub frm_envstep3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If System.IO.Directory.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\ini") Then
            ' The default No button keeps an accidental Enter from ending the setup.
            Dim Result = MessageBox.Show("③動作環境セットアップを中断します" & vbCrLf & "動作環境の設定を中断しますか？" & vbCrLf & vbCrLf & "「はい」を応答すると、これまでの設定は保存されません。" & vbCrLf & "「いいえ」を応答した場合は、終了せずに動作環境の設定を続行します。", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
            If Result = DialogResult.Yes Then
                ' On Yes the text box is not saved before the application exits.
                Me.Dispose()
                System.Windows.Forms.Application.Exit()
            End If
            If Result = DialogResult.No Then
                ' Cancelling the close keeps this step on screen.
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Darker hover colour; the matching MouseLeave handler puts back the lighter resting colour.
    ''' </summary>
    Private Sub btn_StorageRootPath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_StorageRootPath.MouseMove
        Me.btn_StorageRootPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))
    End Sub
    Private Sub btn_StorageRootPath_MouseLeave(sender As Object, e As EventArgs) Handles btn_StorageRootPath.MouseLeave
        Me.btn_StorageRootPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(203, Byte), Integer))
    End Sub
    ''' <summary>
    ''' Cancel or an empty selection leaves the text box unchanged.
    ''' </summary>
    Private Sub btn_StorageRootPath_Click(sender As Object, e As EventArgs) Handles btn_StorageRootPath.Click
        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso FolderBrowserDialog1.SelectedPath <> "" Then
            txb_StorageRootPath.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
    Private Sub btn_Next_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Next.MouseMove
        Me.btn_Next.BackColor = System.Drawing.Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))
    End Sub
    Private Sub btn_Next_MouseLeave(sender As Object, e As EventArgs) Handles btn_Next.MouseLeave
        Me.btn_Next.BackColor = System.Drawing.Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(203, Byte), Integer))
    End Sub
    ''' <summary>
    ''' Only emptiness is checked. The folder itself need not exist yet, as the comment below notes.
    ''' </summary>
    Private Sub btn_Next_Click(sender As Object, e As EventArgs) Handles btn_Next.Click
        ErrMsg1.Text = ""
        If txb_StorageRootPath.Text = "" Then
            ErrMsg1.Text = "文書格納ルートフォルダが指定されていません"
            Exit Sub
        End If

        Try
            'フォルダはステップ５の保存時に作成する
            '***************システム制御ファイルへの書き込み***************
            StorageRootPath = txb_StorageRootPath.Text
            ' Saving runs before Dispose, so a failed write shows its message and leaves this step
            ' open.
            Put_TempSystemCtl()
            '******************************************************************
            Me.Dispose()
            Application.DoEvents() 'Mono: Dispose で出た終了通知を次の画面が受け取って閉じないよう、ここで処理しておく
            ' Blocks until step 4 is closed.
            Frm_envstep4.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Same layout as step 2's writer: fixed key order, and empty or Nothing values left out, since
    ''' VB compares Nothing equal to "". SystemEnvFolder is always present. Example: StorageRootPath
    ''' E:\Docs is written as StorageRootPath="E:\Docs", and ScanPop 1 as ScanPop=1 without quotes.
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
        ' Overwrites the file, so any key not in the list disappears from it.
        PutMasterlist.PutDBlist(TempSystemctlfile, TempSystemctllist)

    End Sub

    ''' <summary>
    ''' Returns without saving, so text typed here is lost. Step 2's default instance is re-created
    ''' after its earlier Dispose, and its Load reads the work file again.
    ''' </summary>
    Private Sub btn_Returen_Click(sender As Object, e As EventArgs) Handles btn_Returen.Click
        Me.Dispose()
        Application.DoEvents() 'Mono: Dispose で出た終了通知を次の画面が受け取って閉じないよう、ここで処理しておく
        Frm_envstep2.ShowDialog()
    End Sub

End Class
