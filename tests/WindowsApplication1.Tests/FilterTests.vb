''' <summary>
''' Each filter on the 7 combinations of 1, 5, 9, 13, 22, 30, 41 (6 from 49): the row for the
''' combination without n is row 1 for 41, 2 for 30, 3 for 22, 4 for 13, 5 for 9, 6 for 5, 7 for 1.
''' </summary>
Public Class FilterTests
    Private Function Generated(ParamArray numbers() As Integer) As Form1
        Dim f As Form1 = StartMain()
        ' With no numbers given, the seven of the summary are ticked, which gives 7 rows.
        Tick(f, If(numbers.Length > 0, numbers, {1, 5, 9, 13, 22, 30, 41}))
        f.cmdGenerate.PerformClick()
        Return f
    End Function

    ''' <summary>Ticks the category box whose text is given, presses Filter, returns the highlighted rows (1-based).</summary>
    Private Function Filtered(ByVal f As Form1, ByVal panel As Control, ByVal category As String, ByVal filter As Button) As Integer()
        ' Single throws unless exactly one visible box has the text, so a category must be unique
        ' in its panel.
        Dim box As CheckBox = panel.Controls.OfType(Of CheckBox).Single(Function(c) c.Visible And c.Text = category)
        Click(box)
        filter.PerformClick()
        ' SelectedIndices count from 0, and the rows are numbered from 1.
        Return f.ListBox1.SelectedIndices.Cast(Of Integer).Select(Function(i) i + 1).ToArray
    End Function

    <Fact>
    Public Sub SumFilterHighlightsTheRowsInTheTickedBands()
        Dim f As Form1 = Generated()
        f.RBSumFilter.PerformClick()
        Assert.True(f.gbSumFilter.Visible)
        ' The sums are 1 + 5 + 9 + 13 + 22 + 30 = 80 and 5 + 9 + 13 + 22 + 30 + 41 = 120.
        Assert.Equal("1) 1,5,9,13,22,30 - 80", f.ListBox1.Items(0))
        Assert.Equal("7) 5,9,13,22,30,41 - 120", f.ListBox1.Items(6))
        Dim bands = {f.CheckBox80, f.CheckBox81, f.CheckBox82, f.CheckBox83, f.CheckBox84, f.CheckBox85, f.CheckBox86, f.CheckBox87, f.CheckBox88, f.CheckBox89}
        Assert.Equal(10, bands.Count(Function(b) b.Visible))
        Assert.Equal("76 - 100", f.CheckBox82.Text)
        ' Rows 1 to 3 sum to 80, 91 and 99, and row 4 to 108, so only the first three fall in 76 -
        ' 100.
        Assert.Equal({1, 2, 3}, Filtered(f, f.gbSumFilter, "76 - 100", f.cmdSumFilter))
    End Sub

    <Fact>
    Public Sub EvenOddFilterHighlightsTheRowsOfTheTickedSplit()
        Dim f As Form1 = Generated()
        f.mnuEvenOddFilter.PerformClick()
        Assert.True(f.gbEvenOddFilter.Visible)
        ' Only 22 is even in row 2, and only 30 in row 3, so both are 1 - 5. Rows 1 and 4 have two
        ' evens.
        Assert.Equal("2) 1,5,9,13,22,41 - 1 - 5", f.ListBox1.Items(1))
        Assert.Equal({2, 3}, Filtered(f, f.gbEvenOddFilter, "1 - 5", f.cmdEOFilter))
    End Sub

    <Fact>
    Public Sub LowHighFilterHighlightsTheRowsOfTheTickedSplit()
        Dim f As Form1 = Generated()
        f.RBLowHigh.PerformClick()
        ' Row 1 has only 30 above 24, and row 2 only 41. Row 3 has both 30 and 41.
        Assert.Equal("1) 1,5,9,13,22,30 - 5 - 1", f.ListBox1.Items(0))
        Assert.Equal({1, 2}, Filtered(f, f.gbLowHighFilter, "5 - 1", f.cmdLowHighFilter))
    End Sub

    <Fact>
    Public Sub ConsecutiveFilterHighlightsTheRowsOfTheTickedRuns()
        Dim f As Form1 = Generated(1, 2, 9, 13, 22, 30, 41)
        f.RBConsectutive.PerformClick()
        Assert.True(f.gbConsectutiveFilter.Visible)
        Assert.Equal("1) 1,2,9,13,22,30 - 21111", f.ListBox1.Items(0))
        ' Only rows 6 and 7, without 2 or without 1, have no consecutive pair.
        Assert.Equal({6, 7}, Filtered(f, f.gbConsectutiveFilter, "111111", f.cmdConsecutiveFilter))
    End Sub

    <Fact>
    Public Sub SpreadFilterHighlightsTheRowsInTheTickedRange()
        Dim f As Form1 = Generated()
        f.RBSpread.PerformClick()
        ' Spread is the largest less the smallest: 30 - 1 = 29 and 41 - 5 = 36. The other rows,
        ' with both 1 and 41, have 40.
        Assert.Equal("1) 1,5,9,13,22,30 - 29", f.ListBox1.Items(0))
        Assert.Equal("7) 5,9,13,22,30,41 - 36", f.ListBox1.Items(6))
        Assert.Equal({1}, Filtered(f, f.gbSpreadFilter, "25 - 29", f.cmdSpreadFilter))
        ' The 25 - 29 box is still ticked from the first call, so row 1 stays highlighted next to
        ' row 7.
        Assert.Equal({1, 7}, Filtered(f, f.gbSpreadFilter, "35 - 39", f.cmdSpreadFilter))
    End Sub

    <Fact>
    Public Sub RowFilterGroupsByLastDigit()
        Dim f As Form1 = Generated()
        f.RBRow.PerformClick()
        ' 1 and 41 both end in 1, and the other four last digits differ: 21111.
        Assert.Equal("2) 1,5,9,13,22,41 - 21111", f.ListBox1.Items(1))
        ' Only rows 1 and 7 have six different last digits.
        Assert.Equal({1, 7}, Filtered(f, f.gbRowFilter, "111111", f.cmdRowFilter))
        ' Of 1 to 22 the numbers ending in 1 and in 2 are three each, so "33" is offered.
        f = StartMain()
        f.ComboBox2.Text = "22"
        Tick(f, 1, 2, 3, 11, 12, 21, 22)
        f.cmdGenerate.PerformClick()
        f.RBRow.PerformClick()
        ' 1, 11 and 21 end in 1, and 2, 12 and 22 end in 2: 33.
        Assert.Equal("5) 1,2,11,12,21,22 - 33", f.ListBox1.Items(4))
        Assert.Equal({5}, Filtered(f, f.gbRowFilter, "33", f.cmdRowFilter))
    End Sub

    <Fact>
    Public Sub ColumnFilterGroupsByTens()
        Dim f As Form1 = Generated()
        f.RBColumn.PerformClick()
        ' 1, 5 and 9 share the first ten, and 13, 22 and 30 each stand alone: 3111.
        Assert.Equal("1) 1,5,9,13,22,30 - 3111", f.ListBox1.Items(0))
        ' Rows 5 to 7 lack one of 1, 5 or 9, which leaves two in the first ten.
        Assert.Equal({5, 6, 7}, Filtered(f, f.gbColumnFilter, "21111", f.cmdColumnFilter))
    End Sub

    <Fact>
    Public Sub FavoriteFilterHighlightsTheRowsWithoutTheFavorites()
        Dim f As Form1 = Generated()
        f.RBFavorite.PerformClick()
        Assert.True(f.gbFavoriteNumber.Visible)
        f.ComboBox4.Text = "41"
        f.cmdFilterFavorite.PerformClick()
        ' Only row 1 lacks 41, and Delete then removes that highlighted row.
        Assert.Equal({1}, f.ListBox1.SelectedIndices.Cast(Of Integer).Select(Function(i) i + 1))
        f.mnuDelete.PerformClick()
        Assert.Equal(6, f.ListBox1.Items.Count)
    End Sub

    <Fact>
    Public Sub FiltersOffAndTheCloseButtonListThePlainRows()
        Dim f As Form1 = Generated()
        f.RBSumFilter.PerformClick()
        f.RBOFF.PerformClick()
        Assert.False(f.gbSumFilter.Visible)
        Assert.Equal("1) 1,5,9,13,22,30", f.ListBox1.Items(0))
        f.mnuRowFilter.PerformClick()
        f.cmdRowClose.PerformClick()
        Assert.False(f.gbRowFilter.Visible)
        ' Closing the row filter turns filtering off, and the rows lose their category suffix.
        Assert.True(f.RBOFF.Checked)
        Assert.Equal("1) 1,5,9,13,22,30", f.ListBox1.Items(0))
    End Sub
End Class
