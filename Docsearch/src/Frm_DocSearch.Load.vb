' Sets up and runs a modal document search dialog. Show puts the incoming text in a new
' DocSearchDialog, opens the form and returns that same object once the dialog closes. The Load
' handler resets the buttons and fields, reads the system settings, and loads the document kinds,
' the document data and the storage names. It stops early if Continuflag is "NG" or if no
' documents were loaded. If text was passed in, Show_SearchKeyWord splits it into the search
' fields and a search runs at once.
Option Strict Off
Option Explicit On

Partial Public Class Frm_DocSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DocSearchDialogを表示する
    ''' <param name="avOwner">親フォーム</param>
    ''' <param name="avEditText">表示するテキスト</param>
    ''' </summary>
    ''' <returns></returns>
    Public Function Show(Optional ByVal avOwner As IWin32Window = Nothing, Optional ByVal avEditText As String = Nothing) As DocSearchDialog
        ' RecivedText is created before ShowDialog so that the Load handler, which runs inside
        ' ShowDialog, can read the passed text.
        RecivedText = New DocSearchDialog()
        RecivedText.Text = avEditText

        ' ShowDialog blocks until the form closes, and a Nothing owner is accepted.
        Me.ShowDialog(avOwner)

        ' The caller gets back the same object the form held while it was open.
        Return RecivedText

    End Function


    Private Sub frm_DocSearch2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        DataGridView1.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        ' The header starts at 24 pixels high, and EnableResizing lets the user drag it
        ' afterwards.
        DataGridView1.ColumnHeadersHeight = 24

        ' Order matters here. input_Field_Clear runs after IntitialProc and sets some of the same
        ' buttons again, so its values win. btn_Search is then hidden again until the load completes.
        IntitialProc()

        input_Field_Clear()
        btn_Search.Visible = False

        'ALLキーアイテムを非表示にする()
        AllKeyItem_Hide()
        '---検索用共通システム関連の項目を見つける()
        Get_SystemCommon()
        'エラー通知があれば関数リターンする
        If Continuflag = "NG" Then
            ' Loading stops when Get_SystemCommon reports an error through Continuflag, and
            ' btn_Search stays hidden.
            Exit Sub
        End If
        '---システム制御iniファイルより必要な項目を得る()
        Get_SystemCtl_ini()
        'エラー通知があれば関数リターンする
        If Continuflag = "NG" Then
            ' The same check is made after reading the system control ini settings.
            Exit Sub
        End If
        '###文書種類マスタの読み込み()
        Stack_DocKind()
        'データベースから書類のdataを取り込む
        'データがない時は表示されない
        DB_Stack()

        '記憶装置選択にテーブル名称の設定をする()
        Stack_StorageName()
        ' With no loaded documents the search button stays hidden, so the user sees only the error
        ' message.
        If DataBaselist.Count = 0 Then
            InfoMsg1.Text = ""
            ErrMsg1.Text = "キーワードを指定して登録した書類が１つもないため検索はできません"
            Exit Sub
        End If

        ' Once data exists, only the plain search button of the search set is shown.
        btn_Search.Visible = True
        btn_Search_m.Visible = False
        btn_Search_e.Visible = False

        '文書登録画面から渡されたキーワードで検索する
        If RecivedText IsNot Nothing AndAlso RecivedText.Text <> "" Then
            ' The fields are filled first, then the search handler is called directly with the
            ' Load event's sender and arguments, as if the button had been clicked.
            Show_SearchKeyWord(RecivedText.Text)
            btn_Search_m_Click(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' The parameter is an Object, so under Option Strict Off the Split call is bound at run time.
    ''' The text must hold at least 13 comma-separated fields, or an IndexOutOfRangeException is
    ''' thrown. Field 0 is ignored, fields 1 to 4 fill the location combos and the document kind,
    ''' and fields 5 to 12 fill key items 1 to 8. For example, "x,S,C,F,K,a,b,c,d,e,f,g,h" puts S in
    ''' cbx_SyokoName and a in key item 1.
    ''' </summary>
    Public Sub Show_SearchKeyWord(ByVal RecivedKeyWord As Object)

        Dim Kwstr As String() = RecivedKeyWord.Split(","c)

        cbx_SyokoName.Text = Kwstr(1)
        cbx_CabinetName.Text = Kwstr(2)
        cbx_FolderName.Text = Kwstr(3)
        cbx_DocKind.Text = Kwstr(4)

        ' Each key value is written to three controls for the same item: the start text box, the
        ' key text box and the key combo box.
        txb_Item1S.Text = Kwstr(5)
        txb_KeyItem1.Text = Kwstr(5)
        cbx_KeyItem1.Text = Kwstr(5)
        txb_Item2S.Text = Kwstr(6)
        txb_KeyItem2.Text = Kwstr(6)
        cbx_KeyItem2.Text = Kwstr(6)
        txb_Item3S.Text = Kwstr(7)
        txb_KeyItem3.Text = Kwstr(7)
        cbx_KeyItem3.Text = Kwstr(7)
        txb_Item4S.Text = Kwstr(8)
        txb_KeyItem4.Text = Kwstr(8)
        cbx_KeyItem4.Text = Kwstr(8)

        txb_Item5S.Text = Kwstr(9)
        txb_KeyItem5.Text = Kwstr(9)
        cbx_KeyItem5.Text = Kwstr(9)
        txb_Item6S.Text = Kwstr(10)
        txb_KeyItem6.Text = Kwstr(10)
        cbx_KeyItem6.Text = Kwstr(10)
        txb_Item7S.Text = Kwstr(11)
        txb_KeyItem7.Text = Kwstr(11)
        cbx_KeyItem7.Text = Kwstr(11)
        txb_Item8S.Text = Kwstr(12)
        txb_KeyItem8.Text = Kwstr(12)
        Cbx_KeyItem8.Text = Kwstr(12)

    End Sub

    ''' <summary>
    ''' Sets the buttons to their starting state, with the _e variant shown for search, bind open,
    ''' delete, update and move. It also blanks the timestamp, the registering user and the three
    ''' location combo texts.
    ''' </summary>
    Public Sub IntitialProc()

        btn_Search.Visible = False
        btn_Search_m.Visible = False
        btn_Search_e.Visible = True

        btn_BindOpen_e.Visible = True
        btn_BindOpen.Visible = False
        btn_BindOpen_m.Visible = False

        btn_delete_e.Visible = True
        btn_delete.Visible = False
        btn_delete_m.Visible = False

        btn_UPdate_e.Visible = True
        btn_UPdate.Visible = False
        btn_UPdate_m.Visible = False

        btn_move_e.Visible = True
        btn_move_m.Visible = False
        btn_move.Visible = False

        lb_TimeStamp.Text = ""
        lb_RegUser.Text = ""

        cbx_SyokoName.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""

    End Sub

    Public Sub input_Field_Clear()
        ' Clears the result rows and every search input, including the start and end fields for
        ' all eight key items.
        DataGridView1.Rows.Clear()

        InfoMsg1.Text = ""
        InfoMsg2.Text = ""

        lb_FindRecCnt.Text = ""

        ErrMsg1.Text = ""

        cbx_StorageName.Text = ""
        cbx_SyokoName.Text = ""
        cbx_CabinetName.Text = ""
        cbx_FolderName.Text = ""
        lb_TimeStamp.Text = ""

        txb_DocName.Text = ""
        lb_DocExtension.Text = ""
        cbx_DocKind.Text = ""

        txb_DocRegDateS.Text = ""
        txb_DocRegDateE.Text = ""

        cbx_KeyItem1.Text = ""
        txb_KeyItem1.Text = ""
        dtp_KeyItem1S.Text = ""
        dtp_KeyItem1E.Text = ""
        txb_Item1S.Text = ""
        txb_Item1E.Text = ""
        cbx_KeyItem2.Text = ""
        txb_KeyItem2.Text = ""
        dtp_KeyItem2S.Text = ""
        dtp_KeyItem2E.Text = ""
        txb_Item2S.Text = ""
        txb_Item2E.Text = ""
        cbx_KeyItem3.Text = ""
        txb_KeyItem3.Text = ""
        dtp_KeyItem3S.Text = ""
        dtp_KeyItem3E.Text = ""
        txb_Item3S.Text = ""
        txb_Item3E.Text = ""
        cbx_KeyItem4.Text = ""
        txb_KeyItem4.Text = ""
        dtp_KeyItem4S.Text = ""
        dtp_KeyItem4E.Text = ""
        txb_Item4S.Text = ""
        txb_Item4E.Text = ""
        cbx_KeyItem5.Text = ""
        txb_KeyItem5.Text = ""
        dtp_KeyItem5S.Text = ""
        dtp_KeyItem5E.Text = ""
        txb_Item5S.Text = ""
        txb_Item5E.Text = ""
        cbx_KeyItem6.Text = ""
        txb_KeyItem6.Text = ""
        dtp_KeyItem6S.Text = ""
        dtp_KeyItem6E.Text = ""
        txb_Item6S.Text = ""
        txb_Item6E.Text = ""
        cbx_KeyItem7.Text = ""
        txb_KeyItem7.Text = ""
        dtp_KeyItem7S.Text = ""
        dtp_KeyItem7E.Text = ""
        txb_Item7S.Text = ""
        txb_Item7E.Text = ""
        Cbx_KeyItem8.Text = ""
        txb_KeyItem8.Text = ""
        dtp_KeyItem8S.Text = ""
        dtp_KeyItem8E.Text = ""
        txb_Item8S.Text = ""
        txb_Item8E.Text = ""

        ' Unlike IntitialProc, this shows the plain search button and leaves btn_Search_e as it
        ' was.
        btn_Search.Visible = True
        btn_Search_m.Visible = False

        'ボタン表示
        btn_BindOpen.Visible = False
        btn_BindOpen_m.Visible = False
        btn_BindOpen_e.Visible = True
        ' Focus moves to the storage combo box once the fields are cleared.
        cbx_StorageName.Focus()

        btn_delete_e.Visible = True
        btn_delete.Visible = False
        btn_delete_m.Visible = False

        btn_UPdate_e.Visible = True
        btn_UPdate_m.Visible = False
        btn_UPdate.Visible = False

        btn_move_e.Visible = True
        btn_move.Visible = False
        btn_move_m.Visible = False

    End Sub

End Class
