''' <summary>
''' These tests cover opening a lottery for analysis in Form1 and the Form4 charts drawn from the
''' counts it leaves. Each test writes its own lottery with WriteLottery inside a KeptData block,
''' starts the main form, and drives menus and buttons, with Answering handling the dialogs a click
''' raises. The expected figures are hits over draws: with three draws, one hit shows as 33.3% and
''' two as 66.7%. Each chart opens a new Form4, so checks read the newest one.
''' </summary>
Public Class AnalysisTests
    ''' <summary>Three draws, newest first: 6 even - 0 odd, 0 - 6 and 5 - 1; low (1 to 24) and high alike.</summary>
    Private Function Opened() As Form1
        WriteLottery("Test Lotto", "6,49,00,", "3,1,7,2,4,6,8,10,12,", "2,1,7,1,3,5,7,9,11,", "1,1,7,2,4,6,8,10,25,")
        Dim f As Form1 = StartMain()
        Answering(Sub() f.OpenLottery4Analysis.PerformClick(), Choose(0))
        Return f
    End Function

    Private Function Chart() As Form4
        ' Every chart opens a further Form4, and the newest one is taken as the last.
        Return Application.OpenForms.OfType(Of Form4).Last
    End Function

    <Fact>
    Public Sub OpeningALotteryPutsHowOftenTheDrawsFellInEachCategory()
        Using New KeptData
            Dim f As Form1 = Opened()
            Assert.Equal("Test Lotto", f.LblStatus.Text)
            ' Of the seven even/odd splits, 6 - 0, 5 - 1 and 0 - 6 each hold one of the three
            ' draws. 1 of 3 gives 33.3%.
            Assert.Equal({"33.3%", "33.3%", "0%", "0%", "0%", "0%", "33.3%"}, {f.lblEO1, f.lblEO2, f.lblEO3, f.lblEO4, f.lblEO5, f.lblEO6, f.lblEO7}.Select(Function(l) l.Text))
            Assert.Equal("6 - 0", f.CheckBox112.Text)
            ' Two draws lie wholly in 1 to 24, and the third has 25, so the first low/high split
            ' has 2 of 3 draws.
            Assert.Equal("66.7%", f.lblHL1.Text)
            Assert.Equal("33.3%", f.lblHL2.Text)
            f.RBFavorite.PerformClick()
            ' Number 2 is in the first and third draws: 2 of 3 gives 66.7%.
            f.ComboBox4.Text = "2"
            Assert.Equal("66.7%", f.lblfnf1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ViewHitsAndViewPercentSwitchTheLabels()
        Using New KeptData
            Dim f As Form1 = Opened()
            f.mnuVH.PerformClick()
            ' In hits view, the same labels give the counts behind the percentages.
            Assert.Equal({"1", "1", "0"}, {f.lblEO1.Text, f.lblEO2.Text, f.lblEO3.Text})
            f.mnuVP.PerformClick()
            Assert.Equal({"33.3%", "33.3%", "0%"}, {f.lblEO1.Text, f.lblEO2.Text, f.lblEO3.Text})
        End Using
    End Sub

    <Fact>
    Public Sub TheFrequencyChartShowsEachNumbersHitsOverAllDrawsWhole()
        Using New KeptData
            ' Twelve draws of six running numbers, four apart: 1 to 6, 5 to 10, ..., 45 to 49 and 1.
            WriteLottery("Test Lotto", "6,49,00,", Enumerable.Range(0, 12).Select(Function(k) "1,1,7," & String.Join(",", Enumerable.Range(0, 6).Select(Function(j) (k * 4 + j) Mod 49 + 1)) & ",").ToArray)
            Dim f As Form1 = StartMain()
            Answering(Sub() f.mnuNumberFrequency.PerformClick(), Choose(0))
            Assert.Equal(49, Chart.Values.Length)
            ' Number 1 falls in the first draw (1 to 6) and the last (45 to 49 and 1), which gives
            ' 2 of 12, or 16.7. Number 2 falls once, giving 8.3, and number 5 falls in two draws.
            Assert.Equal({16.7, 8.3, 8.3, 8.3, 16.7}, Chart.Values.Take(5))
            Assert.Equal(8.3, Chart.Values(48))
            Assert.Equal("2", Chart.Labels(1))
            Assert.Contains("Test Lotto", Chart.Text)
            ' Each bar's value above it and its label below it leave the ink of the whole text.
            Dim shown As New Bitmap(Chart.Width, Chart.Height)
            Chart.DrawToBitmap(shown, New Rectangle(Point.Empty, Chart.Size))
            Dim bars = BarSlots(shown)
            ' A slot is about 12.7 pixels wide here, so values and labels are written upwards. The
            ' loop checks that none of them is cut.
            Assert.Equal(49, bars.Count)
            For i As Integer = 0 To 48
                Assert.True(Ink(shown, bars(i), True) >= 0.9 * Ink(Chart.Values(i).ToString, Chart.Font), "value of bar " & i + 1)
                Assert.True(Ink(shown, bars(i), False) >= 0.9 * Ink(Chart.Labels(i), Chart.Font), "label of bar " & i + 1)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TheLastTenDrawsChartCountsTheNewestTen()
        Using New KeptData
            ' The first ten lines are the newest. Only they count in the last-ten chart, so the
            ' two older draws of 44 to 49 add nothing.
            Dim draws = Enumerable.Repeat("1,1,7,1,2,3,4,5,6,", 10).Concat(Enumerable.Repeat("1,1,6,44,45,46,47,48,49,", 2)).ToArray
            WriteLottery("Test Lotto", "6,49,00,", draws)
            Dim f As Form1 = StartMain()
            f.mnuVH.PerformClick()
            Answering(Sub() f.mnuNumberFrequency10.PerformClick(), Choose(0))
            ' Hits view was chosen above, so the values are counts rather than percentages.
            Assert.Equal(10, Chart.Values(0))
            Assert.Equal(0, Chart.Values(48))
            Assert.Contains("last 10 draws", Chart.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachAnalyzeButtonChartsItsPanelsCounts()
        Using New KeptData
            Dim f As Form1 = Opened()
            f.mnuVH.PerformClick()
            Dim graphs = {
                New With {.Radio = f.RBSumFilter, .Button = f.cmdsumG, .Labels = {f.lblsum1, f.lblsum2, f.lblsum3}, .Name = "Sum"},
                New With {.Radio = f.RBEvenOdd, .Button = f.cmdEOG, .Labels = {f.lblEO1, f.lblEO2, f.lblEO3}, .Name = "Even/Odd"},
                New With {.Radio = f.RBLowHigh, .Button = f.cmdLHGraph, .Labels = {f.lblHL1, f.lblHL2, f.lblHL3}, .Name = "Low/High"},
                New With {.Radio = f.RBSpread, .Button = f.cmdspdG, .Labels = {f.lblspd1, f.lblspd2, f.lblspd3}, .Name = "Spread"},
                New With {.Radio = f.RBColumn, .Button = f.cmdCGraph, .Labels = {f.lblCF1, f.lblCF2, f.lblCF3}, .Name = "Column"},
                New With {.Radio = f.RBRow, .Button = f.cmdRowG, .Labels = {f.lblRF1, f.lblRF2, f.lblRF3}, .Name = "Row"},
                New With {.Radio = f.RBConsectutive, .Button = f.cmdConsecGraph, .Labels = {f.lblconsec1, f.lblconsec2, f.lblconsec3}, .Name = "Consecutive"}}
            For Each graph In graphs
                Dim before As Integer = Application.OpenForms.OfType(Of Form4).Count
                graph.Radio.PerformClick()
                graph.Button.Enabled = True
                graph.Button.PerformClick()
                Assert.Equal(before + 1, Application.OpenForms.OfType(Of Form4).Count)
                Assert.Contains(graph.Name, Chart.Text)
                ' In hits view, the chart's first three values equal the panel's first three
                ' labels.
                Assert.Equal(graph.Labels.Select(Function(l) l.Text), Chart.Values.Take(3).Select(Function(v) v.ToString))
                ' Each of the three draws falls in exactly one category of a chart, so the values
                ' add up to 3.
                Assert.Equal(3, Chart.Values.Sum)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AllTenSpreadBandsOfASixOf45LotteryAreCounted()
        Using New KeptData
            ' The spreads are 45 - 1 = 44, in the tenth band 41 - 44, and 6 - 1 = 5, in the first.
            ' Each band is one of two draws, or 50%.
            WriteLottery("Test Lotto", "6,45,00,", "2,1,7,1,2,3,4,5,45,", "1,1,7,1,2,3,4,5,6,")
            Dim f As Form1 = StartMain()
            Answering(Sub() f.OpenLottery4Analysis.PerformClick(), Choose(0))
            Assert.Equal("41 - 44", f.CheckBox139.Text)
            Assert.Equal("50%", f.lblspd10.Text)
            Assert.Equal("50%", f.lblspd1.Text)
            f.cmdspdG.Enabled = True
            f.cmdspdG.PerformClick()
            ' A 6 of 45 lottery gives one bar per spread band, ten in all.
            Assert.Equal(10, Chart.Values.Length)
        End Using
    End Sub
End Class
