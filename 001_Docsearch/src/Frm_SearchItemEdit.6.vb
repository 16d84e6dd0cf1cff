Imports System.IO
Imports System.Text

Partial Public Class Frm_SearchItemEdit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves every entry of cbx_Item6 to its own file for the chosen document kind, one entry per
    ''' line, in list order, with no CSV quoting.
    ''' </summary>
    Public Sub Put_cbxItem6()
        Dim System_Env_Folder_File As New List(Of String)
        Dim Count_Folder As Integer
        Dim swFile1 As Object
        Dim CPointer As Integer


        For Count_Folder = 0 To cbx_Item6.Items.Count - 1
            ' Throws if an item is not a String.
            System_Env_Folder_File.Add(CType(cbx_Item6.Items(Count_Folder), String))
        Next

        ' The kind's Text names the subfolder and its SelectedItem becomes the file-name suffix. A
        ' missing subfolder raises DirectoryNotFoundException, which is an IOException, so it is
        ' reported, not created.
        swFile1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名６" & "_" & cbx_DocKind.SelectedItem & ".csv"
        Dim fs As FileStream
        Dim strm As StreamWriter = Nothing
        Dim i2 As String
        Try
            ' FileMode.Create replaces any existing file, so an empty dropdown leaves an empty
            ' file.
            fs = New FileStream(swFile1, FileMode.Create)
            ' Characters that Shift-JIS cannot encode are written as "?".
            strm = New StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))

        Catch ex As System.IO.IOException
            ' Only IOException is caught. Access-denied errors reach the caller.
            MessageBox.Show(swFile1 + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & _
                            "エラーの対処を行ってから再度実行してください", "Put_cbxitem6", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End Try

        i2 = ""
        For CPointer = 0 To System_Env_Folder_File.Count - 1
            i2 = System_Env_Folder_File(CPointer)
            strm.WriteLine(i2)
        Next CPointer

        ' Close flushes the buffered lines and also closes fs.
        strm.Close()
        strm.Dispose()

    End Sub
    ''' <summary>
    ''' Same steps as Put_cbxItem6, for cbx_Item7 and 項目名７.
    ''' </summary>
    Public Sub Put_cbxItem7()
        Dim System_Env_Folder_File As New List(Of String)
        Dim Count_Folder As Integer
        Dim swFile1 As Object
        Dim CPointer As Integer


        For Count_Folder = 0 To cbx_Item7.Items.Count - 1
            System_Env_Folder_File.Add(CType(cbx_Item7.Items(Count_Folder), String))
        Next
        swFile1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名７" & "_" & cbx_DocKind.SelectedItem & ".csv"
        Dim fs As FileStream
        Dim strm As StreamWriter = Nothing
        Dim i2 As String
        Try
            fs = New FileStream(swFile1, FileMode.Create)
            strm = New StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))

        Catch ex As System.IO.IOException
            MessageBox.Show(swFile1 + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & _
                            "エラーの対処を行ってから再度実行してください", "Put_cbxitem7", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End Try

        i2 = ""
        For CPointer = 0 To System_Env_Folder_File.Count - 1
            i2 = System_Env_Folder_File(CPointer)
            strm.WriteLine(i2)
        Next CPointer

        strm.Close()
        strm.Dispose()

    End Sub
    ''' <summary>
    ''' Same steps as Put_cbxItem6, for cbx_Item8 and 項目名８.
    ''' </summary>
    Public Sub Put_cbxItem8()
        Dim System_Env_Folder_File As New List(Of String)
        Dim Count_Folder As Integer
        Dim swFile1 As Object
        Dim CPointer As Integer


        For Count_Folder = 0 To cbx_Item8.Items.Count - 1
            System_Env_Folder_File.Add(CType(cbx_Item8.Items(Count_Folder), String))
        Next

        swFile1 = System_Env_Folder & "\" & cbx_DocKind.Text & "\" & "項目名８" & "_" & cbx_DocKind.SelectedItem & ".csv"
        Dim fs As FileStream
        Dim strm As StreamWriter = Nothing
        Dim i2 As String
        Try
            fs = New FileStream(swFile1, FileMode.Create)
            strm = New StreamWriter(fs, System.Text.Encoding.GetEncoding("shift_jis"))

        Catch ex As System.IO.IOException
            MessageBox.Show(swFile1 + "　のOpen処理でエラーが発生しました。" & vbCrLf & "エラー内容：" + ex.Message & vbCrLf & _
                            "エラーの対処を行ってから再度実行してください", "Put_cbxitem8", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End Try

        i2 = ""
        For CPointer = 0 To System_Env_Folder_File.Count - 1
            i2 = System_Env_Folder_File(CPointer)
            strm.WriteLine(i2)
        Next CPointer

        strm.Close()
        strm.Dispose()

    End Sub

End Class
