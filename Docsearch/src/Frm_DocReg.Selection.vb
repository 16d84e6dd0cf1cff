' Fills a chain of four cascading combo boxes (storage, archive, cabinet, folder) from the
' subdirectories on disk under StorageRootPath, and resets the key-item input area when a document
' kind is chosen. Each handler builds its directory path from the texts of all the combo boxes
' above it, so choices must be made top to bottom. Changing a higher level clears the lists below
' it, and the label Errmsg1 reports a level that has no subfolders. The document-kind handler
' hides every key-item control before calling Show_KeyEdit and showing the scan group.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Partial Public Class Frm_DocReg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' コンボボックス_選択値変更_保管庫名Cbx
    ''' フォルダ内の書庫フォルダを検索し、Cbx_SyokoNameにセット
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbx_Storage_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_StorageName.SelectedIndexChanged
        ' A new storage makes any archive, cabinet or folder picked under the old one meaningless,
        ' so all three lower boxes lose both their text and their item lists.
        cbx_SyokoName.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        Dim StoragePath As String = ""
        cbx_SyokoName.Items.Clear()
        cbx_CabinetName.Items.Clear()
        cbx_FolderName.Items.Clear()


        ' With an empty storage name nothing is listed, and the lower boxes stay empty from the
        ' clearing above.
        If cbx_StorageName.Text <> "" Then
            ' For example, a StorageRootPath of "D:\Docs" and the storage "Area1" give
            ' "D:\Docs\Area1".
            StoragePath = StorageRootPath & "\" & cbx_StorageName.Text
            Dim foldertbl() As String = System.IO.Directory.GetDirectories(StoragePath)

            For Each foldername As String In foldertbl
                ' GetDirectories returns full paths; only the last part, the subfolder name, is
                ' listed. For example, "D:\Docs\Area1\Archive2" becomes "Archive2".
                cbx_SyokoName.Items.Add(Path.GetFileName(foldername))
            Next
            ' When there are no subfolders, the method returns with the message showing and focus
            ' stays where it was.
            If cbx_SyokoName.Items.Count = 0 Then
                Errmsg1.Text = "書庫フォルダが存在しません "
                Exit Sub
            End If
            ' The message is cleared only after a listing that found at least one archive folder.
            Errmsg1.Text = ""
            cbx_SyokoName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' コンボボックス_選択値変更_書庫名Cbx
    ''' フォルダ内のキャビネットフォルダを検索し、Cbx_CabinetNameにセット
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cbx_SyokoName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SyokoName.SelectedIndexChanged
        ' The archive list itself is kept because the user just picked from it; only the cabinet
        ' and folder levels depend on that choice.
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        Dim SyokoFolderPath As String = ""
        cbx_CabinetName.Items.Clear()
        cbx_FolderName.Items.Clear()

        ' For example, "D:\Docs" with "Area1" and "Archive2" gives "D:\Docs\Area1\Archive2".
        SyokoFolderPath = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text
        Dim foldertbl() As String = System.IO.Directory.GetDirectories(SyokoFolderPath)

        For Each foldername As String In foldertbl
            cbx_CabinetName.Items.Add(Path.GetFileName(foldername))
        Next
        ' This handler sets the message on failure but does not clear it on success, so it shows
        ' only a "missing" state and not a later recovery.
        If cbx_CabinetName.Items.Count = 0 Then
            Errmsg1.Text = "キャビネットフォルダが存在しません "
            Exit Sub
        End If
        cbx_CabinetName.Focus()
    End Sub


    ''' <summary>
    ''' キャビネットコンボボックスの値が変わったら
    ''' コンボボックスにフォルダ名を設定する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbx_CabinetName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_CabinetName.SelectedIndexChanged

        '選択したキャビネットのパスを取得する
        Dim CabinetFolderPath As String = ""
        ' Only the folder item list is cleared here; its text is left as it was.
        cbx_FolderName.Items.Clear()
        If cbx_CabinetName.Text <> "" Then
            ' This is the deepest path built by the chain, for example
            ' "D:\Docs\Area1\Archive2\Cab3", and its subfolders become the folder choices.
            CabinetFolderPath = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text

            Dim foldertbl() As String = System.IO.Directory.GetDirectories(CabinetFolderPath)

            For Each foldername As String In foldertbl
                cbx_FolderName.Items.Add(Path.GetFileName(foldername))
            Next
            If cbx_FolderName.Items.Count = 0 Then
                Errmsg1.Text = "フォルダが存在しません "
                Exit Sub
            End If
            cbx_FolderName.Focus()

        End If
    End Sub

    ''' <summary>
    ''' コンボボックス_文書区分Cbxに初期値がセットされたら
    ''' テキストボックスにファイルパスを設定する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cbx_DocKind_TextChanged(sender As Object, e As EventArgs) Handles cbx_DocKind.TextChanged
        ' TextChanged also fires when the text is set from code, as with an initial value; an
        ' empty kind leaves the controls as they are.
        If cbx_DocKind.Text <> "" Then
            ' Every key-item slot is hidden first, so items shown for a previously chosen kind do
            ' not stay visible next to the ones shown for the new kind.
            AllKeyItem_Hide()

            'スキャンファイルパスエリア内のひな形ファイルを検索し、キー項目を表示する
            Show_KeyEdit()
            grp_ScanDoc.Visible = True

            ' This path adds the selected folder name to the cabinet path, which gives five levels
            ' under StorageRootPath.
            Dim CabinetPath As String = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text & "\" & cbx_FolderName.Text
            Try
                If txb_ScanFilePath.Text <> "" AndAlso Directory.Exists(CabinetPath) = True Then

                    '文書区分がないときは、何もしない
                    If cbx_DocKind.Text = "" Then
                        Exit Sub
                    End If
                End If
            Catch ex As Exception
                Exit Sub
            End Try
        End If

    End Sub


    'コントロールの非表示処理
    Sub AllKeyItem_Hide()
        '項目1
        lb_KeyItem1.Visible = False
        ' Each of the eight key-item slots has a label, a combo box, a text box, a date picker and
        ' a second text box, and all five are hidden for every slot.
        cbx_KeyItem1.Visible = False
        txb_KeyItem1.Visible = False
        dtp_KeyItem1.Visible = False
        txb_Item1S.Visible = False

        '項目2
        lb_KeyItem2.Visible = False
        cbx_KeyItem2.Visible = False
        txb_KeyItem2.Visible = False
        dtp_KeyItem2.Visible = False
        txb_Item2S.Visible = False

        '項目3
        lb_KeyItem3.Visible = False
        cbx_KeyItem3.Visible = False
        txb_KeyItem3.Visible = False
        dtp_KeyItem3.Visible = False
        txb_Item3S.Visible = False

        '項目4
        lb_KeyItem4.Visible = False
        cbx_KeyItem4.Visible = False
        txb_KeyItem4.Visible = False
        dtp_KeyItem4.Visible = False
        txb_Item4S.Visible = False

        '項目5
        lb_KeyItem5.Visible = False
        cbx_KeyItem5.Visible = False
        txb_KeyItem5.Visible = False
        dtp_KeyItem5.Visible = False
        txb_Item5S.Visible = False

        '項目6
        lb_KeyItem6.Visible = False
        cbx_KeyItem6.Visible = False
        txb_KeyItem6.Visible = False
        dtp_KeyItem6.Visible = False
        txb_Item6S.Visible = False

        '項目7
        lb_KeyItem7.Visible = False
        cbx_KeyItem7.Visible = False
        txb_KeyItem7.Visible = False
        dtp_KeyItem7.Visible = False
        txb_Item7S.Visible = False

        '項目8
        lb_KeyItem8.Visible = False
        Cbx_KeyItem8.Visible = False
        txb_KeyItem8.Visible = False
        dtp_KeyItem8.Visible = False
        txb_Item8S.Visible = False
    End Sub

End Class
