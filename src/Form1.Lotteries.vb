' Handles the lottery panels of the main form: creating a lottery, opening one for analysis,
' showing its drawn numbers and switching filters and controls on and off. A new lottery is
' written as a four-line entry at the top of a per-country list file and gets an empty numbers
' file under Dat. Its name, file name and criteria are then held in LotteryName2, NFilename2 and
' criteria2. OpenLottery4Analysis_Click reads those shared fields back: it parses the criteria
' into cri, reads the draw lines into LottoResults2, fills comb2, nc and nc2, then runs the
' analyses. mnuViewLotteryNumbers_Click sets viewnum before it goes through that path, which keeps
' the controls disabled for entering numbers.
Imports System.IO
Imports System.Drawing.Printing
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " New Lottery "

    ''' <summary>
    ''' Reads the chosen country's list file into memory and rewrites it with the new entry first.
    ''' It then creates the empty numbers file and opens the numbers-entry panel with one box per
    ''' number drawn.
    ''' </summary>
    Private Sub cmdAddNewLottery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddNewLottery.Click
        '********************************************************
        'Purpose: Adds a new lottery
        'Parameters: None
        '********************************************************
        Try
            Dim listFile As String       'Name of the country lottery list file 
            Dim lineCount As Integer           'Number of lines read from the country lottery list file
            progressbarON()
            ' Slots 1 to 4 are kept for the new entry, and lines already in the list file are
            ' stored from slot 5 on, so the new lottery is written ahead of them. Slot 0 is never
            ' written.
            Dim arr(4) As String
            Dim sr As StreamReader
            Dim fp As FileStream
            listFile = ""
            lineCount = 0
            Dim s As String
            'Name of lottery button: its first 30 characters, each one a path cannot hold made "-"
            Dim safeName As String = String.Join("-", Mid(TextBox10.Text, 1, 30).Split(System.IO.Path.InvalidPathChars))
            ' Finally also runs after Exit Sub, so the progress bar is turned off on every way
            ' out, not just by the calls before each exit.
            If System.IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory & "Dat\" & safeName & ".txt") Then
                progressbarOFF()
                MsgBox("A lottery with that name already exists", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Information")
                Exit Sub
            End If
            If TextBox10.Text = "" Then
                progressbarOFF()
                MsgBox("Please enter a name for your lottery.", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Information")
                Exit Sub
            End If
            ' Each country keeps its lotteries in its own list file under Data, while the numbers
            ' files go under Dat.
            Select Case CStr(ComboBox7.Text)
                Case "Canada"
                    listFile = "Data\cnddat.txt"
                Case "United States"
                    listFile = "Data\amcdat.txt"
                Case "Australia"
                    listFile = "Data\aucdat.txt"
                Case "Other"
                    listFile = "Data\wlddat.txt"
            End Select
            ' The whole list file is read before it is reopened for writing, because
            ' File.CreateText below truncates it.
            sr = File.OpenText(AppDomain.CurrentDomain.BaseDirectory & listFile)
            '*********Test start***********
            While sr.Peek <> -1
                lineCount = lineCount + 1
                s = sr.ReadLine

                ' The array grows by one slot for each line. With 3 lines read, arr ends at index
                ' 7, and the lines sit in slots 5, 6 and 7.
                ReDim Preserve arr(lineCount + 4)
                arr(lineCount + 4) = s
            End While
            sr.Close()
            '*********Test end***********
            Dim index As Integer
            Dim number As Integer
            Dim content As String = ""
            ' content becomes the third criteria field: "01" when RadioButton1 is checked, which
            ' also shows the bonus box below, and "00" for RadioButton2. Read back with CInt these
            ' give cri(3) = 1 or 0.
            If RadioButton1.Checked Then
                content = "01"
            ElseIf RadioButton2.Checked Then
                content = "00"
            End If
            ' Recreating the file empties it; the entries read above are written back after the
            ' new one.
            Dim fs As StreamWriter = File.CreateText(AppDomain.CurrentDomain.BaseDirectory & listFile)

            arr(1) = safeName
            'Filename with numbers
            arr(2) = safeName & ".txt"
            'Criteria (Numbers, number drawn, number order, type)
            arr(3) = CStr(ComboBox8.Text) & "," & CStr(ComboBox9.Text) & "," & content & ","
            ' The dashes end the entry, so each lottery takes four lines: name, numbers file,
            ' criteria and separator.
            arr(4) = "-----"
            ' Writes slots 1 to UBound: the new entry, then every line read. With an empty list
            ' file only the four new lines are written.
            For index = 1 To UBound(arr)
                fs.WriteLine(arr(index))
            Next
            fs.Flush()
            fs.Close()
            ' FileMode.Create makes an empty numbers file for the new lottery; no draws are
            ' written to it here.
            fp = New FileStream(AppDomain.CurrentDomain.BaseDirectory & "Dat\" & safeName & ".txt", FileMode.Create, FileAccess.Write)
            fp.Flush()
            fp.Close()
            fp = Nothing
            ' These shared fields make the new lottery the current one for mnuOpenDatabase_Click
            ' and for OpenLottery4Analysis_Click.
            LotteryName2 = arr(1)
            NFilename2 = arr(2)
            criteria2 = arr(3)
            mnuOpenDatabase_Click(sender, e)
            ' All nine entry boxes are cleared and hidden, then boxes 1 up to the number drawn are
            ' shown. Box 9 doubles as the bonus box.
            For number = 1 To 9
                txt1Array(number).Visible = False
                txt1Array(number).Text = ""
            Next
            For number = 1 To CInt(ComboBox8.Text)
                txt1Array(number).Visible = True
            Next
            If RadioButton1.Checked = True Then
                txt1Array(9).Visible = True
                lblBonus.Visible = True
            Else
                txt1Array(9).Visible = False
                lblBonus.Visible = False
            End If
            dbupdate = True
            gbAddNewLottery.Visible = False

            ' The new-lottery panel gives way to the numbers-entry panel, so the user can go on to
            ' enter numbers for the lottery just made.
            gbAddNumbers.Visible = True
            gbAddNumbers.BringToFront()
            progressbarOFF()
        Catch ex As Exception
            ' Any failure ends here, including a country that matches no case and leaves listFile
            ' empty: the user is told, and the main group boxes are shown again.
            MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.Information, "Information")
            GroupBox1.Visible = True
            GroupBox2.Visible = True
        Finally
            progressbarOFF()
        End Try
    End Sub

    ''' <summary>
    ''' Shows the moving progress bar over the status label and sets the window title to runon.
    ''' progressbarOFF undoes each step, and the Finally blocks here call it so the bar stops on
    ''' every exit.
    ''' </summary>
    Private Sub progressbarON()
        pb.AutoProgress = True
        LblStatus.SendToBack()
        pb.BringToFront()
        Me.Text = runon
    End Sub

    ''' <summary>
    ''' Puts the status label back in front of the stopped bar and sets the title to runoff. It only
    ''' sets properties, so calling it more than once does no harm.
    ''' </summary>
    Private Sub progressbarOFF()
        pb.AutoProgress = False
        LblStatus.BringToFront()
        pb.SendToBack()
        Me.Text = runoff
    End Sub

    ''' <summary>
    ''' Re-enables the filter choices, the number buttons and the file and print menu items; it is
    ''' the counterpart of buttondisable.
    ''' </summary>
    Private Sub buttonenable()
        RBSumFilter.Enabled = True
        RBEvenOdd.Enabled = True
        RBConsectutive.Enabled = True
        RBLowHigh.Enabled = True
        RBSpread.Enabled = True
        RBRow.Enabled = True
        RBColumn.Enabled = True
        RBFavorite.Enabled = True
        RBOFF.Enabled = True
        cmdRandom.Enabled = True
        cmdClear.Enabled = True
        cmdGenerate.Enabled = True
        cmdWheels.Enabled = True
        cmdClearEntryies.Enabled = True
        mnuSumFilter.Enabled = True
        mnuEvenOddFilter.Enabled = True
        mnuLowHighFilter.Enabled = True
        mnuConsecutiveFilter.Enabled = True
        mnuSpreadFilter.Enabled = True
        mnuRowFilter.Enabled = True
        mnuColumnFilter.Enabled = True
        mnuFavoriteNumFilter.Enabled = True
        mnuFilterOff.Enabled = True
        mnuVP.Enabled = True
        mnuVH.Enabled = True
        mnuSaveNum.Enabled = True
        mnuOpenNum.Enabled = True
        mnuAddNewLottery.Enabled = True
        mnuDeleteLottery.Enabled = True
        mnuPrintNumbers.Enabled = True
        mnuPrintTickets.Enabled = True
    End Sub

