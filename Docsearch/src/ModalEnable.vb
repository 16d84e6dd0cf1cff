''' <summary>
''' Mono では ShowDialog で開いたフォームを Me.Dispose() で閉じると、他のフォームが使用不可のまま残る。
''' 表示中のモーダルフォームが破棄された時に、その下の最前面のモーダルフォーム（無ければすべてのフォーム）を使用可に戻す。
''' </summary>
Friend Module ModalEnable
    ''' <summary>
    ''' Forms that already have Enable_Forms attached. Add returns False for a form already present,
    ''' so later idle passes never attach it twice.
    ''' </summary>
    Private ReadOnly Hooked As New HashSet(Of Form)

    Friend Sub Register()
        ' Removing first keeps a repeated Register from adding a second Idle handler.
        RemoveHandler Application.Idle, AddressOf Hook_Modal
        AddHandler Application.Idle, AddressOf Hook_Modal
    End Sub

    Private Sub Hook_Modal(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f.Modal AndAlso Hooked.Add(f) Then AddHandler f.Disposed, AddressOf Enable_Forms
        Next
    End Sub

    Private Sub Enable_Forms(sender As Object, e As EventArgs)
        Hooked.Remove(sender)
        Dim TopForm As Form = Nothing
        For Each f As Form In Application.OpenForms
            ' Leaves TopForm as the last other visible modal form in OpenForms order.
            If f IsNot sender AndAlso f.Visible AndAlso f.Modal Then TopForm = f
        Next
        For Each f As Form In Application.OpenForms
            ' Only disabled forms are touched: just TopForm when one exists, otherwise every
            ' disabled form.
            If f IsNot sender AndAlso Not f.Enabled AndAlso (TopForm Is Nothing OrElse f Is TopForm) Then f.Enabled = True
        Next
    End Sub
End Module
