' Turns the ticked grid numbers into abbreviated-wheel rows in the shared comb array, lists them
' in ListBox1, and saves, reopens and prints those rows; the remaining handlers route menu and
' button clicks to chart windows and other forms. The wheel handler reads a wheel file whose
' fields are 1-based positions and maps each position through arr onto the ticked numbers. It then
' appends the earlier comb rows behind the new ones, up to 10000 rows. The chart handlers set the
' shared Mode, and for recent-draw charts lastDraws, before Form4.Show, opening analysis data
' through OpenLottery4Analysis_Click first when needed. Printing shares pArrayOfStrings,
' pPrintFont and pCurrentLine between mnuPrintNumbers_Click and the PrintPage handler.
Imports System, System.IO, System.Threading, System.Text, System.Globalization
Imports ChartFX.Lite, System.Drawing.Drawing2D
Imports System.Xml.XPath
Imports System.Drawing.Color
Imports System.Windows.Forms.PictureBox
Imports System.Data.OleDb


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the wheel rows in several steps: Form3 picks a wheel, the ticks are brought to the
    ''' count the wheel needs, the file's position rows are mapped onto the ticked numbers, and
    ''' older rows are appended. Any exception on the way ends in the single corrupt-data message.
    ''' </summary>
    Private Sub cmdWheels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWheels.Click
        Dim a As Integer
        Dim b As Integer
        Dim wheels As Integer
        Dim tmp As String
        Dim cntr As Integer
        Try
            ' Form3 is expected to fill vars2 and userWheel, so stale values are cleared first. An
            ' empty vars2(1) afterwards means no wheel was chosen.
            For b = 1 To 6
                vars2(b) = ""
            Next
            userWheel = False
            Dim wheelDialog As Form3 = New Form3
            ' ShowDialog blocks until Form3 closes, so vars2 is read only after the choice.
            ' vars2(1) holds the wheel file and vars2(2) the count of numbers the wheel needs.
            wheelDialog.ShowDialog()
            Me.BringToFront()
            If vars2(1) = "" Then
                Exit Sub
            End If

            'reset box for nonzero based lotteries 
            NofNumbers = 0
            ' Gathers the ticked numbers in ascending order into arr(1..NofNumbers), leaving
            ' arr(0) unused; for example, ticks on 3, 7 and 12 give arr(1)=3, arr(2)=7, arr(3)=12.
            For b = 1 To CInt(ComboBox2.Text)
                If cboArray(b).Checked Then
                    NofNumbers = NofNumbers + 1
                    ReDim Preserve arr(NofNumbers)
                    arr(NofNumbers) = b
                End If
            Next

            Dim difference As Integer
            ' With too few ticks, cmdRandom_Click runs once per missing number, and only after the
            ' user agrees; No leaves comb and the list untouched.
            If NofNumbers < CInt(vars2(2)) Then
                difference = CInt(vars2(2)) - NofNumbers
                If MsgBox("Should I randomly select " & CStr(difference) & " to continue.", MsgBoxStyle.YesNo, "Select") = MsgBoxResult.Yes Then
                    GroupBox1.Visible = True
                    GroupBox2.Visible = True
                    GroupBox1.BringToFront()
                    GroupBox2.BringToFront()
                    RBOFF.Checked = True
                    For a = 1 To difference
                        ' sender and e are passed through unchanged, so each call acts as a click
                        ' on the Random button.
                        cmdRandom_Click(sender, e)
                    Next
                Else
                    Exit Sub
                End If
            End If

            If NofNumbers > CInt(vars2(2)) Then
                difference = NofNumbers - CInt(vars2(2))
                If MsgBox("You have " & CStr(difference) & " to many, should I use the first " & vars2(2) & " and continue?", MsgBoxStyle.YesNo, "Select") = MsgBoxResult.Yes Then
                    GroupBox1.Visible = True
                    GroupBox2.Visible = True
                    GroupBox1.BringToFront()
                    GroupBox2.BringToFront()
                    RBOFF.Checked = True
                    Dim idx As Integer
                    For a = 1 To difference
                        ' This drops the highest picks first. For example, with 8 checked and a
                        ' wheel for 6, difference = 2, so arr(8) and then arr(7) are unchecked.
                        idx = UBound(arr)
                        idx = idx - (a - 1)
                        cboArray(arr(idx)).Checked = False
                        ' Runs the same handler as a manual untick after each box is cleared.
                        Chk1Click(sender, e)
                    Next
                Else
                    Exit Sub
                End If
            End If

            ' The Finally block turns the progress bar off again on every exit path, including the
            ' early Exit Sub at the end of the Try.
            progressbarON()

            'dim arrays 
            Dim previousRows((UBound(comb, 1)), (UBound(comb, 2))) As Double
            ' The previous result in comb is copied into previousRows before comb is redimensioned
            ' below. On the first run comb has no rows, so nothing is copied.
            If UBound(comb, 1) > 0 Then
                ' DoEvents keeps the window painting during the long loops, but it also lets other
                ' queued clicks run part-way through this handler.
                Application.DoEvents()
                For a = 1 To UBound(comb, 1)
                    For b = 1 To UBound(comb, 2)
                        previousRows(a, b) = comb(a, b)
                    Next
                Next
            End If

            'reset box for nonzero based lotteries 
            NofNumbers = 0
            ' The ticks are gathered a second time because the random picks and the unticks above
            ' have changed them, and arr must match the final set.
            For b = 1 To CInt(ComboBox2.Text)
                If cboArray(b).Checked Then
                    NofNumbers = NofNumbers + 1
                    ReDim Preserve arr(NofNumbers)
                    arr(NofNumbers) = b
                End If
            Next

            'translate wheel number file to similar lottery number
            'opens file and reads wheels
            Dim sr As System.IO.StreamReader
            Dim filename1 As String
            ' A user wheel is a full path with plain lines; a built-in wheel sits in the Wheels
            ' folder beside the program and each of its lines goes through decode.
            If userWheel = True Then
                filename1 = vars2(1)
            Else
                filename1 = System.AppDomain.CurrentDomain.BaseDirectory & "Wheels\" & vars2(1)
            End If

            'get number of wheels + decode
            Dim curline As String
            Dim wheelLines() As String
            sr = File.OpenText(filename1)

            ' Reading stops at the first line of one character or less, so anything after a blank
            ' line is ignored. wheels counts the lines, and wheelLines(0) stays unused.
            Do While sr.Peek <> -1
                Application.DoEvents()
                wheels = wheels + 1 'number of wheels

                If userWheel = True Then
                    curline = sr.ReadLine
                    If curline.Length <= 1 Then Exit Do
                    ReDim Preserve wheelLines(wheels)
                    wheelLines(wheels) = curline
                    curline = ""
                Else
                    curline = sr.ReadLine
                    If curline.Length <= 1 Then Exit Do
                    ReDim Preserve wheelLines(wheels)
                    wheelLines(wheels) = decode(curline)
                    curline = ""
                End If
            Loop
            ' An empty file leaves wheelLines Nothing, so the UBound below throws and the Catch
            ' shows the corrupt-data message.
            sr.Close()

            'store original number array from file
            Dim wheelPositions((UBound(wheelLines, 1)), (CInt(ComboBox1.Text))) As Integer
            ' A field is stored only when a comma follows it, so each wheel line must end with a
            ' comma. For example, "1,2,3,4,5,6," gives six fields, and wheelPositions must have room for
            ' ComboBox1.Text of them.
            For b = 1 To UBound(wheelLines, 1)
                Application.DoEvents()
                For a = 1 To wheelLines(b).Length
                    'number parser
                    If Mid(wheelLines(b), a, 1) <> "," Then
                        tmp = tmp & Mid(wheelLines(b), a, 1)
                    Else
                        cntr = cntr + 1
                        ' tmp is a String stored into an Integer element, so it is converted here;
                        ' a non-numeric field throws and ends in the Catch.
                        wheelPositions(b, cntr) = tmp
                        tmp = ""
                    End If
                Next
                cntr = 0
            Next

            'now get fake number array
            ReDim comb((UBound(wheelLines, 1)), (CInt(ComboBox1.Text)))
            For a = 1 To UBound(wheelLines, 1)
                Application.DoEvents()
                For cntr = 1 To CInt(ComboBox1.Text)
                    ' Each wheel field is a position in arr, not a lottery number; with arr
                    ' holding 3,7,12,20,25,31,40, the wheel row "1,2,4,5,6,7," becomes
                    ' 3,7,20,25,31,40. A position above NofNumbers is out of range and ends in the
                    ' Catch.
                    comb(a, cntr) = arr(wheelPositions(a, cntr))
                Next
            Next

            'edit choice order 
            ' Previous rows of another draw size (typed into ComboBox1, which leaves them in place) are
            ' dropped, as choosing another draw size drops them.
            If UBound(comb, 1) < 10000 And UBound(previousRows, 1) > 0 And UBound(previousRows, 2) = UBound(comb, 2) Then
                Dim newRows((UBound(comb, 1)), (UBound(comb, 2))) As Double
                For b = 1 To UBound(comb, 1)
                    Application.DoEvents()
                    For cntr = 1 To UBound(comb, 2)
                        newRows(b, cntr) = comb(b, cntr)
                    Next
                Next
                ' The total is capped at 10000 rows, and the new rows fill the top, so the cap
                ' trims only the oldest end. For example, 30 new rows and 9990 previous rows give
                ' 10020, capped to 10000, which keeps the first 9970 previous rows.
                Dim rowCount As Integer = UBound(newRows, 1) + UBound(previousRows, 1)
                If rowCount >= 10000 Then rowCount = 10000

                ' ReDim without Preserve empties comb, so newRows holds the new rows until they are
                ' copied back.
                ReDim comb(rowCount, (UBound(previousRows, 2)))

                Dim cntr2 As Integer = 0
                For b = 1 To rowCount
                    Application.DoEvents()
                    If b <= UBound(newRows, 1) Then
                        For cntr = 1 To UBound(newRows, 2)
                            comb(b, cntr) = newRows(b, cntr)
                        Next
                    Else
                        ' cntr2 walks previousRows from its first row while b continues past the
                        ' new rows.
                        cntr2 = cntr2 + 1
                        For cntr = 1 To UBound(previousRows, 2)
                            comb(b, cntr) = previousRows(cntr2, cntr)
                        Next
                    End If
                Next
                cntr2 = 0
            End If

            ListBox1.Items.Clear()
            ' Each list line reads "n) a,b,c" with no trailing comma, unlike the saved file
            ' format.
            If UBound(comb, 1) <> 0 Then
                LblStatus.Text = CStr(NofNumbers) & " selected there is " & CStr(UBound(comb, 1)) & " combinations"
                For a = 1 To UBound(comb, 1)
                    Application.DoEvents()
                    tmp = CStr(a) & ") "
                    For cntr = 1 To CInt(ComboBox1.Text)
                        If cntr = CInt(ComboBox1.Text) Then
                            tmp = tmp & CStr(comb(a, cntr))
                        Else
                            tmp = tmp & CStr(comb(a, cntr)) & ","
                        End If
                    Next
                    ListBox1.Items.Add(tmp)
                    tmp = ""
                Next
            End If
            ' The status is set again outside the If, so it also appears when comb has no rows.
            LblStatus.Text = CStr(NofNumbers) & " selected there is " & CStr(UBound(comb, 1)) & " combinations"
            ' wheelOpen is set only when the whole wheel was read, mapped and listed without an
            ' exception.
            wheelOpen = True
            Exit Sub
        Catch ex As Exception
            progressbarOFF()
            MsgBox("Data appears corrupt or wrong number of variables. ")
        Finally
            progressbarOFF()
        End Try
    End Sub

    Private Sub mnuNumberFrequency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNumberFrequency.Click
        Dim chart As Form4 = New Form4

        ' Mode 1 is set before the analysis is opened. mnuCheck is raised only when a lottery file
        ' was already open before the call.
        Mode = 1
        If NFilename2 <> "" Then
            mnuCheck = True
        End If

        OpenLottery4Analysis_Click(sender, e)

        ' The chart opens only if a lottery file is open after the call, so cancelling the open
        ' shows nothing.
        If NFilename2 <> "" Then
            chart.Show()
        End If

    End Sub

    Private Sub mnuLast100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLast100.Click
        Dim chart As Form4 = New Form4

        ' Mode and lastDraws are set before the results are opened. Here lastDraws is the number of recent
        ' draws to use.
        Mode = 2
        If NFilename2 <> "" Then
            mnuCheck = True
        End If
        lastDraws = 100

        OpenLottery4Analysis_Click(sender, e)

        If NFilename2 <> "" Then
            chart.Show()
        End If

    End Sub

    Private Sub mnuLast200_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLast200.Click
        Dim chart As Form4 = New Form4


        Mode = 2
        If NFilename2 <> "" Then
            mnuCheck = True
        End If
        lastDraws = 200

        OpenLottery4Analysis_Click(sender, e)

        If NFilename2 <> "" Then
            chart.Show()
        End If

    End Sub

    Private Sub mnuLast500_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLast500.Click
        Dim chart As Form4 = New Form4

        Mode = 2
        If NFilename2 <> "" Then
            mnuCheck = True
        End If
        lastDraws = 500

        OpenLottery4Analysis_Click(sender, e)

        If NFilename2 <> "" Then
            chart.Show()
        End If

    End Sub

    Private Sub mnuLast1000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLast1000.Click
        Dim chart As Form4 = New Form4

        Mode = 2
        If NFilename2 <> "" Then
            mnuCheck = True
        End If
        lastDraws = 1000

        OpenLottery4Analysis_Click(sender, e)

        If NFilename2 <> "" Then
            chart.Show()
        End If

    End Sub

    Private Sub mnuLast1500_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLast1500.Click
        Dim chart As Form4 = New Form4

        Mode = 2
        If NFilename2 <> "" Then
            mnuCheck = True
        End If
        lastDraws = 1500

        OpenLottery4Analysis_Click(sender, e)

        If NFilename2 <> "" Then
            chart.Show()
        End If

    End Sub

    Private Sub mnuNumberFrequency10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNumberFrequency10.Click
        Dim chart As Form4 = New Form4

        ' The 10, 25 and 50 handlers use Mode 10 and differ only in lastDraws.
        Mode = 10
        If NFilename2 <> "" Then
            mnuCheck = True
        End If
        lastDraws = 10

        OpenLottery4Analysis_Click(sender, e)

        If NFilename2 <> "" Then
            chart.Show()
        End If

    End Sub

    Private Sub mnuNumberFrequency25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNumberFrequency25.Click
        Dim chart As Form4 = New Form4

        Mode = 10
        If NFilename2 <> "" Then
            mnuCheck = True
        End If
        lastDraws = 25

        OpenLottery4Analysis_Click(sender, e)

        If NFilename2 <> "" Then
            chart.Show()
        End If

    End Sub

    Private Sub mnuNumberFrequency50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNumberFrequency50.Click
        Dim chart As Form4 = New Form4

        Mode = 10
        If NFilename2 <> "" Then
            mnuCheck = True
        End If
        lastDraws = 50

        OpenLottery4Analysis_Click(sender, e)

        If NFilename2 <> "" Then
            chart.Show()
        End If

    End Sub

    Private Sub cmdLHGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLHGraph.Click
        ' Opens a lottery for analysis only if none is open yet. An LHG array with nothing past
        ' index 0 then means no data, and no chart opens.
        If NFilename2 = "" Then
            OpenLottery4Analysis_Click(sender, e)
        End If
        If UBound(LHG) <= 0 Then Exit Sub
        Dim chart As Form4 = New Form4
        Mode = 3
        chart.Show()
        ' Mode goes back to 1 as soon as Show returns, so Mode 3 holds only while the chart window
        ' is being shown.
        Mode = 1
    End Sub

    Private Sub cmdConsecGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConsecGraph.Click
        If NFilename2 = "" Then
            OpenLottery4Analysis_Click(sender, e)
        End If
        ' Same pattern as the line-graph button: data check, then Mode 4 only while Show runs.
        If UBound(consecG) <= 0 Then Exit Sub
        Dim chart As Form4 = New Form4
        Mode = 4
        chart.Show()
        Mode = 1
    End Sub

    Private Sub cmdCGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCGraph.Click
        If NFilename2 = "" Then
            OpenLottery4Analysis_Click(sender, e)
        End If
        ' Same pattern, with CG and Mode 5.
        If UBound(CG) <= 0 Then Exit Sub
        Dim chart As Form4 = New Form4
        Mode = 5
        chart.Show()
        Mode = 1
    End Sub

    Private Sub cmdRowG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRowG.Click
        If NFilename2 = "" Then
            OpenLottery4Analysis_Click(sender, e)
        End If
        ' Same pattern, with RG and Mode 6.
        If UBound(RG) <= 0 Then Exit Sub
        Dim chart As Form4 = New Form4
        Mode = 6
        chart.Show()
        Mode = 1
    End Sub

    Private Sub cmdspdG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdspdG.Click
        If NFilename2 = "" Then
            OpenLottery4Analysis_Click(sender, e)
        End If
        ' Same pattern, with spdG and Mode 7.
        If UBound(spdG) <= 0 Then Exit Sub
        Dim chart As Form4 = New Form4
        Mode = 7
        chart.Show()
        Mode = 1
    End Sub

    Private Sub cmdEOG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEOG.Click
        If NFilename2 = "" Then
            OpenLottery4Analysis_Click(sender, e)
        End If
        ' Same pattern, with EOG and Mode 8.
        If UBound(EOG) <= 0 Then Exit Sub
        Dim chart As Form4 = New Form4
        Mode = 8
        chart.Show()
        Mode = 1
    End Sub

    Private Sub cmdsumG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsumG.Click
        If NFilename2 = "" Then
            OpenLottery4Analysis_Click(sender, e)
        End If
        ' Same pattern, with sumG and Mode 9.
        If UBound(sumG) <= 0 Then Exit Sub
        Dim chart As Form4 = New Form4
        Mode = 9
        chart.Show()
        Mode = 1
    End Sub

    Private Sub mnusumG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnusumG.Click
        ' The menu items forward to the buttons, so both paths share the same data checks and Mode
        ' handling.
        cmdsumG_Click(sender, e)
    End Sub

    Private Sub mnuEOG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEOG.Click
        cmdEOG_Click(sender, e)
    End Sub

    Private Sub mnuLHG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLHG.Click
        cmdLHGraph_Click(sender, e)
    End Sub

    Private Sub mnuSpdG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSpdG.Click
        cmdspdG_Click(sender, e)
    End Sub

    Private Sub mnuCG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCG.Click
        cmdCGraph_Click(sender, e)
    End Sub

    Private Sub mnuRG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRG.Click
        cmdRowG_Click(sender, e)
    End Sub

    Private Sub mnuconsecG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuconsecG.Click
        cmdConsecGraph_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Writes every row of comb as "n) a,b,c," with a trailing comma, which is the format
    ''' mnuOpenNum_Click parses back.
    ''' </summary>
    Private Sub mnuSaveNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveNum.Click
        Dim a As Integer
        Dim writer As TextWriter
        Dim tmp As String
        Dim cntr As Integer

        ' UBound(comb) is the row bound, so nothing is saved until at least one row exists.
        If UBound(comb) > 0 Then
            SaveFileDialog1.Title = "Save Numbers"
            SaveFileDialog1.InitialDirectory = System.AppDomain.CurrentDomain.BaseDirectory & "MyData"
            SaveFileDialog1.Filter = "Number Files(*.txt)|*.txt|All Files(*.*)|*.*"
            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
            If SaveFileDialog1.FileName = "" Then Exit Sub
            writer = File.CreateText(SaveFileDialog1.FileName)

            For a = 1 To UBound(comb)
                ' tmp starts as Nothing, which string concatenation treats as empty.
                tmp = tmp & CStr(a) & ") "

                For cntr = 1 To UBound(comb, 2)
                    tmp = tmp & CStr(comb(a, cntr)) & ","
                Next

                writer.WriteLine(tmp)
                tmp = ""
            Next
            writer.Close()
            Exit Sub
        End If
        MsgBox("Generate some numbers first.", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Information")
    End Sub

    ''' <summary>
    ''' Reads a saved number file back into comb and lists it; the first non-blank row fixes the
    ''' column count for all rows.
    ''' </summary>
    Private Sub mnuOpenNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenNum.Click
        Dim a As Integer
        Dim cntr As Integer
        Dim reader As TextReader
        Dim tmp As String
        Dim rows As New ArrayList

        OpenFileDialog1.Title = "Open Numbers"
        OpenFileDialog1.InitialDirectory = System.AppDomain.CurrentDomain.BaseDirectory & "MyData"
        OpenFileDialog1.Filter = "Number Files(*.txt)|*.txt|All Files(*.*)|*.*"
        ' FileName is cleared first, so a cancelled dialog leaves it empty and the handler exits;
        ' the dialog result itself is not checked.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName = "" Then Exit Sub
        reader = File.OpenText(OpenFileDialog1.FileName)
        tmp = reader.ReadLine
        Do While tmp IsNot Nothing
            ' Saved rows read "1) 1,5,9,13,22,30,": the numbers follow ") " and each ends in a comma.
            If tmp.Trim <> "" Then rows.Add(Split(Mid(tmp, InStr(tmp, ") ") + 2).Trim.TrimEnd(","c), ","))
            tmp = reader.ReadLine
        Loop
        reader.Close()
        If rows.Count = 0 Then Exit Sub

        ' A file of another draw size sets the draw size first, which also empties the list.
        If rows(0).Length <> CInt(ComboBox1.Text) Then ComboBox1.Text = rows(0).Length.ToString
        ' Row 0 and column 0 of comb stay unused, as everywhere else comb is filled.
        ReDim comb(rows.Count, rows(0).Length)
        For a = 1 To rows.Count
            For cntr = 1 To UBound(comb, 2)
                ' rows is zero-based while comb is one-based, hence the minus ones; fields are
                ' converted with CDbl.
                comb(a, cntr) = CDbl(rows(a - 1)(cntr - 1))
            Next
        Next
        ListComb(sender, e)
    End Sub

    ''' <summary>
    ''' Lists comb's rows through Filters Off, as the other jobs do, and tells how many there are.
    ''' </summary>
    Private Sub ListComb(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Setting Checked to True when it is already True raises no CheckedChanged event, so in
        ' that case the handler is called directly; either way the list is rebuilt once.
        If RBOFF.Checked Then RBOFF_CheckedChanged(sender, e) Else RBOFF.Checked = True
        ' count is read here as the selection count for the status line.
        LblStatus.Text = CStr(count) & " selected there is " & CStr(UBound(comb, 1)) & " combinations"
    End Sub

    Private Sub mnuPrintNumbers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintNumbers.Click
        If UBound(comb) = 0 Then
            MsgBox("Generate some numbers first.", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        ' The printout copies the lines shown in ListBox1, not comb, so it matches the list
        ' exactly. An empty list gives an upper bound of -1, and nothing is printed.
        ReDim pArrayOfStrings(ListBox1.Items.Count - 1)
        ListBox1.Items.CopyTo(pArrayOfStrings, 0)
        pArrayOfStrings_UpperBound = UBound(pArrayOfStrings)
        pPrintFont = New Font("Courier New", 10)
        ' pCurrentLine starts at 0 so each print job begins at the first line; PrintPage advances
        ' it across pages.
        pCurrentLine = 0
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then PrintDocument1.Print()
    End Sub

    ''' <summary>
    ''' Prints the listed rows one a line from pCurrentLine on, and asks for another page while
    ''' rows are left.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' In points, which every printer honours (Mono's takes any other unit as points); the
        ' margins come in hundredths of an inch.
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' Margins are in hundredths of an inch and a point is 1/72 inch, so 0.72 converts them; a
        ' top margin of 100 becomes 72 points.
        Dim y As Single = e.MarginBounds.Top * 0.72!
        Dim lineHeight As Single = pPrintFont.GetHeight(e.Graphics)
        ' A line is drawn only if it fits fully above the bottom margin; otherwise it waits for
        ' the next page.
        Do While pCurrentLine <= pArrayOfStrings_UpperBound And y + lineHeight <= e.MarginBounds.Bottom * 0.72!
            e.Graphics.DrawString(pArrayOfStrings(pCurrentLine), pPrintFont, Brushes.Black, e.MarginBounds.Left * 0.72!, y)
            y = y + lineHeight
            pCurrentLine = pCurrentLine + 1
        Loop
        ' Setting HasMorePages to True makes the document raise PrintPage again, continuing from
        ' the saved pCurrentLine.
        e.HasMorePages = pCurrentLine <= pArrayOfStrings_UpperBound
    End Sub

    Private Sub mnuDesignTicket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDesignTicket.Click
        Dim designer As New form6
        ' The designer opens modeless, so the main window stays usable while it is open.
        designer.Show()
    End Sub

    Private Sub mnuPrintTickets_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintTickets.Click
        ' Tickets need rows in comb; the same empty check guards printing the list.
        If UBound(comb) = 0 Then
            MsgBox("Generate some numbers first.", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        Dim tickets As New form5
        tickets.Show()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        ' With about True, Form7 opens no main window and stays until it is clicked.
        GlobalVar.about = True
        Dim box As New Form7
        box.Show()
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        MsgBox("Choose the numbers drawn and the total numbers, tick your numbers in the grid and press Generate to list every combination of them." & vbCrLf & vbCrLf & _
            "Filter Results: choose a filter, tick its categories and press Filter to highlight the matching rows; right-click the list and Delete removes them." & vbCrLf & vbCrLf & _
            "Abr. Wheels turns the ticked numbers into the combinations of an abbreviated wheel." & vbCrLf & vbCrLf & _
            "Lottery: add a lottery, view and add its draws, delete it, open it for analysis and chart its number frequencies and filter analyses." & vbCrLf & vbCrLf & _
            "File: save, open and print the listed numbers, design a ticket template and print tickets.", MsgBoxStyle.Information, "Help")
    End Sub

    Private Sub mnuwebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuwebsite.Click
        ' The address comes from the website key in the appSettings of the running assembly's own
        ' configuration file.
        Dim config As System.Configuration.Configuration = System.Configuration.ConfigurationManager.OpenExeConfiguration(System.Reflection.Assembly.GetExecutingAssembly().Location)
        Dim site As String = config.AppSettings.Settings("website").Value
        Try
            Process.Start(site)
        Catch ex As System.ComponentModel.Win32Exception
            ' Where the system opens no web address itself (Mono on Linux), the desktop's opener does.
            Process.Start("xdg-open", site)
        End Try
    End Sub

    Private Sub UnlockCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockCode.Click
        Dim unlock As New Form8
        ' ShowDialog(Me) blocks until Form8 closes, so the file is checked only after the unlock
        ' dialog is done.
        unlock.ShowDialog(Me)
        ' Checks Data\est.run again as Form1_Load does, so that an unlock takes effect at once.
        Dim reader As StreamReader = File.OpenText(AppDomain.CurrentDomain.BaseDirectory & "Data\est.run")
        ' Only an exact match of the file's first line with the fixed text enables the program and
        ' hides this button; any other content leaves both as they are.
        If reader.ReadLine() = "h*¼¦º¹»²³¸¼¸²¹³¸¹³¸¹1111" Then
            progenable()
            UnlockCode.Visible = False
        End If
        reader.Close()
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' Close raises Closed, whose handler ends the application.
        Me.Close()
    End Sub

    ''' <summary>
    ''' The splash that started the program stays hidden, so closing the main window ends it.
    ''' </summary>
    Private Sub Form1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Application.Exit()
    End Sub

End Class
