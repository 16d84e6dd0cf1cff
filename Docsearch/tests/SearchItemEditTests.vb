Imports Docsearch.My

Public Class SearchItemEditTests
    ''' <summary>Enter as the message loop delivers it: the form's dialog-key step, then the control.</summary>
    Private Sub PressEnter(f As Form, c As Control)
        ' The control must be active so that the form's preprocessing treats the key as aimed at
        ' it.
        f.ActiveControl = c
        ' WndProc is protected on Control, so reflection is the only way the test can feed
        ' messages straight to the control.
        Dim wndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' The order is key-down, character, then key-up. Only the key-down message is offered to
        ' the form first.
        For Each msg In {&H100, &H102, &H101}
            Dim m = Message.Create(c.Handle, msg, New IntPtr(If(msg = &H102, 13, Keys.Enter)), IntPtr.Zero)
            ' If the form consumes the key-down as a dialog key, the control never receives the
            ' character or key-up messages, just as with real typing.
            If msg = &H100 AndAlso f.PreProcessControlMessage(m) = PreProcessControlState.MessageProcessed Then Exit For
            wndProc.Invoke(c, New Object() {m})
        Next
    End Sub

    ''' <summary>
    ''' Types the kind into the document-kind combo and commits it with Enter, the way the test
    ''' expects a new kind to be entered.
    ''' </summary>
    Private Sub AddKind(f As Frm_SearchItemEdit, kind As String)
        f.cbx_DocKind.Text = kind
        PressEnter(f, f.cbx_DocKind)
    End Sub

    <Fact>
    Public Sub KindSavedWithListTextAndDateItemsIsReadBackReopenedAndDeleted()
        NewInstalledHome()
        Dim main = MyProject.Forms.Frm_main
        main.Show()
        Dim saved As String = Nothing
        WhenShown(Of Frm_SearchItemEdit)(
            Sub(f)
                AddKind(f, "見積書")
                f.rbt_dspon1.Checked = True : f.txb_ItemName1.Text = "品名" : PressEnter(f, f.txb_ItemName1)
                ' rbt_cbx1 makes item 1 a list item. That gives "L" and length 10 in its
                ' definition row, "KeyItem1,1,品名,L,10,0,0".
                f.txb_chr1.Text = "10" : f.rbt_cbx1.Checked = True
                For Each choice In {"A商品", "B商品"}
                    f.cbx_Item1.Text = choice : PressEnter(f, f.cbx_Item1)
                Next
                f.rbt_dspon2.Checked = True : f.txb_ItemName2.Text = "備考" : PressEnter(f, f.txb_ItemName2)
                f.txb_chr2.Text = "20"
                f.rbt_dspon3.Checked = True : f.txb_ItemName3.Text = "日付" : PressEnter(f, f.txb_ItemName3)
                ' A date item is stored as "D" with an empty length field, as the third expected
                ' row shows.
                f.rbt_Date3.Checked = True
                CallPrivate(f, "btn_Set2_m_Click")
                ' The confirmation label is read while the dialog is still open. It is asserted
                ' only after the blocking call returns.
                saved = f.SavedMsg2.Text
                MsgAnswer = DialogResult.Yes
                ' MsgAnswer is set to Yes first, so any message box the return raises is answered
                ' Yes. The click is queued with BeginInvoke so the handler and its tick finish
                ' before the dialog closes.
                f.BeginInvoke(Sub() CallPrivate(f, "btn_Rtn_m_Click"))
            End Sub)
        CallPrivate(main, "Pic_SysCtl_m_Click")
        Assert.Equal("設定内容を項目定義ファイルに保存しました。", saved)
        Assert.True(main.Enabled)

        ' 登録画面と同じ読み方（Shift_JIS の行）で読み返す
        Dim kindDir = Dir("env") & "\見積書"
        Assert.Equal({"見積書"}, File.ReadAllLines(Dir("env") & "\文書の種類.csv", SJis))
        Assert.Equal({"KeyItem1,1,品名,L,10,0,0", "KeyItem2,1,備考,T,20,0,0", "KeyItem3,1,日付,D,,0,0"},
                     File.ReadAllLines(kindDir & "\項目定義_見積書.csv", SJis).Take(3))
        ' The choices of list item 1 are kept in a file of their own, one per line, in the order
        ' they were entered.
        Assert.Equal({"A商品", "B商品"}, File.ReadAllLines(kindDir & "\項目名１_見積書.csv", SJis))

        Dim again = MyProject.Forms.Frm_SearchItemEdit
        again.Show()
        ' Selecting the saved kind is what loads its definition into the controls checked below.
        again.cbx_DocKind.SelectedIndex = 0
        Assert.Equal("品名", again.txb_ItemName1.Text)
        Assert.Equal({"A商品", "B商品"}, again.lbx_Item1.Items.Cast(Of String))
        Assert.True(again.rbt_Date3.Checked)
        ' Delete は確認に「いいえ」と答えると何も消さない
        MsgAnswer = DialogResult.No
        ' The Delete-key handler is called directly with a Delete KeyEventArgs. The first call is
        ' answered No and must leave the kind folder in place.
        CallPrivate(again, "cbx_DocKind_KeyDown", again.cbx_DocKind, New KeyEventArgs(Keys.Delete))
        Assert.True(Directory.Exists(kindDir))
        MsgAnswer = DialogResult.Yes
        CallPrivate(again, "cbx_DocKind_KeyDown", again.cbx_DocKind, New KeyEventArgs(Keys.Delete))
        Assert.False(Directory.Exists(kindDir))
        Assert.Empty(again.cbx_DocKind.Items)
        again.Dispose()
        main.Dispose()
    End Sub

    <Fact>
    Public Sub SaveWithAShownItemWithoutNameIsRefused()
        NewInstalledHome()
        Dim f = MyProject.Forms.Frm_SearchItemEdit
        f.Show()
        AddKind(f, "請求書")
        f.rbt_dspon1.Checked = True
        CallPrivate(f, "btn_Set2_m_Click")
        Assert.Equal("項目名１が指定されていません", f.ErrMsg1.Text)
        Assert.False(Directory.Exists(Dir("env") & "\請求書"))
        f.Dispose()
    End Sub
End Class
