' Runs the main menu form. On startup it refuses to run a second copy of the process, places
' overlapping picture-box buttons and their labels on a background image, and on Shown loads the
' settings files and runs a registry-based license and expiry check before switching the menu into
' its working layout. ErrMsg1.Text is the shared error flag: each loading step clears it and
' writes a message on failure, and callers go on only while it is empty. Every menu entry exists
' as three overlaid controls (plain, "_m" hover and "_e" greyed), and every state change just
' toggles which of the three is visible.
Imports System.Security.AccessControl
Imports System.IO
Imports System.Media

''' <summary>
''' State is kept in the private fields below; the settings loaders and the license check fill them,
''' and later steps read them.
''' </summary>
Public Class Frm_main

    Public versioncheck As New versioncheck.versioncheck
    Public syscommon As New StfSystemcommon.getcommon
    Public ctlini As New CynoLor.GetSystemCtlini
    Public iniproc As New Docserchinitial.DocSearchinitial
    Public ZalviniaReg As New TssRegOpe.TssRegOpe
    Public strencript As New licenseencr.licenseencr
    Private copyright As String = "copyright PRIBERIX SYSTEM SOLUTION"
    Public ProductInfo As String = "DocSearch V3L20R16"
    ''' <summary>
    ''' Settings root under the user's roaming AppData folder; SystemCommon.ini and SystemCtl.ini
    ''' are looked up directly inside it.
    ''' </summary>
    Private SysComPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearch\ini"
    ''' <summary>
    ''' Compared with "VupPopDsp=Yes" in Check_NewVersion. This class never assigns it, so unless it
    ''' is set elsewhere the comparison fails and the application exits after the update dialog.
    ''' </summary>
    Public VupPopParam As String
    ''' <summary>
    ''' Both flags are filled by the versioncheck calls in Check_NewVersion and read right after
    ''' them.
    ''' </summary>
    Private InternetConectflag As Boolean
    Private vupstatus As Boolean
    ''' <summary>
    ''' Folder paths copied from syscommon once Common has run in Get_SystemCommon.
    ''' </summary>
    Private System_ini_Folder As String
    Private System_Env_Folder As String
    Private System_Log_Folder As String
    ''' <summary>
    ''' Set to "OK" after SystemCommon loads and to "NG" when reading the SystemCtl values throws;
    ''' Fieldclear resets it to empty.
    ''' </summary>
    Private Continuflag As String = ""

    ''' <summary>
    ''' Copied from ctlini by Get_SystemCtl_ini. CtlMode "ZalviniaModify" reveals the
    ''' license-creation button, and CheckNewVersion "1" turns on the online update check.
    ''' </summary>
    Private CtlMode As String
    Private DBFolderPath As String
    Private ScanFolderPath As String
    Private CheckNewVersion As String
    ''' <summary>
    ''' Both come from splitting ProductInfo in SetZalviniaProductName and are the keys for every
    ''' registry call in the license check.
    ''' </summary>
    Private ZalviniaProductName As String
    Private AplVersion As String
    Private RegVersion As String
    Private RegLicenseInfo As String
    ''' <summary>
    ''' On first run ZalviniaLicenseCheck writes today's OLE Automation date to the registry as a
    ''' whole day count.
    ''' </summary>
    Private RegFirstDate As Integer
    Private RegEmpPop As String
    Private RegProductCode As String
    Private RegProductKind As String
    ''' <summary>
    ''' Shown to the user as days left. At 30 or fewer with product code "R" the reminder link
    ''' appears, and at 0 or below any non-"P" product is locked.
    ''' </summary>
    Private RegEmpNum As Integer
    ''' <summary>
    ''' Declared without a type, so it is an Object; here it is only passed to GetProductInfo.
    ''' </summary>
    Private RegLicenseCount

    ''' <summary>
    ''' 起動チェック
    ''' </summary>
    ''' <returns>False=未起動、True=起動済</returns>
    Public Shared Function PrevInstance() As Boolean
        ' Counts running processes that share this process's name, the current one included, so
        ' two or more means another copy is running. For example, a lone copy sees 1 and returns
        ' False; a second launch sees 2 and returns True.
        Dim p As Process() = System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess().ProcessName)
        'すでに起動していると判断する
        If p.Length > 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    'メインフォームのロード処理(Loadイベントハンドルでコール)
    Private Sub Frm_main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '多重起動のチェック
        If PrevInstance() = True Then
            ' Dispose does not leave the handler, so Exit Sub keeps the lines below from running.
            Me.Dispose()
            Exit Sub
        End If

        ' Order matters here. Drawinitial re-parents the controls and makes some visible, then
        ' Allbtn_Greyout hides the menu. The menu stays hidden until the Shown-time checks pass
        ' and Run reveals it.
        Drawinitial()                               '画面の初期化
        Fieldclear()                                'フィールド初期化
        Allbtn_Greyout()                            'ボタングレーアウト
    End Sub

    'メインフォームの画面レイアウト処理
    Public Sub Drawinitial()
        '検索ボタン系の親子付け
        Pic_DocSearch.Parent = Pic_Haikei
        ' With Pic_Haikei as parent, WinForms paints each control's transparent areas from the
        ' background picture instead of the form colour.
        Pic_DocSearch_m.Parent = Pic_Haikei
        Pic_DocSearch_e.Parent = Pic_Haikei

        ' Allbtn_Greyout, called from the Load handler, later overrides this visibility.
        Pic_DocSearch.Visible = True

        '登録ボタン系の親子付け
        Pic_DocReg.Parent = Pic_Haikei
        Pic_DocReg_m.Parent = Pic_Haikei
        Pic_DocReg_e.Parent = Pic_Haikei

        Pic_DocReg.Visible = True

        '検索項目ボタン系の親子付け
        Pic_SysCtl.Parent = Pic_Haikei
        Pic_SysCtl_m.Parent = Pic_Haikei
        Pic_SysCtl_e.Parent = Pic_Haikei

        'チェックリストボタン系の親子付け
        Pic_CheckList.Parent = Pic_Haikei
        Pic_CheckList_m.Parent = Pic_Haikei
        Pic_CheckList_e.Parent = Pic_Haikei

        'バックアップと復元ボタン系の親子付け
        Pic_BkupRst.Parent = Pic_Haikei
        Pic_BkupRst_m.Parent = Pic_Haikei
        Pic_BkupRst_e.Parent = Pic_Haikei

        '終了ボタンの親子付け
        btn_End.Parent = Pic_Haikei
        btn_End_m.Parent = Pic_Haikei

        'ヘルプボタンの親子付け
        Pic_Help.Parent = Pic_Haikei

        'infomsg1,errmsg1の親子付け
        InfoMsg1.Parent = Pic_Haikei
        ErrMsg1.Parent = Pic_Haikei
        ErrMsg_License.Parent = Pic_Haikei

        'Exec,Stopボタンの親子付け
        btn_exec.Parent = Pic_Haikei
        btn_Stop.Parent = Pic_Haikei

        btn_Stop.Visible = True

        '製品名、使用期限の親子付け
        lb_MainTitle.Parent = Pic_Haikei
        lb_ProductTitle.Parent = Pic_Haikei
        lb_UseDate.Parent = Pic_Haikei
        lb_loginmsg.Parent = Pic_Haikei

        'ボタン上のラベルの親子付け
        Pic_DocSearch.Controls.Add(lb_DocSearch)
        ' Controls.Add moves the label into the picture box, whose coordinates start at its own
        ' top-left corner, so the box's offset is subtracted. For example, a label at Top 130 over
        ' a box at Top 100 ends up at Top 30 inside it. Without this step the label would be drawn
        ' too low and could be clipped by the box.
        lb_DocSearch.Top = lb_DocSearch.Top - Pic_DocSearch.Top
        lb_DocSearch.Left = lb_DocSearch.Left - Pic_DocSearch.Left

        ' The same conversion is repeated for each remaining label, so each one moves with its own
        ' picture box.
        Pic_DocSearch_m.Controls.Add(lb_DocSearch_m)
        lb_DocSearch_m.Top = lb_DocSearch_m.Top - Pic_DocSearch_m.Top
        lb_DocSearch_m.Left = lb_DocSearch_m.Left - Pic_DocSearch_m.Left

        Pic_DocSearch_e.Controls.Add(lb_DocSearch_e)
        lb_DocSearch_e.Top = lb_DocSearch_e.Top - Pic_DocSearch_e.Top
        lb_DocSearch_e.Left = lb_DocSearch_e.Left - Pic_DocSearch_e.Left

        Pic_DocReg.Controls.Add(Lb_DocReg)
        Lb_DocReg.Top = Lb_DocReg.Top - Pic_DocReg.Top
        Lb_DocReg.Left = Lb_DocReg.Left - Pic_DocReg.Left

        Pic_DocReg_m.Controls.Add(lb_DocReg_m)
        lb_DocReg_m.Top = lb_DocReg_m.Top - Pic_DocReg_m.Top
        lb_DocReg_m.Left = lb_DocReg_m.Left - Pic_DocReg_m.Left

        Pic_DocReg_e.Controls.Add(lb_DocReg_e)
        lb_DocReg_e.Top = lb_DocReg_e.Top - Pic_DocReg_e.Top
        lb_DocReg_e.Left = lb_DocReg_e.Left - Pic_DocReg_e.Left

        Pic_SysCtl.Controls.Add(lb_SysCtl)
        lb_SysCtl.Top = lb_SysCtl.Top - Pic_SysCtl.Top
        lb_SysCtl.Left = lb_SysCtl.Left - Pic_SysCtl.Left

        Pic_SysCtl_m.Controls.Add(lb_SysCtl_m)
        lb_SysCtl_m.Top = lb_SysCtl_m.Top - Pic_SysCtl_m.Top
        lb_SysCtl_m.Left = lb_SysCtl_m.Left - Pic_SysCtl_m.Left

        Pic_SysCtl_e.Controls.Add(lb_SysCtl_e)
        lb_SysCtl_e.Top = lb_SysCtl_e.Top - Pic_SysCtl_e.Top
        lb_SysCtl_e.Left = lb_SysCtl_e.Left - Pic_SysCtl_e.Left

        Pic_CheckList.Controls.Add(lb_CheckList)
        lb_CheckList.Top = lb_CheckList.Top - Pic_CheckList.Top
        lb_CheckList.Left = lb_CheckList.Left - Pic_CheckList.Left

        Pic_CheckList_m.Controls.Add(lb_CheckList_m)
        lb_CheckList_m.Top = lb_CheckList_m.Top - Pic_CheckList_m.Top
        lb_CheckList_m.Left = lb_CheckList_m.Left - Pic_CheckList_m.Left

        Pic_CheckList_e.Controls.Add(lb_CheckList_e)
        lb_CheckList_e.Top = lb_CheckList_e.Top - Pic_CheckList_e.Top
        lb_CheckList_e.Left = lb_CheckList_e.Left - Pic_CheckList_e.Left

        Pic_BkupRst.Controls.Add(lb_BkupRst)
        lb_BkupRst.Top = lb_BkupRst.Top - Pic_BkupRst.Top
        lb_BkupRst.Left = lb_BkupRst.Left - Pic_BkupRst.Left

        Pic_BkupRst_m.Controls.Add(lb_BkupRst_m)
        lb_BkupRst_m.Top = lb_BkupRst_m.Top - Pic_BkupRst_m.Top
        lb_BkupRst_m.Left = lb_BkupRst_m.Left - Pic_BkupRst_m.Left

        Pic_BkupRst_e.Controls.Add(lb_BkupRst_e)
        lb_BkupRst_e.Top = lb_BkupRst_e.Top - Pic_BkupRst_e.Top
        lb_BkupRst_e.Left = lb_BkupRst_e.Left - Pic_BkupRst_e.Left
    End Sub

    'フィールドのクリア処理
    Public Sub Fieldclear()
        ' Clears the message and status labels so the next license check starts from blank text.
        ' This matters because the trial test in ZalviniaLicenseCheck reads lb_ProductTitle.
        Continuflag = ""
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        ErrMsg_License.Text = ""
        lb_ProductTitle.Text = ""
        lb_UseDate.Text = ""
        lb_loginmsg.Text = ""
    End Sub

    ''' <summary>
    ''' 全てのボタンのグレーアウト
    ''' </summary>
    Public Sub Allbtn_Greyout()

        ' Shows only the "_e" greyed images and labels for search, registration and check list,
        ' and hides both exec and stop. The SysCtl and BkupRst sets are not touched here.
        btn_exec.Visible = False
        btn_Stop.Visible = False
        Pic_DocSearch.Visible = False
        Pic_DocSearch_m.Visible = False
        Pic_DocSearch_e.Visible = True
        lb_DocSearch.Visible = False
        lb_DocSearch_m.Visible = False
        lb_DocSearch_e.Visible = True
        Pic_DocReg.Visible = False
        Pic_DocReg_m.Visible = False
        Pic_DocReg_e.Visible = True
        Lb_DocReg.Visible = False
        lb_DocReg_m.Visible = False
        lb_DocReg_e.Visible = True
        Pic_CheckList.Visible = False
        Pic_CheckList_m.Visible = False
        Pic_CheckList_e.Visible = True
        lb_CheckList.Visible = False
        lb_CheckList_m.Visible = False
        lb_CheckList_e.Visible = True

    End Sub

    ''' <summary>
    ''' Runs after the form is first displayed. Each following step runs only while ErrMsg1 is still
    ''' empty, so any step that writes a message there stops the chain and the menu stays greyed.
    ''' </summary>
    Private Sub Frm_main_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        InitialProc()
        If ErrMsg1.Text = "" Then
            Get_SystemCommon()
            If ErrMsg1.Text = "" Then
                Get_SystemCtl_ini()
                If ErrMsg1.Text = "" Then
                    ' The settings mode "ZalviniaModify" reveals the license-creation button;
                    ' otherwise the button keeps its designer state.
                    If CtlMode = "ZalviniaModify" Then
                        btn_CrtLicense.Visible = True
                    End If
                    ZalviniaLicenseCheck()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' ライセンスの期限などチェック
    ''' </summary>
    Public Sub ZalviniaLicenseCheck()
        ' The steps run in this order: derive the product name and version, record the first-run
        ' date and current version in the registry, verify the stored key pair, read the product
        ' terms, show the remaining days, optionally check for updates, handle the near-expiry and
        ' expired cases, and finally press btn_AutoExec to enter the working layout. Each early
        ' Exit Sub leaves the menu greyed.
        Dim LicenseCount As Integer
        Dim chkdate As Date
        Dim StrNow As String
        Dim licensekey1, licensekey2, lickey1enc As String

        SetZalviniaProductName()
        ' An empty RegVersion after this read is treated as a first run on this machine.
        ZalviniaReg.GetTssRegAll(ZalviniaProductName, RegVersion, RegLicenseInfo, RegFirstDate)
        If RegVersion = "" Then
            chkdate = Today
            ' Today has no time part, so ToOADate yields a whole day count. It becomes a string
            ' with no fraction, and that string parses as an Integer.
            StrNow = chkdate.ToOADate
            LicenseCount = Integer.Parse(StrNow)
            ZalviniaReg.SetRegFirstDate(ZalviniaProductName, LicenseCount)
        End If
        ' The version is written only after the empty-version test above, so that test sees the
        ' value stored by the previous run.
        ZalviniaReg.SetRegVersion(ZalviniaProductName, AplVersion)

        If RegLicenseInfo <> "" Then
            ' Only a 13-character value is verified. Characters 0-5 are the key and 7-12 its
            ' expected encrypted form; the character at index 6 is not read. For a value shaped
            ' "xxxxxx?yyyyyy", Encryption of "xxxxxx" must give "yyyyyy". An empty value, or one
            ' of any other length, skips the check.
            If RegLicenseInfo.Length = 13 Then
                licensekey1 = RegLicenseInfo.Substring(0, 6)
                licensekey2 = RegLicenseInfo.Substring(7, 6)
                lickey1enc = ""
                strencript.Encryption(licensekey1, lickey1enc)
                ' A mismatch ends the whole check, so no product info is read and the menu stays
                ' greyed.
                If licensekey2 <> lickey1enc Then
                    ErrMsg1.Text = "設定されているプロダクトキーとライセンス番号に誤りがあります"
                    Exit Sub
                End If
            End If
        End If

        ZalviniaReg.GetProductInfo(ZalviniaProductName, RegProductCode, RegProductKind, RegEmpNum, RegLicenseCount)
        ' Code empty or "T" shows the product kind as the title and reveals the subscription link;
        ' any other code hides the link. Only code "P" skips the remaining-days label and, below,
        ' the expiry handling.
        If RegProductCode = "" Or RegProductCode = "T" Then
            lb_ProductTitle.Text = RegProductKind
            lk_DocSearchSubscription.Visible = True
        Else
            lk_DocSearchSubscription.Visible = False
        End If
        If RegProductCode <> "P" Then
            lb_UseDate.Text = "使用期限終了まであと " + RegEmpNum.ToString + "日"
        End If

        ' The update check runs before the expiry handling, so it can end the application before
        ' any expiry message appears.
        If CheckNewVersion = "1" Then
            Check_NewVersion()
        End If

        ' Example: code "R" with 20 days left shows the reminder dialog when RegEmpPop is "1",
        ' reveals the extension link, and still goes on to the auto-start below.
        If RegProductCode = "R" AndAlso RegEmpNum <= 30 Then
            ZalviniaReg.GetRegEmpPop(ZalviniaProductName, RegEmpPop)
            If RegEmpPop = "1" Then
                Frm_EmptyDayNum.ShowDialog()
            End If
            lk_EmptyDayNum.Visible = True
        End If

        ' This is the expired case: 0 or fewer days for any non-"P" code. Btn_AllEnableFalse
        ' leaves btn_Stop visible, so disabling it here stops the user from clicking it into Run.
        If RegProductCode <> "P" AndAlso RegEmpNum <= 0 Then
            lb_UseDate.Text = "使用期限が終了しています"
            Btn_AllEnableFalse()
            btn_Stop.Enabled = False
            ' The trial test reads the label text, which is set only for codes empty and "T". Any
            ' other code has a blank title after Fieldclear and falls through to the "R" test.
            If lb_ProductTitle.Text = "体験版" Then
                InfoMsg1.Text = "引き続きご利用になる場合は、ライセンスの購入をお願いします"
                Exit Sub
            End If
            ' An expired product that matches neither the trial text nor code "R" continues to the
            ' auto-start below.
            If RegProductCode = "R" Then
                InfoMsg1.Text = "引き続きご利用になる場合は、ライセンスの契約延長をお願いします"
                Exit Sub
            End If
        End If

        ' PerformClick goes through btn_AutoExec_Click into Run, which switches the menu to the
        ' working layout.
        btn_AutoExec.PerformClick()
    End Sub

    Public Sub Check_NewVersion()
        ' The update status is requested only when Check_Conection reports a connection through
        ' InternetConectflag.
        Call versioncheck.Check_Conection(SysComPath, InternetConectflag)
        If InternetConectflag = True Then
            Call versioncheck.check_VupStatus(ZalviniaProductName, AplVersion, vupstatus)
            If vupstatus = True Then
                Frm_VupDownLoad.ShowDialog()
                ' If VupPopParam is anything other than "VupPopDsp=Yes" when the download dialog
                ' closes, the main form is disposed and the application exits.
                If VupPopParam <> "VupPopDsp=" & "Yes" Then
                    Me.Dispose()
                    Application.Exit()
                End If
            End If
        End If
    End Sub

    'メインフォームの初期処理
    Public Sub InitialProc()
        ' DocSearchini runs first, before the settings-file test. An exception from it or from the
        ' setup dialog is reported in a message box and the method returns, leaving ErrMsg1 empty.
        Try
            ErrMsg1.Text = "" '初期化
            Call iniproc.DocSearchini()

            '環境設定ファイルが存在しない場合の処理
            If Not (File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearch\ini\SystemCtl.ini")) Then
                ' The file tested is the same SystemCtl.ini that Get_SystemCtl_ini reads.
                ' Answering No writes the setup hint to ErrMsg1, which stops the Shown chain. Yes
                ' opens the setup dialog modally and returns with ErrMsg1 empty, so loading goes
                ' on.
                If MessageBox.Show("プログラムが動作するための環境設定が行われていません" & vbCrLf &
                                    "動作環境の設定を行いますか？" & vbCrLf & vbCrLf &
                                    "「はい」を応答すると、続けて環境設定を行います。" & vbCrLf &
                                    "「いいえ」を応答した場合は、トップ画面から環境設定を行ってください。", "確認",
                                     MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.No Then
                    ErrMsg1.Text = "「環境設定」ボタンから動作環境の設定を行ってください"
                    Exit Sub
                Else
                    Call Frm_envstep1.ShowDialog()
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("初期化処理でエラーが発生しました。" & vbCrLf &
               "エラー内容：" & ex.Message & vbCrLf & vbCrLf & "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "InitialProc",
                MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
    End Sub

    'systemcommonの取得処理
    Public Sub Get_SystemCommon()
        ' Clearing ErrMsg1 first means the caller's empty-text test reflects only this method's
        ' outcome.
        ErrMsg1.Text = ""
        Try
            ' A missing SystemCommon.ini is reported as a setup hint rather than as an exception.
            If Not (File.Exists(SysComPath + "\SystemCommon.ini")) Then
                ErrMsg1.Text = "「環境設定」ボタンから動作環境の設定を行ってください"
                Exit Sub
            End If
            ' The three folder properties are read only after Common has processed the settings
            ' folder.
            Call syscommon.Common(SysComPath)
            System_ini_Folder = syscommon.sysini
            System_Env_Folder = syscommon.sysenv
            System_Log_Folder = syscommon.syslog
            Continuflag = "OK"
        Catch ex As Exception
            MessageBox.Show("Systemcommonの取得処理でエラーが発生しました。" & vbCrLf &
               "エラー内容：" & ex.Message & vbCrLf & vbCrLf & "行番号　：" & ex.StackTrace & vbCrLf & vbCrLf &
                "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SystemCommon",
                MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'SystemCtl.iniの取得処理
    Public Sub Get_SystemCtl_ini()
        ' This follows the same clear-then-report pattern as Get_SystemCommon, so the caller tests
        ' ErrMsg1 right after the call.
        ErrMsg1.Text = ""
        If Not (File.Exists(SysComPath + "\SystemCtl.ini")) Then
            ErrMsg1.Text = "「環境設定」ボタンから動作環境の設定を行ってください"
            Exit Sub
        End If
        ' This call is outside the Try, so an exception from SystemCtl reaches the caller instead
        ' of being shown here.
        Call ctlini.SystemCtl(SysComPath)

        Try
            CtlMode = ctlini.CtlMode
            CheckNewVersion = ctlini.CheckNewVersion
            DBFolderPath = ctlini.DBFolderPath
            ScanFolderPath = ctlini.ScanFolderPath
            ' The DB folder must be set and must exist; either failure leaves its message in
            ' ErrMsg1, so callers skip the license check. An empty scan folder is accepted without
            ' a message.
            If DBFolderPath = "" Then
                ErrMsg1.Text = "動作環境設定画面からＤＢフォルダを指定してください"
                Exit Sub
            End If
            If Not (Directory.Exists(DBFolderPath)) Then
                ErrMsg1.Text = "動作環境設定で指定されたＤＢフォルダが存在しません"
                Exit Sub
            End If
            If ScanFolderPath = "" Then
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf &
            "エラー内容：" & ex.Message & vbCrLf & "プログラムの問題が考えられます。恐れ入りますが開発元" +
            "にお問い合わせ願います。", "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Marks the failure in Continuflag; ErrMsg1 is not written on this path.
            Continuflag = "NG"
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' プロジェクトプロパティの情報から必要部分を抽出する
    ''' </summary>
    Public Sub SetZalviniaProductName()
        Dim ProductParam() As String

        ' Splits on a single space, so ProductInfo "Name Ver" gives element 0 "Name" as
        ' ZalviniaProductName and element 1 "Ver" as AplVersion. A value without a space has no
        ' element 1, and that index throws.
        ProductParam = ProductInfo.Split(" ")
        ZalviniaProductName = ProductParam(0)
        AplVersion = ProductParam(1)
    End Sub

    ''' <summary>
    ''' 全部のボタンを消灯にする処理
    ''' </summary>
    Public Sub Btn_AllEnableFalse()
        ' Unlike Allbtn_Greyout, this also greys the SysCtl set and shows btn_Stop; BkupRst is
        ' left as it is.
        Pic_DocSearch.Visible = False
        Pic_DocSearch_m.Visible = False
        Pic_DocSearch_e.Visible = True
        lb_DocSearch.Visible = False
        lb_DocSearch_m.Visible = False
        lb_DocSearch_e.Visible = True

        Pic_DocReg.Visible = False
        Pic_DocReg_m.Visible = False
        Pic_DocReg_e.Visible = True
        Lb_DocReg.Visible = False
        lb_DocReg_m.Visible = False
        lb_DocReg_e.Visible = True

        Pic_SysCtl.Visible = False
        Pic_SysCtl_m.Visible = False
        Pic_SysCtl_e.Visible = True
        lb_SysCtl.Visible = False
        lb_SysCtl_m.Visible = False
        lb_SysCtl_e.Visible = True

        Pic_CheckList.Visible = False
        Pic_CheckList_m.Visible = False
        Pic_CheckList_e.Visible = True
        lb_CheckList.Visible = False
        lb_CheckList_m.Visible = False
        lb_CheckList_e.Visible = True

        btn_Stop.Visible = True
        btn_exec.Visible = False

    End Sub

#Region "マウスオンのイベントハンドラ"
    ''' <summary>
    ''' Hover swap: moving over the plain picture or its label shows the "_m" version. Because the
    ''' plain control is then hidden, the leave event comes from the "_m" control, which swaps back.
    ''' Labels get the same handlers because they sit on top of the pictures and receive the mouse
    ''' events.
    ''' </summary>
    Private Sub Pic_DocReg_MouseMove(sender As Object, e As MouseEventArgs) Handles Pic_DocReg.MouseMove
        Call DocReg_MousOn()
    End Sub

    Private Sub Pic_DocReg_m_MouseLeave(sender As Object, e As EventArgs) Handles Pic_DocReg_m.MouseLeave
        Call DocReg_MousLeave()
    End Sub

    Private Sub lb_DocReg_MouseMove(sender As Object, e As MouseEventArgs) Handles Lb_DocReg.MouseMove
        Call DocReg_MousOn()
    End Sub

    Private Sub lb_DocReg_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_DocReg_m.MouseLeave
        Call DocReg_MousLeave()
    End Sub

    Private Sub Pic_DocSearch_MouseMove(sender As Object, e As MouseEventArgs) Handles Pic_DocSearch.MouseMove
        Call DocSearch_MousOn()
    End Sub

    Private Sub Pic_DocSearch_m_MouseLeave(sender As Object, e As EventArgs) Handles Pic_DocSearch_m.MouseLeave
        Call DocSearch_MousLeave()
    End Sub

    Private Sub lb_DocSearch_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_DocSearch.MouseMove
        Call DocSearch_MousOn()
    End Sub

    Private Sub lb_DocSearch_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_DocSearch_m.MouseLeave
        Call DocSearch_MousLeave()
    End Sub

    'このプログラム固有

    Private Sub btn_End_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_End.MouseMove
        ' The end button uses the same two-control hover swap, without labels.
        btn_End.Visible = False
        btn_End_m.Visible = True
    End Sub

    Private Sub btn_End_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_End_m.MouseLeave
        btn_End.Visible = True
        btn_End_m.Visible = False
    End Sub

    Private Sub Pic_EvtSet_MouseMove(sender As Object, e As MouseEventArgs) Handles Pic_SysCtl.MouseMove
        Call EventSet_MousOn()
    End Sub

    Private Sub Pic_EvtSet_m_MouseLeave(sender As Object, e As EventArgs) Handles Pic_SysCtl_m.MouseLeave
        Call EventSet_MousLeave()
    End Sub

    Private Sub lb_EvtSet_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_SysCtl.MouseMove
        Call EventSet_MousOn()
    End Sub

    Private Sub lb_EvtSet_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_SysCtl_m.MouseLeave
        Call EventSet_MousLeave()
    End Sub

    Private Sub Pic_BkupRst_MouseMove(sender As Object, e As MouseEventArgs) Handles Pic_BkupRst.MouseMove
        Call BkupRst_MousOn()
    End Sub

    Private Sub Pic_BkupRst_m_MouseLeave(sender As Object, e As EventArgs) Handles Pic_BkupRst_m.MouseLeave
        Call BkupRst_MousLeave()
    End Sub

    Private Sub lb_BkupRst_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_BkupRst.MouseMove
        Call BkupRst_MousOn()
    End Sub

    Private Sub lb_BkupRst_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_BkupRst_m.MouseLeave
        Call BkupRst_MousLeave()
    End Sub

    Private Sub Pic_CheckList_MouseMove(sender As Object, e As MouseEventArgs) Handles Pic_CheckList.MouseMove
        Call CheckList_MousOn()
    End Sub

    Private Sub Pic_CheckList_m_MouseLeave(sender As Object, e As EventArgs) Handles Pic_CheckList_m.MouseLeave
        Call CheckList_MousLeave()
    End Sub


    Private Sub lb_CheckList_MouseMove(sender As Object, e As MouseEventArgs) Handles lb_CheckList.MouseMove
        Call CheckList_MousOn()
    End Sub

    Private Sub lb_CheckList_m_MouseLeave(sender As Object, e As EventArgs) Handles lb_CheckList_m.MouseLeave
        Call CheckList_MousLeave()
    End Sub
#End Region

#Region "Execボタンクリック"
    ''' <summary>
    ''' Exec layout: enables SysCtl and backup/restore and shows Stop. The "_e" controls of search
    ''' and registration keep the hidden state Run gave them, and the check list is not changed.
    ''' </summary>
    Private Sub btn_Exec_Click(sender As Object, e As EventArgs) Handles btn_exec.Click
        btn_exec.Visible = False
        btn_Stop.Visible = True
        Pic_DocSearch.Visible = True
        Pic_DocSearch_m.Visible = False
        lb_DocSearch.Visible = True
        lb_DocSearch_m.Visible = False
        Pic_DocReg.Visible = True
        Pic_DocReg_m.Visible = False
        Lb_DocReg.Visible = True
        lb_DocReg_m.Visible = False
        Pic_SysCtl.Visible = True
        Pic_SysCtl_m.Visible = False
        Pic_SysCtl_e.Visible = False
        lb_SysCtl.Visible = True
        lb_SysCtl_m.Visible = False
        lb_SysCtl_e.Visible = False
        Pic_BkupRst.Visible = True
        Pic_BkupRst_m.Visible = False
        Pic_BkupRst_e.Visible = False
        lb_BkupRst.Visible = True
        lb_BkupRst_m.Visible = False
        lb_BkupRst_e.Visible = False
    End Sub
#End Region

#Region "Stopボタンクリック"
    ''' <summary>
    ''' Stop returns to the Run layout, where SysCtl and BkupRst are greyed again.
    ''' </summary>
    Private Sub btn_Stop_Click(sender As Object, e As EventArgs) Handles btn_Stop.Click
        Call Run()
    End Sub
#End Region

#Region "ボタンクリック時の処理"
    Private Sub btn_End_m_Click(sender As Object, e As EventArgs) Handles btn_End_m.Click
        ' Disposes the main form, then Application.Exit ends the application's message loops.
        Me.Dispose()
        Application.Exit()
        Exit Sub
    End Sub

    Private Sub Pic_DocSearch_m_Click(sender As Object, e As EventArgs) Handles Pic_DocSearch_m.Click
        ' DoEvents lets the wait message paint before Sleep and the modal dialog block the UI
        ' thread; the message is cleared once the dialog closes. The sub-forms are used through
        ' their VB default instances.
        InfoMsg1.Text = "起動されるまでしばらくお待ちください"
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(400)
        Frm_DocSearch.ShowDialog()
        InfoMsg1.Text = ""
    End Sub

    Private Sub lb_DocSearch_m_Click(sender As Object, e As EventArgs) Handles lb_DocSearch_m.Click
        InfoMsg1.Text = "起動されるまでしばらくお待ちください"
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(400)
        Frm_DocSearch.ShowDialog()
        InfoMsg1.Text = ""
    End Sub

    Private Sub lb_DocReg_m_Click(sender As Object, e As EventArgs) Handles lb_DocReg_m.Click
        InfoMsg1.Text = "起動されるまでしばらくお待ちください"
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(400)
        Frm_DocReg.ShowDialog()
        InfoMsg1.Text = ""
    End Sub

    Private Sub Pic_DocReg_m_Click(sender As Object, e As EventArgs) Handles Pic_DocReg_m.Click
        InfoMsg1.Text = "起動されるまでしばらくお待ちください"
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(400)
        Frm_DocReg.ShowDialog()
        InfoMsg1.Text = ""
    End Sub

    Private Sub Pic_SysCtl_m_Click(sender As Object, e As EventArgs) Handles Pic_SysCtl_m.Click
        ' Opens the search-item editor modally, with no wait message.
        Frm_SearchItemEdit.ShowDialog()
    End Sub

    Private Sub lb_SysCtl_m_Click(sender As Object, e As EventArgs) Handles lb_SysCtl_m.Click
        Frm_SearchItemEdit.ShowDialog()
    End Sub

    Private Sub Pic_CheckList_m_Click(sender As Object, e As EventArgs) Handles Pic_CheckList_m.Click
        ' Uses the same wait pattern with 600 ms but sets no message first; InfoMsg1 is still
        ' cleared after the dialog.
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(600)
        Frm_Checklist.ShowDialog()
        InfoMsg1.Text = ""
    End Sub

    Private Sub lb_CheckList_m_Click(sender As Object, e As EventArgs) Handles lb_CheckList_m.Click
        System.Windows.Forms.Application.DoEvents()
        System.Threading.Thread.Sleep(600)
        Frm_Checklist.ShowDialog()
        InfoMsg1.Text = ""
    End Sub

    Private Sub Pic_BkupRst_m_Click(sender As Object, e As EventArgs) Handles Pic_BkupRst_m.Click
        Call Frm_BukRst.ShowDialog()
    End Sub

    Private Sub lb_BkupRst_m_Click(sender As Object, e As EventArgs) Handles lb_BkupRst_m.Click
        Call Frm_BukRst.ShowDialog()
    End Sub

#End Region

#Region "自動起動"
    ''' <summary>
    ''' ZalviniaLicenseCheck enters here through PerformClick once its checks pass.
    ''' </summary>
    Private Sub btn_AutoExec_Click(sender As Object, e As EventArgs) Handles btn_AutoExec.Click
        Call Run()
    End Sub
#End Region

#Region "ヘルプマーククリック"
    Private Sub Pic_Help_Click(sender As Object, e As EventArgs) Handles Pic_Help.Click
        ' Opens the manual from the settings folder. Any failure, such as a missing file or no
        ' program registered for PDF, is swallowed silently.
        Dim objProcess = New System.Diagnostics.Process()
        Try
            objProcess.StartInfo.FileName = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\Fenvibex\docsearch\ini\Manual.pdf"
            objProcess.Start()
        Catch
        End Try
    End Sub
#End Region

#Region "プログラム終了"
    Private Sub Frm_main_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
#End Region

#Region "環境設定ボタンクリック"
    Private Sub btn_EnvSet_Click(sender As Object, e As EventArgs) Handles btn_EnvSet.Click
        ' After the settings dialog closes, both settings files are reloaded. If they load
        ' cleanly, the fields are cleared and the license check runs again, ending with the
        ' auto-start.
        Frm_EvtSet.ShowDialog()
        Get_SystemCommon()
        If ErrMsg1.Text = "" Then
            Get_SystemCtl_ini()
            If ErrMsg1.Text = "" Then
                Fieldclear()
                ZalviniaLicenseCheck()
            End If
        End If
    End Sub
#End Region

#Region "ライセンス作成ボタンクリック"
    Private Sub btn_CrtLicense_Click(sender As Object, e As EventArgs) Handles btn_CrtLicense.Click
        ' The Shown handler reveals this button when CtlMode is "ZalviniaModify".
        Frm_CrtLicense.ShowDialog()
    End Sub
#End Region

#Region "サブスクリプション契約ご案内"
    Private Sub lk_DocSearchSubscription_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lk_DocSearchSubscription.LinkClicked
        ' Opens the subscription page through the shell. The license check shows this link for
        ' product codes empty or "T" and hides it for other codes.
        Process.Start("https://www.vendor.example/products/docsearch/subscription/")
    End Sub
#End Region

#Region "マウスオン処理"
    ''' <summary>
    ''' Each hover pair toggles the same controls in opposite directions. The SysCtl, BkupRst and
    ''' CheckList pairs also hide the "_e" state; the DocReg and DocSearch pairs leave it untouched.
    ''' </summary>
    Public Sub DocReg_MousOn()
        Pic_DocReg_m.Visible = True
        Pic_DocReg.Visible = False
        Lb_DocReg.Visible = False
        lb_DocReg_m.Visible = True
    End Sub

    Public Sub DocReg_MousLeave()
        Pic_DocReg_m.Visible = False
        Pic_DocReg.Visible = True
        Lb_DocReg.Visible = True
        lb_DocReg_m.Visible = False
    End Sub

    Public Sub DocSearch_MousOn()
        Pic_DocSearch_m.Visible = True
        Pic_DocSearch.Visible = False
        lb_DocSearch.Visible = False
        lb_DocSearch_m.Visible = True
    End Sub

    Public Sub DocSearch_MousLeave()
        Pic_DocSearch_m.Visible = False
        Pic_DocSearch.Visible = True
        lb_DocSearch.Visible = True
        lb_DocSearch_m.Visible = False
    End Sub

    Public Sub EventSet_MousOn()
        Pic_SysCtl_m.Visible = True
        Pic_SysCtl.Visible = False
        Pic_SysCtl_e.Visible = False
        lb_SysCtl_m.Visible = True
        lb_SysCtl.Visible = False
        lb_SysCtl_e.Visible = False
    End Sub

    Public Sub EventSet_MousLeave()
        Pic_SysCtl_m.Visible = False
        Pic_SysCtl.Visible = True
        Pic_SysCtl_e.Visible = False
        lb_SysCtl_m.Visible = False
        lb_SysCtl.Visible = True
        lb_SysCtl_e.Visible = False
    End Sub

    Public Sub BkupRst_MousOn()
        Pic_BkupRst_m.Visible = True
        Pic_BkupRst.Visible = False
        Pic_BkupRst_e.Visible = False
        lb_BkupRst_m.Visible = True
        lb_BkupRst.Visible = False
        lb_BkupRst_e.Visible = False
    End Sub

    Public Sub BkupRst_MousLeave()
        Pic_BkupRst_m.Visible = False
        Pic_BkupRst.Visible = True

        Pic_BkupRst_e.Visible = False
        lb_BkupRst_m.Visible = False
        lb_BkupRst.Visible = True
        lb_BkupRst_e.Visible = False
    End Sub

    Public Sub CheckList_MousOn()
        Pic_CheckList.Visible = False
        Pic_CheckList_m.Visible = True
        Pic_CheckList_e.Visible = False
        lb_CheckList.Visible = False
        lb_CheckList_m.Visible = True
        lb_CheckList_e.Visible = False
    End Sub

    Public Sub CheckList_MousLeave()
        Pic_CheckList.Visible = True
        Pic_CheckList_m.Visible = False
        Pic_CheckList_e.Visible = False
        lb_CheckList.Visible = True
        lb_CheckList_m.Visible = False
        lb_CheckList_e.Visible = False
    End Sub
#End Region

#Region "初期処理完了で稼働状態に入る"
    ''' <summary>
    ''' Working layout: search, registration and check list are active, while SysCtl and BkupRst
    ''' show their greyed images. btn_exec is shown so that Exec can enable the rest.
    ''' </summary>
    Public Sub Run()
        btn_exec.Visible = True
        btn_Stop.Visible = False

        Pic_DocSearch.Visible = True
        Pic_DocSearch_m.Visible = False
        Pic_DocSearch_e.Visible = False
        lb_DocSearch.Visible = True
        lb_DocSearch_m.Visible = False
        lb_DocSearch_e.Visible = False

        Pic_DocReg.Visible = True
        Pic_DocReg_m.Visible = False
        Pic_DocReg_e.Visible = False
        Lb_DocReg.Visible = True
        lb_DocReg_m.Visible = False
        lb_DocReg_e.Visible = False

        Pic_SysCtl.Visible = False
        Pic_SysCtl_m.Visible = False
        Pic_SysCtl_e.Visible = True
        lb_SysCtl.Visible = False
        lb_SysCtl_m.Visible = False
        lb_SysCtl_e.Visible = True

        Pic_CheckList.Visible = True
        Pic_CheckList_m.Visible = False
        Pic_CheckList_e.Visible = False
        lb_CheckList.Visible = True
        lb_CheckList_m.Visible = False
        lb_CheckList_e.Visible = False

        Pic_BkupRst.Visible = False
        Pic_BkupRst_m.Visible = False
        Pic_BkupRst_e.Visible = True
        lb_BkupRst.Visible = False
        lb_BkupRst_m.Visible = False
        lb_BkupRst_e.Visible = True
    End Sub
#End Region

    Private Sub lk_EmptyDayNum_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lk_EmptyDayNum.LinkClicked
        ' Marks the reminder link as visited and opens the extension page. The license check
        ' reveals this link only for code "R" with 30 or fewer days left.
        lk_EmptyDayNum.LinkVisited = True
        System.Diagnostics.Process.Start("https://www.vendor.example/products/docsearch/extend/")
    End Sub
End Class
