<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_EvtSet
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_EvtSet))
        Me.chk_ScanPop = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txb_StorageRootPath = New System.Windows.Forms.TextBox()
        Me.txb_ScanFolderPath = New System.Windows.Forms.TextBox()
        Me.TXB_DBFolder_Path = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txb_Litem6 = New System.Windows.Forms.TextBox()
        Me.txb_Litem5 = New System.Windows.Forms.TextBox()
        Me.txb_Pitem6 = New System.Windows.Forms.TextBox()
        Me.txb_Pitem5 = New System.Windows.Forms.TextBox()
        Me.btn_SetLicense = New System.Windows.Forms.Button()
        Me.lb_license_ErrMsg = New System.Windows.Forms.Label()
        Me.lb_licenseInfomsg = New System.Windows.Forms.Label()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.btn_Set_m = New System.Windows.Forms.PictureBox()
        Me.btn_Set = New System.Windows.Forms.PictureBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txb_Litem4 = New System.Windows.Forms.TextBox()
        Me.txb_Litem3 = New System.Windows.Forms.TextBox()
        Me.txb_Litem2 = New System.Windows.Forms.TextBox()
        Me.txb_Litem1 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txb_Pitem4 = New System.Windows.Forms.TextBox()
        Me.txb_Pitem3 = New System.Windows.Forms.TextBox()
        Me.txb_Pitem2 = New System.Windows.Forms.TextBox()
        Me.txb_Pitem1 = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.FolderBrowserDialog2 = New System.Windows.Forms.FolderBrowserDialog()
        Me.FolderBrowserDialog3 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txb_envfolder = New System.Windows.Forms.TextBox()
        Me.txb_logfolder = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog4 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lk_EmptyDayNum = New System.Windows.Forms.LinkLabel()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.lb_CreateFolder = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.cbx_StorageName = New System.Windows.Forms.ComboBox()
        Me.cbx_FolderName = New System.Windows.Forms.ComboBox()
        Me.cbx_CabinetName = New System.Windows.Forms.ComboBox()
        Me.cbx_SyokoName = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btn_FolderDelete = New System.Windows.Forms.Button()
        Me.btn_FolderCreate = New System.Windows.Forms.Button()
        Me.btn_envfolder = New System.Windows.Forms.Button()
        Me.btn_logfolder = New System.Windows.Forms.Button()
        Me.btn_DBFolderPath = New System.Windows.Forms.Button()
        Me.btn_StorageRootPath = New System.Windows.Forms.Button()
        Me.btn_ScanFolderPath = New System.Windows.Forms.Button()
        Me.lb_RegPathErr = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chk_NewVersion = New System.Windows.Forms.CheckBox()
        Me.Chk_EmpPop = New System.Windows.Forms.CheckBox()
        CType(Me.btn_Set_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Set, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chk_ScanPop
        '
        Me.chk_ScanPop.AutoSize = True
        Me.chk_ScanPop.Checked = True
        Me.chk_ScanPop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ScanPop.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_ScanPop.Location = New System.Drawing.Point(231, 282)
        Me.chk_ScanPop.Name = "chk_ScanPop"
        Me.chk_ScanPop.Size = New System.Drawing.Size(404, 27)
        Me.chk_ScanPop.TabIndex = 1052
        Me.chk_ScanPop.TabStop = False
        Me.chk_ScanPop.Text = "スキャン文書登録時にポップアップバルーンを表示する"
        Me.chk_ScanPop.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(733, 167)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(502, 17)
        Me.Label11.TabIndex = 1050
        Me.Label11.Text = "文書を格納するルートフォルダで、この直下にスレージ\書庫\キャビネット\フォルダを作成します"
        '
        'txb_StorageRootPath
        '
        Me.txb_StorageRootPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_StorageRootPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_StorageRootPath.Location = New System.Drawing.Point(212, 168)
        Me.txb_StorageRootPath.Name = "txb_StorageRootPath"
        Me.txb_StorageRootPath.Size = New System.Drawing.Size(462, 27)
        Me.txb_StorageRootPath.TabIndex = 3
        '
        'txb_ScanFolderPath
        '
        Me.txb_ScanFolderPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ScanFolderPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_ScanFolderPath.Location = New System.Drawing.Point(212, 238)
        Me.txb_ScanFolderPath.Name = "txb_ScanFolderPath"
        Me.txb_ScanFolderPath.Size = New System.Drawing.Size(462, 27)
        Me.txb_ScanFolderPath.TabIndex = 5
        '
        'TXB_DBFolder_Path
        '
        Me.TXB_DBFolder_Path.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXB_DBFolder_Path.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TXB_DBFolder_Path.Location = New System.Drawing.Point(212, 203)
        Me.TXB_DBFolder_Path.Name = "TXB_DBFolder_Path"
        Me.TXB_DBFolder_Path.Size = New System.Drawing.Size(462, 27)
        Me.TXB_DBFolder_Path.TabIndex = 4
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(32, 172)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(175, 23)
        Me.Label18.TabIndex = 1048
        Me.Label18.Text = "文書格納ルートフォルダ"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label75.Location = New System.Drawing.Point(732, 237)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(239, 17)
        Me.Label75.TabIndex = 1046
        Me.Label75.Text = "書類登録時のスキャンした文書の格納フォルダ"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(101, 242)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(106, 23)
        Me.Label76.TabIndex = 1044
        Me.Label76.Text = "Scanフォルダ"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(732, 201)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(492, 17)
        Me.Label27.TabIndex = 1042
        Me.Label27.Text = "検索に必要なＤＢを格納するフォルダで、複数のＰＣで運用する場合は共有フォルダを指定します"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(454, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(261, 41)
        Me.Label1.TabIndex = 1039
        Me.Label1.Text = "動作環境の基本設定"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(107, 207)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 23)
        Me.Label19.TabIndex = 1040
        Me.Label19.Text = "ＤＢフォルダ"
        '
        'txb_Litem6
        '
        Me.txb_Litem6.Enabled = False
        Me.txb_Litem6.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Litem6.Location = New System.Drawing.Point(401, 426)
        Me.txb_Litem6.MaxLength = 1
        Me.txb_Litem6.Name = "txb_Litem6"
        Me.txb_Litem6.Size = New System.Drawing.Size(28, 31)
        Me.txb_Litem6.TabIndex = 1061
        Me.txb_Litem6.TabStop = False
        Me.txb_Litem6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Litem5
        '
        Me.txb_Litem5.Enabled = False
        Me.txb_Litem5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Litem5.Location = New System.Drawing.Point(371, 426)
        Me.txb_Litem5.MaxLength = 1
        Me.txb_Litem5.Name = "txb_Litem5"
        Me.txb_Litem5.Size = New System.Drawing.Size(28, 31)
        Me.txb_Litem5.TabIndex = 1060
        Me.txb_Litem5.TabStop = False
        Me.txb_Litem5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Pitem6
        '
        Me.txb_Pitem6.Enabled = False
        Me.txb_Pitem6.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Pitem6.Location = New System.Drawing.Point(195, 426)
        Me.txb_Pitem6.MaxLength = 1
        Me.txb_Pitem6.Name = "txb_Pitem6"
        Me.txb_Pitem6.Size = New System.Drawing.Size(28, 31)
        Me.txb_Pitem6.TabIndex = 1059
        Me.txb_Pitem6.TabStop = False
        Me.txb_Pitem6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Pitem5
        '
        Me.txb_Pitem5.Enabled = False
        Me.txb_Pitem5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Pitem5.Location = New System.Drawing.Point(165, 426)
        Me.txb_Pitem5.MaxLength = 1
        Me.txb_Pitem5.Name = "txb_Pitem5"
        Me.txb_Pitem5.Size = New System.Drawing.Size(28, 31)
        Me.txb_Pitem5.TabIndex = 1064
        Me.txb_Pitem5.TabStop = False
        Me.txb_Pitem5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_SetLicense
        '
        Me.btn_SetLicense.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_SetLicense.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_SetLicense.ForeColor = System.Drawing.Color.White
        Me.btn_SetLicense.Location = New System.Drawing.Point(435, 427)
        Me.btn_SetLicense.Name = "btn_SetLicense"
        Me.btn_SetLicense.Size = New System.Drawing.Size(63, 30)
        Me.btn_SetLicense.TabIndex = 1077
        Me.btn_SetLicense.TabStop = False
        Me.btn_SetLicense.Text = "入力"
        Me.btn_SetLicense.UseVisualStyleBackColor = False
        '
        'lb_license_ErrMsg
        '
        Me.lb_license_ErrMsg.AutoSize = True
        Me.lb_license_ErrMsg.ForeColor = System.Drawing.Color.Red
        Me.lb_license_ErrMsg.Location = New System.Drawing.Point(86, 483)
        Me.lb_license_ErrMsg.Name = "lb_license_ErrMsg"
        Me.lb_license_ErrMsg.Size = New System.Drawing.Size(283, 20)
        Me.lb_license_ErrMsg.TabIndex = 1076
        Me.lb_license_ErrMsg.Text = "ライセンス情報が正しくありません RCD=999"
        '
        'lb_licenseInfomsg
        '
        Me.lb_licenseInfomsg.AutoSize = True
        Me.lb_licenseInfomsg.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_licenseInfomsg.ForeColor = System.Drawing.Color.Navy
        Me.lb_licenseInfomsg.Location = New System.Drawing.Point(102, 483)
        Me.lb_licenseInfomsg.Name = "lb_licenseInfomsg"
        Me.lb_licenseInfomsg.Size = New System.Drawing.Size(269, 20)
        Me.lb_licenseInfomsg.TabIndex = 1075
        Me.lb_licenseInfomsg.Text = "現在、ライセンス情報は設定されていません"
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(243, 605)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(451, 20)
        Me.InfoMsg1.TabIndex = 1073
        Me.InfoMsg1.Text = "設定内容を変更した場合は、設定内容を保存ボタンをクリックしてください"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(119, 312)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(360, 20)
        Me.ErrMsg1.TabIndex = 1074
        Me.ErrMsg1.Text = "検索に必要なＤＢを格納するフォルダが入力されていません"
        '
        'btn_Set_m
        '
        Me.btn_Set_m.Image = CType(resources.GetObject("btn_Set_m.Image"), System.Drawing.Image)
        Me.btn_Set_m.Location = New System.Drawing.Point(420, 555)
        Me.btn_Set_m.Name = "btn_Set_m"
        Me.btn_Set_m.Size = New System.Drawing.Size(96, 48)
        Me.btn_Set_m.TabIndex = 1071
        Me.btn_Set_m.TabStop = False
        Me.btn_Set_m.Visible = False
        '
        'btn_Set
        '
        Me.btn_Set.Image = CType(resources.GetObject("btn_Set.Image"), System.Drawing.Image)
        Me.btn_Set.Location = New System.Drawing.Point(420, 555)
        Me.btn_Set.Name = "btn_Set"
        Me.btn_Set.Size = New System.Drawing.Size(96, 48)
        Me.btn_Set.TabIndex = 1072
        Me.btn_Set.TabStop = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.Location = New System.Drawing.Point(159, 463)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(165, 20)
        Me.Label66.TabIndex = 1070
        Me.Label66.Text = "半角英数字の大文字で入力"
        '
        'txb_Litem4
        '
        Me.txb_Litem4.Enabled = False
        Me.txb_Litem4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Litem4.Location = New System.Drawing.Point(341, 426)
        Me.txb_Litem4.MaxLength = 1
        Me.txb_Litem4.Name = "txb_Litem4"
        Me.txb_Litem4.Size = New System.Drawing.Size(28, 31)
        Me.txb_Litem4.TabIndex = 1056
        Me.txb_Litem4.TabStop = False
        Me.txb_Litem4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Litem3
        '
        Me.txb_Litem3.Enabled = False
        Me.txb_Litem3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Litem3.Location = New System.Drawing.Point(311, 426)
        Me.txb_Litem3.MaxLength = 1
        Me.txb_Litem3.Name = "txb_Litem3"
        Me.txb_Litem3.Size = New System.Drawing.Size(28, 31)
        Me.txb_Litem3.TabIndex = 1057
        Me.txb_Litem3.TabStop = False
        Me.txb_Litem3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Litem2
        '
        Me.txb_Litem2.Enabled = False
        Me.txb_Litem2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Litem2.Location = New System.Drawing.Point(281, 426)
        Me.txb_Litem2.MaxLength = 1
        Me.txb_Litem2.Name = "txb_Litem2"
        Me.txb_Litem2.Size = New System.Drawing.Size(28, 31)
        Me.txb_Litem2.TabIndex = 1058
        Me.txb_Litem2.TabStop = False
        Me.txb_Litem2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Litem1
        '
        Me.txb_Litem1.Enabled = False
        Me.txb_Litem1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Litem1.Location = New System.Drawing.Point(251, 426)
        Me.txb_Litem1.MaxLength = 1
        Me.txb_Litem1.Name = "txb_Litem1"
        Me.txb_Litem1.Size = New System.Drawing.Size(28, 31)
        Me.txb_Litem1.TabIndex = 1053
        Me.txb_Litem1.TabStop = False
        Me.txb_Litem1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.Location = New System.Drawing.Point(226, 432)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(22, 20)
        Me.Label78.TabIndex = 1068
        Me.Label78.Text = "―"
        '
        'txb_Pitem4
        '
        Me.txb_Pitem4.Enabled = False
        Me.txb_Pitem4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Pitem4.Location = New System.Drawing.Point(135, 426)
        Me.txb_Pitem4.MaxLength = 1
        Me.txb_Pitem4.Name = "txb_Pitem4"
        Me.txb_Pitem4.Size = New System.Drawing.Size(28, 31)
        Me.txb_Pitem4.TabIndex = 1054
        Me.txb_Pitem4.TabStop = False
        Me.txb_Pitem4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Pitem3
        '
        Me.txb_Pitem3.Enabled = False
        Me.txb_Pitem3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Pitem3.Location = New System.Drawing.Point(105, 426)
        Me.txb_Pitem3.MaxLength = 1
        Me.txb_Pitem3.Name = "txb_Pitem3"
        Me.txb_Pitem3.Size = New System.Drawing.Size(28, 31)
        Me.txb_Pitem3.TabIndex = 1055
        Me.txb_Pitem3.TabStop = False
        Me.txb_Pitem3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Pitem2
        '
        Me.txb_Pitem2.Enabled = False
        Me.txb_Pitem2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Pitem2.Location = New System.Drawing.Point(75, 426)
        Me.txb_Pitem2.MaxLength = 1
        Me.txb_Pitem2.Name = "txb_Pitem2"
        Me.txb_Pitem2.Size = New System.Drawing.Size(28, 31)
        Me.txb_Pitem2.TabIndex = 1062
        Me.txb_Pitem2.TabStop = False
        Me.txb_Pitem2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_Pitem1
        '
        Me.txb_Pitem1.Enabled = False
        Me.txb_Pitem1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Pitem1.Location = New System.Drawing.Point(45, 426)
        Me.txb_Pitem1.MaxLength = 1
        Me.txb_Pitem1.Name = "txb_Pitem1"
        Me.txb_Pitem1.Size = New System.Drawing.Size(28, 31)
        Me.txb_Pitem1.TabIndex = 1063
        Me.txb_Pitem1.TabStop = False
        Me.txb_Pitem1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.Location = New System.Drawing.Point(277, 403)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(122, 24)
        Me.Label82.TabIndex = 1067
        Me.Label82.Text = "ライセンス番号"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(74, 403)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(122, 24)
        Me.Label85.TabIndex = 1066
        Me.Label85.Text = "プロダクトキー"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label86.Location = New System.Drawing.Point(96, 360)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(329, 31)
        Me.Label86.TabIndex = 1065
        Me.Label86.Text = "プロダクトキーとライセンス番号"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(734, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(338, 17)
        Me.Label2.TabIndex = 1084
        Me.Label2.Text = "複数のＰＣで動作環境を統一する場合は共有フォルダを指定します"
        '
        'txb_envfolder
        '
        Me.txb_envfolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_envfolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_envfolder.Location = New System.Drawing.Point(212, 93)
        Me.txb_envfolder.Name = "txb_envfolder"
        Me.txb_envfolder.Size = New System.Drawing.Size(462, 27)
        Me.txb_envfolder.TabIndex = 1
        '
        'txb_logfolder
        '
        Me.txb_logfolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_logfolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txb_logfolder.Location = New System.Drawing.Point(212, 128)
        Me.txb_logfolder.Name = "txb_logfolder"
        Me.txb_logfolder.Size = New System.Drawing.Size(462, 27)
        Me.txb_logfolder.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(47, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 23)
        Me.Label3.TabIndex = 1082
        Me.Label3.Text = "動作環境格納フォルダ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(733, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(294, 17)
        Me.Label4.TabIndex = 1080
        Me.Label4.Text = "複数のＰＣで動作させる場合は共有フォルダを指定します"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(47, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 23)
        Me.Label5.TabIndex = 1078
        Me.Label5.Text = "操作履歴格納フォルダ"
        '
        'lk_EmptyDayNum
        '
        Me.lk_EmptyDayNum.AutoSize = True
        Me.lk_EmptyDayNum.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lk_EmptyDayNum.Location = New System.Drawing.Point(306, 637)
        Me.lk_EmptyDayNum.Name = "lk_EmptyDayNum"
        Me.lk_EmptyDayNum.Size = New System.Drawing.Size(321, 20)
        Me.lk_EmptyDayNum.TabIndex = 0
        Me.lk_EmptyDayNum.TabStop = True
        Me.lk_EmptyDayNum.Text = "サブスクリプション契約のご案内はこちらをクリック"
        Me.lk_EmptyDayNum.Visible = False
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1172, 8)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1088
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(1172, 8)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 1087
        Me.btn_Rtn.TabStop = False
        '
        'lb_CreateFolder
        '
        Me.lb_CreateFolder.AutoSize = True
        Me.lb_CreateFolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_CreateFolder.ForeColor = System.Drawing.Color.Navy
        Me.lb_CreateFolder.Location = New System.Drawing.Point(921, 541)
        Me.lb_CreateFolder.Name = "lb_CreateFolder"
        Me.lb_CreateFolder.Size = New System.Drawing.Size(152, 20)
        Me.lb_CreateFolder.TabIndex = 1098
        Me.lb_CreateFolder.Text = "フォルダを作成しました"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("メイリオ", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label70.Location = New System.Drawing.Point(744, 360)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(245, 31)
        Me.Label70.TabIndex = 1097
        Me.Label70.Text = "文書格納フォルダの作成"
        '
        'cbx_StorageName
        '
        Me.cbx_StorageName.BackColor = System.Drawing.SystemColors.Window
        Me.cbx_StorageName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_StorageName.FormattingEnabled = True
        Me.cbx_StorageName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_StorageName.Location = New System.Drawing.Point(923, 394)
        Me.cbx_StorageName.Name = "cbx_StorageName"
        Me.cbx_StorageName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_StorageName.TabIndex = 1096
        Me.cbx_StorageName.TabStop = False
        '
        'cbx_FolderName
        '
        Me.cbx_FolderName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_FolderName.FormattingEnabled = True
        Me.cbx_FolderName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_FolderName.Location = New System.Drawing.Point(923, 484)
        Me.cbx_FolderName.Name = "cbx_FolderName"
        Me.cbx_FolderName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_FolderName.TabIndex = 1094
        Me.cbx_FolderName.TabStop = False
        '
        'cbx_CabinetName
        '
        Me.cbx_CabinetName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_CabinetName.FormattingEnabled = True
        Me.cbx_CabinetName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_CabinetName.Location = New System.Drawing.Point(923, 454)
        Me.cbx_CabinetName.MaxLength = 24
        Me.cbx_CabinetName.Name = "cbx_CabinetName"
        Me.cbx_CabinetName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_CabinetName.TabIndex = 1093
        Me.cbx_CabinetName.TabStop = False
        '
        'cbx_SyokoName
        '
        Me.cbx_SyokoName.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_SyokoName.FormattingEnabled = True
        Me.cbx_SyokoName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_SyokoName.Location = New System.Drawing.Point(923, 424)
        Me.cbx_SyokoName.Name = "cbx_SyokoName"
        Me.cbx_SyokoName.Size = New System.Drawing.Size(240, 28)
        Me.cbx_SyokoName.TabIndex = 1092
        Me.cbx_SyokoName.TabStop = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(741, 394)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(180, 28)
        Me.Button2.TabIndex = 1105
        Me.Button2.TabStop = False
        Me.Button2.Text = "ストレージ"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(741, 424)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(180, 28)
        Me.Button1.TabIndex = 1104
        Me.Button1.TabStop = False
        Me.Button1.Text = "書庫名"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.SlateGray
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Location = New System.Drawing.Point(741, 454)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(180, 28)
        Me.Button16.TabIndex = 1102
        Me.Button16.TabStop = False
        Me.Button16.Text = "キャビネット名"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.SlateGray
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.White
        Me.Button24.Location = New System.Drawing.Point(741, 484)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(180, 28)
        Me.Button24.TabIndex = 1103
        Me.Button24.TabStop = False
        Me.Button24.Text = "フォルダ名"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(602, 309)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 17)
        Me.Label6.TabIndex = 1106
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label7.Location = New System.Drawing.Point(734, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(469, 18)
        Me.Label7.TabIndex = 1107
        Me.Label7.Text = "設定例　\\fileserver\Fenvibex\docsearch\env　　フォルダは事前に作成しておきます"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label8.Location = New System.Drawing.Point(734, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(465, 18)
        Me.Label8.TabIndex = 1108
        Me.Label8.Text = "設定例　\\fileserver\Fenvibex\docsearch\log　　フォルダは事前に作成しておきます"
        '
        'btn_FolderDelete
        '
        Me.btn_FolderDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_FolderDelete.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_FolderDelete.ForeColor = System.Drawing.Color.White
        Me.btn_FolderDelete.Location = New System.Drawing.Point(741, 514)
        Me.btn_FolderDelete.Name = "btn_FolderDelete"
        Me.btn_FolderDelete.Size = New System.Drawing.Size(50, 30)
        Me.btn_FolderDelete.TabIndex = 1109
        Me.btn_FolderDelete.TabStop = False
        Me.btn_FolderDelete.Text = "削除"
        Me.btn_FolderDelete.UseVisualStyleBackColor = False
        '
        'btn_FolderCreate
        '
        Me.btn_FolderCreate.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_FolderCreate.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_FolderCreate.ForeColor = System.Drawing.Color.White
        Me.btn_FolderCreate.Location = New System.Drawing.Point(1113, 514)
        Me.btn_FolderCreate.Name = "btn_FolderCreate"
        Me.btn_FolderCreate.Size = New System.Drawing.Size(50, 30)
        Me.btn_FolderCreate.TabIndex = 1110
        Me.btn_FolderCreate.TabStop = False
        Me.btn_FolderCreate.Text = "作成"
        Me.btn_FolderCreate.UseVisualStyleBackColor = False
        '
        'btn_envfolder
        '
        Me.btn_envfolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_envfolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_envfolder.ForeColor = System.Drawing.Color.White
        Me.btn_envfolder.Location = New System.Drawing.Point(677, 92)
        Me.btn_envfolder.Name = "btn_envfolder"
        Me.btn_envfolder.Size = New System.Drawing.Size(50, 30)
        Me.btn_envfolder.TabIndex = 1111
        Me.btn_envfolder.TabStop = False
        Me.btn_envfolder.Text = "変更"
        Me.btn_envfolder.UseVisualStyleBackColor = False
        '
        'btn_logfolder
        '
        Me.btn_logfolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_logfolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_logfolder.ForeColor = System.Drawing.Color.White
        Me.btn_logfolder.Location = New System.Drawing.Point(677, 127)
        Me.btn_logfolder.Name = "btn_logfolder"
        Me.btn_logfolder.Size = New System.Drawing.Size(50, 30)
        Me.btn_logfolder.TabIndex = 1112
        Me.btn_logfolder.TabStop = False
        Me.btn_logfolder.Text = "変更"
        Me.btn_logfolder.UseVisualStyleBackColor = False
        '
        'btn_DBFolderPath
        '
        Me.btn_DBFolderPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_DBFolderPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_DBFolderPath.ForeColor = System.Drawing.Color.White
        Me.btn_DBFolderPath.Location = New System.Drawing.Point(677, 202)
        Me.btn_DBFolderPath.Name = "btn_DBFolderPath"
        Me.btn_DBFolderPath.Size = New System.Drawing.Size(50, 30)
        Me.btn_DBFolderPath.TabIndex = 1114
        Me.btn_DBFolderPath.TabStop = False
        Me.btn_DBFolderPath.Text = "変更"
        Me.btn_DBFolderPath.UseVisualStyleBackColor = False
        '
        'btn_StorageRootPath
        '
        Me.btn_StorageRootPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_StorageRootPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_StorageRootPath.ForeColor = System.Drawing.Color.White
        Me.btn_StorageRootPath.Location = New System.Drawing.Point(677, 167)
        Me.btn_StorageRootPath.Name = "btn_StorageRootPath"
        Me.btn_StorageRootPath.Size = New System.Drawing.Size(50, 30)
        Me.btn_StorageRootPath.TabIndex = 1113
        Me.btn_StorageRootPath.TabStop = False
        Me.btn_StorageRootPath.Text = "変更"
        Me.btn_StorageRootPath.UseVisualStyleBackColor = False
        '
        'btn_ScanFolderPath
        '
        Me.btn_ScanFolderPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.btn_ScanFolderPath.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ScanFolderPath.ForeColor = System.Drawing.Color.White
        Me.btn_ScanFolderPath.Location = New System.Drawing.Point(677, 237)
        Me.btn_ScanFolderPath.Name = "btn_ScanFolderPath"
        Me.btn_ScanFolderPath.Size = New System.Drawing.Size(50, 30)
        Me.btn_ScanFolderPath.TabIndex = 1115
        Me.btn_ScanFolderPath.TabStop = False
        Me.btn_ScanFolderPath.Text = "変更"
        Me.btn_ScanFolderPath.UseVisualStyleBackColor = False
        '
        'lb_RegPathErr
        '
        Me.lb_RegPathErr.AutoSize = True
        Me.lb_RegPathErr.ForeColor = System.Drawing.Color.Red
        Me.lb_RegPathErr.Location = New System.Drawing.Point(740, 570)
        Me.lb_RegPathErr.Name = "lb_RegPathErr"
        Me.lb_RegPathErr.Size = New System.Drawing.Size(243, 20)
        Me.lb_RegPathErr.TabIndex = 1117
        Me.lb_RegPathErr.Text = "文書格納フォルダが作成されていません"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label9.Location = New System.Drawing.Point(734, 180)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(319, 18)
        Me.Label9.TabIndex = 1118
        Me.Label9.Text = "設定例　\\fileserver\Fenvibex\docsearch\DocumentRoot"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label10.Location = New System.Drawing.Point(734, 214)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(249, 18)
        Me.Label10.TabIndex = 1119
        Me.Label10.Text = "設定例　\\fileserver\Fenvibex\docsearch\DB"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label12.Location = New System.Drawing.Point(734, 251)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(389, 18)
        Me.Label12.TabIndex = 1120
        Me.Label12.Text = "ScanSnapの場合は、ドライバのイメージの保存先で指定したフォルダ"
        '
        'chk_NewVersion
        '
        Me.chk_NewVersion.AutoSize = True
        Me.chk_NewVersion.Checked = True
        Me.chk_NewVersion.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_NewVersion.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk_NewVersion.Location = New System.Drawing.Point(75, 516)
        Me.chk_NewVersion.Name = "chk_NewVersion"
        Me.chk_NewVersion.Size = New System.Drawing.Size(284, 27)
        Me.chk_NewVersion.TabIndex = 1121
        Me.chk_NewVersion.TabStop = False
        Me.chk_NewVersion.Text = "最新バージョンの有無をチェックする"
        Me.chk_NewVersion.UseVisualStyleBackColor = True
        '
        'Chk_EmpPop
        '
        Me.Chk_EmpPop.AutoSize = True
        Me.Chk_EmpPop.Checked = True
        Me.Chk_EmpPop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chk_EmpPop.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_EmpPop.Location = New System.Drawing.Point(75, 541)
        Me.Chk_EmpPop.Name = "Chk_EmpPop"
        Me.Chk_EmpPop.Size = New System.Drawing.Size(284, 27)
        Me.Chk_EmpPop.TabIndex = 1122
        Me.Chk_EmpPop.TabStop = False
        Me.Chk_EmpPop.Text = "使用期限が迫った時に案内を表示する"
        Me.Chk_EmpPop.UseVisualStyleBackColor = True
        '
        'Frm_EvtSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 689)
        Me.Controls.Add(Me.Chk_EmpPop)
        Me.Controls.Add(Me.chk_NewVersion)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lb_RegPathErr)
        Me.Controls.Add(Me.btn_ScanFolderPath)
        Me.Controls.Add(Me.btn_DBFolderPath)
        Me.Controls.Add(Me.btn_StorageRootPath)
        Me.Controls.Add(Me.btn_logfolder)
        Me.Controls.Add(Me.btn_envfolder)
        Me.Controls.Add(Me.btn_FolderCreate)
        Me.Controls.Add(Me.btn_FolderDelete)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.lb_CreateFolder)
        Me.Controls.Add(Me.Label70)
        Me.Controls.Add(Me.cbx_StorageName)
        Me.Controls.Add(Me.cbx_FolderName)
        Me.Controls.Add(Me.cbx_CabinetName)
        Me.Controls.Add(Me.cbx_SyokoName)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.lk_EmptyDayNum)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txb_envfolder)
        Me.Controls.Add(Me.txb_logfolder)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txb_Litem6)
        Me.Controls.Add(Me.txb_Litem5)
        Me.Controls.Add(Me.txb_Pitem6)
        Me.Controls.Add(Me.txb_Pitem5)
        Me.Controls.Add(Me.btn_SetLicense)
        Me.Controls.Add(Me.lb_licenseInfomsg)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.btn_Set_m)
        Me.Controls.Add(Me.btn_Set)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.txb_Litem4)
        Me.Controls.Add(Me.txb_Litem3)
        Me.Controls.Add(Me.txb_Litem2)
        Me.Controls.Add(Me.txb_Litem1)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.txb_Pitem4)
        Me.Controls.Add(Me.txb_Pitem3)
        Me.Controls.Add(Me.txb_Pitem2)
        Me.Controls.Add(Me.txb_Pitem1)
        Me.Controls.Add(Me.Label82)
        Me.Controls.Add(Me.Label85)
        Me.Controls.Add(Me.Label86)
        Me.Controls.Add(Me.chk_ScanPop)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txb_StorageRootPath)
        Me.Controls.Add(Me.txb_ScanFolderPath)
        Me.Controls.Add(Me.TXB_DBFolder_Path)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.Label76)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lb_license_ErrMsg)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "Frm_EvtSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "動作環境の基本設定"
        CType(Me.btn_Set_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Set, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chk_ScanPop As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txb_StorageRootPath As System.Windows.Forms.TextBox
    Friend WithEvents txb_ScanFolderPath As System.Windows.Forms.TextBox
    Friend WithEvents TXB_DBFolder_Path As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txb_Litem6 As System.Windows.Forms.TextBox
    Friend WithEvents txb_Litem5 As System.Windows.Forms.TextBox
    Friend WithEvents txb_Pitem6 As System.Windows.Forms.TextBox
    Friend WithEvents txb_Pitem5 As System.Windows.Forms.TextBox
    Friend WithEvents btn_SetLicense As System.Windows.Forms.Button
    Friend WithEvents lb_license_ErrMsg As System.Windows.Forms.Label
    Friend WithEvents lb_licenseInfomsg As System.Windows.Forms.Label
    Friend WithEvents InfoMsg1 As System.Windows.Forms.Label
    Friend WithEvents ErrMsg1 As System.Windows.Forms.Label
    Friend WithEvents btn_Set_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Set As System.Windows.Forms.PictureBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txb_Litem4 As System.Windows.Forms.TextBox
    Friend WithEvents txb_Litem3 As System.Windows.Forms.TextBox
    Friend WithEvents txb_Litem2 As System.Windows.Forms.TextBox
    Friend WithEvents txb_Litem1 As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents txb_Pitem4 As System.Windows.Forms.TextBox
    Friend WithEvents txb_Pitem3 As System.Windows.Forms.TextBox
    Friend WithEvents txb_Pitem2 As System.Windows.Forms.TextBox
    Friend WithEvents txb_Pitem1 As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents FolderBrowserDialog2 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents FolderBrowserDialog3 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txb_envfolder As System.Windows.Forms.TextBox
    Friend WithEvents txb_logfolder As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog4 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lk_EmptyDayNum As System.Windows.Forms.LinkLabel
    Friend WithEvents btn_Rtn_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Rtn As System.Windows.Forms.PictureBox
    Friend WithEvents lb_CreateFolder As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents cbx_StorageName As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_FolderName As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_CabinetName As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_SyokoName As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_FolderDelete As System.Windows.Forms.Button
    Friend WithEvents btn_FolderCreate As System.Windows.Forms.Button
    Friend WithEvents btn_envfolder As System.Windows.Forms.Button
    Friend WithEvents btn_logfolder As System.Windows.Forms.Button
    Friend WithEvents btn_DBFolderPath As System.Windows.Forms.Button
    Friend WithEvents btn_StorageRootPath As System.Windows.Forms.Button
    Friend WithEvents btn_ScanFolderPath As System.Windows.Forms.Button
    Friend WithEvents lb_RegPathErr As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chk_NewVersion As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_EmpPop As System.Windows.Forms.CheckBox
End Class
