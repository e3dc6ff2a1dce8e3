''' <summary>
''' Checks the Wheels button with seven numbers ticked: Rows7 opens the wheel list and answers it
''' and each later window in order, Wheel picks a listed wheel by how its name ends, and results are
''' read from ListBox1.
''' </summary>
Public Class WheelTests
    ''' <summary>
    ''' cmdWheels starts disabled while the program is unregistered, so it is enabled directly.
    ''' </summary>
    Private Function Rows7(ByVal f As Form1, ByVal wheel As Action(Of Form), ParamArray more() As Action(Of Form)) As List(Of String)
        f.cmdWheels.Enabled = True
        Return Answering(Sub() f.cmdWheels.PerformClick(), {wheel}.Concat(more).ToArray)
    End Function

    Private Function Wheel(ByVal name As String) As Action(Of Form)
        Return Sub(d)
                   Dim list As ListBox = Member(Of ListBox)(d, "ListBox1")
                   ' First throws if no row ends with name.
                   list.SelectedIndex = Enumerable.Range(0, list.Items.Count).First(Function(i) list.Items(i).ToString.EndsWith(name))
                   GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, {EventArgs.Empty})
               End Sub
    End Function

    <Fact>
    Public Sub TheSevenNumberWheelGivesTheSevenCombinationsOfTheTickedNumbers()
        Dim f As Form1 = StartMain()
        Tick(f, 3, 8, 15, 22, 31, 40, 47)
        Dim listed As New List(Of String)
        Rows7(f, Sub(d)
                     listed.AddRange(Rows(Member(Of ListBox)(d, "ListBox1")))
                     Wheel("07000007.666")(d)
                 End Sub)
        ' The list holds two rows, the first a header of 7 selected and 7 combinations.
        Assert.Equal(2, listed.Count)
        Assert.StartsWith("Select - 7    Combinations - 7", listed(0))
        ' Each row drops one ticked number, from the highest down: row 1 lacks 47 and row 7 lacks
        ' 3.
        Assert.Equal({"1) 3,8,15,22,31,40", "2) 3,8,15,22,31,47", "3) 3,8,15,22,40,47", "4) 3,8,15,31,40,47",
                      "5) 3,8,22,31,40,47", "6) 3,15,22,31,40,47", "7) 8,15,22,31,40,47"}, Rows(f.ListBox1))
        Assert.Equal("7 selected there is 7 combinations", f.LblStatus.Text)
    End Sub

    <Fact>
    Public Sub AnOwnWheelFileGivesOneCombinationALine()
        Dim own As String = Path.Combine(Path.GetTempPath(), "own-wheel.txt")
        ' Each line gives positions among the ticked numbers, so 1,3,5,7,2,4 yields
        ' 3,15,31,47,8,22 in that order.
        File.WriteAllLines(own, {"1,2,3,4,5,6,", "2,3,4,5,6,7,", "1,3,5,7,2,4,"})
        Dim f As Form1 = StartMain()
        Tick(f, 3, 8, 15, 22, 31, 40, 47)
        Rows7(f, Sub(d) Press(d, "Use Custom"), FileAnswer(own))
        Assert.Equal({"1) 3,8,15,22,31,40", "2) 8,15,22,31,40,47", "3) 3,15,31,47,8,22"}, Rows(f.ListBox1))
    End Sub

    <Fact>
    Public Sub ASecondWheelOfAsManyNumbersAsATicketKeepsTheFirstRowsAfterItsOwn()
        Dim own As String = Path.Combine(Path.GetTempPath(), "six-wheel.txt")
        File.WriteAllLines(own, {"1,2,3,4,5,6,", "1,3,5,2,4,6,"})
        Dim f As Form1 = StartMain()
        Tick(f, 3, 8, 15, 22, 31, 40, 47)
        Rows7(f, Wheel("07000007.666"))
        Rows7(f, Sub(d)
                     Member(Of ComboBox)(d, "ComboBox1").Text = "6"
                     Press(d, "Use Custom")
                 End Sub, FileAnswer(own), Button("Yes"))
        Assert.Equal(9, f.ListBox1.Items.Count)
        Assert.Equal({"1) 3,8,15,22,31,40", "2) 3,15,31,8,22,40", "3) 3,8,15,22,31,40", "4) 3,8,15,22,31,47"}, Rows(f.ListBox1).Take(4))
    End Sub

    <Fact>
    Public Sub CancellingTheOwnWheelFileLeavesTheWheelListOpen()
        Dim f As Form1 = StartMain()
        Tick(f, 3, 8, 15, 22, 31, 40, 47)
        Dim open As Boolean
        Rows7(f, Sub(d)
                     Press(d, "Use Custom")
                     open = d.Visible
                     Wheel("07000007.666")(d)
                 End Sub, Button("Cancel"))
        Assert.True(open)
        Assert.Equal(7, f.ListBox1.Items.Count)
    End Sub

    <Fact>
    Public Sub TooFewNumbersAnsweredNoChangesNothing()
        Dim f As Form1 = StartMain()
        Tick(f, 3, 8, 15, 22, 31, 40, 47)
        ' Generate runs first, and the rows it leaves must come through the refused wheel
        ' unchanged.
        f.cmdGenerate.PerformClick()
        Dim before = Rows(f.ListBox1)
        ' This wheel asks to pick one more number than are ticked, and answering No keeps both the
        ' rows and the seven ticks unchanged.
        Dim seen = Rows7(f, Wheel("08000028.666"), Button("No"))
        Assert.Equal({"Should I randomly select 1 to continue."}, seen)
        Assert.Equal(before, Rows(f.ListBox1))
        Assert.Equal(7, Enumerable.Range(1, 49).Count(Function(n) Member(Of CheckBox)(f, "CheckBox" & n).Checked))
    End Sub
End Class
