Namespace Global.licenseencr
    ''' <summary>
    ''' 6文字コード（半角英数字の大文字）の暗号化
    ''' </summary>
    Public Class licenseencr
        Friend Const CodeChars As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        ''' <summary>
        ''' One offset for each of the six positions, shared with licensedecr.
        ''' </summary>
        Friend Shared ReadOnly CodeKey() As Integer = {17, 5, 29, 11, 23, 2}

        ''' <summary>
        ''' Each output index is the input index plus the position's key plus 7 times the previous
        ''' output index, modulo 36. Changing one input character therefore also changes every later
        ''' output character.
        ''' </summary>
        Public Sub Encryption(ByVal SrcStr As String, ByRef DstStr As String)
            DstStr = ""
            If SrcStr Is Nothing OrElse SrcStr.Length <> 6 Then Exit Sub
            Dim prev As Integer = 0
            Dim wk As String = ""
            For i As Integer = 0 To 5
                Dim v As Integer = CodeChars.IndexOf(SrcStr(i))
                ' Lowercase or other characters outside CodeChars stop the loop and leave DstStr
                ' "".
                If v < 0 Then Exit Sub
                ' Example: "A" (index 10) at position 0, with prev 0, gives 10 + 17 = 27, which is
                ' written as "R".
                prev = (v + CodeKey(i) + prev * 7) Mod 36
                wk &= CodeChars(prev)
            Next
            DstStr = wk
        End Sub
    End Class
End Namespace
