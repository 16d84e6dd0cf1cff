' Drives the selection side of the document search form, as one part of the partial class
' Frm_DocSearch. Get_SystemCommon and Get_SystemCtl_ini copy folder paths into form fields, and
' later loaders read those fields: Stack_DocKind uses System_Env_Folder, while Stack_StorageName
' and DB_Stack use StorageRootPath and DBFolderPath, so the two getters must run first. The
' storage, Syoko, cabinet and folder combos form a cascade: choosing a level clears every level
' below it, calls clearfield, then lists the subfolders of the path built so far. Date pickers
' fill paired text boxes, and the hover handlers swap each button with a twin such as btn_Rtn_m.
' Continuflag is set to "OK" by Get_SystemCommon and to "NG" on a failure in Get_SystemCtl_ini.
Imports System.IO
Imports StfSystemcommon.getcommon
Imports StackMasterlist.StackMasterlist
Imports CynoLor.GetSystemCtlini
Partial Public Class Frm_DocSearch
    Inherits System.Windows.Forms.Form

    '共通設定ファイルより取得する情報
    'システムボリューム制御情報ファイルより取得する情報
    '検索処理用

    Public Sub AllKeyItem_Hide()
        ' キーワード項目１－８　変換ボタン格納テキストボックス非表示
        lb_KeyItem1.Visible = False
        ' Each keyword row is hidden as one group of eight controls. cbx_DocKind_TextChanged calls
        ' this before Show_KeyWordItem, so a row stays hidden unless that method makes it visible
        ' again.
        cbx_KeyItem1.Visible = False
        txb_KeyItem1.Visible = False
        dtp_KeyItem1S.Visible = False
        lb_SE1.Visible = False
        dtp_KeyItem1E.Visible = False
        txb_Item1S.Visible = False
        txb_Item1E.Visible = False

        lb_KeyItem2.Visible = False
        cbx_KeyItem2.Visible = False
        txb_KeyItem2.Visible = False
        dtp_KeyItem2S.Visible = False
        lb_SE2.Visible = False
        dtp_KeyItem2E.Visible = False
        txb_Item2S.Visible = False
        txb_Item2E.Visible = False

        lb_KeyItem3.Visible = False
        cbx_KeyItem3.Visible = False
        txb_KeyItem3.Visible = False
        dtp_KeyItem3S.Visible = False
        lb_SE3.Visible = False
        dtp_KeyItem3E.Visible = False
        txb_Item3S.Visible = False
        txb_Item3E.Visible = False

        lb_KeyItem4.Visible = False
        cbx_KeyItem4.Visible = False
        txb_KeyItem4.Visible = False
        dtp_KeyItem4S.Visible = False
        lb_SE4.Visible = False
        dtp_KeyItem4E.Visible = False
        txb_Item4S.Visible = False
        txb_Item4E.Visible = False

        lb_KeyItem5.Visible = False
        cbx_KeyItem5.Visible = False
        txb_KeyItem5.Visible = False
        dtp_KeyItem5S.Visible = False
        lb_SE5.Visible = False
        dtp_KeyItem5E.Visible = False
        txb_Item5S.Visible = False
        txb_Item5E.Visible = False

        lb_KeyItem6.Visible = False
        cbx_KeyItem6.Visible = False
        txb_KeyItem6.Visible = False
        dtp_KeyItem6S.Visible = False
        lb_SE6.Visible = False
        dtp_KeyItem6E.Visible = False
        txb_Item6S.Visible = False
        txb_Item6E.Visible = False

        lb_KeyItem7.Visible = False
        cbx_KeyItem7.Visible = False
        txb_KeyItem7.Visible = False
        dtp_KeyItem7S.Visible = False
        lb_SE7.Visible = False
        dtp_KeyItem7E.Visible = False
        txb_Item7S.Visible = False
        txb_Item7E.Visible = False

        lb_KeyItem8.Visible = False
        ' Cbx_KeyItem8 differs only in case from the other rows' combos. Visual Basic identifiers
        ' are case-insensitive, so this resolves the same as cbx_KeyItem8 would.
        Cbx_KeyItem8.Visible = False
        txb_KeyItem8.Visible = False
        dtp_KeyItem8S.Visible = False
        lb_SE8.Visible = False
        dtp_KeyItem8E.Visible = False
        txb_Item8S.Visible = False
        txb_Item8E.Visible = False
    End Sub

    ''' <summary>
    ''' Copies the ini, env and log folder paths from syscommon after calling Common with
    ''' SysComPath. Stack_DocKind builds its CSV path from System_Env_Folder, so this must run
    ''' before it.
    ''' </summary>
    Public Sub Get_SystemCommon()
        '「共通設定ファイル」格納パス
        '共通設定ファイルの項目
        syscommon.Common(SysComPath)
        System_Ini_Folder = syscommon.sysini
        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog
        ' "OK" is set with no test of the values copied above. If this ran after
        ' Get_SystemCtl_ini, it would overwrite an "NG" set there, so the call order matters.
        Continuflag = "OK"
    End Sub

    Public Sub Get_SystemCtl_ini()
        'システムボリューム制御情報ファイル
        ctlini.SystemCtl(SysComPath)
        Try
            CtlMode = ctlini.CtlMode
            StorageRootPath = ctlini.StorageRootPath
            DBFolderPath = ctlini.DBFolderPath
            ' DB_Stack rebuilds this same path from DBFolderPath instead of reading DBFilePath, so
            ' both must change together if the file name changes.
            DBFilePath = DBFolderPath & "\" & "DocRegDB.txt"

        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' "NG" is left for the caller to test; the user has already seen the error box above
            ' by this point.
            Continuflag = "NG"
        End Try
    End Sub

    Public Sub Stack_DocKind()
        ' The CSV is looked for directly under System_Env_Folder. cbx_DocKind is never cleared
        ' here, so calling this twice lists every kind twice.
        Dim filePath As String = System_Env_Folder & "\" & "文書の種類.csv"
        ' A new Paramlist is created on each call before Master.StackDBlist receives it. The loop
        ' then copies its entries into the combo in list order.
        Paramlist = New List(Of String)
        Master.StackDBlist(filePath, Paramlist)

        For Each Stacklist As String In Paramlist
            cbx_DocKind.Items.Add(Stacklist)
        Next
    End Sub

    Public Sub DB_Stack()
        ' DataBaselist is replaced on each call, so rows from an earlier load are not carried into
        ' the list handed to Master.StackDBlist.
        DataBaselist = New List(Of String)
        Master.StackDBlist(DBFolderPath & "\" & "DocRegDB.txt", DataBaselist)
    End Sub
    Public Sub Stack_StorageName()
        ' All four levels are emptied first so a reload never keeps Syoko, cabinet or folder
        ' entries from the previous root, even when the root turns out to be missing.
        cbx_StorageName.Items.Clear()
        cbx_SyokoName.Items.Clear()
        cbx_CabinetName.Items.Clear()
        cbx_FolderName.Items.Clear()
        Dim rootPath As String = StorageRootPath
        ' A root folder that does not exist shows the message below. Names appear in the order
        ' the file system returns them, with no sorting.
        Dim directories() As String
        Try
            directories = IO.Directory.GetDirectories(rootPath)
        Catch ex As Exception
            Me.ErrMsg1.Text = "ストレージフォルダが存在しません "
            Exit Sub
        End Try
        For Each dirPath As String In directories
            '項目に追加
            cbx_StorageName.Items.Add(IO.Path.GetFileName(dirPath))
        Next
        ' An existing root with no subfolders gets its own message, separate from a missing root.
        ' Focus moves to the storage combo only when at least one name was added, and ErrMsg1 is
        ' left unchanged on success.
        If Me.cbx_StorageName.Items.Count = 0 Then
            Me.ErrMsg1.Text = "文書格納ルートフォルダ直下にストレージフォルダが存在しません "
            Exit Sub
        Else
            Me.cbx_StorageName.Focus()
        End If


    End Sub
    ''' <summary>
    ''' Opens the left pane: splitter at 467 and grid width 766. Return buttons move from x 1140 to
    ''' 697 (443 px) and save buttons from 1112 to 670 (442 px), each with its _m twin so the hover
    ''' swap shows it in the same place. btn_Spilit1_Close_Click sets the reverse values, so any
    ''' layout change must be made in both handlers.
    ''' </summary>
    Private Sub btn_Spilit1_Open_Click(sender As Object, e As EventArgs) Handles btn_Spilit1_Open.Click
        SplitContainer1.SplitterDistance = 467
        btn_Spilit1_Close.Visible = True
        btn_Spilit1_Open.Visible = False
        DataGridView1.Size = New System.Drawing.Size(766, DataGridView1.Size.Height)

        btn_Rtn.Location = New Point(697, 7)
        btn_Rtn_m.Location = New Point(697, 7)

        btn_Savefile.Location = New Point(670, 600)
        btn_Savefile_m.Location = New Point(670, 600)
    End Sub

    Private Sub btn_Spilit1_Close_Click(sender As Object, e As EventArgs) Handles btn_Spilit1_Close.Click
        ' Splitter distance 0 collapses the left pane, and the grid widens to 1208, which is 442
        ' more than the open width of 766.
        SplitContainer1.SplitterDistance = 0
        btn_Spilit1_Close.Visible = False
        btn_Spilit1_Open.Visible = True
        DataGridView1.Size = New System.Drawing.Size(1208, DataGridView1.Size.Height)

        btn_Rtn.Location = New Point(1140, 7)
        btn_Rtn_m.Location = New Point(1140, 7)

        btn_Savefile.Location = New Point(1112, 600)
        btn_Savefile_m.Location = New Point(1112, 600)
    End Sub

    ''' <summary>
    ''' Hover swap: moving over btn_Rtn shows btn_Rtn_m in its place, and the MouseLeave of the twin
    ''' restores the pair. In this file only the _m twin has a Click handler, so the click lands on
    ''' the button shown under the pointer.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn_m.Visible = True
        btn_Rtn.Visible = False
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn_m.Visible = False
        btn_Rtn.Visible = True
    End Sub

    ''' <summary>
    ''' Message labels are emptied before Dispose closes the form and releases its window. A
    ''' disposed form cannot be shown again, so reopening the screen needs a new instance.
    ''' </summary>
    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        ErrMsg1.Text = ""
        InfoMsg1.Text = ""
        InfoMsg2.Text = ""
        Me.Dispose()
    End Sub

    Private Sub btn_Search_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Search.MouseMove
        btn_Search.Visible = False
        btn_Search_m.Visible = True
    End Sub

    Private Sub btn_Search_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Search_m.MouseLeave
        btn_Search.Visible = True
        btn_Search_m.Visible = False
    End Sub

    Private Sub btn_Clear_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Clear.MouseMove
        btn_Clear.Visible = False
        btn_Clear_m.Visible = True
    End Sub

    Private Sub btn_Clear_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Clear_m.MouseLeave
        btn_Clear.Visible = True
        btn_Clear_m.Visible = False
    End Sub

    ''' <summary>
    ''' Both BindOpen hover handlers force btn_BindOpen_e hidden, so after any hover the plain
    ''' button is the one left showing, whatever state showed the _e variant before.
    ''' </summary>
    Private Sub btn_BindOpen_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_BindOpen.MouseMove
        btn_BindOpen_m.Visible = True
        btn_BindOpen_e.Visible = False
        btn_BindOpen.Visible = False
    End Sub

    Private Sub btn_BindOpen_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_BindOpen_m.MouseLeave
        btn_BindOpen_m.Visible = False
        btn_BindOpen_e.Visible = False
        btn_BindOpen.Visible = True
    End Sub

    ''' <summary>
    ''' While a calendar is dropped down, its paired text box is hidden so the picker is exposed.
    ''' The matching CloseUp handler shows the box again; all sixteen keyword pickers and the two
    ''' registration-date pickers follow this pattern.
    ''' </summary>
    Private Sub dtp_KeyItem1S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem1S.DropDown
        txb_Item1S.Visible = False
    End Sub

    Private Sub dtp_KeyItem1E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem1E.DropDown
        txb_Item1E.Visible = False
    End Sub

    Private Sub dtp_KeyItem2S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem2S.DropDown
        txb_Item2S.Visible = False
    End Sub

    Private Sub dtp_KeyItem2E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem2E.DropDown
        txb_Item2E.Visible = False
    End Sub

    Private Sub dtp_KeyItem3S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem3S.DropDown
        txb_Item3S.Visible = False
    End Sub

    Private Sub dtp_KeyItem3E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem3E.DropDown
        txb_Item3E.Visible = False
    End Sub

    Private Sub dtp_KeyItem4S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem4S.DropDown
        txb_Item4S.Visible = False
    End Sub

    Private Sub dtp_KeyItem4E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem4E.DropDown
        txb_Item4E.Visible = False
    End Sub

    Private Sub dtp_KeyItem5S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem5S.DropDown
        txb_Item5S.Visible = False
    End Sub

    Private Sub dtp_KeyItem5E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem5E.DropDown
        txb_Item5E.Visible = False
    End Sub

    Private Sub dtp_KeyItem6S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem6S.DropDown
        txb_Item6S.Visible = False
    End Sub

    Private Sub dtp_KeyItem6E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem6E.DropDown
        txb_Item6E.Visible = False
    End Sub

    Private Sub dtp_KeyItem7S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem7S.DropDown
        txb_Item7S.Visible = False
    End Sub

    Private Sub dtp_KeyItem7E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem7E.DropDown
        txb_Item7E.Visible = False
    End Sub

    Private Sub dtp_KeyItem8S_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem8S.DropDown
        txb_Item8S.Visible = False
    End Sub

    Private Sub dtp_KeyItem8E_DropDown(sender As Object, e As EventArgs) Handles dtp_KeyItem8E.DropDown
        txb_Item8E.Visible = False
    End Sub

    ''' <summary>
    ''' CloseUp fires even when the calendar is closed without a new pick, so the box then receives
    ''' the picker's current value. Because .Date sets the time to midnight, the implicit conversion
    ''' to String writes the date alone in the current culture's short format.
    ''' </summary>
    Private Sub dtp_KeyItem1S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem1S.CloseUp
        txb_Item1S.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem1S.Value
        txb_Item1S.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem1E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem1E.CloseUp
        txb_Item1E.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem1E.Value
        txb_Item1E.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem2S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem2S.CloseUp
        txb_Item2S.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem2S.Value
        txb_Item2S.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem2E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem2E.CloseUp
        txb_Item2E.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem2E.Value
        txb_Item2E.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem3S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem3S.CloseUp
        txb_Item3S.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem3S.Value
        txb_Item3S.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem3E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem3E.CloseUp
        txb_Item3E.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem3E.Value
        txb_Item3E.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem4S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem4S.CloseUp
        txb_Item4S.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem4S.Value
        txb_Item4S.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem4E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem4E.CloseUp
        txb_Item4E.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem4E.Value
        txb_Item4E.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem5S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem5S.CloseUp
        txb_Item5S.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem5S.Value
        txb_Item5S.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem5E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem5E.CloseUp
        txb_Item5E.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem5E.Value
        txb_Item5E.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem6S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem6S.CloseUp
        txb_Item6S.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem6S.Value
        txb_Item6S.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem6E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem6E.CloseUp
        txb_Item6E.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem6E.Value
        txb_Item6E.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem7S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem7S.CloseUp
        txb_Item7S.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem7S.Value
        txb_Item7S.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem7E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem7E.CloseUp
        txb_Item7E.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem7E.Value
        txb_Item7E.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem8S_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem8S.CloseUp
        txb_Item8S.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem8S.Value
        txb_Item8S.Text = sdate.Date
    End Sub

    Private Sub dtp_KeyItem8E_CloseUp(sender As Object, e As EventArgs) Handles dtp_KeyItem8E.CloseUp
        txb_Item8E.Visible = True
        Dim sdate As Date = Me.dtp_KeyItem8E.Value
        txb_Item8E.Text = sdate.Date
    End Sub

    ''' <summary>
    ''' Registration-date range pickers use the same hide-and-fill pattern. clearfield empties these
    ''' text boxes but leaves the pickers' own values as they were.
    ''' </summary>
    Private Sub dtp_DocRegDateS_DropDown(sender As Object, e As EventArgs) Handles dtp_DocRegDateS.DropDown
        Me.txb_DocRegDateS.Visible = False
    End Sub

    Private Sub dtp_DocRegDateS_CloseUp(sender As Object, e As EventArgs) Handles dtp_DocRegDateS.CloseUp
        Me.txb_DocRegDateS.Visible = True
        Dim sdate As Date = Me.dtp_DocRegDateS.Value
        txb_DocRegDateS.Text = sdate.Date
    End Sub

    Private Sub dtp_DocRegDateE_DropDown(sender As Object, e As EventArgs) Handles dtp_DocRegDateE.DropDown
        Me.txb_DocRegDateE.Visible = False
    End Sub
    Private Sub dtp_DocRegDateE_CloseUp(sender As Object, e As EventArgs) Handles dtp_DocRegDateE.CloseUp
        Me.txb_DocRegDateE.Visible = True
        Dim sdate As Date = Me.dtp_DocRegDateE.Value
        txb_DocRegDateE.Text = sdate.Date
    End Sub

    Private Sub btn_delete_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_delete.MouseMove
        btn_delete_m.Visible = True
        btn_delete.Visible = False
    End Sub

    Private Sub btn_delete_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_delete_m.MouseLeave
        btn_delete_m.Visible = False
        btn_delete.Visible = True
    End Sub

    ''' <summary>
    ''' Like BindOpen, the update and move hover pairs also hide a third _e variant in both
    ''' handlers, leaving the plain button visible after the pointer leaves.
    ''' </summary>
    Private Sub btn_UPdate_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_UPdate.MouseMove
        btn_UPdate_m.Visible = True
        btn_UPdate.Visible = False
        btn_UPdate_e.Visible = False
    End Sub

    Private Sub btn_UPdate_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_UPdate_m.MouseLeave
        btn_UPdate_m.Visible = False
        btn_UPdate.Visible = True
        btn_UPdate_e.Visible = False
    End Sub

    Private Sub btn_move_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_move.MouseMove
        btn_move_m.Visible = True
        btn_move.Visible = False
        btn_move_e.Visible = False
    End Sub

    Private Sub btn_move_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_move_m.MouseLeave
        btn_move.Visible = True
        btn_move_e.Visible = False
        btn_move_m.Visible = False
    End Sub

    Private Sub btn_Savefile_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Savefile.MouseMove
        btn_Savefile.Visible = False
        btn_Savefile_m.Visible = True
    End Sub

    Private Sub btn_Savefile_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Savefile_m.MouseLeave
        btn_Savefile.Visible = True
        btn_Savefile_m.Visible = False
    End Sub

    ''' <summary>
    ''' Choosing a storage clears the text and items of the three lower levels and the document
    ''' fields, then lists its subfolders. For storage "S1", StorageRootPath\S1 is read, and a
    ''' subfolder ending in "\K1" is added as "K1".
    ''' </summary>
    Private Sub cbx_StorageName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_StorageName.SelectedIndexChanged
        '書庫選択クリア
        cbx_SyokoName.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        Dim selectpath As String = ""
        cbx_SyokoName.Items.Clear()
        cbx_CabinetName.Items.Clear()
        cbx_FolderName.Items.Clear()

        clearfield()

        ' A blank storage text skips listing entirely. The GetDirectories call below has no Try,
        ' so a storage folder removed after it was listed raises an exception here.
        If Me.cbx_StorageName.Text <> "" Then
            selectpath = StorageRootPath & "\" & cbx_StorageName.Text
            Dim directories() As String = IO.Directory.GetDirectories(selectpath)
            For Each dirPath As String In directories
                '項目に追加
                cbx_SyokoName.Items.Add(IO.Path.GetFileName(dirPath))
            Next
            If Me.cbx_SyokoName.Items.Count = 0 Then
                Me.ErrMsg1.Text = "書庫フォルダが存在しません "
                Exit Sub
            Else
                Me.cbx_SyokoName.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Folder is the lowest level, so choosing one lists nothing and only resets the document
    ''' fields.
    ''' </summary>
    Private Sub cbx_FolderName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_FolderName.SelectedIndexChanged
        clearfield()
    End Sub
    Private Sub Cbx_SyokoName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_SyokoName.SelectedIndexChanged
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        Dim selectpath As String = ""
        cbx_CabinetName.Items.Clear()
        cbx_FolderName.Items.Clear()
        clearfield()
        ' Path built from two combo texts: with storage "S1" and Syoko "K1", StorageRootPath\S1\K1
        ' is listed, and each subfolder name such as "C01" goes into the cabinet combo. There is
        ' no blank-text test in this handler, unlike the storage and cabinet handlers.
        selectpath = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text
        Dim directories() As String = IO.Directory.GetDirectories(selectpath)
        For Each dirPath As String In directories
            '項目に追加
            cbx_CabinetName.Items.Add(IO.Path.GetFileName(dirPath))
        Next
        If Me.cbx_CabinetName.Items.Count = 0 Then
            Me.ErrMsg1.Text = "キャビネットフォルダが存在しません "
            Exit Sub
        Else
            Me.cbx_CabinetName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only the folder items are cleared here; the folder combo's text is left as it was. The
    ''' document fields are reset whether or not a cabinet is chosen.
    ''' </summary>
    Private Sub cbx_CabinetName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbx_CabinetName.SelectedIndexChanged
        Dim selectpath As String = ""
        cbx_FolderName.Items.Clear()
        clearfield()
        If Me.cbx_CabinetName.Text <> "" Then
            ' Four levels below StorageRootPath. Folder names are listed by their last part, in the
            ' same way as the storage list.
            selectpath = StorageRootPath & "\" & cbx_StorageName.Text & "\" & cbx_SyokoName.Text & "\" & cbx_CabinetName.Text
            Dim directories() As String = IO.Directory.GetDirectories(selectpath)
            For Each dirPath As String In directories
                '項目に追加
                cbx_FolderName.Items.Add(IO.Path.GetFileName(dirPath))
            Next
            If Me.cbx_FolderName.Items.Count = 0 Then
                Me.ErrMsg1.Text = "フォルダが存在しません "
                Exit Sub
            Else
                Me.cbx_FolderName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Resets the document name, kind, registration-date boxes and the extension and timestamp
    ''' labels. Setting cbx_DocKind.Text to "" raises cbx_DocKind_TextChanged when the text actually
    ''' changes, so every cascade change also hides the keyword rows and calls Show_KeyWordItem
    ''' again.
    ''' </summary>
    Public Sub clearfield()
        Me.txb_DocName.Text = ""
        Me.cbx_DocKind.Text = ""
        Me.txb_DocRegDateS.Text = ""
        Me.txb_DocRegDateE.Text = ""
        Me.lb_DocExtension.Text = ""
        Me.lb_TimeStamp.Text = ""

    End Sub

    ''' <summary>
    ''' input_Field_Clear resets the on-screen inputs, then Clear_SaveArea resets the stored keyword
    ''' strings, so no earlier keyword value remains in either place.
    ''' </summary>
    Private Sub btn_Clear_m_Click(sender As Object, e As EventArgs) Handles btn_Clear_m.Click
        input_Field_Clear()
        Clear_SaveArea()

    End Sub

    ''' <summary>
    ''' Eight keyword values plus a start and an end value for each, 24 fields in all, are set to
    ''' the empty string rather than Nothing.
    ''' </summary>
    Public Sub Clear_SaveArea()
        KeyItem1 = ""
        KeyItem2 = ""
        KeyItem3 = ""
        KeyItem4 = ""
        KeyItem5 = ""
        KeyItem6 = ""
        KeyItem7 = ""
        KeyItem8 = ""
        KeyItem1S = ""
        KeyItem2S = ""
        KeyItem3S = ""
        KeyItem4S = ""
        KeyItem5S = ""
        KeyItem6S = ""
        KeyItem7S = ""
        KeyItem8S = ""
        KeyItem1E = ""
        KeyItem2E = ""
        KeyItem3E = ""
        KeyItem4E = ""
        KeyItem5E = ""
        KeyItem6E = ""
        KeyItem7E = ""
        KeyItem8E = ""
    End Sub

    Private Sub cbx_DocKind_DropDown(sender As Object, e As EventArgs) Handles cbx_DocKind.DropDown

    End Sub

    ''' <summary>
    ''' Runs on any text change of the kind combo: picked, typed, or cleared by clearfield. Hiding
    ''' every row first means rows shown for the previous kind never stay visible beside those
    ''' Show_KeyWordItem shows for the new one.
    ''' </summary>
    Private Sub cbx_DocKind_TextChanged(sender As Object, e As EventArgs) Handles cbx_DocKind.TextChanged
        AllKeyItem_Hide()
        Show_KeyWordItem()

    End Sub
End Class
