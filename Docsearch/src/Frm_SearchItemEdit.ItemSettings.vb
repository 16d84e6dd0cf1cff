' Event handlers that keep each numbered item's input controls in step with the options chosen for
' it. For items 2 to 8, a pair of display radio buttons enables or disables the item's name and
' length boxes and shows or hides its key field. For items 1 to 8, the length box resizes the key
' text box and key combo box, using a linear formula or the SettxbWidth table, and stores the
' typed text in the matching KeyWidth field. The input-type radio buttons switch an item between a
' combo box with list, a left- or right-aligned text box and a date picker. No handler reads
' Checked, so each one runs both when its button becomes checked and when it becomes unchecked,
' and the state the user sees is whatever the last handler to run set. ErrMsg1 is a single label
' shared by every item, so an error for one item is cleared by the next length or type event on
' any item.
Imports Docsearch.dsp
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Docsearch.DispStr
Imports Docsearch.FormInitial
Partial Public Class Frm_SearchItemEdit
    Inherits Form
#Region "項目2の有効・無効"
    ''' <summary>
    ''' Makes item 2 editable again: the name and length boxes are enabled and the key label and key
    ''' text box are shown. The text box is shown whatever input type is selected; the type handlers
    ''' further down swap it for the combo box or date picker.
    ''' </summary>
    Private Sub rbt_dspon2_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon2.CheckedChanged
        txb_ItemName2.Enabled = True
        ' ２．　2018/01/22
        txb_chr2.Enabled = True
        lb_KeyItem2.Visible = True
        txb_KeyItem2.Visible = True
    End Sub
    ''' <summary>
    ''' Undoes the handler above and also hides txb_Item2S, which the display-on handler never shows
    ''' again. cbx_KeyItem2, dtp_KeyItem2 and lbx_Item2 are not touched here, so they keep the
    ''' visibility the type handlers last gave them.
    ''' </summary>
    Private Sub rbt_dspoff2_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff2.CheckedChanged
        txb_ItemName2.Enabled = False
        txb_chr2.Enabled = False
        lb_KeyItem2.Visible = False
        txb_KeyItem2.Visible = False
        txb_Item2S.Visible = False
    End Sub
    ''' <summary>
    ''' Wired to rbt_dspon3 despite its name; it does for item 3 what the item 2 display-on handler
    ''' does.
    ''' </summary>
    Private Sub rbt_dspon13_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon3.CheckedChanged
        txb_ItemName3.Enabled = True
        '   ２．　2018/01/22
        txb_chr3.Enabled = True
        lb_KeyItem3.Visible = True
        txb_KeyItem3.Visible = True
    End Sub
    ''' <summary>
    ''' Item 3 version of the display-off handler; txb_Item3S stays hidden until the item 3
    ''' date-type handler runs.
    ''' </summary>
    Private Sub rbt_dspoff3_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff3.CheckedChanged
        txb_ItemName3.Enabled = False
        txb_chr3.Enabled = False
        '   ２．　2017/01/22
        lb_KeyItem3.Visible = False
        txb_KeyItem3.Visible = False
        txb_Item3S.Visible = False
    End Sub
    ''' <summary>
    ''' Any control added to or removed from this list must be matched in
    ''' rbt_dspoff4_CheckedChanged, because the pair together decides item 4's state.
    ''' </summary>
    Private Sub rbt_dspon4_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon4.CheckedChanged
        txb_ItemName4.Enabled = True
        '   ２．　2018/01/22
        txb_chr4.Enabled = True
        lb_KeyItem4.Visible = True
        txb_KeyItem4.Visible = True
    End Sub
    ''' <summary>
    ''' CheckedChanged also fires on rbt_dspon4 as it is cleared, so both handlers of the pair run
    ''' on each switch.
    ''' </summary>
    Private Sub rbt_dspoff4_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff4.CheckedChanged
        txb_ItemName4.Enabled = False
        txb_chr4.Enabled = False
        '   ２．　2018/01/22
        lb_KeyItem4.Visible = False
        txb_KeyItem4.Visible = False
        txb_Item4S.Visible = False
    End Sub

    ''' <summary>
    ''' Item 5 display-on; it enables the length box so that txb_chr5_TextChanged can resize the key
    ''' field again.
    ''' </summary>
    Private Sub rbt_dspon5_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon5.CheckedChanged
        txb_ItemName5.Enabled = True
        '   ２．　2018/01/22
        txb_chr5.Enabled = True
        lb_KeyItem5.Visible = True
        txb_KeyItem5.Visible = True
    End Sub
    ''' <summary>
    ''' Item 5 display-off; disabling txb_chr5 stops further width changes while the item is hidden.
    ''' </summary>
    Private Sub rbt_dspoff5_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff5.CheckedChanged
        txb_ItemName5.Enabled = False
        txb_chr5.Enabled = False
        '   ２．　2018/01/22
        lb_KeyItem5.Visible = False
        txb_KeyItem5.Visible = False
        txb_Item5S.Visible = False
    End Sub

    ''' <summary>
    ''' Item 6 display-on, the same control set as the other items.
    ''' </summary>
    Private Sub rbt_dspon6_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon6.CheckedChanged
        txb_ItemName6.Enabled = True
        '   ２．　2018/01/22
        txb_chr6.Enabled = True
        lb_KeyItem6.Visible = True
        txb_KeyItem6.Visible = True
    End Sub
    ''' <summary>
    ''' Item 6 display-off; it also hides txb_Item6S, which only the item 6 date-type handler shows
    ''' again.
    ''' </summary>
    Private Sub rbt_dspoff6_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff6.CheckedChanged
        txb_ItemName6.Enabled = False
        txb_chr6.Enabled = False
        '   ２．　2018/01/22
        lb_KeyItem6.Visible = False
        txb_KeyItem6.Visible = False
        txb_Item6S.Visible = False
    End Sub

    ''' <summary>
    ''' Item 7 display-on.
    ''' </summary>
    Private Sub rbt_dspon7_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon7.CheckedChanged
        txb_ItemName7.Enabled = True
        '   ２．　2018/01/22
        txb_chr7.Enabled = True
        lb_KeyItem7.Visible = True
        txb_KeyItem7.Visible = True
    End Sub
    ''' <summary>
    ''' Item 7 display-off; the key combo box and date picker are left as they are.
    ''' </summary>
    Private Sub rbt_dspoff7_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff7.CheckedChanged
        txb_ItemName7.Enabled = False
        txb_chr7.Enabled = False
        '   ２．　2018/01/22
        lb_KeyItem7.Visible = False
        txb_KeyItem7.Visible = False
        txb_Item7S.Visible = False
    End Sub
    ''' <summary>
    ''' Item 8 display-on; it shows the key text box even if the combo-box type is selected for item
    ''' 8.
    ''' </summary>
    Private Sub rbt_dspon8_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspon8.CheckedChanged
        txb_ItemName8.Enabled = True    '４．　2017/01/12  Topic Id = 287
        txb_chr8.Enabled = True
        lb_KeyItem8.Visible = True
        txb_KeyItem8.Visible = True
    End Sub

    ''' <summary>
    ''' Item 8 display-off; together with rbt_dspon8_CheckedChanged it decides item 8's state.
    ''' </summary>
    Private Sub rbt_dspoff8_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_dspoff8.CheckedChanged
        txb_ItemName8.Enabled = False
        txb_chr8.Enabled = False
        '   ２．　2018/01/22
        lb_KeyItem8.Visible = False
        txb_KeyItem8.Visible = False
        txb_Item8S.Visible = False
    End Sub
#End Region
#Region "項目設定時の長さ設定"
    ''' <summary>
    ''' Sizes item 1's key text box and key combo box from the character count typed in txb_chr1.
    ''' Example: "4" gives (4-1)*14+20 = 62 pixels for the text box and 76 for the combo box, while
    ''' "18" goes through SettxbWidth and gives 244 and 258.
    ''' </summary>
    Private Sub txb_Chr1_TextChanged(sender As Object, e As EventArgs) Handles txb_chr1.TextChanged
        '   ２．　2018/01/22
        InfoMsg1.Text = ""
        ' InfoMsg1 and ErrMsg1 are shared by all items, so every keystroke here clears messages
        ' raised for any item.
        ErrMsg1.Text = ""
        ' ---------Add 2018/05/11
        If txb_chr1.Text = "" Then
            ' An empty box restores the 146-pixel default, the same value SettxbWidth gives for 0.
            ' Both controls get 146 here, whereas a typed count makes the combo box 14 pixels
            ' wider. KeyWidth1 keeps its last value.
            txb_KeyItem1.Width = 146
            cbx_KeyItem1.Width = 146
            Exit Sub
        End If
        Dim intChr As Integer   '文字数の整数
        Dim lngWid As Integer   'テキストボックス幅
        '   ２．　2018/01/22
        Try
            ' Text that Integer.Parse rejects, such as letters or a number outside the Integer
            ' range, throws and ends in the Catch, which shows the same 1 to 24 message.
            ' Surrounding spaces and a leading sign are accepted, so " +3 " counts as 3.
            intChr = Integer.Parse(txb_chr1.Text)
            '   2017/01/22
            'TopicId=264
            If (intChr <= 0) Then
                ' A count below 1 or above 24 only sets the error: the widths and KeyWidth1 keep
                ' their last valid values.
                ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                Exit Sub
            Else
                If (intChr > 24) Then
                    ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                    Exit Sub
                Else
                    ' The first test is always true here, because counts below 1 have already left
                    ' the method, so this branch takes 1 to 15. Each character adds 14 pixels to a
                    ' 20-pixel base: 1 gives 20, 10 gives 146 and 15 gives 216.
                    If intChr > 0 And intChr < 16 Then
                        lngWid = (intChr - 1) * 14 + 20
                    Else
                        ' Counts 16 to 24 take the SettxbWidth table. 16 also yields 216, so 15
                        ' and 16 give the same width.
                        SettxbWidth(intChr, lngWid)
                    End If
                    txb_KeyItem1.Width = lngWid
                    ' The combo box is kept 14 pixels wider than the text box, for example 146 and
                    ' 160 for a count of 10.
                    cbx_KeyItem1.Width = lngWid + 14
                    ' Stores the text as typed, not the parsed number, so "04" is kept as "04"
                    ' although the width was worked out from 4.
                    KeyWidth1 = txb_chr1.Text
                    ' Raises the text box to the top of the z-order, so after widening it is drawn
                    ' above any sibling control it now overlaps.
                    txb_KeyItem1.BringToFront()
                End If
            End If
        Catch ex As Exception
            '   ２．　2018/01/22
            ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
        End Try
    End Sub
    ''' <summary>
    ''' Same steps as txb_Chr1_TextChanged, applied to item 2's controls and KeyWidth2. Errors still
    ''' go to the shared ErrMsg1.
    ''' </summary>
    Private Sub txb_chr2_TextChanged(sender As Object, e As EventArgs) Handles txb_chr2.TextChanged
        InfoMsg1.Text = ""
        '2017/01/22
        ErrMsg1.Text = ""
        ' ---------Add 2018/05/11
        If txb_chr2.Text = "" Then
            txb_KeyItem2.Width = 146
            cbx_KeyItem2.Width = 146
            Exit Sub
        End If
        Dim intChr As Integer
        Dim lngWid As Integer
        '   ２．　2018/01/22
        Try
            intChr = Integer.Parse(txb_chr2.Text)
            '   2017/01/22
            If (intChr <= 0) Then
                ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                Exit Sub
            Else
                If (intChr > 24) Then
                    ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                    Exit Sub
                Else
                    If intChr > 0 And intChr < 16 Then
                        lngWid = (intChr - 1) * 14 + 20
                    Else
                        SettxbWidth(intChr, lngWid)
                    End If
                    txb_KeyItem2.Width = lngWid
                    cbx_KeyItem2.Width = lngWid + 14
                    KeyWidth2 = txb_chr2.Text
                    txb_KeyItem2.BringToFront()
                End If
            End If
        Catch ex As Exception
            '   ２．　2018/01/22
            ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
        End Try
    End Sub

    ''' <summary>
    ''' Item 3 length handler. A count of 20 gives 272 for txb_KeyItem3 and 286 for cbx_KeyItem3.
    ''' </summary>
    Private Sub txb_chr3_TextChanged(sender As Object, e As EventArgs) Handles txb_chr3.TextChanged
        '2017/01/22
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        ' ---------Add 2018/05/11
        If txb_chr3.Text = "" Then
            txb_KeyItem3.Width = 146
            cbx_KeyItem3.Width = 146
            Exit Sub
        End If
        Dim intChr As Integer
        Dim lngWid As Integer
        '   ２．　2018/01/22
        Try
            intChr = Integer.Parse(txb_chr3.Text)
            '   2017/01/22
            If (intChr <= 0) Then
                ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                Exit Sub
            Else
                If (intChr > 24) Then
                    ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                    Exit Sub
                Else
                    If intChr > 0 And intChr < 16 Then
                        lngWid = (intChr - 1) * 14 + 20
                    Else
                        SettxbWidth(intChr, lngWid)
                    End If
                    txb_KeyItem3.Width = lngWid
                    cbx_KeyItem3.Width = lngWid + 14
                    KeyWidth3 = txb_chr3.Text
                    txb_KeyItem3.BringToFront()
                End If
            End If
        Catch ex As Exception
            '   ２．　2018/01/22
            ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
        End Try
    End Sub

    ''' <summary>
    ''' Item 4 length handler. A count of 2 gives (2-1)*14+20 = 34 for the text box and 48 for the
    ''' combo box.
    ''' </summary>
    Private Sub txb_chr4_TextChanged(sender As Object, e As EventArgs) Handles txb_chr4.TextChanged
        '   2017/01/22
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        ' ---------Add 2018/05/11
        If txb_chr4.Text = "" Then
            txb_KeyItem4.Width = 146
            cbx_KeyItem4.Width = 146
            Exit Sub
        End If
        Dim intChr As Integer
        Dim lngWid As Integer
        '   ２．　2018/01/22
        Try
            intChr = Integer.Parse(txb_chr4.Text)
            '   2017/01/22
            If (intChr <= 0) Then
                ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                Exit Sub
            Else
                If (intChr > 24) Then
                    ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                    Exit Sub
                Else
                    If intChr > 0 And intChr < 16 Then
                        lngWid = (intChr - 1) * 14 + 20
                    Else
                        SettxbWidth(intChr, lngWid)
                    End If
                    txb_KeyItem4.Width = lngWid
                    cbx_KeyItem4.Width = lngWid + 14
                    KeyWidth4 = txb_chr4.Text
                    txb_KeyItem4.BringToFront()
                End If
            End If
        Catch ex As Exception
            '   ２．　2018/01/22
            ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
        End Try
    End Sub
    ''' <summary>
    ''' Item 5 length handler, with the same 1 to 24 range and width rules as item 1.
    ''' </summary>
    Private Sub txb_chr5_TextChanged(sender As Object, e As EventArgs) Handles txb_chr5.TextChanged
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        ' ---------Add 2018/05/11
        If txb_chr5.Text = "" Then
            txb_KeyItem5.Width = 146
            cbx_KeyItem5.Width = 146
            Exit Sub
        End If
        Dim intChr As Integer
        Dim lngWid As Integer
        '   ２．　2018/01/22
        Try
            intChr = Integer.Parse(txb_chr5.Text)
            '   2017/01/22
            If (intChr <= 0) Then
                ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                Exit Sub
            Else
                If (intChr > 24) Then
                    ' No Exit Sub follows this message, but the width update sits in the Else
                    ' branch, so a count over 24 still leaves the controls and KeyWidth5
                    ' unchanged.
                    ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                Else
                    If intChr > 0 And intChr < 16 Then
                        lngWid = (intChr - 1) * 14 + 20
                    Else
                        SettxbWidth(intChr, lngWid)
                    End If
                    txb_KeyItem5.Width = lngWid
                    cbx_KeyItem5.Width = lngWid + 14    '４．　2017/01/27  Topic Id = 287
                    KeyWidth5 = txb_chr5.Text
                    txb_KeyItem5.BringToFront()
                End If
            End If
        Catch ex As Exception
            '   ２．　2018/01/22
            ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
        End Try
    End Sub
    ''' <summary>
    ''' Item 6 length handler; it gets the same results as the others with a flatter If structure.
    ''' </summary>
    Private Sub txb_chr6_TextChanged(sender As Object, e As EventArgs) Handles txb_chr6.TextChanged
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        ' ---------Add 2018/05/11
        If txb_chr6.Text = "" Then
            txb_KeyItem6.Width = 146
            cbx_KeyItem6.Width = 146
            Exit Sub
        End If
        Dim intChr As Integer
        Dim lngWid As Integer
        '   ２．　2018/01/22
        Try
            intChr = Integer.Parse(txb_chr6.Text)
            '   2017/01/22
            If (intChr <= 0) Then
                ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                Exit Sub
            Else
                If (intChr > 24) Then
                    ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                    ' Here the over-24 test is its own If with an Exit Sub, not an Else, so the
                    ' width code below runs only for 1 to 24, as in the other items.
                    Exit Sub
                End If
                If intChr > 0 And intChr < 16 Then
                    lngWid = (intChr - 1) * 14 + 20
                Else
                    SettxbWidth(intChr, lngWid)
                End If
                txb_KeyItem6.Width = lngWid
                cbx_KeyItem6.Width = lngWid + 14     '４．　2017/01/27  Topic Id = 287
                KeyWidth6 = txb_chr6.Text
                txb_KeyItem6.BringToFront()
            End If
        Catch ex As Exception
            '   ２．　2018/01/22
            ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
        End Try
    End Sub

    ''' <summary>
    ''' Item 7 length handler. A count of 24 falls into SettxbWidth's Case Else and gets 272, the
    ''' same as 20.
    ''' </summary>
    Private Sub txb_chr7_TextChanged(sender As Object, e As EventArgs) Handles txb_chr7.TextChanged
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        ' ---------Add 2018/05/11
        If txb_chr7.Text = "" Then
            txb_KeyItem7.Width = 146
            cbx_KeyItem7.Width = 146
            Exit Sub
        End If
        Dim intChr As Integer
        Dim lngWid As Integer
        '   ２．　2018/01/22
        Try
            intChr = Integer.Parse(txb_chr7.Text)
            '   2017/01/22
            If (intChr <= 0) Then
                ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                Exit Sub
            Else
                If (intChr > 24) Then
                    ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                    Exit Sub
                Else
                    If intChr > 0 And intChr < 16 Then
                        lngWid = (intChr - 1) * 14 + 20
                    Else
                        SettxbWidth(intChr, lngWid)
                    End If
                    txb_KeyItem7.Width = lngWid
                    cbx_KeyItem7.Width = lngWid + 14     '４．　2017/01/27  Topic Id = 287
                    KeyWidth7 = txb_chr7.Text
                    txb_KeyItem7.BringToFront()
                End If
            End If
        Catch ex As Exception
            '   ２．　2018/01/22
            ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
        End Try
    End Sub

    ''' <summary>
    ''' Item 8 length handler, writing to KeyWidth8.
    ''' </summary>
    Private Sub txb_chr8_TextChanged(sender As Object, e As EventArgs) Handles txb_chr8.TextChanged
        InfoMsg1.Text = ""
        ErrMsg1.Text = ""
        ' ---------Add 2018/05/11
        If txb_chr8.Text = "" Then
            txb_KeyItem8.Width = 146
            ' Cbx_KeyItem8 and cbx_KeyItem8 are the same control, because Visual Basic names are
            ' not case-sensitive.
            Cbx_KeyItem8.Width = 146
            Exit Sub
        End If
        Dim intChr As Integer
        Dim lngWid As Integer
        '   ２．　2018/01/22
        Try
            intChr = Integer.Parse(txb_chr8.Text)
            '   2017/01/22
            If (intChr <= 0) Then
                ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                Exit Sub
            Else
                If (intChr > 24) Then
                    ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
                    Exit Sub
                Else
                    If intChr > 0 And intChr < 16 Then
                        lngWid = (intChr - 1) * 14 + 20
                    Else
                        SettxbWidth(intChr, lngWid)
                    End If
                    txb_KeyItem8.Width = lngWid
                    '４．　2017/01/27
                    Cbx_KeyItem8.Width = lngWid + 14     '４．　2017/01/27  Topic Id = 287
                    KeyWidth8 = txb_chr8.Text
                    txb_KeyItem8.BringToFront()
                End If
            End If
        Catch ex As Exception
            '   ２．　2018/01/22
            ErrMsg1.Text = "文字数は半角で1～24の値を入力してください"
        End Try
    End Sub

    ''' <summary>
    ''' Width table for counts the length handlers' formula does not cover. Both parameters are
    ''' Object, so the Select Case compares late-bound. The caller's Integer passed ByRef is copied
    ''' into txbWidth and copied back when the call returns.
    ''' </summary>
    Sub SettxbWidth(txblength As Object, ByRef txbWidth As Object)
        ' From 16 to 20 each count adds 14 pixels, one step behind the handlers' formula: 16 gives
        ' (16-2)*14+20 = 216, which repeats the width for 15. The callers in this file pass only
        ' 16 to 24.
        Select Case txblength
            Case 0
                ' 0 matches the 146-pixel default the handlers set for an empty box; the callers
                ' in this file never pass 0.
                txbWidth = 146
            Case 16
                txbWidth = 216
            Case 17
                txbWidth = 230
            Case 18
                txbWidth = 244
            Case 19
                txbWidth = 258
            Case Else '20
                ' Every other value, including 21 to 24 from the callers, gets 272, so counts
                ' above 20 do not widen the box further.
                txbWidth = 272
        End Select
    End Sub
#End Region
#Region "検索項目及び抽出対象の設定条件"
    '２．　2018/01/22      検索項目
    Private Sub rbt_chk1_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_cbx1.CheckedChanged
        ' Combo-box input for item 1: the item combo, its list box and the key combo are shown and
        ' usable, while the key text box, date picker and txb_Item1S are hidden. The length box
        ' stays enabled because its count also sizes cbx_KeyItem1. Clearing ErrMsg1 drops any
        ' error left by a length check.
        ErrMsg1.Text = ""
        cbx_Item1.Enabled = True    '--- Add 2018/05/11
        txb_chr1.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem1.Visible = True
        txb_KeyItem1.Visible = False
        dtp_KeyItem1.Visible = False    '2017/01/13 dtpから"1"
        txb_Item1S.Visible = False
        cbx_Item1.Focus()                    '２．　2018/01/22
        lbx_Item1.Visible = True
    End Sub

    '２．　2018/01/22
    Private Sub chk_txbC1_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbC1.CheckedChanged
        ' Left-aligned text entry for item 1: only the key text box is shown and the item combo is
        ' disabled. The length box stays editable because its count sets this text box's width.
        ErrMsg1.Text = ""
        cbx_Item1.Enabled = False   '--- Add 2018/05/11
        txb_chr1.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem1.Visible = False
        txb_KeyItem1.Visible = True
        txb_KeyItem1.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem1.Visible = False
        txb_Item1S.Visible = False
        lbx_Item1.Visible = False
    End Sub

    '４．　2017/08/26
    Private Sub chk_txbN1_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbN1.CheckedChanged
        ' Differs from the left-aligned handler only in TextAlign, so the key text box is
        ' right-aligned.
        ErrMsg1.Text = ""
        cbx_Item1.Enabled = False   '--- Add 2018/05/11
        txb_chr1.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem1.Visible = False
        txb_KeyItem1.Visible = True
        txb_KeyItem1.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem1.Visible = False
        txb_Item1S.Visible = False
        lbx_Item1.Visible = False
    End Sub

    ''' <summary>
    ''' Date entry for item 1: both the item combo and the length box are disabled, since the length
    ''' handlers never resize the date picker. The picker and txb_Item1S are shown.
    ''' </summary>
    Private Sub chk_Date1_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_Date1.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item1.Enabled = False   '--- Add 2018/05/11
        txb_chr1.Enabled = False     '--- Add 2018/05/11
        cbx_KeyItem1.Visible = False
        txb_KeyItem1.Visible = False
        txb_Item1S.Visible = True
        dtp_KeyItem1.Visible = True
        lbx_Item1.Visible = False
    End Sub

    '２．　2018/01/22
    Private Sub rbt_chk2_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_cbx2.CheckedChanged
        ' Item 2 combo-box handler. Like every type handler it ignores Checked, so the final
        ' visibility comes from whichever item 2 type handler runs last.
        ErrMsg1.Text = ""
        cbx_Item2.Enabled = True    '--- Add 2018/05/11
        txb_chr2.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem2.Visible = True
        txb_KeyItem2.Visible = False
        dtp_KeyItem2.Visible = False
        txb_Item2S.Visible = False
        cbx_Item2.Focus()               '２．　2018/01/22
        lbx_Item2.Visible = True
    End Sub

    ''' <summary>
    ''' Item 2 left-aligned text entry.
    ''' </summary>
    Private Sub chk_txbC2_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbC2.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item2.Enabled = False   '--- Add 2018/05/11
        txb_chr2.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem2.Visible = False
        txb_KeyItem2.Visible = True
        txb_KeyItem2.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem2.Visible = False
        txb_Item2S.Visible = False
        lbx_Item2.Visible = False
    End Sub

    ''' <summary>
    ''' Item 2 right-aligned text entry.
    ''' </summary>
    Private Sub chk_txbN2_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbN2.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item2.Enabled = False   '--- Add 2018/05/11
        txb_chr2.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem2.Visible = False
        txb_KeyItem2.Visible = True
        txb_KeyItem2.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem2.Visible = False
        txb_Item2S.Visible = False
        lbx_Item2.Visible = False
    End Sub

    ''' <summary>
    ''' Item 2 date entry; this is the only handler here that shows txb_Item2S again after
    ''' rbt_dspoff2_CheckedChanged hides it.
    ''' </summary>
    Private Sub chk_Date2_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_Date2.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item2.Enabled = False   '--- Add 2018/05/11
        txb_chr2.Enabled = False     '--- Add 2018/05/11
        cbx_KeyItem2.Visible = False
        txb_KeyItem2.Visible = False
        txb_Item2S.Visible = True
        dtp_KeyItem2.Visible = True
        lbx_Item2.Visible = False
    End Sub

    '２．　2018/01/22
    Private Sub rbt_chk3_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_cbx3.CheckedChanged
        ' Item 3 combo-box handler; it moves focus to cbx_Item3, which the text and date handlers
        ' never do.
        ErrMsg1.Text = ""
        cbx_Item3.Enabled = True   '--- Add 2018/05/11
        txb_chr3.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem3.Visible = True
        txb_KeyItem3.Visible = False
        dtp_KeyItem3.Visible = False
        txb_Item3S.Visible = False
        cbx_Item3.Focus()               '２．　2018/01/22
        lbx_Item3.Visible = True
    End Sub
    '２．　2018/01/22
    Private Sub chk_txbC3_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbC3.CheckedChanged
        ' Item 3 left-aligned text entry.
        ErrMsg1.Text = ""
        cbx_Item3.Enabled = False   '--- Add 2018/05/11
        txb_chr3.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem3.Visible = False
        txb_KeyItem3.Visible = True
        txb_KeyItem3.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem3.Visible = False
        txb_Item3S.Visible = False
        lbx_Item3.Visible = False
    End Sub
    ''' <summary>
    ''' Item 3 right-aligned text entry.
    ''' </summary>
    Private Sub chk_txbN3_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbN3.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item3.Enabled = False   '--- Add 2018/05/11
        txb_chr3.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem3.Visible = False
        txb_KeyItem3.Visible = True
        txb_KeyItem3.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem3.Visible = False
        txb_Item3S.Visible = False
        lbx_Item3.Visible = False
    End Sub

    ''' <summary>
    ''' Item 3 date entry. The length box is disabled here, but rbt_dspon3 enables it again whatever
    ''' type is selected.
    ''' </summary>
    Private Sub chk_Date3_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_Date3.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item3.Enabled = False   '--- Add 2018/05/11
        txb_chr3.Enabled = False     '--- Add 2018/05/11
        cbx_KeyItem3.Visible = False
        txb_KeyItem3.Visible = False
        txb_Item3S.Visible = True
        dtp_KeyItem3.Visible = True
        lbx_Item3.Visible = False
    End Sub
    '２．　2018/01/22
    Private Sub rbt_chk4_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_cbx4.CheckedChanged
        ' Item 4 combo-box handler.
        ErrMsg1.Text = ""
        cbx_Item4.Enabled = True   '--- Add 2018/05/11
        txb_chr4.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem4.Visible = True
        txb_KeyItem4.Visible = False
        dtp_KeyItem4.Visible = False
        txb_Item4S.Visible = False
        cbx_Item4.Focus()               '２．　2018/01/22
        lbx_Item4.Visible = True
    End Sub

    ''' <summary>
    ''' Item 4 left-aligned text entry.
    ''' </summary>
    Private Sub chk_txbC4_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbC4.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item4.Enabled = False   '--- Add 2018/05/11
        txb_chr4.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem4.Visible = False
        txb_KeyItem4.Visible = True
        txb_KeyItem4.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem4.Visible = False
        txb_Item4S.Visible = False
        lbx_Item4.Visible = False
    End Sub

    ''' <summary>
    ''' Item 4 right-aligned text entry.
    ''' </summary>
    Private Sub chk_txbN4_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbN4.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item4.Enabled = False   '--- Add 2018/05/11
        txb_chr4.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem4.Visible = False
        txb_KeyItem4.Visible = True
        txb_KeyItem4.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem4.Visible = False
        txb_Item4S.Visible = False
        lbx_Item4.Visible = False
    End Sub

    ''' <summary>
    ''' Item 4 date entry; txb_Item4S is shown next to the date picker.
    ''' </summary>
    Private Sub chk_Date4_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_Date4.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item4.Enabled = False   '--- Add 2018/05/11
        txb_chr4.Enabled = False     '--- Add 2018/05/11
        cbx_KeyItem4.Visible = False
        txb_KeyItem4.Visible = False
        txb_Item4S.Visible = True
        dtp_KeyItem4.Visible = True
        lbx_Item4.Visible = False
    End Sub

    '２．　2018/01/22
    Private Sub rbt_chk5_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_cbx5.CheckedChanged
        ' Item 5 combo-box handler.
        ErrMsg1.Text = ""
        cbx_Item5.Enabled = True   '--- Add 2018/05/11
        txb_chr5.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem5.Visible = True
        txb_KeyItem5.Visible = False
        dtp_KeyItem5.Visible = False
        txb_Item5S.Visible = False
        cbx_Item5.Focus()               '２．　2018/01/22
        lbx_Item5.Visible = True
    End Sub
    '２．　2018/01/22
    Private Sub chk_txbC5_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbC5.CheckedChanged
        ' Item 5 left-aligned text entry; the alignment is set each time because the right-aligned
        ' handler changes the same text box.
        ErrMsg1.Text = ""
        cbx_Item5.Enabled = False   '--- Add 2018/05/11
        txb_chr5.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem5.Visible = False
        txb_KeyItem5.Visible = True
        '   2017/01/23  Set Alignment
        txb_KeyItem5.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem5.Visible = False
        txb_Item5S.Visible = False
        lbx_Item5.Visible = False
    End Sub

    ''' <summary>
    ''' Item 5 right-aligned text entry.
    ''' </summary>
    Private Sub chk_txbN5_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbN5.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item5.Enabled = False   '--- Add 2018/05/11
        txb_chr5.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem5.Visible = False
        txb_KeyItem5.Visible = True
        '   2017/01/23  Set Alignment
        txb_KeyItem5.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem5.Visible = False
        txb_Item5S.Visible = False
        lbx_Item5.Visible = False
    End Sub

    ''' <summary>
    ''' Item 5 date entry.
    ''' </summary>
    Private Sub chk_Date5_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_Date5.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item5.Enabled = False   '--- Add 2018/05/11
        txb_chr5.Enabled = False     '--- Add 2018/05/11
        cbx_KeyItem5.Visible = False
        txb_KeyItem5.Visible = False
        txb_Item5S.Visible = True
        dtp_KeyItem5.Visible = True
        lbx_Item5.Visible = False
    End Sub

    '２．　2018/01/22
    Private Sub rbt_chk6_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_cbx6.CheckedChanged
        ' Item 6 combo-box handler.
        ErrMsg1.Text = ""
        cbx_Item6.Enabled = True   '--- Add 2018/05/11
        txb_chr6.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem6.Visible = True
        txb_KeyItem6.Visible = False
        dtp_KeyItem6.Visible = False
        txb_Item6S.Visible = False
        cbx_Item6.Focus()               '２．　2018/01/22
        lbx_Item6.Visible = True
    End Sub
    '２．　2018/01/22
    Private Sub chk_txbC6_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbC6.CheckedChanged
        ' Item 6 left-aligned text entry.
        ErrMsg1.Text = ""
        cbx_Item6.Enabled = False   '--- Add 2018/05/11
        txb_chr6.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem6.Visible = False
        txb_KeyItem6.Visible = True
        '   2017/01/23   Set Alignment
        txb_KeyItem6.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem6.Visible = False
        txb_Item6S.Visible = False
        lbx_Item6.Visible = False
    End Sub

    ''' <summary>
    ''' Item 6 right-aligned text entry.
    ''' </summary>
    Private Sub chk_txbN6_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbN6.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item6.Enabled = False   '--- Add 2018/05/11
        txb_chr6.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem6.Visible = False
        txb_KeyItem6.Visible = True
        '   2017/01/23   Set Alignment
        txb_KeyItem6.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem6.Visible = False
        txb_Item6S.Visible = False
        lbx_Item6.Visible = False
    End Sub

    ''' <summary>
    ''' Item 6 date entry; this is the only place that shows txb_Item6S again.
    ''' </summary>
    Private Sub chk_Date6_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_Date6.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item6.Enabled = False   '--- Add 2018/05/11
        txb_chr6.Enabled = False     '--- Add 2018/05/11
        cbx_KeyItem6.Visible = False
        txb_KeyItem6.Visible = False
        txb_Item6S.Visible = True
        dtp_KeyItem6.Visible = True
        lbx_Item6.Visible = False
    End Sub

    '２．　2018/01/22
    Private Sub rbt_chk7_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_cbx7.CheckedChanged
        ' Item 7 combo-box handler.
        ErrMsg1.Text = ""
        cbx_Item7.Enabled = True   '--- Add 2018/05/11
        txb_chr7.Enabled = True     '--- Add 2018/05/11
        cbx_KeyItem7.Visible = True
        txb_KeyItem7.Visible = False
        dtp_KeyItem7.Visible = False
        txb_Item7S.Visible = False
        cbx_Item7.Focus()               '２．　2018/01/22
        lbx_Item7.Visible = True
    End Sub
    '２．　2018/01/22
    Private Sub chk_txbC7_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbC7.CheckedChanged
        ' Item 7 left-aligned text entry.
        ErrMsg1.Text = ""
        cbx_Item7.Enabled = False            '--- Add 2018/05/11
        txb_chr7.Enabled = True             '--- Add 2018/05/11
        cbx_KeyItem7.Visible = False
        txb_KeyItem7.Visible = True
        '   2017/01/23  Set Alignment
        txb_KeyItem7.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem7.Visible = False
        txb_Item7S.Visible = False
        lbx_Item7.Visible = False
    End Sub

    ''' <summary>
    ''' Item 7 right-aligned text entry.
    ''' </summary>
    Private Sub chk_txbN7_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbN7.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item7.Enabled = False            '--- Add 2018/05/11
        txb_chr7.Enabled = True             '--- Add 2018/05/11
        cbx_KeyItem7.Visible = False
        txb_KeyItem7.Visible = True
        '   2017/01/23  Set Alignment
        txb_KeyItem7.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem7.Visible = False
        txb_Item7S.Visible = False
        lbx_Item7.Visible = False
    End Sub

    ''' <summary>
    ''' Item 7 date entry, disabling both cbx_Item7 and txb_chr7.
    ''' </summary>
    Private Sub chk_Date7_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_Date7.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item7.Enabled = False        '--- Add 2018/05/11
        txb_chr7.Enabled = False             '--- Add 2018/05/11
        cbx_KeyItem7.Visible = False
        txb_KeyItem7.Visible = False
        txb_Item7S.Visible = True
        dtp_KeyItem7.Visible = True
        lbx_Item7.Visible = False
    End Sub

    '２．　2018/01/22
    Private Sub rbt_chk8_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_cbx8.CheckedChanged
        ' Item 8 combo-box handler; Cbx_KeyItem8 is the same control that txb_chr8_TextChanged
        ' resizes.
        ErrMsg1.Text = ""
        cbx_Item8.Enabled = True       '--- Add 2018/05/11
        txb_chr8.Enabled = True          '--- Add 2018/05/11
        Cbx_KeyItem8.Visible = True
        txb_KeyItem8.Visible = False
        dtp_KeyItem8.Visible = False
        txb_Item8S.Visible = False
        cbx_Item8.Focus()                   '２．　2018/01/22
        lbx_Item8.Visible = True
    End Sub
    '２．　2018/01/22
    Private Sub chk_txbC8_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbC8.CheckedChanged
        ' Item 8 left-aligned text entry.
        ErrMsg1.Text = ""
        cbx_Item8.Enabled = False           '--- Add 2018/05/11
        txb_chr8.Enabled = True             '--- Add 2018/05/11
        Cbx_KeyItem8.Visible = False
        txb_KeyItem8.Visible = True
        '   2017/01/23  Set Alignment
        txb_KeyItem8.TextAlign = HorizontalAlignment.Left
        dtp_KeyItem8.Visible = False
        txb_Item8S.Visible = False
        lbx_Item8.Visible = False
    End Sub

    ''' <summary>
    ''' Item 8 right-aligned text entry; it leaves dtp_KeyItem8 hidden like the other text handlers.
    ''' </summary>
    Private Sub chk_txbN8_CheckedChanged(sender As Object, e As EventArgs) Handles rbt_txbN8.CheckedChanged
        ErrMsg1.Text = ""
        cbx_Item8.Enabled = False           '--- Add 2018/05/11
        txb_chr8.Enabled = True         '--- Add 2018/05/11
        Cbx_KeyItem8.Visible = False
        txb_KeyItem8.Visible = True
        '   2017/01/23  Set Alignment
        txb_KeyItem8.TextAlign = HorizontalAlignment.Right
        dtp_KeyItem8.Visible = False
        txb_Item8S.Visible = False
        lbx_Item8.Visible = False
    End Sub
#End Region
End Class
