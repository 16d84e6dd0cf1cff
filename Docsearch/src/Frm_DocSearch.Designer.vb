Partial Class Frm_DocSearch
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_DocSearch))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.btn_Spilit1_Close = New System.Windows.Forms.PictureBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.InfoMsg2 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.cbx_StorageName = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.cbx_SyokoName = New System.Windows.Forms.ComboBox
        Me.Button16 = New System.Windows.Forms.Button
        Me.cbx_CabinetName = New System.Windows.Forms.ComboBox
        Me.Button24 = New System.Windows.Forms.Button
        Me.cbx_FolderName = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txb_DocName = New System.Windows.Forms.TextBox
        Me.cbx_DocNameSearchMode = New System.Windows.Forms.ComboBox
        Me.LB_IndexText = New System.Windows.Forms.Label
        Me.cbx_DocKind = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lb_DocExtension = New System.Windows.Forms.Label
        Me.lB_Birthday = New System.Windows.Forms.Label
        Me.txb_DocRegDateS = New System.Windows.Forms.TextBox
        Me.dtp_DocRegDateS = New System.Windows.Forms.DateTimePicker
        Me.Label15 = New System.Windows.Forms.Label
        Me.txb_DocRegDateE = New System.Windows.Forms.TextBox
        Me.dtp_DocRegDateE = New System.Windows.Forms.DateTimePicker
        Me.grp_ScanDoc = New System.Windows.Forms.GroupBox
        Me.lb_KeyItem1 = New System.Windows.Forms.TextBox
        Me.cbx_KeyItem1 = New System.Windows.Forms.ComboBox
        Me.txb_KeyItem1 = New System.Windows.Forms.TextBox
        Me.txb_Item1S = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem1S = New System.Windows.Forms.DateTimePicker
        Me.lb_SE1 = New System.Windows.Forms.TextBox
        Me.txb_Item1E = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem1E = New System.Windows.Forms.DateTimePicker
        Me.lb_KeyItem2 = New System.Windows.Forms.TextBox
        Me.cbx_KeyItem2 = New System.Windows.Forms.ComboBox
        Me.txb_KeyItem2 = New System.Windows.Forms.TextBox
        Me.txb_Item2S = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem2S = New System.Windows.Forms.DateTimePicker
        Me.lb_SE2 = New System.Windows.Forms.TextBox
        Me.txb_Item2E = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem2E = New System.Windows.Forms.DateTimePicker
        Me.lb_KeyItem3 = New System.Windows.Forms.TextBox
        Me.cbx_KeyItem3 = New System.Windows.Forms.ComboBox
        Me.txb_KeyItem3 = New System.Windows.Forms.TextBox
        Me.txb_Item3S = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem3S = New System.Windows.Forms.DateTimePicker
        Me.lb_SE3 = New System.Windows.Forms.TextBox
        Me.txb_Item3E = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem3E = New System.Windows.Forms.DateTimePicker
        Me.lb_KeyItem4 = New System.Windows.Forms.TextBox
        Me.cbx_KeyItem4 = New System.Windows.Forms.ComboBox
        Me.txb_KeyItem4 = New System.Windows.Forms.TextBox
        Me.txb_Item4S = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem4S = New System.Windows.Forms.DateTimePicker
        Me.lb_SE4 = New System.Windows.Forms.TextBox
        Me.txb_Item4E = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem4E = New System.Windows.Forms.DateTimePicker
        Me.lb_KeyItem5 = New System.Windows.Forms.TextBox
        Me.cbx_KeyItem5 = New System.Windows.Forms.ComboBox
        Me.txb_KeyItem5 = New System.Windows.Forms.TextBox
        Me.txb_Item5S = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem5S = New System.Windows.Forms.DateTimePicker
        Me.lb_SE5 = New System.Windows.Forms.TextBox
        Me.txb_Item5E = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem5E = New System.Windows.Forms.DateTimePicker
        Me.lb_KeyItem6 = New System.Windows.Forms.TextBox
        Me.cbx_KeyItem6 = New System.Windows.Forms.ComboBox
        Me.txb_KeyItem6 = New System.Windows.Forms.TextBox
        Me.txb_Item6S = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem6S = New System.Windows.Forms.DateTimePicker
        Me.lb_SE6 = New System.Windows.Forms.TextBox
        Me.txb_Item6E = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem6E = New System.Windows.Forms.DateTimePicker
        Me.lb_KeyItem7 = New System.Windows.Forms.TextBox
        Me.cbx_KeyItem7 = New System.Windows.Forms.ComboBox
        Me.txb_KeyItem7 = New System.Windows.Forms.TextBox
        Me.txb_Item7S = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem7S = New System.Windows.Forms.DateTimePicker
        Me.lb_SE7 = New System.Windows.Forms.TextBox
        Me.txb_Item7E = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem7E = New System.Windows.Forms.DateTimePicker
        Me.lb_KeyItem8 = New System.Windows.Forms.TextBox
        Me.Cbx_KeyItem8 = New System.Windows.Forms.ComboBox
        Me.txb_KeyItem8 = New System.Windows.Forms.TextBox
        Me.txb_Item8S = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem8S = New System.Windows.Forms.DateTimePicker
        Me.lb_SE8 = New System.Windows.Forms.TextBox
        Me.txb_Item8E = New System.Windows.Forms.TextBox
        Me.dtp_KeyItem8E = New System.Windows.Forms.DateTimePicker
        Me.CHK_AND = New System.Windows.Forms.CheckBox
        Me.btn_Clear_m = New System.Windows.Forms.PictureBox
        Me.btn_Clear = New System.Windows.Forms.PictureBox
        Me.btn_Search_m = New System.Windows.Forms.PictureBox
        Me.btn_Search = New System.Windows.Forms.PictureBox
        Me.btn_Search_e = New System.Windows.Forms.PictureBox
        Me.ErrMsg1 = New System.Windows.Forms.Label
        Me.btn_Spilit1_Open = New System.Windows.Forms.PictureBox
        Me.lb_FindRecCnt = New System.Windows.Forms.Label
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox
        Me.btn_Rtn = New System.Windows.Forms.PictureBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Label2 = New System.Windows.Forms.Label
        Me.lb_TimeStamp = New System.Windows.Forms.Label
        Me.lb_RegUser = New System.Windows.Forms.Label
        Me.btn_BindOpen_m = New System.Windows.Forms.PictureBox
        Me.btn_BindOpen = New System.Windows.Forms.PictureBox
        Me.btn_BindOpen_e = New System.Windows.Forms.PictureBox
        Me.chk_Continu = New System.Windows.Forms.CheckBox
        Me.btn_delete_m = New System.Windows.Forms.PictureBox
        Me.btn_delete = New System.Windows.Forms.PictureBox
        Me.btn_delete_e = New System.Windows.Forms.PictureBox
        Me.btn_UPdate_m = New System.Windows.Forms.PictureBox
        Me.btn_UPdate = New System.Windows.Forms.PictureBox
        Me.btn_UPdate_e = New System.Windows.Forms.PictureBox
        Me.btn_move_m = New System.Windows.Forms.PictureBox
        Me.btn_move = New System.Windows.Forms.PictureBox
        Me.btn_move_e = New System.Windows.Forms.PictureBox
        Me.btn_Savefile_m = New System.Windows.Forms.Button
        Me.btn_Savefile = New System.Windows.Forms.Button
        Me.btn_Sort = New System.Windows.Forms.Button
        Me.btn_DocOpen = New System.Windows.Forms.Button
        Me.InfoMsg1 = New System.Windows.Forms.Label
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colum6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colum7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colum8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.SplitContainer1.SuspendLayout()
        Me.grp_ScanDoc.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_Spilit1_Close)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.InfoMsg2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_StorageName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_SyokoName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button16)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_CabinetName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Button24)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_FolderName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txb_DocName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_DocNameSearchMode)
        Me.SplitContainer1.Panel1.Controls.Add(Me.LB_IndexText)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cbx_DocKind)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lb_DocExtension)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lB_Birthday)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txb_DocRegDateS)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtp_DocRegDateS)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txb_DocRegDateE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dtp_DocRegDateE)
        Me.SplitContainer1.Panel1.Controls.Add(Me.grp_ScanDoc)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_Search_m)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_Search)
        Me.SplitContainer1.Panel1.Controls.Add(Me.btn_Search_e)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ErrMsg1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_Spilit1_Open)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lb_FindRecCnt)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_Rtn_m)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_Rtn)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lb_TimeStamp)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lb_RegUser)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_BindOpen_m)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_BindOpen)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_BindOpen_e)
        Me.SplitContainer1.Panel2.Controls.Add(Me.chk_Continu)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_delete_m)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_delete)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_delete_e)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_UPdate_m)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_UPdate)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_UPdate_e)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_move_m)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_move)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_move_e)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_Savefile_m)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_Savefile)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_Sort)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btn_DocOpen)
        Me.SplitContainer1.Panel2.Controls.Add(Me.InfoMsg1)
        Me.SplitContainer1.Panel1MinSize = 0
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Size = New System.Drawing.Size(1264, 689)
        Me.SplitContainer1.SplitterDistance = 467
        'btn_Spilit1_Close
        Me.btn_Spilit1_Close.Location = New System.Drawing.Point(3, 13)
        Me.btn_Spilit1_Close.Name = "btn_Spilit1_Close"
        Me.btn_Spilit1_Close.Size = New System.Drawing.Size(16, 16)
        Me.btn_Spilit1_Close.Image = CType(resources.GetObject("btn_Spilit1_Close.Image"), System.Drawing.Image)
        Me.btn_Spilit1_Close.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        'Label6
        Me.Label6.Location = New System.Drawing.Point(92, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Text = "文書検索"
        'InfoMsg2
        Me.InfoMsg2.Location = New System.Drawing.Point(31, 104)
        Me.InfoMsg2.Name = "InfoMsg2"
        Me.InfoMsg2.AutoSize = True
        Me.InfoMsg2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg2.ForeColor = System.Drawing.Color.Navy
        'Button2
        Me.Button2.Location = New System.Drawing.Point(31, 124)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(180, 28)
        Me.Button2.BackColor = System.Drawing.Color.SlateGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.TabStop = False
        Me.Button2.Text = "ストレージ"
        'cbx_StorageName
        Me.cbx_StorageName.Location = New System.Drawing.Point(212, 124)
        Me.cbx_StorageName.Name = "cbx_StorageName"
        Me.cbx_StorageName.Size = New System.Drawing.Size(244, 28)
        'Button1
        Me.Button1.Location = New System.Drawing.Point(31, 154)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(180, 28)
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.TabStop = False
        Me.Button1.Text = "書庫名"
        'cbx_SyokoName
        Me.cbx_SyokoName.Location = New System.Drawing.Point(212, 154)
        Me.cbx_SyokoName.Name = "cbx_SyokoName"
        Me.cbx_SyokoName.Size = New System.Drawing.Size(244, 28)
        'Button16
        Me.Button16.Location = New System.Drawing.Point(31, 184)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(180, 28)
        Me.Button16.BackColor = System.Drawing.Color.SlateGray
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.TabStop = False
        Me.Button16.Text = "キャビネット名"
        'cbx_CabinetName
        Me.cbx_CabinetName.Location = New System.Drawing.Point(212, 184)
        Me.cbx_CabinetName.Name = "cbx_CabinetName"
        Me.cbx_CabinetName.Size = New System.Drawing.Size(244, 28)
        'Button24
        Me.Button24.Location = New System.Drawing.Point(31, 214)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(180, 28)
        Me.Button24.BackColor = System.Drawing.Color.SlateGray
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.White
        Me.Button24.TabStop = False
        Me.Button24.Text = "フォルダ名"
        'cbx_FolderName
        Me.cbx_FolderName.Location = New System.Drawing.Point(212, 214)
        Me.cbx_FolderName.Name = "cbx_FolderName"
        Me.cbx_FolderName.Size = New System.Drawing.Size(244, 28)
        'Label1
        Me.Label1.Location = New System.Drawing.Point(22, 251)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Text = "文書名"
        'txb_DocName
        Me.txb_DocName.Location = New System.Drawing.Point(79, 250)
        Me.txb_DocName.Name = "txb_DocName"
        Me.txb_DocName.Size = New System.Drawing.Size(260, 27)
        'cbx_DocNameSearchMode
        Me.cbx_DocNameSearchMode.Items.AddRange(New Object() {"部分一致", "前方一致", "後方一致", "完全一致"})
        Me.cbx_DocNameSearchMode.Location = New System.Drawing.Point(345, 250)
        Me.cbx_DocNameSearchMode.Name = "cbx_DocNameSearchMode"
        Me.cbx_DocNameSearchMode.Size = New System.Drawing.Size(111, 28)
        Me.cbx_DocNameSearchMode.Text = "部分一致"
        'LB_IndexText
        Me.LB_IndexText.Location = New System.Drawing.Point(22, 283)
        Me.LB_IndexText.Name = "LB_IndexText"
        Me.LB_IndexText.AutoSize = True
        Me.LB_IndexText.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_IndexText.Text = "文書の種類"
        'cbx_DocKind
        Me.cbx_DocKind.Location = New System.Drawing.Point(109, 280)
        Me.cbx_DocKind.Name = "cbx_DocKind"
        Me.cbx_DocKind.Size = New System.Drawing.Size(145, 28)
        Me.cbx_DocKind.BackColor = System.Drawing.Color.Azure
        'Label3
        Me.Label3.Location = New System.Drawing.Point(262, 283)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Text = "拡張子"
        'lb_DocExtension
        Me.lb_DocExtension.Location = New System.Drawing.Point(318, 283)
        Me.lb_DocExtension.Name = "lb_DocExtension"
        Me.lb_DocExtension.AutoSize = True
        'lB_Birthday
        Me.lB_Birthday.Location = New System.Drawing.Point(22, 316)
        Me.lB_Birthday.Name = "lB_Birthday"
        Me.lB_Birthday.AutoSize = True
        Me.lB_Birthday.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lB_Birthday.Text = "登録日"
        'txb_DocRegDateS
        Me.txb_DocRegDateS.Location = New System.Drawing.Point(109, 313)
        Me.txb_DocRegDateS.Name = "txb_DocRegDateS"
        Me.txb_DocRegDateS.Size = New System.Drawing.Size(86, 27)
        Me.txb_DocRegDateS.MaxLength = 10
        'dtp_DocRegDateS
        Me.dtp_DocRegDateS.Location = New System.Drawing.Point(109, 313)
        Me.dtp_DocRegDateS.Name = "dtp_DocRegDateS"
        Me.dtp_DocRegDateS.Size = New System.Drawing.Size(120, 27)
        'Label15
        Me.Label15.Location = New System.Drawing.Point(233, 316)
        Me.Label15.Name = "Label15"
        Me.Label15.AutoSize = True
        Me.Label15.Text = "～"
        'txb_DocRegDateE
        Me.txb_DocRegDateE.Location = New System.Drawing.Point(255, 313)
        Me.txb_DocRegDateE.Name = "txb_DocRegDateE"
        Me.txb_DocRegDateE.Size = New System.Drawing.Size(86, 27)
        Me.txb_DocRegDateE.MaxLength = 10
        'dtp_DocRegDateE
        Me.dtp_DocRegDateE.Location = New System.Drawing.Point(255, 313)
        Me.dtp_DocRegDateE.Name = "dtp_DocRegDateE"
        Me.dtp_DocRegDateE.Size = New System.Drawing.Size(120, 27)
        'grp_ScanDoc
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem1)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem1)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem1)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item1S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem1S)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE1)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item1E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem1E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem2)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item2S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem2S)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE2)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item2E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem2E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem3)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item3S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem3S)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE3)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item3E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem3E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem4)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item4S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem4S)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE4)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item4E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem4E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem5)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item5S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem5S)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE5)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item5E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem5E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem6)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item6S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem6S)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE6)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item6E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem6E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.cbx_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem7)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item7S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem7S)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE7)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item7E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem7E)
        Me.grp_ScanDoc.Controls.Add(Me.lb_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.Cbx_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.txb_KeyItem8)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item8S)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem8S)
        Me.grp_ScanDoc.Controls.Add(Me.lb_SE8)
        Me.grp_ScanDoc.Controls.Add(Me.txb_Item8E)
        Me.grp_ScanDoc.Controls.Add(Me.dtp_KeyItem8E)
        Me.grp_ScanDoc.Controls.Add(Me.CHK_AND)
        Me.grp_ScanDoc.Controls.Add(Me.btn_Clear_m)
        Me.grp_ScanDoc.Controls.Add(Me.btn_Clear)
        Me.grp_ScanDoc.Location = New System.Drawing.Point(21, 345)
        Me.grp_ScanDoc.Name = "grp_ScanDoc"
        Me.grp_ScanDoc.Size = New System.Drawing.Size(440, 270)
        Me.grp_ScanDoc.BackColor = System.Drawing.Color.PowderBlue
        Me.grp_ScanDoc.Text = "検索用キーワード"
        'lb_KeyItem1
        Me.lb_KeyItem1.Location = New System.Drawing.Point(2, 23)
        Me.lb_KeyItem1.Name = "lb_KeyItem1"
        Me.lb_KeyItem1.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem1.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem1.ReadOnly = True
        Me.lb_KeyItem1.TabStop = False
        Me.lb_KeyItem1.Text = "項目名１"
        Me.lb_KeyItem1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'cbx_KeyItem1
        Me.cbx_KeyItem1.Location = New System.Drawing.Point(128, 20)
        Me.cbx_KeyItem1.Name = "cbx_KeyItem1"
        Me.cbx_KeyItem1.Size = New System.Drawing.Size(176, 28)
        'txb_KeyItem1
        Me.txb_KeyItem1.Location = New System.Drawing.Point(128, 20)
        Me.txb_KeyItem1.Name = "txb_KeyItem1"
        Me.txb_KeyItem1.Size = New System.Drawing.Size(150, 27)
        'txb_Item1S
        Me.txb_Item1S.Location = New System.Drawing.Point(128, 20)
        Me.txb_Item1S.Name = "txb_Item1S"
        Me.txb_Item1S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item1S.MaxLength = 10
        'dtp_KeyItem1S
        Me.dtp_KeyItem1S.Location = New System.Drawing.Point(128, 20)
        Me.dtp_KeyItem1S.Name = "dtp_KeyItem1S"
        Me.dtp_KeyItem1S.Size = New System.Drawing.Size(120, 27)
        'lb_SE1
        Me.lb_SE1.Location = New System.Drawing.Point(250, 23)
        Me.lb_SE1.Name = "lb_SE1"
        Me.lb_SE1.Size = New System.Drawing.Size(20, 23)
        Me.lb_SE1.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE1.ReadOnly = True
        Me.lb_SE1.TabStop = False
        Me.lb_SE1.Text = "～"
        'txb_Item1E
        Me.txb_Item1E.Location = New System.Drawing.Point(272, 20)
        Me.txb_Item1E.Name = "txb_Item1E"
        Me.txb_Item1E.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item1E.MaxLength = 10
        'dtp_KeyItem1E
        Me.dtp_KeyItem1E.Location = New System.Drawing.Point(272, 20)
        Me.dtp_KeyItem1E.Name = "dtp_KeyItem1E"
        Me.dtp_KeyItem1E.Size = New System.Drawing.Size(120, 27)
        'lb_KeyItem2
        Me.lb_KeyItem2.Location = New System.Drawing.Point(2, 50)
        Me.lb_KeyItem2.Name = "lb_KeyItem2"
        Me.lb_KeyItem2.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem2.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem2.ReadOnly = True
        Me.lb_KeyItem2.TabStop = False
        Me.lb_KeyItem2.Text = "項目名２"
        Me.lb_KeyItem2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'cbx_KeyItem2
        Me.cbx_KeyItem2.Location = New System.Drawing.Point(128, 47)
        Me.cbx_KeyItem2.Name = "cbx_KeyItem2"
        Me.cbx_KeyItem2.Size = New System.Drawing.Size(176, 28)
        'txb_KeyItem2
        Me.txb_KeyItem2.Location = New System.Drawing.Point(128, 47)
        Me.txb_KeyItem2.Name = "txb_KeyItem2"
        Me.txb_KeyItem2.Size = New System.Drawing.Size(150, 27)
        'txb_Item2S
        Me.txb_Item2S.Location = New System.Drawing.Point(128, 47)
        Me.txb_Item2S.Name = "txb_Item2S"
        Me.txb_Item2S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item2S.MaxLength = 10
        'dtp_KeyItem2S
        Me.dtp_KeyItem2S.Location = New System.Drawing.Point(128, 47)
        Me.dtp_KeyItem2S.Name = "dtp_KeyItem2S"
        Me.dtp_KeyItem2S.Size = New System.Drawing.Size(120, 27)
        'lb_SE2
        Me.lb_SE2.Location = New System.Drawing.Point(250, 50)
        Me.lb_SE2.Name = "lb_SE2"
        Me.lb_SE2.Size = New System.Drawing.Size(20, 23)
        Me.lb_SE2.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE2.ReadOnly = True
        Me.lb_SE2.TabStop = False
        Me.lb_SE2.Text = "～"
        'txb_Item2E
        Me.txb_Item2E.Location = New System.Drawing.Point(272, 47)
        Me.txb_Item2E.Name = "txb_Item2E"
        Me.txb_Item2E.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item2E.MaxLength = 10
        'dtp_KeyItem2E
        Me.dtp_KeyItem2E.Location = New System.Drawing.Point(272, 47)
        Me.dtp_KeyItem2E.Name = "dtp_KeyItem2E"
        Me.dtp_KeyItem2E.Size = New System.Drawing.Size(120, 27)
        'lb_KeyItem3
        Me.lb_KeyItem3.Location = New System.Drawing.Point(2, 77)
        Me.lb_KeyItem3.Name = "lb_KeyItem3"
        Me.lb_KeyItem3.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem3.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem3.ReadOnly = True
        Me.lb_KeyItem3.TabStop = False
        Me.lb_KeyItem3.Text = "項目名３"
        Me.lb_KeyItem3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'cbx_KeyItem3
        Me.cbx_KeyItem3.Location = New System.Drawing.Point(128, 74)
        Me.cbx_KeyItem3.Name = "cbx_KeyItem3"
        Me.cbx_KeyItem3.Size = New System.Drawing.Size(176, 28)
        'txb_KeyItem3
        Me.txb_KeyItem3.Location = New System.Drawing.Point(128, 74)
        Me.txb_KeyItem3.Name = "txb_KeyItem3"
        Me.txb_KeyItem3.Size = New System.Drawing.Size(150, 27)
        'txb_Item3S
        Me.txb_Item3S.Location = New System.Drawing.Point(128, 74)
        Me.txb_Item3S.Name = "txb_Item3S"
        Me.txb_Item3S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item3S.MaxLength = 10
        'dtp_KeyItem3S
        Me.dtp_KeyItem3S.Location = New System.Drawing.Point(128, 74)
        Me.dtp_KeyItem3S.Name = "dtp_KeyItem3S"
        Me.dtp_KeyItem3S.Size = New System.Drawing.Size(120, 27)
        'lb_SE3
        Me.lb_SE3.Location = New System.Drawing.Point(250, 77)
        Me.lb_SE3.Name = "lb_SE3"
        Me.lb_SE3.Size = New System.Drawing.Size(20, 23)
        Me.lb_SE3.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE3.ReadOnly = True
        Me.lb_SE3.TabStop = False
        Me.lb_SE3.Text = "～"
        'txb_Item3E
        Me.txb_Item3E.Location = New System.Drawing.Point(272, 74)
        Me.txb_Item3E.Name = "txb_Item3E"
        Me.txb_Item3E.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item3E.MaxLength = 10
        'dtp_KeyItem3E
        Me.dtp_KeyItem3E.Location = New System.Drawing.Point(272, 74)
        Me.dtp_KeyItem3E.Name = "dtp_KeyItem3E"
        Me.dtp_KeyItem3E.Size = New System.Drawing.Size(120, 27)
        'lb_KeyItem4
        Me.lb_KeyItem4.Location = New System.Drawing.Point(2, 104)
        Me.lb_KeyItem4.Name = "lb_KeyItem4"
        Me.lb_KeyItem4.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem4.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem4.ReadOnly = True
        Me.lb_KeyItem4.TabStop = False
        Me.lb_KeyItem4.Text = "項目名４"
        Me.lb_KeyItem4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'cbx_KeyItem4
        Me.cbx_KeyItem4.Location = New System.Drawing.Point(128, 101)
        Me.cbx_KeyItem4.Name = "cbx_KeyItem4"
        Me.cbx_KeyItem4.Size = New System.Drawing.Size(176, 28)
        'txb_KeyItem4
        Me.txb_KeyItem4.Location = New System.Drawing.Point(128, 101)
        Me.txb_KeyItem4.Name = "txb_KeyItem4"
        Me.txb_KeyItem4.Size = New System.Drawing.Size(150, 27)
        'txb_Item4S
        Me.txb_Item4S.Location = New System.Drawing.Point(128, 101)
        Me.txb_Item4S.Name = "txb_Item4S"
        Me.txb_Item4S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item4S.MaxLength = 10
        'dtp_KeyItem4S
        Me.dtp_KeyItem4S.Location = New System.Drawing.Point(128, 101)
        Me.dtp_KeyItem4S.Name = "dtp_KeyItem4S"
        Me.dtp_KeyItem4S.Size = New System.Drawing.Size(120, 27)
        'lb_SE4
        Me.lb_SE4.Location = New System.Drawing.Point(250, 104)
        Me.lb_SE4.Name = "lb_SE4"
        Me.lb_SE4.Size = New System.Drawing.Size(20, 23)
        Me.lb_SE4.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE4.ReadOnly = True
        Me.lb_SE4.TabStop = False
        Me.lb_SE4.Text = "～"
        'txb_Item4E
        Me.txb_Item4E.Location = New System.Drawing.Point(272, 101)
        Me.txb_Item4E.Name = "txb_Item4E"
        Me.txb_Item4E.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item4E.MaxLength = 10
        'dtp_KeyItem4E
        Me.dtp_KeyItem4E.Location = New System.Drawing.Point(272, 101)
        Me.dtp_KeyItem4E.Name = "dtp_KeyItem4E"
        Me.dtp_KeyItem4E.Size = New System.Drawing.Size(120, 27)
        'lb_KeyItem5
        Me.lb_KeyItem5.Location = New System.Drawing.Point(2, 131)
        Me.lb_KeyItem5.Name = "lb_KeyItem5"
        Me.lb_KeyItem5.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem5.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem5.ReadOnly = True
        Me.lb_KeyItem5.TabStop = False
        Me.lb_KeyItem5.Text = "項目名５"
        Me.lb_KeyItem5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'cbx_KeyItem5
        Me.cbx_KeyItem5.Location = New System.Drawing.Point(128, 128)
        Me.cbx_KeyItem5.Name = "cbx_KeyItem5"
        Me.cbx_KeyItem5.Size = New System.Drawing.Size(176, 28)
        'txb_KeyItem5
        Me.txb_KeyItem5.Location = New System.Drawing.Point(128, 128)
        Me.txb_KeyItem5.Name = "txb_KeyItem5"
        Me.txb_KeyItem5.Size = New System.Drawing.Size(150, 27)
        'txb_Item5S
        Me.txb_Item5S.Location = New System.Drawing.Point(128, 128)
        Me.txb_Item5S.Name = "txb_Item5S"
        Me.txb_Item5S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item5S.MaxLength = 10
        'dtp_KeyItem5S
        Me.dtp_KeyItem5S.Location = New System.Drawing.Point(128, 128)
        Me.dtp_KeyItem5S.Name = "dtp_KeyItem5S"
        Me.dtp_KeyItem5S.Size = New System.Drawing.Size(120, 27)
        'lb_SE5
        Me.lb_SE5.Location = New System.Drawing.Point(250, 131)
        Me.lb_SE5.Name = "lb_SE5"
        Me.lb_SE5.Size = New System.Drawing.Size(20, 23)
        Me.lb_SE5.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE5.ReadOnly = True
        Me.lb_SE5.TabStop = False
        Me.lb_SE5.Text = "～"
        'txb_Item5E
        Me.txb_Item5E.Location = New System.Drawing.Point(272, 128)
        Me.txb_Item5E.Name = "txb_Item5E"
        Me.txb_Item5E.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item5E.MaxLength = 10
        'dtp_KeyItem5E
        Me.dtp_KeyItem5E.Location = New System.Drawing.Point(272, 128)
        Me.dtp_KeyItem5E.Name = "dtp_KeyItem5E"
        Me.dtp_KeyItem5E.Size = New System.Drawing.Size(120, 27)
        'lb_KeyItem6
        Me.lb_KeyItem6.Location = New System.Drawing.Point(2, 158)
        Me.lb_KeyItem6.Name = "lb_KeyItem6"
        Me.lb_KeyItem6.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem6.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem6.ReadOnly = True
        Me.lb_KeyItem6.TabStop = False
        Me.lb_KeyItem6.Text = "項目名６"
        Me.lb_KeyItem6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'cbx_KeyItem6
        Me.cbx_KeyItem6.Location = New System.Drawing.Point(128, 155)
        Me.cbx_KeyItem6.Name = "cbx_KeyItem6"
        Me.cbx_KeyItem6.Size = New System.Drawing.Size(176, 28)
        'txb_KeyItem6
        Me.txb_KeyItem6.Location = New System.Drawing.Point(128, 155)
        Me.txb_KeyItem6.Name = "txb_KeyItem6"
        Me.txb_KeyItem6.Size = New System.Drawing.Size(150, 27)
        'txb_Item6S
        Me.txb_Item6S.Location = New System.Drawing.Point(128, 155)
        Me.txb_Item6S.Name = "txb_Item6S"
        Me.txb_Item6S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item6S.MaxLength = 10
        'dtp_KeyItem6S
        Me.dtp_KeyItem6S.Location = New System.Drawing.Point(128, 155)
        Me.dtp_KeyItem6S.Name = "dtp_KeyItem6S"
        Me.dtp_KeyItem6S.Size = New System.Drawing.Size(120, 27)
        'lb_SE6
        Me.lb_SE6.Location = New System.Drawing.Point(250, 158)
        Me.lb_SE6.Name = "lb_SE6"
        Me.lb_SE6.Size = New System.Drawing.Size(20, 23)
        Me.lb_SE6.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE6.ReadOnly = True
        Me.lb_SE6.TabStop = False
        Me.lb_SE6.Text = "～"
        'txb_Item6E
        Me.txb_Item6E.Location = New System.Drawing.Point(272, 155)
        Me.txb_Item6E.Name = "txb_Item6E"
        Me.txb_Item6E.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item6E.MaxLength = 10
        'dtp_KeyItem6E
        Me.dtp_KeyItem6E.Location = New System.Drawing.Point(272, 155)
        Me.dtp_KeyItem6E.Name = "dtp_KeyItem6E"
        Me.dtp_KeyItem6E.Size = New System.Drawing.Size(120, 27)
        'lb_KeyItem7
        Me.lb_KeyItem7.Location = New System.Drawing.Point(2, 185)
        Me.lb_KeyItem7.Name = "lb_KeyItem7"
        Me.lb_KeyItem7.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem7.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem7.ReadOnly = True
        Me.lb_KeyItem7.TabStop = False
        Me.lb_KeyItem7.Text = "項目名７"
        Me.lb_KeyItem7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'cbx_KeyItem7
        Me.cbx_KeyItem7.Location = New System.Drawing.Point(128, 182)
        Me.cbx_KeyItem7.Name = "cbx_KeyItem7"
        Me.cbx_KeyItem7.Size = New System.Drawing.Size(176, 28)
        'txb_KeyItem7
        Me.txb_KeyItem7.Location = New System.Drawing.Point(128, 182)
        Me.txb_KeyItem7.Name = "txb_KeyItem7"
        Me.txb_KeyItem7.Size = New System.Drawing.Size(150, 27)
        'txb_Item7S
        Me.txb_Item7S.Location = New System.Drawing.Point(128, 182)
        Me.txb_Item7S.Name = "txb_Item7S"
        Me.txb_Item7S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item7S.MaxLength = 10
        'dtp_KeyItem7S
        Me.dtp_KeyItem7S.Location = New System.Drawing.Point(128, 182)
        Me.dtp_KeyItem7S.Name = "dtp_KeyItem7S"
        Me.dtp_KeyItem7S.Size = New System.Drawing.Size(120, 27)
        'lb_SE7
        Me.lb_SE7.Location = New System.Drawing.Point(250, 185)
        Me.lb_SE7.Name = "lb_SE7"
        Me.lb_SE7.Size = New System.Drawing.Size(20, 23)
        Me.lb_SE7.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE7.ReadOnly = True
        Me.lb_SE7.TabStop = False
        Me.lb_SE7.Text = "～"
        'txb_Item7E
        Me.txb_Item7E.Location = New System.Drawing.Point(272, 182)
        Me.txb_Item7E.Name = "txb_Item7E"
        Me.txb_Item7E.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item7E.MaxLength = 10
        'dtp_KeyItem7E
        Me.dtp_KeyItem7E.Location = New System.Drawing.Point(272, 182)
        Me.dtp_KeyItem7E.Name = "dtp_KeyItem7E"
        Me.dtp_KeyItem7E.Size = New System.Drawing.Size(120, 27)
        'lb_KeyItem8
        Me.lb_KeyItem8.Location = New System.Drawing.Point(2, 212)
        Me.lb_KeyItem8.Name = "lb_KeyItem8"
        Me.lb_KeyItem8.Size = New System.Drawing.Size(123, 23)
        Me.lb_KeyItem8.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem8.ReadOnly = True
        Me.lb_KeyItem8.TabStop = False
        Me.lb_KeyItem8.Text = "項目名８"
        Me.lb_KeyItem8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'Cbx_KeyItem8
        Me.Cbx_KeyItem8.Location = New System.Drawing.Point(128, 209)
        Me.Cbx_KeyItem8.Name = "Cbx_KeyItem8"
        Me.Cbx_KeyItem8.Size = New System.Drawing.Size(176, 28)
        'txb_KeyItem8
        Me.txb_KeyItem8.Location = New System.Drawing.Point(128, 209)
        Me.txb_KeyItem8.Name = "txb_KeyItem8"
        Me.txb_KeyItem8.Size = New System.Drawing.Size(150, 27)
        'txb_Item8S
        Me.txb_Item8S.Location = New System.Drawing.Point(128, 209)
        Me.txb_Item8S.Name = "txb_Item8S"
        Me.txb_Item8S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item8S.MaxLength = 10
        'dtp_KeyItem8S
        Me.dtp_KeyItem8S.Location = New System.Drawing.Point(128, 209)
        Me.dtp_KeyItem8S.Name = "dtp_KeyItem8S"
        Me.dtp_KeyItem8S.Size = New System.Drawing.Size(120, 27)
        'lb_SE8
        Me.lb_SE8.Location = New System.Drawing.Point(250, 212)
        Me.lb_SE8.Name = "lb_SE8"
        Me.lb_SE8.Size = New System.Drawing.Size(20, 23)
        Me.lb_SE8.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_SE8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_SE8.ReadOnly = True
        Me.lb_SE8.TabStop = False
        Me.lb_SE8.Text = "～"
        'txb_Item8E
        Me.txb_Item8E.Location = New System.Drawing.Point(272, 209)
        Me.txb_Item8E.Name = "txb_Item8E"
        Me.txb_Item8E.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item8E.MaxLength = 10
        'dtp_KeyItem8E
        Me.dtp_KeyItem8E.Location = New System.Drawing.Point(272, 209)
        Me.dtp_KeyItem8E.Name = "dtp_KeyItem8E"
        Me.dtp_KeyItem8E.Size = New System.Drawing.Size(120, 27)
        'CHK_AND
        Me.CHK_AND.Location = New System.Drawing.Point(10, 240)
        Me.CHK_AND.Name = "CHK_AND"
        Me.CHK_AND.AutoSize = True
        Me.CHK_AND.Text = "すべてのキーワードに一致（AND）"
        'btn_Clear_m
        Me.btn_Clear_m.Location = New System.Drawing.Point(354, 238)
        Me.btn_Clear_m.Name = "btn_Clear_m"
        Me.btn_Clear_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Clear_m.Image = CType(resources.GetObject("btn_Clear_m.Image"), System.Drawing.Image)
        Me.btn_Clear_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Clear_m.Visible = False
        'btn_Clear
        Me.btn_Clear.Location = New System.Drawing.Point(354, 238)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(82, 26)
        Me.btn_Clear.Image = CType(resources.GetObject("btn_Clear.Image"), System.Drawing.Image)
        Me.btn_Clear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'btn_Search_m
        Me.btn_Search_m.Location = New System.Drawing.Point(364, 620)
        Me.btn_Search_m.Name = "btn_Search_m"
        Me.btn_Search_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_Search_m.Image = CType(resources.GetObject("btn_Search_m.Image"), System.Drawing.Image)
        Me.btn_Search_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Search_m.Visible = False
        'btn_Search
        Me.btn_Search.Location = New System.Drawing.Point(364, 620)
        Me.btn_Search.Name = "btn_Search"
        Me.btn_Search.Size = New System.Drawing.Size(94, 45)
        Me.btn_Search.Image = CType(resources.GetObject("btn_Search.Image"), System.Drawing.Image)
        Me.btn_Search.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'btn_Search_e
        Me.btn_Search_e.Location = New System.Drawing.Point(364, 620)
        Me.btn_Search_e.Name = "btn_Search_e"
        Me.btn_Search_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_Search_e.Image = CType(resources.GetObject("btn_Search_e.Image"), System.Drawing.Image)
        Me.btn_Search_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'ErrMsg1
        Me.ErrMsg1.Location = New System.Drawing.Point(22, 663)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        'btn_Spilit1_Open
        Me.btn_Spilit1_Open.Location = New System.Drawing.Point(3, 13)
        Me.btn_Spilit1_Open.Name = "btn_Spilit1_Open"
        Me.btn_Spilit1_Open.Size = New System.Drawing.Size(16, 16)
        Me.btn_Spilit1_Open.Image = CType(resources.GetObject("btn_Spilit1_Open.Image"), System.Drawing.Image)
        Me.btn_Spilit1_Open.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btn_Spilit1_Open.Visible = False
        'lb_FindRecCnt
        Me.lb_FindRecCnt.Location = New System.Drawing.Point(25, 12)
        Me.lb_FindRecCnt.Name = "lb_FindRecCnt"
        Me.lb_FindRecCnt.AutoSize = True
        Me.lb_FindRecCnt.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_FindRecCnt.ForeColor = System.Drawing.Color.Navy
        'btn_Rtn_m
        Me.btn_Rtn_m.Location = New System.Drawing.Point(697, 7)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.Visible = False
        'btn_Rtn
        Me.btn_Rtn.Location = New System.Drawing.Point(697, 7)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'DataGridView1
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.colum6, Me.colum7, Me.colum8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14})
        Me.DataGridView1.Location = New System.Drawing.Point(10, 45)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(766, 485)
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        'Label2
        Me.Label2.Location = New System.Drawing.Point(10, 540)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Text = "登録日時"
        'lb_TimeStamp
        Me.lb_TimeStamp.Location = New System.Drawing.Point(80, 540)
        Me.lb_TimeStamp.Name = "lb_TimeStamp"
        Me.lb_TimeStamp.AutoSize = True
        'lb_RegUser
        Me.lb_RegUser.Location = New System.Drawing.Point(250, 540)
        Me.lb_RegUser.Name = "lb_RegUser"
        Me.lb_RegUser.AutoSize = True
        'btn_BindOpen_m
        Me.btn_BindOpen_m.Location = New System.Drawing.Point(10, 600)
        Me.btn_BindOpen_m.Name = "btn_BindOpen_m"
        Me.btn_BindOpen_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_BindOpen_m.Image = CType(resources.GetObject("btn_BindOpen_m.Image"), System.Drawing.Image)
        Me.btn_BindOpen_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_BindOpen_m.Visible = False
        'btn_BindOpen
        Me.btn_BindOpen.Location = New System.Drawing.Point(10, 600)
        Me.btn_BindOpen.Name = "btn_BindOpen"
        Me.btn_BindOpen.Size = New System.Drawing.Size(94, 45)
        Me.btn_BindOpen.Image = CType(resources.GetObject("btn_BindOpen.Image"), System.Drawing.Image)
        Me.btn_BindOpen.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'btn_BindOpen_e
        Me.btn_BindOpen_e.Location = New System.Drawing.Point(10, 600)
        Me.btn_BindOpen_e.Name = "btn_BindOpen_e"
        Me.btn_BindOpen_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_BindOpen_e.Image = CType(resources.GetObject("btn_BindOpen_e.Image"), System.Drawing.Image)
        Me.btn_BindOpen_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'chk_Continu
        Me.chk_Continu.Location = New System.Drawing.Point(108, 613)
        Me.chk_Continu.Name = "chk_Continu"
        Me.chk_Continu.AutoSize = True
        Me.chk_Continu.Text = "連続表示"
        'btn_delete_m
        Me.btn_delete_m.Location = New System.Drawing.Point(200, 600)
        Me.btn_delete_m.Name = "btn_delete_m"
        Me.btn_delete_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_delete_m.Image = CType(resources.GetObject("btn_delete_m.Image"), System.Drawing.Image)
        Me.btn_delete_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_delete_m.Visible = False
        'btn_delete
        Me.btn_delete.Location = New System.Drawing.Point(200, 600)
        Me.btn_delete.Name = "btn_delete"
        Me.btn_delete.Size = New System.Drawing.Size(94, 45)
        Me.btn_delete.Image = CType(resources.GetObject("btn_delete.Image"), System.Drawing.Image)
        Me.btn_delete.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'btn_delete_e
        Me.btn_delete_e.Location = New System.Drawing.Point(200, 600)
        Me.btn_delete_e.Name = "btn_delete_e"
        Me.btn_delete_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_delete_e.Image = CType(resources.GetObject("btn_delete_e.Image"), System.Drawing.Image)
        Me.btn_delete_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'btn_UPdate_m
        Me.btn_UPdate_m.Location = New System.Drawing.Point(300, 600)
        Me.btn_UPdate_m.Name = "btn_UPdate_m"
        Me.btn_UPdate_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_UPdate_m.Image = CType(resources.GetObject("btn_UPdate_m.Image"), System.Drawing.Image)
        Me.btn_UPdate_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_UPdate_m.Visible = False
        'btn_UPdate
        Me.btn_UPdate.Location = New System.Drawing.Point(300, 600)
        Me.btn_UPdate.Name = "btn_UPdate"
        Me.btn_UPdate.Size = New System.Drawing.Size(94, 45)
        Me.btn_UPdate.Image = CType(resources.GetObject("btn_UPdate.Image"), System.Drawing.Image)
        Me.btn_UPdate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'btn_UPdate_e
        Me.btn_UPdate_e.Location = New System.Drawing.Point(300, 600)
        Me.btn_UPdate_e.Name = "btn_UPdate_e"
        Me.btn_UPdate_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_UPdate_e.Image = CType(resources.GetObject("btn_UPdate_e.Image"), System.Drawing.Image)
        Me.btn_UPdate_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'btn_move_m
        Me.btn_move_m.Location = New System.Drawing.Point(400, 600)
        Me.btn_move_m.Name = "btn_move_m"
        Me.btn_move_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_move_m.Image = CType(resources.GetObject("btn_move_m.Image"), System.Drawing.Image)
        Me.btn_move_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_move_m.Visible = False
        'btn_move
        Me.btn_move.Location = New System.Drawing.Point(400, 600)
        Me.btn_move.Name = "btn_move"
        Me.btn_move.Size = New System.Drawing.Size(94, 45)
        Me.btn_move.Image = CType(resources.GetObject("btn_move.Image"), System.Drawing.Image)
        Me.btn_move.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'btn_move_e
        Me.btn_move_e.Location = New System.Drawing.Point(400, 600)
        Me.btn_move_e.Name = "btn_move_e"
        Me.btn_move_e.Size = New System.Drawing.Size(94, 45)
        Me.btn_move_e.Image = CType(resources.GetObject("btn_move_e.Image"), System.Drawing.Image)
        Me.btn_move_e.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        'btn_Savefile_m
        Me.btn_Savefile_m.Location = New System.Drawing.Point(670, 600)
        Me.btn_Savefile_m.Name = "btn_Savefile_m"
        Me.btn_Savefile_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_Savefile_m.Text = "ファイル出力"
        Me.btn_Savefile_m.Visible = False
        'btn_Savefile
        Me.btn_Savefile.Location = New System.Drawing.Point(670, 600)
        Me.btn_Savefile.Name = "btn_Savefile"
        Me.btn_Savefile.Size = New System.Drawing.Size(94, 45)
        Me.btn_Savefile.Text = "ファイル出力"
        'btn_Sort
        Me.btn_Sort.Location = New System.Drawing.Point(0, 0)
        Me.btn_Sort.Name = "btn_Sort"
        Me.btn_Sort.Size = New System.Drawing.Size(1, 1)
        'btn_DocOpen
        Me.btn_DocOpen.Location = New System.Drawing.Point(0, 0)
        Me.btn_DocOpen.Name = "btn_DocOpen"
        Me.btn_DocOpen.Size = New System.Drawing.Size(1, 1)
        'InfoMsg1
        Me.InfoMsg1.Location = New System.Drawing.Point(10, 655)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        'Column1
        Me.Column1.HeaderText = "登録日時"
        Me.Column1.Name = "Column1"
        'Column2
        Me.Column2.HeaderText = "文書の種類"
        Me.Column2.Name = "Column2"
        'Column3
        Me.Column3.HeaderText = "登録者"
        Me.Column3.Name = "Column3"
        'Column4
        Me.Column4.HeaderText = "アクセス制御"
        Me.Column4.Name = "Column4"
        'Column5
        Me.Column5.HeaderText = "保存期限"
        Me.Column5.Name = "Column5"
        'colum6
        Me.colum6.HeaderText = "項目名１"
        Me.colum6.Name = "colum6"
        'colum7
        Me.colum7.HeaderText = "項目名２"
        Me.colum7.Name = "colum7"
        'colum8
        Me.colum8.HeaderText = "項目名３"
        Me.colum8.Name = "colum8"
        'Column9
        Me.Column9.HeaderText = "項目名４"
        Me.Column9.Name = "Column9"
        'Column10
        Me.Column10.HeaderText = "項目名５"
        Me.Column10.Name = "Column10"
        'Column11
        Me.Column11.HeaderText = "項目名６"
        Me.Column11.Name = "Column11"
        'Column12
        Me.Column12.HeaderText = "項目名７"
        Me.Column12.Name = "Column12"
        'Column13
        Me.Column13.HeaderText = "項目名８"
        Me.Column13.Name = "Column13"
        'Column14
        Me.Column14.HeaderText = "格納先"
        Me.Column14.Name = "Column14"
        'SaveFileDialog1
        'FolderBrowserDialog1
        '
        'Frm_DocSearch
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 689)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "Frm_DocSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "文書検索"
        Me.grp_ScanDoc.ResumeLayout(False)
        Me.grp_ScanDoc.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cbx_SyokoName As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As Button
    Friend WithEvents cbx_FolderName As System.Windows.Forms.ComboBox
    Friend WithEvents cbx_CabinetName As System.Windows.Forms.ComboBox
    Friend WithEvents Button16 As Button
    Friend WithEvents Button24 As Button
    Friend WithEvents cbx_DocKind As System.Windows.Forms.ComboBox
    Friend WithEvents LB_IndexText As System.Windows.Forms.Label
    Friend WithEvents txb_DocRegDateE As System.Windows.Forms.TextBox
    Friend WithEvents txb_DocRegDateS As System.Windows.Forms.TextBox
    Friend WithEvents dtp_DocRegDateE As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp_DocRegDateS As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As Label
    Friend WithEvents lB_Birthday As System.Windows.Forms.Label
    Friend WithEvents lb_RegUser As System.Windows.Forms.Label
    Friend WithEvents lb_TimeStamp As System.Windows.Forms.Label
    Friend WithEvents btn_move_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_move As System.Windows.Forms.PictureBox
    Friend WithEvents btn_move_e As System.Windows.Forms.PictureBox
    Friend WithEvents btn_UPdate_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_UPdate As System.Windows.Forms.PictureBox
    Friend WithEvents btn_UPdate_e As System.Windows.Forms.PictureBox
    Friend WithEvents btn_delete_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_delete As System.Windows.Forms.PictureBox
    Friend WithEvents btn_delete_e As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lb_FindRecCnt As System.Windows.Forms.Label
    Friend WithEvents chk_Continu As System.Windows.Forms.CheckBox
    Friend WithEvents InfoMsg1 As System.Windows.Forms.Label
    Friend WithEvents btn_BindOpen_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_BindOpen As System.Windows.Forms.PictureBox
    Friend WithEvents btn_BindOpen_e As System.Windows.Forms.PictureBox
    Friend WithEvents ErrMsg1 As System.Windows.Forms.Label
    Friend WithEvents btn_Search_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Search As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Search_e As System.Windows.Forms.PictureBox
    Friend WithEvents CHK_AND As System.Windows.Forms.CheckBox
    Friend WithEvents btn_DocOpen As System.Windows.Forms.Button
    Friend WithEvents btn_Sort As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents InfoMsg2 As System.Windows.Forms.Label
    Friend WithEvents btn_Rtn_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Rtn As System.Windows.Forms.PictureBox
    Friend WithEvents grp_ScanDoc As GroupBox
    Friend WithEvents btn_Clear_m As PictureBox
    Friend WithEvents btn_Clear As PictureBox
    Friend WithEvents txb_Item8E As System.Windows.Forms.TextBox
End Class
