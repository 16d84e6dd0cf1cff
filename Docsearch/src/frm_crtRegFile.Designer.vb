Partial Class Frm_crtRegFile
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_crtRegFile))
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_RegSaveFile = New System.Windows.Forms.Button()
        Me.txb_RegSaveFile = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txb_RegDocFolder = New System.Windows.Forms.TextBox()
        Me.btn_RegDocFolder = New System.Windows.Forms.Button()
        Me.lbx_RegFileName = New System.Windows.Forms.ListBox()
        Me.cbx_DocKind = New System.Windows.Forms.ComboBox()
        Me.LB_IndexText = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.btn_PutRegSaveFile = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lb_lbx_RegFileName_Count = New System.Windows.Forms.Label()
        Me.cbx_FileOpen = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LB_DBFname = New System.Windows.Forms.Label()
        Me.lb_DocKindMsg = New System.Windows.Forms.Label()
        Me.Errmsg1 = New System.Windows.Forms.Label()
        Me.Infomsg1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn_fileAppend = New System.Windows.Forms.Button()
        Me.btn_DocReg = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lb_RegDocFilePath = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbt_DocReg = New System.Windows.Forms.RadioButton()
        Me.rbt_FileReg = New System.Windows.Forms.RadioButton()
        Me.lb_RegSelect = New System.Windows.Forms.Label()
        Me.btn_fileDelete = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbx_filepaths = New System.Windows.Forms.ListBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btn_PutRegSaveFile_m = New System.Windows.Forms.Button()
        Me.btn_DocReg_m = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lb_RegSaveFile_Count = New System.Windows.Forms.Label()
        Me.btn_Update = New System.Windows.Forms.Button()
        Me.grp_ScanDoc = New System.Windows.Forms.GroupBox()
        Me.btn_Clear_m = New System.Windows.Forms.PictureBox()
        Me.btn_Clear = New System.Windows.Forms.PictureBox()
        Me.txb_Item8S = New System.Windows.Forms.TextBox()
        Me.txb_Item7S = New System.Windows.Forms.TextBox()
        Me.txb_Item6S = New System.Windows.Forms.TextBox()
        Me.txb_Item5S = New System.Windows.Forms.TextBox()
        Me.txb_Item4S = New System.Windows.Forms.TextBox()
        Me.txb_Item3S = New System.Windows.Forms.TextBox()
        Me.txb_Item2S = New System.Windows.Forms.TextBox()
        Me.txb_Item1S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem1 = New System.Windows.Forms.DateTimePicker()
        Me.dtp_KeyItem8 = New System.Windows.Forms.DateTimePicker()
        Me.lb_KeyItem8 = New System.Windows.Forms.TextBox()
        Me.txb_KeyItem8 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem7 = New System.Windows.Forms.DateTimePicker()
        Me.lb_KeyItem4 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem6 = New System.Windows.Forms.DateTimePicker()
        Me.txb_KeyItem7 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem7 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem5 = New System.Windows.Forms.DateTimePicker()
        Me.Cbx_KeyItem8 = New System.Windows.Forms.ComboBox()
        Me.txb_KeyItem6 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem4 = New System.Windows.Forms.DateTimePicker()
        Me.lb_KeyItem6 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem3 = New System.Windows.Forms.DateTimePicker()
        Me.txb_KeyItem5 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem3 = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem2 = New System.Windows.Forms.DateTimePicker()
        Me.lb_KeyItem5 = New System.Windows.Forms.TextBox()
        Me.txb_KeyItem4 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem1 = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem2 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem7 = New System.Windows.Forms.ComboBox()
        Me.txb_KeyItem3 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem6 = New System.Windows.Forms.ComboBox()
        Me.cbx_KeyItem5 = New System.Windows.Forms.ComboBox()
        Me.cbx_KeyItem4 = New System.Windows.Forms.ComboBox()
        Me.txb_KeyItem2 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem3 = New System.Windows.Forms.ComboBox()
        Me.cbx_KeyItem2 = New System.Windows.Forms.ComboBox()
        Me.txb_KeyItem1 = New System.Windows.Forms.TextBox()
        Me.cbx_KeyItem1 = New System.Windows.Forms.ComboBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.grp_ScanDoc.SuspendLayout()
        CType(Me.btn_Clear_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Clear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(124, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(207, 41)
        Me.Label11.TabIndex = 204
        Me.Label11.Text = "既存文書の登録"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(114, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(175, 23)
        Me.Label3.TabIndex = 551
        Me.Label3.Text = "文書一括登録用ファイル"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(755, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(217, 17)
        Me.Label1.TabIndex = 550
        Me.Label1.Text = "作成する一括登録用ファイルを指定します"
        '
        'btn_RegSaveFile
        '
        Me.btn_RegSaveFile.Enabled = False
        Me.btn_RegSaveFile.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_RegSaveFile.Location = New System.Drawing.Point(707, 84)
        Me.btn_RegSaveFile.Name = "btn_RegSaveFile"
        Me.btn_RegSaveFile.Size = New System.Drawing.Size(42, 23)
        Me.btn_RegSaveFile.TabIndex = 549
        Me.btn_RegSaveFile.Text = "参照"
        Me.btn_RegSaveFile.UseVisualStyleBackColor = True
        '
        'txb_RegSaveFile
        '
        Me.txb_RegSaveFile.Enabled = False
        Me.txb_RegSaveFile.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_RegSaveFile.Location = New System.Drawing.Point(291, 82)
        Me.txb_RegSaveFile.Name = "txb_RegSaveFile"
        Me.txb_RegSaveFile.Size = New System.Drawing.Size(413, 27)
        Me.txb_RegSaveFile.TabIndex = 548
        Me.txb_RegSaveFile.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(69, 114)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(220, 23)
        Me.Label2.TabIndex = 552
        Me.Label2.Text = "文書が格納されているフォルダ"
        '
        'txb_RegDocFolder
        '
        Me.txb_RegDocFolder.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_RegDocFolder.Location = New System.Drawing.Point(291, 112)
        Me.txb_RegDocFolder.Name = "txb_RegDocFolder"
        Me.txb_RegDocFolder.Size = New System.Drawing.Size(413, 27)
        Me.txb_RegDocFolder.TabIndex = 553
        Me.txb_RegDocFolder.TabStop = False
        '
        'btn_RegDocFolder
        '
        Me.btn_RegDocFolder.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_RegDocFolder.Location = New System.Drawing.Point(707, 113)
        Me.btn_RegDocFolder.Name = "btn_RegDocFolder"
        Me.btn_RegDocFolder.Size = New System.Drawing.Size(42, 23)
        Me.btn_RegDocFolder.TabIndex = 554
        Me.btn_RegDocFolder.Text = "参照"
        Me.btn_RegDocFolder.UseVisualStyleBackColor = True
        '
        'lbx_RegFileName
        '
        Me.lbx_RegFileName.FormattingEnabled = True
        Me.lbx_RegFileName.HorizontalScrollbar = True
        Me.lbx_RegFileName.ItemHeight = 20
        Me.lbx_RegFileName.Location = New System.Drawing.Point(10, 161)
        Me.lbx_RegFileName.Name = "lbx_RegFileName"
        Me.lbx_RegFileName.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lbx_RegFileName.Size = New System.Drawing.Size(246, 524)
        Me.lbx_RegFileName.TabIndex = 555
        '
        'cbx_DocKind
        '
        Me.cbx_DocKind.BackColor = System.Drawing.Color.Azure
        Me.cbx_DocKind.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_DocKind.FormattingEnabled = True
        Me.cbx_DocKind.Location = New System.Drawing.Point(349, 165)
        Me.cbx_DocKind.Name = "cbx_DocKind"
        Me.cbx_DocKind.Size = New System.Drawing.Size(145, 28)
        Me.cbx_DocKind.TabIndex = 614
        '
        'LB_IndexText
        '
        Me.LB_IndexText.AutoSize = True
        Me.LB_IndexText.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_IndexText.Location = New System.Drawing.Point(262, 168)
        Me.LB_IndexText.Name = "LB_IndexText"
        Me.LB_IndexText.Size = New System.Drawing.Size(85, 23)
        Me.LB_IndexText.TabIndex = 615
        Me.LB_IndexText.Text = "文書の種類"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.SlateGray
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column1})
        Me.DataGridView1.Location = New System.Drawing.Point(729, 168)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 21
        Me.DataGridView1.Size = New System.Drawing.Size(523, 516)
        Me.DataGridView1.TabIndex = 616
        '
        'Column7
        '
        Me.Column7.HeaderText = "文書の種類"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.HeaderText = "ｷｰﾜｰﾄﾞ1"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.HeaderText = "ｷｰﾜｰﾄﾞ2"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.HeaderText = "ｷｰﾜｰﾄﾞ3"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.HeaderText = "ｷｰﾜｰﾄﾞ4"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'Column12
        '
        Me.Column12.HeaderText = "ｷｰﾜｰﾄﾞ5"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column13
        '
        Me.Column13.HeaderText = "ｷｰﾜｰﾄﾞ6"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        '
        'Column14
        '
        Me.Column14.HeaderText = "ｷｰﾜｰﾄﾞ7"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        '
        'Column15
        '
        Me.Column15.HeaderText = "ｷｰﾜｰﾄﾞ8"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        '
        'Column1
        '
        Me.Column1.HeaderText = "文書の格納パス"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 600
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1170, 8)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 620
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(1170, 8)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 619
        Me.btn_Rtn.TabStop = False
        '
        'btn_PutRegSaveFile
        '
        Me.btn_PutRegSaveFile.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.btn_PutRegSaveFile.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_PutRegSaveFile.ForeColor = System.Drawing.Color.White
        Me.btn_PutRegSaveFile.Location = New System.Drawing.Point(610, 620)
        Me.btn_PutRegSaveFile.Name = "btn_PutRegSaveFile"
        Me.btn_PutRegSaveFile.Size = New System.Drawing.Size(94, 45)
        Me.btn_PutRegSaveFile.TabIndex = 621
        Me.btn_PutRegSaveFile.Text = "出力"
        Me.btn_PutRegSaveFile.UseVisualStyleBackColor = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "|*.csv"
        '
        'lb_lbx_RegFileName_Count
        '
        Me.lb_lbx_RegFileName_Count.AutoSize = True
        Me.lb_lbx_RegFileName_Count.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_lbx_RegFileName_Count.Location = New System.Drawing.Point(12, 143)
        Me.lb_lbx_RegFileName_Count.Name = "lb_lbx_RegFileName_Count"
        Me.lb_lbx_RegFileName_Count.Size = New System.Drawing.Size(167, 18)
        Me.lb_lbx_RegFileName_Count.TabIndex = 622
        Me.lb_lbx_RegFileName_Count.Text = "lb_lbx_RegFileName_Count"
        '
        'cbx_FileOpen
        '
        Me.cbx_FileOpen.AutoSize = True
        Me.cbx_FileOpen.Location = New System.Drawing.Point(266, 492)
        Me.cbx_FileOpen.Name = "cbx_FileOpen"
        Me.cbx_FileOpen.Size = New System.Drawing.Size(171, 24)
        Me.cbx_FileOpen.TabIndex = 623
        Me.cbx_FileOpen.Text = "選択時にファイルを開く"
        Me.cbx_FileOpen.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(40, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 17)
        Me.Label12.TabIndex = 625
        Me.Label12.Text = "検索用DB"
        Me.Label12.Visible = False
        '
        'LB_DBFname
        '
        Me.LB_DBFname.AutoSize = True
        Me.LB_DBFname.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_DBFname.ForeColor = System.Drawing.Color.Navy
        Me.LB_DBFname.Location = New System.Drawing.Point(102, 62)
        Me.LB_DBFname.Name = "LB_DBFname"
        Me.LB_DBFname.Size = New System.Drawing.Size(79, 17)
        Me.LB_DBFname.TabIndex = 624
        Me.LB_DBFname.Text = "LB_DBFname"
        Me.LB_DBFname.Visible = False
        '
        'lb_DocKindMsg
        '
        Me.lb_DocKindMsg.AutoSize = True
        Me.lb_DocKindMsg.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocKindMsg.ForeColor = System.Drawing.Color.Navy
        Me.lb_DocKindMsg.Location = New System.Drawing.Point(260, 478)
        Me.lb_DocKindMsg.Name = "lb_DocKindMsg"
        Me.lb_DocKindMsg.Size = New System.Drawing.Size(291, 17)
        Me.lb_DocKindMsg.TabIndex = 626
        Me.lb_DocKindMsg.Text = "C:\fenvibex\docsearch\env\見積書\項目定義_見積書.csv"
        '
        'Errmsg1
        '
        Me.Errmsg1.AutoSize = True
        Me.Errmsg1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Errmsg1.ForeColor = System.Drawing.Color.Red
        Me.Errmsg1.Location = New System.Drawing.Point(287, 668)
        Me.Errmsg1.Name = "Errmsg1"
        Me.Errmsg1.Size = New System.Drawing.Size(400, 23)
        Me.Errmsg1.TabIndex = 628
        Me.Errmsg1.Text = "作成する登録用キーワードファイルが指定されていません"
        '
        'Infomsg1
        '
        Me.Infomsg1.AutoSize = True
        Me.Infomsg1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Infomsg1.ForeColor = System.Drawing.Color.Navy
        Me.Infomsg1.Location = New System.Drawing.Point(262, 601)
        Me.Infomsg1.Name = "Infomsg1"
        Me.Infomsg1.Size = New System.Drawing.Size(76, 23)
        Me.Infomsg1.TabIndex = 627
        Me.Infomsg1.Text = "InfoMsg1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(321, 540)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(397, 20)
        Me.Label4.TabIndex = 629
        Me.Label4.Text = "--------------------------------------------------------------->"
        '
        'btn_fileAppend
        '
        Me.btn_fileAppend.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_fileAppend.Location = New System.Drawing.Point(264, 538)
        Me.btn_fileAppend.Name = "btn_fileAppend"
        Me.btn_fileAppend.Size = New System.Drawing.Size(53, 25)
        Me.btn_fileAppend.TabIndex = 630
        Me.btn_fileAppend.Text = "追加"
        Me.btn_fileAppend.UseVisualStyleBackColor = True
        '
        'btn_DocReg
        '
        Me.btn_DocReg.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.btn_DocReg.Enabled = False
        Me.btn_DocReg.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_DocReg.ForeColor = System.Drawing.Color.White
        Me.btn_DocReg.Location = New System.Drawing.Point(291, 620)
        Me.btn_DocReg.Name = "btn_DocReg"
        Me.btn_DocReg.Size = New System.Drawing.Size(94, 45)
        Me.btn_DocReg.TabIndex = 631
        Me.btn_DocReg.Text = "登録"
        Me.btn_DocReg.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(755, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(294, 17)
        Me.Label5.TabIndex = 632
        Me.Label5.Text = "登録対象のデータが格納されているフォルダを指定します"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(596, 148)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 17)
        Me.Label6.TabIndex = 634
        Me.Label6.Text = "登録文書"
        '
        'lb_RegDocFilePath
        '
        Me.lb_RegDocFilePath.AutoSize = True
        Me.lb_RegDocFilePath.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_RegDocFilePath.ForeColor = System.Drawing.Color.Navy
        Me.lb_RegDocFilePath.Location = New System.Drawing.Point(658, 148)
        Me.lb_RegDocFilePath.Name = "lb_RegDocFilePath"
        Me.lb_RegDocFilePath.Size = New System.Drawing.Size(109, 17)
        Me.lb_RegDocFilePath.TabIndex = 633
        Me.lb_RegDocFilePath.Text = "lb_RegDocFilePath"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(346, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(294, 17)
        Me.Label7.TabIndex = 635
        Me.Label7.Text = "既存文書をキーワードで検索できるようＤＢに登録します"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightSlateGray
        Me.GroupBox1.Controls.Add(Me.rbt_DocReg)
        Me.GroupBox1.Controls.Add(Me.rbt_FileReg)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(831, 24)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(291, 45)
        Me.GroupBox1.TabIndex = 636
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "登録方法"
        '
        'rbt_DocReg
        '
        Me.rbt_DocReg.AutoSize = True
        Me.rbt_DocReg.Location = New System.Drawing.Point(146, 18)
        Me.rbt_DocReg.Name = "rbt_DocReg"
        Me.rbt_DocReg.Size = New System.Drawing.Size(118, 24)
        Me.rbt_DocReg.TabIndex = 1
        Me.rbt_DocReg.TabStop = True
        Me.rbt_DocReg.Text = "文書単位で登録"
        Me.rbt_DocReg.UseVisualStyleBackColor = True
        '
        'rbt_FileReg
        '
        Me.rbt_FileReg.AutoSize = True
        Me.rbt_FileReg.Location = New System.Drawing.Point(18, 18)
        Me.rbt_FileReg.Name = "rbt_FileReg"
        Me.rbt_FileReg.Size = New System.Drawing.Size(79, 24)
        Me.rbt_FileReg.TabIndex = 0
        Me.rbt_FileReg.TabStop = True
        Me.rbt_FileReg.Text = "一括登録"
        Me.rbt_FileReg.UseVisualStyleBackColor = True
        '
        'lb_RegSelect
        '
        Me.lb_RegSelect.AutoSize = True
        Me.lb_RegSelect.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_RegSelect.ForeColor = System.Drawing.Color.Navy
        Me.lb_RegSelect.Location = New System.Drawing.Point(901, 69)
        Me.lb_RegSelect.Name = "lb_RegSelect"
        Me.lb_RegSelect.Size = New System.Drawing.Size(178, 20)
        Me.lb_RegSelect.TabIndex = 637
        Me.lb_RegSelect.Text = "登録方法を選択してください"
        '
        'btn_fileDelete
        '
        Me.btn_fileDelete.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_fileDelete.Location = New System.Drawing.Point(663, 561)
        Me.btn_fileDelete.Name = "btn_fileDelete"
        Me.btn_fileDelete.Size = New System.Drawing.Size(53, 25)
        Me.btn_fileDelete.TabIndex = 639
        Me.btn_fileDelete.Text = "除外"
        Me.btn_fileDelete.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(257, 563)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(409, 20)
        Me.Label8.TabIndex = 638
        Me.Label8.Text = "<-----------------------------------------------------------------"
        '
        'lbx_filepaths
        '
        Me.lbx_filepaths.FormattingEnabled = True
        Me.lbx_filepaths.HorizontalScrollbar = True
        Me.lbx_filepaths.ItemHeight = 20
        Me.lbx_filepaths.Location = New System.Drawing.Point(730, 200)
        Me.lbx_filepaths.Name = "lbx_filepaths"
        Me.lbx_filepaths.Size = New System.Drawing.Size(520, 464)
        Me.lbx_filepaths.TabIndex = 640
        Me.lbx_filepaths.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btn_PutRegSaveFile_m
        '
        Me.btn_PutRegSaveFile_m.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btn_PutRegSaveFile_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_PutRegSaveFile_m.ForeColor = System.Drawing.Color.White
        Me.btn_PutRegSaveFile_m.Location = New System.Drawing.Point(610, 620)
        Me.btn_PutRegSaveFile_m.Name = "btn_PutRegSaveFile_m"
        Me.btn_PutRegSaveFile_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_PutRegSaveFile_m.TabIndex = 641
        Me.btn_PutRegSaveFile_m.Text = "出力"
        Me.btn_PutRegSaveFile_m.UseVisualStyleBackColor = False
        Me.btn_PutRegSaveFile_m.Visible = False
        '
        'btn_DocReg_m
        '
        Me.btn_DocReg_m.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.btn_DocReg_m.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_DocReg_m.ForeColor = System.Drawing.Color.White
        Me.btn_DocReg_m.Location = New System.Drawing.Point(291, 620)
        Me.btn_DocReg_m.Name = "btn_DocReg_m"
        Me.btn_DocReg_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_DocReg_m.TabIndex = 642
        Me.btn_DocReg_m.Text = "登録"
        Me.btn_DocReg_m.UseVisualStyleBackColor = False
        Me.btn_DocReg_m.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(291, 588)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(275, 10)
        Me.ProgressBar1.TabIndex = 643
        Me.ProgressBar1.Visible = False
        '
        'lb_RegSaveFile_Count
        '
        Me.lb_RegSaveFile_Count.AutoSize = True
        Me.lb_RegSaveFile_Count.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_RegSaveFile_Count.Location = New System.Drawing.Point(978, 87)
        Me.lb_RegSaveFile_Count.Name = "lb_RegSaveFile_Count"
        Me.lb_RegSaveFile_Count.Size = New System.Drawing.Size(128, 17)
        Me.lb_RegSaveFile_Count.TabIndex = 644
        Me.lb_RegSaveFile_Count.Text = "lb_RegSaveFile_Count"
        '
        'btn_Update
        '
        Me.btn_Update.Enabled = False
        Me.btn_Update.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Update.Location = New System.Drawing.Point(6, 241)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(90, 25)
        Me.btn_Update.TabIndex = 641
        Me.btn_Update.Text = "一覧に反映"
        Me.btn_Update.UseVisualStyleBackColor = True
        '
        'grp_ScanDoc
        '
        Me.grp_ScanDoc.BackColor = System.Drawing.Color.PowderBlue
        Me.grp_ScanDoc.Controls.Add(Me.btn_Clear_m)
        Me.grp_ScanDoc.Controls.Add(Me.btn_Update)
        Me.grp_ScanDoc.Controls.Add(Me.btn_Clear)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item8S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item7S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item6S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item5S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item4S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item3S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item2S)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item1S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem1)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.Cbx_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem1)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem1)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem1)
        Me.grp_ScanDoc.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp_ScanDoc.Location = New System.Drawing.Point(262, 199)
        Me.grp_ScanDoc.Name = "grp_ScanDoc"
        Me.grp_ScanDoc.Size = New System.Drawing.Size(461, 270)
        Me.grp_ScanDoc.TabIndex = 645
        Me.grp_ScanDoc.TabStop = False
        Me.grp_ScanDoc.Text = "検索用キーワード"
        '
        'btn_Clear_m
        '
        Me.btn_Clear_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Clear_m.Image = CType(resources.GetObject("btn_Clear_m.Image"), System.Drawing.Image)
        Me.btn_Clear_m.Location = New System.Drawing.Point(354, 238)
        Me.btn_Clear_m.Name = "btn_Clear_m"
        Me.btn_Clear_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Clear_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Clear_m.TabIndex = 575
        Me.btn_Clear_m.TabStop = False
        Me.btn_Clear_m.Visible = False
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.Transparent
        Me.btn_Clear.Image = CType(resources.GetObject("btn_Clear.Image"), System.Drawing.Image)
        Me.btn_Clear.Location = New System.Drawing.Point(354, 238)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(82, 26)
        Me.btn_Clear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Clear.TabIndex = 576
        Me.btn_Clear.TabStop = False
        '
        'txb_Item8S
        '
        Me.txb_Item8S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item8S.Location = New System.Drawing.Point(128, 209)
        Me.txb_Item8S.MaxLength = 10
        Me.txb_Item8S.Name = "txb_Item8S"
        Me.txb_Item8S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item8S.TabIndex = 8
        '
        'txb_Item7S
        '
        Me.txb_Item7S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item7S.Location = New System.Drawing.Point(128, 182)
        Me.txb_Item7S.MaxLength = 10
        Me.txb_Item7S.Name = "txb_Item7S"
        Me.txb_Item7S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item7S.TabIndex = 7
        '
        'txb_Item6S
        '
        Me.txb_Item6S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item6S.Location = New System.Drawing.Point(128, 155)
        Me.txb_Item6S.MaxLength = 10
        Me.txb_Item6S.Name = "txb_Item6S"
        Me.txb_Item6S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item6S.TabIndex = 6
        '
        'txb_Item5S
        '
        Me.txb_Item5S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item5S.Location = New System.Drawing.Point(128, 128)
        Me.txb_Item5S.MaxLength = 10
        Me.txb_Item5S.Name = "txb_Item5S"
        Me.txb_Item5S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item5S.TabIndex = 5
        '
        'txb_Item4S
        '
        Me.txb_Item4S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item4S.Location = New System.Drawing.Point(128, 101)
        Me.txb_Item4S.MaxLength = 10
        Me.txb_Item4S.Name = "txb_Item4S"
        Me.txb_Item4S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item4S.TabIndex = 4
        '
        'txb_Item3S
        '
        Me.txb_Item3S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item3S.Location = New System.Drawing.Point(128, 74)
        Me.txb_Item3S.MaxLength = 10
        Me.txb_Item3S.Name = "txb_Item3S"
        Me.txb_Item3S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item3S.TabIndex = 3
        '
        'txb_Item2S
        '
        Me.txb_Item2S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item2S.Location = New System.Drawing.Point(128, 47)
        Me.txb_Item2S.MaxLength = 10
        Me.txb_Item2S.Name = "txb_Item2S"
        Me.txb_Item2S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item2S.TabIndex = 2
        '
        'txb_Item1S
        '
        Me.txb_Item1S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item1S.Location = New System.Drawing.Point(128, 20)
        Me.txb_Item1S.MaxLength = 10
        Me.txb_Item1S.Name = "txb_Item1S"
        Me.txb_Item1S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item1S.TabIndex = 1
        '
        'dtp_KeyItem1
        '
        Me.dtp_KeyItem1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem1.Location = New System.Drawing.Point(128, 20)
        Me.dtp_KeyItem1.Name = "dtp_KeyItem1"
        Me.dtp_KeyItem1.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem1.TabIndex = 1
        Me.dtp_KeyItem1.TabStop = False
        '
        'dtp_KeyItem8
        '
        Me.dtp_KeyItem8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem8.Location = New System.Drawing.Point(128, 209)
        Me.dtp_KeyItem8.Name = "dtp_KeyItem8"
        Me.dtp_KeyItem8.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem8.TabIndex = 8
        Me.dtp_KeyItem8.TabStop = False
        '
        'lb_KeyItem8
        '
        Me.lb_KeyItem8.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem8.Location = New System.Drawing.Point(2, 212)
        Me.lb_KeyItem8.Name = "lb_KeyItem8"
        Me.lb_KeyItem8.ReadOnly = True
        Me.lb_KeyItem8.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem8.TabIndex = 574
        Me.lb_KeyItem8.TabStop = False
        Me.lb_KeyItem8.Text = "項目名８"
        Me.lb_KeyItem8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_KeyItem8
        '
        Me.txb_KeyItem8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem8.Location = New System.Drawing.Point(128, 209)
        Me.txb_KeyItem8.Name = "txb_KeyItem8"
        Me.txb_KeyItem8.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem8.TabIndex = 8
        '
        'dtp_KeyItem7
        '
        Me.dtp_KeyItem7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem7.Location = New System.Drawing.Point(128, 182)
        Me.dtp_KeyItem7.Name = "dtp_KeyItem7"
        Me.dtp_KeyItem7.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem7.TabIndex = 7
        Me.dtp_KeyItem7.TabStop = False
        '
        'lb_KeyItem4
        '
        Me.lb_KeyItem4.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem4.Location = New System.Drawing.Point(2, 104)
        Me.lb_KeyItem4.Name = "lb_KeyItem4"
        Me.lb_KeyItem4.ReadOnly = True
        Me.lb_KeyItem4.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem4.TabIndex = 570
        Me.lb_KeyItem4.TabStop = False
        Me.lb_KeyItem4.Text = "項目名４"
        Me.lb_KeyItem4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem6
        '
        Me.dtp_KeyItem6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem6.Location = New System.Drawing.Point(128, 155)
        Me.dtp_KeyItem6.Name = "dtp_KeyItem6"
        Me.dtp_KeyItem6.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem6.TabIndex = 6
        Me.dtp_KeyItem6.TabStop = False
        '
        'txb_KeyItem7
        '
        Me.txb_KeyItem7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem7.Location = New System.Drawing.Point(128, 182)
        Me.txb_KeyItem7.Name = "txb_KeyItem7"
        Me.txb_KeyItem7.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem7.TabIndex = 7
        '
        'lb_KeyItem7
        '
        Me.lb_KeyItem7.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem7.Location = New System.Drawing.Point(2, 185)
        Me.lb_KeyItem7.Name = "lb_KeyItem7"
        Me.lb_KeyItem7.ReadOnly = True
        Me.lb_KeyItem7.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem7.TabIndex = 573
        Me.lb_KeyItem7.TabStop = False
        Me.lb_KeyItem7.Text = "項目名７"
        Me.lb_KeyItem7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem5
        '
        Me.dtp_KeyItem5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem5.Location = New System.Drawing.Point(128, 128)
        Me.dtp_KeyItem5.Name = "dtp_KeyItem5"
        Me.dtp_KeyItem5.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem5.TabIndex = 5
        Me.dtp_KeyItem5.TabStop = False
        '
        'Cbx_KeyItem8
        '
        Me.Cbx_KeyItem8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cbx_KeyItem8.FormattingEnabled = True
        Me.Cbx_KeyItem8.Location = New System.Drawing.Point(128, 209)
        Me.Cbx_KeyItem8.Name = "Cbx_KeyItem8"
        Me.Cbx_KeyItem8.Size = New System.Drawing.Size(176, 28)
        Me.Cbx_KeyItem8.TabIndex = 8
        '
        'txb_KeyItem6
        '
        Me.txb_KeyItem6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem6.Location = New System.Drawing.Point(128, 155)
        Me.txb_KeyItem6.Name = "txb_KeyItem6"
        Me.txb_KeyItem6.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem6.TabIndex = 6
        '
        'dtp_KeyItem4
        '
        Me.dtp_KeyItem4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem4.Location = New System.Drawing.Point(128, 101)
        Me.dtp_KeyItem4.Name = "dtp_KeyItem4"
        Me.dtp_KeyItem4.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem4.TabIndex = 4
        Me.dtp_KeyItem4.TabStop = False
        '
        'lb_KeyItem6
        '
        Me.lb_KeyItem6.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem6.Location = New System.Drawing.Point(2, 158)
        Me.lb_KeyItem6.Name = "lb_KeyItem6"
        Me.lb_KeyItem6.ReadOnly = True
        Me.lb_KeyItem6.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem6.TabIndex = 572
        Me.lb_KeyItem6.TabStop = False
        Me.lb_KeyItem6.Text = "項目名６"
        Me.lb_KeyItem6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem3
        '
        Me.dtp_KeyItem3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem3.Location = New System.Drawing.Point(128, 74)
        Me.dtp_KeyItem3.Name = "dtp_KeyItem3"
        Me.dtp_KeyItem3.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem3.TabIndex = 3
        Me.dtp_KeyItem3.TabStop = False
        '
        'txb_KeyItem5
        '
        Me.txb_KeyItem5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem5.Location = New System.Drawing.Point(128, 128)
        Me.txb_KeyItem5.Name = "txb_KeyItem5"
        Me.txb_KeyItem5.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem5.TabIndex = 5
        '
        'lb_KeyItem3
        '
        Me.lb_KeyItem3.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem3.Location = New System.Drawing.Point(2, 77)
        Me.lb_KeyItem3.Name = "lb_KeyItem3"
        Me.lb_KeyItem3.ReadOnly = True
        Me.lb_KeyItem3.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem3.TabIndex = 569
        Me.lb_KeyItem3.TabStop = False
        Me.lb_KeyItem3.Text = "項目名３"
        Me.lb_KeyItem3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem2
        '
        Me.dtp_KeyItem2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem2.Location = New System.Drawing.Point(128, 47)
        Me.dtp_KeyItem2.Name = "dtp_KeyItem2"
        Me.dtp_KeyItem2.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem2.TabIndex = 2
        Me.dtp_KeyItem2.TabStop = False
        '
        'lb_KeyItem5
        '
        Me.lb_KeyItem5.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem5.Location = New System.Drawing.Point(2, 131)
        Me.lb_KeyItem5.Name = "lb_KeyItem5"
        Me.lb_KeyItem5.ReadOnly = True
        Me.lb_KeyItem5.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem5.TabIndex = 571
        Me.lb_KeyItem5.TabStop = False
        Me.lb_KeyItem5.Text = "項目名５"
        Me.lb_KeyItem5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_KeyItem4
        '
        Me.txb_KeyItem4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem4.Location = New System.Drawing.Point(128, 101)
        Me.txb_KeyItem4.Name = "txb_KeyItem4"
        Me.txb_KeyItem4.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem4.TabIndex = 4
        '
        'lb_KeyItem1
        '
        Me.lb_KeyItem1.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem1.Location = New System.Drawing.Point(2, 23)
        Me.lb_KeyItem1.Name = "lb_KeyItem1"
        Me.lb_KeyItem1.ReadOnly = True
        Me.lb_KeyItem1.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem1.TabIndex = 567
        Me.lb_KeyItem1.TabStop = False
        Me.lb_KeyItem1.Text = "項目名１"
        Me.lb_KeyItem1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb_KeyItem2
        '
        Me.lb_KeyItem2.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem2.Location = New System.Drawing.Point(2, 50)
        Me.lb_KeyItem2.Name = "lb_KeyItem2"
        Me.lb_KeyItem2.ReadOnly = True
        Me.lb_KeyItem2.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem2.TabIndex = 568
        Me.lb_KeyItem2.TabStop = False
        Me.lb_KeyItem2.Text = "項目名２"
        Me.lb_KeyItem2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbx_KeyItem7
        '
        Me.cbx_KeyItem7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem7.FormattingEnabled = True
        Me.cbx_KeyItem7.Location = New System.Drawing.Point(128, 182)
        Me.cbx_KeyItem7.Name = "cbx_KeyItem7"
        Me.cbx_KeyItem7.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem7.TabIndex = 7
        '
        'txb_KeyItem3
        '
        Me.txb_KeyItem3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem3.Location = New System.Drawing.Point(128, 74)
        Me.txb_KeyItem3.Name = "txb_KeyItem3"
        Me.txb_KeyItem3.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem3.TabIndex = 3
        '
        'cbx_KeyItem6
        '
        Me.cbx_KeyItem6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem6.FormattingEnabled = True
        Me.cbx_KeyItem6.Location = New System.Drawing.Point(128, 155)
        Me.cbx_KeyItem6.Name = "cbx_KeyItem6"
        Me.cbx_KeyItem6.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem6.TabIndex = 6
        '
        'cbx_KeyItem5
        '
        Me.cbx_KeyItem5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem5.FormattingEnabled = True
        Me.cbx_KeyItem5.Location = New System.Drawing.Point(128, 128)
        Me.cbx_KeyItem5.Name = "cbx_KeyItem5"
        Me.cbx_KeyItem5.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem5.TabIndex = 5
        '
        'cbx_KeyItem4
        '
        Me.cbx_KeyItem4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem4.FormattingEnabled = True
        Me.cbx_KeyItem4.Location = New System.Drawing.Point(128, 101)
        Me.cbx_KeyItem4.Name = "cbx_KeyItem4"
        Me.cbx_KeyItem4.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem4.TabIndex = 4
        '
        'txb_KeyItem2
        '
        Me.txb_KeyItem2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem2.Location = New System.Drawing.Point(128, 47)
        Me.txb_KeyItem2.Name = "txb_KeyItem2"
        Me.txb_KeyItem2.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem2.TabIndex = 2
        '
        'cbx_KeyItem3
        '
        Me.cbx_KeyItem3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem3.FormattingEnabled = True
        Me.cbx_KeyItem3.Location = New System.Drawing.Point(128, 74)
        Me.cbx_KeyItem3.Name = "cbx_KeyItem3"
        Me.cbx_KeyItem3.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem3.TabIndex = 3
        '
        'cbx_KeyItem2
        '
        Me.cbx_KeyItem2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem2.FormattingEnabled = True
        Me.cbx_KeyItem2.Location = New System.Drawing.Point(128, 47)
        Me.cbx_KeyItem2.Name = "cbx_KeyItem2"
        Me.cbx_KeyItem2.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem2.TabIndex = 2
        '
        'txb_KeyItem1
        '
        Me.txb_KeyItem1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem1.Location = New System.Drawing.Point(128, 20)
        Me.txb_KeyItem1.Name = "txb_KeyItem1"
        Me.txb_KeyItem1.Size = New System.Drawing.Size(150, 27)
        Me.txb_KeyItem1.TabIndex = 1
        '
        'cbx_KeyItem1
        '
        Me.cbx_KeyItem1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem1.FormattingEnabled = True
        Me.cbx_KeyItem1.Location = New System.Drawing.Point(128, 20)
        Me.cbx_KeyItem1.Name = "cbx_KeyItem1"
        Me.cbx_KeyItem1.Size = New System.Drawing.Size(176, 28)
        Me.cbx_KeyItem1.TabIndex = 1
        '
        'frm_crtRegFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 689)
        Me.Controls.Add(Me.grp_ScanDoc)
        Me.Controls.Add(Me.lb_RegSaveFile_Count)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.btn_DocReg_m)
        Me.Controls.Add(Me.btn_PutRegSaveFile_m)
        Me.Controls.Add(Me.lbx_filepaths)
        Me.Controls.Add(Me.btn_fileDelete)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lb_RegSelect)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lb_RegDocFilePath)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btn_DocReg)
        Me.Controls.Add(Me.btn_fileAppend)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Errmsg1)
        Me.Controls.Add(Me.lb_DocKindMsg)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LB_DBFname)
        Me.Controls.Add(Me.cbx_FileOpen)
        Me.Controls.Add(Me.lb_lbx_RegFileName_Count)
        Me.Controls.Add(Me.btn_PutRegSaveFile)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.cbx_DocKind)
        Me.Controls.Add(Me.LB_IndexText)
        Me.Controls.Add(Me.lbx_RegFileName)
        Me.Controls.Add(Me.btn_RegDocFolder)
        Me.Controls.Add(Me.txb_RegDocFolder)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_RegSaveFile)
        Me.Controls.Add(Me.txb_RegSaveFile)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Infomsg1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "frm_crtRegFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "既存文書からの登録"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grp_ScanDoc.ResumeLayout(False)
        Me.grp_ScanDoc.PerformLayout()
        CType(Me.btn_Clear_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Clear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
