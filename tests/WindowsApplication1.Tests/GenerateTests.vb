Public Class GenerateTests
    <Fact>
    Public Sub GenerateListsEveryCombinationOfTheTickedNumbers()
        Dim f As Form1 = StartMain()
        Tick(f, 1, 5, 9, 13, 22, 30, 41)
        f.cmdGenerate.PerformClick()
        Assert.Equal(7, f.ListBox1.Items.Count)
        Assert.Equal("1) 1,5,9,13,22,30", f.ListBox1.Items(0))
        Assert.Equal("7 selected there is 7 combinations", f.LblStatus.Text)
        f.Close()
    End Sub
End Class
