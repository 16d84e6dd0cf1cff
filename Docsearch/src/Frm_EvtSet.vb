''' <summary>
''' Lets the user view and change the folder settings, the license key and the expiry-popup flag,
''' and maintain the storage folder tree. Load reads SystemCommon.ini and SystemCtl.ini from
''' SysComPath, writing defaults first when a file is missing, and shows their values. It then
''' splits the stored license from TssReg into twelve one-character boxes and validates it. Saving
''' checks the folder boxes, rewrites both ini files from the controls, and stores a changed license
''' only after Check_ProductKey accepts it. Four cascading combo boxes browse and edit folders under
''' the StorageRootPath field, which only a save replaces.
''' </summary>
Public Class Frm_EvtSet
    Inherits System.Windows.Forms.Form

    '各種必要dll
    Public syscommon As New StfSystemcommon.getcommon
    Public ctlini As New CynoLor.GetSystemCtlini
    Public TssReg As New TssRegOpe.TssRegOpe
    Public strDeEncript As New licensedecr.licensedecr
    Public strencript As New licenseencr.licenseencr
    Public KinsokuStr As New stfkinsokustr.Stfkinsokustr

    '変数を定義
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    ''' <summary>
    ''' Fixed folder holding both SystemCommon.ini and SystemCtl.ini; every ini read and write in
    ''' this form builds its path from here, not from System_ini_Folder.
    ''' </summary>
    Dim SysComPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\ini"

    ''' <summary>
    ''' Read from SystemCommon.ini and written back unchanged by Put_SystemCommon, since no control
    ''' on this form edits it.
    ''' </summary>
    Dim System_ini_Folder As String '動作環境格納フォルダ
    Dim System_Env_Folder As String '動作環境格納フォルダ
    Dim System_Log_Folder As String '履歴格納フォルダ
    ''' <summary>
    ''' Set to "NG" by Get_SystemCtl_ini or Stack_Storage when they fail; Load tests it after each
    ''' of the two ini steps and stops showing the form's data when it is set.
    ''' </summary>
    Dim Continuflag As String = ""
    Dim CtlMode As String
    Dim CheckNewVersion As String
    ''' <summary>
    ''' Taken from SystemCtl.ini at load and replaced from txb_StorageRootPath only during a
    ''' successful save; the combo handlers, folder create/delete and Check_StrageFolder all build
    ''' paths from this field rather than from the text box.
    ''' </summary>
    Dim StorageRootPath As String
    Dim DBFolderPath As String
    Dim ScanFolderPath As String
    Dim ScanPop As String
    ''' <summary>
    ''' Built as DBFolderPath &amp; "\DocRegDB.txt", so DBFolderPath "C:\DB" gives
    ''' "C:\DB\DocRegDB.txt", and an empty DBFolderPath gives "\DocRegDB.txt".
    ''' </summary>
    Dim DBFileName As String
    '製品依存項目　ここから
    Dim TssProductName As String                        ' Stf_TssRegOpeActiveX(DLL) GetTssRegAll 用 製品名称
    Dim AplVersion As String                            ' レジストリーへのライセンス登録用       プロダクトのバージョン
    Dim RegVersion As String                        ' レジストリーへのライセンス登録用       レジストリーに登録してあるバージョン  Output
    Dim RegLicenseInfo As String                    ' レジストリーへのライセンス情報           レジストリーにライセンス情報           Output
    ''' <summary>
    ''' Filled by GetTssRegAll; a newly stored license writes CInt(Today.ToOADate), the whole-number
    ''' OLE Automation day number of today.
    ''' </summary>
    Dim RegFirstDate As Integer                     ' レジストリーへの初回起動日登録           レジストリーに初回起動日登録           Output
    Dim RegEmpPop As String                         ' 使用期限が迫った時にポップアップを表示する

    Dim RegProductCode As String
    Dim RegProductKind As String
    ''' <summary>
    ''' Load treats a value of zero or below as expired unless RegProductCode is "P".
    ''' </summary>
    Dim RegEmpNum As Integer
    Dim RegLicenseCount
    ''' <summary>
    ''' True when at least one of the twelve license boxes holds text after check_LicenseBlank;
    ''' decides whether the save click touches the license at all.
    ''' </summary>
    Dim InputLicenseStatus As Boolean
    Dim LiResult As String = "0"
    Dim Input_LicenseInfo As String
    ''' <summary>
    ''' Holds the item last selected in whichever of the four combos changed most recently; the
    ''' Delete key handlers remove this text from their own combo's list only, never from disk.
    ''' </summary>
    Dim DeleteString As String

    ''' <summary>
    ''' Order matters: the ini files must be read before Show_SystemCtlItem copies their values into
    ''' the controls, and Stack_Storage reads txb_StorageRootPath, which Show_SystemCtlItem fills.
    ''' </summary>
    Private Sub frm_EvtSet_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Existing ini files are read as they are; a missing one is first created with defaults
        ' and then read, so the fields are filled from a file on both paths.
        clear_MessageArea()

        'System_ini_Folderの設定が画面で行われる前にSystemcommon.iniを参照する必要がある
        If System.IO.File.Exists(SysComPath & "\SystemCommon.ini") Then
            Get_SystemCommon()
        Else
            Default_Systemcommon_ini()
            Get_SystemCommon()
        End If

        ' Of the steps above, only Get_SystemCtl_ini in this form sets "NG"; the check stops Load
        ' before any control is filled.
        If Continuflag = "NG" Then
            Exit Sub

        End If

        'システムコントロールファイルが無い時の処理
        If System.IO.File.Exists(SysComPath & "\SystemCtl.ini") Then
            ' Reading an existing file can still fail inside Get_SystemCtl_ini, which reports the
            ' error and sets Continuflag checked just below.
            Get_SystemCtl_ini()
        Else
            Default_RkSystemCtl_ini()
            Get_SystemCtl_ini()
        End If

        If Continuflag = "NG" Then
            Exit Sub
        End If

        '各項目のデフォルト値取得
        Show_SystemCtlItem()

        'コンボボックスへのストレージ追加
        Stack_Storage()

        '製品名称とバージョンをセット
        Dim prodBuff() As String = Frm_main.ProductInfo.Split(" ")
        ' ProductInfo is split on spaces: the first word becomes the registry product name and the
        ' second the version, e.g. "Abc 1.2" gives "Abc" and "1.2"; a value without a space has no
        ' second element, so prodBuff(1) throws.
        TssProductName = prodBuff(0)    ' Stf_TssRegOpeActiveX(DLL) GetTssRegAll 用 製品名称
        AplVersion = prodBuff(1)        ' プロダクトのバージョン
        ' GetTssRegAll fills RegVersion, RegLicenseInfo and RegFirstDate through its arguments for
        ' the product named here.
        Call TssReg.GetTssRegAll(TssProductName, RegVersion, RegLicenseInfo, RegFirstDate)

        'ライセンス未設定時の処理
        If RegLicenseInfo = "" Then
            ' With no stored license, Load returns before Get_RegEmpPop, so Chk_EmpPop keeps its
            ' designer state and no product-key or expiry check runs.
            lb_licenseInfomsg.Text = "現在、ライセンス情報は設定されていません"
            Exit Sub
        End If

        ' Reads the stored popup flag so the checkbox matches the registry before the user can
        ' save it back.
        Get_RegEmpPop()

        ' ライセンス情報をＵＩへ表示
        If RegLicenseInfo <> "" Then Call show_LicenseInfo(RegLicenseInfo)

        'ライセンスのプロダクトキーを確認
        Call Check_ProductKey(RegLicenseInfo)

        ' Check_ProductKey reads the boxes that show_LicenseInfo just filled, so a stored license
        ' that fails its format or key check leaves a message here and skips the expiry query.
        If lb_license_ErrMsg.Text = "" Then
            ' リクエストコードとプロダクト情報を取得
            Call TssReg.GetProductInfo(TssProductName, RegProductCode, RegProductKind, RegEmpNum, RegLicenseCount)
            ' Expiry rule: any product code other than "P" with RegEmpNum at or below zero is
            ' expired, e.g. code "R" with 0 shows the message and the renewal link, while code "P"
            ' with 0 shows nothing.
            If RegProductCode <> "P" And RegEmpNum <= 0 Then
                lb_license_ErrMsg.Text = "使用期限が終了しています"
                lk_EmptyDayNum.Visible = True
            End If
        End If

    End Sub


    ''' <summary>
    ''' Resets every message label and restores the save hint; Load calls it first so no stale text
    ''' from the designer survives.
    ''' </summary>
    Public Sub clear_MessageArea()
        InfoMsg1.Text = "設定内容を変更した場合は、設定内容を保存ボタンをクリックしてください"
        lb_licenseInfomsg.Text = ""
        lb_license_ErrMsg.Text = ""
        ErrMsg1.Text = ""
        lb_CreateFolder.Text = ""
        lb_RegPathErr.Text = ""

    End Sub

    ''' <summary>
    ''' syscommon.Common loads from the folder given; the three folder values are then copied out of
    ''' it, so this must run after the file exists.
    ''' </summary>
    Public Sub Get_SystemCommon()
        syscommon.Common(SysComPath)

        System_ini_Folder = syscommon.sysini             '動作環境格納フォルダ
        System_Env_Folder = syscommon.sysenv             '動作環境格納フォルダ
        System_Log_Folder = syscommon.syslog             '履歴格納フォルダ

    End Sub
    '============================================================================
    '   Systemcommon.iniの作成
    '============================================================================
    Sub Default_Systemcommon_ini()

        '出力先
        If Not (System.IO.Directory.Exists(SysComPath)) Then
            ' Creates the settings folder, including any missing parents, so the FileStream below
            ' can open a file inside it.
            System.IO.Directory.CreateDirectory(SysComPath)
        End If
        ' Default SystemCommon.ini: an empty LicenseInfo key and env, log and ini folders placed
        ' side by side under the same application-data subfolder.
        Dim OutputFile As String = SysComPath & "\SystemCommon.ini"

        '-------------------------------<FileStream　=> StreamWriter を生成 >--------------------------------
        Dim fs As System.IO.FileStream
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            ' FileMode.Create makes a new file or truncates an existing one, so every run of this
            ' method replaces the whole file.
            fs = New System.IO.FileStream(OutputFile, System.IO.FileMode.Create)
            ' Shift_JIS is used for every ini file this form writes, so any reader of these files
            ' must decode the same encoding.
            sw = New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch System_Exception As IO.IOException

            MessageBox.Show(OutputFile & "　のOpen処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & System_Exception.Message & vbCrLf &
                            "エラーの対処を行ってから再度実行してください",
                            "Default_Systemcommon_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' An open failure closes this form and ends the method without writing anything.
            Me.Dispose()
            Exit Sub
        End Try
        '-------------------------------<Systemcommon.iniを作成 >--------------------------------
        'ファイルの書込作業
        Dim msg As String

        msg = "[RkSystemCommon_Input]"
        sw.WriteLine(msg)
        msg = "LicenseInfo="
        sw.WriteLine(msg)
        ' A doubled quote inside a VB string literal yields one quote character, so the line reads
        ' SysteminiFolder="<path>" with the path quoted.
        msg = "SysteminiFolder=""" & SysComPath & """"
        sw.WriteLine(msg)
        msg = "SystemEnvFolder=""" & System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\env"""
        sw.WriteLine(msg)
        msg = "SystemLogFolder=""" & System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\log"""
        sw.WriteLine(msg)

        ' Close flushes the buffered lines to disk; returning without it could leave the file
        ' empty.
        sw.Close()
        '後始末
        sw.Dispose()

    End Sub

    '============================================================================
    '   システムコントロールファイルの制御項目取得
    '============================================================================
    Public Sub Get_SystemCtl_ini()
        ' Loads the control file from SysComPath; the field copies below are guarded, and any
        ' exception there reports an error and sets Continuflag to "NG" so Load stops.
        ctlini.SystemCtl(SysComPath)

        Try
            CtlMode = ctlini.CtlMode
            CheckNewVersion = ctlini.CheckNewVersion
            StorageRootPath = ctlini.StorageRootPath
            DBFolderPath = ctlini.DBFolderPath
            ScanFolderPath = ctlini.ScanFolderPath
            ScanPop = ctlini.ScanPop
            ' Derived path, e.g. DBFolderPath "D:\Db" gives "D:\Db\DocRegDB.txt".
            DBFileName = DBFolderPath & "\DocRegDB.txt"

        Catch ex As Exception

            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。",
                                "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Load checks this flag right after this method returns and exits without filling the
            ' controls.
            Continuflag = "NG"
        End Try

    End Sub

    '============================================================================
    '   システムコントロールファイルRkSystemCtl.iniの作成 
    '============================================================================
    Sub Default_RkSystemCtl_ini()

        '-------------------------------<FileStream　=> StreamWriter を生成 >--------------------------------
        Dim OutputFile As String = SysComPath & "\SystemCtl.ini"

        ' Writes the default SystemCtl.ini: Exec mode, version check on, storage root
        ' Documents\DocumentRoot, an empty DB folder, Desktop\Scan as the scan folder and the scan
        ' popup off.
        Dim fs As System.IO.FileStream
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            fs = New System.IO.FileStream(OutputFile, System.IO.FileMode.Create)
            sw = New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch System_Exception As IO.IOException

            MessageBox.Show(OutputFile & "　のOpen処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & System_Exception.Message & vbCrLf &
                            "エラーの対処を行ってから再度実行してください",
                            "Default_RkSystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Dispose()
            Exit Sub
        End Try

        ' The Scan folder is created so that the default ScanFolderPath exists and passes
        ' Check_InputData's existence check; it is only reached after the file opened
        ' successfully.
        If Not (System.IO.Directory.Exists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory) & "\Scan")) Then
            System.IO.Directory.CreateDirectory(System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory) & "\Scan")
        End If

        '-------------------------------<RkSystemCtl.iniを作成 >--------------------------------
        'ファイルの書込作業
        Dim msg As String

        msg = "[RkMFPScanCtl_Input]"
        sw.WriteLine(msg)
        msg = "CtlMode=Exec"
        sw.WriteLine(msg)
        msg = "CheckNewVersion=1"
        sw.WriteLine(msg)
        ' Only the path is written here; the DocumentRoot folder itself is not created, so
        ' Stack_Storage may find it missing and leave the storage list empty.
        msg = "StorageRootPath=""" & System.Environment.GetFolderPath(System.Environment.SpecialFolder.Personal) & "\DocumentRoot"""
        sw.WriteLine(msg)
        ' An empty DB folder makes Check_InputData reject the first save until the user picks one,
        ' and makes DBFileName "\DocRegDB.txt".
        msg = "DBFolderPath="
        sw.WriteLine(msg)
        msg = "ScanFolderPath=""" & System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory) & "\Scan" & """"
        sw.WriteLine(msg)
        msg = "ScanPop=0"
        sw.WriteLine(msg)


        sw.Close()
        '後始末
        sw.Dispose()

    End Sub

    ''' <summary>
    ''' Copies the loaded fields into the controls; each checkbox changes only for "0" or "1", so
    ''' any other value, such as an absent key, leaves it as it was, and any exception is swallowed.
    ''' </summary>
    Public Sub Show_SystemCtlItem()
        Try
            lb_licenseInfomsg.Text = ""
            lb_license_ErrMsg.Text = ""

            txb_envfolder.Text = System_Env_Folder
            txb_logfolder.Text = System_Log_Folder
            txb_StorageRootPath.Text = StorageRootPath
            TXB_DBFolder_Path.Text = DBFolderPath
            txb_ScanFolderPath.Text = ScanFolderPath
            ' Both tests run independently; "0" unchecks and "1" checks, with no else branch.
            If ScanPop = "0" Then
                chk_ScanPop.Checked = False
            End If
            If ScanPop = "1" Then
                chk_ScanPop.Checked = True
            End If
            If CheckNewVersion = "0" Then
                chk_NewVersion.Checked = False
            End If
            If CheckNewVersion = "1" Then
                chk_NewVersion.Checked = True
            End If

        Catch ex As Exception
        End Try

    End Sub

    'subscription Ver3.0.0 関連
    Public Sub Get_RegEmpPop()
        ' Only "1" checks the box; every other value, including an empty one, unchecks it.
        Call TssReg.GetRegEmpPop(TssProductName, RegEmpPop)
        If RegEmpPop = "1" Then
            Chk_EmpPop.Checked = True
        Else
            Chk_EmpPop.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Expects "PPPPPP-LLLLLL" and puts one character in each of the twelve boxes, e.g.
    ''' "ABC123-XYZ789" puts A in txb_Pitem1 and 9 in txb_Litem6; without a hyphen it only sets the
    ''' format message.
    ''' </summary>
    Public Sub show_LicenseInfo(ByRef LicenseInfo)
        Dim strLicenseInfo As String = LicenseInfo
        Dim Pcode As String
        Dim Lcode As String

        If strLicenseInfo.Contains("-") = False Then
            lb_license_ErrMsg.Text = "ライセンス番号の形式が正しくありません"
            Exit Sub
        End If
        ' プロダクト番号とライセンス番号に分割
        Dim dataPart() As String = strLicenseInfo.Split("-")
        ' Text after a second hyphen is dropped, since only the first two parts are read.
        Pcode = dataPart(0)
        Lcode = dataPart(1)

        ' プロダクト番号とライセンス番号をセット
        Try
            ' 前段部をセット
            txb_Pitem1.Text = Pcode.Substring(0, 1)
            ' A part shorter than six characters throws at its first missing position; the catch
            ' keeps the boxes filled so far, and the length checks below then report the problem.
            txb_Pitem2.Text = Pcode.Substring(1, 1)
            txb_Pitem3.Text = Pcode.Substring(2, 1)
            txb_Pitem4.Text = Pcode.Substring(3, 1)
            txb_Pitem5.Text = Pcode.Substring(4, 1)
            txb_Pitem6.Text = Pcode.Substring(5, 1)
            ' 後段部をセット
            txb_Litem1.Text = Lcode.Substring(0, 1)
            txb_Litem2.Text = Lcode.Substring(1, 1)
            txb_Litem3.Text = Lcode.Substring(2, 1)
            txb_Litem4.Text = Lcode.Substring(3, 1)
            txb_Litem5.Text = Lcode.Substring(4, 1)
            txb_Litem6.Text = Lcode.Substring(5, 1)

        Catch ex As Exception
            ' 例外が発生しても、処理は継続
        End Try
        ' Both length checks run; when both parts are wrong the license-number message overwrites
        ' the product-number message.
        If Pcode.Length <> 6 Then
            lb_license_ErrMsg.Text = "プロダクト番号の形式が正しくありません"
        End If
        If Lcode.Length <> 6 Then
            lb_license_ErrMsg.Text = "ライセンス番号の形式が正しくありません"
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Every flat button on this form uses the same pair: darker colour while the pointer is over
    ''' it, lighter colour when it leaves.
    ''' </summary>
    Private Sub btn_envfolder_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_envfolder.MouseMove
        btn_envfolder.BackColor = Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))

    End Sub

    Private Sub btn_envfolder_MouseLeave(sender As Object, e As EventArgs) Handles btn_envfolder.MouseLeave
        btn_envfolder.BackColor = Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))

    End Sub

    Private Sub btn_envfolder_Click(sender As Object, e As EventArgs) Handles btn_envfolder.Click

        ErrMsg1.Text = ""
        InfoMsg1.Text = "設定内容を変更した場合は、[設定内容を保存]ボタンをクリックしてください"

        ' Only the text box changes; the env folder reaches SystemCommon.ini when the save click
        ' calls Put_SystemCommon with the box's text.
        If FolderBrowserDialog4.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso FolderBrowserDialog4.SelectedPath <> "" Then txb_envfolder.Text = FolderBrowserDialog4.SelectedPath
    End Sub

    Private Sub btn_logfolder_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_logfolder.MouseMove
        btn_logfolder.BackColor = Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))

    End Sub

    Private Sub btn_logfolder_MouseLeave(sender As Object, e As EventArgs) Handles btn_logfolder.MouseLeave
        btn_logfolder.BackColor = Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))

    End Sub

    Private Sub btn_logfolder_Click(sender As Object, e As EventArgs) Handles btn_logfolder.Click

        ErrMsg1.Text = ""
        InfoMsg1.Text = "設定内容を変更した場合は、[設定内容を保存]ボタンをクリックしてください"

        ' Shares FolderBrowserDialog4 with the env folder button, so the dialog opens at whatever
        ' folder was chosen last in either one.
        If FolderBrowserDialog4.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso FolderBrowserDialog4.SelectedPath <> "" Then txb_logfolder.Text = FolderBrowserDialog4.SelectedPath
    End Sub

    Private Sub btn_StorageRootPath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_StorageRootPath.MouseMove
        btn_StorageRootPath.BackColor = Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))

    End Sub

    Private Sub btn_StorageRootPath_MouseLeave(sender As Object, e As EventArgs) Handles btn_StorageRootPath.MouseLeave
        btn_StorageRootPath.BackColor = Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))

    End Sub

    Private Sub btn_StorageRootPath_Click(sender As Object, e As EventArgs) Handles btn_StorageRootPath.Click
        ErrMsg1.Text = ""
        InfoMsg1.Text = "設定内容を変更した場合は、[設定内容を保存]ボタンをクリックしてください"

        ' Only the box changes; the StorageRootPath field, which the combos and the folder buttons
        ' use, keeps the old root until the save succeeds.
        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso FolderBrowserDialog1.SelectedPath <> "" Then txb_StorageRootPath.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub btn_DBFolderPath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_DBFolderPath.MouseMove
        btn_DBFolderPath.BackColor = Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))

    End Sub

    Private Sub btn_DBFolderPath_MouseLeave(sender As Object, e As EventArgs) Handles btn_DBFolderPath.MouseLeave
        btn_DBFolderPath.BackColor = Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))

    End Sub

    Private Sub btn_DBFolderPath_Click(sender As Object, e As EventArgs) Handles btn_DBFolderPath.Click

        ErrMsg1.Text = ""
        InfoMsg1.Text = "設定内容を変更した場合は、[設定内容を保存]ボタンをクリックしてください"

        If FolderBrowserDialog2.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso FolderBrowserDialog2.SelectedPath <> "" Then TXB_DBFolder_Path.Text = FolderBrowserDialog2.SelectedPath

    End Sub

    Private Sub btn_ScanFolderPath_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_ScanFolderPath.MouseMove
        btn_ScanFolderPath.BackColor = Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))

    End Sub

    Private Sub btn_ScanFolderPath_MouseLeave(sender As Object, e As EventArgs) Handles btn_ScanFolderPath.MouseLeave
        btn_ScanFolderPath.BackColor = Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))

    End Sub

    Private Sub btn_ScanFolderPath_Click(sender As Object, e As EventArgs) Handles btn_ScanFolderPath.Click

        ErrMsg1.Text = ""
        InfoMsg1.Text = "設定内容を変更した場合は、設定内容を保存ボタンをクリックしてください"

        ' Unlike the other folder buttons, this one also updates its field immediately, though
        ' Put_SystemCtl writes the text box, not the field.
        If FolderBrowserDialog3.ShowDialog() = System.Windows.Forms.DialogResult.OK AndAlso FolderBrowserDialog3.SelectedPath <> "" Then
            txb_ScanFolderPath.Text = FolderBrowserDialog3.SelectedPath
            ScanFolderPath = txb_ScanFolderPath.Text
        End If
    End Sub

    Private Sub btn_SetLicense_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_SetLicense.MouseMove
        btn_SetLicense.BackColor = Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))
    End Sub
    Private Sub btn_SetLicense_MouseLeave(sender As Object, e As EventArgs) Handles btn_SetLicense.MouseLeave
        btn_SetLicense.BackColor = Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
    End Sub

    ''' <summary>
    ''' btn_Set and btn_Set_m swap visibility on hover; the save itself is handled by btn_Set_m's
    ''' click, so the user clicks the hovered copy.
    ''' </summary>
    Private Sub btn_Set_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Set.MouseMove
        btn_Set.Visible = False
        btn_Set_m.Visible = True
    End Sub

    Private Sub btn_Set_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Set_m.MouseLeave
        btn_Set.Visible = True
        btn_Set_m.Visible = False
    End Sub

    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    ''' <summary>
    ''' Closes the form without saving; any unsaved edits in the boxes are lost.
    ''' </summary>
    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Enables the twelve license boxes and places the cursor in the first, where the TextChanged
    ''' chain below moves focus box by box.
    ''' </summary>
    Private Sub btn_SetLicense_Click(sender As Object, e As EventArgs) Handles btn_SetLicense.Click
        txb_Pitem1.Enabled = True
        txb_Pitem2.Enabled = True
        txb_Pitem3.Enabled = True
        txb_Pitem4.Enabled = True
        txb_Pitem5.Enabled = True
        txb_Pitem6.Enabled = True

        txb_Litem1.Enabled = True
        txb_Litem2.Enabled = True
        txb_Litem3.Enabled = True
        txb_Litem4.Enabled = True
        txb_Litem5.Enabled = True
        txb_Litem6.Enabled = True

        txb_Pitem1.Focus()

    End Sub

    ''' <summary>
    ''' Each license box upper-cases its text and, once it holds a character, moves focus to the
    ''' next box; clearing a box leaves focus where it is.
    ''' </summary>
    Private Sub txb_Pitem1_TextChanged(sender As Object, e As EventArgs) Handles txb_Pitem1.TextChanged
        txb_Pitem1.Text = txb_Pitem1.Text.ToUpper
        If txb_Pitem1.Text <> "" Then
            txb_Pitem2.Focus()
        End If
    End Sub

    Private Sub txb_Pitem2_TextChanged(sender As Object, e As EventArgs) Handles txb_Pitem2.TextChanged
        txb_Pitem2.Text = txb_Pitem2.Text.ToUpper
        If txb_Pitem2.Text <> "" Then
            txb_Pitem3.Focus()
        End If
    End Sub

    Private Sub txb_Pitem3_TextChanged(sender As Object, e As EventArgs) Handles txb_Pitem3.TextChanged
        txb_Pitem3.Text = txb_Pitem3.Text.ToUpper
        If txb_Pitem3.Text <> "" Then
            txb_Pitem4.Focus()
        End If
    End Sub

    Private Sub txb_Pitem4_TextChanged(sender As Object, e As EventArgs) Handles txb_Pitem4.TextChanged
        txb_Pitem4.Text = txb_Pitem4.Text.ToUpper
        If txb_Pitem4.Text <> "" Then
            txb_Pitem5.Focus()
        End If
    End Sub

    Private Sub txb_Pitem5_TextChanged(sender As Object, e As EventArgs) Handles txb_Pitem5.TextChanged
        txb_Pitem5.Text = txb_Pitem5.Text.ToUpper
        If txb_Pitem5.Text <> "" Then
            txb_Pitem6.Focus()
        End If
    End Sub

    Private Sub txb_Pitem6_TextChanged(sender As Object, e As EventArgs) Handles txb_Pitem6.TextChanged
        txb_Pitem6.Text = txb_Pitem6.Text.ToUpper
        If txb_Pitem6.Text <> "" Then
            ' The last product box hands focus to the first license box, joining the two halves of
            ' the key.
            txb_Litem1.Focus()
        End If
    End Sub

    Private Sub txb_Litem1_TextChanged(sender As Object, e As EventArgs) Handles txb_Litem1.TextChanged
        txb_Litem1.Text = txb_Litem1.Text.ToUpper
        If txb_Litem1.Text <> "" Then
            txb_Litem2.Focus()
        End If
    End Sub

    Private Sub txb_Litem2_TextChanged(sender As Object, e As EventArgs) Handles txb_Litem2.TextChanged
        txb_Litem2.Text = txb_Litem2.Text.ToUpper
        If txb_Litem2.Text <> "" Then
            txb_Litem3.Focus()
        End If
    End Sub

    Private Sub txb_Litem3_TextChanged(sender As Object, e As EventArgs) Handles txb_Litem3.TextChanged
        txb_Litem3.Text = txb_Litem3.Text.ToUpper
        If txb_Litem3.Text <> "" Then
            txb_Litem4.Focus()
        End If
    End Sub

    Private Sub txb_Litem4_TextChanged(sender As Object, e As EventArgs) Handles txb_Litem4.TextChanged
        txb_Litem4.Text = txb_Litem4.Text.ToUpper
        If txb_Litem4.Text <> "" Then
            txb_Litem5.Focus()
        End If
    End Sub

    Private Sub txb_Litem5_TextChanged(sender As Object, e As EventArgs) Handles txb_Litem5.TextChanged
        txb_Litem5.Text = txb_Litem5.Text.ToUpper
        If txb_Litem5.Text <> "" Then
            txb_Litem6.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The last box only upper-cases; there is no next box to move to.
    ''' </summary>
    Private Sub txb_Litem6_TextChanged(sender As Object, e As EventArgs) Handles txb_Litem6.TextChanged
        txb_Litem6.Text = txb_Litem6.Text.ToUpper

    End Sub

    ''' <summary>
    ''' Save sequence: validate the folder boxes, adopt the new storage root, warn about incomplete
    ''' storage trees, rewrite both ini files, store the popup flag, then process the license boxes
    ''' if any hold text.
    ''' </summary>
    Private Sub btn_Set_m_Click(sender As Object, e As EventArgs) Handles btn_Set_m.Click

        ErrMsg1.Text = ""
        InfoMsg1.Text = ""
        lb_license_ErrMsg.Text = ""
        lb_licenseInfomsg.Text = ""
        lb_RegPathErr.Text = ""

        '動作環境格納フォルダ他、動作環境の条件をチェック
        Call Check_InputData()
        ' Check_InputData reports through ErrMsg1 only, so a non-empty label is the signal to
        ' abandon the save before anything is written.
        If ErrMsg1.Text <> "" Then Exit Sub
        ' From here on the screen works on the root being saved.
        StorageRootPath = txb_StorageRootPath.Text
        '入力された文書格納フォルダに文書格納フォルダに格納されたストレージフォルダが存在するかチェック
        Call Check_StrageFolder()

        ' Both ini files are written even when Check_StrageFolder has reported a missing level,
        ' since that check only sets a label.
        Call Put_SystemCommon()                   'Put RkSystemCommom.ini value
        ' Put_SystemCtl also sets the success message in InfoMsg1 on a normal write.
        Call Put_SystemCtl()                      'Put RkSystemCtl.ini value

        'サブスクリプション Ver.3.0.0
        Call Set_RegEmpPop()

        '製品依存項目　ここから
        Call check_LicenseBlank()     ' ライセンス文字の前後の空白を除去
        'ライセンス項目参照用　入力状態
        Call Check_LicenseInput(InputLicenseStatus)   ' ライセンス項目参照用　入力状態

        ' With every license box empty, the stored license in the registry is left as it is.
        If InputLicenseStatus = True Then

            ' Reports the first empty box and focuses it; any gap stops the license step here.
            Call check_Licenseformat()

            'ライセンスのフォーマット確認した時にエラーでなかったら、次に進む
            If lb_license_ErrMsg.Text = "" Then
                'ライセンスのプロダクトキーを確認
                Call Check_ProductKey(Input_LicenseInfo)
                'レジストリに入れるのは正しいライセンス情報のみにする
                If lb_license_ErrMsg.Text = "" Then

                    'TSS レジストリー操作
                    Call TssReg.GetReglicense(TssProductName, RegLicenseInfo)
                    ' Only a license different from the stored one is written, so saving the same
                    ' key again does not reset the first-use date.
                    If Input_LicenseInfo <> RegLicenseInfo Then
                        ' Set License
                        Call TssReg.SetRegLicense(TssProductName, Input_LicenseInfo)
                        ' Set Install Date
                        Call TssReg.SetRegFirstDate(TssProductName, CInt(Today.ToOADate))

                        ' リクエストコードとプロダクト情報を取得
                        Call TssReg.GetProductInfo(TssProductName, RegProductCode, RegProductKind, RegEmpNum, RegLicenseCount)
                        ' After a new license, product code "R" forces the registry popup flag to
                        ' "1", overriding the value Set_RegEmpPop stored from the checkbox moments
                        ' earlier; the checkbox itself is not updated.
                        If RegProductCode = "R" Then
                            Dim EmpPop As String = "1"
                            TssReg.SetRegEmpPop(TssProductName, EmpPop)
                        End If
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Checks the five folder boxes in screen order, each first for emptiness and then for
    ''' existence, and stops at the first failure, e.g. a valid env folder with an empty log box
    ''' reports the log folder and checks nothing after it.
    ''' </summary>
    Public Sub Check_InputData()
        '動作環境格納フォルダ他、動作環境の条件をチェック

        ErrMsg1.Text = ""
        ' Clearing InfoMsg1 removes the save hint so only the error or, later, the saved message
        ' shows.
        InfoMsg1.Text = ""

        If (txb_envfolder.Text = "") Then
            ErrMsg1.Text = "動作環境格納フォルダが入力されていません"
            Exit Sub
        End If
        If Not (System.IO.Directory.Exists(txb_envfolder.Text)) Then
            ErrMsg1.Text = "動作環境格納フォルダが存在しません"
            Exit Sub
        End If

        If (txb_logfolder.Text = "") Then
            ErrMsg1.Text = "操作履歴格納フォルダが入力されていません"
            Exit Sub
        End If
        If Not (System.IO.Directory.Exists(txb_logfolder.Text)) Then
            ErrMsg1.Text = "操作履歴格納フォルダが存在しません"
            Exit Sub
        End If

        If (txb_StorageRootPath.Text = "") Then
            ErrMsg1.Text = "文書フォルダが入力されていません"
            Exit Sub
        End If
        If Not (System.IO.Directory.Exists(txb_StorageRootPath.Text)) Then
            ErrMsg1.Text = "文書フォルダが存在しません"
            Exit Sub
        End If

        If (TXB_DBFolder_Path.Text = "") Then
            ErrMsg1.Text = "検索に必要なＤＢを格納するフォルダが入力されていません"
            Exit Sub
        End If
        If Not (System.IO.Directory.Exists(TXB_DBFolder_Path.Text)) Then
            ErrMsg1.Text = "ＤＢフォルダが存在しません"
            Exit Sub
        End If

        If (txb_ScanFolderPath.Text = "") Then
            ErrMsg1.Text = "Scanフォルダが入力されていません"
            Exit Sub
        End If
        If Not (System.IO.Directory.Exists(txb_ScanFolderPath.Text)) Then
            ErrMsg1.Text = "指定されたScanフォルダが存在しません"
        End If

    End Sub
    ''' <summary>
    ''' Walks the storage, archive, cabinet and folder levels under StorageRootPath as loaded from
    ''' SystemCtl.ini or being saved, not the text box. The first branch with no subfolder at the next level sets
    ''' the message and ends the walk; an empty root only sets the storage message. Example: with
    ''' root D:\Docs and an empty D:\Docs\S1, the message names \S1 as lacking an archive folder.
    ''' Any exception is swallowed, leaving whatever message was already set.
    ''' </summary>
    Public Sub Check_StrageFolder()
        ' 文書フォルダにセットされているルートフォルダ下の書庫等が作成されているかチェックする
        ' 途中で停止されても「文書格納フォルダが作成されていません」ｗ表示される
        ' 辿れなくなる為、途中のフォルダが無くても表示されない
        ' 初期表示において停止があると動作に影響する
        Dim i As Integer
        ' Loop indices for the storage, archive and cabinet levels of the walk.
        Dim j As Integer
        Dim k As Integer

        lb_RegPathErr.Text = ""
        ' An empty root skips the walk entirely and leaves the label empty.
        If StorageRootPath <> "" Then
            Try
                If Not (System.IO.Directory.Exists(StorageRootPath)) Then
                    lb_RegPathErr.Text = "文書格納ルートフォルダが作成されていません"
                    Exit Sub
                End If

                Dim subDirectories() As String =
                    System.IO.Directory.GetDirectories(StorageRootPath, "*", System.IO.SearchOption.TopDirectoryOnly)
                ' With no storage folders the loop below does not run, so this message is the
                ' final result.
                If subDirectories.Length = 0 Then
                    lb_RegPathErr.Text = "ストレージフォルダが作成されていません"
                End If

                For i = 0 To subDirectories.Length - 1
                    Dim subDirectories2() As String =
                            System.IO.Directory.GetDirectories(subDirectories(i), "*", System.IO.SearchOption.TopDirectoryOnly)
                    If subDirectories2.Length = 0 Then
                        ' Replace strips the root from the full path so only the relative part is
                        ' shown, e.g. root "C:\R" and "C:\R\S1" give "\S1".
                        lb_RegPathErr.Text = "文書格納ルート" & subDirectories(i).Replace(StorageRootPath, "") & " の書庫フォルダが作成されていません"
                        Exit Sub
                    End If
                    For j = 0 To subDirectories2.Length - 1
                        Dim subDirectories3() As String =
                            System.IO.Directory.GetDirectories(subDirectories2(j), "*", System.IO.SearchOption.TopDirectoryOnly)
                        If subDirectories3.Length = 0 Then
                            lb_RegPathErr.Text = "文書格納ルート" & subDirectories2(j).Replace(StorageRootPath, "") & " のキャビネットフォルダが作成されていません"
                            Exit Sub
                        Else
                            ' Each cabinet must hold at least one folder; the first empty cabinet
                            ' found ends the walk.
                            For k = 0 To subDirectories3.Length - 1

                                Dim subDirectories4() As String =
                                    System.IO.Directory.GetDirectories(subDirectories3(k), "*", System.IO.SearchOption.TopDirectoryOnly)
                                If subDirectories4.Length = 0 Then
                                    lb_RegPathErr.Text = "文書格納ルート" & subDirectories3(k).Replace(StorageRootPath, "") & " のフォルダが作成されていません"
                                    Exit Sub
                                End If
                            Next
                        End If
                    Next
                Next
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Rewrites SystemCommon.ini from the env and log text boxes and the unchanged
    ''' System_ini_Folder field; there is no Try, so an open failure raises out of the save click.
    ''' </summary>
    Public Sub Put_SystemCommon()
        Dim OutputFile As String = SysComPath & "\SystemCommon.ini"

        Dim msg As String = ""
        '-------------------------------<FileStream　=> StreamWriter を生成 >--------------------------------
        Dim fs As New System.IO.FileStream(OutputFile, System.IO.FileMode.Create)
        Dim sw As New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))

        msg = "[RkSystemCommon_Input]"
        sw.WriteLine(msg)
        msg = "SysteminiFolder=""" & System_ini_Folder & """"
        sw.WriteLine(msg)
        msg = "SystemEnvFolder=""" & txb_envfolder.Text & """"
        sw.WriteLine(msg)
        msg = "SystemLogFolder=""" & txb_logfolder.Text & """"
        sw.WriteLine(msg)

        sw.Close()
        '後始末
        sw.Dispose()

    End Sub

    ''' <summary>
    ''' Rewrites SystemCtl.ini from the current text boxes and checkboxes; on an open failure it
    ''' reports, closes the form and writes nothing.
    ''' </summary>
    Sub Put_SystemCtl()

        '-------------------------------<FileStream　=> StreamWriter を生成 >--------------------------------
        Dim sw As System.IO.StreamWriter = Nothing
        Dim fs As System.IO.FileStream
        Dim OutputFile As String = SysComPath & "\SystemCtl.ini"
        Try
            fs = New System.IO.FileStream(OutputFile, System.IO.FileMode.Create)
            sw = New System.IO.StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))
        Catch System_Exception As IO.IOException

            MessageBox.Show(OutputFile & "　のOpen処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & System_Exception.Message & vbCrLf &
                            "エラーの対処を行ってから再度実行してください",
                            "BTN_Set_Click", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Dispose()
            Exit Sub
        End Try
        '-------------------------------<RkSystemCtl.iniを作成 >--------------------------------
        'ファイルの書込作業
        Dim msg As String

        ' The file holds seven lines: the section header followed by six keys, all values taken
        ' from the controls except CtlMode.
        msg = "[DocSearchCtl_Input]"
        sw.WriteLine(msg)
        msg = "CtlMode=Exec"
        sw.WriteLine(msg)
        msg = "StorageRootPath=""" & txb_StorageRootPath.Text & """"
        sw.WriteLine(msg)
        msg = "DBFolderPath=""" & TXB_DBFolder_Path.Text & """"
        sw.WriteLine(msg)

        msg = "ScanFolderPath=""" & txb_ScanFolderPath.Text & """"
        sw.WriteLine(msg)

        ' Each flag defaults to "0" and becomes "1" only when its checkbox is ticked.
        msg = "CheckNewVersion=0"
        If chk_NewVersion.Checked = True Then
            msg = "CheckNewVersion=1"
        End If
        sw.WriteLine(msg)

        msg = "ScanPop=0"
        If chk_ScanPop.Checked = True Then
            msg = "ScanPop=1"
        End If
        sw.WriteLine(msg)

        msg = "CheckEmpPop=0"
        If Chk_EmpPop.Checked = True Then
            msg = "CheckEmpPop=1"
        End If
        sw.WriteLine(msg)

        sw.Close()
        '後始末
        sw.Dispose()

        ' Set only after the file was written and closed.
        InfoMsg1.Text = "設定内容を保存しました"

    End Sub

    ' ライセンス項目参照用　入力状態
    Public Sub check_LicenseBlank()
        ' ライセンス文字の前後の空白を除去
        If txb_Pitem1.Text = " " Then txb_Pitem1.Text = ""
        ' A box holding a single half-width or full-width space is emptied so that it counts as
        ' missing in Check_LicenseInput and check_Licenseformat; longer text, or text with
        ' surrounding spaces, is left untouched.
        If txb_Pitem2.Text = " " Then txb_Pitem2.Text = ""
        If txb_Pitem3.Text = " " Then txb_Pitem3.Text = ""
        If txb_Pitem4.Text = " " Then txb_Pitem4.Text = ""
        If txb_Pitem5.Text = " " Then txb_Pitem5.Text = ""
        If txb_Pitem6.Text = " " Then txb_Pitem6.Text = ""
        If txb_Litem1.Text = " " Then txb_Litem1.Text = ""
        If txb_Litem2.Text = " " Then txb_Litem2.Text = ""
        If txb_Litem3.Text = " " Then txb_Litem3.Text = ""
        If txb_Litem4.Text = " " Then txb_Litem4.Text = ""
        If txb_Litem5.Text = " " Then txb_Litem5.Text = ""
        If txb_Litem6.Text = " " Then txb_Litem6.Text = ""
        ' Second pass for the full-width space character, which the half-width test above does not
        ' match.
        If txb_Pitem1.Text = "　" Then txb_Pitem1.Text = ""
        If txb_Pitem2.Text = "　" Then txb_Pitem2.Text = ""
        If txb_Pitem3.Text = "　" Then txb_Pitem3.Text = ""
        If txb_Pitem4.Text = "　" Then txb_Pitem4.Text = ""
        If txb_Pitem5.Text = "　" Then txb_Pitem5.Text = ""
        If txb_Pitem6.Text = "　" Then txb_Pitem6.Text = ""
        If txb_Litem1.Text = "　" Then txb_Litem1.Text = ""
        If txb_Litem2.Text = "　" Then txb_Litem2.Text = ""
        If txb_Litem3.Text = "　" Then txb_Litem3.Text = ""
        If txb_Litem4.Text = "　" Then txb_Litem4.Text = ""
        If txb_Litem5.Text = "　" Then txb_Litem5.Text = ""
        If txb_Litem6.Text = "　" Then txb_Litem6.Text = ""
    End Sub
    ' ライセンス項目参照用　入力状態
    Public Sub Check_LicenseInput(ByRef InputLicenseStatus)
        ' ライセンス項目参照用　入力状態
        InputLicenseStatus = False
        ' Concatenating all twelve boxes gives a non-empty string as soon as any one holds text,
        ' which sets the result True.
        If (txb_Pitem1.Text & txb_Pitem2.Text & txb_Pitem3.Text & txb_Pitem4.Text & txb_Pitem5.Text & txb_Pitem6.Text &
            txb_Litem1.Text & txb_Litem2.Text & txb_Litem3.Text & txb_Litem4.Text & txb_Litem5.Text & txb_Litem6.Text) <> "" Then
            InputLicenseStatus = True
        End If
    End Sub
    ' ライセンスのフォーマット確認
    Public Sub check_Licenseformat()

        lb_license_ErrMsg.Text = ""
        ' The checks run from the last box back to the first, so the final value names the
        ' lowest-numbered empty box, e.g. txb_Pitem3 and txb_Litem2 empty gives "8" then "3",
        ' focusing txb_Pitem3; "0" means every box is filled.
        Dim txtNo As String = "0"

        If txb_Litem6.Text = "" Then
            txtNo = "12"
        End If
        If txb_Litem5.Text = "" Then
            txtNo = "11"
        End If
        If txb_Litem4.Text = "" Then
            txtNo = "10"
        End If
        If txb_Litem3.Text = "" Then
            txtNo = "9"
        End If
        If txb_Litem2.Text = "" Then
            txtNo = "8"
        End If
        If txb_Litem1.Text = "" Then
            txtNo = "7"
        End If
        If txb_Pitem6.Text = "" Then
            txtNo = "6"
        End If
        If txb_Pitem5.Text = "" Then
            txtNo = "5"
        End If
        If txb_Pitem4.Text = "" Then
            txtNo = "4"
        End If
        If txb_Pitem3.Text = "" Then
            txtNo = "3"
        End If
        If txb_Pitem2.Text = "" Then
            txtNo = "2"
        End If
        If txb_Pitem1.Text = "" Then
            txtNo = "1"
        End If

        ' Moves the cursor to the first gap so the user can type straight into it.
        Select Case txtNo
            Case "1"
                txb_Pitem1.Focus()
            Case "2"
                txb_Pitem2.Focus()
            Case "3"
                txb_Pitem3.Focus()
            Case "4"
                txb_Pitem4.Focus()
            Case "5"
                txb_Pitem5.Focus()
            Case "6"
                txb_Pitem6.Focus()
            Case "7"
                txb_Litem1.Focus()
            Case "8"
                txb_Litem2.Focus()
            Case "9"
                txb_Litem3.Focus()
            Case "10"
                txb_Litem4.Focus()
            Case "11"
                txb_Litem5.Focus()
            Case "12"
                txb_Litem6.Focus()
        End Select

        If txtNo <> "0" Then
            lb_license_ErrMsg.Text = "ライセンス情報に未入力箇所があります"
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Validates the key shown in the boxes, not the argument; on success it writes "Pcode-Lcode"
    ''' back through the argument and leaves the message empty, and every failure ends at PDerror
    ''' with one shared message.
    ''' </summary>
    Public Sub Check_ProductKey(ByRef Input_LicenseInfo)

        lb_license_ErrMsg.Text = ""
        ' The six product boxes and the six license boxes are joined in order; an empty box simply
        ' makes the code shorter.
        Dim Pcode As String = txb_Pitem1.Text & txb_Pitem2.Text & txb_Pitem3.Text & txb_Pitem4.Text & txb_Pitem5.Text & txb_Pitem6.Text
        Dim Lcode As String = txb_Litem1.Text & txb_Litem2.Text & txb_Litem3.Text & txb_Litem4.Text & txb_Litem5.Text & txb_Litem6.Text
        Dim PDecode As String = ""
        Dim LEncode As String = ""

        'ライセンスのプロダクトキーを確認
        Call strDeEncript.DeEncryption(Pcode, PDecode)
        ' The decoded product code must be exactly six characters; any other length skips straight
        ' to the error.
        If PDecode.Length = 6 Then
            'プロダクトキーの製品の記号をチェック 'サブスクリプション
            Dim TestStr As String
            ' Accepted first characters are P, R, D and T; any other jumps to the error.
            TestStr = PDecode.Substring(0, 1)
            If TestStr = "P" Or TestStr = "R" Or TestStr = "D" Or TestStr = "T" Then
            Else
                GoTo PDerror
            End If
            'プロダクトキーの数字3文字以降をチェック
            TestStr = PDecode.Substring(3, 3)
            ' Characters at positions 4 to 6 of the decoded code must be numeric, e.g. "R12345"
            ' passes with "345"; positions 2 and 3 are not checked.
            If IsNumeric(TestStr) = True Then

                'ライセンスのライセンスキーを確認
                Call strencript.Encryption(Pcode, LEncode)
                ' The license half must equal the encryption of the product half exactly,
                ' including case; the boxes upper-case what is typed.
                If Lcode = LEncode Then
                    ' 入力されたプロダクトキーとライセンス番号は正しい
                    '製品依存項目　ここまで
                    Input_LicenseInfo = Pcode & "-" & Lcode
                    Exit Sub
                End If
            End If
        End If
