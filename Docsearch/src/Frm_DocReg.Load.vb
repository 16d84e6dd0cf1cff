' Sets up the document registration form when it loads and handles picking, previewing and
' clearing the file to register. Loading runs in a fixed order: reset messages and buttons, read
' the common system settings, read SystemCtl.ini, then fill the storage and document-kind combo
' boxes. Continuflag set to "NG" stops the later steps. The chosen path lives in txb_ScanFilePath,
' and its TextChanged handler fills the document name, previews or offers to open the file, and
' swaps in btn_exec. A pending file held in deletefile is removed before a new file is picked or
' the form is left.
Imports StfSystemcommon
Imports CynoLor
Imports StackMasterlist
Imports PutMasterlist
Imports System.IO
Imports SameNameReplace
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Windows
Imports TssOpelog

Partial Public Class Frm_DocReg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Get_SystemCommon sets Continuflag to "OK" before it is first tested, so SystemCtl.ini is
    ''' always read. Only a failure there sets "NG", and that skips filling both combo boxes.
    ''' </summary>
    Private Sub frm_DocReg2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        initialProc()

        Call Get_SystemCommon()

        '2.SystemCtl.iniの格納
        If Continuflag <> "NG" Then
            Call Get_SystemCtl_ini()
        End If

        '3.ストレージフォルダ配下の機番フォルダを[cbx_StorageName]コンボボックスに格納
        If Continuflag <> "NG" Then
            Call Stack_StorageItem()
            Call Stack_DocKind()
        End If

    End Sub

    ''' <summary>
    ''' Puts the form in its no-file state: empty message labels, and btn_exec_e as the only visible
    ''' execute button. field_Clear ends with the same button state.
    ''' </summary>
    Sub initialProc()

        Errmsg1.Text = ""
        ErrMsg_Panel.Text = ""
        Infomsg1.Text = ""
        Infomsg2.Text = ""

        btn_exec.Visible = False
        btn_exec_m.Visible = False
        btn_exec_e.Visible = True

        grp_ScanDoc.Visible = False         '画像サンプル表示は不要なため全てのケースでFALSEとする


    End Sub

    Public Sub Get_SystemCommon()

        ' syscommon.Common is given SysComPath. Its ini, env and log folders are copied into
        ' shared fields, which later steps such as Stack_DocKind use to build paths.
        Call syscommon.Common(SysComPath)

        System_Ini_Folder = syscommon.sysini
        System_Env_Folder = syscommon.sysenv
        System_Log_Folder = syscommon.syslog

        Continuflag = "OK"

    End Sub


    Public Sub Get_SystemCtl_ini()

        ' Only the copying of ctlini's values is inside the Try. A failure there shows the error
        ' box and sets Continuflag to "NG", so loading stops before the combo boxes are filled.
        Call ctlini.SystemCtl(SysComPath)

        Try
            CtlMode = ctlini.CtlMode
            StorageRootPath = ctlini.StorageRootPath
            DBFolderPath = ctlini.DBFolderPath
            ' ScanFolderPath is where the file dialog opens and where btn_Rtn_m_Click looks for
            ' files still waiting to be registered.
            ScanFolderPath = ctlini.ScanFolderPath
            ScanPop = ctlini.ScanPop
        Catch ex As Exception
            MessageBox.Show("SystemCtl.iniの格納処理でエラーが発生しました。" & Microsoft.VisualBasic.vbCrLf & "エラー内容：" & ex.Message & Microsoft.VisualBasic.vbCrLf &
                            "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Get_SystemCtl_ini", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Continuflag = "NG"
        End Try


    End Sub

    ''' <summary>
    ''' Fills cbx_StorageName with the names of the folders directly under StorageRootPath. A
    ''' missing root and a root with no subfolders both end with the same Errmsg1 text and no focus
    ''' change.
    ''' </summary>
    Public Sub Stack_StorageItem()

        Dim Filedirectory As String

        Dim dir As String
        Dim dirary As String()
        Dim dirName As String
        Errmsg1.Text = ""

        Filedirectory = "" 'キャビネット階層が空白の場合、生成されたキャビネット格納フォルダの文字を取得
        ' Clearing first keeps a repeated call from listing the folders twice.
        cbx_StorageName.Items.Clear() 'cbx_StorageNameコンボボックスの中身をクリア(削除)

        ' Directory.GetDirectories throws when this folder does not exist, and the message below
        ' is shown then.
        dir = StorageRootPath
        dirName = ""
        'ディレクトリ(フォルダ)の一覧を取得し、文字列の配列を返す
        Try
            dirary = System.IO.Directory.GetDirectories(dir)
        Catch ex As Exception
            Errmsg1.Text = "ストレージフォルダが存在しません "
            Exit Sub
        End Try

        ' Only the last part of each listed path is kept: D:\Store\A01 gives A01.
        For Each f As String In dirary
            '取得したディレクトリ名に親フォルダ名があれば、それを取り除く
            dirName = Path.GetFileName(f)
            cbx_StorageName.Items.Add(dirName)
        Next

        If cbx_StorageName.Items.Count = 0 Then
            Errmsg1.Text = "ストレージフォルダが存在しません "
            Exit Sub
        End If

        'フォーカスを機番へ移す
        cbx_SyokoName.Focus()

    End Sub

    ''' <summary>
    ''' A fresh Paramlist is handed to Master.StackDBlist with the CSV path in the env folder, and
    ''' each string in the list afterwards is appended to cbx_DocKind. cbx_DocKind is not cleared
    ''' first, so calling this again adds the kinds a second time.
    ''' </summary>
    Sub Stack_DocKind()

        Dim Mptfilepath As String

        Mptfilepath = System_Env_Folder & "\" & "文書の種類.csv"

        Paramlist = New List(Of String)
        Master.StackDBlist(Mptfilepath, Paramlist)

        For Each paramstr As String In Paramlist
            cbx_DocKind.Items.Add(paramstr)
        Next

    End Sub

    ''' <summary>
    ''' Runs whenever the path text changes, including when the file dialog sets it. An empty path
    ''' changes nothing, so clearing the box leaves the buttons as field_Clear set them.
    ''' </summary>
    Private Sub txb_ScanFilePath_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txb_ScanFilePath.TextChanged

        Dim msg As Object
        Dim td As System.Diagnostics.Process

        If txb_ScanFilePath.Text <> "" Then
            Infomsg2.Text = "表示されている文書を登録します"
            ' For example, C:\Scan\Invoice01.xlsx gives extension .xlsx and document name
            ' Invoice01.
            RegfileExtension = Path.GetExtension(txb_ScanFilePath.Text)
            txb_DocName.Text = Path.GetFileNameWithoutExtension(txb_ScanFilePath.Text)          '文書名に[ファイル名]を格納
            ' PDFs are previewed in WebBrowser1 through a file Uri. Other types hide the preview
            ' and are started as a process by path only when cbx_FileOpen is checked and the user
            ' answers Yes.
            If RegfileExtension = ".pdf" Then
                WebBrowser1.Visible = True
                WebBrowser1.Url = New Uri(txb_ScanFilePath.Text)
            Else
                WebBrowser1.Visible = False
                If cbx_FileOpen.Checked = True Then
                    Try
                        msg = "選択された文書を開きますか？" & vbCrLf & vbCrLf &
                                    "[登録]ボタンクリックする前に必ず開いている文書を閉じてください。"
                        If MessageBox.Show(msg, "txb_ScanFilePath_TextChanged", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                            td = New System.Diagnostics.Process
                            td.StartInfo.FileName = txb_ScanFilePath.Text
                            td.Start()
                            ' Dispose releases only the Process object; the program showing the
                            ' document keeps running. That is why the message asks the user to
                            ' close it before registering.
                            td.Dispose()
                        End If
                    Catch ex As Exception
                        MessageBox.Show("登録対象文書のOpen処理でエラーが発生しました。" & Microsoft.VisualBasic.vbCrLf & "エラー内容：" & ex.Message & Microsoft.VisualBasic.vbCrLf &
                            "エラーの対処を行なってください。", "txb_ScanFilePath_TextChanged", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                End If

            End If
            ' Any non-empty path, whether or not the file was opened, leaves btn_exec as the only
            ' visible execute button.
            btn_exec.Visible = True
            btn_exec_m.Visible = False
            btn_exec_e.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' On hover the plain button hides and btn_Rtn_m takes its place, so the Click handler sits on
    ''' btn_Rtn_m. Leaving btn_Rtn_m swaps them back.
    ''' </summary>
    Private Sub btn_Rtn_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_Rtn.MouseMove
        btn_Rtn.Visible = False
        btn_Rtn_m.Visible = True
    End Sub

    Private Sub btn_Rtn_m_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Rtn_m.MouseLeave
        btn_Rtn.Visible = True
        btn_Rtn_m.Visible = False
    End Sub

    ''' <summary>
    ''' Removes the pending deletefile first. If ScanFolderPath or any subfolder still holds a file,
    ''' the user is asked before closing, with No as the default, and No keeps the form open. If
    ''' listing the folder throws, the error is ignored and the form closes.
    ''' </summary>
    Private Sub btn_Rtn_m_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Rtn_m.Click

        Dim message As String
        Dim acsresult As DialogResult
        Dim Allfilelist() As String

        '------------------------------------------
        '登録作業でゴミフォルダを空とする。
        Call Delete_RegFile(deletefile)

        Try
            '戻る場合は未処理のファイルをメッセージで表示し、ユーザーの判断を仰ぐ↓
            Allfilelist = System.IO.Directory.GetFiles(ScanFolderPath, "*", SearchOption.AllDirectories)
            If Allfilelist.Length <> 0 Then
                message = "未登録の文書が残っています。" & vbCrLf & "「はい」をクリックするとトップ画面に戻ります。"
                acsresult = MessageBox.Show(message, "確認",
                                            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation,
                                            MessageBoxDefaultButton.Button2)
                If acsresult = System.Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try

        Me.Dispose()

    End Sub

    Private Sub btn_Spilit1_Open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Spilit1_Open.Click

        ' 467 opens the first panel to that splitter distance and 0 collapses it. Only one of the
        ' open and close buttons is shown at a time.
        SplitContainer1.SplitterDistance = 467
        btn_Spilit1_Close.Visible = True
        btn_Spilit1_Open.Visible = False

    End Sub

    Private Sub btn_Spilit1_Close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Spilit1_Close.Click

        SplitContainer1.SplitterDistance = 0
        btn_Spilit1_Close.Visible = False
        btn_Spilit1_Open.Visible = True

    End Sub

    Private Sub btn_DocName_Clear_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_DocName_Clear.MouseMove
        ' Darker blue while the pointer is over the button, lighter blue after it leaves.
        btn_DocName_Clear.BackColor = Color.FromArgb(65, 125, 180)
    End Sub

    Private Sub btn_DocName_Clear_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_DocName_Clear.MouseLeave
        btn_DocName_Clear.BackColor = Color.FromArgb(153, 176, 211)
    End Sub

    Private Sub btn_DocName_Clear_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_DocName_Clear.MouseClick
        txb_DocName.Text = ""
    End Sub

    Private Sub btn_inputfile_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_inputfile.MouseMove
        btn_inputfile.Visible = False
        btn_inputfile_m.Visible = True
    End Sub

    Private Sub btn_inputfile_m_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_inputfile_m.MouseLeave
        btn_inputfile.Visible = True
        btn_inputfile_m.Visible = False
    End Sub

    Private Sub btn_Clear_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btn_Clear.MouseMove
        btn_Clear.Visible = False
        btn_Clear_m.Visible = True
    End Sub

    Private Sub btn_Clear_m_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Clear_m.MouseLeave
        btn_Clear.Visible = True
        btn_Clear_m.Visible = False
    End Sub

    ''' <summary>
    ''' Emptying the path raises TextChanged, which does nothing for an empty path, so field_Clear's
    ''' button reset decides the final state.
    ''' </summary>
    Private Sub btn_Clear_m_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Clear_m.Click

        txb_ScanFilePath.Text = ""
        field_Clear()

    End Sub

    ''' <summary>
    ''' The fields and buttons are cleared before the new path is set, so the TextChanged raised by
    ''' that path can show btn_exec afterwards. Emptying the path first also makes picking the same
    ''' file again count as a change. Cancelling, or an empty file name, leaves the path empty and
    ''' btn_exec_e showing.
    ''' </summary>
    Private Sub btn_inputfile_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_inputfile_m.Click

        '------------------------------------------
        '登録作業でゴミフォルダを空とする。
        Call Delete_RegFile(deletefile)

        '項目欄をクリア
        Call field_Clear()

        txb_ScanFilePath.Text = ""
        OpenFileDialog1.InitialDirectory = ScanFolderPath

        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK OrElse OpenFileDialog1.FileName = "" Then
            Exit Sub

        Else
            'OpenFileDialogで取得したフルパスでのファイル名をテキストボックスに格納
            txb_ScanFilePath.Text = OpenFileDialog1.FileName
            ' chk_eDocSave is hidden for .pdf files and shown for every other extension.
            If txb_ScanFilePath.Text.LastIndexOf("\") >= 0 Then
                RegfileExtension = Path.GetExtension(txb_ScanFilePath.Text)
                If RegfileExtension = ".pdf" Then
                    chk_eDocSave.Visible = False
                Else
                    chk_eDocSave.Visible = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Deletes the file named in deletefile, which is passed by reference so the caller's variable
    ''' is emptied on success. An IOException, such as the file still being open, waits 500 ms
    ''' before the next try. ic runs from 0 to 30, so there are at most 31 passes and about 15.5
    ''' seconds of waiting. A path that does not exist stays in deletefile, and the passes run out
    ''' without sleeping. Other exceptions are not caught here.
    ''' </summary>
    Public Sub Delete_RegFile(ByRef deletefile As Object)

        Dim ic As Integer = 0

        'ﾌｧｲﾙが処理中ゴミフォルダに置いてある場合、処理中でゴミ箱でクリア出来ないため数秒間クリアをリトライする
        Do
            If deletefile = "" Then
                Exit Do
            End If
            If File.Exists(deletefile) Then
                Try
                    System.IO.File.Delete(deletefile)
                    deletefile = ""
                Catch ioeX As IOException
                    Thread.Sleep(500)
                    GoTo nextic
                End Try
                Exit Do
            End If

nextic:
            ic = ic + 1
        Loop While ic <= 30

    End Sub

    ''' <summary>
    ''' Empties the eight key item rows, each made of a text box, a combo box, a date picker and an
    ''' S text box. It then returns the execute buttons to the no-file state.
    ''' </summary>
    Public Sub field_Clear()

        txb_KeyItem1.Text = ""
        cbx_KeyItem1.Text = ""
        dtp_KeyItem1.Text = ""
        txb_Item1S.Text = ""
        txb_KeyItem2.Text = ""
        cbx_KeyItem2.Text = ""
        dtp_KeyItem2.Text = ""
        txb_Item2S.Text = ""
        txb_KeyItem3.Text = ""
        cbx_KeyItem3.Text = ""
        dtp_KeyItem3.Text = ""
        txb_Item3S.Text = ""
        txb_KeyItem4.Text = ""
        cbx_KeyItem4.Text = ""
        dtp_KeyItem4.Text = ""
        txb_Item4S.Text = ""
        txb_KeyItem5.Text = ""
        cbx_KeyItem5.Text = ""
        dtp_KeyItem5.Text = ""
        txb_Item5S.Text = ""
        txb_KeyItem6.Text = ""
        cbx_KeyItem6.Text = ""
        dtp_KeyItem6.Text = ""
        txb_Item6S.Text = ""
        txb_KeyItem7.Text = ""
        cbx_KeyItem7.Text = ""
        dtp_KeyItem7.Text = ""
        txb_Item7S.Text = ""
        txb_KeyItem8.Text = ""
        Cbx_KeyItem8.Text = ""
        dtp_KeyItem8.Text = ""
        txb_Item8S.Text = ""

        btn_exec.Visible = False
        btn_exec_m.Visible = False
        btn_exec_e.Visible = True


    End Sub

End Class
