' Generates lottery-style number combinations and manages the number-selection grid, the generated
' list and the reset actions on the main form. The user ticks numbers in cboArray, with the pool
' size taken from ComboBox2 and the count picked per line from ComboBox1. FindUniqueCombinations
' walks the chosen numbers in arr in lexicographic order and writes the lines into GlobalVar.comb,
' capped at 10,000 rows. GlobalVar.comb is the shared store: RBOFF and RBSumFilter rebuild
' ListBox1 from it, and mnuDelete removes rows from it or rewrites the open results file. The
' clear handlers return controls and globals to a 49/6 default, and the filter handlers are re-run
' after the pool changes or rows are deleted so their displays follow the current data.
Imports System.data.oleDB
Imports System.drawing.printing
Imports System.IO
Imports System.Net.Mail

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Computes n choose r as n! / (r! * (n-r)!), using the function's own name as a temporary to
    ''' hold (n-r)! first; for n 49 and r 6 this gives 13,983,816. Rounding to zero places removes
    ''' any fraction left over from the Double division.
    ''' </summary>
    Private Function UniqueCombinations(ByRef n As Integer, ByRef r As Integer) As Double
        'n total
        'r balls drawn
        UniqueCombinations = FindFactorial(n - r)
        Return System.Math.Round(FindFactorial(n) / (UniqueCombinations * FindFactorial(r)), 0)
    End Function

    ''' <summary>
    ''' Returns a whole number from lowerbound to upperbound inclusive: Rnd lies in [0,1), so with
    ''' bounds 1 and 49 the product lies in [1,50) and Int cuts it to 1..49.
    ''' </summary>
    Private Function Get_RANDOM(ByRef lowerbound As Integer, ByRef upperbound As Integer) As Single
        Return Int((upperbound - lowerbound + 1) * Rnd() + lowerbound)
    End Function


    ''' <summary>
    ''' Sorts the array in place into descending order with a bubble sort; each pass pushes the
    ''' smallest remaining value to the end, so {3,9,5} becomes {9,5,3}.
    ''' </summary>
    Private Sub Sort(ByRef sortArray() As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim temp As Integer

        Try
            For i = LBound(sortArray) To UBound(sortArray)
                For j = LBound(sortArray) To UBound(sortArray) - i - 1
                    If sortArray(j + 1) > sortArray(j) Then
                        temp = sortArray(j)
                        sortArray(j) = sortArray(j + 1)
                        sortArray(j + 1) = temp
                    End If
                Next j
            Next i
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills GlobalVar.comb with every pick-sized selection from the first NofNumbers entries of
    ''' arr, one row per selection. With arr holding 5,12,20,31 and pick 3, the rows are 5,12,20
    ''' then 5,12,31 then 5,20,31 then 12,20,31. The row count comes from total while the walk uses
    ''' NofNumbers, so the two are expected to match.
    ''' </summary>
    Private Sub FindUniqueCombinations(ByRef pick As Integer, ByRef total As Integer)
        Dim k As Integer
        Dim j As Integer
        Dim i As Integer
        Dim col As Integer
        Dim endpoint As Double
        Dim row As Integer


        Try
            endpoint = UniqueCombinations(total, pick)
            ' Caps the rows at 10,000 so a large pool cannot allocate millions of rows.
            If endpoint >= 10000 Then endpoint = 10000
            ' Rows run from 1 to endpoint and columns from 1 to the ComboBox1 value, leaving index
            ' 0 unused; pick must not exceed the column count.
            ReDim GlobalVar.comb(endpoint, CInt(ComboBox1.Text))
            Dim positions(pick) As Integer


            ' Starts from the first selection, positions 1,2,...,pick; positions(0) is never used.
            For i = 1 To pick
                positions(i) = i
            Next i
            For row = 1 To CInt(endpoint)
                ' Lets the form repaint and respond while up to 10,000 rows are built.
                Application.DoEvents()
                ' First display combination
                For k = 1 To pick
                    GlobalVar.comb(row, k) = arr(positions(k))
                Next k
                ' positions always holds strictly increasing positions in arr, and column col can go
                ' no higher than NofNumbers - (pick - col). When the last column is at its top,
                ' the rightmost column with room is bumped and every column after it restarts just
                ' above it. With NofNumbers 7 and pick 3, 1,2,7 becomes 1,3,4.
                If positions(pick) = NofNumbers Then
                    'advance to the next combinations
                    For col = pick - 1 To 1 Step -1
                        Application.DoEvents()
                        If positions(col) <> NofNumbers - (pick - col) Then
                            positions(col) += 1
                            For j = col + 1 To pick
                                positions(j) = positions(j - 1) + 1
                            Next
                            Exit For
                        End If
                    Next col
                Else : positions(pick) = positions(pick) + 1
                End If

                ' Runs after the current row is stored, so it fires only when the 10,000th row has
                ' been written and the loop would end anyway; the status label tells the user the
                ' list was cut off.
                If row >= 10000 Then
                    LblStatus.Text = "10,000 result limit reached!"
                    Exit Sub
                End If
            Next row

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Handles a change of pool size: clears the filters, shows number boxes 1 to N and hides and
    ''' unticks the rest, then sets each box's horizontal position.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        clearFilters()
        Dim i As Integer
        For i = 1 To 79
            If i > CInt(ComboBox2.Text) Then
                cboArray(i).Visible = False
                cboArray(i).Checked = False
            Else : cboArray(i).Visible = True
            End If
        Next i

        Dim xpos As Integer
        ' Boxes are grouped by tens into columns (1-9, 10-19, ...), with each group 24 pixels
        ' right of the previous one. The start moves 13 pixels left for each extra group so the
        ' grid stays centred; for N 49 it starts at 54, so 1-9 sit at 54, 10-19 at 78 and 40-49 at
        ' 150. Values outside 10-79 leave the positions unchanged.
        Select Case CInt(ComboBox2.Text)
            Case 10, 11, 12, 13, 14, 15, 16, 17, 18, 19
                xpos = 93
                For i = 1 To 79
                    cboArray(i).Left = xpos
                    If i = 9 Or i = 19 Or i = 29 Or i = 39 Or i = 49 Or i = 59 Or i = 69 Then
                        xpos += 24
                    End If
                Next i
            Case 20, 21, 22, 23, 24, 25, 26, 27, 28, 29
                xpos = 80
                For i = 1 To 79
                    cboArray(i).Left = xpos
                    If i = 9 Or i = 19 Or i = 29 Or i = 39 Or i = 49 Or i = 59 Or i = 69 Or i = 79 Then
                        xpos += 24
                    End If
                Next i
            Case 30, 31, 32, 33, 34, 35, 36, 37, 38, 39
                xpos = 67
                For i = 1 To 79
                    cboArray(i).Left = xpos
                    If i = 9 Or i = 19 Or i = 29 Or i = 39 Or i = 49 Or i = 59 Or i = 69 Or i = 79 Then
                        xpos += 24
                    End If
                Next i
            Case 40, 41, 42, 43, 44, 45, 46, 47, 48, 49
                xpos = 54
                For i = 1 To 79
                    cboArray(i).Left = xpos
                    If i = 9 Or i = 19 Or i = 29 Or i = 39 Or i = 49 Or i = 59 Or i = 69 Or i = 79 Then
                        xpos += 24
                    End If
                Next i
            Case 50, 51, 52, 53, 54, 55, 56, 57, 58, 59
                xpos = 41
                For i = 1 To 79
                    cboArray(i).Left = xpos
                    If i = 9 Or i = 19 Or i = 29 Or i = 39 Or i = 49 Or i = 59 Or i = 69 Or i = 79 Then
                        xpos += 24
                    End If
                Next i
            Case 60, 61, 62, 63, 64, 65, 66, 67, 68, 69
                xpos = 28
                For i = 1 To 79
                    cboArray(i).Left = xpos
                    If i = 9 Or i = 19 Or i = 29 Or i = 39 Or i = 49 Or i = 59 Or i = 69 Or i = 79 Then
                        xpos += 24
                    End If
                Next i
            Case 70, 71, 72, 73, 74, 75, 76, 77, 78, 79
                xpos = 15
                For i = 1 To 79
                    cboArray(i).Left = xpos
                    If i = 9 Or i = 19 Or i = 29 Or i = 39 Or i = 49 Or i = 59 Or i = 69 Or i = 79 Then
                        xpos += 24
                    End If
                Next i
        End Select
        ' Re-runs the filter and count handlers so their displays match the new pool.
        RBSumFilter_CheckedChanged(sender, e)
        RBSpread_CheckedChanged(sender, e)
        RBRow_CheckedChanged(sender, e)
        RBColumn_CheckedChanged(sender, e)
        RBFavorite_CheckedChanged(sender, e)
        Chk1Click(sender, e)
    End Sub

    ''' <summary>
    ''' Ticks one more number at random from the current pool, switching the view back to the plain
    ''' list first.
    ''' </summary>
    Private Sub cmdRandom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRandom.Click
        Dim random As Single
        RBOFF.Checked = True
        If count < CInt(ComboBox2.Text) Then
            ' Draws again until it hits an unticked box; this ends only because count below the
            ' pool size means at least one unticked box is left.
            Do
                random = Get_RANDOM(1, CInt(ComboBox2.Text))
            Loop While cboArray(random).Checked = True

            cboArray(random).Checked = True

            'list random counts
            Chk1Click(sender, e)
        Else
            MsgBox("All numbers are selected!", MsgBoxStyle.Critical, "All numbers selected")
        End If
    End Sub

    ''' <summary>
    ''' Resets the whole form to its start-up state: a 49-number pool with 6 picked, no ticks, no
    ''' generated lines, no open database and empty analysis arrays.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        Dim i As Integer
        viewnum = False
        DBOpen = False
        GroupBox1.Visible = True
        GroupBox2.Visible = True
        GroupBox1.BringToFront()
        GroupBox2.BringToFront()
        RBOFF.Checked = True
        progressbarOFF()
        ' Restores each number box to the default background colour as well as unticking it.
        For i = 1 To 79
            cboArray(i).Checked = False
            cboArray(i).BackColor = Color.FromArgb(234, 218, 245)
        Next i
        Chk1Click(sender, e)
        ListBox1.Items.Clear()
        ' Shrinking the arrays to size zero makes every later loop over UBound(...) run zero times
        ' until new data is generated or loaded.
        ReDim GlobalVar.comb(0, 0)
        ReDim comb2(0, 0)
        clearFilters()
        GlobalVar.IsDelete = False
        GlobalVar.opendb = False
        GlobalVar.LotteryName2 = ""
        GlobalVar.NFilename2 = ""
        GlobalVar.criteria2 = ""
        GlobalVar.dbopen4analysis = False
        ' Default pool of 49 with 6 drawn, for both analysis sets; lastDraws resets to 100.
        GlobalVar.totalNumbers = 49
        GlobalVar.numbersDrawn = 6
        GlobalVar.hitPercent = True
        GlobalVar.totalNumbers2 = 49
        GlobalVar.numbersDrawn2 = 6
        ReDim GlobalVar.vars2(6)
        ReDim GlobalVar.nc(0)
        ReDim GlobalVar.nc2(0)
        GlobalVar.Mode = 1
        ReDim GlobalVar.LHG(0)
        ReDim GlobalVar.consecG(0)
        ReDim GlobalVar.CG(0)
        ReDim GlobalVar.RG(0)
        ReDim GlobalVar.spdG(0)
        ReDim GlobalVar.EOG(0)
        ReDim GlobalVar.sumG(0)

        ReDim GlobalVar.LHG2(0)
        ReDim GlobalVar.consecG2(0)
        ReDim GlobalVar.CG2(0)
        ReDim GlobalVar.RG2(0)
        ReDim GlobalVar.spdG2(0)
        ReDim GlobalVar.EOG2(0)
        ReDim GlobalVar.sumG2(0)
        GlobalVar.lastDraws = 100
        GlobalVar.drawCount = 0
        ComboBox1.Text = "6"
        ComboBox2.Text = "49"
        dbupdate = False

        buttonenable()
        Dim tr As StreamReader
        ' The first line of Data\est.run is compared with a fixed value to decide whether the full
        ' feature set is enabled or the UnlockCode control is shown.
        tr = File.OpenText(System.AppDomain.CurrentDomain.BaseDirectory + "Data\est.run")
        If tr.ReadLine = "h*¼¦º¹»²³¸¼¸²¹³¸¹³¸¹" & "1111" Then
            progenable()
            UnlockCode.Visible = False
        Else
            progdisable()
            UnlockCode.Visible = True
        End If
        tr.Close()

    End Sub

    ''' <summary>
    ''' Clears the user's number and filter selections and forgets the chosen numbers, but keeps any
    ''' generated lines and the filter labels.
    ''' </summary>
    Private Sub cmdClearEntryies_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearEntryies.Click
        Dim i As Integer
        progressbarOFF()
        For i = 1 To 79
            cboArray(i).Checked = False
            cboArray(i).BackColor = Color.FromArgb(234, 218, 245)
        Next i
        For i = 1 To 10
            cbo2Array(i).Checked = False
        Next i
        For i = 1 To 9
            cbo3Array(i).Checked = False
        Next i
        For i = 1 To 22
            cbo4Array(i).Checked = False
        Next i
        For i = 1 To 9
            cbo5Array(i).Checked = False
        Next i
        For i = 1 To 10
            cbo6Array(i).Checked = False
        Next i
        For i = 1 To 22
            cbo7Array(i).Checked = False
        Next i
        For i = 1 To 22
            cbo8Array(i).Checked = False
        Next i
        ComboBox4.Text = "0"
        ComboBox5.Text = "0"
        ComboBox6.Text = "0"
        Chk1Click(sender, e)
        ' Emptying arr and zeroing NofNumbers means the next generation starts from no chosen
        ' numbers.
        NofNumbers = 0
        ReDim arr(0)
    End Sub

    ''' <summary>
    ''' Blanks the result labels and unticks the filter boxes in every filter group, and resets the
    ''' three filter count boxes to 0.
    ''' </summary>
    Private Sub clearFilters()
        Dim i As Integer
        For i = 1 To 22
            lblRF(i).Text = ""
            lblCF(i).Text = ""
            lblconsec(i).Text = ""
            cbo4Array(i).Checked = False
            cbo7Array(i).Checked = False
            cbo8Array(i).Checked = False
        Next i
        For i = 1 To 10
            lblspd(i).Text = ""
            lblsum(i).Text = ""
            cbo2Array(i).Checked = False
            cbo6Array(i).Checked = False
        Next i
        For i = 1 To 9
            lblHL(i).Text = ""
            lblEO(i).Text = ""
            cbo5Array(i).Checked = False
            cbo3Array(i).Checked = False
        Next i
        For i = 1 To 3
            lblFNf(i).Text = ""
            cbo8Array(i).Checked = False
        Next i
        ComboBox4.Text = "0"
        ComboBox5.Text = "0"
        ComboBox6.Text = "0"
    End Sub

    ''' <summary>
    ''' Deletes the highlighted lines. With a results database open it rewrites the file without
    ''' them and reloads it. Otherwise it removes the matching rows from GlobalVar.comb and rebuilds
    ''' the list.
    ''' </summary>
    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        Dim i As Integer
        Dim j As Integer
        Dim deletedIndex As Integer
        Try

            ' The progress bar is shown only for more than 500 rows; the Finally block always
            ' hides it again.
            If UBound(GlobalVar.comb) > 500 Then
                progressbarON()
            End If
            If DBOpen Then
                Dim selected() As Integer
                Dim sw As StreamWriter
                Dim count1 As Integer = 0
                If ListBox1.SelectedIndex = -1 Then
                    progressbarOFF()
                    MsgBox("Please highlight the numbers you wish to delete.", MsgBoxStyle.Information, "Information")
                    Exit Sub
                Else
                    ReDim selected(ListBox1.SelectedIndices.Count - 1)
                    For i = 0 To ListBox1.SelectedIndices.Count - 1
                        selected(i) = ListBox1.SelectedIndices(i)
                    Next i
                End If
                ' File.CreateText overwrites the file, so every record kept must be written in the
                ' loop below.
                sw = File.CreateText(System.AppDomain.CurrentDomain.BaseDirectory + "Dat\" + GlobalVar.NFilename2)
                For i = 2 To UBound(LottoResults)
                    Application.DoEvents()
                    ' ListBox row k holds LottoResults(k + 2). Every record except the selected
                    ' ones is written back. The walk through selected assumes the selections come in
                    ' ascending order. count1 stops at the last selection so the comparison stays
                    ' valid to the end.
                    If i <> selected(count1) + 2 Then
                        sw.WriteLine(GlobalVar.encode(LottoResults(i)))
                    Else
                        If count1 < UBound(selected) Then
                            count1 += 1
                        End If
                    End If

                Next i
                sw.Flush()
                sw.Close()
                dbupdate = True
                ' Reopening reloads LottoResults and the list from the rewritten file, so list
                ' rows and records line up again.
                mnuOpenDatabase_Click(sender, e)
                Exit Sub
            ElseIf DBOpen = False Then


                ' Generated-lines branch: needs at least one line and at least one highlighted
                ' line.
                If ListBox1.Items.Count = 0 Then
                    progressbarOFF()
                    MsgBox("Please Generate some numbers", vbOKOnly + vbInformation, "Generate")
                    Exit Sub
                ElseIf ListBox1.SelectedIndex = -1 Then
                    progressbarOFF()
                    MsgBox("Please highlight the numbers you wish to delete.", MsgBoxStyle.Information, "Information")

                    Exit Sub
                Else
                    Dim del() As Integer
                    ReDim del(ListBox1.SelectedIndices.Count - 1)
                    For i = 0 To ListBox1.SelectedIndices.Count - 1
                        del(i) = ListBox1.SelectedIndices(i)
                    Next i

                    Dim temp(,) As Double
                    Dim t As Integer
                    ListBox1.Items.Clear()
                    ' The new array has one row fewer per deleted line; row 0 and column 0 stay
                    ' unused as in GlobalVar.comb.
                    ReDim temp(UBound(GlobalVar.comb) - (UBound(del) + 1), CInt(ComboBox1.Text))
                    deletedIndex = 0
                    t = 1
                    For i = 1 To UBound(GlobalVar.comb)
                        Application.DoEvents()
                        ' List index k shows comb row k + 1, and del is walked in step with i like
                        ' the file branch above. With 5 rows and indices 1 and 3 selected, rows 2
                        ' and 4 are skipped and rows 1, 3 and 5 become rows 1 to 3.
                        If i <> del(deletedIndex) + 1 Then
                            For j = 1 To CInt(ComboBox1.Text)
                                temp(t, j) = GlobalVar.comb(i, j)
                            Next j
                            t += 1
                        Else
                            If deletedIndex < UBound(del) Then
                                deletedIndex += 1
                            End If
                        End If
                    Next i
                    ' Replaces GlobalVar.comb with the compacted rows and renumbers the list from
                    ' 1 in the "i) a,b,c" format used by RBOFF.
                    ReDim GlobalVar.comb(UBound(temp), CInt(ComboBox1.Text))
                    Dim listLine As String
                    For i = 1 To UBound(temp)
                        Application.DoEvents()
                        listLine = i & ") "
                        For j = 1 To CInt(ComboBox1.Text)
                            GlobalVar.comb(i, j) = temp(i, j)
                            If j <> CInt(ComboBox1.Text) Then
                                listLine = listLine & temp(i, j) & ","
                            Else
                                listLine = listLine & temp(i, j)
                            End If
                        Next j
                        ListBox1.Items.Add(listLine)
                        listLine = ""
                    Next i
                    'recalculate filters
                    RBSumFilter_CheckedChanged(sender, e)
                    RBEvenOdd_CheckedChanged(sender, e)
                    RBConsectutive_CheckedChanged(sender, e)
                    RBLowHigh_CheckedChanged(sender, e)
                    RBSpread_CheckedChanged(sender, e)
                    RBRow_CheckedChanged(sender, e)
                    RBColumn_CheckedChanged(sender, e)
                    ' The status line reports the new row count after the filter displays are
                    ' refreshed.
                    LblStatus.Text = CStr(count) & " selected there is " & CStr(UBound(GlobalVar.comb)) & " combinations"
                    cmdGenerate.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.Information, "Information")
        Finally
            progressbarOFF()
        End Try
    End Sub

    ''' <summary>
    ''' When the unfiltered view is chosen, shows the main group boxes and lists every row of
    ''' GlobalVar.comb as "row) n1,n2,...".
    ''' </summary>
    Private Sub RBOFF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBOFF.CheckedChanged
        Dim i, j As Integer
        Dim listLine As String
        If RBOFF.Checked Then
            makeinvisible()
            GroupBox1.Visible = True
            GroupBox2.Visible = True
            GroupBox1.BringToFront()
            GroupBox2.BringToFront()
            ListBox1.Items.Clear()
            For i = 1 To UBound(GlobalVar.comb)
                listLine = i & ") "
                For j = 1 To CInt(ComboBox1.Text)
                    If j <> CInt(ComboBox1.Text) Then
                        listLine = listLine & GlobalVar.comb(i, j) & ","
                    Else
                        listLine = listLine & GlobalVar.comb(i, j)
                    End If
                Next j
                ListBox1.Items.Add(listLine)
                listLine = ""
            Next i
        End If
    End Sub

    ''' <summary>
    ''' When the sum filter is chosen, rebuilds the sum ranges and lists each row with its sum
    ''' appended, as "1) 3,7,12,20,33,41 - 116".
    ''' </summary>
    Private Sub RBSumFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBSumFilter.CheckedChanged
        Try
            Dim i As Integer
            Dim listLine As String
            Dim j As Integer
            If UBound(GlobalVar.comb) > 500 Then
                progressbarON()
            End If
            If RBSumFilter.Checked Then
                makeinvisible()
                gbSumFilter.Visible = True
                gbSumFilter.BringToFront()
                spreadCalc()
                ' ReDim gives a fresh zeroed array, so each row's sum starts at 0 before its
                ' numbers are added.
                ReDim sumResult(UBound(GlobalVar.comb))
                ListBox1.Items.Clear()
                For i = 1 To UBound(GlobalVar.comb)
                    Application.DoEvents()
                    listLine = i.ToString + ") "
                    For j = 1 To CInt(ComboBox1.Text)
                        sumResult(i) = sumResult(i) + (GlobalVar.comb(i, j))
                        listLine += (GlobalVar.comb(i, j).ToString)
                        If j <> CInt(ComboBox1.Text) Then listLine += ","
                    Next j
                    listLine = listLine + " - " & sumResult(i)
                    ListBox1.Items.Add(listLine)
                    listLine = ""
                Next i
            End If
        Catch ex As Exception
            ' Any error during the listing resets the whole form through cmdClear_Click.
            cmdClear_Click(sender, e)
        Finally
            progressbarOFF()
        End Try
    End Sub

    ''' <summary>
    ''' Splits the possible range of line sums into ComboBox3 bands and writes them as "low - high"
    ''' on the cbo2Array boxes. The lowest sum is 1+2+...+r and the highest is the r largest numbers
    ''' of the pool.
    ''' </summary>
    Private Sub spreadCalc()
        Dim highestSum As Integer, lowestSum As Integer, adder As Long, adder1 As Long, diff As Long, i As Integer
        Dim bounds(), suma As String
        lowestSum = 0
        highestSum = 0
        For i = 1 To CInt(ComboBox1.Text)
            lowestSum = lowestSum + i
        Next i
        For i = CInt(ComboBox2.Text) - CInt(ComboBox1.Text) + 1 To CInt(ComboBox2.Text)
            highestSum = highestSum + i
        Next i
        suma = lowestSum.ToString
        ' Each band is the range divided by the band count, and the remainder is shared out
        ' between the first and last bands. For pool 49 and pick 6 the range is 21 to 279; with 10
        ' bands diff is 25 and the remainder 8 gives 4 extra to each end band.
        diff = (highestSum - lowestSum) \ CInt(ComboBox3.Text)
        adder = 0
        adder1 = 0
        ' An odd remainder gives its extra unit to the last band; a remainder of 7 gives 3 to the
        ' first band and 4 to the last.
        adder = (highestSum - lowestSum) Mod CInt(ComboBox3.Text)
        If adder > 0 Then
            If adder Mod 2 = 1 Then
                adder = adder \ 2
                adder1 = adder + 1
            Else
                adder = adder \ 2
                adder1 = adder
            End If
        End If
        ' The first band starts at the lowest sum and later bands start one above the previous
        ' end. For 49/6 with 10 bands this gives 21 - 50, 51 - 75, and so on up to 251 - 279.
        For i = 1 To CInt(ComboBox3.Text)
            If i = 1 Then
                cbo2Array(i).Text = suma & " - " & CDbl(suma) + diff + adder
                suma = (CDbl(suma) + diff + adder).ToString
            ElseIf i = CInt(ComboBox3.Text) Then
                cbo2Array(i).Text = CStr(CDbl(suma) + 1) & " - " & CStr(CDbl(suma) + diff + adder1)
            Else
                cbo2Array(i).Text = CStr(CDbl(suma) + 1) & " - " & CStr(CDbl(suma) + diff)
                suma = (CDbl(suma) + diff).ToString
            End If
            bounds = Split(cbo2Array(i).Text, " - ")
            ' If a band shrinks to a single value, the band count drops by one and ShowSumRanges
            ' is called before leaving, so the bands are laid out again with fewer, wider ranges.
            If bounds(0) = bounds(1) Then
                ComboBox3.Text = (CInt(ComboBox3.Text) - 1).ToString
                ShowSumRanges()
                Exit Sub
            End If
        Next i
    End Sub

End Class
