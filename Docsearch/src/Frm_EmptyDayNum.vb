' Shows how many days of use remain and lets the user toggle a setting saved through TssReg. Load
' takes the product name from Frm_main.ProductInfo, and Shown uses that name to query TssReg, so
' Load must run first. The checkbox handler saves only after Shown has set FormShownFlag.
Imports TssRegOpe.TssRegOpe
Public Class Frm_EmptyDayNum
    Public TssReg As New TssRegOpe.TssRegOpe
    Private copyright As String = "copyright EXAMPLE SYSTEMS"
    ''' <summary>
    ''' Stays False until Shown runs, so checkbox changes raised before then are not saved.
    ''' </summary>
    Private FormShownFlag As Boolean = False
    Private TssProductName As String
    Private AplVersion As String
    Private RegVersion As String
    Private RegLicenseInfo As String
    Private RegFirstDate As Integer
    Private RegEmpPop As String
    Private RegProductCode As String
    Private RegProductKind As String
    Private RegEmpNum As Integer
    Private RegLicenseCount As Object

    Private Sub frm_EmptyDayNum_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Needs at least two space-separated items, name then version: "Name 1.0" gives "Name" and
        ' "1.0".
        Dim ProudctInfoItem As String() = Frm_main.ProductInfo.Split(" ")
        TssProductName = ProudctInfoItem(0)
        AplVersion = ProudctInfoItem(1)
    End Sub
    Private Sub Frm_EmptyDayNum_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        FormShownFlag = True

        TssReg.GetProductInfo(TssProductName, RegProductCode, RegProductKind, RegEmpNum, RegLicenseCount)
        ' A negative count means the term is over, so the count label is cleared. Zero still shows
        ' as "0日".
        If RegEmpNum < 0 Then
            lb_UseDate.Text = "使用期限が終了しています"
            lb_EmptyNum.Text = ""
        Else
            lb_EmptyNum.Text = RegEmpNum.ToString & "日"
        End If
    End Sub

    Private Sub lk_EmptyDayNum_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lk_EmptyDayNum.LinkClicked

        ' リンクを訪問リンクに変更する
        lk_EmptyDayNum.LinkVisited = True
        ' 既定のブラウザで指定した URI を表示する
        System.Diagnostics.Process.Start("https://www.vendor.example/products/docsearch/extend/")

    End Sub

    ''' <summary>
    ''' Hovering swaps in btn_Rtn_m, whose click closes the form.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        Me.Dispose()
    End Sub

    Private Sub chk_PopviewStatus_CheckedChanged(sender As Object, e As EventArgs) Handles chk_PopviewStatus.CheckedChanged
        If Not FormShownFlag Then Exit Sub

        ' The setting is saved as "1" when checked and "0" when not.
        If chk_PopviewStatus.Checked Then
            RegEmpPop = "1"
        Else
            RegEmpPop = "0"
        End If
        TssReg.SetRegEmpPop(TssProductName, RegEmpPop)
    End Sub
End Class
