' Drives a form's filter panels over number combinations held in comb, whose rows start at 1 and
' whose columns 1 to N come from ComboBox1. Each radio-button handler shows its group box and
' labels its checkboxes with the possible category values. It then stores a category string for
' every row in EOResult, ConsecResult, LowHighResult or SpreadResult, and relists every row in
' ListBox1 with that category. The matching filter button selects each list row whose stored
' category equals the text of a checked box, so the radio handler must run first for the current
' comb. The sum filter instead tests sumResult against numeric ranges parsed from checkbox text;
' row a always maps to list index a-1.
Imports osm
Imports System.Data.sqlclient
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO.IsolatedStorage
Imports System.io.path
Imports Microsoft.VisualBasic
Imports ChartFX.WinForms

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Code for SUM filter"
    ''' <summary>
    ''' Changing the number of sum ranges resizes the visible range boxes and blanks the ten sum
    ''' labels. When comb2 has rows past index 0, it also reruns SumAnalyze.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        ShowSumRanges()
        For a = 1 To 10
            lblsum(a).Text = ""
        Next
        If UBound(comb2) > 0 Then SumAnalyze()
    End Sub

    ''' <summary>
    ''' Shows all ten range boxes, then hides those past the count in ComboBox3; a count of 4 leaves
    ''' cbo2Array(5) to cbo2Array(10) hidden. spreadCalc runs only after visibility is settled.
    ''' </summary>
    Sub ShowSumRanges()
        For a = 1 To 10
            cbo2Array(a).Visible = True
        Next

        For a = CInt(ComboBox3.Text) + 1 To 10
            cbo2Array(a).Visible = False
        Next
        spreadCalc()
    End Sub

    ''' <summary>
    ''' Selects every ListBox1 row whose sumResult falls inside any checked range, with both ends
    ''' included: a box labelled "100 - 120" matches sums of 100 and of 120.
    ''' </summary>
    Private Sub cmdSumFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSumFilter.Click
        Try
            progressbarON()
            Dim a, c, d As Integer
            ' Disabling the button stops a second click, handled during DoEvents, from starting
            ' the loop again; Finally re-enables it.
            cmdSumFilter.Enabled = False
            Dim tmpStr() As String
            ListBox1.ClearSelected()
            For a = 1 To UBound(comb)
                Application.DoEvents()
                For d = 1 To CInt(ComboBox3.Text)
                    If cbo2Array(d).Checked = True Then
                        ' Box text must be "low - high" split by " - ". A missing part or a
                        ' non-numeric part throws, and the Catch then runs cmdClear_Click.
                        tmpStr = Split(cbo2Array(d).Text, " - ")
                        If sumResult(a) >= CInt(tmpStr(0)) And sumResult(a) <= CInt(tmpStr(1)) Then
                            ListBox1.SetSelected(a - 1, True)
                            ' Once a row is selected, no further ranges are tested for it; the
                            ' outer loop moves on to the next row.
                            Exit For
                        End If
                    End If
                Next d
                c = 0
            Next a
            ' Leaving early inside Try still runs Finally, so the button and progress bar are
            ' restored.
            Exit Sub
        Catch ex As Exception
            cmdClear_Click(sender, e)
        Finally
            cmdSumFilter.Enabled = True
            progressbarOFF()
        End Try

    End Sub
    Sub Chk2Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region


    Sub Chk3Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#Region "Code for even and Odd Filters"


    ''' <summary>
    ''' When checked, labels N+1 boxes with every possible even/odd split and computes each row's
    ''' split as "evens - odds".
    ''' </summary>
    Private Sub RBEvenOdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBEvenOdd.CheckedChanged
        Try
            Dim bRes, bRes1, a, b, c As Integer
            Dim tmpString As String
            ' The bar is switched on only for more than 500 rows, but Finally calls progressbarOFF
            ' in every case.
            If UBound(comb) > 500 Then progressbarON()
            If RBEvenOdd.Checked = True Then
                makeinvisible()
                gbEvenOddFilter.Visible = True
                gbEvenOddFilter.BringToFront()
                a = CInt(ComboBox1.Text)
                b = 0
                ' Hides all nine boxes, then labels N+1 of them from "N - 0" down to "0 - N"; N =
                ' 5 gives "5 - 0", "4 - 1" … "0 - 5". This needs N of at most 8.
                For bRes = 1 To 9
                    cbo3Array(bRes).Visible = False
                Next
                For bRes = 1 To CInt(ComboBox1.Text) + 1
                    cbo3Array(bRes).Visible = True
                    cbo3Array(bRes).Text = a & " - " & b
                    a = a - 1
                    b = b + 1
                Next
                ListBox1.Items.Clear()
                ' Sized to comb's row count; index 0 stays empty because rows start at 1.
                ReDim EOResult(UBound(comb))

                For bRes = 1 To UBound(comb)
                    Application.DoEvents()
                    tmpString = bRes.ToString & ") "
                    For a = 1 To CInt(ComboBox1.Text)
                        If CInt(comb(bRes, a)) Mod 2 = 0 Then
                            c = c + 1
                        Else
                            bRes1 = bRes1 + 1
                        End If
                        tmpString = tmpString & comb(bRes, a).ToString
                        If a <> CInt(ComboBox1.Text) Then tmpString = tmpString & ","
                    Next a
                    ' For 2,7,8,11,14 the evens are 2, 8 and 14 and the odds are 7 and 11, giving
                    ' "3 - 2". This is the same text format as the box labels, so cmdEOFilter can
                    ' compare strings directly.
                    EOResult(bRes) = c & " - " & bRes1
                    tmpString = tmpString & " - " & EOResult(bRes)
                    ListBox1.Items.Add(tmpString)
                    tmpString = ""
                    ' Counters are reset per row, or counts would carry into the next combination.
                    c = 0
                    bRes1 = 0
                Next bRes
            End If
            Exit Sub
        Catch ex As Exception
            cmdClear_Click(sender, e)
            Exit Sub
        Finally
            progressbarOFF()
        End Try
    End Sub

    ''' <summary>
    ''' Selects rows whose EOResult exactly equals the text of a checked box. It relies on EOResult
    ''' having been filled for the current comb; otherwise the lookup throws and the Catch clears.
    ''' </summary>
    Private Sub cmdEOFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEOFilter.Click
        Try
            progressbarON()
            Dim bRes, itm As Integer
            cmdEOFilter.Enabled = False
            ListBox1.ClearSelected()
            For bRes = 1 To UBound(comb)
                Application.DoEvents()
                For itm = 1 To CInt(ComboBox1.Text) + 1
                    If cbo3Array(itm).Checked = True Then
                        If EOResult(bRes) = cbo3Array(itm).Text Then
                            ListBox1.SetSelected(bRes - 1, True)
                            Exit For
                        End If
                    End If
                Next itm
            Next bRes
        Catch ex As Exception
            cmdClear_Click(sender, e)
        Finally
            cmdEOFilter.Enabled = True
            progressbarOFF()
        End Try
    End Sub


    Sub Chk4Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Each label is one way to split N numbers into runs of consecutive values. There are 3, 5, 7,
    ''' 11, 15 and 22 labels for N of 3 to 8, the same counts cmdConsecutiveFilter uses.
    ''' </summary>
    Sub PopulateConsecutive()
        Dim a As Integer
        ' Shows all 22 boxes first, and each case then hides those past its count. "8" hides none.
        ' A ComboBox1 value outside 3 to 8 matches no case, leaving all 22 visible with their
        ' earlier text.
        For a = 1 To 22
            cbo4Array(a).Visible = True
        Next a
        Select Case ComboBox1.Text
            Case "3"
                cbo4Array(1).Text = "111"
                cbo4Array(2).Text = "21"
                cbo4Array(3).Text = "3"
                For a = 4 To 22
                    cbo4Array(a).Visible = False
                Next a
            Case "4"
                cbo4Array(1).Text = "1111"
                cbo4Array(2).Text = "211"
                cbo4Array(3).Text = "22"
                cbo4Array(4).Text = "31"
                cbo4Array(5).Text = "4"
                For a = 6 To 22
                    cbo4Array(a).Visible = False
                Next a
            Case "5"
                cbo4Array(1).Text = "11111"
                cbo4Array(2).Text = "2111"
                cbo4Array(3).Text = "221"
                cbo4Array(4).Text = "311"
                cbo4Array(5).Text = "32"
                cbo4Array(6).Text = "41"
                cbo4Array(7).Text = "5"
                For a = 8 To 22
                    cbo4Array(a).Visible = False
                Next a
            Case "6"
                cbo4Array(1).Text = "111111"
                cbo4Array(2).Text = "21111"
                cbo4Array(3).Text = "2211"
                cbo4Array(4).Text = "222"
                cbo4Array(5).Text = "3111"
                cbo4Array(6).Text = "321"
                cbo4Array(7).Text = "33"
                cbo4Array(8).Text = "411"
                cbo4Array(9).Text = "42"
                cbo4Array(10).Text = "51"
                cbo4Array(11).Text = "6"
                For a = 12 To 22
                    cbo4Array(a).Visible = False
                Next a
            Case "7"
                cbo4Array(1).Text = "1111111"
                cbo4Array(2).Text = "211111"
                cbo4Array(3).Text = "22111"
                cbo4Array(4).Text = "2221"
                cbo4Array(5).Text = "31111"
                cbo4Array(6).Text = "3211"
                cbo4Array(7).Text = "322"
                cbo4Array(8).Text = "331"
                cbo4Array(9).Text = "4111"
                cbo4Array(10).Text = "421"
                cbo4Array(11).Text = "43"
                cbo4Array(12).Text = "511"
                cbo4Array(13).Text = "52"
                cbo4Array(14).Text = "61"
                cbo4Array(15).Text = "7"
                For a = 16 To 22
                    cbo4Array(a).Visible = False
                Next a
            Case "8"
                cbo4Array(1).Text = "11111111"
                cbo4Array(2).Text = "2111111"
                cbo4Array(3).Text = "221111"
                cbo4Array(4).Text = "22211"
                cbo4Array(5).Text = "2222"
                cbo4Array(6).Text = "311111"
                cbo4Array(7).Text = "32111"
                cbo4Array(8).Text = "3221"
                cbo4Array(9).Text = "3311"
                cbo4Array(10).Text = "332"
                cbo4Array(11).Text = "41111"
                cbo4Array(12).Text = "4211"
                cbo4Array(13).Text = "422"
                cbo4Array(14).Text = "431"
                cbo4Array(15).Text = "44"
                cbo4Array(16).Text = "5111"
                cbo4Array(17).Text = "521"
                cbo4Array(18).Text = "53"
                cbo4Array(19).Text = "611"
                cbo4Array(20).Text = "62"
                cbo4Array(21).Text = "71"
                cbo4Array(22).Text = "8"
        End Select
    End Sub

    ''' <summary>
    ''' When checked, it fills the run-pattern boxes and builds each row's pattern of
    ''' consecutive-run lengths into ConsecResult.
    ''' </summary>
    Private Sub RBConsectutive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBConsectutive.CheckedChanged
        Try
            Dim a, c, d As Integer
            Dim tmpString As String
            Dim runPattern As String
            Dim consArr() As Integer
            If UBound(comb) > 500 Then progressbarON()
            If RBConsectutive.Checked = True Then
                makeinvisible()
                gbConsectutiveFilter.Visible = True
                gbConsectutiveFilter.BringToFront()
                PopulateConsecutive()
                ReDim consArr(CInt(ComboBox1.Text) - 1)
                c = 0
                ListBox1.Items.Clear()
                ReDim ConsecResult(UBound(comb))
                For a = 1 To UBound(comb)
                    Application.DoEvents()
                    tmpString = a.ToString & ") "
                    ' Each row starts with N runs of length one. Every consecutive pair found
                    ' merges two runs, so the array ends with one element per run and its elements
                    ' sum to N.
                    ReDim consArr(CInt(ComboBox1.Text) - 1)
                    For d = 0 To CInt(ComboBox1.Text) - 1
                        consArr(d) = 1
                    Next
                    For x As Integer = 1 To CInt(ComboBox1.Text)
                        If x <> CInt(ComboBox1.Text) Then
                            ' Trace for 3,4,5,9,12: 3→4 shrinks to four elements and makes slot 0
                            ' equal 2, and 4→5 shrinks to three and makes slot 0 equal 3. 5→9 and
                            ' 9→12 each move c on, leaving 3,1,1.
                            If comb(a, x) = comb(a, x + 1) - 1 Then
                                ' Dropping the last slot is harmless because c never passes the
                                ' number of runs found so far, so the runs being counted stay
                                ' within the kept slots.
                                ReDim Preserve consArr(UBound(consArr) - 1)
                                consArr(c) = consArr(c) + 1
                            Else
                                c = c + 1
                            End If
                        End If
                        tmpString = tmpString & comb(a, x).ToString
                        If x <> CInt(ComboBox1.Text) Then tmpString = tmpString & ","
                    Next x
                    ' Run lengths go through Sort before joining. The joined digits must equal a
                    ' label such as "311" character for character, so their order after Sort
                    ' decides which boxes match.
                    Sort(consArr)
                    For z = 0 To UBound(consArr)
                        runPattern = runPattern & consArr(z)
                    Next
                    ConsecResult(a) = runPattern
                    tmpString = tmpString & " - " & ConsecResult(a)
                    ListBox1.Items.Add(tmpString)
                    tmpString = ""
                    runPattern = ""
                    ' c and runPattern are cleared per row so each pattern starts from the first
                    ' run.
                    c = 0
                Next

            End If
            Exit Sub
        Catch ex As Exception
            ' Unlike the other handlers, a failure here shows the message instead of calling
            ' cmdClear_Click.
            MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.Information, "Information")
            Exit Sub
        Finally
            progressbarOFF()
        End Try
    End Sub

    Private Sub cmdConsecutiveFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConsecutiveFilter.Click
        Try
            Dim a, b, c As Integer
            progressbarON()
            cmdConsecutiveFilter.Enabled = False
            ListBox1.ClearSelected()
            ' c is the number of labelled boxes for N, matching PopulateConsecutive. Any other
            ' value leaves c at 0, so no box is tested and nothing is selected.
            Select Case ComboBox1.Text
                Case "3"
                    c = 3
                Case "4"
                    c = 5
                Case "5"
                    c = 7
                Case "6"
                    c = 11
                Case "7"
                    c = 15
                Case "8"
                    c = 22
            End Select

            For a = 1 To UBound(comb)
                Application.DoEvents()
                For b = 1 To c
                    If cbo4Array(b).Checked = True Then
                        If ConsecResult(a) = cbo4Array(b).Text Then
                            ListBox1.SetSelected(a - 1, True)
                            Exit For
                        End If
                    End If
                Next b
            Next a
        Catch ex As Exception
            MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.Information, "Information")
        Finally
            cmdConsecutiveFilter.Enabled = True
            progressbarOFF()
        End Try
    End Sub
    Sub Chk5Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Labels boxes "N - 0" to "0 - N" like the even/odd panel, then counts each row's values at or
    ''' below half of ComboBox2 as low and the rest as high.
    ''' </summary>
    Private Sub RBLowHigh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBLowHigh.CheckedChanged
        Try
            Dim bRes, itm, hl, c1, c2 As Integer
            Dim tmpString As String
            If UBound(comb) > 500 Then progressbarON()
            If RBLowHigh.Checked = True Then
                makeinvisible()
                gbLowHighFilter.Visible = True
                gbLowHighFilter.BringToFront()
                itm = CInt(ComboBox1.Text)
                hl = 0
                For bRes = 1 To 9
                    cbo5Array(bRes).Visible = False
                Next
                For bRes = 1 To CInt(ComboBox1.Text) + 1
                    cbo5Array(bRes).Visible = True
                    cbo5Array(bRes).Text = itm & " - " & hl
                    itm = itm - 1
                    hl = hl + 1
                Next
                ListBox1.Items.Clear()
                ReDim LowHighResult(UBound(comb))
                For bRes = 1 To UBound(comb)
                    Application.DoEvents()
                    tmpString = bRes.ToString & ") "
                    For itm = 1 To CInt(ComboBox1.Text)
                        ' hl, which counted labels above, is reused as the threshold through
                        ' integer division. ComboBox2 = 49 gives 24, so 3,17,24,25,40 has three
                        ' low and two high, stored as "3 - 2".
                        hl = CInt(ComboBox2.Text) \ 2
                        If comb(bRes, itm) <= hl Then
                            c2 = c2 + 1
                        Else
                            c1 = c1 + 1
                        End If
                        tmpString = tmpString & comb(bRes, itm).ToString
                        If itm <> CInt(ComboBox1.Text) Then tmpString = tmpString & ","
                    Next itm
                    ' The low count comes first, to match the label order.
                    LowHighResult(bRes) = c2 & " - " & c1
                    tmpString = tmpString & " - " & LowHighResult(bRes)
                    ListBox1.Items.Add(tmpString)
                    tmpString = ""
                    c1 = 0
                    c2 = 0
                Next bRes
            End If
            Exit Sub
        Catch
            cmdClear_Click(sender, e)
            Exit Sub
        Finally
            progressbarOFF()
        End Try

    End Sub

    ''' <summary>
    ''' Selects rows whose LowHighResult exactly equals a checked box's text, and needs RBLowHigh to
    ''' have filled LowHighResult first.
    ''' </summary>
    Private Sub cmdLowHighFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLowHighFilter.Click
        Try
            Dim bRes, itm As Integer
            progressbarON()
            cmdLowHighFilter.Enabled = False
            ListBox1.ClearSelected()
            For bRes = 1 To UBound(comb)
                Application.DoEvents()
                For itm = 1 To CInt(ComboBox1.Text) + 1
                    If cbo5Array(itm).Checked = True Then
                        If LowHighResult(bRes) = cbo5Array(itm).Text Then
                            ListBox1.SetSelected(bRes - 1, True)
                            Exit For
                        End If
                    End If
                Next itm
            Next bRes
        Catch ex As Exception
            cmdClear_Click(sender, e)
        Finally
            cmdLowHighFilter.Enabled = True
            progressbarOFF()
        End Try
    End Sub
    Sub Chk6Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' When checked, it splits the range from N-1 to ComboBox2-1 into up to ten labelled bands and
    ''' stores each row's last value minus its first in SpreadResult.
    ''' </summary>
    Private Sub RBSpread_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBSpread.CheckedChanged
        Dim bRes, itm, a, b, tCount, max, maxCalc, calc As Integer
        Dim tmpString As String
        Dim tmpFirst, tmpSecond, tmpResult As Double
        Try
            If UBound(comb) > 500 Then progressbarON()
            If RBSpread.Checked = True Then
                makeinvisible()
                gbSpreadFilter.Visible = True
                gbSpreadFilter.BringToFront()

                For bRes = 1 To 10
                    cbo6Array(bRes).Visible = False
                Next bRes

                a = CInt(ComboBox1.Text) - 1
                b = CInt(ComboBox2.Text) - 1
                calc = b - a
                If calc < 20 Then
                    ' Below a gap of 20, half the gap sets the band count. A gap under 2 gives 0
                    ' bands, and dividing by tCount then throws into the Catch, which clears.
                    tCount = calc \ 2
                Else
                    tCount = 10
                End If
                maxCalc = (CInt(ComboBox2.Text) - 1 - (CInt(ComboBox1.Text) - 1))
                ' Band width step. N = 6 and ComboBox2 = 49 give a gap of 43, ten bands and a step
                ' of 4, producing 5-9, 10-14 … 40-44.
                max = maxCalc \ tCount
                itm = CInt(ComboBox1.Text) - 1 ' this is the min from the above comboboxes
                a = itm
                b = itm + max
                For bRes = 1 To tCount
                    ' The band overshooting the top is clipped to ComboBox2-1 and ends the
                    ' labelling; in the example above, 45-49 becomes "45 - 48" and nine boxes
                    ' show.
                    If b > CInt(ComboBox2.Text) - 1 And a < CInt(ComboBox2.Text) - 1 Then
                        b = CInt(ComboBox2.Text) - 1
                        cbo6Array(bRes).Text = a & " - " & b
                        cbo6Array(bRes).Visible = True
                        Exit For
                    ElseIf a < CInt(ComboBox2.Text) - 1 Then
                        cbo6Array(bRes).Visible = True
                        ' A band that would stop one short of the top is widened to reach it, so
                        ' no single value is left without a band.
                        If b = CInt(ComboBox2.Text) - 2 Then
                            b = CInt(ComboBox2.Text) - 1
                        End If
                        cbo6Array(bRes).Text = a & " - " & b
                        a = a + max + 1
                        b = b + max + 1

                    End If
                Next bRes

                ListBox1.Items.Clear()
                ReDim SpreadResult(UBound(comb))
                For bRes = 1 To UBound(comb)
                    Application.DoEvents()
                    tmpString = bRes.ToString & ") "
                    For itm = 1 To CInt(ComboBox1.Text)
                        ' Only the first and the Nth values matter for the spread.
                        If itm = 1 Then
                            tmpFirst = comb(bRes, itm)
                        ElseIf itm = CInt(ComboBox1.Text) Then
                            tmpSecond = comb(bRes, itm)
                        End If
                        tmpString = tmpString & comb(bRes, itm).ToString
                        If itm <> CInt(ComboBox1.Text) Then tmpString = tmpString & ","
                    Next itm
                    ' For 3,17,24,25,40 the spread is 40 - 3 = 37.
                    tmpResult = tmpSecond - tmpFirst
                    SpreadResult(bRes) = tmpResult
                    tmpString = tmpString & " - " & SpreadResult(bRes)
                    ListBox1.Items.Add(tmpString)
                    tmpString = ""
                    ' Cleared per row so the next combination's spread is not mixed with this one.
                    tmpFirst = 0.0
                    tmpSecond = 0.0
                    tmpResult = 0.0
                Next bRes
            End If
            Exit Sub
        Catch
            cmdClear_Click(sender, e)
            Exit Sub
        Finally
            progressbarOFF()
        End Try

    End Sub

#End Region


End Class