#Region " Disable buttons "

    ''' <summary>
    ''' Disables the same controls that buttonenable enables, except cmdClear, which is left as it
    ''' is.
    ''' </summary>
    Private Sub buttondisable()
        RBSumFilter.Enabled = False
        RBEvenOdd.Enabled = False
        RBConsectutive.Enabled = False
        RBLowHigh.Enabled = False
        RBSpread.Enabled = False
        RBRow.Enabled = False
        RBColumn.Enabled = False
        RBFavorite.Enabled = False
        RBOFF.Enabled = False
        cmdRandom.Enabled = False

        cmdGenerate.Enabled = False
        cmdWheels.Enabled = False
        cmdClearEntryies.Enabled = False
        mnuSumFilter.Enabled = False
        mnuEvenOddFilter.Enabled = False
        mnuLowHighFilter.Enabled = False
        mnuConsecutiveFilter.Enabled = False
        mnuSpreadFilter.Enabled = False
        mnuRowFilter.Enabled = False
        mnuColumnFilter.Enabled = False
        mnuFavoriteNumFilter.Enabled = False
        mnuFilterOff.Enabled = False
        mnuVP.Enabled = False
        mnuVH.Enabled = False
        mnuSaveNum.Enabled = False
        mnuOpenNum.Enabled = False
        mnuAddNewLottery.Enabled = False
        mnuDeleteLottery.Enabled = False
        mnuPrintNumbers.Enabled = False
        mnuPrintTickets.Enabled = False

    End Sub

    ''' <summary>
    ''' Enables a wider set than buttonenable. Besides the filters and number commands, it also
    ''' turns on the analysis, frequency, last-draws and graph menus and buttons, but not
    ''' cmdClearEntryies.
    ''' </summary>
    Private Sub progenable()
        RBSumFilter.Enabled = True
        RBEvenOdd.Enabled = True
        RBConsectutive.Enabled = True
        RBLowHigh.Enabled = True
        RBSpread.Enabled = True
        RBRow.Enabled = True
        RBColumn.Enabled = True
        RBFavorite.Enabled = True
        RBOFF.Enabled = True
        cmdRandom.Enabled = True
        cmdClear.Enabled = True
        cmdGenerate.Enabled = True
        cmdWheels.Enabled = True
        mnuSumFilter.Enabled = True
        mnuEvenOddFilter.Enabled = True
        mnuLowHighFilter.Enabled = True
        mnuConsecutiveFilter.Enabled = True
        mnuSpreadFilter.Enabled = True
        mnuRowFilter.Enabled = True
        mnuColumnFilter.Enabled = True
        mnuFavoriteNumFilter.Enabled = True
        mnuFilterOff.Enabled = True
        OpenLottery4Analysis.Enabled = True
        mnuSaveNum.Enabled = True
        mnuOpenNum.Enabled = True
        mnuAddNewLottery.Enabled = True
        mnuDeleteLottery.Enabled = True
        mnuPrintNumbers.Enabled = True
        mnuPrintTickets.Enabled = True
        mnuDesignTicket.Enabled = True
        mnuVP.Enabled = True
        mnuVH.Enabled = True
        mnuViewLotteryNumbers.Enabled = True
        mnuNumberFrequency.Enabled = True
        mnuNumberFrequency10.Enabled = True
        mnuNumberFrequency25.Enabled = True
        mnuNumberFrequency50.Enabled = True
        mnuLast100.Enabled = True
        mnuLast200.Enabled = True
        mnuLast500.Enabled = True
        mnuLast1000.Enabled = True
        mnuLast1500.Enabled = True
        mnusumG.Enabled = True
        mnuEOG.Enabled = True
        mnuLHG.Enabled = True
        mnuSpdG.Enabled = True
        mnuCG.Enabled = True
        mnuRG.Enabled = True
        mnuconsecG.Enabled = True
        cmdsumG.Enabled = True
        cmdEOG.Enabled = True
        cmdLHGraph.Enabled = True
        cmdRowG.Enabled = True
        cmdConsecGraph.Enabled = True
        cmdspdG.Enabled = True
        cmdCGraph.Enabled = True
    End Sub

    ''' <summary>
    ''' Turns off the wheel, graph, analysis and file menu controls. The filter choices and the
    ''' random, generate and clear buttons are left as they were.
    ''' </summary>
    Private Sub progdisable()
        cmdWheels.Enabled = False
        cmdsumG.Enabled = False
        cmdEOG.Enabled = False
        cmdLHGraph.Enabled = False
        cmdRowG.Enabled = False
        cmdConsecGraph.Enabled = False
        cmdspdG.Enabled = False
        cmdCGraph.Enabled = False
        OpenLottery4Analysis.Enabled = False
        mnuSaveNum.Enabled = False
        mnuOpenNum.Enabled = False
        mnuAddNewLottery.Enabled = False
        mnuDeleteLottery.Enabled = False
        mnuPrintNumbers.Enabled = False
        mnuPrintTickets.Enabled = False
        mnuVP.Enabled = False
        mnuVH.Enabled = False
        mnuViewLotteryNumbers.Enabled = False
        mnuNumberFrequency.Enabled = False
        mnuNumberFrequency10.Enabled = False
        mnuNumberFrequency25.Enabled = False
        mnuNumberFrequency50.Enabled = False
        mnuLast100.Enabled = False
        mnuLast200.Enabled = False
        mnuLast500.Enabled = False
        mnuLast1000.Enabled = False
        mnuLast1500.Enabled = False
        mnusumG.Enabled = False
        mnuEOG.Enabled = False
        mnuLHG.Enabled = False
        mnuSpdG.Enabled = False
        mnuCG.Enabled = False
        mnuRG.Enabled = False
        mnuconsecG.Enabled = False
    End Sub

    ''' <summary>
    ''' Hides every filter panel together with the add-numbers and new-lottery panels.
    ''' </summary>
    Private Sub makeinvisible()
        gbSumFilter.Visible = False
        gbEvenOddFilter.Visible = False
        gbLowHighFilter.Visible = False
        gbColumnFilter.Visible = False
        gbRowFilter.Visible = False
        gbSpreadFilter.Visible = False
        gbFavoriteNumber.Visible = False
        gbSumFilter.Visible = False
        gbConsectutiveFilter.Visible = False
        gbAddNumbers.Visible = False
        gbAddNewLottery.Visible = False
    End Sub

