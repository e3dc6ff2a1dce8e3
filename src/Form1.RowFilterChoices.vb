Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Row filter choices "

    ''' <summary>
    ''' Fills cbo7Array(1) to cbo7Array(22) with pattern strings for the pick count in ComboBox1 and
    ''' the range in ComboBox2, hides the unused boxes, and returns how many are filled. Slot 0 is
    ''' never touched. Each pattern's digits are non-increasing and add up to the pick count, e.g.
    ''' "3221" gives 3+2+2+1 = 8. The list grows with the range: a digit k shows up only once the
    ''' range is above 10 × (k − 1), so "3" needs more than 20 and "8" needs more than 70. Between
    ''' 11 and 20, no pattern holds more 2s than the range minus 10; for example, range 12 allows
    ''' "2211" but not "222".
    ''' </summary>
    Private Function populateRowFilter() As Integer
        Dim ctr As Integer
        ' Serves two jobs: the start of the hide loop in each branch and, minus one, the return
        ' value. Pick 3 with range 15 sets it to 3, which hides boxes 3 to 22 and returns 2.
        Dim indexOut As Integer

        ' All 22 boxes are shown first because the branches below only ever hide boxes. Without
        ' this step, a box hidden by an earlier call with a shorter list would stay hidden. It
        ' also runs before any CInt, so if a combo box holds text CInt cannot convert, the
        ' InvalidCastException leaves all 22 boxes visible.
        For ctr = 1 To 22
            ' This pass touches only Visible. Each box's Text and Checked state carry over and
            ' change only where a branch assigns Text.
            cbo7Array(ctr).Visible = True
        Next ctr

        ' Only pick counts 3 to 8 match a case. Any other value sets nothing: indexOut keeps its
        ' default 0, every box stays visible with its old text, and the function returns -1.
        Select Case CInt(ComboBox1.Text)
            ' ComboBox2 is converted again in every If and ElseIf test. CInt rounds a fractional
            ' entry, so "12.6" is handled as 13. A range below 10 is not rejected; it falls into
            ' the first "<" or "<=" test it passes. For example, pick 3 with range 9 gets the two
            ' patterns of the next branch.
            Case 3
                ' Range tests are ordered, and a value takes the first branch it passes.
                ' Exact-value tests must stay above any "<=" test that would also catch them.
                If CInt(ComboBox2.Text) = 10 Then
                    ' Range 10 gives a single pattern, so indexOut 2 hides boxes 2 to 22 and the
                    ' function returns 1.
                    cbo7Array(1).Text = "111"
                    indexOut = 2
                ElseIf CInt(ComboBox2.Text) < 21 Then
                    ' "< 21" accepts the same whole numbers as the "<= 20" tests in the other
                    ' cases. This branch takes every range other than 10 up to 20 and adds "21".
                    cbo7Array(1).Text = "111"
                    cbo7Array(2).Text = "21"
                    indexOut = 3
                Else
                    ' Any range of 21 or more, however large, gets all three patterns.
                    cbo7Array(1).Text = "111"
                    cbo7Array(2).Text = "21"
                    cbo7Array(3).Text = "3"
                    indexOut = 4
                End If

                ' Boxes from indexOut up are hidden, but they keep whatever Text an earlier call
                ' gave them. Only the first (returned count) boxes hold patterns for the current
                ' choice.
                For ctr = indexOut To 22
                    ' cmdRowFilter_Click tests Checked and Text on boxes 1 to 22 without reading
                    ' Visible, so whatever a hidden box still holds is also compared there.
                    cbo7Array(ctr).Visible = False
                Next ctr

            ' Each step up in range adds one pattern here: 10 gives 1, 11 gives 2, 12 to 20 give
            ' 3, 21 to 30 give 4, and above 30 gives 5.
            Case 4
                If CInt(ComboBox2.Text) = 10 Then
                    cbo7Array(1).Text = "1111"
                    indexOut = 2
                ElseIf CInt(ComboBox2.Text) <= 11 Then
                    ' The range is not 10 at this point, so "<= 11" catches 11 and anything below
                    ' 10. Range 11 gets "211" but not "22", since only one 2 is allowed at 11.
                    cbo7Array(1).Text = "1111"
                    cbo7Array(2).Text = "211"
                    indexOut = 3
                ElseIf CInt(ComboBox2.Text) <= 20 Then
                    ' Ranges 12 to 20 add "22", the first pattern with two 2s, because the range
                    ' minus 10 now reaches 2.
                    cbo7Array(1).Text = "1111"
                    cbo7Array(2).Text = "211"
                    cbo7Array(3).Text = "22"
                    indexOut = 4
                ElseIf CInt(ComboBox2.Text) <= 30 Then
                    cbo7Array(1).Text = "1111"
                    cbo7Array(2).Text = "211"
                    cbo7Array(3).Text = "22"
                    cbo7Array(4).Text = "31"
                    indexOut = 5
                Else
                    ' Above 30 the digit 4 is allowed, which adds the single-digit pattern "4".
                    ' This branch has no upper bound.
                    cbo7Array(1).Text = "1111"
                    cbo7Array(2).Text = "211"
                    cbo7Array(3).Text = "22"
                    cbo7Array(4).Text = "31"
                    cbo7Array(5).Text = "4"
                    indexOut = 6
                End If

                For ctr = indexOut To 22
                    cbo7Array(ctr).Visible = False
                Next ctr

            ' Range 21 to 30 adds two patterns at once, "311" and "32", because both need a digit
            ' counted three times and neither needs a 4. Ranges 12 to 20 allow two 2s, which gives
            ' "221".
            Case 5
                If CInt(ComboBox2.Text) = 10 Then
                    cbo7Array(1).Text = "11111"
                    indexOut = 2
                ElseIf CInt(ComboBox2.Text) = 11 Then
                    ' For example, without the exact test for 11 above "<= 20", range 11 would
                    ' also get "221" and return 3 instead of 2.
                    cbo7Array(1).Text = "11111"
                    cbo7Array(2).Text = "2111"
                    indexOut = 3
                ElseIf CInt(ComboBox2.Text) <= 20 Then
                    cbo7Array(1).Text = "11111"
                    cbo7Array(2).Text = "2111"
                    cbo7Array(3).Text = "221"
                    indexOut = 4
                ElseIf CInt(ComboBox2.Text) <= 30 Then
                    cbo7Array(1).Text = "11111"
                    cbo7Array(2).Text = "2111"
                    cbo7Array(3).Text = "221"
                    cbo7Array(4).Text = "311"
                    cbo7Array(5).Text = "32"
                    indexOut = 6
                ElseIf CInt(ComboBox2.Text) <= 40 Then
                    cbo7Array(1).Text = "11111"
                    cbo7Array(2).Text = "2111"
                    cbo7Array(3).Text = "221"
                    cbo7Array(4).Text = "311"
                    cbo7Array(5).Text = "32"
                    cbo7Array(6).Text = "41"
                    indexOut = 7
                Else
                    ' Above 40, all seven patterns of five are filled, ending with "5". indexOut 8
                    ' returns 7.
                    cbo7Array(1).Text = "11111"
                    cbo7Array(2).Text = "2111"
                    cbo7Array(3).Text = "221"
                    cbo7Array(4).Text = "311"
                    cbo7Array(5).Text = "32"
                    cbo7Array(6).Text = "41"
                    cbo7Array(7).Text = "5"
                    indexOut = 8
                End If

                For ctr = indexOut To 22
                    cbo7Array(ctr).Visible = False
                Next ctr

            ' Ranges 10 to 13 each get their own branch because each extra unit from 11 to 13
            ' allows one more 2. Range 11 adds "21111", 12 adds "2211", and 13 adds "222".
            Case 6
                If CInt(ComboBox2.Text) = 10 Then
                    cbo7Array(1).Text = "111111"
                    indexOut = 2
                ElseIf CInt(ComboBox2.Text) = 11 Then
                    cbo7Array(1).Text = "111111"
                    cbo7Array(2).Text = "21111"
                    indexOut = 3
                ElseIf CInt(ComboBox2.Text) = 12 Then
                    cbo7Array(1).Text = "111111"
                    cbo7Array(2).Text = "21111"
                    cbo7Array(3).Text = "2211"
                    indexOut = 4
                ElseIf CInt(ComboBox2.Text) = 13 Then
                    cbo7Array(1).Text = "111111"
                    cbo7Array(2).Text = "21111"
                    cbo7Array(3).Text = "2211"
                    cbo7Array(4).Text = "222"
                    indexOut = 5
                ElseIf CInt(ComboBox2.Text) = 21 Then
                    ' Range 21 is tested exactly and must stay above "<= 30", which would also
                    ' catch it and add "33". Range 21 gets "3111" and "321" but stops at six
                    ' patterns.
                    cbo7Array(1).Text = "111111"
                    cbo7Array(2).Text = "21111"
                    cbo7Array(3).Text = "2211"
                    cbo7Array(4).Text = "222"
                    cbo7Array(5).Text = "3111"
                    cbo7Array(6).Text = "321"
                    indexOut = 7
                ElseIf CInt(ComboBox2.Text) <= 20 Then
                    ' Ranges below 10 and ranges 14 to 20 land here, because 10 to 13 and 21 were
                    ' taken above. They get the same four patterns as range 13.
                    cbo7Array(1).Text = "111111"
                    cbo7Array(2).Text = "21111"
                    cbo7Array(3).Text = "2211"
                    cbo7Array(4).Text = "222"
                    indexOut = 5
                ElseIf CInt(ComboBox2.Text) <= 30 Then
                    cbo7Array(1).Text = "111111"
                    cbo7Array(2).Text = "21111"
                    cbo7Array(3).Text = "2211"
                    cbo7Array(4).Text = "222"
                    cbo7Array(5).Text = "3111"
                    cbo7Array(6).Text = "321"
                    cbo7Array(7).Text = "33"
                    indexOut = 8
                ElseIf CInt(ComboBox2.Text) <= 40 Then
                    ' Range 31 to 40 adds "411" and "42" together, two patterns for the newly
                    ' allowed digit 4.
                    cbo7Array(1).Text = "111111"
                    cbo7Array(2).Text = "21111"
                    cbo7Array(3).Text = "2211"
                    cbo7Array(4).Text = "222"
                    cbo7Array(5).Text = "3111"
                    cbo7Array(6).Text = "321"
                    cbo7Array(7).Text = "33"
                    cbo7Array(8).Text = "411"
                    cbo7Array(9).Text = "42"
                    indexOut = 10
                ElseIf CInt(ComboBox2.Text) <= 50 Then
                    cbo7Array(1).Text = "111111"
                    cbo7Array(2).Text = "21111"
                    cbo7Array(3).Text = "2211"
                    cbo7Array(4).Text = "222"
                    cbo7Array(5).Text = "3111"
                    cbo7Array(6).Text = "321"
                    cbo7Array(7).Text = "33"
                    cbo7Array(8).Text = "411"
                    cbo7Array(9).Text = "42"
                    cbo7Array(10).Text = "51"
                    indexOut = 11
                Else
                    ' Above 50, "6" completes the eleven patterns of six, so indexOut is 12.
                    cbo7Array(1).Text = "111111"
                    cbo7Array(2).Text = "21111"
                    cbo7Array(3).Text = "2211"
                    cbo7Array(4).Text = "222"
                    cbo7Array(5).Text = "3111"
                    cbo7Array(6).Text = "321"
                    cbo7Array(7).Text = "33"
                    cbo7Array(8).Text = "411"
                    cbo7Array(9).Text = "42"
                    cbo7Array(10).Text = "51"
                    cbo7Array(11).Text = "6"
                    indexOut = 12
                End If

                For ctr = indexOut To 22
                    cbo7Array(ctr).Visible = False
                Next ctr

            ' Seven split into 2s and 1s holds at most three 2s. Once range 13 allows three,
            ' ranges 13 to 20 need no separate test and share the "<= 20" branch with its four
            ' patterns.
            Case 7
                If CInt(ComboBox2.Text) = 10 Then
                    cbo7Array(1).Text = "1111111"
                    indexOut = 2
                ElseIf CInt(ComboBox2.Text) = 11 Then
                    cbo7Array(1).Text = "1111111"
                    cbo7Array(2).Text = "211111"
                    indexOut = 3
                ElseIf CInt(ComboBox2.Text) = 12 Then
                    cbo7Array(1).Text = "1111111"
                    cbo7Array(2).Text = "211111"
                    cbo7Array(3).Text = "22111"
                    indexOut = 4
                ElseIf CInt(ComboBox2.Text) = 21 Then
                    ' Range 21 stops at "322" and is kept above "<= 30", which would add "331" and
                    ' make eight.
                    cbo7Array(1).Text = "1111111"
                    cbo7Array(2).Text = "211111"
                    cbo7Array(3).Text = "22111"
                    cbo7Array(4).Text = "2221"
                    cbo7Array(5).Text = "31111"
                    cbo7Array(6).Text = "3211"
                    cbo7Array(7).Text = "322"
                    indexOut = 8
                ElseIf CInt(ComboBox2.Text) <= 20 Then
                    cbo7Array(1).Text = "1111111"
                    cbo7Array(2).Text = "211111"
                    cbo7Array(3).Text = "22111"
                    cbo7Array(4).Text = "2221"
                    indexOut = 5
                ElseIf CInt(ComboBox2.Text) <= 30 Then
                    cbo7Array(1).Text = "1111111"
                    cbo7Array(2).Text = "211111"
                    cbo7Array(3).Text = "22111"
                    cbo7Array(4).Text = "2221"
                    cbo7Array(5).Text = "31111"
                    cbo7Array(6).Text = "3211"
                    cbo7Array(7).Text = "322"
                    cbo7Array(8).Text = "331"
                    indexOut = 9
                ElseIf CInt(ComboBox2.Text) <= 40 Then
                    ' Range 31 to 40 adds three patterns led by 4, "4111", "421" and "43", for
                    ' eleven in all.
                    cbo7Array(1).Text = "1111111"
                    cbo7Array(2).Text = "211111"
                    cbo7Array(3).Text = "22111"
                    cbo7Array(4).Text = "2221"
                    cbo7Array(5).Text = "31111"
                    cbo7Array(6).Text = "3211"
                    cbo7Array(7).Text = "322"
                    cbo7Array(8).Text = "331"
                    cbo7Array(9).Text = "4111"
                    cbo7Array(10).Text = "421"
                    cbo7Array(11).Text = "43"
                    indexOut = 12
                ElseIf CInt(ComboBox2.Text) <= 50 Then
                    cbo7Array(1).Text = "1111111"
                    cbo7Array(2).Text = "211111"
                    cbo7Array(3).Text = "22111"
                    cbo7Array(4).Text = "2221"
                    cbo7Array(5).Text = "31111"
                    cbo7Array(6).Text = "3211"
                    cbo7Array(7).Text = "322"
                    cbo7Array(8).Text = "331"
                    cbo7Array(9).Text = "4111"
                    cbo7Array(10).Text = "421"
                    cbo7Array(11).Text = "43"
                    cbo7Array(12).Text = "511"
                    cbo7Array(13).Text = "52"
                    indexOut = 14
                ElseIf CInt(ComboBox2.Text) <= 60 Then
                    cbo7Array(1).Text = "1111111"
                    cbo7Array(2).Text = "211111"
                    cbo7Array(3).Text = "22111"
                    cbo7Array(4).Text = "2221"
                    cbo7Array(5).Text = "31111"
                    cbo7Array(6).Text = "3211"
                    cbo7Array(7).Text = "322"
                    cbo7Array(8).Text = "331"
                    cbo7Array(9).Text = "4111"
                    cbo7Array(10).Text = "421"
                    cbo7Array(11).Text = "43"
                    cbo7Array(12).Text = "511"
                    cbo7Array(13).Text = "52"
                    cbo7Array(14).Text = "61"
                    indexOut = 15
                Else
                    ' Above 60, the list is complete at fifteen patterns ending with "7".
                    cbo7Array(1).Text = "1111111"
                    cbo7Array(2).Text = "211111"
                    cbo7Array(3).Text = "22111"
                    cbo7Array(4).Text = "2221"
                    cbo7Array(5).Text = "31111"
                    cbo7Array(6).Text = "3211"
                    cbo7Array(7).Text = "322"
                    cbo7Array(8).Text = "331"
                    cbo7Array(9).Text = "4111"
                    cbo7Array(10).Text = "421"
                    cbo7Array(11).Text = "43"
                    cbo7Array(12).Text = "511"
                    cbo7Array(13).Text = "52"
                    cbo7Array(14).Text = "61"
                    cbo7Array(15).Text = "7"
                    indexOut = 16
                End If

                For ctr = indexOut To 22
                    cbo7Array(ctr).Visible = False
                Next ctr

            ' Beyond the run from 10 to 13, two more ranges get exact tests. Range 21 stops at
            ' "3221", and range 31 stops at "431". Each would otherwise reach a wider branch that
            ' adds "3311" and "332", or "44".
            Case 8
                If CInt(ComboBox2.Text) = 10 Then
                    cbo7Array(1).Text = "11111111"
                    indexOut = 2
                ElseIf CInt(ComboBox2.Text) = 11 Then
                    cbo7Array(1).Text = "11111111"
                    cbo7Array(2).Text = "2111111"
                    indexOut = 3
                ElseIf CInt(ComboBox2.Text) = 12 Then
                    cbo7Array(1).Text = "11111111"
                    cbo7Array(2).Text = "2111111"
                    cbo7Array(3).Text = "221111"
                    indexOut = 4
                ElseIf CInt(ComboBox2.Text) = 13 Then
                    cbo7Array(1).Text = "11111111"
                    cbo7Array(2).Text = "2111111"
                    cbo7Array(3).Text = "221111"
                    cbo7Array(4).Text = "22211"
                    indexOut = 5
                ElseIf CInt(ComboBox2.Text) = 21 Then
                    cbo7Array(1).Text = "11111111"
                    cbo7Array(2).Text = "2111111"
                    cbo7Array(3).Text = "221111"
                    cbo7Array(4).Text = "22211"
                    cbo7Array(5).Text = "2222"
                    cbo7Array(6).Text = "311111"
                    cbo7Array(7).Text = "32111"
                    cbo7Array(8).Text = "3221"
                    indexOut = 9
                ElseIf CInt(ComboBox2.Text) <= 20 Then
                    ' Ranges 14 to 20, and any below 10, reach this branch. "2222" needs four 2s,
                    ' which the 11-to-20 rule first allows at range 14.
                    cbo7Array(1).Text = "11111111"
                    cbo7Array(2).Text = "2111111"
                    cbo7Array(3).Text = "221111"
                    cbo7Array(4).Text = "22211"
                    cbo7Array(5).Text = "2222"
                    indexOut = 6
                ElseIf CInt(ComboBox2.Text) = 31 Then
                    ' This test sits after "<= 20" but before "<= 30", and neither of those
                    ' catches 31. It must stay above "<= 40", which would add "44" and give
                    ' fifteen patterns instead of fourteen.
                    cbo7Array(1).Text = "11111111"
                    cbo7Array(2).Text = "2111111"
                    cbo7Array(3).Text = "221111"
                    cbo7Array(4).Text = "22211"
                    cbo7Array(5).Text = "2222"
                    cbo7Array(6).Text = "311111"
                    cbo7Array(7).Text = "32111"
                    cbo7Array(8).Text = "3221"
                    cbo7Array(9).Text = "3311"
                    cbo7Array(10).Text = "332"
                    cbo7Array(11).Text = "41111"
                    cbo7Array(12).Text = "4211"
                    cbo7Array(13).Text = "422"
                    cbo7Array(14).Text = "431"
                    indexOut = 15
                ElseIf CInt(ComboBox2.Text) <= 30 Then
                    ' Range 22 to 30 adds "3311" and "332" to the eight patterns of range 21, for
                    ' ten in all.
                    cbo7Array(1).Text = "11111111"
                    cbo7Array(2).Text = "2111111"
                    cbo7Array(3).Text = "221111"
                    cbo7Array(4).Text = "22211"
                    cbo7Array(5).Text = "2222"
                    cbo7Array(6).Text = "311111"
                    cbo7Array(7).Text = "32111"
                    cbo7Array(8).Text = "3221"
                    cbo7Array(9).Text = "3311"
                    cbo7Array(10).Text = "332"
                    indexOut = 11
                ElseIf CInt(ComboBox2.Text) <= 40 Then
                    cbo7Array(1).Text = "11111111"
                    cbo7Array(2).Text = "2111111"
                    cbo7Array(3).Text = "221111"
                    cbo7Array(4).Text = "22211"
                    cbo7Array(5).Text = "2222"
                    cbo7Array(6).Text = "311111"
                    cbo7Array(7).Text = "32111"
                    cbo7Array(8).Text = "3221"
                    cbo7Array(9).Text = "3311"
                    cbo7Array(10).Text = "332"
                    cbo7Array(11).Text = "41111"
                    cbo7Array(12).Text = "4211"
                    cbo7Array(13).Text = "422"
                    cbo7Array(14).Text = "431"
                    cbo7Array(15).Text = "44"
                    indexOut = 16
                ElseIf CInt(ComboBox2.Text) <= 50 Then
                    cbo7Array(1).Text = "11111111"
                    cbo7Array(2).Text = "2111111"
                    cbo7Array(3).Text = "221111"
                    cbo7Array(4).Text = "22211"
                    cbo7Array(5).Text = "2222"
                    cbo7Array(6).Text = "311111"
                    cbo7Array(7).Text = "32111"
                    cbo7Array(8).Text = "3221"
                    cbo7Array(9).Text = "3311"
                    cbo7Array(10).Text = "332"
                    cbo7Array(11).Text = "41111"
                    cbo7Array(12).Text = "4211"
                    cbo7Array(13).Text = "422"
                    cbo7Array(14).Text = "431"
                    cbo7Array(15).Text = "44"
                    cbo7Array(16).Text = "5111"
                    cbo7Array(17).Text = "521"
                    cbo7Array(18).Text = "53"
                    indexOut = 19
                ElseIf CInt(ComboBox2.Text) <= 60 Then
                    ' Range 51 to 60 adds "611" and "62", bringing the list to twenty.
                    cbo7Array(1).Text = "11111111"
                    cbo7Array(2).Text = "2111111"
                    cbo7Array(3).Text = "221111"
                    cbo7Array(4).Text = "22211"
                    cbo7Array(5).Text = "2222"
                    cbo7Array(6).Text = "311111"
                    cbo7Array(7).Text = "32111"
                    cbo7Array(8).Text = "3221"
                    cbo7Array(9).Text = "3311"
                    cbo7Array(10).Text = "332"
                    cbo7Array(11).Text = "41111"
                    cbo7Array(12).Text = "4211"
                    cbo7Array(13).Text = "422"
                    cbo7Array(14).Text = "431"
                    cbo7Array(15).Text = "44"
                    cbo7Array(16).Text = "5111"
                    cbo7Array(17).Text = "521"
                    cbo7Array(18).Text = "53"
                    cbo7Array(19).Text = "611"
                    cbo7Array(20).Text = "62"
                    indexOut = 21
                ElseIf CInt(ComboBox2.Text) <= 70 Then
                    ' Range 61 to 70 adds "71" for twenty-one patterns. Only "8" is left, and it
                    ' needs a range above 70.
                    cbo7Array(1).Text = "11111111"
                    cbo7Array(2).Text = "2111111"
                    cbo7Array(3).Text = "221111"
                    cbo7Array(4).Text = "22211"
                    cbo7Array(5).Text = "2222"
                    cbo7Array(6).Text = "311111"
                    cbo7Array(7).Text = "32111"
                    cbo7Array(8).Text = "3221"
                    cbo7Array(9).Text = "3311"
                    cbo7Array(10).Text = "332"
                    cbo7Array(11).Text = "41111"
                    cbo7Array(12).Text = "4211"
                    cbo7Array(13).Text = "422"
                    cbo7Array(14).Text = "431"
                    cbo7Array(15).Text = "44"
                    cbo7Array(16).Text = "5111"
                    cbo7Array(17).Text = "521"
                    cbo7Array(18).Text = "53"
                    cbo7Array(19).Text = "611"
                    cbo7Array(20).Text = "62"
                    cbo7Array(21).Text = "71"
                    indexOut = 22
                Else
                    cbo7Array(1).Text = "11111111"
                    cbo7Array(2).Text = "2111111"
                    cbo7Array(3).Text = "221111"
                    cbo7Array(4).Text = "22211"
                    cbo7Array(5).Text = "2222"
                    cbo7Array(6).Text = "311111"
                    cbo7Array(7).Text = "32111"
                    cbo7Array(8).Text = "3221"
                    cbo7Array(9).Text = "3311"
                    cbo7Array(10).Text = "332"
                    cbo7Array(11).Text = "41111"
                    cbo7Array(12).Text = "4211"
                    cbo7Array(13).Text = "422"
                    cbo7Array(14).Text = "431"
                    cbo7Array(15).Text = "44"
                    cbo7Array(16).Text = "5111"
                    cbo7Array(17).Text = "521"
                    cbo7Array(18).Text = "53"
                    cbo7Array(19).Text = "611"
                    cbo7Array(20).Text = "62"
                    cbo7Array(21).Text = "71"
                    cbo7Array(22).Text = "8"
                    indexOut = 23
                End If

                ' For a range above 70, indexOut is 23, so this loop runs zero times and all 22
                ' boxes stay visible. 22 is the longest list any branch fills.
                For ctr = indexOut To 22
                    cbo7Array(ctr).Visible = False
                Next ctr

        End Select

        ' indexOut always ends one past the last filled box, so this is the number of patterns in
        ' use. For example, four picks with range 25 give indexOut 5 and return 4.
        Return (indexOut - 1)

    End Function


#End Region

End Class
