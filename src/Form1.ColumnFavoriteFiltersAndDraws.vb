' Builds two views of the generated combinations in `comb`, and manages the draw history of the
' open lottery. The first view is a decade-band pattern per row, which checkboxes can then select.
' The second view selects rows that avoid three chosen favorite numbers. The history part loads,
' appends to and closes the draws file, and sets up the delete and add-lottery panels. Row q of
' `comb` is always shown as `ListBox1` item q-1, so each filter must run after its radio handler
' has listed the rows in that order. `mnuOpenDatabase_Click` must load a file into `LottoResults`
' and `cri` before `cmdAddNumber_Click` can save a draw.
Option Strict Off
Option Explicit On
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Radio Buttons"

    ''' <summary>
    ''' For each row, counts how many of its first ComboBox1 numbers fall in each ten-wide band,
    ''' drops empty bands, passes the counts through `Sort` and joins them with no separator into
    ''' `ColumnResult(q)`. For example, 3,12,15,27,33,38 gives band counts 1,2,1,2 and nothing in
    ''' the higher bands, so four counts make up the pattern.
    ''' </summary>
    Private Sub RBColumn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBColumn.CheckedChanged
        Dim decadeCount() As Integer
        Dim TempArray() As Integer
        Dim q As Integer
        Dim p As Integer
        Dim ct As Integer
        Dim ctt As Integer
        Dim cc As Integer
        Dim listLine As String
        Dim pattern As String
        Try
            ' The progress bar is only turned on for more than 500 rows, but Finally calls
            ' `progressbarOFF` on every path.
            If UBound(comb) > 500 Then
                progressbarON()
            End If
            If RBColumn.Checked = True Then
                PopulateColumns()
                makeinvisible()
                gbColumnFilter.Visible = True
                gbColumnFilter.BringToFront()
                decadeCount = New Integer(7) {}
                ct = 0
                ListBox1.Items.Clear()
                ' Sized to the row count of `comb`, so row q's pattern sits in slot q and slot 0
                ' stays unused.
                ReDim ColumnResult(UBound(comb))
                For q = 1 To UBound(comb)
                    Application.DoEvents()
                    listLine = q.ToString & ") "
                    For p = 1 To CInt(ComboBox1.Text)
                        ' A number outside 1 to 79 matches no Case and adds to no band.
                        Select Case comb(q, p)
                            Case 1 To 9
                                decadeCount(0) += 1
                            Case 10 To 19
                                decadeCount(1) += 1
                            Case 20 To 29
                                decadeCount(2) += 1
                            Case 30 To 39
                                decadeCount(3) += 1
                            Case 40 To 49
                                decadeCount(4) += 1
                            Case 50 To 59
                                decadeCount(5) += 1
                            Case 60 To 69
                                decadeCount(6) += 1
                            Case 70 To 79
                                decadeCount(7) += 1
                        End Select
                        listLine += comb(q, p).ToString
                        If p <> CInt(ComboBox1.Text) Then listLine += ","
                    Next
                    For ctt = 0 To 7
                        If decadeCount(ctt) <> 0 Then
                            ' Grows by one slot per occupied band, so its length ends up equal to
                            ' the number of nonzero bands.
                            ReDim Preserve TempArray(ct)
                            TempArray(ct) = decadeCount(ctt)
                            ct += 1
                        End If
                    Next
                    Sort(TempArray)
                    For cc = 0 To UBound(TempArray)
                        pattern &= TempArray(cc)
                    Next
                    ' Per-row state is reset here. `TempArray` drops back to one element and is
                    ' resized again from `ct` = 0 on the next row.
                    decadeCount = New Integer(7) {}
                    TempArray = New Integer(0) {}
                    ColumnResult(q) = pattern
                    listLine += " - " & ColumnResult(q)
                    ListBox1.Items.Add(listLine)
                    listLine = ""
                    pattern = ""
                    ct = 0


                Next
            End If
        Catch ex As Exception
            ' Any failure, such as `CInt` on an empty ComboBox1, clears the whole view through
            ' `cmdClear_Click`.
            cmdClear_Click(sender, e)
        Finally
            progressbarOFF()
        End Try
    End Sub

    ''' <summary>
    ''' Selects every row whose pattern equals the text of any checked box among `cbo8Array(1)` to
    ''' `(22)`. It depends on `RBColumn_CheckedChanged` having filled `ColumnResult` and `ListBox1`
    ''' in the same row order.
    ''' </summary>
    Private Sub cmdColumnFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdColumnFilter.Click
        Dim q As Integer
        Dim p As Integer
        Try
            progressbarON()
            cmdColumnFilter.Enabled = False
            ListBox1.ClearSelected()
            For q = 1 To UBound(comb)
                Application.DoEvents()
                For p = 1 To 22
                    If cbo8Array(p).Checked = True Then
                        ' One matching box is enough to select the row, so the scan of boxes stops
                        ' there.
                        If ColumnResult(q) = cbo8Array(p).Text Then ListBox1.SetSelected(q - 1, True) : Exit For
                    End If
                Next

            Next

        Catch ex As Exception
            cmdClear_Click(sender, e)
        Finally
            cmdColumnFilter.Enabled = True
            progressbarOFF()
        End Try
    End Sub

    ''' <summary>
    ''' Lists every combination without patterns and fills the three favorite-number lists for
    ''' `cmdFilterFavorite_Click`.
    ''' </summary>
    Private Sub RBFavorite_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBFavorite.CheckedChanged
        Dim temp As String
        Dim p As Integer
        Dim q As Integer
        Try
            If UBound(comb) > 500 Then
                progressbarON()
            End If
            If RBFavorite.Checked = True Then
                makeinvisible()
                gbFavoriteNumber.Visible = True
                gbFavoriteNumber.BringToFront()
                ListBox1.Items.Clear()
                For q = 1 To UBound(comb)
                    Application.DoEvents()
                    temp = CStr(q) & ") "
                    For p = 1 To CInt(ComboBox1.Text)

                        If p <> CInt(ComboBox1.Text) Then
                            temp += CStr(comb(q, p)) & ","
                        Else
                            temp += CStr(comb(q, p))
                        End If
                    Next
                    ListBox1.Items.Add(temp)
                    temp = ""
                Next

                ComboBox4.Items.Clear()
                ComboBox5.Items.Clear()
                ComboBox6.Items.Clear()
                ' Each list offers 0 and then every value from 1 up to the ComboBox2 number.
                For q = 0 To CInt(ComboBox2.Text)
                    ComboBox4.Items.Add(q)
                    ComboBox5.Items.Add(q)
                    ComboBox6.Items.Add(q)
                Next
            End If
        Catch ex As Exception
            cmdClear_Click(sender, e)
        Finally
            progressbarOFF()
        End Try
    End Sub

    ''' <summary>
    ''' Selects rows that contain none of the three favorites. With favorites 5, 0 and 12, the row
    ''' 3,12,20 has 12, so it sets the flag and stays unselected, while 1,2,4 is selected.
    ''' </summary>
    Private Sub cmdFilterFavorite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFilterFavorite.Click
        Dim p As Integer
        Dim q As Integer
        Dim flag As Boolean
        Try
            progressbarON()
            cmdFilterFavorite.Enabled = False
            flag = False
            ListBox1.ClearSelected()
            For p = 1 To UBound(comb)
                Application.DoEvents()
                For q = 1 To CInt(ComboBox1.Text)
                    ' An empty favorite box makes `CInt` throw. The Catch then clears the view
                    ' through `cmdClear_Click`.
                    If comb(p, q) = CInt(ComboBox4.Text) Or comb(p, q) = CInt(ComboBox5.Text) Or comb(p, q) = CInt(ComboBox6.Text) Then
                        flag = True
                        Exit For
                    End If
                Next
                If flag = False Then
                    ListBox1.SetSelected(p - 1, True)
                End If
                ' Reset for each row; otherwise one match would keep every later row unselected.
                flag = False
            Next
        Catch ex As Exception
            cmdClear_Click(sender, e)
        Finally
            cmdFilterFavorite.Enabled = True
            progressbarOFF()
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Loads the lottery named by `NFilename2` from the Dat folder under the application's base
    ''' directory. It parses `criteria2` into `cri` and shows `cri(1)` entry boxes. Each file line
    ''' is decoded into `LottoResults` and added to `ListBox1` in readable form.
    ''' `cmdAddNumber_Click` calls it again after saving.
    ''' </summary>
    Private Sub mnuOpenDatabase_Click(ByVal sender As Object, ByVal e As EventArgs)

        Dim Form1 As Form2
        Dim p As Integer
        Dim sr As StreamReader
        Dim Result As String
        Dim lineCount As Integer
        Dim fieldIndex As Integer
        Dim drawLine As String

        Try
            Form1 = New Form2

            If NFilename2 = "" Then Exit Sub
            If File.Exists(System.AppDomain.CurrentDomain.BaseDirectory & "Dat\" & NFilename2) = False Then

                progressbarOFF()
                MsgBox("Sorry that file doesn't seem to exist", MsgBoxStyle.Information, "Information")

                Exit Sub
            Else

                makeinvisible()
                RBOFF.Checked = True
                GroupBox1.Visible = False
                GroupBox2.Visible = False
                gbAddNumbers.Visible = True
                gbAddNumbers.BringToFront()
                LblLotName.Text = LotteryName2
                LblStatus.Text = LotteryName2
                buttondisable()
                dbupdate = False
                ListBox1.Items.Clear()
                fieldIndex = 1


                ' A field is stored only when its comma is reached, so text after the last comma
                ' never lands in `cri`. For example, "6,49,1," fills `cri(1)`=6, `cri(2)`=49 and
                ' `cri(3)`=1.
                For p = 1 To criteria2.Length

                    Application.DoEvents()
                    If Mid(criteria2, p, 1) <> "," Then
                        Result &= Mid(criteria2, p, 1)
                    Else
                        cri(fieldIndex) = CInt(Result)
                        fieldIndex += 1
                        Result = ""
                    End If

                Next
                'For Results 
                ComboBox1.Text = cri(1).ToString
                ' `cri(2)` is also the upper bound that `cmdAddNumber_Click` checks each entered
                ' number against.
                ComboBox2.Text = cri(2).ToString

                ' All nine boxes are hidden and emptied first, then the first `cri(1)` are shown.
                ' Box 9 is the bonus entry, shown only when `cri(3)` = 1.
                For p = 1 To 9
                    txt1Array(p).Visible = False
                    txt1Array(p).Text = ""
                Next p
                For p = 1 To cri(1)
                    txt1Array(p).Visible = True
                Next p

                If cri(3) = 1 Then
                    txt1Array(9).Visible = True
                    lblBonus.Visible = True
                End If

                ' Resets `LottoResults` to slots 0 and 1 before reading, so a reload drops the
                ' previous contents.
                ReDim LottoResults(1)
                Result = ""
                fieldIndex = 0
                sr = File.OpenText(System.AppDomain.CurrentDomain.BaseDirectory & "Dat\" & NFilename2)
                Do While sr.Peek() <> -1
                    lineCount += 1
                    drawLine = decode(sr.ReadLine)
                    ' File line n lands in LottoResults(n + 1), because lineCount counts from 1 and slot
                    ' 1 is left free. cmdAddNumber puts a new draw in slot 1 and rewrites the
                    ' file, so the newest draw comes first.
                    ReDim Preserve LottoResults(lineCount + 1)

                    LottoResults(lineCount + 1) = drawLine

                    ' Rewrites the commas: the first two become "/", the third becomes two spaces,
                    ' and later ones stay. For example, "5,3,7,4,17,22," becomes "5/3/7  4,17,22".
                    For p = 1 To drawLine.Length

                        Application.DoEvents()
                        If Mid(drawLine, p, 1) <> "," Then
                            Result &= Mid(drawLine, p, 1)
                        Else
                            fieldIndex += 1

                            ' A comma at the end of the line stops the scan, so no trailing
                            ' separator is shown.
                            If p = drawLine.Length Then Exit For
                            If fieldIndex < 3 Then
                                Result &= "/"
                            ElseIf fieldIndex = 3 Then
                                Result &= "  "
                            Else
                                Result &= Mid(drawLine, p, 1)
                            End If

                        End If
                    Next p

                    ' The list number n matches `LottoResults(n + 1)`.
                    ListBox1.Items.Add(CStr(lineCount) & ") " & Result)
                    fieldIndex = 0
                    Result = ""
                    drawLine = ""
                Loop
                CbMonth.Items.Clear()
                CbDay.Items.Clear()
                CbYear.Items.Clear()
                For p = 1 To 12
                    CbMonth.Items.Add(p.ToString)
                Next p

                For p = 1 To 31
                    CbDay.Items.Add(p.ToString)
                Next p

                ' The year list holds two-digit strings. `cmdAddNumber_Click` saves `CInt` of the
                ' choice, so "07" is stored as 7.
                CbYear.Items.Add("78")
                CbYear.Items.Add("79")
                CbYear.Items.Add("80")
                CbYear.Items.Add("81")
                CbYear.Items.Add("82")
                CbYear.Items.Add("83")
                CbYear.Items.Add("84")
                CbYear.Items.Add("85")
                CbYear.Items.Add("86")
                CbYear.Items.Add("87")
                CbYear.Items.Add("88")
                CbYear.Items.Add("89")
                CbYear.Items.Add("90")
                CbYear.Items.Add("91")
                CbYear.Items.Add("92")
                CbYear.Items.Add("93")
                CbYear.Items.Add("94")
                CbYear.Items.Add("95")
                CbYear.Items.Add("96")
                CbYear.Items.Add("97")
                CbYear.Items.Add("98")
                CbYear.Items.Add("99")
                CbYear.Items.Add("00")
                CbYear.Items.Add("01")
                CbYear.Items.Add("02")
                CbYear.Items.Add("03")
                CbYear.Items.Add("04")
                CbYear.Items.Add("05")
                CbYear.Items.Add("06")
                CbYear.Items.Add("07")

                ' Marks a lottery as loaded; `cmdAddNumClose_Click` sets it back to False.
                dbopen = True
                sr.Close()
                Me.BringToFront()

            End If
        Catch ex As Exception
            MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.Information, "Information")
        Finally
            ' Also when a line fails to decode or parse, so the draws file is not left open.
            If sr IsNot Nothing Then sr.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Leaves the draw-entry panel and drops the loaded draws. It runs `Chk1Click`, then relists
    ''' the combinations in the same row-to-item order the filters expect.
    ''' </summary>
    Private Sub cmdAddNumClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddNumClose.Click
        viewnum = False
        GroupBox2.Visible = True
        GroupBox1.Visible = True
        gbAddNumbers.Visible = False
        buttonenable()
        dbopen = False
        ReDim LottoResults(0)
        ListBox1.Items.Clear()
        Chk1Click(sender, e)

        ' `UBound` on `comb` reads its first dimension, the highest row index, so 0 means there
        ' are no combinations to list.
        If UBound(comb) <> 0 Then
            LblStatus.Text = CStr(NofNumbers) & " selected there is " & CStr(UBound(comb)) & " combinations"
            Dim p As Integer
            Dim q As Integer
            Dim temp As String
            For p = 1 To UBound(comb)
                temp = CStr(p) & ") "
                For q = 1 To CInt(ComboBox1.Text)

                    If q = CInt(ComboBox1.Text) Then
                        temp += CStr(comb(p, q))

                    Else
                        temp += CStr(comb(p, q)) & ","
                    End If
                Next
                ListBox1.Items.Add(temp)
                temp = ""
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds "Day,Month,Year,n1,...,nk," with a bonus field when `cri(3)` = 1. It checks range,
    ''' uniqueness and the bonus, then rewrites the file with the new draw first. Finally it reloads
    ''' through `mnuOpenDatabase_Click`.
    ''' </summary>
    Private Sub cmdAddNumber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddNumber.Click
        Dim newdata As Boolean
        Dim drawLine As String
        Dim p As Integer
        Dim sw As StreamWriter
        Try
            newdata = True
            ' An empty year makes `CInt` throw, which goes to the Catch and saves nothing.
            drawLine = CbDay.Text & "," & CbMonth.Text & "," & CInt(CbYear.Text).ToString & ","

            ' the string starts with "Day,Month,Year"

            For p = 1 To cri(1)
                ' Each main number must be numeric and within 1 to `cri(2)`. The first failure
                ' shows a message and stops the loop, and `newdata` = False skips every later
                ' step.
                If txt1Array(p).Text <> "" And IsNumeric(txt1Array(p).Text) = True Then
                    If CInt(txt1Array(p).Text) >= 1 And CInt(txt1Array(p).Text) <= cri(2) Then
                        drawLine &= CInt(txt1Array(p).Text).ToString & ","
                    Else
                        MsgBox("Please ensure your numbers are between 1 - " & cri(2).ToString, MsgBoxStyle.Information, "Information")
                        newdata = False
                        Exit For
                    End If
                Else
                    MsgBox("Please ensure your numbers are between 1 - " & cri(2).ToString, MsgBoxStyle.Information, "Information")
                    newdata = False
                    Exit For
                End If
            Next p

            ' Turned on even after a failed check; Finally turns it off.
            progressbarON()
            If newdata = True Then
                ' Runs only after every entry passed the range check, so `CInt` here cannot fail.
                ' Each ordered pair i ≠ j is compared, so 4,17,4 fails at i=1, j=3.
                Dim i As Integer
                Dim j As Integer
                For i = 1 To cri(1)
                    For j = 1 To cri(1)
                        If i <> j Then
                            If CInt(txt1Array(i).Text) = CInt(txt1Array(j).Text) Then
                                newdata = False
                            End If
                        End If
                    Next
                    If newdata = False Then
                        progressbarOFF()
                        MsgBox("Please ensure your numbers unique.", MsgBoxStyle.Information, "Information")
                        Exit For
                    End If
                Next
            End If

            If cri(3) = 1 And newdata = True Then


                If txt1Array(9).Text <> "" And IsNumeric(txt1Array(9).Text) = True Then

                    If CInt(txt1Array(9).Text) >= 1 And CInt(txt1Array(9).Text) <= cri(2) Then

                        ' The bonus is appended as typed, not passed through `CInt`, so "07" is
                        ' written as "07".
                        drawLine &= txt1Array(9).Text & ","
                    Else
                        progressbarOFF()
                        MsgBox("Please enter a bonus number between 1 - " & cri(2).ToString, MsgBoxStyle.Information, "Information")
                        newdata = False

                    End If
                Else
                    progressbarOFF()
                    MsgBox("Please enter a bonus number between 1 - " & cri(2).ToString, MsgBoxStyle.Information, "Information")
                    newdata = False

                End If
            End If

            If newdata = True Then

                ' `CreateText` replaces the whole file, so every slot from 1 up must be written
                ' back below.
                sw = File.CreateText(System.AppDomain.CurrentDomain.BaseDirectory & "Dat\" & NFilename2)

                ' Slot 1 is the one the load leaves free. After `cmdAddNumClose_Click`,
                ' `LottoResults` has only slot 0, so this throws and the Catch reports it.
                LottoResults(1) = drawLine
                For p = 1 To UBound(LottoResults)

                    sw.WriteLine(encode(LottoResults(p)))

                Next
                sw.Flush()
                sw.Close()
                dbupdate = True
                ' Reloading rebuilds `ListBox1` and `LottoResults` from the rewritten file. This
                ' frees slot 1 again for the next added draw.
                mnuOpenDatabase_Click(sender, e)

            End If

        Catch ex As Exception
            ' The draw is not saved, and the user is told why. Finally still runs, so the progress
            ' bar is turned off.
            MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.Information, "Information")
            Exit Sub
        Finally
            progressbarOFF()
        End Try


    End Sub

    ''' <summary>
    ''' `IsDelete` is True only while the modal `Form2` is shown. After it closes, the flag is
    ''' cleared and the main view is reset.
    ''' </summary>
    Private Sub mnuDeleteLottery_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteLottery.Click
        Try
            IsDelete = True
            Dim frmDelete As New Form2
            frmDelete.Text = "Delete Lottery"
            frmDelete.ShowDialog()
            frmDelete.Text = "Open Lottery Database"
            IsDelete = False
            cmdClear_Click(sender, e)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Switches the radio views off and resets the new-lottery panel with fresh choices, hiding the
    ''' other groups and the draw-entry panel.
    ''' </summary>
    Private Sub mnuAddNewLottery_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddNewLottery.Click
        Dim p As Int32

        RBOFF.Checked = True
        TextBox10.Text = ""
        ComboBox7.Items.Clear()
        ComboBox7.Items.Add("Canada")
        ComboBox7.Items.Add("United States")
        ComboBox7.Items.Add("Other")
        ComboBox8.Items.Clear()
        For p = 3 To 8
            ComboBox8.Items.Add(p)
        Next
        ComboBox9.Items.Clear()
        ' The top of this range, 79, is also the top of the highest band counted by
        ' `RBColumn_CheckedChanged`.
        For p = 10 To 79
            ComboBox9.Items.Add(p)
        Next
        RadioButton1.Checked = True
        GroupBox1.Visible = False
        GroupBox2.Visible = False
        gbAddNewLottery.Visible = True
        gbAddNumbers.Visible = False

    End Sub


End Class
