Namespace Global.stfkinsokustr
    ''' <summary>
    ''' フォルダ名の禁則文字チェック
    ''' </summary>
    Public Class Stfkinsokustr
        Private Const KinsokuChars As String = "\/:*?""<>|"

        ''' <summary>
        ''' Collects each forbidden character, and each control character below code 32, in order of
        ''' appearance, duplicates included. Nothing counts as an empty string. Example: "a:b?"
        ''' gives ErrStr ":?" and KinsokuFlg False.
        ''' </summary>
        Public Sub stfkinsokustr(ByVal TargetStr As String, ByRef ErrStr As String, ByRef KinsokuFlg As Boolean)
            ErrStr = ""
            For Each c As Char In If(TargetStr, "")
                If KinsokuChars.IndexOf(c) >= 0 OrElse AscW(c) < 32 Then
                    ErrStr &= c
                End If
            Next
            KinsokuFlg = (ErrStr = "")
        End Sub
    End Class
End Namespace
