Partial Class Frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_SearchItemEdit))
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lbx_Item8 = New System.Windows.Forms.ListBox()
        Me.lbx_Item7 = New System.Windows.Forms.ListBox()
        Me.lbx_Item6 = New System.Windows.Forms.ListBox()
        Me.lbx_Item5 = New System.Windows.Forms.ListBox()
        Me.lbx_Item4 = New System.Windows.Forms.ListBox()
        Me.lbx_Item3 = New System.Windows.Forms.ListBox()
        Me.lbx_Item2 = New System.Windows.Forms.ListBox()
        Me.lbx_Item1 = New System.Windows.Forms.ListBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.GroupBox24 = New System.Windows.Forms.GroupBox()
        Me.cbx_Item8 = New System.Windows.Forms.ComboBox()
        Me.cbx_Item1 = New System.Windows.Forms.ComboBox()
        Me.lb_ItemName1 = New System.Windows.Forms.Label()
        Me.cbx_Item2 = New System.Windows.Forms.ComboBox()
        Me.cbx_Item3 = New System.Windows.Forms.ComboBox()
        Me.cbx_Item4 = New System.Windows.Forms.ComboBox()
        Me.cbx_Item5 = New System.Windows.Forms.ComboBox()
        Me.cbx_Item6 = New System.Windows.Forms.ComboBox()
        Me.lb_ItemName8 = New System.Windows.Forms.Label()
        Me.cbx_Item7 = New System.Windows.Forms.ComboBox()
        Me.lb_ItemName7 = New System.Windows.Forms.Label()
        Me.lb_ItemName6 = New System.Windows.Forms.Label()
        Me.lb_ItemName2 = New System.Windows.Forms.Label()
        Me.lb_ItemName5 = New System.Windows.Forms.Label()
        Me.lb_ItemName3 = New System.Windows.Forms.Label()
        Me.lb_ItemName4 = New System.Windows.Forms.Label()
        Me.Grp_KeyLayout = New System.Windows.Forms.GroupBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txb_chr1 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.rbt_cbx5 = New System.Windows.Forms.RadioButton()
        Me.rbt_Date5 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbC5 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbN5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.rbt_cbx6 = New System.Windows.Forms.RadioButton()
        Me.rbt_Date6 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbC6 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbN6 = New System.Windows.Forms.RadioButton()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.rbt_cbx7 = New System.Windows.Forms.RadioButton()
        Me.rbt_Date7 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbC7 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbN7 = New System.Windows.Forms.RadioButton()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.rbt_cbx8 = New System.Windows.Forms.RadioButton()
        Me.rbt_Date8 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbN8 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbC8 = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff5 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon5 = New System.Windows.Forms.RadioButton()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff6 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon6 = New System.Windows.Forms.RadioButton()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff7 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon7 = New System.Windows.Forms.RadioButton()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txb_chr5 = New System.Windows.Forms.TextBox()
        Me.txb_chr7 = New System.Windows.Forms.TextBox()
        Me.txb_chr8 = New System.Windows.Forms.TextBox()
        Me.txb_chr6 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName8 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName6 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName7 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName5 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff8 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon8 = New System.Windows.Forms.RadioButton()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.rbt_cbx1 = New System.Windows.Forms.RadioButton()
        Me.rbt_Date1 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbC1 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbN1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.rbt_cbx2 = New System.Windows.Forms.RadioButton()
        Me.rbt_Date2 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbC2 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbN2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.rbt_cbx3 = New System.Windows.Forms.RadioButton()
        Me.rbt_Date3 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbC3 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbN3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.rbt_cbx4 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbN4 = New System.Windows.Forms.RadioButton()
        Me.rbt_Date4 = New System.Windows.Forms.RadioButton()
        Me.rbt_txbC4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff1 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff2 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon2 = New System.Windows.Forms.RadioButton()
        Me.Grp_Disp3 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff3 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon3 = New System.Windows.Forms.RadioButton()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txb_chr3 = New System.Windows.Forms.TextBox()
        Me.txb_chr4 = New System.Windows.Forms.TextBox()
        Me.txb_chr2 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName4 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName2 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName3 = New System.Windows.Forms.TextBox()
        Me.txb_ItemName1 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Grp_Disp4 = New System.Windows.Forms.GroupBox()
        Me.rbt_dspoff4 = New System.Windows.Forms.RadioButton()
        Me.rbt_dspon4 = New System.Windows.Forms.RadioButton()
        Me.lb_DocKindMsg = New System.Windows.Forms.Label()
        Me.cbx_DocKind = New System.Windows.Forms.ComboBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.SavedMsg2 = New System.Windows.Forms.Label()
        Me.btn_Set2_m = New System.Windows.Forms.PictureBox()
        Me.btn_Set2 = New System.Windows.Forms.PictureBox()
        Me.grp_PreView = New System.Windows.Forms.GroupBox()
        Me.txb_Item1S = New System.Windows.Forms.TextBox()
        Me.txb_Item8S = New System.Windows.Forms.TextBox()
        Me.txb_Item7S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem1 = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item6S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem8 = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item5S = New System.Windows.Forms.TextBox()
        Me.lb_KeyItem8 = New System.Windows.Forms.TextBox()
        Me.txb_Item4S = New System.Windows.Forms.TextBox()
        Me.txb_KeyItem8 = New System.Windows.Forms.TextBox()
        Me.txb_Item3S = New System.Windows.Forms.TextBox()
        Me.dtp_KeyItem7 = New System.Windows.Forms.DateTimePicker()
        Me.txb_Item2S = New System.Windows.Forms.TextBox()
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
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.ErrMsg1 = New System.Windows.Forms.Label()
        Me.btn_Set2_e = New System.Windows.Forms.PictureBox()
        Me.GroupBox24.SuspendLayout()
        Me.Grp_KeyLayout.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.Grp_Disp3.SuspendLayout()
        Me.Grp_Disp4.SuspendLayout()
        CType(Me.btn_Set2_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Set2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_PreView.SuspendLayout()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Set2_e, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(414, 12)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(369, 41)
        Me.Label42.TabIndex = 548
        Me.Label42.Text = "検索キーワード項目名の設定"
        '
        'lbx_Item8
        '
        Me.lbx_Item8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item8.FormattingEnabled = True
        Me.lbx_Item8.ItemHeight = 20
        Me.lbx_Item8.Location = New System.Drawing.Point(1080, 341)
        Me.lbx_Item8.Name = "lbx_Item8"
        Me.lbx_Item8.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item8.TabIndex = 620
        Me.lbx_Item8.Visible = False
        '
        'lbx_Item7
        '
        Me.lbx_Item7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item7.FormattingEnabled = True
        Me.lbx_Item7.ItemHeight = 20
        Me.lbx_Item7.Location = New System.Drawing.Point(933, 341)
        Me.lbx_Item7.Name = "lbx_Item7"
        Me.lbx_Item7.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item7.TabIndex = 619
        Me.lbx_Item7.Visible = False
        '
        'lbx_Item6
        '
        Me.lbx_Item6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item6.FormattingEnabled = True
        Me.lbx_Item6.ItemHeight = 20
        Me.lbx_Item6.Location = New System.Drawing.Point(786, 341)
        Me.lbx_Item6.Name = "lbx_Item6"
        Me.lbx_Item6.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item6.TabIndex = 618
        Me.lbx_Item6.Visible = False
        '
        'lbx_Item5
        '
        Me.lbx_Item5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item5.FormattingEnabled = True
        Me.lbx_Item5.ItemHeight = 20
        Me.lbx_Item5.Location = New System.Drawing.Point(639, 341)
        Me.lbx_Item5.Name = "lbx_Item5"
        Me.lbx_Item5.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item5.TabIndex = 617
        Me.lbx_Item5.Visible = False
        '
        'lbx_Item4
        '
        Me.lbx_Item4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item4.FormattingEnabled = True
        Me.lbx_Item4.ItemHeight = 20
        Me.lbx_Item4.Location = New System.Drawing.Point(492, 341)
        Me.lbx_Item4.Name = "lbx_Item4"
        Me.lbx_Item4.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item4.TabIndex = 616
        Me.lbx_Item4.Visible = False
        '
        'lbx_Item3
        '
        Me.lbx_Item3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item3.FormattingEnabled = True
        Me.lbx_Item3.ItemHeight = 20
        Me.lbx_Item3.Location = New System.Drawing.Point(345, 341)
        Me.lbx_Item3.Name = "lbx_Item3"
        Me.lbx_Item3.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item3.TabIndex = 615
        Me.lbx_Item3.Visible = False
        '
        'lbx_Item2
        '
        Me.lbx_Item2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item2.FormattingEnabled = True
        Me.lbx_Item2.ItemHeight = 20
        Me.lbx_Item2.Location = New System.Drawing.Point(198, 341)
        Me.lbx_Item2.Name = "lbx_Item2"
        Me.lbx_Item2.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item2.TabIndex = 614
        Me.lbx_Item2.Visible = False
        '
        'lbx_Item1
        '
        Me.lbx_Item1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbx_Item1.FormattingEnabled = True
        Me.lbx_Item1.ItemHeight = 20
        Me.lbx_Item1.Location = New System.Drawing.Point(51, 341)
        Me.lbx_Item1.Name = "lbx_Item1"
        Me.lbx_Item1.Size = New System.Drawing.Size(140, 104)
        Me.lbx_Item1.TabIndex = 613
        Me.lbx_Item1.Visible = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label64.Location = New System.Drawing.Point(392, 78)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(203, 18)
        Me.Label64.TabIndex = 612
        Me.Label64.Text = "項目入力後ENTERキーで確定します"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.cbx_Item8)
        Me.GroupBox24.Controls.Add(Me.cbx_Item1)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName1)
        Me.GroupBox24.Controls.Add(Me.cbx_Item2)
        Me.GroupBox24.Controls.Add(Me.cbx_Item3)
        Me.GroupBox24.Controls.Add(Me.cbx_Item4)
        Me.GroupBox24.Controls.Add(Me.cbx_Item5)
        Me.GroupBox24.Controls.Add(Me.cbx_Item6)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName8)
        Me.GroupBox24.Controls.Add(Me.cbx_Item7)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName7)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName6)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName2)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName5)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName3)
        Me.GroupBox24.Controls.Add(Me.lb_ItemName4)
        Me.GroupBox24.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox24.Location = New System.Drawing.Point(31, 270)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(1207, 83)
        Me.GroupBox24.TabIndex = 611
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "リスト項目の設定"
        '
        'cbx_Item8
        '
        Me.cbx_Item8.Enabled = False
        Me.cbx_Item8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item8.FormattingEnabled = True
        Me.cbx_Item8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item8.Location = New System.Drawing.Point(1049, 42)
        Me.cbx_Item8.Name = "cbx_Item8"
        Me.cbx_Item8.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item8.TabIndex = 25
        '
        'cbx_Item1
        '
        Me.cbx_Item1.Enabled = False
        Me.cbx_Item1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item1.FormattingEnabled = True
        Me.cbx_Item1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item1.Location = New System.Drawing.Point(20, 42)
        Me.cbx_Item1.Name = "cbx_Item1"
        Me.cbx_Item1.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item1.TabIndex = 18
        '
        'lb_ItemName1
        '
        Me.lb_ItemName1.AutoSize = True
        Me.lb_ItemName1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName1.Location = New System.Drawing.Point(23, 21)
        Me.lb_ItemName1.Name = "lb_ItemName1"
        Me.lb_ItemName1.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName1.TabIndex = 555
        Me.lb_ItemName1.Text = "項目名１"
        Me.lb_ItemName1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbx_Item2
        '
        Me.cbx_Item2.Enabled = False
        Me.cbx_Item2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item2.FormattingEnabled = True
        Me.cbx_Item2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item2.Location = New System.Drawing.Point(167, 42)
        Me.cbx_Item2.Name = "cbx_Item2"
        Me.cbx_Item2.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item2.TabIndex = 19
        '
        'cbx_Item3
        '
        Me.cbx_Item3.Enabled = False
        Me.cbx_Item3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item3.FormattingEnabled = True
        Me.cbx_Item3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item3.Location = New System.Drawing.Point(314, 42)
        Me.cbx_Item3.Name = "cbx_Item3"
        Me.cbx_Item3.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item3.TabIndex = 20
        '
        'cbx_Item4
        '
        Me.cbx_Item4.Enabled = False
        Me.cbx_Item4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item4.FormattingEnabled = True
        Me.cbx_Item4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item4.Location = New System.Drawing.Point(461, 42)
        Me.cbx_Item4.Name = "cbx_Item4"
        Me.cbx_Item4.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item4.TabIndex = 21
        '
        'cbx_Item5
        '
        Me.cbx_Item5.Enabled = False
        Me.cbx_Item5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item5.FormattingEnabled = True
        Me.cbx_Item5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item5.Location = New System.Drawing.Point(608, 42)
        Me.cbx_Item5.Name = "cbx_Item5"
        Me.cbx_Item5.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item5.TabIndex = 22
        '
        'cbx_Item6
        '
        Me.cbx_Item6.Enabled = False
        Me.cbx_Item6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item6.FormattingEnabled = True
        Me.cbx_Item6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item6.Location = New System.Drawing.Point(755, 42)
        Me.cbx_Item6.Name = "cbx_Item6"
        Me.cbx_Item6.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item6.TabIndex = 23
        '
        'lb_ItemName8
        '
        Me.lb_ItemName8.AutoSize = True
        Me.lb_ItemName8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName8.Location = New System.Drawing.Point(1052, 21)
        Me.lb_ItemName8.Name = "lb_ItemName8"
        Me.lb_ItemName8.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName8.TabIndex = 562
        Me.lb_ItemName8.Text = "項目名８"
        Me.lb_ItemName8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbx_Item7
        '
        Me.cbx_Item7.Enabled = False
        Me.cbx_Item7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_Item7.FormattingEnabled = True
        Me.cbx_Item7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cbx_Item7.Location = New System.Drawing.Point(902, 42)
        Me.cbx_Item7.Name = "cbx_Item7"
        Me.cbx_Item7.Size = New System.Drawing.Size(140, 28)
        Me.cbx_Item7.TabIndex = 24
        '
        'lb_ItemName7
        '
        Me.lb_ItemName7.AutoSize = True
        Me.lb_ItemName7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName7.Location = New System.Drawing.Point(905, 21)
        Me.lb_ItemName7.Name = "lb_ItemName7"
        Me.lb_ItemName7.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName7.TabIndex = 561
        Me.lb_ItemName7.Text = "項目名７"
        Me.lb_ItemName7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb_ItemName6
        '
        Me.lb_ItemName6.AutoSize = True
        Me.lb_ItemName6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName6.Location = New System.Drawing.Point(758, 21)
        Me.lb_ItemName6.Name = "lb_ItemName6"
        Me.lb_ItemName6.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName6.TabIndex = 560
        Me.lb_ItemName6.Text = "項目名６"
        Me.lb_ItemName6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb_ItemName2
        '
        Me.lb_ItemName2.AutoSize = True
        Me.lb_ItemName2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName2.Location = New System.Drawing.Point(170, 21)
        Me.lb_ItemName2.Name = "lb_ItemName2"
        Me.lb_ItemName2.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName2.TabIndex = 556
        Me.lb_ItemName2.Text = "項目名２"
        Me.lb_ItemName2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb_ItemName5
        '
        Me.lb_ItemName5.AutoSize = True
        Me.lb_ItemName5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName5.Location = New System.Drawing.Point(611, 21)
        Me.lb_ItemName5.Name = "lb_ItemName5"
        Me.lb_ItemName5.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName5.TabIndex = 559
        Me.lb_ItemName5.Text = "項目名５"
        Me.lb_ItemName5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb_ItemName3
        '
        Me.lb_ItemName3.AutoSize = True
        Me.lb_ItemName3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName3.Location = New System.Drawing.Point(317, 21)
        Me.lb_ItemName3.Name = "lb_ItemName3"
        Me.lb_ItemName3.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName3.TabIndex = 557
        Me.lb_ItemName3.Text = "項目名３"
        Me.lb_ItemName3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb_ItemName4
        '
        Me.lb_ItemName4.AutoSize = True
        Me.lb_ItemName4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_ItemName4.Location = New System.Drawing.Point(464, 21)
        Me.lb_ItemName4.Name = "lb_ItemName4"
        Me.lb_ItemName4.Size = New System.Drawing.Size(70, 23)
        Me.lb_ItemName4.TabIndex = 558
        Me.lb_ItemName4.Text = "項目名４"
        Me.lb_ItemName4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Grp_KeyLayout
        '
        Me.Grp_KeyLayout.Controls.Add(Me.Label44)
        Me.Grp_KeyLayout.Controls.Add(Me.Label45)
        Me.Grp_KeyLayout.Controls.Add(Me.Label46)
        Me.Grp_KeyLayout.Controls.Add(Me.Label47)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr1)
        Me.Grp_KeyLayout.Controls.Add(Me.Label48)
        Me.Grp_KeyLayout.Controls.Add(Me.Label49)
        Me.Grp_KeyLayout.Controls.Add(Me.Label50)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox10)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox11)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox12)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox13)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox14)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox15)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox16)
        Me.Grp_KeyLayout.Controls.Add(Me.Label51)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr5)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr7)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr8)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr6)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName8)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName6)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName7)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName5)
        Me.Grp_KeyLayout.Controls.Add(Me.Label52)
        Me.Grp_KeyLayout.Controls.Add(Me.Label53)
        Me.Grp_KeyLayout.Controls.Add(Me.Label54)
        Me.Grp_KeyLayout.Controls.Add(Me.Label55)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox17)
        Me.Grp_KeyLayout.Controls.Add(Me.Label56)
        Me.Grp_KeyLayout.Controls.Add(Me.Label57)
        Me.Grp_KeyLayout.Controls.Add(Me.Label58)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox18)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox19)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox20)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox21)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox22)
        Me.Grp_KeyLayout.Controls.Add(Me.GroupBox23)
        Me.Grp_KeyLayout.Controls.Add(Me.Grp_Disp3)
        Me.Grp_KeyLayout.Controls.Add(Me.Label59)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr3)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr4)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_chr2)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName4)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName2)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName3)
        Me.Grp_KeyLayout.Controls.Add(Me.txb_ItemName1)
        Me.Grp_KeyLayout.Controls.Add(Me.Label60)
        Me.Grp_KeyLayout.Controls.Add(Me.Label61)
        Me.Grp_KeyLayout.Controls.Add(Me.Label62)
        Me.Grp_KeyLayout.Controls.Add(Me.Label63)
        Me.Grp_KeyLayout.Controls.Add(Me.Grp_Disp4)
        Me.Grp_KeyLayout.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Grp_KeyLayout.Location = New System.Drawing.Point(14, 88)
        Me.Grp_KeyLayout.Name = "Grp_KeyLayout"
        Me.Grp_KeyLayout.Size = New System.Drawing.Size(1240, 178)
        Me.Grp_KeyLayout.TabIndex = 610
        Me.Grp_KeyLayout.TabStop = False
        Me.Grp_KeyLayout.Text = "キーワード設定"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label44.Location = New System.Drawing.Point(943, 152)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(252, 18)
        Me.Label44.TabIndex = 589
        Me.Label44.Text = "文字数は全角換算で24文字以内（省略値12）"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label45.Location = New System.Drawing.Point(704, 152)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(140, 18)
        Me.Label45.TabIndex = 588
        Me.Label45.Text = "項目名は全角８文字以内"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label46.Location = New System.Drawing.Point(331, 152)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(252, 18)
        Me.Label46.TabIndex = 587
        Me.Label46.Text = "文字数は全角換算で24文字以内（省略値12）"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.DarkCyan
        Me.Label47.Location = New System.Drawing.Point(92, 152)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(140, 18)
        Me.Label47.TabIndex = 586
        Me.Label47.Text = "項目名は全角８文字以内"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txb_chr1
        '
        Me.txb_chr1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr1.Location = New System.Drawing.Point(334, 44)
        Me.txb_chr1.MaxLength = 2
        Me.txb_chr1.Name = "txb_chr1"
        Me.txb_chr1.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr1.TabIndex = 3
        Me.txb_chr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label48.Location = New System.Drawing.Point(1036, 24)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(68, 18)
        Me.Label48.TabIndex = 285
        Me.Label48.Text = "データ形式"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label49.Location = New System.Drawing.Point(943, 24)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(44, 18)
        Me.Label49.TabIndex = 284
        Me.Label49.Text = "文字数"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label50.Location = New System.Drawing.Point(804, 24)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(133, 18)
        Me.Label50.TabIndex = 283
        Me.Label50.Text = "項目を表示する/しない"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.rbt_cbx5)
        Me.GroupBox10.Controls.Add(Me.rbt_Date5)
        Me.GroupBox10.Controls.Add(Me.rbt_txbC5)
        Me.GroupBox10.Controls.Add(Me.rbt_txbN5)
        Me.GroupBox10.Location = New System.Drawing.Point(986, 35)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(242, 36)
        Me.GroupBox10.TabIndex = 279
        Me.GroupBox10.TabStop = False
        '
        'rbt_cbx5
        '
        Me.rbt_cbx5.AutoSize = True
        Me.rbt_cbx5.Location = New System.Drawing.Point(120, 12)
        Me.rbt_cbx5.Name = "rbt_cbx5"
        Me.rbt_cbx5.Size = New System.Drawing.Size(62, 22)
        Me.rbt_cbx5.TabIndex = 261
        Me.rbt_cbx5.Text = "リスト"
        Me.rbt_cbx5.UseVisualStyleBackColor = True
        '
        'rbt_Date5
        '
        Me.rbt_Date5.AutoSize = True
        Me.rbt_Date5.Location = New System.Drawing.Point(188, 12)
        Me.rbt_Date5.Name = "rbt_Date5"
        Me.rbt_Date5.Size = New System.Drawing.Size(50, 22)
        Me.rbt_Date5.TabIndex = 259
        Me.rbt_Date5.Text = "日付"
        Me.rbt_Date5.UseVisualStyleBackColor = True
        '
        'rbt_txbC5
        '
        Me.rbt_txbC5.AutoSize = True
        Me.rbt_txbC5.Checked = True
        Me.rbt_txbC5.Location = New System.Drawing.Point(7, 12)
        Me.rbt_txbC5.Name = "rbt_txbC5"
        Me.rbt_txbC5.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbC5.TabIndex = 0
        Me.rbt_txbC5.TabStop = True
        Me.rbt_txbC5.Text = "文字"
        Me.rbt_txbC5.UseVisualStyleBackColor = True
        '
        'rbt_txbN5
        '
        Me.rbt_txbN5.AutoSize = True
        Me.rbt_txbN5.Location = New System.Drawing.Point(64, 12)
        Me.rbt_txbN5.Name = "rbt_txbN5"
        Me.rbt_txbN5.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbN5.TabIndex = 1
        Me.rbt_txbN5.Text = "数値"
        Me.rbt_txbN5.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.rbt_cbx6)
        Me.GroupBox11.Controls.Add(Me.rbt_Date6)
        Me.GroupBox11.Controls.Add(Me.rbt_txbC6)
        Me.GroupBox11.Controls.Add(Me.rbt_txbN6)
        Me.GroupBox11.Location = New System.Drawing.Point(986, 61)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(242, 36)
        Me.GroupBox11.TabIndex = 280
        Me.GroupBox11.TabStop = False
        '
        'rbt_cbx6
        '
        Me.rbt_cbx6.AutoSize = True
        Me.rbt_cbx6.Location = New System.Drawing.Point(121, 12)
        Me.rbt_cbx6.Name = "rbt_cbx6"
        Me.rbt_cbx6.Size = New System.Drawing.Size(62, 22)
        Me.rbt_cbx6.TabIndex = 262
        Me.rbt_cbx6.Text = "リスト"
        Me.rbt_cbx6.UseVisualStyleBackColor = True
        '
        'rbt_Date6
        '
        Me.rbt_Date6.AutoSize = True
        Me.rbt_Date6.Location = New System.Drawing.Point(189, 12)
        Me.rbt_Date6.Name = "rbt_Date6"
        Me.rbt_Date6.Size = New System.Drawing.Size(50, 22)
        Me.rbt_Date6.TabIndex = 260
        Me.rbt_Date6.Text = "日付"
        Me.rbt_Date6.UseVisualStyleBackColor = True
        '
        'rbt_txbC6
        '
        Me.rbt_txbC6.AutoSize = True
        Me.rbt_txbC6.Checked = True
        Me.rbt_txbC6.Location = New System.Drawing.Point(7, 12)
        Me.rbt_txbC6.Name = "rbt_txbC6"
        Me.rbt_txbC6.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbC6.TabIndex = 0
        Me.rbt_txbC6.TabStop = True
        Me.rbt_txbC6.Text = "文字"
        Me.rbt_txbC6.UseVisualStyleBackColor = True
        '
        'rbt_txbN6
        '
        Me.rbt_txbN6.AutoSize = True
        Me.rbt_txbN6.Location = New System.Drawing.Point(64, 12)
        Me.rbt_txbN6.Name = "rbt_txbN6"
        Me.rbt_txbN6.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbN6.TabIndex = 1
        Me.rbt_txbN6.Text = "数値"
        Me.rbt_txbN6.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.rbt_cbx7)
        Me.GroupBox12.Controls.Add(Me.rbt_Date7)
        Me.GroupBox12.Controls.Add(Me.rbt_txbC7)
        Me.GroupBox12.Controls.Add(Me.rbt_txbN7)
        Me.GroupBox12.Location = New System.Drawing.Point(986, 87)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(242, 36)
        Me.GroupBox12.TabIndex = 281
        Me.GroupBox12.TabStop = False
        '
        'rbt_cbx7
        '
        Me.rbt_cbx7.AutoSize = True
        Me.rbt_cbx7.Location = New System.Drawing.Point(121, 12)
        Me.rbt_cbx7.Name = "rbt_cbx7"
        Me.rbt_cbx7.Size = New System.Drawing.Size(62, 22)
        Me.rbt_cbx7.TabIndex = 262
        Me.rbt_cbx7.Text = "リスト"
        Me.rbt_cbx7.UseVisualStyleBackColor = True
        '
        'rbt_Date7
        '
        Me.rbt_Date7.AutoSize = True
        Me.rbt_Date7.Location = New System.Drawing.Point(188, 12)
        Me.rbt_Date7.Name = "rbt_Date7"
        Me.rbt_Date7.Size = New System.Drawing.Size(50, 22)
        Me.rbt_Date7.TabIndex = 261
        Me.rbt_Date7.Text = "日付"
        Me.rbt_Date7.UseVisualStyleBackColor = True
        '
        'rbt_txbC7
        '
        Me.rbt_txbC7.AutoSize = True
        Me.rbt_txbC7.Checked = True
        Me.rbt_txbC7.Location = New System.Drawing.Point(7, 12)
        Me.rbt_txbC7.Name = "rbt_txbC7"
        Me.rbt_txbC7.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbC7.TabIndex = 0
        Me.rbt_txbC7.TabStop = True
        Me.rbt_txbC7.Text = "文字"
        Me.rbt_txbC7.UseVisualStyleBackColor = True
        '
        'rbt_txbN7
        '
        Me.rbt_txbN7.AutoSize = True
        Me.rbt_txbN7.Location = New System.Drawing.Point(64, 12)
        Me.rbt_txbN7.Name = "rbt_txbN7"
        Me.rbt_txbN7.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbN7.TabIndex = 1
        Me.rbt_txbN7.Text = "数値"
        Me.rbt_txbN7.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.rbt_cbx8)
        Me.GroupBox13.Controls.Add(Me.rbt_Date8)
        Me.GroupBox13.Controls.Add(Me.rbt_txbN8)
        Me.GroupBox13.Controls.Add(Me.rbt_txbC8)
        Me.GroupBox13.Location = New System.Drawing.Point(986, 113)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(242, 36)
        Me.GroupBox13.TabIndex = 282
        Me.GroupBox13.TabStop = False
        '
        'rbt_cbx8
        '
        Me.rbt_cbx8.AutoSize = True
        Me.rbt_cbx8.Location = New System.Drawing.Point(121, 12)
        Me.rbt_cbx8.Name = "rbt_cbx8"
        Me.rbt_cbx8.Size = New System.Drawing.Size(62, 22)
        Me.rbt_cbx8.TabIndex = 262
        Me.rbt_cbx8.Text = "リスト"
        Me.rbt_cbx8.UseVisualStyleBackColor = True
        '
        'rbt_Date8
        '
        Me.rbt_Date8.AutoSize = True
        Me.rbt_Date8.Location = New System.Drawing.Point(188, 12)
        Me.rbt_Date8.Name = "rbt_Date8"
        Me.rbt_Date8.Size = New System.Drawing.Size(50, 22)
        Me.rbt_Date8.TabIndex = 261
        Me.rbt_Date8.Text = "日付"
        Me.rbt_Date8.UseVisualStyleBackColor = True
        '
        'rbt_txbN8
        '
        Me.rbt_txbN8.AutoSize = True
        Me.rbt_txbN8.Location = New System.Drawing.Point(64, 12)
        Me.rbt_txbN8.Name = "rbt_txbN8"
        Me.rbt_txbN8.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbN8.TabIndex = 1
        Me.rbt_txbN8.Text = "数値"
        Me.rbt_txbN8.UseVisualStyleBackColor = True
        '
        'rbt_txbC8
        '
        Me.rbt_txbC8.AutoSize = True
        Me.rbt_txbC8.Checked = True
        Me.rbt_txbC8.Location = New System.Drawing.Point(7, 12)
        Me.rbt_txbC8.Name = "rbt_txbC8"
        Me.rbt_txbC8.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbC8.TabIndex = 0
        Me.rbt_txbC8.TabStop = True
        Me.rbt_txbC8.Text = "文字"
        Me.rbt_txbC8.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.rbt_dspoff5)
        Me.GroupBox14.Controls.Add(Me.rbt_dspon5)
        Me.GroupBox14.Location = New System.Drawing.Point(810, 35)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(129, 36)
        Me.GroupBox14.TabIndex = 275
        Me.GroupBox14.TabStop = False
        '
        'rbt_dspoff5
        '
        Me.rbt_dspoff5.AutoSize = True
        Me.rbt_dspoff5.Checked = True
        Me.rbt_dspoff5.Location = New System.Drawing.Point(65, 12)
        Me.rbt_dspoff5.Name = "rbt_dspoff5"
        Me.rbt_dspoff5.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff5.TabIndex = 1
        Me.rbt_dspoff5.TabStop = True
        Me.rbt_dspoff5.Text = "非表示"
        Me.rbt_dspoff5.UseVisualStyleBackColor = True
        '
        'rbt_dspon5
        '
        Me.rbt_dspon5.AutoSize = True
        Me.rbt_dspon5.Location = New System.Drawing.Point(7, 12)
        Me.rbt_dspon5.Name = "rbt_dspon5"
        Me.rbt_dspon5.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon5.TabIndex = 0
        Me.rbt_dspon5.Text = "表示"
        Me.rbt_dspon5.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.rbt_dspoff6)
        Me.GroupBox15.Controls.Add(Me.rbt_dspon6)
        Me.GroupBox15.Location = New System.Drawing.Point(810, 61)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(129, 36)
        Me.GroupBox15.TabIndex = 276
        Me.GroupBox15.TabStop = False
        '
        'rbt_dspoff6
        '
        Me.rbt_dspoff6.AutoSize = True
        Me.rbt_dspoff6.Checked = True
        Me.rbt_dspoff6.Location = New System.Drawing.Point(65, 10)
        Me.rbt_dspoff6.Name = "rbt_dspoff6"
        Me.rbt_dspoff6.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff6.TabIndex = 1
        Me.rbt_dspoff6.TabStop = True
        Me.rbt_dspoff6.Text = "非表示"
        Me.rbt_dspoff6.UseVisualStyleBackColor = True
        '
        'rbt_dspon6
        '
        Me.rbt_dspon6.AutoSize = True
        Me.rbt_dspon6.Location = New System.Drawing.Point(7, 10)
        Me.rbt_dspon6.Name = "rbt_dspon6"
        Me.rbt_dspon6.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon6.TabIndex = 0
        Me.rbt_dspon6.Text = "表示"
        Me.rbt_dspon6.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.rbt_dspoff7)
        Me.GroupBox16.Controls.Add(Me.rbt_dspon7)
        Me.GroupBox16.Location = New System.Drawing.Point(810, 87)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(129, 36)
        Me.GroupBox16.TabIndex = 277
        Me.GroupBox16.TabStop = False
        '
        'rbt_dspoff7
        '
        Me.rbt_dspoff7.AutoSize = True
        Me.rbt_dspoff7.Checked = True
        Me.rbt_dspoff7.Location = New System.Drawing.Point(65, 12)
        Me.rbt_dspoff7.Name = "rbt_dspoff7"
        Me.rbt_dspoff7.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff7.TabIndex = 1
        Me.rbt_dspoff7.TabStop = True
        Me.rbt_dspoff7.Text = "非表示"
        Me.rbt_dspoff7.UseVisualStyleBackColor = True
        '
        'rbt_dspon7
        '
        Me.rbt_dspon7.AutoSize = True
        Me.rbt_dspon7.Location = New System.Drawing.Point(7, 12)
        Me.rbt_dspon7.Name = "rbt_dspon7"
        Me.rbt_dspon7.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon7.TabIndex = 0
        Me.rbt_dspon7.Text = "表示"
        Me.rbt_dspon7.UseVisualStyleBackColor = True
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label51.Location = New System.Drawing.Point(733, 24)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(44, 18)
        Me.Label51.TabIndex = 274
        Me.Label51.Text = "項目名"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txb_chr5
        '
        Me.txb_chr5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr5.Location = New System.Drawing.Point(946, 44)
        Me.txb_chr5.MaxLength = 2
        Me.txb_chr5.Name = "txb_chr5"
        Me.txb_chr5.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr5.TabIndex = 11
        Me.txb_chr5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_chr7
        '
        Me.txb_chr7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr7.Location = New System.Drawing.Point(946, 96)
        Me.txb_chr7.MaxLength = 2
        Me.txb_chr7.Name = "txb_chr7"
        Me.txb_chr7.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr7.TabIndex = 15
        Me.txb_chr7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_chr8
        '
        Me.txb_chr8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr8.Location = New System.Drawing.Point(946, 122)
        Me.txb_chr8.MaxLength = 2
        Me.txb_chr8.Name = "txb_chr8"
        Me.txb_chr8.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr8.TabIndex = 17
        Me.txb_chr8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_chr6
        '
        Me.txb_chr6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr6.Location = New System.Drawing.Point(946, 70)
        Me.txb_chr6.MaxLength = 2
        Me.txb_chr6.Name = "txb_chr6"
        Me.txb_chr6.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr6.TabIndex = 13
        Me.txb_chr6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_ItemName8
        '
        Me.txb_ItemName8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName8.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName8.Location = New System.Drawing.Point(708, 122)
        Me.txb_ItemName8.Name = "txb_ItemName8"
        Me.txb_ItemName8.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName8.TabIndex = 16
        '
        'txb_ItemName6
        '
        Me.txb_ItemName6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName6.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName6.Location = New System.Drawing.Point(708, 70)
        Me.txb_ItemName6.Name = "txb_ItemName6"
        Me.txb_ItemName6.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName6.TabIndex = 12
        '
        'txb_ItemName7
        '
        Me.txb_ItemName7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName7.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName7.Location = New System.Drawing.Point(708, 96)
        Me.txb_ItemName7.Name = "txb_ItemName7"
        Me.txb_ItemName7.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName7.TabIndex = 14
        '
        'txb_ItemName5
        '
        Me.txb_ItemName5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName5.Location = New System.Drawing.Point(708, 44)
        Me.txb_ItemName5.Name = "txb_ItemName5"
        Me.txb_ItemName5.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName5.TabIndex = 10
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label52.Location = New System.Drawing.Point(636, 123)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(70, 23)
        Me.Label52.TabIndex = 265
        Me.Label52.Text = "項目名８"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label53.Location = New System.Drawing.Point(636, 97)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(70, 23)
        Me.Label53.TabIndex = 264
        Me.Label53.Text = "項目名７"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(636, 44)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(70, 23)
        Me.Label54.TabIndex = 262
        Me.Label54.Text = "項目名５"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label55.Location = New System.Drawing.Point(636, 71)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(70, 23)
        Me.Label55.TabIndex = 263
        Me.Label55.Text = "項目名６"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.rbt_dspoff8)
        Me.GroupBox17.Controls.Add(Me.rbt_dspon8)
        Me.GroupBox17.Location = New System.Drawing.Point(810, 113)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(129, 36)
        Me.GroupBox17.TabIndex = 278
        Me.GroupBox17.TabStop = False
        '
        'rbt_dspoff8
        '
        Me.rbt_dspoff8.AutoSize = True
        Me.rbt_dspoff8.Checked = True
        Me.rbt_dspoff8.Location = New System.Drawing.Point(65, 12)
        Me.rbt_dspoff8.Name = "rbt_dspoff8"
        Me.rbt_dspoff8.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff8.TabIndex = 1
        Me.rbt_dspoff8.TabStop = True
        Me.rbt_dspoff8.Text = "非表示"
        Me.rbt_dspoff8.UseVisualStyleBackColor = True
        '
        'rbt_dspon8
        '
        Me.rbt_dspon8.AutoSize = True
        Me.rbt_dspon8.Location = New System.Drawing.Point(7, 12)
        Me.rbt_dspon8.Name = "rbt_dspon8"
        Me.rbt_dspon8.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon8.TabIndex = 0
        Me.rbt_dspon8.Text = "表示"
        Me.rbt_dspon8.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label56.Location = New System.Drawing.Point(424, 24)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(68, 18)
        Me.Label56.TabIndex = 261
        Me.Label56.Text = "データ形式"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label57.Location = New System.Drawing.Point(331, 24)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(44, 18)
        Me.Label57.TabIndex = 260
        Me.Label57.Text = "文字数"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label58.Location = New System.Drawing.Point(192, 24)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(133, 18)
        Me.Label58.TabIndex = 259
        Me.Label58.Text = "項目を表示する/しない"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.rbt_cbx1)
        Me.GroupBox18.Controls.Add(Me.rbt_Date1)
        Me.GroupBox18.Controls.Add(Me.rbt_txbC1)
        Me.GroupBox18.Controls.Add(Me.rbt_txbN1)
        Me.GroupBox18.Location = New System.Drawing.Point(374, 35)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(242, 36)
        Me.GroupBox18.TabIndex = 255
        Me.GroupBox18.TabStop = False
        '
        'rbt_cbx1
        '
        Me.rbt_cbx1.AutoSize = True
        Me.rbt_cbx1.Location = New System.Drawing.Point(120, 12)
        Me.rbt_cbx1.Name = "rbt_cbx1"
        Me.rbt_cbx1.Size = New System.Drawing.Size(62, 22)
        Me.rbt_cbx1.TabIndex = 260
        Me.rbt_cbx1.Text = "リスト"
        Me.rbt_cbx1.UseVisualStyleBackColor = True
        '
        'rbt_Date1
        '
        Me.rbt_Date1.AutoSize = True
        Me.rbt_Date1.Location = New System.Drawing.Point(188, 12)
        Me.rbt_Date1.Name = "rbt_Date1"
        Me.rbt_Date1.Size = New System.Drawing.Size(50, 22)
        Me.rbt_Date1.TabIndex = 259
        Me.rbt_Date1.Text = "日付"
        Me.rbt_Date1.UseVisualStyleBackColor = True
        '
        'rbt_txbC1
        '
        Me.rbt_txbC1.AutoSize = True
        Me.rbt_txbC1.Checked = True
        Me.rbt_txbC1.Location = New System.Drawing.Point(7, 12)
        Me.rbt_txbC1.Name = "rbt_txbC1"
        Me.rbt_txbC1.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbC1.TabIndex = 0
        Me.rbt_txbC1.TabStop = True
        Me.rbt_txbC1.Text = "文字"
        Me.rbt_txbC1.UseVisualStyleBackColor = True
        '
        'rbt_txbN1
        '
        Me.rbt_txbN1.AutoSize = True
        Me.rbt_txbN1.Location = New System.Drawing.Point(64, 12)
        Me.rbt_txbN1.Name = "rbt_txbN1"
        Me.rbt_txbN1.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbN1.TabIndex = 1
        Me.rbt_txbN1.Text = "数値"
        Me.rbt_txbN1.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.rbt_cbx2)
        Me.GroupBox19.Controls.Add(Me.rbt_Date2)
        Me.GroupBox19.Controls.Add(Me.rbt_txbC2)
        Me.GroupBox19.Controls.Add(Me.rbt_txbN2)
        Me.GroupBox19.Location = New System.Drawing.Point(374, 61)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(242, 36)
        Me.GroupBox19.TabIndex = 256
        Me.GroupBox19.TabStop = False
        '
        'rbt_cbx2
        '
        Me.rbt_cbx2.AutoSize = True
        Me.rbt_cbx2.Location = New System.Drawing.Point(120, 12)
        Me.rbt_cbx2.Name = "rbt_cbx2"
        Me.rbt_cbx2.Size = New System.Drawing.Size(62, 22)
        Me.rbt_cbx2.TabIndex = 261
        Me.rbt_cbx2.Text = "リスト"
        Me.rbt_cbx2.UseVisualStyleBackColor = True
        '
        'rbt_Date2
        '
        Me.rbt_Date2.AutoSize = True
        Me.rbt_Date2.Location = New System.Drawing.Point(188, 12)
        Me.rbt_Date2.Name = "rbt_Date2"
        Me.rbt_Date2.Size = New System.Drawing.Size(50, 22)
        Me.rbt_Date2.TabIndex = 260
        Me.rbt_Date2.Text = "日付"
        Me.rbt_Date2.UseVisualStyleBackColor = True
        '
        'rbt_txbC2
        '
        Me.rbt_txbC2.AutoSize = True
        Me.rbt_txbC2.Checked = True
        Me.rbt_txbC2.Location = New System.Drawing.Point(7, 12)
        Me.rbt_txbC2.Name = "rbt_txbC2"
        Me.rbt_txbC2.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbC2.TabIndex = 0
        Me.rbt_txbC2.TabStop = True
        Me.rbt_txbC2.Text = "文字"
        Me.rbt_txbC2.UseVisualStyleBackColor = True
        '
        'rbt_txbN2
        '
        Me.rbt_txbN2.AutoSize = True
        Me.rbt_txbN2.Location = New System.Drawing.Point(64, 12)
        Me.rbt_txbN2.Name = "rbt_txbN2"
        Me.rbt_txbN2.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbN2.TabIndex = 1
        Me.rbt_txbN2.Text = "数値"
        Me.rbt_txbN2.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.rbt_cbx3)
        Me.GroupBox20.Controls.Add(Me.rbt_Date3)
        Me.GroupBox20.Controls.Add(Me.rbt_txbC3)
        Me.GroupBox20.Controls.Add(Me.rbt_txbN3)
        Me.GroupBox20.Location = New System.Drawing.Point(374, 87)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(242, 36)
        Me.GroupBox20.TabIndex = 257
        Me.GroupBox20.TabStop = False
        '
        'rbt_cbx3
        '
        Me.rbt_cbx3.AutoSize = True
        Me.rbt_cbx3.Location = New System.Drawing.Point(120, 12)
        Me.rbt_cbx3.Name = "rbt_cbx3"
        Me.rbt_cbx3.Size = New System.Drawing.Size(62, 22)
        Me.rbt_cbx3.TabIndex = 262
        Me.rbt_cbx3.Text = "リスト"
        Me.rbt_cbx3.UseVisualStyleBackColor = True
        '
        'rbt_Date3
        '
        Me.rbt_Date3.AutoSize = True
        Me.rbt_Date3.Location = New System.Drawing.Point(188, 12)
        Me.rbt_Date3.Name = "rbt_Date3"
        Me.rbt_Date3.Size = New System.Drawing.Size(50, 22)
        Me.rbt_Date3.TabIndex = 261
        Me.rbt_Date3.Text = "日付"
        Me.rbt_Date3.UseVisualStyleBackColor = True
        '
        'rbt_txbC3
        '
        Me.rbt_txbC3.AutoSize = True
        Me.rbt_txbC3.Checked = True
        Me.rbt_txbC3.Location = New System.Drawing.Point(7, 12)
        Me.rbt_txbC3.Name = "rbt_txbC3"
        Me.rbt_txbC3.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbC3.TabIndex = 0
        Me.rbt_txbC3.TabStop = True
        Me.rbt_txbC3.Text = "文字"
        Me.rbt_txbC3.UseVisualStyleBackColor = True
        '
        'rbt_txbN3
        '
        Me.rbt_txbN3.AutoSize = True
        Me.rbt_txbN3.Location = New System.Drawing.Point(64, 12)
        Me.rbt_txbN3.Name = "rbt_txbN3"
        Me.rbt_txbN3.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbN3.TabIndex = 1
        Me.rbt_txbN3.Text = "数値"
        Me.rbt_txbN3.UseVisualStyleBackColor = True
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.rbt_cbx4)
        Me.GroupBox21.Controls.Add(Me.rbt_txbN4)
        Me.GroupBox21.Controls.Add(Me.rbt_Date4)
        Me.GroupBox21.Controls.Add(Me.rbt_txbC4)
        Me.GroupBox21.Location = New System.Drawing.Point(374, 113)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(242, 36)
        Me.GroupBox21.TabIndex = 258
        Me.GroupBox21.TabStop = False
        '
        'rbt_cbx4
        '
        Me.rbt_cbx4.AutoSize = True
        Me.rbt_cbx4.Location = New System.Drawing.Point(120, 12)
        Me.rbt_cbx4.Name = "rbt_cbx4"
        Me.rbt_cbx4.Size = New System.Drawing.Size(62, 22)
        Me.rbt_cbx4.TabIndex = 262
        Me.rbt_cbx4.Text = "リスト"
        Me.rbt_cbx4.UseVisualStyleBackColor = True
        '
        'rbt_txbN4
        '
        Me.rbt_txbN4.AutoSize = True
        Me.rbt_txbN4.Location = New System.Drawing.Point(64, 12)
        Me.rbt_txbN4.Name = "rbt_txbN4"
        Me.rbt_txbN4.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbN4.TabIndex = 1
        Me.rbt_txbN4.Text = "数値"
        Me.rbt_txbN4.UseVisualStyleBackColor = True
        '
        'rbt_Date4
        '
        Me.rbt_Date4.AutoSize = True
        Me.rbt_Date4.Location = New System.Drawing.Point(188, 12)
        Me.rbt_Date4.Name = "rbt_Date4"
        Me.rbt_Date4.Size = New System.Drawing.Size(50, 22)
        Me.rbt_Date4.TabIndex = 261
        Me.rbt_Date4.Text = "日付"
        Me.rbt_Date4.UseVisualStyleBackColor = True
        '
        'rbt_txbC4
        '
        Me.rbt_txbC4.AutoSize = True
        Me.rbt_txbC4.Checked = True
        Me.rbt_txbC4.Location = New System.Drawing.Point(7, 12)
        Me.rbt_txbC4.Name = "rbt_txbC4"
        Me.rbt_txbC4.Size = New System.Drawing.Size(50, 22)
        Me.rbt_txbC4.TabIndex = 0
        Me.rbt_txbC4.TabStop = True
        Me.rbt_txbC4.Text = "文字"
        Me.rbt_txbC4.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.rbt_dspoff1)
        Me.GroupBox22.Controls.Add(Me.rbt_dspon1)
        Me.GroupBox22.Location = New System.Drawing.Point(198, 35)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(129, 36)
        Me.GroupBox22.TabIndex = 251
        Me.GroupBox22.TabStop = False
        '
        'rbt_dspoff1
        '
        Me.rbt_dspoff1.AutoSize = True
        Me.rbt_dspoff1.Checked = True
        Me.rbt_dspoff1.Location = New System.Drawing.Point(65, 12)
        Me.rbt_dspoff1.Name = "rbt_dspoff1"
        Me.rbt_dspoff1.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff1.TabIndex = 1
        Me.rbt_dspoff1.TabStop = True
        Me.rbt_dspoff1.Text = "非表示"
        Me.rbt_dspoff1.UseVisualStyleBackColor = True
        '
        'rbt_dspon1
        '
        Me.rbt_dspon1.AutoSize = True
        Me.rbt_dspon1.Location = New System.Drawing.Point(7, 12)
        Me.rbt_dspon1.Name = "rbt_dspon1"
        Me.rbt_dspon1.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon1.TabIndex = 0
        Me.rbt_dspon1.Text = "表示"
        Me.rbt_dspon1.UseVisualStyleBackColor = True
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.rbt_dspoff2)
        Me.GroupBox23.Controls.Add(Me.rbt_dspon2)
        Me.GroupBox23.Location = New System.Drawing.Point(198, 61)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(129, 36)
        Me.GroupBox23.TabIndex = 252
        Me.GroupBox23.TabStop = False
        '
        'rbt_dspoff2
        '
        Me.rbt_dspoff2.AutoSize = True
        Me.rbt_dspoff2.Checked = True
        Me.rbt_dspoff2.Location = New System.Drawing.Point(65, 10)
        Me.rbt_dspoff2.Name = "rbt_dspoff2"
        Me.rbt_dspoff2.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff2.TabIndex = 1
        Me.rbt_dspoff2.TabStop = True
        Me.rbt_dspoff2.Text = "非表示"
        Me.rbt_dspoff2.UseVisualStyleBackColor = True
        '
        'rbt_dspon2
        '
        Me.rbt_dspon2.AutoSize = True
        Me.rbt_dspon2.Location = New System.Drawing.Point(7, 10)
        Me.rbt_dspon2.Name = "rbt_dspon2"
        Me.rbt_dspon2.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon2.TabIndex = 0
        Me.rbt_dspon2.Text = "表示"
        Me.rbt_dspon2.UseVisualStyleBackColor = True
        '
        'Grp_Disp3
        '
        Me.Grp_Disp3.Controls.Add(Me.rbt_dspoff3)
        Me.Grp_Disp3.Controls.Add(Me.rbt_dspon3)
        Me.Grp_Disp3.Location = New System.Drawing.Point(198, 87)
        Me.Grp_Disp3.Name = "Grp_Disp3"
        Me.Grp_Disp3.Size = New System.Drawing.Size(129, 36)
        Me.Grp_Disp3.TabIndex = 253
        Me.Grp_Disp3.TabStop = False
        '
        'rbt_dspoff3
        '
        Me.rbt_dspoff3.AutoSize = True
        Me.rbt_dspoff3.Checked = True
        Me.rbt_dspoff3.Location = New System.Drawing.Point(65, 12)
        Me.rbt_dspoff3.Name = "rbt_dspoff3"
        Me.rbt_dspoff3.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff3.TabIndex = 1
        Me.rbt_dspoff3.TabStop = True
        Me.rbt_dspoff3.Text = "非表示"
        Me.rbt_dspoff3.UseVisualStyleBackColor = True
        '
        'rbt_dspon3
        '
        Me.rbt_dspon3.AutoSize = True
        Me.rbt_dspon3.Location = New System.Drawing.Point(7, 12)
        Me.rbt_dspon3.Name = "rbt_dspon3"
        Me.rbt_dspon3.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon3.TabIndex = 0
        Me.rbt_dspon3.Text = "表示"
        Me.rbt_dspon3.UseVisualStyleBackColor = True
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.SeaGreen
        Me.Label59.Location = New System.Drawing.Point(120, 24)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(44, 18)
        Me.Label59.TabIndex = 250
        Me.Label59.Text = "項目名"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txb_chr3
        '
        Me.txb_chr3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr3.Location = New System.Drawing.Point(334, 96)
        Me.txb_chr3.MaxLength = 2
        Me.txb_chr3.Name = "txb_chr3"
        Me.txb_chr3.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr3.TabIndex = 7
        Me.txb_chr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_chr4
        '
        Me.txb_chr4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr4.Location = New System.Drawing.Point(334, 122)
        Me.txb_chr4.MaxLength = 2
        Me.txb_chr4.Name = "txb_chr4"
        Me.txb_chr4.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr4.TabIndex = 9
        Me.txb_chr4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_chr2
        '
        Me.txb_chr2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_chr2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txb_chr2.Location = New System.Drawing.Point(334, 70)
        Me.txb_chr2.MaxLength = 2
        Me.txb_chr2.Name = "txb_chr2"
        Me.txb_chr2.Size = New System.Drawing.Size(34, 27)
        Me.txb_chr2.TabIndex = 5
        Me.txb_chr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_ItemName4
        '
        Me.txb_ItemName4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName4.Location = New System.Drawing.Point(95, 122)
        Me.txb_ItemName4.Name = "txb_ItemName4"
        Me.txb_ItemName4.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName4.TabIndex = 8
        '
        'txb_ItemName2
        '
        Me.txb_ItemName2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName2.Location = New System.Drawing.Point(95, 70)
        Me.txb_ItemName2.Name = "txb_ItemName2"
        Me.txb_ItemName2.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName2.TabIndex = 4
        '
        'txb_ItemName3
        '
        Me.txb_ItemName3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName3.Location = New System.Drawing.Point(95, 96)
        Me.txb_ItemName3.Name = "txb_ItemName3"
        Me.txb_ItemName3.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName3.TabIndex = 6
        '
        'txb_ItemName1
        '
        Me.txb_ItemName1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_ItemName1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txb_ItemName1.Location = New System.Drawing.Point(95, 44)
        Me.txb_ItemName1.Name = "txb_ItemName1"
        Me.txb_ItemName1.Size = New System.Drawing.Size(96, 27)
        Me.txb_ItemName1.TabIndex = 2
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label60.Location = New System.Drawing.Point(23, 123)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(70, 23)
        Me.Label60.TabIndex = 240
        Me.Label60.Text = "項目名４"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(23, 97)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(70, 23)
        Me.Label61.TabIndex = 236
        Me.Label61.Text = "項目名３"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label62.Location = New System.Drawing.Point(23, 44)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(70, 23)
        Me.Label62.TabIndex = 219
        Me.Label62.Text = "項目名１"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label63.Location = New System.Drawing.Point(23, 71)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(70, 23)
        Me.Label63.TabIndex = 226
        Me.Label63.Text = "項目名２"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Grp_Disp4
        '
        Me.Grp_Disp4.Controls.Add(Me.rbt_dspoff4)
        Me.Grp_Disp4.Controls.Add(Me.rbt_dspon4)
        Me.Grp_Disp4.Location = New System.Drawing.Point(198, 113)
        Me.Grp_Disp4.Name = "Grp_Disp4"
        Me.Grp_Disp4.Size = New System.Drawing.Size(129, 36)
        Me.Grp_Disp4.TabIndex = 254
        Me.Grp_Disp4.TabStop = False
        '
        'rbt_dspoff4
        '
        Me.rbt_dspoff4.AutoSize = True
        Me.rbt_dspoff4.Checked = True
        Me.rbt_dspoff4.Location = New System.Drawing.Point(65, 12)
        Me.rbt_dspoff4.Name = "rbt_dspoff4"
        Me.rbt_dspoff4.Size = New System.Drawing.Size(62, 22)
        Me.rbt_dspoff4.TabIndex = 1
        Me.rbt_dspoff4.TabStop = True
        Me.rbt_dspoff4.Text = "非表示"
        Me.rbt_dspoff4.UseVisualStyleBackColor = True
        '
        'rbt_dspon4
        '
        Me.rbt_dspon4.AutoSize = True
        Me.rbt_dspon4.Location = New System.Drawing.Point(7, 12)
        Me.rbt_dspon4.Name = "rbt_dspon4"
        Me.rbt_dspon4.Size = New System.Drawing.Size(50, 22)
        Me.rbt_dspon4.TabIndex = 0
        Me.rbt_dspon4.Text = "表示"
        Me.rbt_dspon4.UseVisualStyleBackColor = True
        '
        'lb_DocKindMsg
        '
        Me.lb_DocKindMsg.AutoSize = True
        Me.lb_DocKindMsg.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_DocKindMsg.ForeColor = System.Drawing.Color.Navy
        Me.lb_DocKindMsg.Location = New System.Drawing.Point(266, 58)
        Me.lb_DocKindMsg.Name = "lb_DocKindMsg"
        Me.lb_DocKindMsg.Size = New System.Drawing.Size(120, 23)
        Me.lb_DocKindMsg.TabIndex = 609
        Me.lb_DocKindMsg.Text = "lb_DocKindMsg"
        '
        'cbx_DocKind
        '
        Me.cbx_DocKind.BackColor = System.Drawing.Color.Azure
        Me.cbx_DocKind.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_DocKind.FormattingEnabled = True
        Me.cbx_DocKind.Location = New System.Drawing.Point(115, 51)
        Me.cbx_DocKind.Name = "cbx_DocKind"
        Me.cbx_DocKind.Size = New System.Drawing.Size(145, 28)
        Me.cbx_DocKind.TabIndex = 606
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(28, 53)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(85, 23)
        Me.Label43.TabIndex = 608
        Me.Label43.Text = "文書の種類"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SavedMsg2
        '
        Me.SavedMsg2.AutoSize = True
        Me.SavedMsg2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SavedMsg2.ForeColor = System.Drawing.Color.Navy
        Me.SavedMsg2.Location = New System.Drawing.Point(738, 577)
        Me.SavedMsg2.Name = "SavedMsg2"
        Me.SavedMsg2.Size = New System.Drawing.Size(282, 20)
        Me.SavedMsg2.TabIndex = 624
        Me.SavedMsg2.Text = "設定内容を項目定義ファイルに保存しました。"
        '
        'btn_Set2_m
        '
        Me.btn_Set2_m.Image = CType(resources.GetObject("btn_Set2_m.Image"), System.Drawing.Image)
        Me.btn_Set2_m.Location = New System.Drawing.Point(843, 519)
        Me.btn_Set2_m.Name = "btn_Set2_m"
        Me.btn_Set2_m.Size = New System.Drawing.Size(96, 48)
        Me.btn_Set2_m.TabIndex = 622
        Me.btn_Set2_m.TabStop = False
        Me.btn_Set2_m.Visible = False
        '
        'btn_Set2
        '
        Me.btn_Set2.Image = CType(resources.GetObject("btn_Set2.Image"), System.Drawing.Image)
        Me.btn_Set2.Location = New System.Drawing.Point(843, 519)
        Me.btn_Set2.Name = "btn_Set2"
        Me.btn_Set2.Size = New System.Drawing.Size(96, 48)
        Me.btn_Set2.TabIndex = 623
        Me.btn_Set2.TabStop = False
        '
        'grp_PreView
        '
        Me.grp_PreView.BackColor = System.Drawing.Color.PowderBlue
        Me.grp_PreView.Controls.Add(Me.txb_Item1S)
        Me.grp_PreView.Controls.Add(Me.txb_Item8S)
        Me.grp_PreView.Controls.Add(Me.txb_Item7S)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem1)
        Me.grp_PreView.Controls.Add(Me.txb_Item6S)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem8)
        Me.grp_PreView.Controls.Add(Me.txb_Item5S)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem8)
        Me.grp_PreView.Controls.Add(Me.txb_Item4S)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem8)
        Me.grp_PreView.Controls.Add(Me.txb_Item3S)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem7)
        Me.grp_PreView.Controls.Add(Me.txb_Item2S)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem4)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem6)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem7)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem7)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem5)
        Me.grp_PreView.Controls.Add(Me.Cbx_KeyItem8)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem6)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem4)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem6)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem3)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem5)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem3)
        Me.grp_PreView.Controls.Add(Me.dtp_KeyItem2)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem5)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem4)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem1)
        Me.grp_PreView.Controls.Add(Me.lb_KeyItem2)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem7)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem3)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem6)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem5)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem4)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem2)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem3)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem2)
        Me.grp_PreView.Controls.Add(Me.txb_KeyItem1)
        Me.grp_PreView.Controls.Add(Me.cbx_KeyItem1)
        Me.grp_PreView.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp_PreView.Location = New System.Drawing.Point(51, 448)
        Me.grp_PreView.Name = "grp_PreView"
        Me.grp_PreView.Size = New System.Drawing.Size(404, 236)
        Me.grp_PreView.TabIndex = 621
        Me.grp_PreView.TabStop = False
        Me.grp_PreView.Text = "キーワードプレビュー"
        '
        'txb_Item1S
        '
        Me.txb_Item1S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item1S.Location = New System.Drawing.Point(104, 17)
        Me.txb_Item1S.Name = "txb_Item1S"
        Me.txb_Item1S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item1S.TabIndex = 598
        '
        'txb_Item8S
        '
        Me.txb_Item8S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item8S.Location = New System.Drawing.Point(104, 206)
        Me.txb_Item8S.Name = "txb_Item8S"
        Me.txb_Item8S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item8S.TabIndex = 605
        '
        'txb_Item7S
        '
        Me.txb_Item7S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item7S.Location = New System.Drawing.Point(104, 179)
        Me.txb_Item7S.Name = "txb_Item7S"
        Me.txb_Item7S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item7S.TabIndex = 604
        '
        'dtp_KeyItem1
        '
        Me.dtp_KeyItem1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem1.Location = New System.Drawing.Point(104, 17)
        Me.dtp_KeyItem1.Name = "dtp_KeyItem1"
        Me.dtp_KeyItem1.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem1.TabIndex = 569
        Me.dtp_KeyItem1.TabStop = False
        '
        'txb_Item6S
        '
        Me.txb_Item6S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item6S.Location = New System.Drawing.Point(104, 152)
        Me.txb_Item6S.Name = "txb_Item6S"
        Me.txb_Item6S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item6S.TabIndex = 603
        '
        'dtp_KeyItem8
        '
        Me.dtp_KeyItem8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem8.Location = New System.Drawing.Point(104, 206)
        Me.dtp_KeyItem8.Name = "dtp_KeyItem8"
        Me.dtp_KeyItem8.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem8.TabIndex = 583
        Me.dtp_KeyItem8.TabStop = False
        '
        'txb_Item5S
        '
        Me.txb_Item5S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item5S.Location = New System.Drawing.Point(104, 125)
        Me.txb_Item5S.Name = "txb_Item5S"
        Me.txb_Item5S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item5S.TabIndex = 602
        '
        'lb_KeyItem8
        '
        Me.lb_KeyItem8.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem8.Location = New System.Drawing.Point(-22, 209)
        Me.lb_KeyItem8.Name = "lb_KeyItem8"
        Me.lb_KeyItem8.ReadOnly = True
        Me.lb_KeyItem8.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem8.TabIndex = 574
        Me.lb_KeyItem8.TabStop = False
        Me.lb_KeyItem8.Text = "項目名８"
        Me.lb_KeyItem8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_Item4S
        '
        Me.txb_Item4S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item4S.Location = New System.Drawing.Point(104, 98)
        Me.txb_Item4S.Name = "txb_Item4S"
        Me.txb_Item4S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item4S.TabIndex = 601
        '
        'txb_KeyItem8
        '
        Me.txb_KeyItem8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem8.Location = New System.Drawing.Point(104, 206)
        Me.txb_KeyItem8.Name = "txb_KeyItem8"
        Me.txb_KeyItem8.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem8.TabIndex = 576
        Me.txb_KeyItem8.TabStop = False
        '
        'txb_Item3S
        '
        Me.txb_Item3S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item3S.Location = New System.Drawing.Point(104, 71)
        Me.txb_Item3S.Name = "txb_Item3S"
        Me.txb_Item3S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item3S.TabIndex = 600
        '
        'dtp_KeyItem7
        '
        Me.dtp_KeyItem7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem7.Location = New System.Drawing.Point(104, 179)
        Me.dtp_KeyItem7.Name = "dtp_KeyItem7"
        Me.dtp_KeyItem7.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem7.TabIndex = 582
        Me.dtp_KeyItem7.TabStop = False
        '
        'txb_Item2S
        '
        Me.txb_Item2S.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_Item2S.Location = New System.Drawing.Point(104, 44)
        Me.txb_Item2S.Name = "txb_Item2S"
        Me.txb_Item2S.Size = New System.Drawing.Size(86, 27)
        Me.txb_Item2S.TabIndex = 599
        '
        'lb_KeyItem4
        '
        Me.lb_KeyItem4.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem4.Location = New System.Drawing.Point(-22, 101)
        Me.lb_KeyItem4.Name = "lb_KeyItem4"
        Me.lb_KeyItem4.ReadOnly = True
        Me.lb_KeyItem4.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem4.TabIndex = 570
        Me.lb_KeyItem4.TabStop = False
        Me.lb_KeyItem4.Text = "項目名４"
        Me.lb_KeyItem4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem6
        '
        Me.dtp_KeyItem6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem6.Location = New System.Drawing.Point(104, 152)
        Me.dtp_KeyItem6.Name = "dtp_KeyItem6"
        Me.dtp_KeyItem6.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem6.TabIndex = 581
        Me.dtp_KeyItem6.TabStop = False
        '
        'txb_KeyItem7
        '
        Me.txb_KeyItem7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem7.Location = New System.Drawing.Point(104, 179)
        Me.txb_KeyItem7.Name = "txb_KeyItem7"
        Me.txb_KeyItem7.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem7.TabIndex = 575
        Me.txb_KeyItem7.TabStop = False
        '
        'lb_KeyItem7
        '
        Me.lb_KeyItem7.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem7.Location = New System.Drawing.Point(-22, 182)
        Me.lb_KeyItem7.Name = "lb_KeyItem7"
        Me.lb_KeyItem7.ReadOnly = True
        Me.lb_KeyItem7.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem7.TabIndex = 573
        Me.lb_KeyItem7.TabStop = False
        Me.lb_KeyItem7.Text = "項目名７"
        Me.lb_KeyItem7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem5
        '
        Me.dtp_KeyItem5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem5.Location = New System.Drawing.Point(104, 125)
        Me.dtp_KeyItem5.Name = "dtp_KeyItem5"
        Me.dtp_KeyItem5.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem5.TabIndex = 580
        Me.dtp_KeyItem5.TabStop = False
        '
        'Cbx_KeyItem8
        '
        Me.Cbx_KeyItem8.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cbx_KeyItem8.FormattingEnabled = True
        Me.Cbx_KeyItem8.Location = New System.Drawing.Point(104, 206)
        Me.Cbx_KeyItem8.Name = "Cbx_KeyItem8"
        Me.Cbx_KeyItem8.Size = New System.Drawing.Size(160, 28)
        Me.Cbx_KeyItem8.TabIndex = 239
        Me.Cbx_KeyItem8.TabStop = False
        '
        'txb_KeyItem6
        '
        Me.txb_KeyItem6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem6.Location = New System.Drawing.Point(104, 152)
        Me.txb_KeyItem6.Name = "txb_KeyItem6"
        Me.txb_KeyItem6.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem6.TabIndex = 574
        Me.txb_KeyItem6.TabStop = False
        '
        'dtp_KeyItem4
        '
        Me.dtp_KeyItem4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem4.Location = New System.Drawing.Point(104, 98)
        Me.dtp_KeyItem4.Name = "dtp_KeyItem4"
        Me.dtp_KeyItem4.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem4.TabIndex = 579
        Me.dtp_KeyItem4.TabStop = False
        '
        'lb_KeyItem6
        '
        Me.lb_KeyItem6.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem6.Location = New System.Drawing.Point(-22, 155)
        Me.lb_KeyItem6.Name = "lb_KeyItem6"
        Me.lb_KeyItem6.ReadOnly = True
        Me.lb_KeyItem6.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem6.TabIndex = 572
        Me.lb_KeyItem6.TabStop = False
        Me.lb_KeyItem6.Text = "項目名６"
        Me.lb_KeyItem6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem3
        '
        Me.dtp_KeyItem3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem3.Location = New System.Drawing.Point(104, 71)
        Me.dtp_KeyItem3.Name = "dtp_KeyItem3"
        Me.dtp_KeyItem3.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem3.TabIndex = 578
        Me.dtp_KeyItem3.TabStop = False
        '
        'txb_KeyItem5
        '
        Me.txb_KeyItem5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem5.Location = New System.Drawing.Point(104, 125)
        Me.txb_KeyItem5.Name = "txb_KeyItem5"
        Me.txb_KeyItem5.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem5.TabIndex = 573
        Me.txb_KeyItem5.TabStop = False
        '
        'lb_KeyItem3
        '
        Me.lb_KeyItem3.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem3.Location = New System.Drawing.Point(-22, 74)
        Me.lb_KeyItem3.Name = "lb_KeyItem3"
        Me.lb_KeyItem3.ReadOnly = True
        Me.lb_KeyItem3.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem3.TabIndex = 569
        Me.lb_KeyItem3.TabStop = False
        Me.lb_KeyItem3.Text = "項目名３"
        Me.lb_KeyItem3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'dtp_KeyItem2
        '
        Me.dtp_KeyItem2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dtp_KeyItem2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp_KeyItem2.Location = New System.Drawing.Point(104, 44)
        Me.dtp_KeyItem2.Name = "dtp_KeyItem2"
        Me.dtp_KeyItem2.Size = New System.Drawing.Size(120, 27)
        Me.dtp_KeyItem2.TabIndex = 577
        Me.dtp_KeyItem2.TabStop = False
        '
        'lb_KeyItem5
        '
        Me.lb_KeyItem5.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem5.Location = New System.Drawing.Point(-22, 128)
        Me.lb_KeyItem5.Name = "lb_KeyItem5"
        Me.lb_KeyItem5.ReadOnly = True
        Me.lb_KeyItem5.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem5.TabIndex = 571
        Me.lb_KeyItem5.TabStop = False
        Me.lb_KeyItem5.Text = "項目名５"
        Me.lb_KeyItem5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txb_KeyItem4
        '
        Me.txb_KeyItem4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem4.Location = New System.Drawing.Point(104, 98)
        Me.txb_KeyItem4.Name = "txb_KeyItem4"
        Me.txb_KeyItem4.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem4.TabIndex = 572
        Me.txb_KeyItem4.TabStop = False
        '
        'lb_KeyItem1
        '
        Me.lb_KeyItem1.BackColor = System.Drawing.Color.PowderBlue
        Me.lb_KeyItem1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lb_KeyItem1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_KeyItem1.Location = New System.Drawing.Point(-22, 20)
        Me.lb_KeyItem1.Name = "lb_KeyItem1"
        Me.lb_KeyItem1.ReadOnly = True
        Me.lb_KeyItem1.Size = New System.Drawing.Size(120, 23)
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
        Me.lb_KeyItem2.Location = New System.Drawing.Point(-22, 47)
        Me.lb_KeyItem2.Name = "lb_KeyItem2"
        Me.lb_KeyItem2.ReadOnly = True
        Me.lb_KeyItem2.Size = New System.Drawing.Size(120, 23)
        Me.lb_KeyItem2.TabIndex = 568
        Me.lb_KeyItem2.TabStop = False
        Me.lb_KeyItem2.Text = "項目名２"
        Me.lb_KeyItem2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cbx_KeyItem7
        '
        Me.cbx_KeyItem7.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem7.FormattingEnabled = True
        Me.cbx_KeyItem7.Location = New System.Drawing.Point(104, 179)
        Me.cbx_KeyItem7.Name = "cbx_KeyItem7"
        Me.cbx_KeyItem7.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem7.TabIndex = 238
        Me.cbx_KeyItem7.TabStop = False
        '
        'txb_KeyItem3
        '
        Me.txb_KeyItem3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem3.Location = New System.Drawing.Point(104, 71)
        Me.txb_KeyItem3.Name = "txb_KeyItem3"
        Me.txb_KeyItem3.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem3.TabIndex = 571
        Me.txb_KeyItem3.TabStop = False
        '
        'cbx_KeyItem6
        '
        Me.cbx_KeyItem6.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem6.FormattingEnabled = True
        Me.cbx_KeyItem6.Location = New System.Drawing.Point(104, 152)
        Me.cbx_KeyItem6.Name = "cbx_KeyItem6"
        Me.cbx_KeyItem6.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem6.TabIndex = 237
        Me.cbx_KeyItem6.TabStop = False
        '
        'cbx_KeyItem5
        '
        Me.cbx_KeyItem5.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem5.FormattingEnabled = True
        Me.cbx_KeyItem5.Location = New System.Drawing.Point(104, 125)
        Me.cbx_KeyItem5.Name = "cbx_KeyItem5"
        Me.cbx_KeyItem5.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem5.TabIndex = 236
        Me.cbx_KeyItem5.TabStop = False
        '
        'cbx_KeyItem4
        '
        Me.cbx_KeyItem4.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem4.FormattingEnabled = True
        Me.cbx_KeyItem4.Location = New System.Drawing.Point(104, 98)
        Me.cbx_KeyItem4.Name = "cbx_KeyItem4"
        Me.cbx_KeyItem4.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem4.TabIndex = 235
        Me.cbx_KeyItem4.TabStop = False
        '
        'txb_KeyItem2
        '
        Me.txb_KeyItem2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem2.Location = New System.Drawing.Point(104, 44)
        Me.txb_KeyItem2.Name = "txb_KeyItem2"
        Me.txb_KeyItem2.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem2.TabIndex = 570
        Me.txb_KeyItem2.TabStop = False
        '
        'cbx_KeyItem3
        '
        Me.cbx_KeyItem3.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem3.FormattingEnabled = True
        Me.cbx_KeyItem3.Location = New System.Drawing.Point(104, 71)
        Me.cbx_KeyItem3.Name = "cbx_KeyItem3"
        Me.cbx_KeyItem3.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem3.TabIndex = 234
        Me.cbx_KeyItem3.TabStop = False
        '
        'cbx_KeyItem2
        '
        Me.cbx_KeyItem2.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem2.FormattingEnabled = True
        Me.cbx_KeyItem2.Location = New System.Drawing.Point(104, 44)
        Me.cbx_KeyItem2.Name = "cbx_KeyItem2"
        Me.cbx_KeyItem2.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem2.TabIndex = 233
        Me.cbx_KeyItem2.TabStop = False
        '
        'txb_KeyItem1
        '
        Me.txb_KeyItem1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txb_KeyItem1.Location = New System.Drawing.Point(104, 17)
        Me.txb_KeyItem1.Name = "txb_KeyItem1"
        Me.txb_KeyItem1.Size = New System.Drawing.Size(146, 27)
        Me.txb_KeyItem1.TabIndex = 567
        Me.txb_KeyItem1.TabStop = False
        '
        'cbx_KeyItem1
        '
        Me.cbx_KeyItem1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbx_KeyItem1.FormattingEnabled = True
        Me.cbx_KeyItem1.Location = New System.Drawing.Point(104, 17)
        Me.cbx_KeyItem1.Name = "cbx_KeyItem1"
        Me.cbx_KeyItem1.Size = New System.Drawing.Size(160, 28)
        Me.cbx_KeyItem1.TabIndex = 400
        Me.cbx_KeyItem1.TabStop = False
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(1172, 8)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 628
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
        Me.btn_Rtn.TabIndex = 627
        Me.btn_Rtn.TabStop = False
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(651, 622)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(463, 20)
        Me.InfoMsg1.TabIndex = 625
        Me.InfoMsg1.Text = "設定内容を変更した場合は、[設定内容を保存]ボタンをクリックしてください"
        '
        'ErrMsg1
        '
        Me.ErrMsg1.AutoSize = True
        Me.ErrMsg1.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ErrMsg1.ForeColor = System.Drawing.Color.Red
        Me.ErrMsg1.Location = New System.Drawing.Point(674, 604)
        Me.ErrMsg1.Name = "ErrMsg1"
        Me.ErrMsg1.Size = New System.Drawing.Size(394, 20)
        Me.ErrMsg1.TabIndex = 626
        Me.ErrMsg1.Text = "項目名８のテキストボックスでEnterキー押下で確定してください"
        '
        'btn_Set2_e
        '
        Me.btn_Set2_e.Image = CType(resources.GetObject("btn_Set2_e.Image"), System.Drawing.Image)
        Me.btn_Set2_e.Location = New System.Drawing.Point(843, 519)
        Me.btn_Set2_e.Name = "btn_Set2_e"
        Me.btn_Set2_e.Size = New System.Drawing.Size(96, 48)
        Me.btn_Set2_e.TabIndex = 629
        Me.btn_Set2_e.TabStop = False
        Me.btn_Set2_e.Visible = False
        '
        'Frm_SearchItemEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 689)
        Me.Controls.Add(Me.btn_Set2_m)
        Me.Controls.Add(Me.btn_Set2_e)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.ErrMsg1)
        Me.Controls.Add(Me.SavedMsg2)
        Me.Controls.Add(Me.btn_Set2)
        Me.Controls.Add(Me.grp_PreView)
        Me.Controls.Add(Me.lbx_Item8)
        Me.Controls.Add(Me.lbx_Item7)
        Me.Controls.Add(Me.lbx_Item6)
        Me.Controls.Add(Me.lbx_Item5)
        Me.Controls.Add(Me.lbx_Item4)
        Me.Controls.Add(Me.lbx_Item3)
        Me.Controls.Add(Me.lbx_Item2)
        Me.Controls.Add(Me.lbx_Item1)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.GroupBox24)
        Me.Controls.Add(Me.Grp_KeyLayout)
        Me.Controls.Add(Me.lb_DocKindMsg)
        Me.Controls.Add(Me.cbx_DocKind)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_SearchItemEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "検索キーワード項目名の設定"
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.Grp_KeyLayout.ResumeLayout(False)
        Me.Grp_KeyLayout.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.Grp_Disp3.ResumeLayout(False)
        Me.Grp_Disp3.PerformLayout()
        Me.Grp_Disp4.ResumeLayout(False)
        Me.Grp_Disp4.PerformLayout()
        CType(Me.btn_Set2_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Set2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_PreView.ResumeLayout(False)
        Me.grp_PreView.PerformLayout()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Set2_e, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
