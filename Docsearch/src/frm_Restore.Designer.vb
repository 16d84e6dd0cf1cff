<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Restore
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Restore))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TXB_RstLogFolder_Path = New System.Windows.Forms.TextBox()
        Me.TXB_RstEnvFolder_Path = New System.Windows.Forms.TextBox()
        Me.TXB_RstIniFolder_Path = New System.Windows.Forms.TextBox()
        Me.TXB_RstDBFolder_Path = New System.Windows.Forms.TextBox()
        Me.TXB_RstStorage_Path = New System.Windows.Forms.TextBox()
        Me.BTN_Yes = New System.Windows.Forms.Button()
        Me.BTN_No = New System.Windows.Forms.Button()
        Me.LB_RstMsg1 = New System.Windows.Forms.Label()
        Me.LB_BukLogFolderSize = New System.Windows.Forms.Label()
        Me.LB_BukEnvFolderSize = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CBX_BukDrives = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.BTN_OK = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TXB_BKFolder_Path = New System.Windows.Forms.TextBox()
        Me.BTN_BackupSelect = New System.Windows.Forms.Button()
        Me.LB_Result = New System.Windows.Forms.Label()
        Me.LB_BukDocumentCount = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.LB_BukINIFolderSize = New System.Windows.Forms.Label()
        Me.LB_BukDBFileSize = New System.Windows.Forms.Label()
        Me.LB_BukStorageSize = New System.Windows.Forms.Label()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.LB_BackupDate = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LB_TotalSize = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.InfoMsg2 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.LB_BKdevDate = New System.Windows.Forms.Label()
        Me.btn_exec = New System.Windows.Forms.PictureBox()
        Me.btn_exec_m = New System.Windows.Forms.PictureBox()
        Me.btn_exec_e = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lb_Hostname = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(128, 508)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(332, 18)
        Me.Label7.TabIndex = 158
        Me.Label7.Text = "バックアップした後に登録されたデータは全て失われます。"
        '
        'TXB_RstLogFolder_Path
        '
        Me.TXB_RstLogFolder_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXB_RstLogFolder_Path.Location = New System.Drawing.Point(317, 356)
        Me.TXB_RstLogFolder_Path.Name = "TXB_RstLogFolder_Path"
        Me.TXB_RstLogFolder_Path.Size = New System.Drawing.Size(369, 30)
        Me.TXB_RstLogFolder_Path.TabIndex = 157
        '
        'TXB_RstEnvFolder_Path
        '
        Me.TXB_RstEnvFolder_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXB_RstEnvFolder_Path.Location = New System.Drawing.Point(317, 327)
        Me.TXB_RstEnvFolder_Path.Name = "TXB_RstEnvFolder_Path"
        Me.TXB_RstEnvFolder_Path.Size = New System.Drawing.Size(369, 30)
        Me.TXB_RstEnvFolder_Path.TabIndex = 156
        '
        'TXB_RstIniFolder_Path
        '
        Me.TXB_RstIniFolder_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXB_RstIniFolder_Path.Location = New System.Drawing.Point(317, 298)
        Me.TXB_RstIniFolder_Path.Name = "TXB_RstIniFolder_Path"
        Me.TXB_RstIniFolder_Path.Size = New System.Drawing.Size(369, 30)
        Me.TXB_RstIniFolder_Path.TabIndex = 155
        '
        'TXB_RstDBFolder_Path
        '
        Me.TXB_RstDBFolder_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXB_RstDBFolder_Path.Location = New System.Drawing.Point(317, 269)
        Me.TXB_RstDBFolder_Path.Name = "TXB_RstDBFolder_Path"
        Me.TXB_RstDBFolder_Path.Size = New System.Drawing.Size(369, 30)
        Me.TXB_RstDBFolder_Path.TabIndex = 154
        '
        'TXB_RstStorage_Path
        '
        Me.TXB_RstStorage_Path.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXB_RstStorage_Path.Location = New System.Drawing.Point(317, 240)
        Me.TXB_RstStorage_Path.Name = "TXB_RstStorage_Path"
        Me.TXB_RstStorage_Path.Size = New System.Drawing.Size(369, 30)
        Me.TXB_RstStorage_Path.TabIndex = 153
        '
        'BTN_Yes
        '
        Me.BTN_Yes.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.BTN_Yes.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BTN_Yes.ForeColor = System.Drawing.Color.White
        Me.BTN_Yes.Location = New System.Drawing.Point(479, 413)
        Me.BTN_Yes.Name = "BTN_Yes"
        Me.BTN_Yes.Size = New System.Drawing.Size(54, 26)
        Me.BTN_Yes.TabIndex = 152
        Me.BTN_Yes.Text = "はい"
        Me.BTN_Yes.UseVisualStyleBackColor = False
        '
        'BTN_No
        '
        Me.BTN_No.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.BTN_No.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BTN_No.ForeColor = System.Drawing.Color.White
        Me.BTN_No.Location = New System.Drawing.Point(553, 413)
        Me.BTN_No.Name = "BTN_No"
        Me.BTN_No.Size = New System.Drawing.Size(54, 26)
        Me.BTN_No.TabIndex = 151
        Me.BTN_No.Text = "いいえ"
        Me.BTN_No.UseVisualStyleBackColor = False
        '
        'LB_RstMsg1
        '
        Me.LB_RstMsg1.AutoSize = True
        Me.LB_RstMsg1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_RstMsg1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_RstMsg1.Location = New System.Drawing.Point(203, 417)
        Me.LB_RstMsg1.Name = "LB_RstMsg1"
        Me.LB_RstMsg1.Size = New System.Drawing.Size(97, 23)
        Me.LB_RstMsg1.TabIndex = 150
        Me.LB_RstMsg1.Text = "LB_RstMsg1"
        '
        'LB_BukLogFolderSize
        '
        Me.LB_BukLogFolderSize.AutoSize = True
        Me.LB_BukLogFolderSize.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BukLogFolderSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BukLogFolderSize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB_BukLogFolderSize.Location = New System.Drawing.Point(749, 360)
        Me.LB_BukLogFolderSize.Name = "LB_BukLogFolderSize"
        Me.LB_BukLogFolderSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB_BukLogFolderSize.Size = New System.Drawing.Size(46, 23)
        Me.LB_BukLogFolderSize.TabIndex = 149
        Me.LB_BukLogFolderSize.Text = "nnnn"
        Me.LB_BukLogFolderSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_BukEnvFolderSize
        '
        Me.LB_BukEnvFolderSize.AutoSize = True
        Me.LB_BukEnvFolderSize.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BukEnvFolderSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BukEnvFolderSize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB_BukEnvFolderSize.Location = New System.Drawing.Point(749, 331)
        Me.LB_BukEnvFolderSize.Name = "LB_BukEnvFolderSize"
        Me.LB_BukEnvFolderSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB_BukEnvFolderSize.Size = New System.Drawing.Size(46, 23)
        Me.LB_BukEnvFolderSize.TabIndex = 148
        Me.LB_BukEnvFolderSize.Text = "nnnn"
        Me.LB_BukEnvFolderSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Green
        Me.Label20.Location = New System.Drawing.Point(110, 214)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(74, 24)
        Me.Label20.TabIndex = 147
        Me.Label20.Text = "復元対象"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(708, 214)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 24)
        Me.Label18.TabIndex = 146
        Me.Label18.Text = "サイズ (MB)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(215, 360)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 23)
        Me.Label17.TabIndex = 145
        Me.Label17.Text = "ログフォルダ"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(185, 331)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(130, 23)
        Me.Label16.TabIndex = 144
        Me.Label16.Text = "項目定義フォルダ"
        '
        'CBX_BukDrives
        '
        Me.CBX_BukDrives.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CBX_BukDrives.FormattingEnabled = True
        Me.CBX_BukDrives.Location = New System.Drawing.Point(430, 97)
        Me.CBX_BukDrives.Name = "CBX_BukDrives"
        Me.CBX_BukDrives.Size = New System.Drawing.Size(48, 28)
        Me.CBX_BukDrives.TabIndex = 142
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(84, 99)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(340, 23)
        Me.Label12.TabIndex = 141
        Me.Label12.Text = "バックアップしたドライブ名を選択してください"
        '
        'BTN_OK
        '
        Me.BTN_OK.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.BTN_OK.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BTN_OK.ForeColor = System.Drawing.Color.White
        Me.BTN_OK.Location = New System.Drawing.Point(775, 62)
        Me.BTN_OK.Name = "BTN_OK"
        Me.BTN_OK.Size = New System.Drawing.Size(50, 26)
        Me.BTN_OK.TabIndex = 140
        Me.BTN_OK.Text = "ＯＫ"
        Me.BTN_OK.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(86, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(661, 23)
        Me.Label9.TabIndex = 139
        Me.Label9.Text = "バックアップ媒体（ドライブ）が装着されていることを確認後OKボタンをクリックしてください"
        '
        'TXB_BKFolder_Path
        '
        Me.TXB_BKFolder_Path.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TXB_BKFolder_Path.Location = New System.Drawing.Point(548, 97)
        Me.TXB_BKFolder_Path.Name = "TXB_BKFolder_Path"
        Me.TXB_BKFolder_Path.Size = New System.Drawing.Size(216, 27)
        Me.TXB_BKFolder_Path.TabIndex = 138
        '
        'BTN_BackupSelect
        '
        Me.BTN_BackupSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(61, Byte), Integer), CType(CType(118, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.BTN_BackupSelect.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.BTN_BackupSelect.ForeColor = System.Drawing.Color.White
        Me.BTN_BackupSelect.Location = New System.Drawing.Point(775, 97)
        Me.BTN_BackupSelect.Name = "BTN_BackupSelect"
        Me.BTN_BackupSelect.Size = New System.Drawing.Size(50, 26)
        Me.BTN_BackupSelect.TabIndex = 137
        Me.BTN_BackupSelect.Text = "選択"
        Me.BTN_BackupSelect.UseVisualStyleBackColor = False
        '
        'LB_Result
        '
        Me.LB_Result.AutoSize = True
        Me.LB_Result.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_Result.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_Result.Location = New System.Drawing.Point(627, 184)
        Me.LB_Result.Name = "LB_Result"
        Me.LB_Result.Size = New System.Drawing.Size(79, 15)
        Me.LB_Result.TabIndex = 136
        Me.LB_Result.Text = "LB_Result"
        '
        'LB_BukDocumentCount
        '
        Me.LB_BukDocumentCount.AutoSize = True
        Me.LB_BukDocumentCount.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BukDocumentCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BukDocumentCount.Location = New System.Drawing.Point(631, 215)
        Me.LB_BukDocumentCount.Name = "LB_BukDocumentCount"
        Me.LB_BukDocumentCount.Size = New System.Drawing.Size(46, 23)
        Me.LB_BukDocumentCount.TabIndex = 135
        Me.LB_BukDocumentCount.Text = "9999"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(670, 215)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(25, 23)
        Me.Label19.TabIndex = 134
        Me.Label19.Text = "個"
        '
        'LB_BukINIFolderSize
        '
        Me.LB_BukINIFolderSize.AutoSize = True
        Me.LB_BukINIFolderSize.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BukINIFolderSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BukINIFolderSize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB_BukINIFolderSize.Location = New System.Drawing.Point(749, 302)
        Me.LB_BukINIFolderSize.Name = "LB_BukINIFolderSize"
        Me.LB_BukINIFolderSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB_BukINIFolderSize.Size = New System.Drawing.Size(46, 23)
        Me.LB_BukINIFolderSize.TabIndex = 133
        Me.LB_BukINIFolderSize.Text = "nnnn"
        Me.LB_BukINIFolderSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_BukDBFileSize
        '
        Me.LB_BukDBFileSize.AutoSize = True
        Me.LB_BukDBFileSize.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BukDBFileSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BukDBFileSize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB_BukDBFileSize.Location = New System.Drawing.Point(749, 273)
        Me.LB_BukDBFileSize.Name = "LB_BukDBFileSize"
        Me.LB_BukDBFileSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB_BukDBFileSize.Size = New System.Drawing.Size(46, 23)
        Me.LB_BukDBFileSize.TabIndex = 132
        Me.LB_BukDBFileSize.Text = "nnnn"
        Me.LB_BukDBFileSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_BukStorageSize
        '
        Me.LB_BukStorageSize.AutoSize = True
        Me.LB_BukStorageSize.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BukStorageSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BukStorageSize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB_BukStorageSize.Location = New System.Drawing.Point(749, 244)
        Me.LB_BukStorageSize.Name = "LB_BukStorageSize"
        Me.LB_BukStorageSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB_BukStorageSize.Size = New System.Drawing.Size(46, 23)
        Me.LB_BukStorageSize.TabIndex = 131
        Me.LB_BukStorageSize.Text = "nnnn"
        Me.LB_BukStorageSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(132, 542)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(76, 23)
        Me.InfoMsg1.TabIndex = 130
        Me.InfoMsg1.Text = "InfoMsg1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(129, 565)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(500, 10)
        Me.ProgressBar1.TabIndex = 129
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(128, 490)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(236, 18)
        Me.Label14.TabIndex = 126
        Me.Label14.Text = "前回退避した媒体をセットしてください。"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(128, 472)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(356, 18)
        Me.Label13.TabIndex = 125
        Me.Label13.Text = "復元先に合計サイズ以上の空きがあることを確認してください。"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(185, 439)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(68, 23)
        Me.ErrMsg1.TabIndex = 124
        Me.ErrMsg1.Text = "ErrMsg1"
        '
        'LB_BackupDate
        '
        Me.LB_BackupDate.AutoSize = True
        Me.LB_BackupDate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BackupDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BackupDate.Location = New System.Drawing.Point(452, 162)
        Me.LB_BackupDate.Name = "LB_BackupDate"
        Me.LB_BackupDate.Size = New System.Drawing.Size(120, 15)
        Me.LB_BackupDate.TabIndex = 123
        Me.LB_BackupDate.Text = "LB_BackupDate"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(92, 180)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(355, 23)
        Me.Label15.TabIndex = 122
        Me.Label15.Text = "復元先に記録されている前回バックアップした日時"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Silver
        Me.PictureBox2.Location = New System.Drawing.Point(88, 205)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(740, 1)
        Me.PictureBox2.TabIndex = 121
        Me.PictureBox2.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Location = New System.Drawing.Point(809, 396)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label11.Size = New System.Drawing.Size(32, 23)
        Me.Label11.TabIndex = 120
        Me.Label11.Text = "MB"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_TotalSize
        '
        Me.LB_TotalSize.AutoSize = True
        Me.LB_TotalSize.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_TotalSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_TotalSize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB_TotalSize.Location = New System.Drawing.Point(747, 396)
        Me.LB_TotalSize.Name = "LB_TotalSize"
        Me.LB_TotalSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB_TotalSize.Size = New System.Drawing.Size(64, 23)
        Me.LB_TotalSize.TabIndex = 119
        Me.LB_TotalSize.Text = "nnnnnn"
        Me.LB_TotalSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(649, 396)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 16)
        Me.Label10.TabIndex = 118
        Me.Label10.Text = "合計サイズ"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Silver
        Me.PictureBox1.Location = New System.Drawing.Point(88, 392)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(740, 1)
        Me.PictureBox1.TabIndex = 117
        Me.PictureBox1.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(554, 215)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 23)
        Me.Label8.TabIndex = 116
        Me.Label8.Text = "文書数"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(237, 214)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 24)
        Me.Label6.TabIndex = 115
        Me.Label6.Text = "復元先"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(489, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 24)
        Me.Label4.TabIndex = 114
        Me.Label4.Text = "退避先"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(185, 302)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 23)
        Me.Label3.TabIndex = 113
        Me.Label3.Text = "動作環境フォルダ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(155, 273)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 23)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "データベースフォルダ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(185, 244)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 23)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "文書格納フォルダ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(396, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 41)
        Me.Label5.TabIndex = 110
        Me.Label5.Text = "復元"
        '
        'InfoMsg2
        '
        Me.InfoMsg2.AutoSize = True
        Me.InfoMsg2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.InfoMsg2.Location = New System.Drawing.Point(166, 125)
        Me.InfoMsg2.Name = "InfoMsg2"
        Me.InfoMsg2.Size = New System.Drawing.Size(78, 23)
        Me.InfoMsg2.TabIndex = 161
        Me.InfoMsg2.Text = "Infomsg2"
        '
        'LB_BKdevDate
        '
        Me.LB_BKdevDate.AutoSize = True
        Me.LB_BKdevDate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKdevDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKdevDate.Location = New System.Drawing.Point(452, 184)
        Me.LB_BKdevDate.Name = "LB_BKdevDate"
        Me.LB_BKdevDate.Size = New System.Drawing.Size(327, 15)
        Me.LB_BKdevDate.TabIndex = 159
        Me.LB_BKdevDate.Text = "バックアップしたドライブ名を指定すると表示されます"
        '
        'btn_exec
        '
        Me.btn_exec.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec.Image = CType(resources.GetObject("btn_exec.Image"), System.Drawing.Image)
        Me.btn_exec.Location = New System.Drawing.Point(671, 508)
        Me.btn_exec.Name = "btn_exec"
        Me.btn_exec.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec.TabIndex = 527
        Me.btn_exec.TabStop = False
        Me.btn_exec.Visible = False
        '
        'btn_exec_m
        '
        Me.btn_exec_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_m.Image = CType(resources.GetObject("btn_exec_m.Image"), System.Drawing.Image)
        Me.btn_exec_m.Location = New System.Drawing.Point(671, 508)
        Me.btn_exec_m.Name = "btn_exec_m"
        Me.btn_exec_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_m.TabIndex = 528
        Me.btn_exec_m.TabStop = False
        Me.btn_exec_m.Visible = False
        '
        'btn_exec_e
        '
        Me.btn_exec_e.BackColor = System.Drawing.Color.Transparent
        Me.btn_exec_e.Image = CType(resources.GetObject("btn_exec_e.Image"), System.Drawing.Image)
        Me.btn_exec_e.Location = New System.Drawing.Point(671, 508)
        Me.btn_exec_e.Name = "btn_exec_e"
        Me.btn_exec_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_exec_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_exec_e.TabIndex = 529
        Me.btn_exec_e.TabStop = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(850, 8)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 530
        Me.btn_Rtn.TabStop = False
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(850, 8)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 532
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(61, 158)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(385, 23)
        Me.Label21.TabIndex = 533
        Me.Label21.Text = "このＰＣに記録されている最後にバックアップした日時"
        '
        'lb_Hostname
        '
        Me.lb_Hostname.AutoSize = True
        Me.lb_Hostname.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_Hostname.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lb_Hostname.Location = New System.Drawing.Point(744, 161)
        Me.lb_Hostname.Name = "lb_Hostname"
        Me.lb_Hostname.Size = New System.Drawing.Size(97, 15)
        Me.lb_Hostname.TabIndex = 534
        Me.lb_Hostname.Text = "lb_Hostname"
        '
        'Frm_Restore
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(944, 621)
        Me.Controls.Add(Me.lb_Hostname)
        Me.Controls.Add(Me.btn_exec_m)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.btn_exec)
        Me.Controls.Add(Me.InfoMsg2)
        Me.Controls.Add(Me.LB_BKdevDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TXB_RstLogFolder_Path)
        Me.Controls.Add(Me.TXB_RstEnvFolder_Path)
        Me.Controls.Add(Me.TXB_RstIniFolder_Path)
        Me.Controls.Add(Me.TXB_RstDBFolder_Path)
        Me.Controls.Add(Me.TXB_RstStorage_Path)
        Me.Controls.Add(Me.BTN_Yes)
        Me.Controls.Add(Me.BTN_No)
        Me.Controls.Add(Me.LB_RstMsg1)
        Me.Controls.Add(Me.LB_BukLogFolderSize)
        Me.Controls.Add(Me.LB_BukEnvFolderSize)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.CBX_BukDrives)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.BTN_OK)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TXB_BKFolder_Path)
        Me.Controls.Add(Me.BTN_BackupSelect)
        Me.Controls.Add(Me.LB_Result)
        Me.Controls.Add(Me.LB_BukDocumentCount)
        Me.Controls.Add(Me.LB_BukINIFolderSize)
        Me.Controls.Add(Me.LB_BukDBFileSize)
        Me.Controls.Add(Me.LB_BukStorageSize)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.LB_BackupDate)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LB_TotalSize)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btn_exec_e)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(100, 50)
        Me.Name = "Frm_Restore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "復元"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_exec_e, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As Label
    Friend WithEvents TXB_RstLogFolder_Path As TextBox
    Friend WithEvents TXB_RstEnvFolder_Path As TextBox
    Friend WithEvents TXB_RstIniFolder_Path As TextBox
    Friend WithEvents TXB_RstDBFolder_Path As TextBox
    Friend WithEvents TXB_RstStorage_Path As TextBox
    Friend WithEvents BTN_Yes As Button
    Friend WithEvents BTN_No As Button
    Friend WithEvents LB_RstMsg1 As Label
    Friend WithEvents LB_BukLogFolderSize As Label
    Friend WithEvents LB_BukEnvFolderSize As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents CBX_BukDrives As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents BTN_OK As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents TXB_BKFolder_Path As TextBox
    Friend WithEvents BTN_BackupSelect As Button
    Friend WithEvents LB_Result As Label
    Friend WithEvents LB_BukDocumentCount As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents LB_BukINIFolderSize As Label
    Friend WithEvents LB_BukDBFileSize As Label
    Friend WithEvents LB_BukStorageSize As Label
    Friend WithEvents InfoMsg1 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents ErrMsg1 As Label
    Friend WithEvents LB_BackupDate As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label11 As Label
    Friend WithEvents LB_TotalSize As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents InfoMsg2 As Label
    Friend WithEvents FolderBrowserDialog1 As FolderBrowserDialog
    Friend WithEvents LB_BKdevDate As Label
    Friend WithEvents btn_exec As PictureBox
    Friend WithEvents btn_exec_m As PictureBox
    Friend WithEvents btn_exec_e As PictureBox
    Friend WithEvents btn_Rtn As PictureBox
    Friend WithEvents btn_Rtn_m As PictureBox
    Friend WithEvents Label21 As Label
    Friend WithEvents lb_Hostname As Label
End Class
