' Fills a row of up to 22 combo boxes in cbo8Array with digit strings chosen from ComboBox1's
' value and ComboBox2's number, hides the unused boxes, and returns how many boxes were filled.
' ComboBox1's text sets the total, from 3 to 8. Every string written has non-increasing digits
' that add up to that total, and each list is in ascending string order with the single-digit
' total last. For a given total, a larger ComboBox2 number never gives a shorter list. The method
' reads only the two combo boxes and writes only Text and Visible of cbo8Array elements 1 to 22,
' so element 0 is never touched.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports ChartFX.Lite
Imports System.Drawing.Drawing2D
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the number of filled boxes, which is pcount minus one. For example, total 5 with
    ''' ComboBox2 at 25 fills boxes 1 to 5 ("221" through "5"), sets pcount to 6, hides boxes 6 to
    ''' 22 and returns 5.
    ''' </summary>
    Private Function PopulateColumns() As Integer
        ' Holds one past the index of the last box given text, so it is also the first box to
        ' hide. It stays 0 when no Case matches, which makes the return value -1.
        Dim pcount As Integer
        Dim iX As Integer
        ' allow 22 columns
        For iX = 1 To 22
            ' Every box is shown again first, because an earlier call may have hidden some of
            ' them. The loop needs cbo8Array to have an upper bound of at least 22, and it skips
            ' element 0.
            cbo8Array(iX).Visible = True
        Next
        ' The match is on the exact Text string. Empty text, "9", or a value with spaces matches
        ' no Case, so no text is written, no box is hidden, all 22 stay visible, and the method
        ' returns -1.
        Select Case Me.ComboBox1.Text
            Case "3"
                ' CInt converts ComboBox2's text again in each test, and text that is not numeric
                ' throws InvalidCastException. Total 3 has only two ranges: below 20 fills two
                ' boxes, and 20 or more fills three.
                If CInt(Me.ComboBox2.Text) < 20 Then
                    Me.cbo8Array(1).Text = "21"
                    Me.cbo8Array(2).Text = "3"
                    pcount = 3
                Else
                    ' At 20 or above, "111" is placed before "21" and "3", so pcount becomes 4 and
                    ' the return value is 3.
                    Me.cbo8Array(1).Text = "111"
                    Me.cbo8Array(2).Text = "21"
                    Me.cbo8Array(3).Text = "3"
                    pcount = 4
                End If
                ' This loop only hides boxes. Boxes past the list keep whatever text an earlier
                ' call wrote, and they are merely invisible.
                For iX = pcount To 22
                    Me.cbo8Array(iX).Visible = False
                Next
            Case "4"
                ' The exact test for 10 comes before the "< 20" test, so 10 gets the shortest list
                ' while 9 or lower falls into the next branch. For example, total 4 at 10 gives
                ' "31","4" and returns 2, but at 9 or 15 it gives "22","31","4" and returns 3.
                If CInt(Me.ComboBox2.Text) = 10 Then
                    Me.cbo8Array(1).Text = "31"
                    Me.cbo8Array(2).Text = "4"
                    pcount = 3
                ElseIf CInt(Me.ComboBox2.Text) < 20 Then
                    Me.cbo8Array(1).Text = "22"
                    Me.cbo8Array(2).Text = "31"
                    Me.cbo8Array(3).Text = "4"
                    pcount = 4
                ElseIf CInt(Me.ComboBox2.Text) < 30 Then
                    ' Values 20 to 29 add "211" at the front, giving four entries, and return 4.
                    Me.cbo8Array(1).Text = "211"
                    Me.cbo8Array(2).Text = "22"
                    Me.cbo8Array(3).Text = "31"
                    Me.cbo8Array(4).Text = "4"
                    pcount = 5
                Else
                    ' At 30 and above, total 4 lists all five strings, from "1111" through "4",
                    ' and returns 5.
                    Me.cbo8Array(1).Text = "1111"
                    Me.cbo8Array(2).Text = "211"
                    Me.cbo8Array(3).Text = "22"
                    Me.cbo8Array(4).Text = "31"
                    Me.cbo8Array(5).Text = "4"
                    pcount = 6
                End If
                For iX = pcount To 22
                    Me.cbo8Array(iX).Visible = False
                Next
            Case "5"
                ' Total 5 follows the same ladder: 10 gives two entries, other values below 20
                ' give three, below 30 give five, below 40 give six, and 40 or more give seven.
                If CInt(Me.ComboBox2.Text) = 10 Then
                    Me.cbo8Array(1).Text = "41"
                    Me.cbo8Array(2).Text = "5"
                    pcount = 3
                ElseIf CInt(Me.ComboBox2.Text) < 20 Then
                    Me.cbo8Array(1).Text = "32"
                    Me.cbo8Array(2).Text = "41"
                    Me.cbo8Array(3).Text = "5"
                    pcount = 4
                ElseIf CInt(Me.ComboBox2.Text) < 30 Then
                    ' Values 20 to 29 skip a four-entry step and go straight to five entries,
                    ' adding "221" and "311" ahead of "32".
                    Me.cbo8Array(1).Text = "221"
                    Me.cbo8Array(2).Text = "311"
                    Me.cbo8Array(3).Text = "32"
                    Me.cbo8Array(4).Text = "41"
                    Me.cbo8Array(5).Text = "5"
                    pcount = 6
                ElseIf CInt(Me.ComboBox2.Text) < 40 Then
                    Me.cbo8Array(1).Text = "2111"
                    Me.cbo8Array(2).Text = "221"
                    Me.cbo8Array(3).Text = "311"
                    Me.cbo8Array(4).Text = "32"
                    Me.cbo8Array(5).Text = "41"
                    Me.cbo8Array(6).Text = "5"
                    pcount = 7
                Else
                    ' From 40 upward, "11111" leads the full list of seven, pcount becomes 8, and
                    ' boxes 8 to 22 are hidden.
                    Me.cbo8Array(1).Text = "11111"
                    Me.cbo8Array(2).Text = "2111"
                    Me.cbo8Array(3).Text = "221"
                    Me.cbo8Array(4).Text = "311"
                    Me.cbo8Array(5).Text = "32"
                    Me.cbo8Array(6).Text = "41"
                    Me.cbo8Array(7).Text = "5"
                    pcount = 8
                End If
                For iX = pcount To 22
                    Me.cbo8Array(iX).Visible = False
                Next
            Case "6"
                ' Total 6 adds an exact test for 11 between 10 and the "< 20" range. So 10 gives
                ' two entries, 11 gives three, and the remaining values below 20 give four.
                If CInt(Me.ComboBox2.Text) = 10 Then
                    Me.cbo8Array(1).Text = "51"
                    Me.cbo8Array(2).Text = "6"
                    pcount = 3
                ElseIf CInt(Me.ComboBox2.Text) = 11 Then
                    Me.cbo8Array(1).Text = "42"
                    Me.cbo8Array(2).Text = "51"
                    Me.cbo8Array(3).Text = "6"
                    pcount = 4
                ElseIf CInt(Me.ComboBox2.Text) < 20 Then
                    Me.cbo8Array(1).Text = "33"
                    Me.cbo8Array(2).Text = "42"
                    Me.cbo8Array(3).Text = "51"
                    Me.cbo8Array(4).Text = "6"
                    pcount = 5
                ElseIf CInt(Me.ComboBox2.Text) = 20 Then
                    ' Exactly 20 gives six entries starting at "321". Values 21 to 29 reach the
                    ' next branch, which puts "222" in front for seven entries.
                    Me.cbo8Array(1).Text = "321"
                    Me.cbo8Array(2).Text = "33"
                    Me.cbo8Array(3).Text = "411"
                    Me.cbo8Array(4).Text = "42"
                    Me.cbo8Array(5).Text = "51"
                    Me.cbo8Array(6).Text = "6"
                    pcount = 7
                ElseIf CInt(Me.ComboBox2.Text) < 30 Then
                    Me.cbo8Array(1).Text = "222"
                    Me.cbo8Array(2).Text = "321"
                    Me.cbo8Array(3).Text = "33"
                    Me.cbo8Array(4).Text = "411"
                    Me.cbo8Array(5).Text = "42"
                    Me.cbo8Array(6).Text = "51"
                    Me.cbo8Array(7).Text = "6"
                    pcount = 8
                ElseIf CInt(Me.ComboBox2.Text) < 40 Then
                    ' Values 30 to 39 fill nine boxes, adding "2211" and "3111" in ascending
                    ' string order among the earlier strings, so the new entries are not all at
                    ' the front.
                    Me.cbo8Array(1).Text = "2211"
                    Me.cbo8Array(2).Text = "222"
                    Me.cbo8Array(3).Text = "3111"
                    Me.cbo8Array(4).Text = "321"
                    Me.cbo8Array(5).Text = "33"
                    Me.cbo8Array(6).Text = "411"
                    Me.cbo8Array(7).Text = "42"
                    Me.cbo8Array(8).Text = "51"
                    Me.cbo8Array(9).Text = "6"
                    pcount = 10
                ElseIf CInt(Me.ComboBox2.Text) < 50 Then
                    ' Values 40 to 49 put "21111" first for ten entries, and the method returns
                    ' 10.
                    Me.cbo8Array(1).Text = "21111"
                    Me.cbo8Array(2).Text = "2211"
                    Me.cbo8Array(3).Text = "222"
                    Me.cbo8Array(4).Text = "3111"
                    Me.cbo8Array(5).Text = "321"
                    Me.cbo8Array(6).Text = "33"
                    Me.cbo8Array(7).Text = "411"
                    Me.cbo8Array(8).Text = "42"
                    Me.cbo8Array(9).Text = "51"
                    Me.cbo8Array(10).Text = "6"
                    pcount = 11
                Else

                    ' At 50 and above, total 6 fills eleven boxes. pcount is 12, so boxes 12 to 22
                    ' are hidden.
                    Me.cbo8Array(1).Text = "111111"
                    Me.cbo8Array(2).Text = "21111"
                    Me.cbo8Array(3).Text = "2211"
                    Me.cbo8Array(4).Text = "222"
                    Me.cbo8Array(5).Text = "3111"
                    Me.cbo8Array(6).Text = "321"
                    Me.cbo8Array(7).Text = "33"
                    Me.cbo8Array(8).Text = "411"
                    Me.cbo8Array(9).Text = "42"
                    Me.cbo8Array(10).Text = "51"
                    Me.cbo8Array(11).Text = "6"
                    pcount = 12
                End If
                For iX = pcount To 22
                    Me.cbo8Array(iX).Visible = False
                Next
            Case "7"
                ' Total 7 uses exact tests for 10, 11 and 20, and ranges ending at 20, 30, 40, 50
                ' and 60. Each test is tried in order, so a value matches the first test it meets.
                If CInt(Me.ComboBox2.Text) = 10 Then
                    Me.cbo8Array(1).Text = "61"
                    Me.cbo8Array(2).Text = "7"
                    pcount = 3
                ElseIf CInt(Me.ComboBox2.Text) = 11 Then
                    Me.cbo8Array(1).Text = "52"
                    Me.cbo8Array(2).Text = "61"
                    Me.cbo8Array(3).Text = "7"
                    pcount = 4
                ElseIf CInt(Me.ComboBox2.Text) < 20 Then
                    Me.cbo8Array(1).Text = "43"
                    Me.cbo8Array(2).Text = "52"
                    Me.cbo8Array(3).Text = "61"
                    Me.cbo8Array(4).Text = "7"
                    pcount = 5
                ElseIf CInt(Me.ComboBox2.Text) = 20 Then
                    ' Exactly 20 gives seven entries, from "331" to "7". Its list does not include
                    ' "4111", which appears only from 30 upward.
                    Me.cbo8Array(1).Text = "331"
                    Me.cbo8Array(2).Text = "421"
                    Me.cbo8Array(3).Text = "43"
                    Me.cbo8Array(4).Text = "511"
                    Me.cbo8Array(5).Text = "52"
                    Me.cbo8Array(6).Text = "61"
                    Me.cbo8Array(7).Text = "7"
                    pcount = 8
                ElseIf CInt(Me.ComboBox2.Text) < 30 Then
                    ' Values 21 to 29 put "322" in front of the seven entries for 20, making eight
                    ' entries, and return 8.
                    Me.cbo8Array(1).Text = "322"
                    Me.cbo8Array(2).Text = "331"
                    Me.cbo8Array(3).Text = "421"
                    Me.cbo8Array(4).Text = "43"
                    Me.cbo8Array(5).Text = "511"
                    Me.cbo8Array(6).Text = "52"
                    Me.cbo8Array(7).Text = "61"
                    Me.cbo8Array(8).Text = "7"
                    pcount = 9
                ElseIf CInt(Me.ComboBox2.Text) < 40 Then
                    ' Values 30 to 39 give eleven entries, adding "2221", "3211" and "4111" in
                    ' ascending string order.
                    Me.cbo8Array(1).Text = "2221"
                    Me.cbo8Array(2).Text = "3211"
                    Me.cbo8Array(3).Text = "322"
                    Me.cbo8Array(4).Text = "331"
                    Me.cbo8Array(5).Text = "4111"
                    Me.cbo8Array(6).Text = "421"
                    Me.cbo8Array(7).Text = "43"
                    Me.cbo8Array(8).Text = "511"
                    Me.cbo8Array(9).Text = "52"
                    Me.cbo8Array(10).Text = "61"
                    Me.cbo8Array(11).Text = "7"
                    pcount = 12
                ElseIf CInt(Me.ComboBox2.Text) < 50 Then
                    ' Values 40 to 49 give thirteen entries, adding "22111" and "31111", and
                    ' return 13.
                    Me.cbo8Array(1).Text = "22111"
                    Me.cbo8Array(2).Text = "2221"
                    Me.cbo8Array(3).Text = "31111"
                    Me.cbo8Array(4).Text = "3211"
                    Me.cbo8Array(5).Text = "322"
                    Me.cbo8Array(6).Text = "331"
                    Me.cbo8Array(7).Text = "4111"
                    Me.cbo8Array(8).Text = "421"
                    Me.cbo8Array(9).Text = "43"
                    Me.cbo8Array(10).Text = "511"
                    Me.cbo8Array(11).Text = "52"
                    Me.cbo8Array(12).Text = "61"
                    Me.cbo8Array(13).Text = "7"
                    pcount = 14
                ElseIf CInt(Me.ComboBox2.Text) < 60 Then
                    ' Values 50 to 59 put "211111" first for fourteen entries, with pcount set to
                    ' 15.
                    Me.cbo8Array(1).Text = "211111"
                    Me.cbo8Array(2).Text = "22111"
                    Me.cbo8Array(3).Text = "2221"
                    Me.cbo8Array(4).Text = "31111"
                    Me.cbo8Array(5).Text = "3211"
                    Me.cbo8Array(6).Text = "322"
                    Me.cbo8Array(7).Text = "331"
                    Me.cbo8Array(8).Text = "4111"
                    Me.cbo8Array(9).Text = "421"
                    Me.cbo8Array(10).Text = "43"
                    Me.cbo8Array(11).Text = "511"
                    Me.cbo8Array(12).Text = "52"
                    Me.cbo8Array(13).Text = "61"
                    Me.cbo8Array(14).Text = "7"
                    pcount = 15
                Else

                    ' At 60 and above, total 7 fills fifteen boxes, starting with "1111111". It
                    ' returns 15, and boxes 16 to 22 are hidden.
                    Me.cbo8Array(1).Text = "1111111"
                    Me.cbo8Array(2).Text = "211111"
                    Me.cbo8Array(3).Text = "22111"
                    Me.cbo8Array(4).Text = "2221"
                    Me.cbo8Array(5).Text = "31111"
                    Me.cbo8Array(6).Text = "3211"
                    Me.cbo8Array(7).Text = "322"
                    Me.cbo8Array(8).Text = "331"
                    Me.cbo8Array(9).Text = "4111"
                    Me.cbo8Array(10).Text = "421"
                    Me.cbo8Array(11).Text = "43"
                    Me.cbo8Array(12).Text = "511"
                    Me.cbo8Array(13).Text = "52"
                    Me.cbo8Array(14).Text = "61"
                    Me.cbo8Array(15).Text = "7"
                    pcount = 16
                End If
                For iX = pcount To 22
                    Me.cbo8Array(iX).Visible = False
                Next
            Case "8"
                ' Total 8 has the longest ladder. There are exact tests for 10, 11, 12, 20 and 30
                ' between its ranges, so 12 gets four entries while 13 to 19 and anything below 10
                ' get five.
                If CInt(Me.ComboBox2.Text) = 10 Then
                    Me.cbo8Array(1).Text = "71"
                    Me.cbo8Array(2).Text = "8"
                    pcount = 3
                ElseIf CInt(Me.ComboBox2.Text) = 11 Then
                    Me.cbo8Array(1).Text = "62"
                    Me.cbo8Array(2).Text = "71"
                    Me.cbo8Array(3).Text = "8"
                    pcount = 4
                ElseIf CInt(Me.ComboBox2.Text) = 12 Then
                    Me.cbo8Array(1).Text = "53"
                    Me.cbo8Array(2).Text = "62"
                    Me.cbo8Array(3).Text = "71"
                    Me.cbo8Array(4).Text = "8"
                    pcount = 5
                ElseIf CInt(Me.ComboBox2.Text) < 20 Then
                    Me.cbo8Array(1).Text = "44"
                    Me.cbo8Array(2).Text = "53"
                    Me.cbo8Array(3).Text = "62"
                    Me.cbo8Array(4).Text = "71"
                    Me.cbo8Array(5).Text = "8"
                    pcount = 6
                ElseIf CInt(Me.ComboBox2.Text) = 20 Then
                    ' Exactly 20 gives eight entries, from "431" to "8". Values 21 to 29 add "332"
                    ' and "422" in front for ten.
                    Me.cbo8Array(1).Text = "431"
                    Me.cbo8Array(2).Text = "44"
                    Me.cbo8Array(3).Text = "521"
                    Me.cbo8Array(4).Text = "53"
                    Me.cbo8Array(5).Text = "611"
                    Me.cbo8Array(6).Text = "62"
                    Me.cbo8Array(7).Text = "71"
                    Me.cbo8Array(8).Text = "8"
                    pcount = 9
                ElseIf CInt(Me.ComboBox2.Text) < 30 Then
                    Me.cbo8Array(1).Text = "332"
                    Me.cbo8Array(2).Text = "422"
                    Me.cbo8Array(3).Text = "431"
                    Me.cbo8Array(4).Text = "44"
                    Me.cbo8Array(5).Text = "521"
                    Me.cbo8Array(6).Text = "53"
                    Me.cbo8Array(7).Text = "611"
                    Me.cbo8Array(8).Text = "62"
                    Me.cbo8Array(9).Text = "71"
                    Me.cbo8Array(10).Text = "8"
                    pcount = 11
                ElseIf CInt(Me.ComboBox2.Text) = 30 Then
                    ' Exactly 30 gives fourteen entries. Values 31 to 39 reach the next branch,
                    ' which adds "2222" first for fifteen.
                    Me.cbo8Array(1).Text = "3221"
                    Me.cbo8Array(2).Text = "3311"
                    Me.cbo8Array(3).Text = "332"
                    Me.cbo8Array(4).Text = "4211"
                    Me.cbo8Array(5).Text = "422"
                    Me.cbo8Array(6).Text = "431"
                    Me.cbo8Array(7).Text = "44"
                    Me.cbo8Array(8).Text = "5111"
                    Me.cbo8Array(9).Text = "521"
                    Me.cbo8Array(10).Text = "53"
                    Me.cbo8Array(11).Text = "611"
                    Me.cbo8Array(12).Text = "62"
                    Me.cbo8Array(13).Text = "71"
                    Me.cbo8Array(14).Text = "8"
                    pcount = 15
                ElseIf CInt(Me.ComboBox2.Text) < 40 Then
                    Me.cbo8Array(1).Text = "2222"
                    Me.cbo8Array(2).Text = "3221"
                    Me.cbo8Array(3).Text = "3311"
                    Me.cbo8Array(4).Text = "332"
                    Me.cbo8Array(5).Text = "4211"
                    Me.cbo8Array(6).Text = "422"
                    Me.cbo8Array(7).Text = "431"
                    Me.cbo8Array(8).Text = "44"
                    Me.cbo8Array(9).Text = "5111"
                    Me.cbo8Array(10).Text = "521"
                    Me.cbo8Array(11).Text = "53"
                    Me.cbo8Array(12).Text = "611"
                    Me.cbo8Array(13).Text = "62"
                    Me.cbo8Array(14).Text = "71"
                    Me.cbo8Array(15).Text = "8"
                    pcount = 16
                ElseIf CInt(Me.ComboBox2.Text) < 50 Then
                    ' Values 40 to 49 give eighteen entries, with "32111" and "41111" inserted
                    ' among the earlier strings, and return 18.
                    Me.cbo8Array(1).Text = "22211"
                    Me.cbo8Array(2).Text = "2222"
                    Me.cbo8Array(3).Text = "32111"
                    Me.cbo8Array(4).Text = "3221"
                    Me.cbo8Array(5).Text = "3311"
                    Me.cbo8Array(6).Text = "332"
                    Me.cbo8Array(7).Text = "41111"
                    Me.cbo8Array(8).Text = "4211"
                    Me.cbo8Array(9).Text = "422"
                    Me.cbo8Array(10).Text = "431"
                    Me.cbo8Array(11).Text = "44"
                    Me.cbo8Array(12).Text = "5111"
                    Me.cbo8Array(13).Text = "521"
                    Me.cbo8Array(14).Text = "53"
                    Me.cbo8Array(15).Text = "611"
                    Me.cbo8Array(16).Text = "62"
                    Me.cbo8Array(17).Text = "71"
                    Me.cbo8Array(18).Text = "8"
                    pcount = 19
                ElseIf CInt(Me.ComboBox2.Text) < 60 Then
                    ' Values 50 to 59 fill twenty boxes, so only boxes 21 and 22 are hidden.
                    Me.cbo8Array(1).Text = "221111"
                    Me.cbo8Array(2).Text = "22211"
                    Me.cbo8Array(3).Text = "2222"
                    Me.cbo8Array(4).Text = "311111"
                    Me.cbo8Array(5).Text = "32111"
                    Me.cbo8Array(6).Text = "3221"
                    Me.cbo8Array(7).Text = "3311"
                    Me.cbo8Array(8).Text = "332"
                    Me.cbo8Array(9).Text = "41111"
                    Me.cbo8Array(10).Text = "4211"
                    Me.cbo8Array(11).Text = "422"
                    Me.cbo8Array(12).Text = "431"
                    Me.cbo8Array(13).Text = "44"
                    Me.cbo8Array(14).Text = "5111"
                    Me.cbo8Array(15).Text = "521"
                    Me.cbo8Array(16).Text = "53"
                    Me.cbo8Array(17).Text = "611"
                    Me.cbo8Array(18).Text = "62"
                    Me.cbo8Array(19).Text = "71"
                    Me.cbo8Array(20).Text = "8"
                    pcount = 21
                ElseIf CInt(Me.ComboBox2.Text) < 70 Then
                    ' Values 60 to 69 fill twenty-one boxes, and the hide loop runs only for box
                    ' 22.
                    Me.cbo8Array(1).Text = "2111111"
                    Me.cbo8Array(2).Text = "221111"
                    Me.cbo8Array(3).Text = "22211"
                    Me.cbo8Array(4).Text = "2222"
                    Me.cbo8Array(5).Text = "311111"
                    Me.cbo8Array(6).Text = "32111"
                    Me.cbo8Array(7).Text = "3221"
                    Me.cbo8Array(8).Text = "3311"
                    Me.cbo8Array(9).Text = "332"
                    Me.cbo8Array(10).Text = "41111"
                    Me.cbo8Array(11).Text = "4211"
                    Me.cbo8Array(12).Text = "422"
                    Me.cbo8Array(13).Text = "431"
                    Me.cbo8Array(14).Text = "44"
                    Me.cbo8Array(15).Text = "5111"
                    Me.cbo8Array(16).Text = "521"
                    Me.cbo8Array(17).Text = "53"
                    Me.cbo8Array(18).Text = "611"
                    Me.cbo8Array(19).Text = "62"
                    Me.cbo8Array(20).Text = "71"
                    Me.cbo8Array(21).Text = "8"
                    pcount = 22
                Else

                    ' At 70 and above, all 22 boxes are filled and pcount is 23. The loop "For iX
                    ' = 23 To 22" then runs zero times, every box stays visible, and the method
                    ' returns 22. No other branch fills every box.
                    Me.cbo8Array(1).Text = "11111111"
                    Me.cbo8Array(2).Text = "2111111"
                    Me.cbo8Array(3).Text = "221111"
                    Me.cbo8Array(4).Text = "22211"
                    Me.cbo8Array(5).Text = "2222"
                    Me.cbo8Array(6).Text = "311111"
                    Me.cbo8Array(7).Text = "32111"
                    Me.cbo8Array(8).Text = "3221"
                    Me.cbo8Array(9).Text = "3311"
                    Me.cbo8Array(10).Text = "332"
                    Me.cbo8Array(11).Text = "41111"
                    Me.cbo8Array(12).Text = "4211"
                    Me.cbo8Array(13).Text = "422"
                    Me.cbo8Array(14).Text = "431"
                    Me.cbo8Array(15).Text = "44"
                    Me.cbo8Array(16).Text = "5111"
                    Me.cbo8Array(17).Text = "521"
                    Me.cbo8Array(18).Text = "53"
                    Me.cbo8Array(19).Text = "611"
                    Me.cbo8Array(20).Text = "62"
                    Me.cbo8Array(21).Text = "71"
                    Me.cbo8Array(22).Text = "8"
                    pcount = 23
                End If
                For iX = pcount To 22
                    Me.cbo8Array(iX).Visible = False
                Next
        End Select
        ' The result is pcount minus one because pcount points one past the last filled box.
        ' Callers get 22 at most, and -1 when ComboBox1 held an unmatched value.
        Return pcount - 1
    End Function
End Class
