' Handles the Enter key in the search form's date text boxes by converting the typed text to a
' Date and writing it back, so the box shows the value in the standard Date display format. It
' also builds parameter strings from grid rows and transfer data. Items 4 to 8 each have an S and
' an E box that convert the text directly. The document-registration date pair routes its text
' through Cnvert_Wareki first. Every handler swallows exceptions, so text that cannot be converted
' stays as typed and no message appears.
Imports tempSystemctl
Imports StfSystemcommon
Imports CynoLor.constant_definition
Partial Public Class Frm_DocSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds one public Text value, which starts as Nothing.
    ''' </summary>
    Public Class DocSearchDialog
        Public Text As String = Nothing
    End Class

#Region "日付入力した時に業務日付転換"
    ''' <summary>
    ''' Only Enter is acted on; other keys fall through the Select with no effect. Assigning the
    ''' String to a Date uses Visual Basic's implicit, culture-dependent conversion. Assigning the
    ''' Date back to Text then reformats it, so shortened input returns in the full display format.
    ''' Text that cannot be converted throws InvalidCastException, and the empty Catch discards it,
    ''' leaving the box unchanged.
    ''' </summary>
    Private Sub txb_Item4S_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_Item4S.KeyDown

        Try
            Select Case e.KeyCode

                Case Keys.Enter
                    If Not txb_Item4S.Text = "" Then
                        Dim NewDate As Date = txb_Item4S.Text
                        txb_Item4S.Text = NewDate
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Same Enter-key conversion as txb_Item4S_KeyDown, applied to item 4's E box.
    ''' </summary>
    Private Sub txb_Item4E_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_Item4E.KeyDown

        Try
            Select Case e.KeyCode

                Case Keys.Enter
                    If Not txb_Item4E.Text = "" Then
                        Dim NewDate As Date = txb_Item4E.Text
                        txb_Item4E.Text = NewDate
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as the item 4 handlers, for item 5's S box. Items 5E through 8E below repeat
    ''' it, each for its own box.
    ''' </summary>
    Private Sub txb_Item5S_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_Item5S.KeyDown

        Try
            Select Case e.KeyCode

                Case Keys.Enter
                    If Not txb_Item5S.Text = "" Then
                        Dim NewDate As Date = txb_Item5S.Text
                        txb_Item5S.Text = NewDate
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txb_Item5E_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_Item5E.KeyDown

        Try
            Select Case e.KeyCode

                Case Keys.Enter
                    If Not txb_Item5E.Text = "" Then
                        Dim NewDate As Date = txb_Item5E.Text
                        txb_Item5E.Text = NewDate
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txb_Item6S_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_Item6S.KeyDown

        Try
            Select Case e.KeyCode

                Case Keys.Enter
                    If Not txb_Item6S.Text = "" Then
                        Dim NewDate As Date = txb_Item6S.Text
                        txb_Item6S.Text = NewDate
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txb_Item6E_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_Item6E.KeyDown

        Try
            Select Case e.KeyCode

                Case Keys.Enter
                    If Not txb_Item6E.Text = "" Then
                        Dim NewDate As Date = txb_Item6E.Text
                        txb_Item6E.Text = NewDate
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txb_Item7S_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_Item7S.KeyDown

        Try
            Select Case e.KeyCode

                Case Keys.Enter
                    If Not txb_Item7S.Text = "" Then
                        Dim NewDate As Date = txb_Item7S.Text
                        txb_Item7S.Text = NewDate
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txb_Item7E_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_Item7E.KeyDown

        Try
            Select Case e.KeyCode

                Case Keys.Enter
                    If Not txb_Item7E.Text = "" Then
                        Dim NewDate As Date = txb_Item7E.Text
                        txb_Item7E.Text = NewDate
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txb_Item8S_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_Item8S.KeyDown

        Try
            Select Case e.KeyCode

                Case Keys.Enter
                    If Not txb_Item8S.Text = "" Then
                        Dim NewDate As Date = txb_Item8S.Text
                        txb_Item8S.Text = NewDate
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txb_Item8E_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_Item8E.KeyDown

        Try
            Select Case e.KeyCode

                Case Keys.Enter
                    If Not txb_Item8E.Text = "" Then
                        Dim NewDate As Date = txb_Item8E.Text
                        txb_Item8E.Text = NewDate
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Passes the text through Cnvert_Wareki instead of converting directly. NewDate is a Date
    ''' handed to an Object ByRef parameter, so Visual Basic converts the returned Object back to
    ''' Date after the call. That means the string conversion, and any InvalidCastException, happen
    ''' here inside this Try.
    ''' </summary>
    Private Sub txb_DocRegDateS_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_DocRegDateS.KeyDown

        Try
            Select Case e.KeyCode

                Case Keys.Enter
                    If Not txb_DocRegDateS.Text = "" Then
                        Dim NewDate As Date
                        Cnvert_Wareki(txb_DocRegDateS.Text, NewDate)
                        txb_DocRegDateS.Text = NewDate
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txb_DocRegDateE_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txb_DocRegDateE.KeyDown

        Try
            Select Case e.KeyCode

                Case Keys.Enter
                    If Not txb_DocRegDateE.Text = "" Then
                        Dim NewDate As Date
                        Cnvert_Wareki(txb_DocRegDateE.Text, NewDate)
                        txb_DocRegDateE.Text = NewDate
                    End If
            End Select
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Copies the input to the output unchanged, so any conversion happens only when the caller's
    ''' ByRef variable takes the value back. A failure in that copy-back occurs after this method
    ''' returns, so this Try does not see it.
    ''' </summary>
    Public Sub Cnvert_Wareki(ByVal WarekiDate As Object, ByRef SeirekiDate As Object)

        Try
            SeirekiDate = WarekiDate

        Catch ex As Exception

        End Try

    End Sub
