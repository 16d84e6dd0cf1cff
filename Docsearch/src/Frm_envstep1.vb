''' <summary>
''' A first setup step form that lets the user choose the environment folder and saves that choice
''' to a small settings file under the user's application data folder. Load shows the default path,
''' then, if the file already exists, Get_TempSystemCtl_ini reads it into the form's fields, so a
''' saved SystemEnvFolder replaces the default. Next checks the text box, creates the file's folder
''' if needed and calls Put_TempSystemCtl. That call writes back the loaded values along with the
''' chosen folder. The form then disposes itself and shows Frm_envstep2 modally.
''' </summary>
Public Class Frm_envstep1

    Public GetTempctlini As New tempSystemctl.GetTempSystemCtlin _
    , PutMasterlist As New PutMasterlist.PutMasterlist
    'グローバル変数の宣言
    Dim copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    Dim CtlMode As String
    Dim System_Env_Folder As String
    Dim System_Log_Folder As String
    Dim StorageRootPath As String
    Dim DBFolderPath As String
    Dim ScanFolderPath As String
    Dim ScanPop As String
    Dim TempSystemctlfile As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) _
    & "\Fenvibex\docsearch\ini\TempSystemctl.ini"
    Dim DefaltEnvPath As String = "C:\Fenvibex\Docsearch\Env"
    Dim TempSystemctllist As List(Of String)


    Private Sub frm_envstep1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ErrMsg1.Text = ""
        txb_envfolder.Text = DefaltEnvPath

        If System.IO.File.Exists(TempSystemctlfile) Then
            Call Get_TempSystemCtl_ini()
        End If

    End Sub

    Public Sub Get_TempSystemCtl_ini()
        ' This read is outside the Try, so its exceptions reach the caller. Inside the Try, an
        ' exception such as Replace on a Nothing value is swallowed, and every field after that
        ' point keeps its previous value.
        Call GetTempctlini.SystemCtl(TempSystemctlfile)
        Try
            CtlMode = GetTempctlini.CtlMode
            System_Env_Folder = GetTempctlini.SystemEnvFolder
            ' Put_TempSystemCtl wraps paths in double quotes, so they are stripped here. For
            ' example, "C:\Data\Env" becomes C:\Data\Env.
            System_Env_Folder = System_Env_Folder.Replace("""", "") 'パスを設定
            ' An empty saved value leaves the default path already set by Load.
            If System_Env_Folder <> "" Then
                txb_envfolder.Text = System_Env_Folder
            End If
            System_Log_Folder = GetTempctlini.SystemLogFolder
            System_Log_Folder = System_Log_Folder.Replace("""", "") 'パスを設定
            StorageRootPath = GetTempctlini.StorageRootPath
            StorageRootPath = StorageRootPath.Replace("""", "") 'パスを設定
            DBFolderPath = GetTempctlini.DBFolderPath
            DBFolderPath = DBFolderPath.Replace("""", "") 'パスを設定
            ScanFolderPath = GetTempctlini.ScanFolderPath
            ScanFolderPath = ScanFolderPath.Replace("""", "") 'パスを設定
            ScanPop = GetTempctlini.ScanPop

        Catch ex As Exception

        End Try


    End Sub

    Private Sub frm_envstep1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing 'フォームが閉じられる時
        ' The default button is No, so pressing Enter keeps the form open.
        Dim Dlgrtn As DialogResult = MessageBox.Show("①動作環境セットアップを中断します" & vbCrLf & "動作環境の設定を中断しますか？" & vbCrLf & vbCrLf &
                                                     "「はい」を応答すると、これまでの設定は保存されません。" & vbCrLf &
                                                     "「いいえ」を応答した場合は、終了せずに動作環境の設定を続行します。", "確認",
                                                     MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        If Dlgrtn = System.Windows.Forms.DialogResult.Yes Then
            Me.Dispose()
        ElseIf Dlgrtn = System.Windows.Forms.DialogResult.No Then
            '「閉じる」がキャンセルされたときはフォームが閉じなくなります。
            e.Cancel = True
            Exit Sub
        End If
    End Sub

    Private Sub btn_Envfolder_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Envfolder.MouseMove
        ' Hover shows the darker blue and MouseLeave restores the lighter one. btn_Next uses the
        ' same pair.
        btn_Envfolder.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_Envfolder_MouseLeave(sender As Object, e As EventArgs) Handles btn_Envfolder.MouseLeave
        btn_Envfolder.BackColor = Color.FromArgb(147, 169, 203)
    End Sub

    Private Sub btn_Envfolder_Click(sender As Object, e As EventArgs) Handles btn_Envfolder.Click
        ' A cancelled dialog, or an empty SelectedPath, leaves the text box
        ' unchanged.
        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso FolderBrowserDialog1.SelectedPath <> "" Then
            txb_envfolder.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub btn_Next_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Next.MouseMove
        btn_Next.BackColor = Color.FromArgb(60, 117, 170)
    End Sub

    Private Sub btn_Next_MouseLeave(sender As Object, e As EventArgs) Handles btn_Next.MouseLeave
        btn_Next.BackColor = Color.FromArgb(147, 169, 203)
    End Sub

    Private Sub btn_Next_Click(sender As Object, e As EventArgs) Handles btn_Next.Click
        ErrMsg1.Text = ""
        ' Only an empty text box is rejected. The path is not checked for existence here.
        If txb_envfolder.Text = "" Then
            ErrMsg1.Text = "動作環境格納フォルダが指定されていません"
            Exit Sub
        End If

        Try
            ' The settings file's own folder must exist before PutDBlist writes into it.
            ' CreateDirectory also creates any missing parent folders.
            If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(TempSystemctlfile)) Then
                Call System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(TempSystemctlfile))
            End If
            ' The text box value is taken as typed, without removing quotes.
            System_Env_Folder = txb_envfolder.Text
            Call Put_TempSystemCtl()
            Me.Dispose()
            Application.DoEvents() 'Mono: Dispose で出た終了通知を次の画面が受け取って閉じないよう、ここで処理しておく
            Frm_envstep2.ShowDialog()
        Catch ex As Exception
            ' A failure in folder creation or writing shows its message, and this form stays open.
            MsgBox(ex.Message)

        End Try

    End Sub

    Public Sub Put_TempSystemCtl()
        ErrMsg1.Text = ""

        'tempシステム制御マスターの作成
        TempSystemctllist = New List(Of String)
        ' In VB, a Nothing string compares equal to "", so fields never loaded from the file are
        ' skipped here. CtlMode and ScanPop are written without quotes, while paths are written
        ' with them.
        If CtlMode <> "" Then
            TempSystemctllist.Add("CtlMode=" & CtlMode)
        End If
        ' This key is always written, e.g. SystemEnvFolder="C:\Fenvibex\Docsearch\Env".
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

        Call PutMasterlist.PutDBlist(TempSystemctlfile, TempSystemctllist)


    End Sub


End Class
