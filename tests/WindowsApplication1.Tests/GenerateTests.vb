''' <summary>
''' These tests cover ticking numbers on Form1's grid, generating every combination of them at the
''' draw size, and how the list and status line follow ticks, deletes, clears and size changes. Each
''' test starts its own Form1 through StartMain. The counts are binomial: 7 ticked numbers at draw
''' size 6 give 7 rows, and at size 5 they give 21.
''' </summary>
Public Class GenerateTests
    <Fact>
    Public Sub GenerateListsEveryCombinationOfTheTickedNumbers()
        Dim f As Form1 = StartMain()
        Tick(f, 1, 5, 9, 13, 22, 30, 41)
        Assert.Equal("7 selected there is 7 combinations", f.LblStatus.Text)
        f.cmdGenerate.PerformClick()
        ' Rows come in ascending order, with the highest numbers dropped first.
        Assert.Equal({"1) 1,5,9,13,22,30", "2) 1,5,9,13,22,41", "3) 1,5,9,13,30,41", "4) 1,5,9,22,30,41",
                      "5) 1,5,13,22,30,41", "6) 1,9,13,22,30,41", "7) 5,9,13,22,30,41"}, Rows(f.ListBox1))
        Assert.Equal("7 selected there is 7 combinations", f.LblStatus.Text)
        ' A ticked box is coloured LightCoral.
        Assert.Equal(Color.LightCoral, f.CheckBox5.BackColor)
    End Sub

    <Fact>
    Public Sub ANewListGoesBeforeTheEarlierOne()
        Dim f As Form1 = StartMain()
        Tick(f, 1, 2, 3, 4, 5, 6, 7)
        f.cmdGenerate.PerformClick()
        ' Clearing the ticks keeps the list, so the second Generate adds to it.
        f.cmdClearEntryies.PerformClick()
        Tick(f, 11, 12, 13, 14, 15, 16, 17)
        f.cmdGenerate.PerformClick()
        Assert.Equal(14, f.ListBox1.Items.Count)
        Assert.Equal("1) 11,12,13,14,15,16", f.ListBox1.Items(0))
        ' The new list takes rows 1 to 7, and the earlier one moves to 8 to 14.
        Assert.Equal("8) 1,2,3,4,5,6", f.ListBox1.Items(7))
    End Sub

    <Fact>
    Public Sub GenerateWithTooFewNumbersListsNothing()
        Dim f As Form1 = StartMain()
        Tick(f, 1, 2, 3, 4, 5)
        ' At draw size 6, five ticked numbers are one short of a combination.
        Assert.Equal("5 selected 1 more to make a combination", f.LblStatus.Text)
        f.cmdGenerate.PerformClick()
        Assert.Empty(Rows(f.ListBox1))
    End Sub

    <Fact>
    Public Sub PlusAddsTheOneCombinationOfExactlyDrawSizeNumbers()
        Dim f As Form1 = StartMain()
        Tick(f, 1, 2, 3, 4, 5, 6, 7)
        f.cmdGenerate.PerformClick()
        f.cmdClearEntryies.PerformClick()
        Assert.False(f.cmdAdd1Number.Visible)
        Tick(f, 30, 22, 13, 9, 5, 1)
        ' The Plus button shows only when exactly draw-size numbers are ticked.
        Assert.True(f.cmdAdd1Number.Visible)
        Assert.Equal("6 selected there is 1 combination", f.LblStatus.Text)
        f.cmdAdd1Number.PerformClick()
        Assert.Equal(8, f.ListBox1.Items.Count)
        ' The numbers, ticked in any order, are listed ascending in a new first row.
        Assert.Equal("1) 1,5,9,13,22,30", f.ListBox1.Items(0))
        Assert.Equal("2) 1,2,3,4,5,6", f.ListBox1.Items(1))
        Assert.Equal("6 selected there is 8 combinations", f.LblStatus.Text)
    End Sub

    <Fact>
    Public Sub RandomTicksOneMoreNumberUntilAllAre()
        Dim f As Form1 = StartMain()
        f.ComboBox2.Text = "10"
        f.cmdRandom.PerformClick()
        Assert.Equal("1 selected 5 more to make a combination", f.LblStatus.Text)
        For i As Integer = 2 To 10
            f.cmdRandom.PerformClick()
        Next
        ' Ten clicks on a pool of 10 tick every box.
        Assert.Equal(10, Enumerable.Range(1, 10).Count(Function(n) Member(Of CheckBox)(f, "CheckBox" & n).Checked))
        Dim seen = Answering(Sub() f.cmdRandom.PerformClick())
        Assert.Equal({"All numbers are selected!"}, seen)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheHighlightedRowsAndRenumbers()
        Dim f As Form1 = StartMain()
        Tick(f, 1, 5, 9, 13, 22, 30, 41)
        f.cmdGenerate.PerformClick()
        f.ListBox1.SetSelected(1, True)
        f.ListBox1.SetSelected(3, True)
        f.mnuDelete.PerformClick()
        ' Rows 2 and 4 go, and the remaining five are renumbered 1 to 5.
        Assert.Equal({"1) 1,5,9,13,22,30", "2) 1,5,9,13,30,41", "3) 1,5,13,22,30,41", "4) 1,9,13,22,30,41", "5) 5,9,13,22,30,41"}, Rows(f.ListBox1))
        Assert.Equal("7 selected there is 5 combinations", f.LblStatus.Text)
    End Sub

    <Fact>
    Public Sub ClearNumUnticksAndClearAllAlsoEmptiesTheList()
        Dim f As Form1 = StartMain()
        Tick(f, 1, 5, 9, 13, 22, 30, 41)
        f.cmdGenerate.PerformClick()
        f.cmdClearEntryies.PerformClick()
        Assert.False(f.CheckBox1.Checked)
        Assert.Equal("0 selected 6 more to make a combination", f.LblStatus.Text)
        ' Unticking keeps the generated rows, while Clear also empties the list.
        Assert.Equal(7, f.ListBox1.Items.Count)
        Tick(f, 2)
        f.cmdClear.PerformClick()
        Assert.False(f.CheckBox2.Checked)
        Assert.Empty(Rows(f.ListBox1))
        ' With no rows left, comb's upper bound is 0.
        Assert.Equal(0, UBound(GlobalVar.comb))
    End Sub

    <Fact>
    Public Sub ChangingDrawOrPoolSizeEmptiesTheListAndChangesTheGrid()
        Dim f As Form1 = StartMain()
        Tick(f, 1, 5, 9, 13, 22, 30, 41)
        f.cmdGenerate.PerformClick()
        f.ComboBox1.Text = "5"
        Assert.Empty(Rows(f.ListBox1))
        ' Seven ticked at draw size 5 give 21 combinations, while the old list is emptied.
        Assert.Equal("7 selected there is 21 combinations", f.LblStatus.Text)
        f.ComboBox2.Text = "30"
        Assert.False(f.CheckBox31.Visible)
        ' A pool of 30 hides the boxes above 30 and unticks 41.
        Assert.False(f.CheckBox41.Checked)
        Assert.True(f.CheckBox30.Visible)
    End Sub
End Class
