Imports Stimulsoft.Controls.StiColumnSeries
Imports ChartFX.Lite.ChartControl
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Classifies each row by how its values fall across units digits and tallies rows per pattern
    ''' in lblRF, with cbo7Array supplying the pattern texts to match.
    ''' </summary>
    Private Sub RowAnalyze()
        Try
            Me.gbRowFilter.Visible = True

            ' This return value bounds every later loop over lblRF and cbo7Array, so it has to
            ' equal the number of pattern boxes that were filled.
            Dim RowCount As Integer = populateRowFilter()

            ' UniqueGroupNum holds ten slots, one per units digit; NonZeroCount grows only for
            ' digits that occur in the row.
            Dim UniqueGroupNum((10 - 1)) As Integer, nonZeroBoxes As Integer, NonZeroCount() As Integer, temp As String, NonZeroIndex As Integer
            NonZeroIndex = 0
            ReDim RowResult2(0 To UBound(comb2))
            For loop1 As Integer = 1 To UBound(comb2)
                Application.DoEvents()
                For loop2 As Integer = 1 To CInt(ComboBox1.Text)
                    ' Values are bucketed by last digit; anything outside 1 to 79 matches no case
                    ' and is ignored. Example: 3, 13, 25, 40, 41 give digit 3 twice and digits 5,
                    ' 0 and 1 once each.
                    Select Case comb2(loop1, loop2)
                        Case 10, 20, 30, 40, 50, 60, 70
                            UniqueGroupNum(0) += 1
                        Case 1, 11, 21, 31, 41, 51, 61, 71
                            UniqueGroupNum(1) += 1
                        Case 2, 12, 22, 32, 42, 52, 62, 72
                            UniqueGroupNum(2) += 1
                        Case 3, 13, 23, 33, 43, 53, 63, 73
                            UniqueGroupNum(3) += 1
                        Case 4, 14, 24, 34, 44, 54, 64, 74
                            UniqueGroupNum(4) += 1
                        Case 5, 15, 25, 35, 45, 55, 65, 75
                            UniqueGroupNum(5) += 1
                        Case 6, 16, 26, 36, 46, 56, 66, 76
                            UniqueGroupNum(6) += 1
                        Case 7, 17, 27, 37, 47, 57, 67, 77
                            UniqueGroupNum(7) += 1
                        Case 8, 18, 28, 38, 48, 58, 68, 78
                            UniqueGroupNum(8) += 1
                        Case 9, 19, 29, 39, 49, 59, 69, 79
                            UniqueGroupNum(9) += 1
                    End Select
                Next
                ' Only non-empty digit groups are kept, so the key records the shape of the row
                ' rather than which digits appear; the example gives counts 1, 1, 2, 1 from slots
                ' 0, 1, 3 and 5.
                For loop7 As Integer = 0 To 9
                    If UniqueGroupNum(loop7) = 0 Then
                    Else
                        ReDim Preserve NonZeroCount(0 To NonZeroIndex)
                        NonZeroCount(NonZeroIndex) = UniqueGroupNum(loop7)
                        NonZeroIndex += 1
                    End If
                Next
                ' Ordering the counts before joining lets rows with the same set of counts produce
                ' the same string; each count is appended as decimal text with no separator.
                Call Sort(NonZeroCount)
                For loop12 As Integer = 0 To UBound(NonZeroCount)
                    temp = temp & NonZeroCount(loop12)
                Next loop12
                ' Per-row reset; without it the counts would carry over into the next row's key.
                ReDim UniqueGroupNum((10 - 1))
                ReDim NonZeroCount(0)
                RowResult2(loop1) = temp
                temp = ""
                NonZeroIndex = 0
            Next

            ' Labels start at "0" because the counting loop below increments by parsing the
            ' current text.
            For loopzero As Integer = 1 To RowCount
                lblRF(loopzero).Text = "0"
            Next
            ' Each row is counted in the first box whose text equals its key; a row matching no
            ' box is counted nowhere.
            For loop8 As Integer = 1 To UBound(comb2)
                Application.DoEvents()
                For loop9 As Integer = 1 To RowCount
                    If RowResult2(loop8) = Me.cbo7Array(loop9).Text Then
                        lblRF(loop9).Text = CStr(CInt(Me.lblRF(loop9).Text) + 1)
                        Exit For
                    End If
                Next
            Next

            ' Raw counts and pattern texts are saved here, before percentage formatting rewrites
            ' the labels.
            ReDim GlobalVar.RG((RowCount))
            ReDim GlobalVar.RG2(RowCount)
            For loop10 As Integer = 1 To RowCount
                GlobalVar.RG(loop10) = CInt(lblRF(loop10).Text)
                GlobalVar.RG2(loop10) = Me.cbo7Array(loop10).Text
            Next
            ' First pass counts the boxes that have hits; in percent mode empty boxes are set to
            ' "0%" so the second pass skips them.
            For loop3 As Integer = 1 To RowCount
                If lblRF(loop3).Text <> "0" And lblRF(loop3).Text <> "0%" Then
                    nonZeroBoxes += 1
                ElseIf GlobalVar.hitPercent Then
                    lblRF(loop3).Text = "0%"
                End If
            Next
            For loop11 As Integer = 1 To RowCount
                ' When exactly one box has hits, count mode shows the total row count there, and
                ' percent mode shows "100%" and returns at once, since every other label already
                ' reads "0%".
                If nonZeroBoxes = 1 Then
                    If lblRF(loop11).Text <> "0" And lblRF(loop11).Text <> "0%" Then
                        If GlobalVar.hitPercent = False Then
                            lblRF(loop11).Text = UBound(RowResult2).ToString
                        Else
                            lblRF(loop11).Text = "100%"
                            Exit Sub
                        End If
                    End If
                End If
                ' Otherwise each count becomes its share of all rows to one decimal, e.g. 37 of
                ' 250 rows gives 14.8%.
                If lblRF(loop11).Text <> "0%" And GlobalVar.hitPercent = True Then
                    Dim dblSPercent As Double = ((CDbl(lblRF(loop11).Text) / UBound(comb2)) * 100)
                    lblRF(loop11).Text = Math.Round(dblSPercent, 1).ToString & "%"
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Follows the same flow as RowAnalyze, but rows are classified by tens decade and tallied into
    ''' lblCF against cbo8Array, with results saved to GlobalVar.CG and CG2.
    ''' </summary>
    Private Sub ColumnAnalyze()
        Try
            Me.gbColumnFilter.Visible = True

            Call PopulateColumns()
            ' PopulateColumns runs twice; the box count used below comes from this second call.
            Dim RowCount As Integer = PopulateColumns()

            Dim UniqueGroupNum((8 - 1)) As Integer, nonZeroBoxes As Integer, NonZeroCount() As Integer, temp As String, NonZeroIndex As Integer
            NonZeroIndex = 0
            ReDim ColumnResult2(0 To UBound(comb2))
            For loop1 As Integer = 1 To UBound(comb2)
                Application.DoEvents()
                For loop2 As Integer = 1 To CInt(ComboBox1.Text)
                    ' Eight decade buckets; 0 and values above 79 match none. Example: 3, 13, 25,
                    ' 28, 41 give decade counts 1, 1, 2, 1.
                    Select Case comb2(loop1, loop2)
                        Case 1 To 9
                            UniqueGroupNum(0) += 1
                        Case 10 To 19
                            UniqueGroupNum(1) += 1
                        Case 20 To 29
                            UniqueGroupNum(2) += 1
                        Case 30 To 39
                            UniqueGroupNum(3) += 1
                        Case 40 To 49
                            UniqueGroupNum(4) += 1
                        Case 50 To 59
                            UniqueGroupNum(5) += 1
                        Case 60 To 69
                            UniqueGroupNum(6) += 1
                        Case 70 To 79
                            UniqueGroupNum(7) += 1
                    End Select
                Next
                For loop7 As Integer = 0 To 7
                    If UniqueGroupNum(loop7) = 0 Then
                    Else
                        ReDim Preserve NonZeroCount(0 To NonZeroIndex)
                        NonZeroCount(NonZeroIndex) = UniqueGroupNum(loop7)
                        NonZeroIndex += 1
                    End If
                Next
                ' As for units digits, the ordered non-zero counts joined without separators form
                ' the row's key in ColumnResult2.
                Call Sort(NonZeroCount)
                For loop12 As Integer = 0 To UBound(NonZeroCount)
                    temp = temp & NonZeroCount(loop12)
                Next loop12
                ReDim UniqueGroupNum((8 - 1))
                ReDim NonZeroCount(0)
                ColumnResult2(loop1) = temp
                temp = ""
                NonZeroIndex = 0
            Next

            For loopzero As Integer = 1 To RowCount
                lblCF(loopzero).Text = "0"
            Next
            ' The first box whose text equals the key takes the row; rows with no matching box are
            ' not counted.
            For loop8 As Integer = 1 To UBound(comb2)
                Application.DoEvents()
                For loop9 As Integer = 1 To RowCount
                    If ColumnResult2(loop8) = Me.cbo8Array(loop9).Text Then
                        lblCF(loop9).Text = CStr(CInt(Me.lblCF(loop9).Text) + 1)
                        Exit For
                    End If
                Next
            Next

            ' Raw counts are stored before the labels may be rewritten as percentages.
            ReDim GlobalVar.CG((RowCount))
            ReDim GlobalVar.CG2(RowCount)
            For loop10 As Integer = 1 To RowCount
                GlobalVar.CG(loop10) = CInt(lblCF(loop10).Text)
                GlobalVar.CG2(loop10) = Me.cbo8Array(loop10).Text
            Next

            For loop3 As Integer = 1 To RowCount
                If lblCF(loop3).Text <> "0" And lblCF(loop3).Text <> "0%" Then
                    nonZeroBoxes += 1
                ElseIf GlobalVar.hitPercent Then
                    lblCF(loop3).Text = "0%"
                End If
            Next
            For loop11 As Integer = 1 To RowCount
                ' This uses the same single-box rule as the units-digit tally: total row count in
                ' count mode, "100%" and an early return in percent mode.
                If nonZeroBoxes = 1 Then
                    If lblCF(loop11).Text <> "0" And lblCF(loop11).Text <> "0%" Then
                        If GlobalVar.hitPercent = False Then
                            lblCF(loop11).Text = UBound(ColumnResult2).ToString
                        Else
                            lblCF(loop11).Text = "100%"
                            Exit Sub
                        End If
                    End If
                End If
                If lblCF(loop11).Text <> "0%" And GlobalVar.hitPercent = True Then
                    Dim dblSPercent As Double = ((CDbl(lblCF(loop11).Text) / UBound(comb2)) * 100)
                    lblCF(loop11).Text = Math.Round(dblSPercent, 1).ToString & "%"
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Buckets each row by the difference between its last and first value, building up to ten
    ''' range boxes in cbo6Array from ComboBox1 and ComboBox2, counting into lblspd and saving to
    ''' GlobalVar.spdG and spdG2.
    ''' </summary>
    Private Sub SpreadAnalyze()
        Try
            Me.gbSpreadFilter.Visible = True
            For loop7 As Integer = 1 To 10
                Me.cbo6Array(loop7).Visible = False
            Next
            ' Box bounds run from one less than ComboBox1 to one less than ComboBox2.
            Dim RangeMin As Integer = CInt(ComboBox1.Text) - 1, RangeMax As Integer = CInt(ComboBox2.Text) - 1
            Dim RangeT As Integer = RangeMax - RangeMin, NCC As Integer, NumInc As Integer, x1 As Integer, x2 As Integer
            ' Narrow ranges get about one box per two values, and wider ones are capped at ten
            ' boxes; NumInc is the integer step between box starts minus one.
            If RangeT < 20 Then
                NCC = RangeT \ 2
            Else
                NCC = 10
            End If
            NumInc = (RangeMax - RangeMin) \ NCC
            x1 = RangeMin
            x2 = RangeMin + NumInc
            ' Example: ComboBox1 5 and ComboBox2 39 give RangeMin 4, RangeMax 38, NCC 10, NumInc
            ' 3. Boxes read 4 - 7, 8 - 11 up to 32 - 35, then the ninth would end at 39, so it is
            ' clipped to 36 - 38 and the loop stops with box ten hidden.
            For loop3 As Integer = 1 To NCC
                If x2 > RangeMax And x1 < RangeMax Then
                    x2 = RangeMax : Me.cbo6Array(loop3).Text = x1 & " - " & x2
                    Me.cbo6Array(loop3).Visible = True
                    Exit For
                ElseIf x1 < RangeMax Then
                    Me.cbo6Array(loop3).Visible = True
                    ' A box ending one short of RangeMax is stretched to RangeMax, because the
                    ' next box would start at RangeMax and be skipped by the x1 < RangeMax test.
                    If x2 = RangeMax - 1 Then
                        x2 = RangeMax
                    End If
                    Me.cbo6Array(loop3).Text = x1 & " - " & x2
                    x1 += NumInc + 1
                    x2 += NumInc + 1
                End If
            Next

            ' The bucket count is found at the first hidden box, so the boxes shown must be the
            ' leading ones, which the loop above keeps. When none is hidden all ten are shown.
            Dim spreadCount As Integer = 10
            For loop1 As Integer = 1 To 10
                If Me.cbo6Array(loop1).Visible = False Then
                    spreadCount = loop1 - 1
                    Exit For
                End If
            Next

            Dim SmallestNumber As Double, LargestNumber As Double, fSpread As Double
            ReDim SpreadResult2(0 To UBound(comb2))
            ' The first and last columns are taken as smallest and largest, so each row has to be
            ' stored in ascending order; the three values are zeroed after each row.
            For loop1 As Integer = 1 To UBound(comb2)    'loop1 = result row count
                Application.DoEvents()
                For loop2 As Integer = 1 To CInt(ComboBox1.Text)     'loop2 = row number
                    If loop2 = 1 Then 'find the smallest number
                        SmallestNumber = comb2(loop1, loop2)
                    ElseIf loop2 = CInt(ComboBox1.Text) Then   'find the biggest number
                        LargestNumber = comb2(loop1, loop2)
                    End If
                Next
                fSpread = LargestNumber - SmallestNumber
                SpreadResult2(loop1) = fSpread
                SmallestNumber = 0
                LargestNumber = 0
                fSpread = 0
            Next

            Dim arrSpread() As String, nonZeroBoxes As Long
            For loopzero As Integer = 1 To spreadCount
                lblspd(loopzero).Text = "0"
            Next
            ' Each box text is split on " - " into inclusive bounds, and the row lands in the
            ' first box containing its spread; spreads outside every box are not counted.
            For loop8 As Integer = 1 To UBound(comb2)
                Application.DoEvents()
                For loop9 As Integer = 1 To spreadCount
                    arrSpread = Split(cbo6Array(loop9).Text, " - ")
                    If SpreadResult2(loop8) >= CInt(arrSpread(0)) And SpreadResult2(loop8) <= CInt(arrSpread(1)) Then
                        lblspd(loop9).Text = CStr(CInt(Me.lblspd(loop9).Text) + 1)
                        Exit For
                    End If
                Next
            Next

            ' Raw spread counts and range texts are saved before any percentage formatting.
            ReDim GlobalVar.spdG((spreadCount))
            ReDim GlobalVar.spdG2((spreadCount))
            For loop10 As Integer = 1 To spreadCount
                GlobalVar.spdG(loop10) = CInt(lblspd(loop10).Text)
                GlobalVar.spdG2(loop10) = Me.cbo6Array(loop10).Text
            Next

            For loop3 As Integer = 1 To spreadCount
                If lblspd(loop3).Text <> "0" And lblspd(loop3).Text <> "0%" Then
                    nonZeroBoxes += 1
                ElseIf GlobalVar.hitPercent Then
                    lblspd(loop3).Text = "0%"

                End If
            Next
            ' The same single-box and percentage rules apply here, over the spreadCount visible
            ' boxes.
            For loop11 As Integer = 1 To spreadCount
                If nonZeroBoxes = 1 Then
                    If lblspd(loop11).Text <> "0" And lblspd(loop11).Text <> "0%" Then
                        If GlobalVar.hitPercent = False Then
                            lblspd(loop11).Text = UBound(SpreadResult2).ToString
                        Else
                            lblspd(loop11).Text = "100%"
                            Exit Sub
                        End If
                    End If
                End If
                If lblspd(loop11).Text <> "0%" And GlobalVar.hitPercent = True Then
                    Dim dblSPercent As Double = ((CDbl(Me.lblspd(loop11).Text) / UBound(comb2)) * 100)
                    Me.lblspd(loop11).Text = Math.Round(dblSPercent, 1).ToString & "%"
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Tallies rows by how many of their values are even versus odd, with one box per possible
    ''' split, counting into lblEO and saving to GlobalVar.EOG and EOG2.
    ''' </summary>
    Private Sub EvenOddAnalyze()
        Try
            Me.gbEvenOddFilter.Visible = True
            ' With no rows there is nothing to count and no divisor for the percentages.
            If UBound(comb2) < 1 Then Exit Sub
            Dim TempS As Integer = CInt(ComboBox1.Text)
            Dim ValInc As Integer = 0, EvenCount As Integer, OddCount As Integer, LoopResult As Integer, nonZeroBoxes As Double

            For loop7 As Integer = 1 To 9
                Me.cbo3Array(loop7).Visible = False
            Next
            ' For k values per row the k + 1 boxes read "k - 0", "k-1 - 1" and so on to "0 - k",
            ' even count first; with k = 5, box 4 reads "2 - 3".
            For loop6 As Integer = 1 To CInt(ComboBox1.Text) + 1
                Me.cbo3Array(loop6).Visible = True
                Me.cbo3Array(loop6).Text = CStr(TempS) & " - " & CStr(ValInc)
                TempS = TempS - 1
                ValInc += 1
            Next
            Dim OddCount2 As Integer, EvenCount2 As Integer
            ReDim EOResult2(0 To UBound(comb2))
            For loop4 As Integer = 1 To UBound(comb2)
                Application.DoEvents()
                For loop5 As Integer = 1 To CInt(ComboBox1.Text)
                    ' Each value is converted to Integer before the parity test, and the key puts
                    ' the even count first to match the box text format.
                    Dim TempQ As Integer = CInt(comb2(loop4, loop5))
                    If TempQ Mod 2 = 0 Then 'no remainder/even
                        EvenCount2 += 1
                    Else 'remainder 1/odd
                        OddCount2 += 1
                    End If
                Next
                EOResult2(loop4) = CStr(EvenCount2) & " - " & CStr(OddCount2)
                EvenCount2 = 0
                OddCount2 = 0
            Next
            For loopzero As Integer = 1 To CInt(ComboBox1.Text) + 1
                lblEO(loopzero).Text = "0"
            Next
            ' When every value of a row is counted, its "even - odd" key equals exactly one box
            ' text, so Exit For only ends the search early.
            For loop7 As Integer = 1 To UBound(comb2)
                Application.DoEvents()
                For loop8 As Integer = 1 To CInt(ComboBox1.Text) + 1
                    If EOResult2(loop7) = Me.cbo3Array(loop8).Text Then
                        lblEO(loop8).Text = CStr(CInt(Me.lblEO(loop8).Text) + 1)
                        Exit For
                    End If
                Next
            Next
            ReDim GlobalVar.EOG(CInt(ComboBox1.Text) + 1)
            ReDim GlobalVar.EOG2(CInt(ComboBox1.Text) + 1)
            For loop10 As Integer = 1 To CInt(ComboBox1.Text) + 1
                GlobalVar.EOG(loop10) = CInt(lblEO(loop10).Text)
                GlobalVar.EOG2(loop10) = Me.cbo3Array(loop10).Text
            Next

            For loop9 As Integer = 1 To CInt(ComboBox1.Text) + 1
                If Me.lblEO(loop9).Text <> "0" And lblEO(loop9).Text <> "0%" Then
                    nonZeroBoxes += 1
                ElseIf GlobalVar.hitPercent Then
                    lblEO(loop9).Text = "0%"
                End If
            Next
            ' This uses the same single-box and percentage rules as the other tallies, over the k
            ' + 1 boxes.
            For loop11 As Integer = 1 To CInt(ComboBox1.Text) + 1
                If nonZeroBoxes = 1 Then
                    If lblEO(loop11).Text <> "0" And lblEO(loop11).Text <> "0%" Then
                        If GlobalVar.hitPercent = False Then
                            lblEO(loop11).Text = UBound(EOResult2).ToString
                        Else
                            lblEO(loop11).Text = "100%"
                            Exit Sub
                        End If
                    End If
                End If
                If lblEO(loop11).Text <> "0%" And GlobalVar.hitPercent = True Then
                    Dim dblSRangePercent As Double = ((CDbl(Me.lblEO(loop11).Text) / UBound(comb2)) * 100)
                    lblEO(loop11).Text = Math.Round(dblSRangePercent, 1).ToString & "%"
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Counts how often the numbers chosen in ComboBox4, ComboBox5 and ComboBox6 occur across all
    ''' rows, into lblFNf(1) to (3); nothing goes to GlobalVar here.
    ''' </summary>
    Private Sub FavoriteNumAnalyze()
        Try
            Dim FNfExists As Boolean = False

            For loop6 As Integer = 1 To 3
                Me.lblFNf(loop6).Text = "0"
            Next

            For loop7 As Integer = 1 To UBound(comb2)
                Application.DoEvents()

                For loop8 As Integer = 1 To CInt(ComboBox1.Text)
                    ' Case values are read from the combos on every pass, and Select Case takes
                    ' the first match, so if two combos hold the same number only the earlier
                    ' label is counted.
                    Select Case comb2(loop7, loop8)
                        Case CInt(ComboBox4.Text)
                            Me.lblFNf(1).Text = CStr(CInt(Me.lblFNf(1).Text) + 1)
                        Case CInt(ComboBox5.Text)
                            Me.lblFNf(2).Text = CStr(CInt(Me.lblFNf(2).Text) + 1)
                        Case CInt(ComboBox6.Text)
                            Me.lblFNf(3).Text = CStr(CInt(Me.lblFNf(3).Text) + 1)
                    End Select
                Next
            Next

            ' In percent mode each count becomes its share of all rows; there is no zero-marking
            ' pass or single-box rule here, and a zero count simply formats as "0%".
            For loop9 As Integer = 1 To 3
                If Me.lblFNf(loop9).Text <> "0%" And GlobalVar.hitPercent = True Then
                    Dim dblSRangePercent As Double = ((CDbl(Me.lblFNf(loop9).Text) / UBound(comb2)) * 100)
                    lblFNf(loop9).Text = Math.Round(dblSRangePercent, 1).ToString & "%"
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub
End Class
