Namespace Global.licensedecr
    ''' <summary>
    ''' licenseencr で暗号化した6文字コードの復号
    ''' </summary>
    Public Class licensedecr
        ''' <summary>
        ''' Reverses licenseencr.Encryption character by character. prev holds the previous
        ''' encrypted index, the same value the encryptor chained, so each character decodes without
        ''' the earlier plain text.
        ''' </summary>
        Public Sub DeEncryption(ByVal SrcStr As String, ByRef DstStr As String)
            DstStr = ""
            If SrcStr Is Nothing OrElse SrcStr.Length <> 6 Then Exit Sub
            Dim prev As Integer = 0
            Dim wk As String = ""
            For i As Integer = 0 To 5
                Dim v As Integer = licenseencr.licenseencr.CodeChars.IndexOf(SrcStr(i))
                ' A character outside CodeChars, such as a lowercase letter, ends decoding with
                ' DstStr left "".
                If v < 0 Then Exit Sub
                ' VB Mod keeps the sign of the dividend, so adding 72 and taking Mod again brings
                ' a negative remainder into 0..35. Example: "R" (27) at position 0 gives 27 - 17 -
                ' 0 = 10, which is "A".
                wk &= licenseencr.licenseencr.CodeChars(((v - licenseencr.licenseencr.CodeKey(i) - prev * 7) Mod 36 + 72) Mod 36)
                prev = v
            Next
            DstStr = wk
        End Sub
    End Class
End Namespace
