' Handles the detail and action side of the document search form: it clears the detail panel,
' shows a grid row's details when it is clicked, sorts the grid, opens documents and deletes
' registered documents. To open a document, one or all grid rows are written to a Shift_JIS list
' file under the user's application data folder. The file is then handed either to Frm_DocViewer
' or to a direct open of the current row's file. To delete, the selected rows' files are removed
' from under StorageRootPath and their timestamps are collected in DeleteTimeStamplist. The
' database file is then rewritten from DataBaselist without those timestamps. Errors are reported
' by message box, and several handlers set the shared Continuflag to "NG".
Imports System.IO
Imports System.Text

Partial Public Class Frm_DocSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the status messages, the header fields and all eight keyword item groups, so that no
    ''' values from a previously shown record remain. Each group has a name combo box, a text box, a
    ''' start/end date picker pair and a start/end text pair.
    ''' </summary>
    Public Sub Clear_Detail()
        Me.InfoMsg1.Text = ""
        Me.InfoMsg2.Text = ""
        Me.lb_FindRecCnt.Text = ""
        Me.ErrMsg1.Text = ""

        Me.cbx_SyokoName.Text = ""
        Me.cbx_CabinetName.Text = ""
        Me.cbx_FolderName.Text = ""
        Me.lb_TimeStamp.Text = ""
        Me.txb_DocName.Text = ""
        Me.lb_DocExtension.Text = ""
        Me.cbx_DocKind.Text = ""
        Me.txb_DocRegDateS.Text = ""
        Me.txb_DocRegDateE.Text = ""
        Me.cbx_KeyItem1.Text = ""
        Me.txb_KeyItem1.Text = ""
        Me.dtp_KeyItem1S.Text = ""
        Me.dtp_KeyItem1E.Text = ""
        Me.txb_Item1S.Text = ""
        Me.txb_Item1E.Text = ""

        Me.cbx_KeyItem2.Text = ""
        Me.txb_KeyItem2.Text = ""
        Me.dtp_KeyItem2S.Text = ""
        Me.dtp_KeyItem2E.Text = ""
        Me.txb_Item2S.Text = ""
        Me.txb_Item2E.Text = ""

        Me.cbx_KeyItem3.Text = ""
        Me.txb_KeyItem3.Text = ""
        Me.dtp_KeyItem3S.Text = ""
        Me.dtp_KeyItem3E.Text = ""
        Me.txb_Item3S.Text = ""
        Me.txb_Item3E.Text = ""

        Me.cbx_KeyItem4.Text = ""
        Me.txb_KeyItem4.Text = ""
        Me.dtp_KeyItem4S.Text = ""
        Me.dtp_KeyItem4E.Text = ""
        Me.txb_Item4S.Text = ""
        Me.txb_Item4E.Text = ""

        Me.cbx_KeyItem5.Text = ""
        Me.txb_KeyItem5.Text = ""
        Me.dtp_KeyItem5S.Text = ""
        Me.dtp_KeyItem5E.Text = ""
        Me.txb_Item5S.Text = ""
        Me.txb_Item5E.Text = ""

        Me.cbx_KeyItem6.Text = ""
        Me.txb_KeyItem6.Text = ""
        Me.dtp_KeyItem6S.Text = ""
        Me.dtp_KeyItem6E.Text = ""
        Me.txb_Item6S.Text = ""
        Me.txb_Item6E.Text = ""

        Me.cbx_KeyItem7.Text = ""
        Me.txb_KeyItem7.Text = ""
        Me.dtp_KeyItem7S.Text = ""
        Me.dtp_KeyItem7E.Text = ""
        Me.txb_Item7S.Text = ""
        Me.txb_Item7E.Text = ""

        Me.Cbx_KeyItem8.Text = ""
        Me.txb_KeyItem8.Text = ""
        Me.dtp_KeyItem8S.Text = ""
        Me.dtp_KeyItem8E.Text = ""
        Me.txb_Item8S.Text = ""
        Me.txb_Item8E.Text = ""
    End Sub
    ''' <summary>
    ''' Empties and hides only the end-side controls of each of the eight keyword items (end text
    ''' box, separator label and end date picker). The start-side controls stay visible, so each
    ''' item shows a single value input.
    ''' </summary>
    Public Sub clear_EndDate()
        Me.txb_Item1E.Text = ""
        Me.txb_Item2E.Text = ""
        Me.txb_Item3E.Text = ""
        Me.txb_Item4E.Text = ""
        Me.txb_Item5E.Text = ""
        Me.txb_Item6E.Text = ""
        Me.txb_Item7E.Text = ""
        Me.txb_Item8E.Text = ""
        Me.txb_Item1E.Visible = False
        Me.txb_Item2E.Visible = False
        Me.txb_Item3E.Visible = False
        Me.txb_Item4E.Visible = False
        Me.txb_Item5E.Visible = False
        Me.txb_Item6E.Visible = False
        Me.txb_Item7E.Visible = False
        Me.txb_Item8E.Visible = False
        Me.lb_SE1.Visible = False
        Me.lb_SE2.Visible = False
        Me.lb_SE3.Visible = False
        Me.lb_SE4.Visible = False
        Me.lb_SE5.Visible = False
        Me.lb_SE6.Visible = False
        Me.lb_SE7.Visible = False
        Me.lb_SE8.Visible = False
        Me.dtp_KeyItem1E.Visible = False
        Me.dtp_KeyItem2E.Visible = False
        Me.dtp_KeyItem3E.Visible = False
        Me.dtp_KeyItem4E.Visible = False
        Me.dtp_KeyItem5E.Visible = False
        Me.dtp_KeyItem6E.Visible = False
        Me.dtp_KeyItem7E.Visible = False
        Me.dtp_KeyItem8E.Visible = False
    End Sub

    ''' <summary>
    ''' Splits a registered path on backslashes and returns its first four segments as storage,
    ''' archive, cabinet and folder names; later segments such as the file name are ignored. For
    ''' example "S\A\B\C\doc.pdf" gives S, A, B and C. With fewer than four segments the index error
    ''' is caught, a message is shown and Continuflag becomes "NG". Outputs assigned before the
    ''' failing segment keep their new values.
    ''' </summary>
    Public Sub Get_SyokoCabiFolder(RegPdfPath, ByRef StorageName, ByRef SyokoName, ByRef CabinetName, ByRef FolderName)
        Try
            Dim A_Path() As String = RegPdfPath.Split("\"c)
            StorageName = A_Path(0)
            SyokoName = A_Path(1)
            CabinetName = A_Path(2)
            FolderName = A_Path(3)
        Catch ex As Exception
            MessageBox.Show("書庫名/キャビネット名/フォルダ名の表示処理でエラーが発生しました。" + vbCrLf +
                        "エラー内容：" & ex.Message & vbCrLf &
                        "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SyokoCabiFolder", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try
    End Sub

    ''' <summary>
    ''' The row-count guard keeps Show_Detail from being called on an empty grid, where CurrentCell
    ''' would not refer to a row.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If Me.DataGridView1.RowCount > 0 Then
            Show_Detail()
        End If
    End Sub
    Private Sub DataGridView1_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.RowHeaderMouseClick
        If Me.DataGridView1.RowCount > 0 Then
            Show_Detail()
        End If
    End Sub

    ''' <summary>
    ''' Uses the row of the current cell rather than the clicked cell's event arguments. The same
    ''' row index goes first to Show_BaseValue and last to Save_SelectedRec. The two keyword steps
    ''' take no row argument and run in between, after the base values are shown.
    ''' </summary>
    Public Sub Show_Detail()
        Dim rowid As Integer

        rowid = Me.DataGridView1.CurrentCell.RowIndex
        Show_BaseValue(rowid)
        Show_KeyWordItem()
        Show_KeywordValue()
        Save_SelectedRec(rowid)
    End Sub

    ''' <summary>
    ''' Shows the base values of the double-clicked row before triggering the open button, so the
    ''' document name and kind in the panel match the row being opened.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Dim rowid As Integer

        rowid = Me.DataGridView1.CurrentCell.RowIndex
        Show_BaseValue(rowid)
        Me.btn_DocOpen.PerformClick()
    End Sub

    ''' <summary>
    ''' A null CurrentCell means there is nothing to sort, so the handler returns early.
    ''' </summary>
    Private Sub btn_Sort_Click(sender As Object, e As EventArgs) Handles btn_Sort.Click
        If Me.DataGridView1.CurrentCell Is Nothing Then
            Exit Sub
        End If

        Try
            ' Column 0 is the sort key; it is the column the delete handler reads as the
            ' timestamp. Sorting descending by it puts the largest timestamp value first.
            Dim col As DataGridViewColumn = Me.DataGridView1.Item(0, 0).OwningColumn
            Dim dir As System.ComponentModel.ListSortDirection = System.ComponentModel.ListSortDirection.Descending

            'データグリッドビューをソートする
            Me.DataGridView1.Sort(col, dir)

            '**** ソート後の表示位置を調節する ****'
            Me.DataGridView1.CurrentCell = Me.DataGridView1.Item(0, 0)

        Catch ex As Exception
            MessageBox.Show("登録済文書の並び替え処理でエラーが発生しました。" + vbCrLf +
                        "エラー内容：" & ex.Message & vbCrLf &
                        "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "btn_Sort_Click", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try

    End Sub
    Private Sub btn_BindOpen_m_Click(sender As Object, e As EventArgs) Handles btn_BindOpen_m.Click
        Exec_DocOpen()
    End Sub
    ''' <summary>
    ''' The list file lives in the roaming application data folder and is recreated on each open.
    ''' When continuous display is checked, every grid row is written and the viewer form is shown
    ''' modally. Otherwise only the selected row is written and the current row's file is opened
    ''' directly.
    ''' </summary>
    Public Sub Exec_DocOpen()
        Dim DocListPath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Fenvibex\docsearch\ini\ScanContinulist.ini"

        If Me.chk_Continu.Checked = True Then
            Put_DocContinuShow(DocListPath)
            Frm_DocViewer.ShowDialog()
        Else
            Put_DocSelectedShow(DocListPath)
            eDocOpen()
        End If

    End Sub

    Public Sub Put_DocContinuShow(FaxPathlist)
        Dim PutImgFile As FileStream
        Dim sw As StreamWriter = Nothing
        Dim StrData As String

        Try
            ' FileMode.Create truncates any earlier list, so the file holds only the rows written
            ' by this call. Only IOException is caught here; on that error a message is shown and
            ' nothing is written.
            PutImgFile = New FileStream(FaxPathlist,
                                    FileMode.Create)
            sw = New StreamWriter(PutImgFile,
                              System.Text.Encoding.GetEncoding("shift_jis"))

        Catch ex As IOException
            MessageBox.Show(FaxPathlist + "　のOpen処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" + ex.Message & vbCrLf &
                            "エラーの対処を行ってから再度実行してください", "Put_DocContinuShow", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        Try
            ' Writes one line per grid row with columns 0 to 13 joined by commas and no trailing
            ' comma. Values that are Nothing become empty fields through the & operator.
            For rowid As Integer = 0 To Me.DataGridView1.RowCount - 1
                StrData = Me.DataGridView1(0, rowid).Value & "," &
                          Me.DataGridView1(1, rowid).Value & "," &
                          Me.DataGridView1(2, rowid).Value & "," &
                          Me.DataGridView1(3, rowid).Value & "," &
                          Me.DataGridView1(4, rowid).Value & "," &
                          Me.DataGridView1(5, rowid).Value & "," &
                          Me.DataGridView1(6, rowid).Value & "," &
                          Me.DataGridView1(7, rowid).Value & "," &
                          Me.DataGridView1(8, rowid).Value & "," &
                          Me.DataGridView1(9, rowid).Value & "," &
                          Me.DataGridView1(10, rowid).Value & "," &
                          Me.DataGridView1(11, rowid).Value & "," &
                          Me.DataGridView1(12, rowid).Value & "," &
                          Me.DataGridView1(13, rowid).Value
                sw.WriteLine(StrData)
            Next
        Catch ex As Exception
            MessageBox.Show("登録文書を連続して表示するためのファイルを出力処理でエラーが発生しました。" + vbCrLf +
                        "エラー内容：" & ex.Message & vbCrLf &
                        "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Put_DocContinuShow", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try
        ' The writer is closed even after a write error, so lines written before the failure are
        ' flushed to the file.
        sw.Close()
        sw.Dispose()

    End Sub

    Public Sub Put_DocSelectedShow(FaxPathlist)
        Dim rowid As Integer
        Dim PutImgFile As FileStream
        Dim sw As StreamWriter = Nothing
        Dim StrData As String

        ' When several cells are selected, rowid ends as the row of the last cell enumerated. If
        ' whole rows are selected, the second loop overrides it with the last row enumerated. With
        ' no selection rowid stays 0, so the first row is written.
        For Each cell As DataGridViewCell In Me.DataGridView1.SelectedCells
            rowid = cell.RowIndex
        Next

        Console.WriteLine("選択されている行")
        For Each row As DataGridViewRow In Me.DataGridView1.SelectedRows
            '選択されている行
            rowid = row.Index
        Next

        Try
            PutImgFile = New FileStream(FaxPathlist,
                                    FileMode.Create)
            sw = New StreamWriter(PutImgFile,
                              System.Text.Encoding.GetEncoding("shift_jis"))

        Catch ex As IOException
            MessageBox.Show(FaxPathlist + "　のOpen処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" + ex.Message & vbCrLf &
                            "エラーの対処を行ってから再度実行してください", "Put_DocContinuShow", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        Try
            ' Same 14 columns as the continuous list, but this line ends with a trailing comma,
            ' giving an empty fifteenth field.
            StrData = Me.DataGridView1(0, rowid).Value & "," &
                      Me.DataGridView1(1, rowid).Value & "," &
                      Me.DataGridView1(2, rowid).Value & "," &
                      Me.DataGridView1(3, rowid).Value & "," &
                      Me.DataGridView1(4, rowid).Value & "," &
                      Me.DataGridView1(5, rowid).Value & "," &
                      Me.DataGridView1(6, rowid).Value & "," &
                      Me.DataGridView1(7, rowid).Value & "," &
                      Me.DataGridView1(8, rowid).Value & "," &
                      Me.DataGridView1(9, rowid).Value & "," &
                      Me.DataGridView1(10, rowid).Value & "," &
                      Me.DataGridView1(11, rowid).Value & "," &
                      Me.DataGridView1(12, rowid).Value & "," &
                      Me.DataGridView1(13, rowid).Value & ","
            sw.WriteLine(StrData)

        Catch ex As Exception
            MessageBox.Show("表示用の出力処理でエラーが発生しました。" + vbCrLf +
                        "エラー内容：" & ex.Message & vbCrLf &
                        "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Put_DocSelectedShow", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try
        sw.Close()
        sw.Dispose()
    End Sub


    ''' <summary>
    ''' Opens the document of the current row, not the row chosen by Put_DocSelectedShow. Column 13
    ''' holds the path relative to StorageRootPath.
    ''' </summary>
    Public Sub eDocOpen()

        Dim rowIndex As Integer
        If Me.DataGridView1.CurrentCell Is Nothing Then
            Exit Sub
        End If
        rowIndex = Me.DataGridView1.CurrentCell.RowIndex
        Dim documentpath As String = StorageRootPath + "\" & Me.DataGridView1(13, rowIndex).Value

        Dim cmd As New System.Diagnostics.Process
        ' A failure to start the file is only reported. Execution continues, so the viewing
        ' operation is logged even when the open failed.
        Try
            With cmd
                .StartInfo.FileName = documentpath
                .Start()
            End With
        Catch ex As Exception

            MessageBox.Show("電子データのオープン処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "ファイルパス：" & documentpath, "btn_BindOpen", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' The log entry takes the document kind and name from the detail panel, not from the grid
        ' row.
        OpeAction = "文書閲覧"
        Me.Edit_OpeParam1(rowIndex, OpeParam1)
        OpeParam2 = ""

        PutLog.PutOpelog(System_Log_Folder, OpeAction, cbx_DocKind.Text, txb_DocName.Text, OpeParam1, OpeParam2)

    End Sub


    Private Sub btn_delete_m_Click(sender As Object, e As EventArgs) Handles btn_delete_m.Click
        Dim result As DialogResult
        Dim deletepdfpath As String
        Dim deletetimestmp As String

        ErrMsg1.Text = ""
        ' Only fully selected rows count; cells selected without their row give a count of zero
        ' and the user is asked to select a row.
        Dim Cnt As Integer = Me.DataGridView1.Rows.GetRowCount(DataGridViewElementStates.Selected)
        If Cnt = 0 Then
            ErrMsg1.Text = "一覧表で削除対象の行をクリックして選択してください"
            Exit Sub
        End If

        ' MessageBoxDefaultButton.Button2 makes No the default, so pressing Enter cancels the
        ' delete.
        result = MessageBox.Show("選択された行 " + Cnt.ToString + "件を削除します" & Chr(13) & Chr(10) &
                                  "削除すると、データベースから検索されなくなります。" & Chr(13) & Chr(10) &
                                  "選択された登録済文書も同時に削除されます。" & Chr(13) & Chr(10) &
                                  Chr(13) & Chr(10) &
                                 "選択されている  " & Cnt.ToString + "件を削除してもよろしいですか？", "削除の確認",
                                 MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
        Select Case result
            ' Yes does nothing here so control falls through to the delete loop; No ends the
            ' handler.
            Case DialogResult.Yes

            Case DialogResult.No
                Exit Sub

        End Select

        For Each deleterow As DataGridViewRow In Me.DataGridView1.SelectedRows
            ' Column 13 is the file path relative to StorageRootPath and column 0 is the timestamp
            ' used as the database key.
            deletepdfpath = Me.DataGridView1(13, deleterow.Index).Value
            deletetimestmp = Me.DataGridView1(0, deleterow.Index).Value
            Try
                ' If deleting the file throws, its timestamp is not collected and its grid row
                ' stays. ErrMsg1 is overwritten on each failure, so only the last failure is
                ' shown.
                Me.Deletepdf(deletepdfpath)
            Catch ex As Exception
                ErrMsg1.Text = deletepdfpath & " の削除でエラーが発生しました：" & ex.Message
                Continue For
            End Try
            Me.DeleteTimeStamplist.Add(deletetimestmp)

            Me.DataGridView1.Rows.RemoveAt(deleterow.Index)
        Next

        ' The database rewrite runs after the loop, once, using every timestamp collected in
        ' DeleteTimeStamplist.
        Me.Delete_DoclogDB()

        DB_Stack()

    End Sub

    ''' <summary>
    ''' Rewrites DBFilePath from DataBaselist, skipping each record whose first comma field matches
    ''' a collected timestamp, and logs each skipped record. For example, the list ["T1,a", "T2,b"]
    ''' with timestamp "T2" collected leaves only "T1,a" in the file and a count of 1. If several
    ''' records share a deleted timestamp, each is dropped and counted. DataBaselist itself is not
    ''' changed here.
    ''' </summary>
    Public Sub Delete_DoclogDB()

        Dim deletecnt As Integer

        Dim PutDBFile As FileStream
        Dim sw As StreamWriter = Nothing

        Try
            ' FileMode.Create empties the database file before rewriting, so every kept record
            ' must be written again by the loop below.
            PutDBFile = New FileStream(DBFilePath,
                                        FileMode.Create)
            sw = New StreamWriter(PutDBFile,
                                  System.Text.Encoding.GetEncoding("shift_jis"))

        Catch ex As IOException
            MessageBox.Show(DBFilePath + "　のOpen処理でエラーが発生しました。" + vbCrLf +
                            "エラー内容：" & ex.Message &
                            vbCrLf + "エラーの対処を行ってから再度実行してください", "BTN_BindOpen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try


        Dim Timestmp() As String
        Dim compFlg As String
        Dim putdata As String

        putdata = ""
        For Dblist As Integer = 0 To Me.DataBaselist.Count - 1
            Timestmp = Me.DataBaselist(Dblist).Split(","c)
            compFlg = ""

            For deleterec As Integer = 0 To Me.DeleteTimeStamplist.Count - 1
                If Timestmp(0) = Me.DeleteTimeStamplist(deleterec) Then
                    compFlg = "DELETE"
                    deletecnt += 1

                    OpeAction = "文書削除"
                    Me.Edit_OpeParam2(Me.DataBaselist(Dblist), OpeParam1)
                    OpeParam2 = ""

                    PutLog.PutOpelog(System_Log_Folder, OpeAction, cbx_DocKind.Text, txb_DocName.Text, OpeParam1, OpeParam2)

                    ' After the first match the timestamp search stops, so a record is logged and
                    ' counted once even if its timestamp was collected twice.
                    Exit For
                End If
            Next

            If compFlg = "" Then
                sw.WriteLine(Me.DataBaselist(Dblist))
            End If
        Next

        sw.Close()
        sw.Dispose()

        Me.InfoMsg1.Text = "登録文書DBファイルから" & deletecnt.ToString + "件 削除しました"
    End Sub

    ''' <summary>
    ''' Deletes the file under StorageRootPath only if it exists. A missing file raises no error, so
    ''' the caller still treats it as deleted and removes its database record.
    ''' </summary>
    Public Sub Deletepdf(Delpdfpath)
        Me.InfoMsg1.Text = ""

        Dim PDFFilePath As String

        PDFFilePath = StorageRootPath + "\" & Delpdfpath
        If IO.File.Exists(PDFFilePath) Then
            IO.File.Delete(PDFFilePath)
            InfoMsg1.Text = Delpdfpath & " を削除しました"
            ' DoEvents lets the label repaint during the delete loop, which otherwise runs without
            ' returning to the message loop.
            Application.DoEvents()
        End If

    End Sub

End Class
