Namespace Global.Docserchinitial
    ''' <summary>
    ''' 起動時の初期処理
    ''' </summary>
    Public Class DocSearchinitial
        ''' <summary>
        ''' CreateDirectory also makes any missing parent folders and leaves an existing folder as
        ''' it is, so every startup can call it.
        ''' </summary>
        Public Sub DocSearchini()
            'iniフォルダが無い場合は作成する（SystemCtl.iniは作成しない）
            System.IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\ini")
        End Sub
    End Class
End Namespace
