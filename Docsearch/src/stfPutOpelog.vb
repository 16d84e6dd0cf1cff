Namespace Global.stfPutOpelog
    ''' <summary>
    ''' 操作ログ（RkOpelog.csv）の出力
    ''' </summary>
    Public Class putopelog
        ''' <summary>
        ''' Appends one comma-joined line per call and creates RkOpelog.csv when absent. Fields are
        ''' not quoted, and the timestamp uses DateTime's default text for the current culture. The
        ''' folder must already exist.
        ''' </summary>
        Public Sub PutOpelog(ByVal LogFolder As String, ByVal OpeAction As String, ByVal DocKind As String,
                             ByVal DocName As String, ByVal OpeParam1 As String, ByVal OpeParam2 As String)
            Dim Rstr As String = OpeAction & "," & Environment.UserName & "," & DateTime.Now() & "," &
                                 DocKind & "," & DocName & "," & OpeParam1 & "," & OpeParam2
            System.IO.File.AppendAllText(LogFolder & "\RkOpelog.csv", Rstr & vbCrLf, System.Text.Encoding.GetEncoding("shift_jis"))
        End Sub
    End Class
End Namespace
