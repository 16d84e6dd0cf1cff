''' <summary>
''' Mono の DateTimePicker はカレンダーで日付を選んでも CloseUp を発生させない（ValueChanged だけ）。
''' Mono のときだけ、DropDown の後の ValueChanged で CloseUp を発生させ、選んだ日付を各画面の CloseUp 処理に渡す。
''' </summary>
Friend Module MonoDatePicker
    Private ReadOnly Hooked As New HashSet(Of Form)
    Private ReadOnly Dropped As New HashSet(Of DateTimePicker)

    Friend Sub Register()
        ' Type.GetType finds Mono.Runtime only when running on Mono, so elsewhere no Idle handler
        ' is added.
        If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        RemoveHandler Application.Idle, AddressOf Hook_Forms
        AddHandler Application.Idle, AddressOf Hook_Forms
    End Sub

    Private Sub Hook_Forms(sender As Object, e As EventArgs)
        '日付ピッカーはフォームの生成時にそろうので、フォームごとに一度だけつなぐ
        For Each f As Form In Application.OpenForms
            If Hooked.Add(f) Then
                ' Removing on Disposed keeps the set from holding dead forms. A new instance of
                ' the same form class is a different object and gets hooked again.
                AddHandler f.Disposed, Sub() Hooked.Remove(f)
                Hook_Pickers(f)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Recurses through every child control, so pickers inside panels or group boxes are found too.
    ''' </summary>
    Private Sub Hook_Pickers(parent As Control)
        For Each c As Control In parent.Controls
            Dim dtp As DateTimePicker = TryCast(c, DateTimePicker)
            If dtp IsNot Nothing Then
                ' Marks the picker as opened. Remove returns True only once, so only the first
                ' ValueChanged after a DropDown raises CloseUp.
                AddHandler dtp.DropDown, Sub() Dropped.Add(dtp)
                AddHandler dtp.ValueChanged, Sub()
                                                 If Dropped.Remove(dtp) Then
                                                     ' OnCloseUp is protected, so it is reached through
                                                     ' reflection. It runs after ValueChanged, so CloseUp
                                                     ' handlers see the newly chosen Value.
                                                     GetType(DateTimePicker).GetMethod("OnCloseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dtp, {EventArgs.Empty})
                                                 End If
                                             End Sub
            End If
            Hook_Pickers(c)
        Next
    End Sub
End Module
