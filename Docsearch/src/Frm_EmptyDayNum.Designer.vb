<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_EmptyDayNum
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_EmptyDayNum))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lk_EmptyDayNum = New System.Windows.Forms.LinkLabel()
        Me.chk_PopviewStatus = New System.Windows.Forms.CheckBox()
        Me.btn_Rtn_m = New System.Windows.Forms.PictureBox()
        Me.btn_Rtn = New System.Windows.Forms.PictureBox()
        Me.lb_UseDate = New System.Windows.Forms.Label()
        Me.lb_EmptyNum = New System.Windows.Forms.Label()
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(107, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(316, 28)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ご利用の使用期限が迫っています。"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(45, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(217, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "使用期間は、１年単位の契約です。"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(45, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(464, 20)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "使用期間の延長をご希望の場合は、下記「契約延長のご案内」をご覧いただき"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(45, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(295, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "ご契約の延長手続きをお早めにお願い致します。"
        '
        'lk_EmptyDayNum
        '
        Me.lk_EmptyDayNum.AutoSize = True
        Me.lk_EmptyDayNum.Location = New System.Drawing.Point(131, 136)
        Me.lk_EmptyDayNum.Name = "lk_EmptyDayNum"
        Me.lk_EmptyDayNum.Size = New System.Drawing.Size(230, 20)
        Me.lk_EmptyDayNum.TabIndex = 6
        Me.lk_EmptyDayNum.TabStop = True
        Me.lk_EmptyDayNum.Text = "契約延長のご案内はこちらをクリック"
        '
        'chk_PopviewStatus
        '
        Me.chk_PopviewStatus.AutoSize = True
        Me.chk_PopviewStatus.Checked = True
        Me.chk_PopviewStatus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_PopviewStatus.Location = New System.Drawing.Point(143, 226)
        Me.chk_PopviewStatus.Name = "chk_PopviewStatus"
        Me.chk_PopviewStatus.Size = New System.Drawing.Size(197, 24)
        Me.chk_PopviewStatus.TabIndex = 7
        Me.chk_PopviewStatus.Text = "今後もこの画面を表示する。"
        Me.chk_PopviewStatus.UseVisualStyleBackColor = True
        '
        'btn_Rtn_m
        '
        Me.btn_Rtn_m.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn_m.Image = CType(resources.GetObject("btn_Rtn_m.Image"), System.Drawing.Image)
        Me.btn_Rtn_m.Location = New System.Drawing.Point(427, 247)
        Me.btn_Rtn_m.Name = "btn_Rtn_m"
        Me.btn_Rtn_m.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn_m.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn_m.TabIndex = 1061
        Me.btn_Rtn_m.TabStop = False
        Me.btn_Rtn_m.Visible = False
        '
        'btn_Rtn
        '
        Me.btn_Rtn.BackColor = System.Drawing.Color.Transparent
        Me.btn_Rtn.Image = CType(resources.GetObject("btn_Rtn.Image"), System.Drawing.Image)
        Me.btn_Rtn.Location = New System.Drawing.Point(427, 247)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_Rtn.TabIndex = 1060
        Me.btn_Rtn.TabStop = False
        '
        'lb_UseDate
        '
        Me.lb_UseDate.AutoSize = True
        Me.lb_UseDate.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_UseDate.ForeColor = System.Drawing.Color.Olive
        Me.lb_UseDate.Location = New System.Drawing.Point(314, 49)
        Me.lb_UseDate.Name = "lb_UseDate"
        Me.lb_UseDate.Size = New System.Drawing.Size(124, 12)
        Me.lb_UseDate.TabIndex = 1062
        Me.lb_UseDate.Text = "使用期限終了まであと"
        Me.lb_UseDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lb_EmptyNum
        '
        Me.lb_EmptyNum.AutoSize = True
        Me.lb_EmptyNum.Font = New System.Drawing.Font("MS UI Gothic", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lb_EmptyNum.ForeColor = System.Drawing.Color.Olive
        Me.lb_EmptyNum.Location = New System.Drawing.Point(439, 29)
        Me.lb_EmptyNum.Name = "lb_EmptyNum"
        Me.lb_EmptyNum.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lb_EmptyNum.Size = New System.Drawing.Size(57, 37)
        Me.lb_EmptyNum.TabIndex = 1063
        Me.lb_EmptyNum.Text = "10"
        Me.lb_EmptyNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Frm_EmptyDayNum
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(549, 297)
        Me.Controls.Add(Me.lb_EmptyNum)
        Me.Controls.Add(Me.lb_UseDate)
        Me.Controls.Add(Me.btn_Rtn_m)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Controls.Add(Me.chk_PopviewStatus)
        Me.Controls.Add(Me.lk_EmptyDayNum)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_EmptyDayNum"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ご利用にあたってのご案内"
        CType(Me.btn_Rtn_m, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_Rtn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lk_EmptyDayNum As System.Windows.Forms.LinkLabel
    Friend WithEvents chk_PopviewStatus As System.Windows.Forms.CheckBox
    Friend WithEvents btn_Rtn_m As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Rtn As System.Windows.Forms.PictureBox
    Friend WithEvents lb_UseDate As System.Windows.Forms.Label
    Friend WithEvents lb_EmptyNum As System.Windows.Forms.Label
End Class