' Reached by the GoTo and by every nested test that fails, so one message covers all causes.
PDerror:
        lb_license_ErrMsg.Text = "入力されたプロダクトキーとライセンス番号に誤りがあります"
        Exit Sub
    End Sub


    'subscription Ver3.0.0 関連 ここから
    Public Sub Set_RegEmpPop()
        ' Stores "1" or "0" from the checkbox under the product name read at load.
        Dim EmpPop As String
        If Chk_EmpPop.Checked = True Then
            EmpPop = "1"
        Else
            EmpPop = "0"
        End If
        ' TssProductName is set in Load; until then it is empty.
        Call TssReg.SetRegEmpPop(TssProductName, EmpPop)
    End Sub

    ''' <summary>
    ''' Fills the storage combo with the names of the root's direct subfolders, reading the text
    ''' box, which at load holds the loaded root; an empty or missing root returns silently.
    ''' </summary>
    Public Sub Stack_Storage()

        'コントロール項目よりルートディレクトリ取得
        If txb_StorageRootPath.Text = "" Then Exit Sub
        Try
            Dim i As Integer
            cbx_StorageName.Items.Clear()

            ' At load this text equals StorageRootPath from SystemCtl.ini.
            Dim RootPath As String = txb_StorageRootPath.Text   'Systemctl.iniにパス設定があれば
            If Not (System.IO.Directory.Exists(RootPath)) Then
                '起動スタートアップ時に作成すれば存在しないことはないはず
                '運用中に間違えて削除した時の対応。この場合はメニューでは存在することを表示するのが親切?
                Exit Sub
            End If
            Dim subDirectories As String() =
                System.IO.Directory.GetDirectories(RootPath)
            For i = 0 To subDirectories.Length - 1
                ' GetFileName keeps only the last path segment, so "C:\R\S1" appears as "S1".
                cbx_StorageName.Items.Add(System.IO.Path.GetFileName(subDirectories(i)))    '20200818
            Next i

            ' An existing but empty root shows this message rather than an empty list without
            ' explanation.
            If cbx_StorageName.Items.Count = 0 Then     ' 20200903
                lb_RegPathErr.Text = "文書格納フォルダが作成されていません"
            End If

        Catch ex As Exception
            ' Any failure, such as an unreachable network root, is reported and sets Continuflag
            ' to "NG".
            MessageBox.Show(txb_StorageRootPath.Text & "　の参照でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf & vbCrLf &
                            "「ネットワークパスが見つかりません」と表示された時は、表示されているネットワークアドレスに接続できているか確認をしてください",
                                "Stack_Storage", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try

    End Sub

    ''' <summary>
    ''' Choosing a storage clears the three lower combos and lists the storage's direct subfolders
    ''' as archives, moving focus to the archive combo when there are any.
    ''' </summary>
    Private Sub cbx_Storage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_StorageName.SelectedIndexChanged
        ' 文書格納フォルダでストレージが選択された時の処理
        lb_CreateFolder.Text = ""
        lb_RegPathErr.Text = ""

        ' SelectedItem is an Object and is converted to String here; the Delete key handlers use
        ' it.
        DeleteString = cbx_StorageName.SelectedItem             '削除用 

        cbx_SyokoName.Items.Clear()
        cbx_CabinetName.Items.Clear()
        cbx_FolderName.Items.Clear()
        cbx_SyokoName.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""

        '変数へのセットは必要
        If cbx_StorageName.Text <> "" Then
            ' Built from the StorageRootPath field, so after changing the root box without saving,
            ' the list still comes from the old root.
            Dim ParentName As String = ""
            '変数へのセットは必要
            ParentName = StorageRootPath & "\" & cbx_StorageName.Text

            ' Child folders are read under the StorageRootPath loaded from SystemCtl.ini or last
            ' saved, not under the text box.
            Dim subDirectories As String() = System.IO.Directory.GetDirectories(ParentName)    '配下のディレクトリ取得

            ' Only folder names are listed; files in the storage folder are ignored.
            For Each ChildName As String In subDirectories
                cbx_SyokoName.Items.Add(System.IO.Path.GetFileName(ChildName))
            Next
            If cbx_SyokoName.Items.Count = 0 Then
                lb_RegPathErr.Text = "書庫が存在しません "
                Exit Sub
            Else
                cbx_SyokoName.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The Delete key removes the remembered item from this combo's list only; if DeleteString came
    ''' from another combo and is not in this list, nothing is removed.
    ''' </summary>
    Private Sub cbx_Storage_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_StorageName.KeyDown
        ' 文書格納フォルダでストレージが選択された時の処理
        lb_CreateFolder.Text = ""

        If e.KeyCode = Keys.Delete Then
            cbx_StorageName.Items.Remove(DeleteString)
        End If

    End Sub

    ''' <summary>
    ''' Choosing an archive clears the cabinet and folder combos and lists the archive's subfolders
    ''' as cabinets.
    ''' </summary>
    Private Sub cbx_SyokoName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SyokoName.SelectedIndexChanged
        ' 文書格納フォルダで書庫が選択された時の処理
        lb_CreateFolder.Text = ""
        lb_RegPathErr.Text = ""

        DeleteString = cbx_SyokoName.SelectedItem       '削除用 
        Dim ParentName As String = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        cbx_CabinetName.Items.Clear()
        cbx_FolderName.Items.Clear()

        If cbx_SyokoName.Text <> "" Then
            ' Combines root, storage and archive, e.g. "C:\R" & "\S1" & "\A1" gives "C:\R\S1\A1".
            ParentName = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text

            Dim subDirectories As String() = System.IO.Directory.GetDirectories(ParentName) '配下のディレクトリ取得

            For Each ChildName As String In subDirectories
                cbx_CabinetName.Items.Add(System.IO.Path.GetFileName(ChildName))
            Next
            If cbx_CabinetName.Items.Count = 0 Then
                lb_RegPathErr.Text = "キャビネットが存在しません "
                Exit Sub
            Else
                cbx_CabinetName.Focus()
            End If

        End If

    End Sub
    Private Sub cbx_SyokoName_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_SyokoName.KeyDown
        ' 文書格納フォルダでストレージが選択された時の処理
        lb_CreateFolder.Text = ""

        If e.KeyCode = Keys.Delete Then
            cbx_SyokoName.Items.Remove(DeleteString)
        End If
    End Sub

    ''' <summary>
    ''' Choosing a cabinet clears the folder combo and lists the cabinet's subfolders.
    ''' </summary>
    Private Sub cbx_CabinetName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_CabinetName.SelectedIndexChanged
        ' 文書格納フォルダでキャビネットが選択された時の処理
        lb_CreateFolder.Text = ""
        lb_RegPathErr.Text = ""
        Dim ParentName As String = ""

        DeleteString = cbx_CabinetName.SelectedItem         'キー操作で使う
        cbx_FolderName.Items.Clear()
        cbx_FolderName.Text = ""
        If cbx_CabinetName.Text <> "" Then
            ' Four-segment path, e.g. "C:\R\S1\A1\C1".
            ParentName = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text

            Dim subDirectories As String() =
                    System.IO.Directory.GetDirectories(ParentName)   '配下のディレクトリ取得

            For Each ChildName As String In subDirectories
                cbx_FolderName.Items.Add(System.IO.Path.GetFileName(ChildName))
            Next
            If cbx_FolderName.Items.Count = 0 Then
                lb_RegPathErr.Text = "フォルダが存在しません "
                Exit Sub
            Else
                cbx_FolderName.Focus()
            End If

        End If
    End Sub

    Private Sub cbx_CabinetName_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_CabinetName.KeyDown
        ' ListBOX　場合
        ' 文書格納フォルダでストレージが選択された時の処理
        lb_CreateFolder.Text = ""

        If e.KeyCode = Keys.Delete Then
            cbx_CabinetName.Items.Remove(DeleteString)
        End If
    End Sub

    ''' <summary>
    ''' The lowest level has no children to load; it only records the item for the Delete key.
    ''' </summary>
    Private Sub cbx_FolderName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_FolderName.SelectedIndexChanged
        ' 文書格納フォルダでフォルダが選択された時の処理
        lb_CreateFolder.Text = ""

        DeleteString = cbx_FolderName.SelectedItem      '削除用 
    End Sub

    Private Sub cbx_FolderName_KeyDown(sender As Object, e As KeyEventArgs) Handles cbx_FolderName.KeyDown
        ' ListBOX　場合
        ' 文書格納フォルダでストレージが選択された時の処理
        lb_CreateFolder.Text = ""

        If e.KeyCode = Keys.Delete Then
            cbx_FolderName.Items.Remove(DeleteString)
        End If
    End Sub

    Private Sub btn_FolderCreate_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_FolderCreate.MouseMove
        btn_FolderCreate.BackColor = Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))
    End Sub

    Private Sub btn_FolderCreate_MouseLeave(sender As Object, e As EventArgs) Handles btn_FolderCreate.MouseLeave
        btn_FolderCreate.BackColor = Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
    End Sub

    ''' <summary>
    ''' Builds a path from the root plus each non-empty combo, checking every name with KinsokuStr
    ''' and requiring the levels above a filled one, then creates the folder if it is absent.
    ''' </summary>
    Private Sub btn_FolderCreate_Click(sender As Object, e As EventArgs) Handles btn_FolderCreate.Click
        lb_CreateFolder.Text = ""
        lb_RegPathErr.Text = ""

        'ストレージが選択されていない時の処理
        If cbx_StorageName.Text = "" Then
            lb_RegPathErr.Text = "ストレージフォルダが指定されていません"
            Exit Sub
        End If

        'ポイント　新規作成したフォルダで禁則文字を入力した時の対応
        Dim KinsokuFlg As Boolean
        Dim ErrStr As String = ""
        'ストレージのフォルダ名称チェック
        Call KinsokuStr.stfkinsokustr(cbx_StorageName.Text, ErrStr, KinsokuFlg)
        ' A False flag means the name was rejected; ErrStr is filled by the call but not shown.
        If KinsokuFlg = False Then
            lb_RegPathErr.Text = "ストレージ名に禁則文字が含まれています"
            Exit Sub
        End If
        ' Uses StorageRootPath as loaded or last saved, not the text box.
        Dim PathName As String = StorageRootPath        '変数へのセットは必要
        PathName = PathName & "\" & cbx_StorageName.Text
        'ストレージの下の書庫名
        If cbx_SyokoName.Text <> "" Then
            Call KinsokuStr.stfkinsokustr(cbx_SyokoName.Text, ErrStr, KinsokuFlg)
            If KinsokuFlg = False Then
                lb_RegPathErr.Text = "書庫名に禁則文字が含まれています"
                Exit Sub
            End If

            PathName = PathName & "\" & cbx_SyokoName.Text
        End If

        ' 書庫を選択した時の処理
        If cbx_CabinetName.Text <> "" Then
            ' A cabinet name is accepted only under a named archive, so no level can be skipped in
            ' the path.
            If cbx_SyokoName.Text = "" Then
                '一覧の最後のフォルダは書庫で始まる必要があるよう
                lb_RegPathErr.Text = "書庫名が指定されていません"
                Exit Sub
            End If

            Call KinsokuStr.stfkinsokustr(cbx_CabinetName.Text, ErrStr, KinsokuFlg)
            If KinsokuFlg = False Then
                lb_RegPathErr.Text = "キャビネット名に禁則文字が含まれています"
                Exit Sub
            End If
            PathName = PathName & "\" & cbx_CabinetName.Text

        End If

        'キャビネットが選択されている時の処理　指定した名称のフォルダを作成
        If cbx_FolderName.Text <> "" Then
            ' A folder needs both its archive and its cabinet named.
            If cbx_SyokoName.Text = "" Then
                '一覧の最後のフォルダは書庫で始まる必要があるよう
                lb_RegPathErr.Text = "書庫名が指定されていません"
                Exit Sub
            End If
            If cbx_CabinetName.Text = "" Then
                '一覧の最後のフォルダはキャビネットで始まる必要があるよう
                lb_RegPathErr.Text = "キャビネット名が指定されていません"
                Exit Sub
            End If
            Call KinsokuStr.stfkinsokustr(cbx_FolderName.Text, ErrStr, KinsokuFlg)
            If KinsokuFlg = False Then
                lb_RegPathErr.Text = "フォルダ名に禁則文字が含まれています"
                Exit Sub
            End If
            ' e.g. storage "S1", archive "A1", cabinet "C1" and folder "F1" give root\S1\A1\C1\F1.
            PathName = PathName & "\" & cbx_FolderName.Text
        End If

        '同一名称が存在するかチェック
        If System.IO.Directory.Exists(PathName) = False Then
            '新規作成
            System.IO.Directory.CreateDirectory(PathName)
            ' Reached only when the path was absent; CreateDirectory also makes any missing
            ' parents, so new storage and archive names typed together create both levels. An
            ' existing path shows no message.
            lb_CreateFolder.Text = "フォルダを作成しました"
        End If

    End Sub

    Private Sub btn_FolderDelete_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_FolderDelete.MouseMove
        btn_FolderDelete.BackColor = Color.FromArgb(CType(CType(60, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(170, Byte), Integer))
    End Sub

    Private Sub btn_FolderDelete_MouseLeave(sender As Object, e As EventArgs) Handles btn_FolderDelete.MouseLeave
        btn_FolderDelete.BackColor = Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
    End Sub

    ''' <summary>
    ''' Joins all four combo texts, deletes the folder only when it has no files and no subfolders
    ''' at any depth, and swallows any exception, which leaves both labels empty.
    ''' </summary>
    Private Sub btn_FolderDelete_Click(sender As Object, e As EventArgs) Handles btn_FolderDelete.Click
        lb_RegPathErr.Text = ""
        lb_CreateFolder.Text = ""

        Dim PathName As String = ""
        If cbx_StorageName.Text <> "" Then
            ' Every separator is added even when a lower combo is empty, so the path always has
            ' four segments after the storage.
            PathName = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text & "\" & cbx_FolderName.Text
            Try
                'フォルダ内部のファイルが０であること
                If System.IO.Directory.GetFiles(PathName).Length > 0 Then '20201018
                    ' Only files directly inside the folder are counted; folders below are checked
                    ' next.
                    lb_RegPathErr.Text = "文書が登録済のフォルダは削除できません"
                    Exit Sub
                End If
                '配下のディレクトリが０であること
                If System.IO.Directory.GetDirectories(PathName, "*", System.IO.SearchOption.AllDirectories).Length > 0 Then
                    ' AllDirectories counts folders at every depth, so any subfolder blocks the
                    ' delete.
                    lb_RegPathErr.Text = "空でないフォルダは削除できません"
                    Exit Sub
                End If

                ' A non-recursive delete; the combo lists are not refreshed, so the deleted name
                ' stays listed until the parent is selected again.
                System.IO.Directory.Delete(PathName)
                lb_CreateFolder.Text = "フォルダを削除しました"

            Catch ex As Exception
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Typing in any of the four combos clears the last create or delete result.
    ''' </summary>
    Private Sub cbx_Storage_TextChanged(sender As Object, e As EventArgs) Handles cbx_StorageName.TextChanged
        lb_CreateFolder.Text = ""
    End Sub

    Private Sub cbx_SyokoName_TextChanged(sender As Object, e As EventArgs) Handles cbx_SyokoName.TextChanged
        lb_CreateFolder.Text = ""
    End Sub

    Private Sub cbx_CabinetName_TextChanged(sender As Object, e As EventArgs) Handles cbx_CabinetName.TextChanged
        lb_CreateFolder.Text = ""

    End Sub

    Private Sub cbx_FolderName_TextChanged(sender As Object, e As EventArgs) Handles cbx_FolderName.TextChanged
        lb_CreateFolder.Text = ""

    End Sub

    ''' <summary>
    ''' Keeps the field in step with the checkbox; Put_SystemCtl writes the checkbox state itself.
    ''' </summary>
    Private Sub chk_NewVersion_CheckedChanged(sender As Object, e As EventArgs) Handles chk_NewVersion.CheckedChanged
        If chk_NewVersion.Checked = True Then
            CheckNewVersion = "1"
        Else
            CheckNewVersion = "0"
        End If
    End Sub

    ''' <summary>
    ''' Load makes this link visible only when it finds the license expired.
    ''' </summary>
    Private Sub lk_EmptyDayNum_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lk_EmptyDayNum.LinkClicked
        System.Diagnostics.Process.Start("https://www.fenvibex.jp/products/docsearch/subscription/")
    End Sub
End Class
