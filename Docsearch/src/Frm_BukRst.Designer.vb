<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_BukRst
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_BukRst))
        Me.LB_BKMSG = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LB_RstFolder = New System.Windows.Forms.Label()
        Me.LB_RstPC = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.LB_BKResult5 = New System.Windows.Forms.Label()
        Me.LB_BKResult4 = New System.Windows.Forms.Label()
        Me.LB_BKResult3 = New System.Windows.Forms.Label()
        Me.LB_BKResult2 = New System.Windows.Forms.Label()
        Me.LB_BKResult1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LB_RstDate = New System.Windows.Forms.Label()
        Me.LB_RstResult = New System.Windows.Forms.Label()
        Me.LB_RstSize = New System.Windows.Forms.Label()
        Me.LB_BKDate5 = New System.Windows.Forms.Label()
        Me.LB_BKPC5 = New System.Windows.Forms.Label()
        Me.LB_BKSize5 = New System.Windows.Forms.Label()
        Me.LB_BKFolder5 = New System.Windows.Forms.Label()
        Me.LB_BKDate4 = New System.Windows.Forms.Label()
        Me.LB_BKPC4 = New System.Windows.Forms.Label()
        Me.LB_BKSize4 = New System.Windows.Forms.Label()
        Me.LLB_BKFolder4 = New System.Windows.Forms.Label()
        Me.LB_BKDate3 = New System.Windows.Forms.Label()
        Me.LB_BKPC3 = New System.Windows.Forms.Label()
        Me.LB_BKSize3 = New System.Windows.Forms.Label()
        Me.LB_BKFolder3 = New System.Windows.Forms.Label()
        Me.LB_BKDate2 = New System.Windows.Forms.Label()
        Me.LB_BKPC2 = New System.Windows.Forms.Label()
        Me.LB_BKSize2 = New System.Windows.Forms.Label()
        Me.LB_BKFolder2 = New System.Windows.Forms.Label()
        Me.LB_BKDate1 = New System.Windows.Forms.Label()
        Me.LB_BKPC1 = New System.Windows.Forms.Label()
        Me.LB_BKSize1 = New System.Windows.Forms.Label()
        Me.LB_BKFolder1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LB_Title = New System.Windows.Forms.Label()
        Me.InfoMsg1 = New System.Windows.Forms.Label()
        Me.btn_Backup = New System.Windows.Forms.PictureBox()
        Me.btn_Restore = New System.Windows.Forms.PictureBox()
        Me.btn_Backup_m = New System.Windows.Forms.PictureBox()
        Me.btn_Restore_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Backup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Restore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Backup_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Restore_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LB_BKMSG
        '
        Me.LB_BKMSG.AutoSize = True
        Me.LB_BKMSG.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKMSG.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKMSG.Location = New System.Drawing.Point(177, 91)
        Me.LB_BKMSG.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKMSG.Name = "LB_BKMSG"
        Me.LB_BKMSG.Size = New System.Drawing.Size(0, 15)
        Me.LB_BKMSG.TabIndex = 127
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(67, 240)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 23)
        Me.Label14.TabIndex = 126
        Me.Label14.Text = "最終"
        '
        'LB_RstFolder
        '
        Me.LB_RstFolder.AutoSize = True
        Me.LB_RstFolder.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_RstFolder.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_RstFolder.Location = New System.Drawing.Point(554, 358)
        Me.LB_RstFolder.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_RstFolder.Name = "LB_RstFolder"
        Me.LB_RstFolder.Size = New System.Drawing.Size(0, 23)
        Me.LB_RstFolder.TabIndex = 125
        '
        'LB_RstPC
        '
        Me.LB_RstPC.AutoSize = True
        Me.LB_RstPC.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_RstPC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_RstPC.Location = New System.Drawing.Point(296, 358)
        Me.LB_RstPC.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_RstPC.Name = "LB_RstPC"
        Me.LB_RstPC.Size = New System.Drawing.Size(0, 23)
        Me.LB_RstPC.TabIndex = 124
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Green
        Me.Label11.Location = New System.Drawing.Point(245, 331)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 24)
        Me.Label11.TabIndex = 123
        Me.Label11.Text = "結果"
        '
        'LB_BKResult5
        '
        Me.LB_BKResult5.AutoSize = True
        Me.LB_BKResult5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKResult5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKResult5.Location = New System.Drawing.Point(243, 263)
        Me.LB_BKResult5.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKResult5.Name = "LB_BKResult5"
        Me.LB_BKResult5.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKResult5.TabIndex = 122
        '
        'LB_BKResult4
        '
        Me.LB_BKResult4.AutoSize = True
        Me.LB_BKResult4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKResult4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKResult4.Location = New System.Drawing.Point(242, 207)
        Me.LB_BKResult4.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKResult4.Name = "LB_BKResult4"
        Me.LB_BKResult4.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKResult4.TabIndex = 121
        '
        'LB_BKResult3
        '
        Me.LB_BKResult3.AutoSize = True
        Me.LB_BKResult3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKResult3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKResult3.Location = New System.Drawing.Point(242, 186)
        Me.LB_BKResult3.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKResult3.Name = "LB_BKResult3"
        Me.LB_BKResult3.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKResult3.TabIndex = 120
        '
        'LB_BKResult2
        '
        Me.LB_BKResult2.AutoSize = True
        Me.LB_BKResult2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKResult2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKResult2.Location = New System.Drawing.Point(242, 165)
        Me.LB_BKResult2.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKResult2.Name = "LB_BKResult2"
        Me.LB_BKResult2.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKResult2.TabIndex = 119
        '
        'LB_BKResult1
        '
        Me.LB_BKResult1.AutoSize = True
        Me.LB_BKResult1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKResult1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKResult1.Location = New System.Drawing.Point(242, 144)
        Me.LB_BKResult1.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKResult1.Name = "LB_BKResult1"
        Me.LB_BKResult1.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKResult1.TabIndex = 118
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(245, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 24)
        Me.Label10.TabIndex = 117
        Me.Label10.Text = "結果"
        '
        'LB_RstDate
        '
        Me.LB_RstDate.AutoSize = True
        Me.LB_RstDate.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_RstDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_RstDate.Location = New System.Drawing.Point(73, 358)
        Me.LB_RstDate.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_RstDate.Name = "LB_RstDate"
        Me.LB_RstDate.Size = New System.Drawing.Size(0, 23)
        Me.LB_RstDate.TabIndex = 116
        '
        'LB_RstResult
        '
        Me.LB_RstResult.AutoSize = True
        Me.LB_RstResult.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_RstResult.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_RstResult.Location = New System.Drawing.Point(242, 358)
        Me.LB_RstResult.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_RstResult.Name = "LB_RstResult"
        Me.LB_RstResult.Size = New System.Drawing.Size(0, 23)
        Me.LB_RstResult.TabIndex = 115
        '
        'LB_RstSize
        '
        Me.LB_RstSize.AutoSize = True
        Me.LB_RstSize.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_RstSize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_RstSize.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB_RstSize.Location = New System.Drawing.Point(835, 358)
        Me.LB_RstSize.Name = "LB_RstSize"
        Me.LB_RstSize.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB_RstSize.Size = New System.Drawing.Size(0, 23)
        Me.LB_RstSize.TabIndex = 114
        Me.LB_RstSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LB_BKDate5
        '
        Me.LB_BKDate5.AutoSize = True
        Me.LB_BKDate5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKDate5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKDate5.Location = New System.Drawing.Point(73, 262)
        Me.LB_BKDate5.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKDate5.Name = "LB_BKDate5"
        Me.LB_BKDate5.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKDate5.TabIndex = 113
        '
        'LB_BKPC5
        '
        Me.LB_BKPC5.AutoSize = True
        Me.LB_BKPC5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKPC5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKPC5.Location = New System.Drawing.Point(296, 262)
        Me.LB_BKPC5.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKPC5.Name = "LB_BKPC5"
        Me.LB_BKPC5.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKPC5.TabIndex = 112
        '
        'LB_BKSize5
        '
        Me.LB_BKSize5.AutoSize = True
        Me.LB_BKSize5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKSize5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKSize5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB_BKSize5.Location = New System.Drawing.Point(835, 262)
        Me.LB_BKSize5.Name = "LB_BKSize5"
        Me.LB_BKSize5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB_BKSize5.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKSize5.TabIndex = 111
        Me.LB_BKSize5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_BKFolder5
        '
        Me.LB_BKFolder5.AutoSize = True
        Me.LB_BKFolder5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKFolder5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKFolder5.Location = New System.Drawing.Point(554, 262)
        Me.LB_BKFolder5.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKFolder5.Name = "LB_BKFolder5"
        Me.LB_BKFolder5.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKFolder5.TabIndex = 110
        '
        'LB_BKDate4
        '
        Me.LB_BKDate4.AutoSize = True
        Me.LB_BKDate4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKDate4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKDate4.Location = New System.Drawing.Point(73, 207)
        Me.LB_BKDate4.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKDate4.Name = "LB_BKDate4"
        Me.LB_BKDate4.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKDate4.TabIndex = 109
        '
        'LB_BKPC4
        '
        Me.LB_BKPC4.AutoSize = True
        Me.LB_BKPC4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKPC4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKPC4.Location = New System.Drawing.Point(296, 207)
        Me.LB_BKPC4.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKPC4.Name = "LB_BKPC4"
        Me.LB_BKPC4.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKPC4.TabIndex = 108
        '
        'LB_BKSize4
        '
        Me.LB_BKSize4.AutoSize = True
        Me.LB_BKSize4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKSize4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKSize4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB_BKSize4.Location = New System.Drawing.Point(835, 207)
        Me.LB_BKSize4.Name = "LB_BKSize4"
        Me.LB_BKSize4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB_BKSize4.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKSize4.TabIndex = 107
        Me.LB_BKSize4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LLB_BKFolder4
        '
        Me.LLB_BKFolder4.AutoSize = True
        Me.LLB_BKFolder4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LLB_BKFolder4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LLB_BKFolder4.Location = New System.Drawing.Point(554, 207)
        Me.LLB_BKFolder4.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LLB_BKFolder4.Name = "LLB_BKFolder4"
        Me.LLB_BKFolder4.Size = New System.Drawing.Size(0, 23)
        Me.LLB_BKFolder4.TabIndex = 106
        '
        'LB_BKDate3
        '
        Me.LB_BKDate3.AutoSize = True
        Me.LB_BKDate3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKDate3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKDate3.Location = New System.Drawing.Point(73, 186)
        Me.LB_BKDate3.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKDate3.Name = "LB_BKDate3"
        Me.LB_BKDate3.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKDate3.TabIndex = 105
        '
        'LB_BKPC3
        '
        Me.LB_BKPC3.AutoSize = True
        Me.LB_BKPC3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKPC3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKPC3.Location = New System.Drawing.Point(296, 186)
        Me.LB_BKPC3.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKPC3.Name = "LB_BKPC3"
        Me.LB_BKPC3.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKPC3.TabIndex = 104
        '
        'LB_BKSize3
        '
        Me.LB_BKSize3.AutoSize = True
        Me.LB_BKSize3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKSize3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKSize3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB_BKSize3.Location = New System.Drawing.Point(835, 186)
        Me.LB_BKSize3.Name = "LB_BKSize3"
        Me.LB_BKSize3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB_BKSize3.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKSize3.TabIndex = 103
        Me.LB_BKSize3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_BKFolder3
        '
        Me.LB_BKFolder3.AutoSize = True
        Me.LB_BKFolder3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKFolder3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKFolder3.Location = New System.Drawing.Point(554, 186)
        Me.LB_BKFolder3.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKFolder3.Name = "LB_BKFolder3"
        Me.LB_BKFolder3.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKFolder3.TabIndex = 102
        '
        'LB_BKDate2
        '
        Me.LB_BKDate2.AutoSize = True
        Me.LB_BKDate2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKDate2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKDate2.Location = New System.Drawing.Point(73, 165)
        Me.LB_BKDate2.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKDate2.Name = "LB_BKDate2"
        Me.LB_BKDate2.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKDate2.TabIndex = 101
        '
        'LB_BKPC2
        '
        Me.LB_BKPC2.AutoSize = True
        Me.LB_BKPC2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKPC2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKPC2.Location = New System.Drawing.Point(296, 165)
        Me.LB_BKPC2.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKPC2.Name = "LB_BKPC2"
        Me.LB_BKPC2.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKPC2.TabIndex = 100
        '
        'LB_BKSize2
        '
        Me.LB_BKSize2.AutoSize = True
        Me.LB_BKSize2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKSize2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKSize2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB_BKSize2.Location = New System.Drawing.Point(835, 165)
        Me.LB_BKSize2.Name = "LB_BKSize2"
        Me.LB_BKSize2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB_BKSize2.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKSize2.TabIndex = 99
        Me.LB_BKSize2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_BKFolder2
        '
        Me.LB_BKFolder2.AutoSize = True
        Me.LB_BKFolder2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKFolder2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKFolder2.Location = New System.Drawing.Point(554, 165)
        Me.LB_BKFolder2.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKFolder2.Name = "LB_BKFolder2"
        Me.LB_BKFolder2.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKFolder2.TabIndex = 98
        '
        'LB_BKDate1
        '
        Me.LB_BKDate1.AutoSize = True
        Me.LB_BKDate1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKDate1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKDate1.Location = New System.Drawing.Point(73, 144)
        Me.LB_BKDate1.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKDate1.Name = "LB_BKDate1"
        Me.LB_BKDate1.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKDate1.TabIndex = 97
        '
        'LB_BKPC1
        '
        Me.LB_BKPC1.AutoSize = True
        Me.LB_BKPC1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKPC1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKPC1.Location = New System.Drawing.Point(296, 144)
        Me.LB_BKPC1.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKPC1.Name = "LB_BKPC1"
        Me.LB_BKPC1.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKPC1.TabIndex = 96
        '
        'LB_BKSize1
        '
        Me.LB_BKSize1.AutoSize = True
        Me.LB_BKSize1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKSize1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKSize1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LB_BKSize1.Location = New System.Drawing.Point(835, 144)
        Me.LB_BKSize1.Name = "LB_BKSize1"
        Me.LB_BKSize1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.LB_BKSize1.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKSize1.TabIndex = 95
        Me.LB_BKSize1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LB_BKFolder1
        '
        Me.LB_BKFolder1.AutoSize = True
        Me.LB_BKFolder1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_BKFolder1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LB_BKFolder1.Location = New System.Drawing.Point(554, 144)
        Me.LB_BKFolder1.MaximumSize = New System.Drawing.Size(400, 0)
        Me.LB_BKFolder1.Name = "LB_BKFolder1"
        Me.LB_BKFolder1.Size = New System.Drawing.Size(0, 23)
        Me.LB_BKFolder1.TabIndex = 94
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(69, 331)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 24)
        Me.Label3.TabIndex = 93
        Me.Label3.Text = "日時"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(773, 331)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 24)
        Me.Label5.TabIndex = 92
        Me.Label5.Text = "サイズ (MB)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Green
        Me.Label8.Location = New System.Drawing.Point(548, 331)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(138, 24)
        Me.Label8.TabIndex = 91
        Me.Label8.Text = "退避先のフォルダ"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Green
        Me.Label9.Location = New System.Drawing.Point(295, 331)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(106, 24)
        Me.Label9.TabIndex = 90
        Me.Label9.Text = "復元先のＰＣ"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Silver
        Me.PictureBox1.Location = New System.Drawing.Point(66, 297)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(800, 1)
        Me.PictureBox1.TabIndex = 89
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(61, 306)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 23)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = "復元履歴"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(69, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 24)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "日時"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(773, 114)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 24)
        Me.Label7.TabIndex = 86
        Me.Label7.Text = "サイズ (MB)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(548, 114)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(138, 24)
        Me.Label6.TabIndex = 85
        Me.Label6.Text = "退避先のフォルダ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(295, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(138, 24)
        Me.Label4.TabIndex = 84
        Me.Label4.Text = "バックアップＰＣ"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(61, 91)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(130, 23)
        Me.Label15.TabIndex = 83
        Me.Label15.Text = "バックアップ履歴"
        '
        'LB_Title
        '
        Me.LB_Title.AutoSize = True
        Me.LB_Title.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB_Title.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LB_Title.Location = New System.Drawing.Point(305, 24)
        Me.LB_Title.Name = "LB_Title"
        Me.LB_Title.Size = New System.Drawing.Size(261, 41)
        Me.LB_Title.TabIndex = 82
        Me.LB_Title.Text = "バックアップと復元"
        '
        'InfoMsg1
        '
        Me.InfoMsg1.AutoSize = True
        Me.InfoMsg1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InfoMsg1.ForeColor = System.Drawing.Color.Navy
        Me.InfoMsg1.Location = New System.Drawing.Point(176, 418)
        Me.InfoMsg1.Name = "InfoMsg1"
        Me.InfoMsg1.Size = New System.Drawing.Size(76, 23)
        Me.InfoMsg1.TabIndex = 128
        Me.InfoMsg1.Text = "InfoMsg1"
        '
        'btn_Backup
        '
        Me.btn_Backup.BackColor = System.Drawing.Color.Transparent
        Me.btn_Backup.Image = CType(resources.GetObject("btn_Backup.Image"), System.Drawing.Image)
        Me.btn_Backup.Location = New System.Drawing.Point(346, 459)
        Me.btn_Backup.Name = "btn_Backup"
        Me.btn_Backup.Size = New System.Drawing.Size(94, 45)
        Me.btn_Backup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Backup.TabIndex = 132
        Me.btn_Backup.TabStop = False
        '
        'btn_Restore
        '
        Me.btn_Restore.BackColor = System.Drawing.Color.Transparent
        Me.btn_Restore.Image = CType(resources.GetObject("btn_Restore.Image"), System.Drawing.Image)
        Me.btn_Restore.Location = New System.Drawing.Point(566, 458)
        Me.btn_Restore.Name = "btn_Restore"
        Me.btn_Restore.Size = New System.Drawing.Size(94, 45)
        Me.btn_Restore.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Restore.TabIndex = 133
        Me.btn_Restore.TabStop = False
        '
        'btn_Backup_m
        '
        Me.btn_Backup_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Backup_m.Image = CType(resources.GetObject("btn_Backup_m.Image"), System.Drawing.Image)
        Me.btn_Backup_m.Location = New System.Drawing.Point(346, 459)
        Me.btn_Backup_m.Name = "btn_Backup_m"
        Me.btn_Backup_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_Backup_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Backup_m.TabIndex = 134
        Me.btn_Backup_m.TabStop = False
        Me.btn_Backup_m.Visible = False
        '
        'btn_Restore_m
        '
        Me.btn_Restore_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Restore_m.Image = CType(resources.GetObject("btn_Restore_m.Image"), System.Drawing.Image)
        Me.btn_Restore_m.Location = New System.Drawing.Point(566, 458)
        Me.btn_Restore_m.Name = "btn_Restore_m"
        Me.btn_Restore_m.Size = New System.Drawing.Size(94, 45)
        Me.btn_Restore_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Restore_m.TabIndex = 135
        Me.btn_Restore_m.TabStop = False
        Me.btn_Restore_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(850, 8)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 136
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
        Me.btn_Rtn_m.TabIndex = 137
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'Frm_BukRst
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(944, 621)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.btn_Restore_m)
        Me.Controls.Add(Me.btn_Backup_m)
        Me.Controls.Add(Me.btn_Restore)
        Me.Controls.Add(Me.btn_Backup)
        Me.Controls.Add(Me.InfoMsg1)
        Me.Controls.Add(Me.LB_BKMSG)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LB_RstFolder)
        Me.Controls.Add(Me.LB_RstPC)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LB_BKResult5)
        Me.Controls.Add(Me.LB_BKResult4)
        Me.Controls.Add(Me.LB_BKResult3)
        Me.Controls.Add(Me.LB_BKResult2)
        Me.Controls.Add(Me.LB_BKResult1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.LB_RstDate)
        Me.Controls.Add(Me.LB_RstResult)
        Me.Controls.Add(Me.LB_RstSize)
        Me.Controls.Add(Me.LB_BKDate5)
        Me.Controls.Add(Me.LB_BKPC5)
        Me.Controls.Add(Me.LB_BKSize5)
        Me.Controls.Add(Me.LB_BKFolder5)
        Me.Controls.Add(Me.LB_BKDate4)
        Me.Controls.Add(Me.LB_BKPC4)
        Me.Controls.Add(Me.LB_BKSize4)
        Me.Controls.Add(Me.LLB_BKFolder4)
        Me.Controls.Add(Me.LB_BKDate3)
        Me.Controls.Add(Me.LB_BKPC3)
        Me.Controls.Add(Me.LB_BKSize3)
        Me.Controls.Add(Me.LB_BKFolder3)
        Me.Controls.Add(Me.LB_BKDate2)
        Me.Controls.Add(Me.LB_BKPC2)
        Me.Controls.Add(Me.LB_BKSize2)
        Me.Controls.Add(Me.LB_BKFolder2)
        Me.Controls.Add(Me.LB_BKDate1)
        Me.Controls.Add(Me.LB_BKPC1)
        Me.Controls.Add(Me.LB_BKSize1)
        Me.Controls.Add(Me.LB_BKFolder1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.LB_Title)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_BukRst"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バックアップと復元"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Backup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Restore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Backup_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Restore_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LB_BKMSG As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LB_RstFolder As System.Windows.Forms.Label
    Friend WithEvents LB_RstPC As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LB_BKResult5 As System.Windows.Forms.Label
    Friend WithEvents LB_BKResult4 As System.Windows.Forms.Label
    Friend WithEvents LB_BKResult3 As System.Windows.Forms.Label
    Friend WithEvents LB_BKResult2 As System.Windows.Forms.Label
    Friend WithEvents LB_BKResult1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LB_RstDate As System.Windows.Forms.Label
    Friend WithEvents LB_RstResult As System.Windows.Forms.Label
    Friend WithEvents LB_RstSize As System.Windows.Forms.Label
    Friend WithEvents LB_BKDate5 As System.Windows.Forms.Label
    Friend WithEvents LB_BKPC5 As System.Windows.Forms.Label
    Friend WithEvents LB_BKSize5 As System.Windows.Forms.Label
    Friend WithEvents LB_BKFolder5 As System.Windows.Forms.Label
    Friend WithEvents LB_BKDate4 As System.Windows.Forms.Label
    Friend WithEvents LB_BKPC4 As System.Windows.Forms.Label
    Friend WithEvents LB_BKSize4 As System.Windows.Forms.Label
    Friend WithEvents LLB_BKFolder4 As System.Windows.Forms.Label
    Friend WithEvents LB_BKDate3 As System.Windows.Forms.Label
    Friend WithEvents LB_BKPC3 As System.Windows.Forms.Label
    Friend WithEvents LB_BKSize3 As System.Windows.Forms.Label
    Friend WithEvents LB_BKFolder3 As System.Windows.Forms.Label
    Friend WithEvents LB_BKDate2 As System.Windows.Forms.Label
    Friend WithEvents LB_BKPC2 As System.Windows.Forms.Label
    Friend WithEvents LB_BKSize2 As System.Windows.Forms.Label
    Friend WithEvents LB_BKFolder2 As System.Windows.Forms.Label
    Friend WithEvents LB_BKDate1 As System.Windows.Forms.Label
    Friend WithEvents LB_BKPC1 As System.Windows.Forms.Label
    Friend WithEvents LB_BKSize1 As System.Windows.Forms.Label
    Friend WithEvents LB_BKFolder1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LB_Title As System.Windows.Forms.Label
    Friend WithEvents InfoMsg1 As System.Windows.Forms.Label
    Friend WithEvents btn_Backup As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Restore As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Backup_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Restore_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Rtn As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Rtn_m As System.Windows.Forms.PictureBox
End Class
