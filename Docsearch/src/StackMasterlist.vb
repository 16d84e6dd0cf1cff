Namespace Global.StackMasterlist
    ''' <summary>
    ''' マスターファイル（Shift_JIS）の各行をリストに積む
    ''' </summary>
    Public Class StackMasterlist
        ''' <summary>
        ''' Appends to the caller's list without clearing it, so calling twice with one list doubles
        ''' the lines. A missing file leaves the list as it was.
        ''' </summary>
        Public Sub StackDBlist(ByVal FilePath As String, ByVal list As List(Of String))
            'ファイルが無い場合はリストをそのままにする
            If Not System.IO.File.Exists(FilePath) Then Exit Sub
            list.AddRange(System.IO.File.ReadAllLines(FilePath, System.Text.Encoding.GetEncoding("shift_jis")))
        End Sub
    End Class
End Namespace
