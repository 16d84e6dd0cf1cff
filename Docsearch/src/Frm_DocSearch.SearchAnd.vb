' Narrows the form's shared Selectedlist of comma-separated rows so that only rows matching every
' filled search key survive, which gives AND semantics. Keys 1 to 8 are checked in order. Key N
' always tests split field N+4, so key 1 tests field 5 and key 8 tests field 12. Each key either
' compares a date-type value (exact match or inclusive range) or does a substring test, and then
' replaces Selectedlist with the survivors. The next key therefore only sees what the earlier keys
' kept. Any exception is reported in a message box and signalled to the caller through Continuflag
' set to "NG".
Partial Public Class Frm_DocSearch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. It reads the KeyTypeN, KeyItemN, KeyItemNS and
    ''' KeyItemNE fields and both reads and overwrites Selectedlist, so those fields must be filled
    ''' before the call.
    ''' </summary>
    Public Sub Search_KeyWord_AND()

        '全てブランクではない場合
        If KeyItem1 & KeyItem2 & KeyItem3 & KeyItem4 & KeyItem5 & KeyItem6 & KeyItem7 & KeyItem8 & KeyItem1S & KeyItem2S & KeyItem3S & KeyItem4S & KeyItem5S & KeyItem6S & KeyItem7S & KeyItem8S & KeyItem1E & KeyItem2E & KeyItem3E & KeyItem4E & KeyItem5E & KeyItem6E & KeyItem7E & KeyItem8E <> "" Then
            Try


                ' Holds the fields of the row being tested. It is reassigned on every iteration by
                ' Split.
                Dim TmpString() As String
                ' Receives the survivors of one key's pass. It is created fresh before each pass
                ' so that rows kept by an earlier key are not carried into the next result.
                Dim tmpSearchList As New List(Of String)
                Dim tempString As String

                ' "D" selects the date-type branch, which uses only KeyItem1S and KeyItem1E. Any
                ' other KeyType1 value uses the substring branch with KeyItem1.
                If KeyType1 = "D" Then '日付類の場合

                    ' Start value without an end value means an exact match on the field. If only
                    ' the end value is set, neither this test nor the range test below passes, so
                    ' key 1 filters nothing.
                    If KeyItem1S <> "" And KeyItem1E = "" Then 'キーワードが、S付近ありE付近無しの場合

                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            ' Splitting happens at every comma, so field indexes count commas from
                            ' the start of the row. A row with fewer than 13 fields makes the
                            ' index access below throw, which lands in the Catch block.
                            TmpString = tempString.Split(",")

                            ' Field 5 is the sixth value in the row. For a row "a,b,c,d,e,X,..." a
                            ' start key of "X" keeps the row, and "x" or "X " does not, because
                            ' the test is plain string equality.
                            If TmpString(5) = KeyItem1S Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next

                        ' The filtered list replaces the shared one, so key 2 onward test only
                        ' these rows. If no row matched, Selectedlist becomes empty and every
                        ' later key keeps it empty.
                        Selectedlist = tmpSearchList

                    End If
                    ' Both start and end values set means an inclusive range test. This test and
                    ' the exact-match test above are mutually exclusive because they differ on
                    ' whether KeyItem1E is empty.
                    If KeyItem1S <> "" And KeyItem1E <> "" Then 'キーワードが、S付近、E付近双方有りの場合

                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            ' The bounds are compared as strings, character by character, not as
                            ' dates or numbers. With start "0100" and end "0300", a field "0250"
                            ' is kept. With start "10" and end "20", a field "9" is rejected
                            ' because "9" sorts after "20". The values need the same fixed-width
                            ' layout for the range to behave as expected.
                            If TmpString(5) >= KeyItem1S AndAlso TmpString(5) <= KeyItem1E Then
                                tmpSearchList.Add(tempString)

                            End If

                        Next

                        ' Same narrowing step as the exact-match case. The range result becomes
                        ' the input for key 2.
                        Selectedlist = tmpSearchList

                    End If

                Else
                    ' For a non-date key only KeyItem1 matters. KeyItem1S and KeyItem1E are
                    ' ignored here even if filled.
                    If KeyItem1 <> "" Then '文字列の場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            ' Contains is a case-sensitive ordinal substring test. Key "AB" keeps
                            ' a field "XABY" but not "xaby", and a key equal to the whole field
                            ' also matches.
                            If TmpString(5).Contains(KeyItem1) Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next

                        ' The substring survivors become Selectedlist for the next key.
                        Selectedlist = tmpSearchList

                    End If
                End If

                ' Key 2 follows the same three-way logic as key 1 against field 6, and it starts
                ' from the rows key 1 left behind.
                If KeyType2 = "D" Then '日付類の場合

                    If KeyItem2S <> "" And KeyItem2E = "" Then 'キーワードが、S付近ありE付近無しの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            ' Exact match of field 6 with the start value. Here too, an end value
                            ' without a start value leaves the list untouched.
                            If TmpString(6) = KeyItem2S Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next
                        Selectedlist = tmpSearchList

                    End If
                    If KeyItem2S <> "" And KeyItem2E <> "" Then 'キーワードが、S付近、E付近双方有りの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            ' Inclusive string-ordered range on field 6. The bounds are not
                            ' swapped, so a start value greater than the end value keeps no rows.
                            If TmpString(6) >= KeyItem2S AndAlso TmpString(6) <= KeyItem2E Then
                                tmpSearchList.Add(tempString)

                            End If

                        Next

                        Selectedlist = tmpSearchList

                    End If

                Else
                    ' Non-date key 2 uses KeyItem2 as a substring of field 6. An empty KeyItem2
                    ' skips the pass entirely rather than matching everything.
                    If KeyItem2 <> "" Then '文字列の場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(6).Contains(KeyItem2) Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next

                        Selectedlist = tmpSearchList

                    End If
                End If

                ' Key 3 applies the same logic to field 7, continuing the chain of narrowing
                ' passes.
                If KeyType3 = "D" Then '日付類の場合

                    If KeyItem3S <> "" And KeyItem3E = "" Then 'キーワードが、S付近ありE付近無しの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(7) = KeyItem3S Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next
                        Selectedlist = tmpSearchList

                    End If
                    If KeyItem3S <> "" And KeyItem3E <> "" Then 'キーワードが、S付近、E付近双方有りの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            ' The range on field 7 is inclusive at both ends. A field exactly
                            ' equal to KeyItem3S or KeyItem3E is kept.
                            If TmpString(7) >= KeyItem3S AndAlso TmpString(7) <= KeyItem3E Then
                                tmpSearchList.Add(tempString)

                            End If

                        Next

                        Selectedlist = tmpSearchList

                    End If

                Else
                    If KeyItem3 <> "" Then '文字列の場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(7).Contains(KeyItem3) Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next

                        Selectedlist = tmpSearchList

                    End If
                End If

                ' Key 4 applies the same logic to field 8. A row shorter than nine fields would
                ' throw here even if keys 1 to 3 accepted it.
                If KeyType4 = "D" Then '日付類の場合

                    If KeyItem4S <> "" And KeyItem4E = "" Then 'キーワードが、S付近ありE付近無しの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(8) = KeyItem4S Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next
                        Selectedlist = tmpSearchList

                    End If
                    If KeyItem4S <> "" And KeyItem4E <> "" Then 'キーワードが、S付近、E付近双方有りの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            ' The range on field 8 uses the same string ordering as the earlier
                            ' keys, so fixed-width values are needed for date-like ranges to be
                            ' correct.
                            If TmpString(8) >= KeyItem4S AndAlso TmpString(8) <= KeyItem4E Then
                                tmpSearchList.Add(tempString)

                            End If

                        Next

                        Selectedlist = tmpSearchList

                    End If

                Else
                    If KeyItem4 <> "" Then '文字列の場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(8).Contains(KeyItem4) Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next

                        Selectedlist = tmpSearchList

                    End If
                End If

                ' Key 5 applies the same logic to field 9.
                If KeyType5 = "D" Then '日付類の場合

                    If KeyItem5S <> "" And KeyItem5E = "" Then 'キーワードが、S付近ありE付近無しの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(9) = KeyItem5S Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next
                        Selectedlist = tmpSearchList

                    End If
                    If KeyItem5S <> "" And KeyItem5E <> "" Then 'キーワードが、S付近、E付近双方有りの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(9) >= KeyItem5S AndAlso TmpString(9) <= KeyItem5E Then
                                tmpSearchList.Add(tempString)

                            End If

                        Next

                        Selectedlist = tmpSearchList

                    End If

                Else
                    If KeyItem5 <> "" Then '文字列の場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            ' Substring test on field 9, keeping only rows that survived keys 1 to
                            ' 4 and contain KeyItem5.
                            If TmpString(9).Contains(KeyItem5) Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next

                        Selectedlist = tmpSearchList

                    End If
                End If

                ' Key 6 applies the same logic to field 10.
                If KeyType6 = "D" Then '日付類の場合

                    If KeyItem6S <> "" And KeyItem6E = "" Then 'キーワードが、S付近ありE付近無しの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(10) = KeyItem6S Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next
                        Selectedlist = tmpSearchList

                    End If
                    If KeyItem6S <> "" And KeyItem6E <> "" Then 'キーワードが、S付近、E付近双方有りの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            ' Inclusive string range on field 10.
                            If TmpString(10) >= KeyItem6S AndAlso TmpString(10) <= KeyItem6E Then
                                tmpSearchList.Add(tempString)

                            End If

                        Next

                        Selectedlist = tmpSearchList

                    End If

                Else
                    If KeyItem6 <> "" Then '文字列の場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(10).Contains(KeyItem6) Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next

                        Selectedlist = tmpSearchList

                    End If
                End If

                ' Key 7 applies the same logic to field 11.
                If KeyType7 = "D" Then '日付類の場合

                    If KeyItem7S <> "" And KeyItem7E = "" Then 'キーワードが、S付近ありE付近無しの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(11) = KeyItem7S Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next
                        Selectedlist = tmpSearchList

                    End If
                    If KeyItem7S <> "" And KeyItem7E <> "" Then 'キーワードが、S付近、E付近双方有りの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(11) >= KeyItem7S AndAlso TmpString(11) <= KeyItem7E Then
                                tmpSearchList.Add(tempString)

                            End If

                        Next

                        Selectedlist = tmpSearchList

                    End If

                Else
                    If KeyItem7 <> "" Then '文字列の場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            ' Substring test on field 11 for a non-date key 7.
                            If TmpString(11).Contains(KeyItem7) Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next

                        Selectedlist = tmpSearchList

                    End If
                End If

                ' Key 8 is the last pass and applies the same logic to field 12. Every row
                ' reaching a key-8 test must therefore have at least 13 comma-separated fields.
                If KeyType8 = "D" Then '日付類の場合

                    If KeyItem8S <> "" And KeyItem8E = "" Then 'キーワードが、S付近ありE付近無しの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(12) = KeyItem8S Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next
                        Selectedlist = tmpSearchList

                    End If
                    ' Both bounds set means an inclusive range on field 12. As with the other
                    ' keys, setting only the end value applies no filter.
                    If KeyItem8S <> "" And KeyItem8E <> "" Then 'キーワードが、S付近、E付近双方有りの場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(12) >= KeyItem8S AndAlso TmpString(12) <= KeyItem8E Then
                                tmpSearchList.Add(tempString)

                            End If

                        Next

                        Selectedlist = tmpSearchList

                    End If

                Else
                    ' Substring filter on field 12 using KeyItem8.
                    If KeyItem8 <> "" Then '文字列の場合
                        tmpSearchList = New List(Of String)

                        For Cnt = 0 To Selectedlist.Count - 1

                            tempString = Selectedlist(Cnt)

                            TmpString = tempString.Split(",")

                            If TmpString(12).Contains(KeyItem8) Then
                                tmpSearchList.Add(tempString)
                            End If

                        Next

                        ' After this assignment Selectedlist holds exactly the rows that passed
                        ' every filled key, and that is the method's result.
                        Selectedlist = tmpSearchList

                    End If
                End If


            Catch ex As Exception

                ' Reached on any exception in the passes above, such as an index past the end of a
                ' short row. Selectedlist then keeps whatever the passes completed before the
                ' failure had left in it.
                MessageBox.Show("AND条件の検索処理でエラーが発生しました。" & vbCrLf & "エラー内容：" & ex.Message & vbCrLf & "プログラムの問題が考えられます。恐れ入りますが開発元にお問い合わせ願います。", "Search_And_Select", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' This is the only failure signal returned. Callers must check Continuflag after
                ' the call, because the method itself returns normally.
                Continuflag = "NG"

            End Try

        End If

    End Sub

End Class
