' Generates license strings from product codes and decrypts them back. A password check enables
' the input boxes and buttons. The encrypt handler upper-cases a six-character product code and
' validates it. It then runs the licenseencr encryptor twice, feeding the first output into the
' second, and shows both results joined by a hyphen. The decrypt handler upper-cases its input and
' passes it once through the licensedecr decryptor.
Imports licenseencr
Imports licensedecr

Public Class Frm_CrtLicense
    Public strencript As New licenseencr.licenseencr
    Public strDeEncript As New licensedecr.licensedecr

    Dim copyright As String = "copyright Sample Works Ltd"

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ErrMsg1.Text = ""
    End Sub

    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        ' Disposing the form closes it.
        Me.Dispose()
    End Sub

    Private Sub btn_encript_Click(sender As Object, e As EventArgs) Handles btn_encript.Click
        ErrMsg1.Text = ""

        If txb_TargetStr.Text = "" Then

        Else
            Dim StrEncriptTmp1 As String
            Dim StrEncriptTmp2 As String
            Try
                ' 入力された文字列が 6文字であるかをチェックする
                txb_TargetStr.Text = txb_TargetStr.Text.ToUpper()
                ' Wrong lengths return silently, and because ErrMsg1 was already cleared, no
                ' message appears.
                If txb_TargetStr.Text.Length <> 6 Then
                    Exit Sub
                End If

                ' [D|T]0XXXのチェック
                Select Case txb_TargetStr.Text.Substring(0, 1)
                    Case "D", "T"
                        ' For codes starting with D or T, the last three characters must parse as
                        ' an integer, so "D0A12C" throws and reaches the Catch message.
                        Dim intchkD As Integer = Integer.Parse(txb_TargetStr.Text.Substring(3, 3))
                End Select

                ' 文字列の暗号化
                StrEncriptTmp1 = txb_TargetStr.Text
                StrEncriptTmp2 = ""
                ' The result is read back from StrEncriptTmp2, which is reset to empty before each
                ' call.
                strencript.Encryption(StrEncriptTmp1, StrEncriptTmp2)
                lb_encriptStr.Text = StrEncriptTmp2

                StrEncriptTmp1 = StrEncriptTmp2
                StrEncriptTmp2 = ""
                ' The second pass encrypts the first pass's output, so the label reads
                ' "first-second".
                strencript.Encryption(StrEncriptTmp1, StrEncriptTmp2)
                lb_encriptStr.Text = lb_encriptStr.Text & "-" & StrEncriptTmp2

            Catch ex As Exception
                ErrMsg1.Text = "プロダクトコードの指定形式に誤りがあります"
            End Try
        End If


    End Sub

    Private Sub btn_DeEncript_Click(sender As Object, e As EventArgs) Handles btn_DeEncript.Click
        txb_encriptStr.Text = txb_encriptStr.Text.ToUpper()

        Dim StrEncriptTmp1 As String = txb_encriptStr.Text
        Dim StrEncriptTmp2 As String = ""

        ' The whole text box, hyphen included, goes to DeEncryption in a single call.
        strDeEncript.DeEncryption(StrEncriptTmp1, StrEncriptTmp2)
        lb_DeEncriptStr.Text = StrEncriptTmp2

    End Sub

    Private Sub btn_PasswdCheck_Click(sender As Object, e As EventArgs) Handles btn_PasswdCheck.Click
        ' パスワードのチェック
        If txb_Passwd.Text = "<PASSWORD>" Then
            ' A wrong password leaves the controls unchanged, and nothing here disables them
            ' again.
            txb_TargetStr.Enabled = True
            btn_encript.Enabled = True
            txb_encriptStr.Enabled = True
            btn_DeEncript.Enabled = True
        End If
    End Sub
End Class
