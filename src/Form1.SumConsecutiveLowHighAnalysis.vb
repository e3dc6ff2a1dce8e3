' Counts how the loaded combinations in comb2 spread across three groupings and writes each tally
' into a row of labels. Rows start at 1, and each row holds as many positions as ComboBox1 states.
' The groupings are the total of a row's numbers, its runs of consecutive numbers, and how many of
' its numbers fall in the lower or upper half of ComboBox2's value. Each analysis builds a result
' per combination, counts it against the first label text it matches, and copies the raw counts
' and texts into its G/G2 arrays. It then formats the labels as hit counts or percentages
' according to the shared hitPercent flag, which the two view menu items set before rerunning
' every analysis.
Imports Microsoft.VisualBasic
Imports System
Imports System.Math
Imports System.Data.SqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' UBound(comb2) >= 1 means at least one combination row exists, because row 0 is not used
        ' by these analyses.
        If UBound(comb2) >= 1 Then Call FavoriteNumAnalyze()
    End Sub

    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        If UBound(comb2) >= 1 Then Call FavoriteNumAnalyze()
    End Sub

    Private Sub ComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox6.SelectedIndexChanged
        If UBound(comb2) >= 1 Then Call FavoriteNumAnalyze()
    End Sub

    ''' <summary>
    ''' Totals each combination and tallies how many totals fall in each range shown by cbo2Array,
    ''' whose text has the form "low - high" with both ends inclusive. Any error, such as a range
    ''' text that does not split into two integers, is swallowed and leaves the labels as far as
    ''' they got.
    ''' </summary>
    Private Sub SumAnalyze()
        Dim i, j, e As Integer
        Dim str() As String
        Dim nonZeroBoxes As Double

        Try
            Call spreadCalc()
            ReDim sumResult2(UBound(comb2))
            For i = 1 To UBound(comb2)
                Application.DoEvents()
                ' ComboBox1 holds how many numbers each combination has; its text is converted
                ' implicitly to the loop bound.
                For j = 1 To ComboBox1.Text
                    sumResult2(i) += comb2(i, j)
                Next

            Next
            For e = 1 To ComboBox3.Text
                lblsum(e).Text = "0"
            Next
            For i = 1 To UBound(comb2)
                Application.DoEvents()
                For e = 1 To ComboBox3.Text
                    str = Split(Me.cbo2Array(e).Text, " - ")

                    ' Exit For counts a combination only in the first range that matches it, so
                    ' overlapping ranges cannot count it twice; a total outside every range is not
                    ' counted.
                    If sumResult2(i) >= CInt(str(0)) And sumResult2(i) <= CInt(str(1)) Then
                        lblsum(e).Text = CInt(lblsum(e).Text) + 1

                        Exit For
                    End If
                Next

            Next

            ' sumG and sumG2 are filled before any percentage formatting, so they hold raw counts
            ' and range texts in both display modes.
            ReDim sumG(ComboBox3.Text)
            ReDim sumG2(ComboBox3.Text)
            For e = 1 To ComboBox3.Text
                sumG(e) = lblsum(e).Text
                sumG2(e) = cbo2Array(e).Text
            Next

            ' Counting the non-empty ranges first lets the next loop detect that every combination
            ' fell in one range; in percent mode empty labels become "0%" here so the conversion
            ' below skips them.
            For e = 1 To ComboBox3.Text
                If lblsum(e).Text <> "0" And lblsum(e).Text <> "0%" Then
                    nonZeroBoxes += 1
                Else
                    If hitPercent = True Then
                        lblsum(e).Text = "0%"
                    End If
                End If
            Next
            Dim df As Double

            For e = 1 To ComboBox3.Text
                ' When exactly one range is non-empty it holds every combination: hit mode shows
                ' the row total, percent mode shows 100% and returns, since every other label
                ' already reads 0%.
                If nonZeroBoxes = 1 Then
                    If lblsum(e).Text <> "0" And lblsum(e).Text <> "0%" Then
                        If hitPercent = False Then
                            lblsum(e).Text = UBound(sumResult2)
                        Else
                            lblsum(e).Text = "100%"
                            Return
                        End If
                    End If
                End If

                If hitPercent = True Then
                    If lblsum(e).Text <> "0%" Then
                        ' Counts are divided by the number of combination rows, e.g. 7 hits out of
                        ' 20 rows gives 35, shown as "35%".
                        df = CDbl(lblsum(e).Text) / UBound(comb2) * 100
                        lblsum(e).Text = Math.Round(df, 1) & "%"
                    End If
                End If
            Next

        Catch err As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Describes each combination by the lengths of its runs of consecutive numbers and tallies how
    ''' many combinations share each pattern listed in cbo4Array. Neighbours are compared in
    ''' position order, so a run is found only where the row stores its numbers in ascending order.
    ''' </summary>
    Private Sub ConsecutiveAnalyze()
        Dim ssum() As Integer
        Dim i As Integer
        Dim j As Integer
        Dim str As String
        Dim e As Integer
        Dim lblCount As Integer
        Dim str2 As String
        Dim nonZeroBoxes As Integer
        Dim df As Double

        Try

            Call PopulateConsecutive()

            ssum = New Integer(CType(ComboBox1.Text, Integer) - 1) {}
            j = 0
            ReDim ConsecResult2(UBound(comb2))
            For i = 1 To UBound(comb2)
                Application.DoEvents()
                ' ssum restarts for every row with one entry of 1 per number, each standing for a
                ' run of length one.
                ssum = New Integer(CType(ComboBox1.Text, Integer) - 1) {}
                Dim q As Integer
                For q = 0 To ComboBox1.Text - 1
                    ssum(q) = 1
                Next
                For e = 1 To CType(ComboBox1.Text, Integer)
                    If e <> CType(ComboBox1.Text, Integer) Then
                        ' Each adjacent pair differing by one merges two runs: the array drops its
                        ' last slot and run j grows. For 3, 4, 5, 9, 10 the result is {3, 2}: two
                        ' merges into run 0, a break moving j to 1, then one merge into run 1.
                        If comb2(i, e) = comb2(i, (e + 1)) - 1 Then
                            ReDim Preserve ssum(UBound(ssum) - 1)
                            ssum(j) += 1
                        Else
                            j += 1
                        End If
                    End If
                Next
                ' The run lengths, after Sort, are joined digit by digit into one string, which
                ' must equal a cbo4Array text exactly to be counted.
                Sort(ssum)
                Dim k As Integer
                For k = 0 To UBound(ssum)
                    str2 += CStr((ssum(k)))
                Next

                ConsecResult2(i) = str2
                str = ""
                ' Clearing str2 and resetting j keeps each row's pattern separate from the
                ' previous one.
                str2 = ""
                j = 0
            Next

            'number of lblconsec labels
            Select Case ComboBox1.Text
                ' The label count equals the number of ways the combination size splits into run
                ' lengths, e.g. 5 gives seven: 5, 4+1, 3+2, 3+1+1, 2+2+1, 2+1+1+1, 1+1+1+1+1. Any
                ' other size leaves lblCount at 0, so no labels are touched.
                Case "3"
                    lblCount = 3
                Case "4"
                    lblCount = 5
                Case "5"
                    lblCount = 7
                Case "6"
                    lblCount = 11
                Case "7"
                    lblCount = 15
                Case "8"
                    lblCount = 22
            End Select

            For e = 1 To lblCount
                lblconsec(e).Text = "0"
            Next

            For i = 1 To UBound(comb2)
                Application.DoEvents()
                For e = 1 To lblCount
                    If ConsecResult2(i) = cbo4Array(e).Text Then
                        lblconsec(e).Text = CInt(lblconsec(e).Text) + 1
                        Exit For
                    End If
                Next
            Next
            ' consecG and consecG2 capture raw counts and pattern texts before any percentage
            ' formatting.
            ReDim consecG(lblCount)
            ReDim consecG2(lblCount)
            For e = 1 To lblCount
                consecG(e) = lblconsec(e).Text
                consecG2(e) = cbo4Array(e).Text
            Next

            For e = 1 To lblCount
                If lblconsec(e).Text <> "0" And lblconsec(e).Text <> "0%" Then
                    nonZeroBoxes += 1
                Else
                    If hitPercent = True Then
                        lblconsec(e).Text = "0%"
                    End If

                End If
            Next

            ' Same single-pattern and percentage rules as in SumAnalyze, based on the number of
            ' combination rows.
            For e = 1 To lblCount
                If nonZeroBoxes = 1 Then
                    If lblconsec(e).Text <> "0" And lblconsec(e).Text <> "0%" Then
                        If hitPercent = False Then
                            lblconsec(e).Text = UBound(ConsecResult2)
                        Else
                            lblconsec(e).Text = "100%"
                            Return
                        End If
                    End If
                End If
                If lblconsec(e).Text <> "0%" And hitPercent = True Then
                    df = CDbl(lblconsec(e).Text) / UBound(comb2) * 100
                    lblconsec(e).Text = Math.Round(df, 1) & "%"

                End If

            Next
        Catch err As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Classifies each number as low or high against half of ComboBox2's value and tallies how many
    ''' combinations share each low/high split.
    ''' </summary>
    Private Sub LowHighAnalyze()
        Dim i As Integer
        Dim j As Integer
        Dim e As Integer
        Dim half As Integer
        Dim low As Integer
        Dim high As Integer
        Dim s As String
        Dim nonZeroBoxes As Integer
        Dim df2 As Double

        Try

            If UBound(comb2) < 1 Then Return 'comb() not yet fill with values
            'generate label of low and high combinations (cbo5array)
            i = ComboBox1.Text
            j = 0

            'set all visible to false
            For e = 1 To 9
                cbo5Array(e).Visible = False
            Next

            'generate low/high values based on cbo1
            For e = 1 To CType(ComboBox1.Text, Integer) + 1
                cbo5Array(e).Visible = True
                cbo5Array(e).Text = i & " - " & j
                i = i - 1
                j = j + 1
            Next

            ReDim LowHighResult2(UBound(comb2))
            For e = 1 To UBound(comb2)
                Application.DoEvents()
                s = e.ToString & ")" & " "
                For i = 1 To CType(ComboBox1.Text, Integer)
                    ' Integer division sets the boundary: with a value of 49, half is 24, so 1 to
                    ' 24 count as low and 25 to 49 as high.
                    half = CInt(ComboBox2.Text) \ 2
                    If comb2(e, i) <= half Then
                        low += 1
                    Else
                        high += 1
                    End If
                Next
                ' The result uses the same "low - high" text as cbo5Array so the tally is a plain
                ' string match; low and high are then cleared for the next row.
                LowHighResult2(e) = low & " - " & high
                high = 0
                low = 0
            Next

            For e = 1 To CType(ComboBox1.Text, Integer) + 1
                lblHL(e).Text = "0"
            Next

            For e = 1 To UBound(comb2)
                Application.DoEvents()
                For i = 1 To CType(ComboBox1.Text, Integer) + 1
                    If LowHighResult2(e) = cbo5Array(i).Text Then
                        lblHL(i).Text = CInt(lblHL(i).Text) + 1
                        Exit For
                    End If
                Next
            Next
            ' LHG and LHG2 keep raw counts and split texts before any percentage formatting.
            ReDim LHG(CType(ComboBox1.Text, Integer) + 1)
            ReDim LHG2(CType(ComboBox1.Text, Integer) + 1)
            For e = 1 To CType(ComboBox1.Text, Integer) + 1
                LHG(e) = lblHL(e).Text
                LHG2(e) = cbo5Array(e).Text
            Next

            For e = 1 To CType(ComboBox1.Text, Integer) + 1
                If lblHL(e).Text <> "0" And lblHL(e).Text <> "0%" Then
                    nonZeroBoxes += 1
                Else
                    If hitPercent = True Then
                        lblHL(e).Text = "0%"
                    End If
                End If
            Next

            ' Same single-split and percentage rules as the other analyses.
            For e = 1 To CType(ComboBox1.Text, Integer) + 1
                If nonZeroBoxes = 1 Then
                    If lblHL(e).Text <> "0" And lblHL(e).Text <> "0%" Then
                        If hitPercent = False Then
                            lblHL(e).Text = UBound(LowHighResult2)
                        Else
                            lblHL(e).Text = "100%"
                            Return
                        End If
                    End If
                End If
                If lblHL(e).Text <> "0%" And hitPercent = True = True Then
                    df2 = CDbl(lblHL(e).Text) / UBound(comb2) * 100
                    lblHL(e).Text = Math.Round(df2, 1) & "%"

                End If
            Next
        Catch err As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Switches the display to percentages. A click while already checked exits early, and Finally
    ''' still turns the progress bar off.
    ''' </summary>
    Private Sub mnuVP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVP.Click
        Try
            progressbarON()
            If mnuVP.Checked = True Then Exit Sub
            mnuVP.Checked = True
            hitPercent = True
            mnuVH.Checked = False
            buttondisable()
            ' Each analysis resets its labels to "0" and recounts from comb2, because the labels
            ' may already hold percentage text that cannot be read back as counts.
            If UBound(comb2) > 0 Then
                SumAnalyze()
                LowHighAnalyze()
                EvenOddAnalyze()
                SpreadAnalyze()
                ColumnAnalyze()
                RowAnalyze()
                ConsecutiveAnalyze()
            End If
            buttonenable()

        Catch ex As Exception
        Finally
            progressbarOFF()
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors mnuVP_Click for raw hit counts: it clears hitPercent and reruns the same analyses in
    ''' the same order.
    ''' </summary>
    Private Sub mnuVH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVH.Click
        Try
            progressbarON()
            If mnuVH.Checked = True Then Exit Sub
            mnuVP.Checked = False
            hitPercent = False
            mnuVH.Checked = True
            buttondisable()
            If UBound(comb2) > 0 Then
                SumAnalyze()
                LowHighAnalyze()
                EvenOddAnalyze()
                SpreadAnalyze()
                ColumnAnalyze()
                RowAnalyze()
                ConsecutiveAnalyze()
            End If
            buttonenable()
        Catch ex As Exception
        Finally
            progressbarOFF()
        End Try
    End Sub
End Class
