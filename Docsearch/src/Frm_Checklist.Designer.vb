<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_Checklist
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
        Me.btn_Rtn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btn_Rtn
        '
        Me.btn_Rtn.Location = New System.Drawing.Point(200, 120)
        Me.btn_Rtn.Name = "btn_Rtn"
        Me.btn_Rtn.Size = New System.Drawing.Size(82, 26)
        Me.btn_Rtn.Text = "戻る"
        '
        'Frm_Checklist
        '
        Me.ClientSize = New System.Drawing.Size(300, 160)
        Me.Controls.Add(Me.btn_Rtn)
        Me.Name = "Frm_Checklist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "チェックリスト"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents btn_Rtn As System.Windows.Forms.Button
End Class