#End Region

#End Region

#Region "Close Filters"

    ''' <summary>
    ''' Each close button of a filter panel only checks RBOFF, so closing goes through the same path
    ''' as choosing Filter Off from the menu.
    ''' </summary>
    Private Sub cmdLowHighClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLowHighClose.Click
        'Purpose: To close the filter until it is needed
        RBOFF.Checked = True
    End Sub

    Private Sub cmdConsecutiveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConsecutiveClose.Click
        'Closes the filter
        RBOFF.Checked = True
    End Sub

    Private Sub cmdCloseSumFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCloseSumFilter.Click
        'Closes the filter instead of displaying it
        RBOFF.Checked = True
    End Sub

    Private Sub cmdSpreadClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpreadClose.Click
        'Closes the filter
        RBOFF.Checked = True
    End Sub

    Private Sub cmdEOClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEOClose.Click
        'Closes the filter
        RBOFF.Checked = True
    End Sub

    Private Sub cmdCloseFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCloseFavorite.Click
        'Closes the filter
        RBOFF.Checked = True
    End Sub

    Private Sub cmdRowClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRowClose.Click
        'Closes the filter
        RBOFF.Checked = True
    End Sub

    Private Sub cmdColumnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdColumnClose.Click
        'Closes the filter
        RBOFF.Checked = True
    End Sub

    ''' <summary>
    ''' Cancelling a new lottery writes nothing. It shows the two main group boxes again, as the
    ''' error path of cmdAddNewLottery_Click does.
    ''' </summary>
    Private Sub cmdAddNewLotteryClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddNewLotteryClose.Click
        GroupBox1.Visible = True
        GroupBox2.Visible = True
        gbAddNewLottery.Visible = False
    End Sub