#End Region

    Private Sub btn_DocOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DocOpen.Click
        ' The click does nothing except run Exec_DocOpen.
        Call Exec_DocOpen()

    End Sub

    ''' <summary>
    ''' Joins the values of columns 0 through 13 of row Rowix with commas, giving 14 fields and 13
    ''' separators. For example, cells holding A, B, ..., N produce "A,B,...,N". If Rowix or a
    ''' column index is outside the grid, the lookup throws and the exception is swallowed, so
    ''' OpeParam1 keeps the empty string set first.
    ''' </summary>
    Public Sub Edit_OpeParam1(ByVal Rowix As Integer, ByRef OpeParam1 As String)
        OpeParam1 = ""
        Try
            Dim TmpString As String = DataGridView1.Item(0, Rowix).Value & "," & DataGridView1.Item(1, Rowix).Value & "," & DataGridView1.Item(2, Rowix).Value & "," & DataGridView1.Item(3, Rowix).Value & "," & DataGridView1.Item(4, Rowix).Value & "," & DataGridView1.Item(5, Rowix).Value & "," & DataGridView1.Item(6, Rowix).Value & "," & DataGridView1.Item(7, Rowix).Value & "," & DataGridView1.Item(8, Rowix).Value & "," & DataGridView1.Item(9, Rowix).Value & "," & DataGridView1.Item(10, Rowix).Value & "," & DataGridView1.Item(11, Rowix).Value & "," & DataGridView1.Item(12, Rowix).Value & "," & DataGridView1.Item(13, Rowix).Value


            OpeParam1 = If(TmpString, "")
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Both parameters are untyped Object. Under the loose comparison, a TranData of Nothing also
    ''' equals "" and leaves the result empty. Otherwise, concatenating with empty strings turns
    ''' TranData into its String form, so the number 42 comes back as "42".
    ''' </summary>
    Public Sub Edit_OpeParam2(ByVal TranData, ByRef OpeParam2)

        OpeParam2 = ""

        If TranData <> "" Then
            OpeParam2 = "" & TranData & ""
        End If

    End Sub
End Class
