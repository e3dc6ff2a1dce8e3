''' <summary>
''' Drives Form1's lottery screens and checks both the messages shown and the files left behind:
''' Data/cnddat.txt, which holds four lines per lottery, and one draws file per lottery under Dat.
''' AddTestLotto fills the new-lottery panel, while the module helpers AddDraw, WriteLottery and
''' Choose cover draw entry, prewritten data and the lottery picker. Each test runs inside KeptData,
''' which restores Data and empties Dat afterward.
''' </summary>
Public Class LotteryTests
    ''' <summary>
    ''' Returns the message texts seen on Add, so an empty list means the lottery was accepted.
    ''' </summary>
    Private Function AddTestLotto(ByVal f As Form1, ByVal name As String) As List(Of String)
        f.mnuAddNewLottery.PerformClick()
        Assert.True(f.gbAddNewLottery.Visible)
        f.TextBox10.Text = name
        f.ComboBox7.Text = "Canada"
        f.ComboBox8.Text = "6"
        f.ComboBox9.Text = "49"
        f.RadioButton1.Checked = True
        Return Answering(Sub() f.cmdAddNewLottery.PerformClick())
    End Function

    <Fact>
    Public Sub AddingALotteryWritesItsRecordAndAnEmptyDrawsFile()
        Using New KeptData
            Dim f As Form1 = StartMain()
            Assert.Empty(AddTestLotto(f, "Test Lotto"))
            ' The list ends up as exactly this one record (name, file name, criteria, separator),
            ' the draws file is empty and the draw panel opens at once.
            Assert.Equal({"Test Lotto", "Test Lotto.txt", "6,49,01,", "-----"}, File.ReadAllLines(Base & "Data/cnddat.txt"))
            Assert.Equal(0, New FileInfo(Base & "Dat/Test Lotto.txt").Length)
            Assert.True(f.gbAddNumbers.Visible)
            Assert.True(f.TextBox9.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ALotteryWithoutANameOrWithATakenNameIsRefused()
        Using New KeptData
            Dim f As Form1 = StartMain()
            Assert.Equal({"Please enter a name for your lottery."}, AddTestLotto(f, ""))
            AddTestLotto(f, "Test Lotto")
            Assert.Equal({"A lottery with that name already exists"}, AddTestLotto(f, "Test Lotto"))
            ' Still four lines, so the refused duplicate wrote nothing.
            Assert.Equal(4, File.ReadAllLines(Base & "Data/cnddat.txt").Length)
            ' Names are kept to 30 characters, so a longer name whose first 30 characters are taken is refused too.
            AddTestLotto(f, "Test Lotto of the Eastern Region")
            Assert.Equal({"A lottery with that name already exists"}, AddTestLotto(f, "Test Lotto of the Eastern Regions"))
            ' Eight lines make two records: the 32-character name was accepted and only its
            ' 33-character twin was refused.
            Assert.Equal(8, File.ReadAllLines(Base & "Data/cnddat.txt").Length)
        End Using
    End Sub

    <Fact>
    Public Sub AddingADrawWritesItOnTopAndListsItFirst()
        Using New KeptData
            Dim f As Form1 = StartMain()
            AddTestLotto(f, "Test Lotto")
            ' The seventh number goes into TextBox9.
            Assert.Empty(AddDraw(f, "5", "3", "07", "4", "11", "23", "30", "42", "49", "17"))
            Assert.Empty(AddDraw(f, "12", "3", "07", "1", "2", "3", "4", "5", "6", "7"))
            Dim lines = File.ReadAllLines(Base & "Dat/Test Lotto.txt")
            ' Lines are stored encoded, so they are decoded before comparing; the typed year 07 is
            ' kept as 7, and the later draw is the first line.
            Assert.Equal({"12,3,7,1,2,3,4,5,6,7,", "5,3,7,4,11,23,30,42,49,17,"}, lines.Select(Function(l) GlobalVar.decode(l)))
            ' Rows number the draws from the top of the file and show day/month/year, two spaces,
            ' then the numbers.
            Assert.Equal({"1) 12/3/7  1,2,3,4,5,6,7", "2) 5/3/7  4,11,23,30,42,49,17"}, Rows(f.ListBox1))
        End Using
    End Sub

    <Fact>
    Public Sub ADrawOutOfRangeRepeatedOrWithoutBonusIsRefused()
        Using New KeptData
            Dim f As Form1 = StartMain()
            AddTestLotto(f, "Test Lotto")
            Assert.Equal({"Please ensure your numbers are between 1 - 49"}, AddDraw(f, "5", "3", "07", "50", "11", "23", "30", "42", "49", "17"))
            Assert.Equal({"Please ensure your numbers unique."}, AddDraw(f, "5", "3", "07", "4", "4", "23", "30", "42", "49", "17"))
            Assert.Equal({"Please enter a bonus number between 1 - 49"}, AddDraw(f, "5", "3", "07", "4", "11", "23", "30", "42", "49", "0"))
            ' Zero length confirms that none of the three refused draws was written.
            Assert.Equal(0, New FileInfo(Base & "Dat/Test Lotto.txt").Length)
        End Using
    End Sub

    <Fact>
    Public Sub TheFirstDrawOfALotteryOpenedThroughViewIsKept()
        Using New KeptData
            ' WriteLottery leaves the draws file empty, so this first draw reaches an empty file
            ' opened through View.
            WriteLottery("Test Lotto", "6,49,00,")
            Dim f As Form1 = StartMain()
            Answering(Sub() f.mnuViewLotteryNumbers.PerformClick(), Choose(0))
            Assert.True(f.gbAddNumbers.Visible)
            ' Only six numbers are typed, and for this record the draw is accepted and kept with
            ' six.
            Assert.Empty(AddDraw(f, "5", "3", "07", "4", "11", "23", "30", "42", "49"))
            Assert.Equal({"5,3,7,4,11,23,30,42,49,"}, File.ReadAllLines(Base & "Dat/Test Lotto.txt").Select(Function(l) GlobalVar.decode(l)))
            Assert.Equal({"1) 5/3/7  4,11,23,30,42,49"}, Rows(f.ListBox1))
        End Using
    End Sub

    <Fact>
    Public Sub ALotteryNamedOverThirtyCharactersOpensFromItsShortenedName()
        Using New KeptData
            ' The name runs past 30 characters, and picking it must still load the draws file
            ' written under the full name.
            WriteLottery("Test Lotto of the Eastern Region, Saturdays", "6,49,00,", "5,3,7,4,11,23,30,42,49,")
            Dim f As Form1 = StartMain()
            Answering(Sub() f.mnuViewLotteryNumbers.PerformClick(), Choose(0))
            Assert.Equal({"1) 5/3/7  4,11,23,30,42,49"}, Rows(f.ListBox1))
        End Using
    End Sub

    <Fact>
    Public Sub DeletingADrawRewritesTheFileWithoutIt()
        Using New KeptData
            WriteLottery("Test Lotto", "6,49,00,", "3,1,7,1,2,3,4,5,6,", "2,1,7,7,8,9,10,11,12,", "1,1,7,13,14,15,16,17,18,")
            Dim f As Form1 = StartMain()
            Answering(Sub() f.mnuViewLotteryNumbers.PerformClick(), Choose(0))
            Assert.Equal(3, f.ListBox1.Items.Count)
            ' Index 1 is the middle draw, so the file keeps the other two in their order and the
            ' rows are renumbered.
            f.ListBox1.SetSelected(1, True)
            f.mnuDelete.PerformClick()
            Assert.Equal({"3,1,7,1,2,3,4,5,6,", "1,1,7,13,14,15,16,17,18,"}, File.ReadAllLines(Base & "Dat/Test Lotto.txt").Select(Function(l) GlobalVar.decode(l)))
            Assert.Equal({"1) 3/1/7  1,2,3,4,5,6", "2) 1/1/7  13,14,15,16,17,18"}, Rows(f.ListBox1))
            f.cmdAddNumClose.PerformClick()
            Assert.True(f.GroupBox2.Visible)
            Assert.False(f.gbAddNumbers.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub DeletingALotteryRemovesItsRecordAndItsDraws()
        Using New KeptData
            WriteLottery("Test Lotto", "6,49,00,", "3,1,7,1,2,3,4,5,6,")
            File.AppendAllLines(Base & "Data/cnddat.txt", {"Other Lotto", "Other Lotto.txt", "5,39,00,", "-----"})
            Dim f As Form1 = StartMain()
            Dim title As String = Nothing
            ' Answers the Delete Lottery dialog: records its title, selects Test Lotto, clicks
            ' MenuItem1, then closes it.
            Answering(Sub() f.mnuDeleteLottery.PerformClick(),
                      Sub(d)
                          title = d.Text
                          Member(Of ListBox)(d, "ListBox1").SelectedIndex = 0
                          Member(Of MenuItem)(d, "MenuItem1").PerformClick()
                          d.Close()
                      End Sub)
            Assert.Equal("Delete Lottery", title)
            ' Only the Other Lotto record remains, and Test Lotto's draws file is gone.
            Assert.Equal({"Other Lotto", "Other Lotto.txt", "5,39,00,", "-----"}, File.ReadAllLines(Base & "Data/cnddat.txt"))
            Assert.False(File.Exists(Base & "Dat/Test Lotto.txt"))
        End Using
    End Sub
End Class