#End Region

#Region "Filters"

    ''' <summary>
    ''' Setting Checked raises CheckedChanged only when the value changes, so the handler is also
    ''' called directly to bring up the filter even when this option was already selected. The other
    ''' filter menu items below follow the same pattern.
    ''' </summary>
    Private Sub mnuSumFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSumFilter.Click
        RBSumFilter.Checked = True
        RBSumFilter_CheckedChanged(sender, e)
    End Sub

    Private Sub mnuEvenOddFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEvenOddFilter.Click
        RBEvenOdd.Checked = True
        RBEvenOdd_CheckedChanged(sender, e)
    End Sub

    Private Sub mnuLowHighFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLowHighFilter.Click
        RBLowHigh.Checked = True
        RBLowHigh_CheckedChanged(sender, e)
    End Sub

    Private Sub mnuConsecutiveFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConsecutiveFilter.Click
        RBConsectutive.Checked = True
        RBConsectutive_CheckedChanged(sender, e)
    End Sub

    Private Sub mnuSpreadFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpreadFilter.Click
        RBSpread.Checked = True
        RBSpread_CheckedChanged(sender, e)
    End Sub

    Private Sub mnuRowFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRowFilter.Click
        RBRow.Checked = True
        RBRow_CheckedChanged(sender, e)
    End Sub

    Private Sub mnuColumnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuColumnFilter.Click
        RBColumn.Checked = True
        RBColumn_CheckedChanged(sender, e)
    End Sub

    Private Sub mnuFavoriteNumFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFavoriteNumFilter.Click
        RBFavorite.Checked = True
        RBFavorite_CheckedChanged(sender, e)
    End Sub

    Private Sub mnuFilterOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFilterOff.Click
        'Purpose: To close the filter until it is needed
        RBOFF.Checked = True
    End Sub

#End Region

#Region " Open new lottery database "

    ''' <summary>
    ''' Asks for a lottery with Form2 unless mnuCheck is set, then loads the lottery named by
    ''' NFilename2. It parses criteria2 into cri, reads the draw lines, fills comb2, nc and nc2 and
    ''' runs the analyses. An empty numbers file leads to number entry instead when viewnum is set.
    ''' </summary>
    Private Sub OpenLottery4Analysis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenLottery4Analysis.Click
        Try
            Dim number1 As Integer
            Dim field As String
            Dim row As Integer
            Dim data As String                      'Read data
            Dim position As Integer
            Dim counter As Integer
            Dim fieldCount As Integer
            Dim d As New Form2
            Dim length2 As Integer
            Dim criIndex As Integer
            Dim criteria As String
            counter = 1
            fieldCount = 0
            dbopen4analysis = True
            ' totalNumbers and numbersDrawn keep the combo values from before the dialog, because
            ' ComboBox1 and ComboBox2 are overwritten from the lottery's criteria below.
            totalNumbers = CInt(ComboBox2.Text)
            numbersDrawn = CInt(ComboBox1.Text)
            ' mnuCheck lets a caller skip the dialog once. It is reset straight after, so the next
            ' call shows the dialog again.
            If mnuCheck = False Then
                d.ShowDialog(Me)
                Me.BringToFront()
            End If
            mnuCheck = False
            dbopen4analysis = False
            progressbarON()
            ' When NFilename2 is empty, nothing is loaded and the controls are left as they were.
            If NFilename2 <> "" Then
                If System.IO.File.Exists(AppDomain.CurrentDomain.BaseDirectory & "Dat\" & NFilename2) Then

                    '****************************************
                    buttondisable()

                    criIndex = 1
                    ' Splits criteria2 at each comma into cri(1), cri(2) and cri(3). "6,49,01,"
                    ' gives 6 numbers drawn, 49 numbers in all and 1 for the bonus. Text after the
                    ' last comma is never stored.
                    For position = 1 To criteria2.Length
                        Application.DoEvents()
                        If Mid(criteria2, position, 1) <> "," Then
                            criteria = criteria & Mid(criteria2, position, 1)
                        Else
                            cri(criIndex) = CInt(criteria)
                            criIndex = criIndex + 1
                            criteria = ""
                        End If
                    Next
                    ' ComboBox1 takes the count drawn and ComboBox2 the total, matching
                    ' numbersDrawn and totalNumbers above.
                    ComboBox1.Text = cri(1).ToString
                    ComboBox2.Text = cri(2).ToString
                    LblLotName.Text = LotteryName2
                    LblStatus.Text = LotteryName2
                    totalNumbers2 = CInt(ComboBox2.Text)
                    numbersDrawn2 = CInt(ComboBox1.Text)
                    ' LottoResults2 is reset so that draws are kept from index 1; index 0 stays
                    ' empty.
                    LottoResults2 = New String(0) {}
                    Dim sr As StreamReader
                    criteria = ""
                    criIndex = 0
                    sr = File.OpenText(AppDomain.CurrentDomain.BaseDirectory & "Dat\" & NFilename2)
                    ' Each line goes through decode before it is stored, and row ends as the
                    ' number of lines read.
                    While sr.Peek <> -1
                        Application.DoEvents()
                        row = row + 1
                        data = decode(sr.ReadLine)
                        ReDim Preserve LottoResults2(row)
                        LottoResults2(row) = data
                        data = ""
                    End While
                    sr.Close()
                    '***************************************
                    ReDim comb2(row, cri(1))
                    ' nc counts hits per number over all draws. nc2 counts only the newest lastDraws
                    ' draws, which are the first lastDraws lines, since the file holds the newest draw
                    ' first. With 120 draws and lastDraws 100, draws 1 to 100 are counted. With lastDraws
                    ' draws or fewer, nc2 stays a single slot that is never counted into.
                    ReDim nc(cri(2))
                    If row > lastDraws Then
                        ReDim nc2(cri(2))
                    Else
                        ReDim nc2(0)
                    End If
                    ' drawCount keeps the number of draws read.
                    drawCount = row
                    Dim linePosition As Integer
                    ' Each line is cut at commas. The first three fields are skipped, and the next
                    ' cri(1) fields go into comb2(draw, 1 to cri(1)) and add one to nc for that
                    ' number. With cri(1) = 6, the line "a,b,c,5,12,19,23,31,44,7," stores 5, 12,
                    ' 19, 23, 31 and 44; 7 comes after the sixth number and is not stored.
                    For number1 = 1 To row
                        Application.DoEvents()
                        length2 = LottoResults2(number1).Length
                        For linePosition = 1 To length2
                            If Mid(LottoResults2(number1), linePosition, 1) <> "," Then
                                field = field & Mid(LottoResults2(number1), linePosition, 1)
                            Else
                                fieldCount = fieldCount + 1
                                ' nc is sized by cri(2), so a number above the lottery's total
                                ' falls outside it and the error ends in the Catch below.
                                If fieldCount > 3 And counter <= cri(1) Then
                                    comb2(number1, counter) = CInt(field)
                                    nc(CInt(field)) = nc(CInt(field)) + 1
                                    If row > lastDraws AndAlso number1 <= lastDraws Then
                                        nc2(CInt(field)) = nc2(CInt(field)) + 1
                                    End If
                                    field = ""
                                    counter = counter + 1
                                End If
                                field = ""
                            End If
                        Next linePosition
                        ' counter and fieldCount start over for each line.
                        counter = 1
                        fieldCount = 0
                    Next number1
                    ' With at least one draw, the analyses run; they are called only after comb2,
                    ' nc and nc2 are complete.
                    If row > 0 Then
                        SumAnalyze()
                        LowHighAnalyze()
                        EvenOddAnalyze()
                        SpreadAnalyze()
                        ColumnAnalyze()
                        RowAnalyze()
                        ConsecutiveAnalyze()
                        If viewnum = True Then
                            mnuOpenDatabase_Click(sender, e)
                        End If
                    Else
                        ' An empty numbers file, as right after cmdAddNewLottery_Click, leads
                        ' straight to number entry when the user asked to view numbers.
                        If viewnum = True Then
                            gbAddNumbers.Visible = True
                            gbAddNumbers.BringToFront()
                            ListBox1.Items.Clear()
                            For number1 = 1 To 9
                                txt1Array(number1).Visible = False
                                txt1Array(number1).Text = ""
                            Next number1
                            For number1 = 1 To cri(1)
                                txt1Array(number1).Visible = True
                            Next
                            ' cri(3) is 1 when the criteria held "01", and that shows box 9 as the
                            ' bonus entry.
                            If cri(3) = 1 Then
                                txt1Array(9).Visible = True
                                lblBonus.Visible = True
                            Else
                                txt1Array(9).Visible = False
                                lblBonus.Visible = False
                            End If
                            ' Opening the draws sets up LottoResults, so the first draw can be kept.
                            mnuOpenDatabase_Click(sender, e)
                        End If
                        ' With no draws there is nothing to analyse, so the filters are cleared
                        ' instead.
                        clearFilters()
                    End If
                    ' When numbers are being viewed, the controls stay disabled from buttondisable
                    ' above; only a plain analysis open enables them again here.
                    If viewnum = False Then
                        buttonenable()
                    End If
                Else
                    ' A missing numbers file leaves the current lottery set; only an error caught
                    ' below clears it.
                    progressbarOFF()
                    MsgBox("Sorry that file doesn't seem to exist", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Information")
                End If
            End If
        Catch ex As Exception
            progressbarOFF()
            MsgBox("Data appears to be corrupt. " & ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Information")
            ' Clearing the current lottery makes mnuViewLotteryNumbers_Click go back through this
            ' method and its dialog next time, instead of reopening the same file.
            NFilename2 = ""
            LotteryName2 = ""
        Finally
            progressbarOFF()
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Shows the current lottery's draws for editing. With a lottery already chosen it opens the
    ''' draws view at once; otherwise it first goes through OpenLottery4Analysis_Click with viewnum
    ''' set.
    ''' </summary>
    Private Sub mnuViewLotteryNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewLotteryNumbers.Click
        Try
            lotteryDialogClosed = False
            ' This handler does not reset viewnum. While viewnum is True,
            ' OpenLottery4Analysis_Click opens the numbers view and skips buttonenable.
            viewnum = True
            If NFilename2 <> "" Then
                progressbarON()
                mnuOpenDatabase_Click(sender, e)
            Else
                OpenLottery4Analysis_Click(sender, e)
            End If
            ' Unless lotteryDialogClosed is set during the open, the controls stay disabled while numbers are
            ' being edited.
            If lotteryDialogClosed = False Then
                buttondisable()
                lotteryDialogClosed = False
            End If
            ' Focus goes to the first entry box so numbers can be typed at once.
            txt1Array(1).Focus()
        Catch ex As Exception
            ' Any failure here is handled by cmdClear_Click rather than by showing a message.
            cmdClear_Click(sender, e)
        Finally
            progressbarOFF()
        End Try
    End Sub

End Class
