Namespace Global.versioncheck
    ''' <summary>
    ''' 新しいバージョンの確認（更新サーバーの URL は iniフォルダの VersionCheck.ini の VupServerURL）
    ''' </summary>
    Public Class versioncheck
        ''' <summary>
        ''' Set by Check_Conection and used as the request base by check_VupStatus. Without that
        ''' call it is Nothing, the request fails, and vupstatus stays False.
        ''' </summary>
        Public VupServerURL As String
        Public NewVersion As String

        ''' <summary>
        ''' Uses the last VupServerURL line in VersionCheck.ini. It reports a connection when a
        ''' plain request to that URL returns any body; an empty URL means no request and False.
        ''' </summary>
        Public Sub Check_Conection(ByVal SysComPath As String, ByRef InternetConectflag As Boolean)
            InternetConectflag = False
            VupServerURL = ""
            Dim lines As New List(Of String)
            Call New StackMasterlist.StackMasterlist().StackDBlist(SysComPath & "\VersionCheck.ini", lines)
            For Each line As String In lines
                If line.StartsWith("VupServerURL=") Then
                    ' 13 is the length of "VupServerURL=", so the value starts right after the
                    ' equals sign.
                    VupServerURL = line.Substring(13).Replace("""", "").Trim()
                End If
            Next
            If VupServerURL = "" Then Exit Sub
            InternetConectflag = (Get_ServerText("") IsNot Nothing)
        End Sub

        ''' <summary>
        ''' Asks the server for the newest version of the product. vupstatus becomes True only when
        ''' the server's version key sorts above the running one; no reply leaves it False.
        ''' </summary>
        Public Sub check_VupStatus(ByVal ProductName As String, ByVal AplVersion As String, ByRef vupstatus As Boolean)
            vupstatus = False
            NewVersion = Get_ServerText("?product=" & Uri.EscapeDataString(ProductName))
            If NewVersion Is Nothing Then Exit Sub
            NewVersion = NewVersion.Trim()
            ' Equal-width numeric chunks make the ordinal comparison numeric. Example: V3L20R16
            ' gives 000003000020000016, which sorts above V3L9R99 at 000003000009000099.
            vupstatus = String.CompareOrdinal(Version_Key(NewVersion), Version_Key(AplVersion)) > 0
        End Sub

        '"V3L20R16" を桁をそろえた比較用文字列にする
        Private Function Version_Key(ByVal Version As String) As String
            Dim Key As String = ""
            For Each num As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(Version, "\d+")
                Key &= num.Value.PadLeft(6, "0"c)
            Next
            Return Key
        End Function

        ''' <summary>
        ''' Any failure returns Nothing, which callers treat as no reply. That covers a timeout, a
        ''' bad URL, and a non-success HTTP status raised as WebException.
        ''' </summary>
        Private Function Get_ServerText(ByVal Query As String) As String
            Try
                Dim req As System.Net.WebRequest = System.Net.WebRequest.Create(VupServerURL & Query)
                ' Milliseconds, so an unreachable server costs at most about three seconds per
                ' request.
                req.Timeout = 3000
                Using res As System.Net.WebResponse = req.GetResponse()
                    Using sr As New System.IO.StreamReader(res.GetResponseStream())
                        Return sr.ReadToEnd()
                    End Using
                End Using
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
    End Class
End Namespace
