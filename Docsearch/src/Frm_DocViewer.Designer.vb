<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_DocViewer
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lb_DocCount = New System.Windows.Forms.Label()
        Me.lb_DocName = New System.Windows.Forms.Label()
        Me.btn_Prev = New System.Windows.Forms.Button()
        Me.btn_Next = New System.Windows.Forms.Button()
        Me.btn_Rtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lb_DocCount
        '
        Me.lb_DocCount.Location = New System.Drawing.Point(20, 15)
        Me.lb_DocCount.Name = "lb_DocCount"
        Me.lb_DocCount.Size = New System.Drawing.Size(460, 20)
        '
        'lb_DocName
        '
        Me.lb_DocName.Location = New System.Drawing.Point(20, 40)
        Me.lb_DocName.Name = "lb_DocName"
        Me.lb_DocName.Size = New System.Drawing.Size(460, 40)
        '
        'btn_Prev
        '
        Me.btn_Prev.Location = New System.Drawing.Point(20, 90)
        Me.btn_Prev.Name = "btn_Prev"
        Me.btn_Prev.Size = New System.Drawing.Size(100, 30)
        Me.btn_Prev.Text = "前へ"
        '
        'btn_Next
        '
        Me.btn_Next.Location = New System.Drawing.Point(130, 90)
        Me.btn_Next.Name = "btn_Next"
        Me.btn_Next.Size = New System.Drawing.Size(100, 30)
        Me.btn_Next.Text = "次へ"
        '
        'btn_Rtn
        '
        Me.btn_Rtn.Location = New System.Drawing.Point(380, 90)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(100, 30)
        Me.btn_Rtn.Text = "閉じる"
        '
        'Frm_DocViewer
        '
        Me.ClientSize = New System.Drawing.Size(500, 135)
        Me.Controls.Add(Me.lb_DocCount)
        Me.Controls.Add(Me.lb_DocName)
        Me.Controls.Add(Me.btn_Prev)
        Me.Controls.Add(Me.btn_Next)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Name = "Frm_DocViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "連続表示"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lb_DocCount As System.Windows.Forms.Label
    Friend WithEvents lb_DocName As System.Windows.Forms.Label
    Friend WithEvents btn_Prev As System.Windows.Forms.Button
    Friend WithEvents btn_Next As System.Windows.Forms.Button
    Friend WithEvents btn_Rtn As System.Windows.Forms.Button
End Class
