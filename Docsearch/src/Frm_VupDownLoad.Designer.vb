<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_VupDownLoad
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
        Me.lb_VupMsg = New System.Windows.Forms.Label()
        Me.btn_Continue = New System.Windows.Forms.Button()
        Me.btn_End = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lb_VupMsg
        '
        Me.lb_VupMsg.Location = New System.Drawing.Point(20, 20)
        Me.lb_VupMsg.Name = "lb_VupMsg"
        Me.lb_VupMsg.Size = New System.Drawing.Size(380, 60)
        '
        'btn_Continue
        '
        Me.btn_Continue.Location = New System.Drawing.Point(120, 100)
        Me.btn_Continue.Name = "btn_Continue"
        Me.btn_Continue.Size = New System.Drawing.Size(130, 30)
        Me.btn_Continue.Text = "このまま使用する"
        '
        'btn_End
        '
        Me.btn_End.Location = New System.Drawing.Point(270, 100)
        Me.btn_End.Name = "btn_End"
        Me.btn_End.Size = New System.Drawing.Size(130, 30)
        Me.btn_End.Text = "終了する"
        '
        'Frm_VupDownLoad
        '
        Me.ClientSize = New System.Drawing.Size(420, 150)
        Me.Controls.Add(Me.lb_VupMsg)
        Me.Controls.Add(Me.btn_Continue)
        Me.Controls.Add(Me.btn_End)
        Me.Name = "Frm_VupDownLoad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バージョンアップのお知らせ"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lb_VupMsg As System.Windows.Forms.Label
    Friend WithEvents btn_Continue As System.Windows.Forms.Button
    Friend WithEvents btn_End As System.Windows.Forms.Button
End Class
