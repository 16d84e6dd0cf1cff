Namespace Global.StfSystemcommon
    ''' <summary>
    ''' Systemcommon.ini（共通情報）の取得
    ''' </summary>
    Public Class getcommon
        ''' <summary>
        ''' These stay Nothing until Common finds their key, and a later call keeps the old value
        ''' when the file lacks that key.
        ''' </summary>
        Public sysini As String   'SysteminiFolder
        Public sysenv As String   'SystemEnvFolder
        Public syslog As String   'SystemLogFolder

        ''' <summary>
        ''' Splits each line at its first "=", trims only the key, and strips double quotes from the
        ''' value. Lines without "=" and unknown keys are skipped, and a later duplicate key wins.
        ''' Example: SystemLogFolder="D:\Log" gives syslog D:\Log.
        ''' </summary>
        Public Sub Common(ByVal SysComPath As String)
            Dim lines As New List(Of String)
            Call New StackMasterlist.StackMasterlist().StackDBlist(SysComPath & "\SystemCommon.ini", lines)
            For Each line As String In lines
                Dim pos As Integer = line.IndexOf("=")
                If pos < 0 Then Continue For
                Dim value As String = line.Substring(pos + 1).Replace("""", "")
                Select Case line.Substring(0, pos).Trim()
                    Case "SysteminiFolder" : sysini = value
                    Case "SystemEnvFolder" : sysenv = value
                    Case "SystemLogFolder" : syslog = value
                End Select
            Next
        End Sub
    End Class
End Namespace
