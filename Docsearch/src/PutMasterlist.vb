Namespace Global.PutMasterlist
    ''' <summary>
    ''' リストの内容をマスターファイル（Shift_JIS）に書き出す（置き換え）
    ''' </summary>
    Public Class PutMasterlist
        ''' <summary>
        ''' Creates or overwrites the file, one Shift_JIS line per list entry. The folder must
        ''' already exist, or WriteAllLines throws.
        ''' </summary>
        Public Sub PutDBlist(ByVal FilePath As String, ByVal list As List(Of String))
            System.IO.File.WriteAllLines(FilePath, list, System.Text.Encoding.GetEncoding("shift_jis"))
        End Sub
    End Class
End Namespace
