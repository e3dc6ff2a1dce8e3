' Turns the numbers ticked on the form into lists of combinations. SetControlArray first gathers
' the designer controls into 1-based arrays and wires their click handlers. Chk1Click keeps a
' running count of ticked numbers against the draw size. cmdGenerate_Click collects the ticked
' numbers into arr, calls FindUniqueCombinations, and places the new rows ahead of the previous
' ones in the shared comb array, where row and column 0 are unused and at most 10000 rows are
' kept. It then lists the rows in ListBox1 and reruns every filter handler. Form1_Load must finish
' SetControlArray before any handler indexes the arrays, and changing the draw size empties comb.
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Maps numbered designer controls into arrays so the other methods can loop over them by
    ''' index. Slot 0 of every array stays unused, and box n of cboArray stands for number n.
    ''' </summary>
    Private Sub SetControlArray()
        cboArray(1) = CheckBox1
        cboArray(2) = CheckBox2
        cboArray(3) = CheckBox3
        cboArray(4) = CheckBox4
        cboArray(5) = CheckBox5
        cboArray(6) = CheckBox6
        cboArray(7) = CheckBox7
        cboArray(8) = CheckBox8
        cboArray(9) = CheckBox9
        cboArray(10) = CheckBox10
        cboArray(11) = CheckBox11
        cboArray(12) = CheckBox12
        cboArray(13) = CheckBox13
        cboArray(14) = CheckBox14
        cboArray(15) = CheckBox15
        cboArray(16) = CheckBox16
        cboArray(17) = CheckBox17
        cboArray(18) = CheckBox18
        cboArray(19) = CheckBox19
        cboArray(20) = CheckBox20
        cboArray(21) = CheckBox21
        cboArray(22) = CheckBox22
        cboArray(23) = CheckBox23
        cboArray(24) = CheckBox24
        cboArray(25) = CheckBox25
        cboArray(26) = CheckBox26
        cboArray(27) = CheckBox27
        cboArray(28) = CheckBox28
        cboArray(29) = CheckBox29
        cboArray(30) = CheckBox30
        cboArray(31) = CheckBox31
        cboArray(32) = CheckBox32
        cboArray(33) = CheckBox33
        cboArray(34) = CheckBox34
        cboArray(35) = CheckBox35
        cboArray(36) = CheckBox36
        cboArray(37) = CheckBox37
        cboArray(38) = CheckBox38
        cboArray(39) = CheckBox39
        cboArray(40) = CheckBox40
        cboArray(41) = CheckBox41
        cboArray(42) = CheckBox42
        cboArray(43) = CheckBox43
        cboArray(44) = CheckBox44
        cboArray(45) = CheckBox45
        cboArray(46) = CheckBox46
        cboArray(47) = CheckBox47
        cboArray(48) = CheckBox48
        cboArray(49) = CheckBox49
        cboArray(50) = CheckBox50
        cboArray(51) = CheckBox51
        cboArray(52) = CheckBox52
        cboArray(53) = CheckBox53
        cboArray(54) = CheckBox54
        cboArray(55) = CheckBox55
        cboArray(56) = CheckBox56
        cboArray(57) = CheckBox57
        cboArray(58) = CheckBox58
        cboArray(59) = CheckBox59
        cboArray(60) = CheckBox60
        cboArray(61) = CheckBox61
        cboArray(62) = CheckBox62
        cboArray(63) = CheckBox63
        cboArray(64) = CheckBox64
        cboArray(65) = CheckBox65
        cboArray(66) = CheckBox66
        cboArray(67) = CheckBox67
        cboArray(68) = CheckBox68
        cboArray(69) = CheckBox69
        cboArray(70) = CheckBox70
        cboArray(71) = CheckBox71
        cboArray(72) = CheckBox72
        cboArray(73) = CheckBox73
        cboArray(74) = CheckBox74
        cboArray(75) = CheckBox75
        cboArray(76) = CheckBox76
        cboArray(77) = CheckBox77
        cboArray(78) = CheckBox78
        cboArray(79) = CheckBox79
        Dim i As Integer

        ' AddHandler adds a handler rather than replacing one, so running this method a second
        ' time would make each click call Chk1Click twice.
        For i = 1 To 79
            AddHandler cboArray(i).Click, AddressOf Chk1Click
        Next

        cbo2Array(1) = CheckBox80
        cbo2Array(2) = CheckBox81
        cbo2Array(3) = CheckBox82
        cbo2Array(4) = CheckBox83
        cbo2Array(5) = CheckBox84
        cbo2Array(6) = CheckBox85
        cbo2Array(7) = CheckBox86
        cbo2Array(8) = CheckBox87
        cbo2Array(9) = CheckBox88
        cbo2Array(10) = CheckBox89

        For i = 1 To 10
            AddHandler cbo2Array(i).Click, AddressOf Chk2Click

        Next

        ' cbo3Array takes CheckBox112 to CheckBox120, while cbo4Array below takes CheckBox90 to
        ' CheckBox111. Array order therefore does not follow the designer numbering, so go by
        ' these assignments when changing a group.
        cbo3Array(1) = CheckBox112
        cbo3Array(2) = CheckBox113
        cbo3Array(3) = CheckBox114
        cbo3Array(4) = CheckBox115
        cbo3Array(5) = CheckBox116
        cbo3Array(6) = CheckBox117
        cbo3Array(7) = CheckBox118
        cbo3Array(8) = CheckBox119
        cbo3Array(9) = CheckBox120

        For i = 1 To 9
            AddHandler cbo3Array(i).Click, AddressOf Chk3Click
        Next

        cbo4Array(1) = CheckBox90
        cbo4Array(2) = CheckBox91
        cbo4Array(3) = CheckBox92
        cbo4Array(4) = CheckBox93
        cbo4Array(5) = CheckBox94
        cbo4Array(6) = CheckBox95
        cbo4Array(7) = CheckBox96
        cbo4Array(8) = CheckBox97
        cbo4Array(9) = CheckBox98
        cbo4Array(10) = CheckBox99
        cbo4Array(11) = CheckBox100
        cbo4Array(12) = CheckBox101
        cbo4Array(13) = CheckBox102
        cbo4Array(14) = CheckBox103
        cbo4Array(15) = CheckBox104
        cbo4Array(16) = CheckBox105
        cbo4Array(17) = CheckBox106
        cbo4Array(18) = CheckBox107
        cbo4Array(19) = CheckBox108
        cbo4Array(20) = CheckBox109
        cbo4Array(21) = CheckBox110
        cbo4Array(22) = CheckBox111

        For i = 1 To 22
            AddHandler cbo4Array(i).Click, AddressOf Chk4Click
        Next

        cbo5Array(1) = CheckBox121
        cbo5Array(2) = CheckBox122
        cbo5Array(3) = CheckBox123
        cbo5Array(4) = CheckBox124
        cbo5Array(5) = CheckBox125
        cbo5Array(6) = CheckBox126
        cbo5Array(7) = CheckBox127
        cbo5Array(8) = CheckBox128
        cbo5Array(9) = CheckBox129

        For i = 1 To 9
            AddHandler cbo5Array(i).Click, AddressOf Chk5Click
        Next

        cbo6Array(1) = CheckBox130
        cbo6Array(2) = CheckBox131
        cbo6Array(3) = CheckBox132
        cbo6Array(4) = CheckBox133
        cbo6Array(5) = CheckBox134
        cbo6Array(6) = CheckBox135
        cbo6Array(7) = CheckBox136
        cbo6Array(8) = CheckBox137
        cbo6Array(9) = CheckBox138
        cbo6Array(10) = CheckBox139

        For i = 1 To 10
            AddHandler cbo6Array(i).Click, AddressOf Chk6Click
        Next
        ' cbo7Array and cbo8Array each hold 22 boxes, CheckBox200 to CheckBox221 and CheckBox230
        ' to CheckBox251. Each wiring loop bound must equal the number of slots filled, or
        ' AddHandler meets an empty slot and throws.
        cbo7Array(1) = CheckBox200
        cbo7Array(2) = CheckBox201
        cbo7Array(3) = CheckBox202
        cbo7Array(4) = CheckBox203
        cbo7Array(5) = CheckBox204
        cbo7Array(6) = CheckBox205
        cbo7Array(7) = CheckBox206
        cbo7Array(8) = CheckBox207
        cbo7Array(9) = CheckBox208
        cbo7Array(10) = CheckBox209
        cbo7Array(11) = CheckBox210
        cbo7Array(12) = CheckBox211
        cbo7Array(13) = CheckBox212
        cbo7Array(14) = CheckBox213
        cbo7Array(15) = CheckBox214
        cbo7Array(16) = CheckBox215
        cbo7Array(17) = CheckBox216
        cbo7Array(18) = CheckBox217
        cbo7Array(19) = CheckBox218
        cbo7Array(20) = CheckBox219
        cbo7Array(21) = CheckBox220
        cbo7Array(22) = CheckBox221
        For i = 1 To 22
            AddHandler cbo7Array(i).Click, AddressOf Chk7Click
        Next
        cbo8Array(1) = CheckBox230
        cbo8Array(2) = CheckBox231
        cbo8Array(3) = CheckBox232
        cbo8Array(4) = CheckBox233
        cbo8Array(5) = CheckBox234
        cbo8Array(6) = CheckBox235
        cbo8Array(7) = CheckBox236
        cbo8Array(8) = CheckBox237
        cbo8Array(9) = CheckBox238
        cbo8Array(10) = CheckBox239
        cbo8Array(11) = CheckBox240
        cbo8Array(12) = CheckBox241
        cbo8Array(13) = CheckBox242
        cbo8Array(14) = CheckBox243
        cbo8Array(15) = CheckBox244
        cbo8Array(16) = CheckBox245
        cbo8Array(17) = CheckBox246
        cbo8Array(18) = CheckBox247
        cbo8Array(19) = CheckBox248
        cbo8Array(20) = CheckBox249
        cbo8Array(21) = CheckBox250
        cbo8Array(22) = CheckBox251
        For i = 1 To 22
            AddHandler cbo8Array(i).Click, AddressOf Chk8Click
        Next

        txt1Array(1) = TextBox1
        txt1Array(2) = TextBox2
        txt1Array(3) = TextBox3
        txt1Array(4) = TextBox4
        txt1Array(5) = TextBox5
        txt1Array(6) = TextBox6
        txt1Array(7) = TextBox7
        txt1Array(8) = TextBox8
        txt1Array(9) = TextBox9
        For i = 1 To 9
            AddHandler txt1Array(i).Click, AddressOf txt1Click
        Next

        ' The label arrays follow the same pattern: slot i holds the control with suffix i, and
        ' each loop wires exactly the slots filled above it.
        lblRF(1) = lblRF1
        lblRF(2) = lblRF2
        lblRF(3) = lblRF3
        lblRF(4) = lblRF4
        lblRF(5) = lblRF5
        lblRF(6) = lblRF6
        lblRF(7) = lblRF7
        lblRF(8) = lblRF8
        lblRF(9) = lblRF9
        lblRF(10) = lblRF10
        lblRF(11) = lblRF11
        lblRF(12) = lblRF12
        lblRF(13) = lblRF13
        lblRF(14) = lblRF14
        lblRF(15) = lblRF15
        lblRF(16) = lblRF16
        lblRF(17) = lblRF17
        lblRF(18) = lblRF18
        lblRF(19) = lblRF19
        lblRF(20) = lblRF20
        lblRF(21) = lblRF21
        lblRF(22) = lblRF22

        For i = 1 To 22
            AddHandler lblRF(i).Click, AddressOf lblRFclick
        Next

        lblCF(1) = lblCF1
        lblCF(2) = lblCF2
        lblCF(3) = lblCF3
        lblCF(4) = lblCF4
        lblCF(5) = lblCF5
        lblCF(6) = lblCF6
        lblCF(7) = lblCF7
        lblCF(8) = lblCF8
        lblCF(9) = lblCF9
        lblCF(10) = lblCF10
        lblCF(11) = lblCF11
        lblCF(12) = lblCF12
        lblCF(13) = lblCF13
        lblCF(14) = lblCF14
        lblCF(15) = lblCF15
        lblCF(16) = lblCF16
        lblCF(17) = lblCF17
        lblCF(18) = lblCF18
        lblCF(19) = lblCF19
        lblCF(20) = lblCF20
        lblCF(21) = lblCF21
        lblCF(22) = lblCF22

        For i = 1 To 22
            AddHandler lblCF(i).Click, AddressOf lblCFclick
        Next

        lblconsec(1) = lblconsec1
        lblconsec(2) = lblconsec2
        lblconsec(3) = lblconsec3
        lblconsec(4) = lblconsec4
        lblconsec(5) = lblconsec5
        lblconsec(6) = lblconsec6
        lblconsec(7) = lblconsec7
        lblconsec(8) = lblconsec8
        lblconsec(9) = lblconsec9
        lblconsec(10) = lblconsec10
        lblconsec(11) = lblconsec11
        lblconsec(12) = lblconsec12
        lblconsec(13) = lblconsec13
        lblconsec(14) = lblconsec14
        lblconsec(15) = lblconsec15
        lblconsec(16) = lblconsec16
        lblconsec(17) = lblconsec17
        lblconsec(18) = lblconsec18
        lblconsec(19) = lblconsec19
        lblconsec(20) = lblconsec20
        lblconsec(21) = lblconsec21
        lblconsec(22) = lblconsec22

        For i = 1 To 22
            AddHandler lblconsec(i).Click, AddressOf lblconsecclick
        Next

        lblFNf(1) = lblfnf1
        lblFNf(2) = lblfnf2
        lblFNf(3) = lblfnf3

        For i = 1 To 3
            AddHandler lblFNf(i).Click, AddressOf lblFNfclick
        Next

        lblspd(1) = lblspd1
        lblspd(2) = lblspd2
        lblspd(3) = lblspd3
        lblspd(4) = lblspd4
        lblspd(5) = lblspd5
        lblspd(6) = lblspd6
        lblspd(7) = lblspd7
        lblspd(8) = lblspd8
        lblspd(9) = lblspd9
        lblspd(10) = lblspd10

        For i = 1 To 10
            AddHandler lblspd(i).Click, AddressOf lblspdclick
        Next

        lblHL(1) = lblHL1
        lblHL(2) = lblHL2
        lblHL(3) = lblHL3
        lblHL(4) = lblHL4
        lblHL(5) = lblHL5
        lblHL(6) = lblHL6
        lblHL(7) = lblHL7
        lblHL(8) = lblHL8
        lblHL(9) = lblHL9

        For i = 1 To 9
            AddHandler lblHL(i).Click, AddressOf lblHLclick
        Next

        lblsum(1) = lblsum1
        lblsum(2) = lblsum2
        lblsum(3) = lblsum3
        lblsum(4) = lblsum4
        lblsum(5) = lblsum5
        lblsum(6) = lblsum6
        lblsum(7) = lblsum7
        lblsum(8) = lblsum8
        lblsum(9) = lblsum9
        lblsum(10) = lblsum10

        For i = 1 To 10
            AddHandler lblsum(i).Click, AddressOf lblsumclick
        Next

        lblEO(1) = lblEO1
        lblEO(2) = lblEO2
        lblEO(3) = lblEO3
        lblEO(4) = lblEO4
        lblEO(5) = lblEO5
        lblEO(6) = lblEO6
        lblEO(7) = lblEO7
        lblEO(8) = lblEO8
        lblEO(9) = lblEO9

        For i = 1 To 9
            AddHandler lblEO(i).Click, AddressOf lblEOclick
        Next
    End Sub
    Private Sub txt1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub lblRFclick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub lblCFclick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub lblconsecclick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub lblFNfclick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub lblspdclick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub lblHLclick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub lblsumclick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub lblEOclick(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Recounts the ticked numbers after every click, colours each visible box by its state and
    ''' reports how the count compares with the draw size in ComboBox1. The same method is also
    ''' called directly by other handlers to refresh the status.
    ''' </summary>
    Public Sub Chk1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim a As Integer
        ' count is a form-level field, so it is reset here and rebuilt from scratch rather than
        ' adjusted per click.
        count = 0

        ' Only boxes 1 to the ComboBox2 total are read; Form1_Load hides and unticks the ones
        ' above it. CInt throws if the combo text is not a number.
        For a = 1 To CInt(ComboBox2.Text)


            If cboArray(a).Checked = True Then
                count = count + 1
                cboArray(a).BackColor = Color.LightCoral
            Else
                cboArray(a).BackColor = Color.FromArgb(234, 218, 245)
            End If

        Next a

        ' With a draw size of 6 and 8 boxes ticked, the status shows 8 together with the result of
        ' UniqueCombinations(8, 6), and the single-combination button is hidden.
        If count > CInt(ComboBox1.Text) Then
            LblStatus.Text = count & " selected there is " & UniqueCombinations(count, CInt(ComboBox1.Text)).ToString & _
                        " combinations"
            cmdAdd1Number.Visible = False
        ElseIf count = CInt(ComboBox1.Text) Then
            LblStatus.Text = count & " selected there is 1 combination"
            cmdAdd1Number.Visible = True
        Else
            ' For example, a draw size of 6 with 4 ticked gives "4 selected 2 more to make a
            ' combination".
            LblStatus.Text = count & " selected " & CInt(ComboBox1.Text) - count & " more to make a combination"
            cmdAdd1Number.Visible = False

        End If

    End Sub
    ''' <summary>
    ''' A new draw size invalidates the current list, so the list, the filters and the status are
    ''' all reset here.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' A 1-by-1 array has UBound 0 in both dimensions, which the rest of the code treats as an
        ' empty list. This is what lets cmdGenerate_Click assume previous and new rows share one
        ' width.
        comb = New Double(0, 0) {}
        ListBox1.Items.Clear()
        ' Reruns each filter handler now that the list is empty, in the same order
        ' cmdGenerate_Click uses.
        RBSumFilter_CheckedChanged(sender, e)
        RBEvenOdd_CheckedChanged(sender, e)
        RBConsectutive_CheckedChanged(sender, e)
        RBLowHigh_CheckedChanged(sender, e)
        RBSpread_CheckedChanged(sender, e)
        RBRow_CheckedChanged(sender, e)
        RBColumn_CheckedChanged(sender, e)
        ' numbersDrawn2 is updated before clearFilters and the recount so both see the new draw
        ' size.
        numbersDrawn2 = CInt(ComboBox1.Text)
        clearFilters()
        Chk1Click(sender, e)

    End Sub

    ''' <summary>
    ''' Sets up the form in an order that matters: the unlock check, then the control arrays, then
    ''' the combo boxes and the box layout. Any exception is shown in a message box.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            progressbarOFF()

            Dim reader As System.IO.StreamReader
            ' The file is read from a Data folder under the application base directory. If opening
            ' or reading it throws, control jumps to the Catch, so SetControlArray and all later
            ' setup are skipped.
            reader = System.IO.File.OpenText(AppDomain.CurrentDomain.BaseDirectory & "Data\est.run")
            ' The first line of the file is compared with a fixed string. A match enables the
            ' program and hides UnlockCode; anything else disables the program and shows
            ' UnlockCode.
            If reader.ReadLine() = "h*¼¦º¹»²³¸¼¸²¹³¸¹³¸¹1111" Then
                progenable()
                UnlockCode.Visible = False
            Else
                progdisable()
                UnlockCode.Visible = True
            End If
            reader.Close()
            dbopen = False
            ' Must run before the loops below, which index cboArray.
            SetControlArray()

            Dim i As Integer
            Dim j As Integer

            ' Draw sizes offered are 3 to 8 and totals 10 to 79. The top total matches the 79
            ' boxes held in cboArray.
            For i = 3 To 8
                ComboBox1.Items.Add(i)
            Next

            For i = 10 To 79
                ComboBox2.Items.Add(i)
            Next

            ' The starting selections come from the numbersDrawn2 and totalNumbers2 fields.
            ComboBox1.Text = numbersDrawn2.ToString
            ComboBox2.Text = totalNumbers2.ToString
            j = 48

            ' Boxes above the total are hidden and unticked so that counting and generation, which
            ' loop only up to the total, can never see a stale tick.
            For i = 1 To 79
                If i > CInt(ComboBox2.Text) Then
                    cboArray(i).Visible = False
                    cboArray(i).Checked = False
                Else
                    cboArray(i).Visible = True
                End If
            Next
            For i = 1 To 79
                cboArray(i).Left = j
                ' j moves right by 24 after boxes 9, 19, 29 and so on. Boxes 1–9 sit at Left 48,
                ' boxes 10–19 at 72 and boxes 20–29 at 96, giving columns grouped by tens.
                If i = 9 Or i = 19 Or i = 29 Or i = 39 Or i = 49 Or i = 59 Or i = 69 Or i = 79 Then
                    j = j + 24
                End If
            Next


            For i = 1 To 10
                ComboBox3.Items.Add(i)
            Next
            RBOFF.Checked = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the combination list from the ticked numbers, merges it with the previous list, shows
    ''' it and reapplies the filters.
    ''' </summary>
    Private Sub cmdGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerate.Click
        Dim k As Integer
        ' The outer Finally runs after the inner Catch and also on the Exit Sub further down. This
        ' means the button is always re-enabled and the progress bar always hidden.
        Try
            Try

                progressbarON()
                cmdGenerate.Enabled = False
                ' Refreshes the status line, and the count field, from the current ticks before
                ' generating.
                Chk1Click(sender, e)
                RBOFF.Checked = True

                ' arr is 1-based; ReDim arr(0) discards the numbers from the previous run before
                ' new ones are appended.
                NofNumbers = 0
                ReDim arr(0)


                Dim i As Integer
                Dim j As Integer
                Dim A As Integer
                Dim c As Integer
                Dim tmpstr As String
                ' previousRows holds a copy of the list from the previous Generate, so it can be appended
                ' after the new combinations. Row 0 and column 0 are never used, so a list with
                ' UBound 0 is empty.
                Dim previousRows As Double(,) = New Double(UBound(comb, 1), UBound(comb, 2)) {}

                ' The previous rows are copied only when comb has at least one row. An empty comb
                ' leaves previousRows empty, which turns off the merge below.
                If UBound(comb, 1) > 0 Then
                    ' DoEvents keeps the window responsive during long loops. Disabling
                    ' cmdGenerate beforehand stops this handler from being re-entered from its own
                    ' button.
                    Application.DoEvents()
                    For i = 1 To UBound(comb, 1)
                        For k = 1 To UBound(comb, 2)
                            previousRows(i, k) = comb(i, k)
                        Next
                    Next
                End If

                ' The loop runs in ascending order, so arr is sorted. For example, ticks on 3, 7
                ' and 12 give arr(1)=3, arr(2)=7, arr(3)=12 and NofNumbers=3.
                For A = 1 To CInt(ComboBox2.Text)
                    Application.DoEvents()
                    If cboArray(A).Checked = True Then
                        NofNumbers = NofNumbers + 1
                        ReDim Preserve arr(NofNumbers)
                        arr(NofNumbers) = A
                    End If
                Next A

                ' Nothing is generated unless more numbers are ticked than the draw size; the
                ' exactly-equal case is handled by cmdAdd1Number_Click.
                If NofNumbers <= CInt(ComboBox1.Text) Then Exit Sub

                If NofNumbers > CInt(ComboBox1.Text) Then
                    ' FindUniqueCombinations receives the draw size and the count of ticked
                    ' numbers. The code after it reads the new rows from comb.
                    FindUniqueCombinations(CInt(ComboBox1.Text), NofNumbers)
                End If

                ' Merging happens only when the new list has fewer than 10000 rows and an earlier
                ' list existed. Otherwise comb is left as FindUniqueCombinations produced it.
                If UBound(comb, 1) < 10000 And UBound(previousRows, 1) > 0 Then
                    ' The new rows are copied out because the ReDim below replaces comb with a
                    ' fresh, zeroed array.
                    Dim newRows As Double(,) = New Double(UBound(comb, 1), UBound(comb, 2)) {}
                    Application.DoEvents()
                    For i = 1 To UBound(comb, 1)
                        Application.DoEvents()
                        For k = 1 To UBound(comb, 2)
                            newRows(i, k) = comb(i, k)
                        Next
                    Next

                    ' For example, 20 new rows plus 35 previous rows gives 55 rows. Past the 10000
                    ' cap, the trailing previous rows are dropped.
                    Dim rowCount As Integer = UBound(newRows, 1) + UBound(previousRows, 1)
                    If rowCount >= 10000 Then rowCount = 10000
                    ' The column count comes from the old list. ComboBox1_SelectedIndexChanged
                    ' empties comb when the draw size changes, so previousRows is empty then and old and new
                    ' rows always have the same length.
                    ReDim comb(rowCount, UBound(previousRows, 2))
                    ' c walks through previousRows separately from i, starting again at row 1.
                    c = 0


                    If NofNumbers > CInt(ComboBox1.Text) Then
                        For i = 1 To rowCount

                            Application.DoEvents()
                            ' Continuing the example, rows 1–20 take the new combinations and rows
                            ' 21–55 take previous rows 1–35, so the newest results come first.
                            If i <= UBound(newRows, 1) Then
                                For k = 1 To UBound(newRows, 2)
                                    comb(i, k) = newRows(i, k)
                                Next
                            Else

                                c = c + 1
                                For k = 1 To UBound(previousRows, 2)
                                    comb(i, k) = previousRows(c, k)
                                Next

                            End If
                        Next
                        c = 0
                    End If
                End If



                ' Finds unique combinations then add # combinations if any from the list above
                ' Add rest of orginal combinations up to 10000 max

                ListBox1.Items.Clear()
                ' An empty comb skips the listing but still reaches the filter calls.
                If UBound(comb, 1) = 0 Then GoTo reapplyFilters
                LblStatus.Text = NofNumbers & " selected there is " & UBound(comb, 1) & " combinations"
                For i = 1 To UBound(comb, 1)
                    Application.DoEvents()
                    ' Each entry is numbered, with the values separated by commas. A draw size of
                    ' 3 gives entries such as "1) 2,5,9".
                    tmpstr = i & ") "
                    For j = 1 To CInt(ComboBox1.Text)
                        If j = CInt(ComboBox1.Text) Then
                            tmpstr = tmpstr & comb(i, j)
                        Else
                            tmpstr = tmpstr & comb(i, j) & ","
                        End If
                    Next
                    ListBox1.Items.Add(tmpstr)
                    tmpstr = ""
                Next
' Both the listing path and the empty path arrive here, so the filters run after every generation
' that gets this far.
reapplyFilters:


                ' The filter handlers are called in the same order as in
                ' ComboBox1_SelectedIndexChanged.
                RBSumFilter_CheckedChanged(sender, e)


                RBEvenOdd_CheckedChanged(sender, e)


                RBConsectutive_CheckedChanged(sender, e)


                RBLowHigh_CheckedChanged(sender, e)


                RBSpread_CheckedChanged(sender, e)


                RBRow_CheckedChanged(sender, e)


                RBColumn_CheckedChanged(sender, e)

            Catch ex As Exception


                ' Any error while generating is shown, then the form is cleared through
                ' cmdClear_Click.
                MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.Information, "Information")
                cmdClear_Click(sender, e)
            End Try
        Finally
            ' Runs on every exit from the inner block, including the early Exit Sub.
            cmdGenerate.Enabled = True

            progressbarOFF()

        End Try


    End Sub
    ''' <summary>
    ''' Adds the one combination that exactly as many ticked numbers as the draw size make, in
    ''' ascending order, before the earlier rows, as Generate does, keeping at most 10000 rows.
    ''' </summary>
    Private Sub cmdAdd1Number_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd1Number.Click
        Dim i As Integer
        Dim k As Integer
        Dim c As Integer
        ' old keeps a reference to the current array. The ReDim below assigns a new array to comb,
        ' so old still holds the earlier rows.
        Dim old As Double(,) = comb
        Dim rows As Integer = UBound(old, 1) + 1
        ' At the cap, the list grows by one and the last earlier row falls off. For example, 10000
        ' earlier rows become the new row plus earlier rows 1–9999.
        If rows > 10000 Then rows = 10000
        ReDim comb(rows, CInt(ComboBox1.Text))
        ' Row 1 is filled with the ticked numbers in ascending order. c ends at the draw size
        ' because Chk1Click shows this button only when the count equals that size.
        For i = 1 To CInt(ComboBox2.Text)
            If cboArray(i).Checked = True Then
                c = c + 1
                comb(1, c) = i
            End If
        Next
        ' Each earlier row i−1 moves down to row i. With an empty earlier list, rows is 1 and this
        ' loop does not run.
        For i = 2 To rows
            For k = 1 To UBound(old, 2)
                comb(i, k) = old(i - 1, k)
            Next
        Next
        ListComb(sender, e)
    End Sub
    ''' <summary>
    ''' Multiplies x down to 2, so an x of 5 gives 120, while 0, 1 or a negative value skip the loop
    ''' and return 1. A Double holds the result so large inputs do not overflow an integer.
    ''' </summary>
    Private Function FindFactorial(ByRef x As Integer) As Double

        Dim f As Double
        Dim i As Integer

        f = 1
        For i = x To 2 Step -1
            f = f * i
        Next
        Return f

    End Function
    ''' <summary>
    ''' Returns FindFactorial(n) divided by FindFactorial(n−r). For example, n=5 and r=2 give 120/6
    ''' = 20.
    ''' </summary>
    Private Function Combinations(ByRef n As Integer, ByRef r As Integer) As Double

        Dim p As Double

        p = FindFactorial(n - r)


        p = FindFactorial(n) / p

        Return p

    End Function

End Class
