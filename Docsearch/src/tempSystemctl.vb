Namespace Global.tempSystemctl
    ''' <summary>
    ''' 環境設定ウィザードの一時ファイル（TempSystemctl.ini）の取得
    ''' </summary>
    Public Class GetTempSystemCtlin
        ' A key missing from the file reads as empty, so the steps read every later key too.
        Public CtlMode As String = ""
        Public SystemEnvFolder As String = ""
        Public SystemLogFolder As String = ""
        Public StorageRootPath As String = ""
        Public DBFolderPath As String = ""
        Public ScanFolderPath As String = ""
        Public ScanPop As String = ""

        ''' <summary>
        ''' Splits each line at its first "=" and trims only the key; values keep their quotes and
        ''' spaces, which the wizard forms strip. Unknown keys and lines without "=" are ignored, a
        ''' later duplicate wins, and a missing file leaves every field unchanged. Fields are never
        ''' reset, so a second call on the same instance keeps values for keys the new file lacks.
        ''' </summary>
        Public Sub SystemCtl(ByVal FilePath As String)
            Dim lines As New List(Of String)
            Call New StackMasterlist.StackMasterlist().StackDBlist(FilePath, lines)
            For Each line As String In lines
                Dim pos As Integer = line.IndexOf("=")
                If pos < 0 Then Continue For
                Dim value As String = line.Substring(pos + 1)
                Select Case line.Substring(0, pos).Trim()
                    Case "CtlMode" : CtlMode = value
                    Case "SystemEnvFolder" : SystemEnvFolder = value
                    Case "SystemLogFolder" : SystemLogFolder = value
                    Case "StorageRootPath" : StorageRootPath = value
                    Case "DBFolderPath" : DBFolderPath = value
                    Case "ScanFolderPath" : ScanFolderPath = value
                    Case "ScanPop" : ScanPop = value
                End Select
            Next
        End Sub
    End Class
End Namespace
