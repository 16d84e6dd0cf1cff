' Runs the last step of a setup wizard. It reads folder settings left by earlier steps in a
' temporary ini file under the user's application-data folder, and it lets the user choose a scan
' folder. On save it creates each configured folder, copies a default CSV and writes three ini
' files. Get_TempSystemCtl_ini runs on load and fills the private path fields that
' Put_TempSystemCtl, Put_syscommon and Put_SystemCtl later read. SaveFlag, set only after a
' complete save, decides whether closing asks for confirmation and whether the not-saved notice
' appears.
Imports System.Environment
Imports System.IO

Public Class Frm_envstep5
    ''' <summary>
    ''' SystemCtl parses a file into this object, and its properties are then read one by one in
    ''' Get_TempSystemCtl_ini.
    ''' </summary>
    Public GetTempctlini As New tempSystemctl.GetTempSystemCtlin
    ''' <summary>
    ''' Each of the three ini writers hands its target path and line list to PutDBlist.
    ''' </summary>
    Public PutMasterlist As PutMasterlist.PutMasterlist = New PutMasterlist.PutMasterlist()
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"

    ''' <summary>
    ''' These fields stay Nothing until a load succeeds; VB compares Nothing equal to "", so the
    ''' writers treat an unloaded value as empty.
    ''' </summary>
    Private CtlMode As String
    Private System_Env_Folder As String
    Private System_Log_Folder As String
    Private StorageRootPath As String
    Private DBFolderPath As String
    Private ScanFolderPath As String
    Private ScanPop As String

    ''' <summary>
    ''' btn_End_m_Click rebuilds this same path instead of using the field, so both must change
    ''' together.
    ''' </summary>
    Private TempSystemctlfile As String = System.Environment.GetFolderPath(SpecialFolder.ApplicationData) + "\Fenvibex\docsearch\ini\TempSystemctl.ini"
    Private TempSystemctllist As List(Of String)

    ''' <summary>
    ''' SaveFlag becomes True only at the end of a complete save in btn_Set_m_Click; FormClosing and
    ''' FormClosed read it.
    ''' </summary>
    Private SaveFlag As Boolean = False

    Private Sub frm_envstep5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Infomsg1.Text = " 設定後、「設定内容を保存」をクリックします。"

        ErrMsg1.Text = ""

        '２)テキストボックスの初期表示
        txb_Scanfolder.Text = Environment.GetFolderPath(SpecialFolder.DesktopDirectory) + "\" + "Scan"

        'iniファイルがある場合は読み込み
        If IO.File.Exists(TempSystemctlfile) Then
            ' With no temporary file, every path field stays Nothing and the text box keeps the
            ' Desktop\Scan default set just above.
            Call Get_TempSystemCtl_ini()
        End If

    End Sub
    Public Sub Get_TempSystemCtl_ini()

        ' This call sits outside the Try, so any exception it raises reaches the Load handler.
        Call GetTempctlini.SystemCtl(TempSystemctlfile)

        ' Any failure is swallowed. The fields after the failing one keep their earlier values.
        Try

            CtlMode = GetTempctlini.CtlMode
            System_Env_Folder = GetTempctlini.SystemEnvFolder
            ' Replace removes every double quote, which undoes the quoting that Put_TempSystemCtl
            ' adds: "C:\Env" becomes C:\Env.
            System_Env_Folder = System_Env_Folder.Replace(ControlChars.Quote, "")
            System_Log_Folder = GetTempctlini.SystemLogFolder
            System_Log_Folder = System_Log_Folder.Replace(ControlChars.Quote, "")
            StorageRootPath = GetTempctlini.StorageRootPath
            StorageRootPath = StorageRootPath.Replace(ControlChars.Quote, "")
            DBFolderPath = GetTempctlini.DBFolderPath
            DBFolderPath = DBFolderPath.Replace(ControlChars.Quote, "")

            '追加
            ScanFolderPath = GetTempctlini.ScanFolderPath
            ScanFolderPath = ScanFolderPath.Replace(ControlChars.Quote, "")
            ' An empty saved scan path keeps the desktop default that Load put in the text box.
            If ScanFolderPath <> "" Then
                txb_Scanfolder.Text = ScanFolderPath
            End If

            ' ScanPop is kept without removing quotes, matching Put_TempSystemCtl, which writes it
            ' unquoted.
            ScanPop = GetTempctlini.ScanPop

        Catch ex As Exception

        End Try
    End Sub

    Private Sub frm_envstep5_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Confirmation is asked only before a save and only when the ini folder exists; otherwise
        ' the form closes without a prompt.
        If SaveFlag = False AndAlso System.IO.Directory.Exists(System.Environment.GetFolderPath(SpecialFolder.ApplicationData) + "\Fenvibex\docsearch\ini") = True Then

            Dim r As DialogResult = MessageBox.Show("⑤動作環境セットアップを中断します" + vbCrLf + "動作環境の設定を中断しますか？" + vbCrLf + vbCrLf +
                          "「はい」を応答すると、これまでの設定は保存されません。" + vbCrLf +
                          "「いいえ」を応答した場合は、終了せずに動作環境の設定を続行します。",
                          "確認",
                          MessageBoxButtons.YesNo,
                          MessageBoxIcon.Warning,
                          MessageBoxDefaultButton.Button2)

            If r = DialogResult.Yes Then
                ' Yes ends the whole application without writing any ini file.
                Me.Dispose()
                Application.Exit()
            End If

            If r = DialogResult.No Then
                ' No cancels the close, so the wizard stays open on this step.
                e.Cancel = True
            End If

        End If
    End Sub

    Private Sub btn_Scanfolder_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Scanfolder.MouseMove
        ' The hover colour (60,117,170) is swapped back to (147,169,203) on MouseLeave.
        Me.btn_Scanfolder.BackColor = Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))
    End Sub

    Private Sub btn_Scanfolder_MouseLeave(sender As Object, e As EventArgs) Handles btn_Scanfolder.MouseLeave
        Me.btn_Scanfolder.BackColor = Color.FromArgb(CType(CType(147, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(203, Byte), Integer))
    End Sub

    Private Sub btn_Scanfolder_Click(sender As Object, e As EventArgs) Handles btn_Scanfolder.Click
        ' A cancelled dialog or an empty selected path leaves the text box unchanged.
        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso FolderBrowserDialog1.SelectedPath <> "" Then
            txb_Scanfolder.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Builds key=value lines in a fixed order and passes them to PutDBlist. Paths are quoted,
    ''' while CtlMode and ScanPop are not. Empty values are left out, except SystemEnvFolder, which
    ''' is always written; an empty one gives SystemEnvFolder="".
    ''' </summary>
    Public Sub Put_TempSystemCtl()

        ErrMsg1.Text = ""

        ' A new list on each call keeps repeated saves from piling up duplicate lines.
        TempSystemctllist = New List(Of String)

        '実行モード
        If CtlMode <> "" Then
            TempSystemctllist.Add("CtlMode=" + CtlMode)
        End If

        '環境設定フォルダ
        TempSystemctllist.Add("SystemEnvFolder=" + ControlChars.Quote + System_Env_Folder + ControlChars.Quote)
        If System_Log_Folder <> "" Then
            TempSystemctllist.Add("SystemLogFolder=" + ControlChars.Quote + System_Log_Folder + ControlChars.Quote)
        End If

        'パブリックフォルダ
        If StorageRootPath <> "" Then
            TempSystemctllist.Add("StorageRootPath=" + ControlChars.Quote + StorageRootPath + ControlChars.Quote)
        End If

        'DBTextフォルダ
        If DBFolderPath <> "" Then
            TempSystemctllist.Add("DBFolderPath=" + ControlChars.Quote + DBFolderPath + ControlChars.Quote)
        End If

        If ScanFolderPath <> "" Then
            TempSystemctllist.Add("ScanFolderPath=" + ControlChars.Quote + ScanFolderPath + ControlChars.Quote)
        End If

        'Popフラグ
        If ScanPop <> "" Then
            TempSystemctllist.Add("ScanPop=" + ScanPop)
        End If

        '一時ファイルへの書き込み
        Call PutMasterlist.PutDBlist(TempSystemctlfile, TempSystemctllist)
    End Sub

    ''' <summary>
    ''' Goes back to step 4 by disposing this form first and then showing step 4 modally.
    ''' </summary>
    Private Sub btn_Returen_Click(sender As Object, e As EventArgs) Handles btn_Returen.Click
        Me.Dispose()
        Application.DoEvents() 'Mono: Dispose で出た終了通知を次の画面が受け取って閉じないよう、ここで処理しておく
        Frm_envstep4.ShowDialog()
    End Sub

    Private Sub btn_Set_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Set.MouseMove
        ' Two buttons are swapped to show a hover state. Only btn_Set_m has the Click handler, so
        ' the save starts from the hover button.
        btn_Set.Visible = False
        btn_Set_m.Visible = True
    End Sub

    Private Sub btn_Set_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Set_m.MouseLeave
        btn_Set.Visible = True
        btn_Set_m.Visible = False
    End Sub

    Private Sub btn_Set_m_Click(sender As Object, e As EventArgs) Handles btn_Set_m.Click
        ErrMsg1.Text = ""
        Infomsg1.Text = ""
        Infomsg2.Text = ""

        ' Only an empty path is rejected here; a path that does not exist yet is created further
        ' down.
        If txb_Scanfolder.Text = "" Then
            ErrMsg1.Text = "Scanフォルダが存在していません"
            Exit Sub
        End If

        ' Any exception from creating a folder or writing a file is shown, as in step 1. SaveFlag
        ' then stays False, the finish button stays hidden, and closing shows the not-saved notice.
        Try
            '環境設定
            If Not Directory.Exists(System_Env_Folder) Then
                ' Folders are created before any ini is written, so an exception leaves all three
                ' ini files untouched. If the load never ran, this path is Nothing;
                ' Directory.Exists returns False and CreateDirectory throws, so the catch shows
                ' the message.
                Call System.IO.Directory.CreateDirectory(System_Env_Folder)
            End If
            '文書の種類ごとの項目定義が無いときの初期設定（何も表示しない8項目）
            If Not File.Exists(System_Env_Folder & "\項目定義_初期設定.csv") Then
                ' The default CSV is copied from the program's base directory only when it is
                ' missing, so an existing file in the environment folder is kept.
                File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "項目定義_初期設定.csv"), System_Env_Folder & "\項目定義_初期設定.csv")
            End If

            If Not Directory.Exists(System_Log_Folder) Then
                Call System.IO.Directory.CreateDirectory(System_Log_Folder)
            End If

            'パブリック
            If Not Directory.Exists(StorageRootPath) Then
                Call System.IO.Directory.CreateDirectory(StorageRootPath)
            End If

            'DBText
            If Not Directory.Exists(DBFolderPath) Then
                Call System.IO.Directory.CreateDirectory(DBFolderPath)
            End If

            'Scanner
            If Not Directory.Exists(txb_Scanfolder.Text) Then
                Call System.IO.Directory.CreateDirectory(txb_Scanfolder.Text)
            End If

            ' ScanFolderPath is taken from the text box only after that folder exists, so both the
            ' temporary ini and SystemCtl.ini record the chosen path.
            ScanFolderPath = txb_Scanfolder.Text

            'TempSystemctl.ini
            Call Put_TempSystemCtl()

            'SystemCommon.ini
            Call Put_syscommon()

            'SystemCtl.ini
            Call Put_SystemCtl()

            lb_msg1.Text = ""

            Infomsg1.Text = "動作環境の設定が完了しました。"
            Infomsg2.Text = "製品版としてご利用される場合は、環境設定からライセンス情報を入力してください"

            lb_Complte.Text = "　完　了　"

            ' Handles pending messages so that the new labels are painted before the buttons
            ' change.
            Application.DoEvents()

            btn_Set.Visible = False
            btn_Set_m.Visible = False
            ' Only the finish button stays visible, so a second save cannot start from this
            ' screen.
            btn_End_m.Visible = True

            SaveFlag = True

            Infomsg1.Text = "動作環境の設定が完了しました。"


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Writes a section header and three quoted paths: the ini folder, the environment folder and
    ''' the log folder; the last two come from the loaded fields.
    ''' </summary>
    Public Sub Put_syscommon()
        Dim SystemCommonfile As String = System.Environment.GetFolderPath(SpecialFolder.ApplicationData) +
         "\Fenvibex\docsearch\ini\" + "SystemCommon.ini"
        Dim syscommon As New List(Of String)

        syscommon.Add("[RkSystemCommon_Input]")
        syscommon.Add("SysteminiFolder=" + ControlChars.Quote + System.Environment.GetFolderPath(SpecialFolder.ApplicationData) +
         "\Fenvibex\docsearch\ini" + ControlChars.Quote)
        syscommon.Add("SystemEnvFolder=" + ControlChars.Quote + System_Env_Folder + ControlChars.Quote)
        syscommon.Add("SystemLogFolder=" + ControlChars.Quote + System_Log_Folder + ControlChars.Quote)

        Call PutMasterlist.PutDBlist(SystemCommonfile, syscommon)
    End Sub

    ''' <summary>
    ''' CtlMode, ScanPop and CheckNewVersion are fixed here at Exec, 0 and 1, whatever was loaded;
    ''' the loaded CtlMode and ScanPop go only to the temporary ini.
    ''' </summary>
    Public Sub Put_SystemCtl()
        Dim SystemCtlfile As String = System.Environment.GetFolderPath(SpecialFolder.ApplicationData) +
         "\Fenvibex\docsearch\ini\" + "SystemCtl.ini"
        Dim Systemctl As New List(Of String)

        Systemctl.Add("[DocSearchCtl_Input]")
        Systemctl.Add("CtlMode=Exec")
        Systemctl.Add("StorageRootPath=" + ControlChars.Quote + StorageRootPath + ControlChars.Quote)
        Systemctl.Add("DBFolderPath=" + ControlChars.Quote + DBFolderPath + ControlChars.Quote)
        Systemctl.Add("ScanFolderPath=" + ControlChars.Quote + ScanFolderPath + ControlChars.Quote)
        Systemctl.Add("ScanPop=" + "0")
        Systemctl.Add("CheckNewVersion=" + "1")

        Call PutMasterlist.PutDBlist(SystemCtlfile, Systemctl)
    End Sub

    Private Sub btn_End_m_Click(sender As Object, e As EventArgs) Handles btn_End_m.Click
        MessageBox.Show("動作環境セットアップを完了しました。" + vbCrLf + "プログラムを再起動することでご利用いただけます。" + vbCrLf + vbCrLf +
                    "製品版としてお使いいただくには、[環境設定]からライセンス情報を登録してください" + vbCrLf +
                      "ライセンス情報を登録しない場合は「体験版」としてご利用いただけます。",
                      "完了の確認",
                      MessageBoxButtons.OK,
                      MessageBoxIcon.Information)
        ' If the delete throws, the empty catch skips Application.Exit and the form stays open.
        Try
            'ファイルがある場合は削除
            If System.IO.File.Exists(System.Environment.GetFolderPath(SpecialFolder.ApplicationData) + "\Fenvibex\docsearch\ini\" + "TempSystemctl.ini") Then
                System.IO.File.Delete(System.Environment.GetFolderPath(SpecialFolder.ApplicationData) + "\Fenvibex\docsearch\ini\" + "TempSystemctl.ini")
            End If
            Application.Exit()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub frm_envstep5_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Any close before a complete save shows the not-saved notice; after a save, the form
        ' closes without it.
        If SaveFlag = False Then

            MessageBox.Show("動作環境セットアップを中断しました。" + vbCrLf + "動作環境設定内容は保存されていません。" + vbCrLf + vbCrLf +
                    "本プログラムを再度起動し、動作環境設定画面を行なってください。" + vbCrLf +
                      "動作環境設定は、メニュー画面の[環境設定]からも行なうことができます。",
                      "処理中断",
                      MessageBoxButtons.OK,
                      MessageBoxIcon.Information)
        End If
    End Sub
End Class
