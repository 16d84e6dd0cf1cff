''' <summary>
''' 新しいバージョンのお知らせ（このまま使用するときは Frm_main.VupPopParam に "VupPopDsp=Yes" を返す）
''' </summary>
Public Class Frm_VupDownLoad
    Private Sub Frm_VupDownLoad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing the shared value first means that closing through btn_End or the window's close
        ' box leaves it empty, so only btn_Continue reports the continue choice back to Frm_main.
        Frm_main.VupPopParam = ""
        lb_VupMsg.Text = "新しいバージョン（" & Frm_main.versioncheck.NewVersion & "）が公開されています。" & vbCrLf &
                         "このまま使用する場合は「このまま使用する」を押してください。"
    End Sub

    Private Sub btn_Continue_Click(sender As Object, e As EventArgs) Handles btn_Continue.Click
        ' This is the only place that sets the flag.
        Frm_main.VupPopParam = "VupPopDsp=Yes"
        Me.Dispose()
    End Sub

    Private Sub btn_End_Click(sender As Object, e As EventArgs) Handles btn_End.Click
        Me.Dispose()
    End Sub
End Class
