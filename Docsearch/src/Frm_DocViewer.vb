''' <summary>
''' 連続表示：ScanContinulist.ini（検索画面が書き出した一覧）の文書を順に開く
''' </summary>
Public Class Frm_DocViewer
    Public ctlini As New CynoLor.GetSystemCtlini
    Dim SysComPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\ini"
    Public DocList As New List(Of String)
    Public DocIndex As Integer

    Private Sub Frm_DocViewer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Loads the control settings first, because Show_Doc reads ctlini.StorageRootPath to build
        ' each document path.
        Call ctlini.SystemCtl(SysComPath)
        DocList.Clear()
        ' Refills DocList from the list file; each entry is one comma-separated line for one
        ' document.
        Call New StackMasterlist.StackMasterlist().StackDBlist(SysComPath & "\ScanContinulist.ini", DocList)
        DocIndex = 0
        Show_Doc()
    End Sub

    '現在の文書を表示して開く
    Public Sub Show_Doc()
        ' The buttons are set before the empty check, so an empty list disables both: 0 > 0 and 0
        ' < -1 are false.
        btn_Prev.Enabled = DocIndex > 0
        btn_Next.Enabled = DocIndex < DocList.Count - 1
        If DocList.Count = 0 Then
            lb_DocCount.Text = "表示する文書がありません"
            Exit Sub
        End If
        Dim Fields() As String = DocList(DocIndex).Split(",")
        ' For example, DocIndex 0 of three entries shows "1 / 3 件目".
        lb_DocCount.Text = (DocIndex + 1).ToString & " / " & DocList.Count.ToString & " 件目"
        lb_DocName.Text = Fields(13)
        ' The fourteenth field, index 13, is joined under the storage root to form the file path.
        Dim documentpath As String = ctlini.StorageRootPath + "\" & Fields(13)
        Try
            System.Diagnostics.Process.Start(documentpath)
        Catch ex As Exception
            MessageBox.Show("電子データのオープン処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "ファイルパス：" & documentpath, "Show_Doc", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btn_Prev_Click(sender As Object, e As EventArgs) Handles btn_Prev.Click
        ' The button states set in Show_Doc keep DocIndex within the list's bounds.
        DocIndex -= 1
        Show_Doc()
    End Sub

    Private Sub btn_Next_Click(sender As Object, e As EventArgs) Handles btn_Next.Click
        DocIndex += 1
        Show_Doc()
    End Sub

    Private Sub btn_Rtn_Click(sender As Object, e As EventArgs) Handles btn_Rtn.Click
        Me.Dispose()
    End Sub
End Class
