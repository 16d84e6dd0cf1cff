''' <summary>
''' チェックリスト画面（何を一覧にするかはプログラムのどこにも書かれていないため、開いて閉じるだけ）
''' </summary>
Public Class Frm_Checklist
    Private Sub btn_Rtn_Click(sender As Object, e As EventArgs) Handles btn_Rtn.Click
        ' Disposing closes the form without reading or saving anything.
        Me.Dispose()
    End Sub
End Class
