' Sets up and drives a batch document registration form. On load it clears the controls, reads
' folder paths through syscommon and ctlini, fills the document kind combo box and builds
' DataBaselist; Continuflag is the string flag these setup steps use to stop the load early.
' Choosing a batch file reads its entries, checks each one has ten comma fields and shows them in
' the grid. Choosing a folder fills two parallel list boxes whose indexes must line up. The
' MouseMove and MouseLeave handlers swap each button with its "_m" twin.
Imports StfSystemcommon
Imports stfPutOpelog
Imports CynoLor
Imports StackMasterlist

Partial Public Class Frm_crtRegFile
    Inherits System.Windows.Forms.Form

    Private Sub frm_crtRegFile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'ヘッダーの内容と行の位置が合うように設定
        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        ' The header height is fixed at 24 pixels so the header stays in line with the rows.
        DataGridView1.ColumnHeadersHeight = 24

        '初期処理
        initialProc()

        'システム共通設定
        Get_SystemCommon()
        ' "NG" skips the remaining load steps. The form stays open with whatever initialProc set.
        If Me.Continuflag = "NG" Then
            Exit Sub
        End If

        'システム共通制御ファイルから項目取得
        Get_SystemCtl_ini()
        ' If the ini read fails, LB_DBFname keeps the empty text from initialProc and no document
        ' kinds are loaded.
        If Me.Continuflag = "NG" Then
            Exit Sub
        End If

        '文書の種類をスタック
        Stack_DocKind()

        ' This must run after Get_SystemCtl_ini, because LB_DBFname holds the path that step
        ' builds.
        Me.DataBaselist = New List(Of String)
        Me.Master.StackDBlist(Me.LB_DBFname.Text, Me.DataBaselist)
    End Sub

    ''' <summary>
    ''' Resets labels, lists and buttons to their starting state. Columns(0) requires DataGridView1
    ''' to already define at least one column, otherwise the indexer throws.
    ''' </summary>
    Sub initialProc()
        Me.Errmsg1.Text = ""
        Me.LB_DBFname.Text = ""
        Me.lb_DocKindMsg.Text = ""
        Me.Infomsg1.Text = ""
        Me.lb_lbx_RegFileName_Count.Text = ""
        Me.lb_RegDocFilePath.Text = ""
        Me.lb_RegSaveFile_Count.Text = ""
        Me.lbx_RegFileName.Items.Clear()
        Me.lbx_filepaths.Items.Clear()
        Me.btn_Update.Enabled = False
        Me.btn_PutRegSaveFile.Enabled = False
        Me.lbx_RegFileName.SelectedIndex = -1
        Me.DataGridView1.Columns(0).Frozen = True
        Me.grp_ScanDoc.Visible = False

    End Sub


    ''' <summary>
    ''' Copies the ini, env and log folders that syscommon resolves from SysComPath. Continuflag is
    ''' set to "OK" with no check, so the Load check after this call continues.
    ''' </summary>
    Sub Get_SystemCommon()
        Me.syscommon.Common(Me.SysComPath)  'SystemCtl.txtの格納パスを取得(methodsフォルダの1つ上のフォルダ)
        Me.System_Ini_Folder = Me.syscommon.sysini
        Me.System_Env_Folder = Me.syscommon.sysenv
        Me.System_Log_Folder = Me.syscommon.syslog
        Me.Continuflag = "OK"
    End Sub

    Sub Get_SystemCtl_ini()
        ' This call sits outside the Try, so only the property reads below are guarded by the
        ' error message.
        Me.ctlini.SystemCtl(Me.SysComPath)  'SystemCtl.iniの取得

        Try
            Me.DBFolderPath = ctlini.DBFolderPath  'DOCフォルダのパスを取得
            Me.StorageRootPath = ctlini.StorageRootPath
            'レジストリデータのパスを設定
            Me.LB_DBFname.Text = Me.DBFolderPath & "\DocRegDB.txt"

        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & vbCrLf &
                            "エラー内容：" & ex.Message & vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Load reads this flag right after the call and stops there.
            Me.Continuflag = "NG"   '中止
            Exit Sub
        End Try

    End Sub

    Sub Stack_DocKind()
        ' The path depends on System_Env_Folder, so Get_SystemCommon must have run first.
        Dim DBfname As String = Me.System_Env_Folder & "\文書の種類.csv"

        Me.Paramlist = New List(Of String)
        Me.Master.StackDBlist(DBfname, Me.Paramlist)       '文書の種類をコンボボックス格納

        ' Entries are appended without clearing the combo box, so a second call would duplicate
        ' every document kind.
        For Each line As String In Me.Paramlist
            Me.cbx_DocKind.Items.Add(line)
        Next

    End Sub

    Private Sub btn_Rtn_m_Click(sender As Object, e As EventArgs) Handles btn_Rtn_m.Click
        ' Disposing the form closes it. This Click is handled on the "_m" button because that is
        ' the one under the pointer after the hover swap.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Hover effect: moving onto the normal button hides it and shows its "_m" twin in its place.
    ''' The MouseLeave handler on the twin restores the original.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Rtn.MouseMove
        Me.btn_Rtn.Visible = False
        Me.btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Rtn_m.MouseLeave
        Me.btn_Rtn.Visible = True
        Me.btn_Rtn_m.Visible = False
    End Sub

    Private Sub btn_Clear_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_Clear.MouseMove
        Me.btn_Clear.Visible = False
        Me.btn_Clear_m.Visible = True
    End Sub

    Private Sub btn_Clear_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_Clear_m.MouseLeave
        Me.btn_Clear.Visible = True
        Me.btn_Clear_m.Visible = False
    End Sub

    Private Sub btn_DocReg_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_DocReg.MouseMove
        Me.btn_DocReg.Visible = False
        Me.btn_DocReg_m.Visible = True
    End Sub

    Private Sub btn_DocReg_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_DocReg_m.MouseLeave
        Me.btn_DocReg.Visible = True
        Me.btn_DocReg_m.Visible = False
    End Sub

    Private Sub btn_PutRegSaveFile_MouseMove(sender As Object, e As MouseEventArgs) Handles btn_PutRegSaveFile.MouseMove
        Me.btn_PutRegSaveFile.Visible = False
        Me.btn_PutRegSaveFile_m.Visible = True
    End Sub

    Private Sub btn_PutRegSaveFile_m_MouseLeave(sender As Object, e As EventArgs) Handles btn_PutRegSaveFile_m.MouseLeave
        Me.btn_PutRegSaveFile.Visible = True
        Me.btn_PutRegSaveFile_m.Visible = False
    End Sub


    Private Sub btn_RegSaveFile_Click(sender As Object, e As EventArgs) Handles btn_RegSaveFile.Click
        '一括登録ファイル名
        Me.Errmsg1.Text = ""
        ' With no overwrite prompt, an existing batch file can be picked without a warning; it is
        ' read here, not overwritten.
        Me.SaveFileDialog1.OverwritePrompt = False  '存在しないファイルを指定した時
        If Me.SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' A cancelled dialog or an empty FileName counts as no selection.
        If Me.SaveFileDialog1.FileName = "" Then
            '選択無しの場合は戻る
        Else
            Me.txb_RegSaveFile.Text = Me.SaveFileDialog1.FileName

            ' Only an exact string match with the path built in Get_SystemCtl_ini is rejected.
            If Me.txb_RegSaveFile.Text = Me.DBFolderPath & "\DocRegDB.txt" Then
                Me.Errmsg1.Text = "検索用データベースファイルを指定できません"
                Exit Sub
            End If

            ' If the name does not exist yet, the text box keeps it but nothing is loaded and the
            ' count label is unchanged.
            If System.IO.File.Exists(Me.txb_RegSaveFile.Text) = True Then
                Me.DocRegFilelist = New List(Of String)
                Me.Master.StackDBlist(Me.txb_RegSaveFile.Text, Me.DocRegFilelist)
                ' For example, 25 entries show as "25 件".
                Me.lb_RegSaveFile_Count.Text = Me.DocRegFilelist.Count.ToString & " 件"

                '一括登録データMaxチェック
                check_Regfile()
                ' check_Regfile reports only through Errmsg1, so a non-empty message means the
                ' format check failed.
                If Me.Errmsg1.Text <> "" Then
                    Exit Sub
                End If

                '一括登録台帳があればデータグリッドに表示
                Show_Datagridview()

                ' Show_Datagridview also reports through Errmsg1. On error, the action buttons are
                ' disabled so incomplete data can't be output or registered.
                If Me.Errmsg1.Text <> "" Then      'エラーがあればボタンを消す
                    Erase_Btn()
                    Exit Sub
                End If

                Me.Infomsg1.Text = "登録するには、先に[出力]をクリックします"

            Else
                '一括登録台帳無し
            End If
        End If

    End Sub

    ''' <summary>
    ''' Every entry must split into exactly ten comma fields. For example, ",a,b,c,d,e,f,g,h,i"
    ''' gives ten, with an empty first field. A field that itself contains a comma makes eleven and
    ''' rejects the whole file. Checking stops at the first bad entry. An empty list passes with no
    ''' error.
    ''' </summary>
    Sub check_Regfile()
        Me.Errmsg1.Text = ""

        '項目数を確認して、一括登録ファイルかどうかをチェック
        For i As Integer = 0 To Me.DocRegFilelist.Count - 1
            Dim Paramary As String()
            Paramary = Me.DocRegFilelist(i).Split(","c)

            If Paramary.Length = 10 Then        '一番先頭は「空白」が含まれている

            Else
                Me.Errmsg1.Text = "指定されたファイルは、一括登録用のファイル形式ではありません"
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Disables the output, register, update, append and delete buttons together after a failed
    ''' load.
    ''' </summary>
    Sub Erase_Btn()
        Me.btn_PutRegSaveFile.Enabled = False
        Me.btn_DocReg.Enabled = False

        Me.btn_Update.Enabled = False
        Me.btn_fileAppend.Enabled = False
        Me.btn_fileDelete.Enabled = False
    End Sub

    Private Sub btn_RegDocFolder_Click(sender As Object, e As EventArgs) Handles btn_RegDocFolder.Click
        '一括登録データファイル格納フォルダ
        If Me.FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        If Me.FolderBrowserDialog1.SelectedPath = "" Then
            '選択無しの場合は戻る
        Else
            Me.txb_RegDocFolder.Text = Me.FolderBrowserDialog1.SelectedPath

            get_RegDocfilepath()

        End If

    End Sub

    ''' <summary>
    ''' If the folder does not exist, both lists keep their previous contents.
    ''' </summary>
    Sub get_RegDocfilepath()

        If System.IO.Directory.Exists(Me.txb_RegDocFolder.Text) = True Then
            'テキストボックスをクリア
            Me.lbx_RegFileName.Items.Clear()
            ' lbx_filepaths holds full paths and lbx_RegFileName holds bare names from the same
            ' top-level listing in the same order. Index n in one is the same file as index n in
            ' the other.
            Me.lbx_filepaths.Items.Clear()

            'ファイル名を取得
            Dim filename As String
            For Each filepath As String In System.IO.Directory.GetFiles(Me.txb_RegDocFolder.Text, "*")
                ' フルパスをlbx_filepaths表示
                filename = filepath
                Me.lbx_filepaths.Items.Add(filename)
            Next

            For Each File As String In System.IO.Directory.GetFiles(Me.txb_RegDocFolder.Text)
                'ファイル名を表示する
                Me.lbx_RegFileName.Items.Add(System.IO.Path.GetFileName(File))
            Next

            '表示されている個数の確認（追加した個数）
            Me.lb_lbx_RegFileName_Count.Text = "表示されている個数 " & Me.lbx_RegFileName.Items.Count.ToString & " 個"

        End If

    End Sub

    ''' <summary>
    ''' This handler only ever enables btn_DocReg: the register radio button must be checked, a file
    ''' selected and a document kind chosen. It never disables it.
    ''' </summary>
    Private Sub lbx_RegFileName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbx_RegFileName.SelectedIndexChanged
        Me.Errmsg1.Text = ""
        '書類の種類が未選択ならボタン押させないように
        If Me.rbt_DocReg.Checked = True Then        'ラジオボタン(登録)チェック時　登録ボタン表示
            If Me.lbx_RegFileName.SelectedItems.Count > 0 Then
                If Me.cbx_DocKind.Text <> "" Then
                    Me.btn_DocReg.Enabled = True    'ファイル名を選択して書類の種類も選択されていれば、登録ボタン押せる
                End If
            End If
        End If

        If Me.lbx_RegFileName.SelectedIndex >= 0 Then
            ' This relies on the parallel fill in get_RegDocfilepath to turn the name index into a
            ' full path.
            Me.lb_RegDocFilePath.Text = CStr(Me.lbx_filepaths.Items(Me.lbx_RegFileName.SelectedIndex))

            '文書ファイルのオープンチェック
            If Me.cbx_FileOpen.Checked = True Then
                Dim myProcess As New Process
                Dim index As Integer = Me.lbx_RegFileName.SelectedIndex

                ' Launch errors are swallowed, so a file that can't be opened doesn't interrupt
                ' selection. Dispose releases only the Process object, not the program it started.
                Try
                    myProcess.StartInfo.FileName = Me.lb_RegDocFilePath.Text
                    myProcess.Start()
                Catch ex As Exception
                End Try
                myProcess.Dispose()

            End If
        End If

    End Sub

    ''' <summary>
    ''' TextChanged fires on every typed character as well as on list picks, so each non-empty
    ''' change rebuilds the key item controls.
    ''' </summary>
    Private Sub cbx_DocKind_TextChanged(sender As Object, e As EventArgs) Handles cbx_DocKind.TextChanged
        '項目9に入力する書類の種類が選択されたら該当する文書の項目1～8を表示する
        If Me.cbx_DocKind.Text <> "" Then
            If Me.rbt_DocReg.Checked = True Then        'ラジオボタン(登録)チェック時　登録ボタン表示
                If Me.lbx_RegFileName.SelectedItems.Count > 0 Then
                    If Me.cbx_DocKind.Text <> "" Then
                        Me.btn_DocReg.Enabled = True    'ファイル名を選択して書類の種類も選択されていれば、登録ボタン押せる
                    End If
                End If
            End If

            ' Hiding everything first keeps controls from a previously chosen kind from staying
            ' visible after Show_KeyEdit runs.
            AllKeyItem_Hide()
            'ここまでは共通
            Show_KeyEdit()
            Me.grp_ScanDoc.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Hides all five controls of each key item from 1 to 8: the label, combo box, text box, date
    ''' picker and "S" text box, forty in all.
    ''' </summary>
    Sub AllKeyItem_Hide()
        '全てのKey Itemを非表示
        Me.lb_KeyItem1.Visible = False
        Me.cbx_KeyItem1.Visible = False
        Me.txb_KeyItem1.Visible = False
        Me.dtp_KeyItem1.Visible = False
        Me.txb_Item1S.Visible = False

        Me.lb_KeyItem2.Visible = False
        Me.cbx_KeyItem2.Visible = False
        Me.txb_KeyItem2.Visible = False
        Me.dtp_KeyItem2.Visible = False
        Me.txb_Item2S.Visible = False

        Me.lb_KeyItem3.Visible = False
        Me.cbx_KeyItem3.Visible = False
        Me.txb_KeyItem3.Visible = False
        Me.dtp_KeyItem3.Visible = False
        Me.txb_Item3S.Visible = False

        Me.lb_KeyItem4.Visible = False
        Me.cbx_KeyItem4.Visible = False
        Me.txb_KeyItem4.Visible = False
        Me.dtp_KeyItem4.Visible = False
        Me.txb_Item4S.Visible = False

        Me.lb_KeyItem5.Visible = False
        Me.cbx_KeyItem5.Visible = False
        Me.txb_KeyItem5.Visible = False
        Me.dtp_KeyItem5.Visible = False
        Me.txb_Item5S.Visible = False

        Me.lb_KeyItem6.Visible = False
        Me.cbx_KeyItem6.Visible = False
        Me.txb_KeyItem6.Visible = False
        Me.dtp_KeyItem6.Visible = False
        Me.txb_Item6S.Visible = False

        Me.lb_KeyItem7.Visible = False
        Me.cbx_KeyItem7.Visible = False
        Me.txb_KeyItem7.Visible = False
        Me.dtp_KeyItem7.Visible = False
        Me.txb_Item7S.Visible = False

        Me.lb_KeyItem8.Visible = False
        Me.Cbx_KeyItem8.Visible = False
        Me.txb_KeyItem8.Visible = False
        Me.dtp_KeyItem8.Visible = False
        Me.txb_Item8S.Visible = False

    End Sub

End Class
