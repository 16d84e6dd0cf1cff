''' <summary>
''' チェックリスト画面（一覧の内容は最初のコミットに含まれていないため、開いて閉じるだけ）
''' </summary>
Public Class Frm_Checklist
    Private Sub btn_Rtn_Click(sender As Object, e As EventArgs) Handles btn_Rtn.Click
        Me.Dispose()
    End Sub
End Class
