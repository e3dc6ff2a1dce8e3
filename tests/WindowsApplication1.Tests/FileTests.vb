''' <summary>
''' These tests cover saving and opening generated number lists, printing them, and the ticket
''' designer's templates and layout. Each test builds its own Form1 through StartMain and uses
''' GUID-named files, so runs do not share a file. File and message dialogs are answered through
''' Answering, with FileAnswer for a path or Button for Cancel or OK.
''' </summary>
Public Class FileTests
    ''' <summary>
    ''' Ticking seven numbers with draw size 6 and pressing Generate lists all 7 combinations.
    ''' </summary>
    Private Function Generated(ParamArray numbers() As Integer) As Form1
        Dim f As Form1 = StartMain()
        Tick(f, numbers)
        f.cmdGenerate.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub SavedNumbersOpenAsTheSameList()
        Dim saved As String = Base & "MyData" & Path.DirectorySeparatorChar & "saved-" & Guid.NewGuid.ToString("N") & ".txt"
        Dim f As Form1 = Generated(1, 5, 9, 13, 22, 30, 41)
        Dim listed = Rows(f.ListBox1)
        Answering(Sub() f.mnuSaveNum.PerformClick(), FileAnswer(saved))
        ' A saved line is the list row followed by a comma.
        Assert.Equal("1) 1,5,9,13,22,30,", File.ReadAllLines(saved)(0))
        Tick(f, 44)
        f.cmdGenerate.PerformClick()
        ' A second Generate lengthens the list, but Cancel leaves the saved file with its 7 lines.
        Answering(Sub() f.mnuSaveNum.PerformClick(), Button("Cancel"))
        Assert.Equal(7, File.ReadAllLines(saved).Length)
        f.cmdClear.PerformClick()
        Assert.Empty(Rows(f.ListBox1))
        Answering(Sub() f.mnuOpenNum.PerformClick(), FileAnswer(saved))
        ' Opening the file restores the 7 rows captured after the first Generate, in order.
        Assert.Equal(listed, Rows(f.ListBox1))
        ' The first dimension of comb has one entry per row, counted from 1.
        Assert.Equal(7, UBound(GlobalVar.comb, 1))
        ' Clear unticked every number, so 0 are selected while the 7 opened rows are still
        ' counted.
        Assert.Equal("0 selected there is 7 combinations", f.LblStatus.Text)
    End Sub

    <Fact>
    Public Sub OpeningNumbersOfAnotherDrawSizeSetsTheDrawSize()
        Dim saved As String = Path.Combine(Path.GetTempPath(), "five-" & Guid.NewGuid.ToString("N") & ".txt")
        File.WriteAllLines(saved, {"1) 1,2,3,4,5,", "2) 6,7,8,9,10,"})
        Dim f As Form1 = Generated(1, 5, 9, 13, 22, 30, 41)
        Answering(Sub() f.mnuOpenNum.PerformClick(), FileAnswer(saved))
        ' The rows hold five numbers each, and opening them sets the draw size to 5.
        Assert.Equal("5", f.ComboBox1.Text)
        Assert.Equal({"1) 1,2,3,4,5", "2) 6,7,8,9,10"}, Rows(f.ListBox1))
        f.RBSumFilter.PerformClick()
        ' The sum filter then works on the opened rows: 6 + 7 + 8 + 9 + 10 = 40.
        Assert.Equal("2) 6,7,8,9,10 - 40", f.ListBox1.Items(1))
    End Sub

    <Fact>
    Public Sub PrintNumbersPutsEveryListedRowOnPaperOnce()
        Dim f As Form1 = Generated(1, 2, 3, 4, 5, 6, 7, 8, 9, 10)
        Dim pdfs As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Directory.CreateDirectory(pdfs)
        ' The PDF folder's files from before printing are left out, so only the new print is read.
        Dim before = Directory.GetFiles(pdfs)
        Answering(Sub() f.mnuPrintNumbers.PerformClick(), Button("OK"))
        Dim printed = PdfText(Function() Directory.GetFiles(pdfs).Except(before)).Split(ChrW(10)).Select(Function(l) l.Trim).Where(Function(l) l <> "")
        ' Each printed line matches one listed row, in the same order, with none repeated.
        Assert.Equal(Rows(f.ListBox1), printed)
    End Sub

    <Fact>
    Public Sub PrintingWithNothingGeneratedAsksForNumbersFirst()
        Dim f As Form1 = StartMain()
        ' With an empty list, both print menus show this single message and nothing else.
        Assert.Equal({"Generate some numbers first."}, Answering(Sub() f.mnuPrintTickets.PerformClick()))
        Assert.Equal({"Generate some numbers first."}, Answering(Sub() f.mnuPrintNumbers.PerformClick()))
    End Sub

    <Fact>
    Public Sub ADesignedTicketSavedAsATemplateOpensWithItsLayout()
        Dim template As String = Base & "Tpl" & Path.DirectorySeparatorChar & "t-" & Guid.NewGuid.ToString("N") & ".tzl"
        Dim f As Form1 = StartMain()
        Assert.True(f.mnuDesignTicket.Enabled)
        f.mnuDesignTicket.PerformClick()
        Dim designer As form6 = Application.OpenForms.OfType(Of form6).Last
        designer.cborows.Text = "7"
        designer.cboNumbers.Text = "39"
        Answering(Sub() designer.cmdSaveTemplate.PerformClick(), FileAnswer(template))
        Dim lines = File.ReadAllLines(template)
        ' The template's sixth and seventh lines hold the rows and the number count.
        Assert.Equal({"7", "39"}, {lines(5), lines(6)})
        designer.cborows.Text = "3"
        designer.cboNumbers.Text = "49"
        Answering(Sub() designer.cmdOpenTemplate.PerformClick(), FileAnswer(template))
        Assert.Equal("7", designer.cborows.Text)
        Assert.Equal("39", designer.cboNumbers.Text)
        ' Cancel opens and saves nothing.
        designer.cborows.Text = "3"
        Answering(Sub() designer.cmdOpenTemplate.PerformClick(), Button("Cancel"))
        Assert.Equal("3", designer.cborows.Text)
        Answering(Sub() designer.cmdSaveTemplate.PerformClick(), Button("Cancel"))
        ' The Cancel on save left the file as written, with 7 rows.
        Assert.Equal("7", File.ReadAllLines(template)(5))
        ' A number count under the base makes it the base, stored less 10.
        designer.cboBase.Text = "15"
        designer.cboNumbers.Text = "12"
        Answering(Sub() designer.cmdSaveTemplate.PerformClick(), FileAnswer(template & ".tzl"))
        Assert.Equal({"12", "2"}, {File.ReadAllLines(template & ".tzl")(6), File.ReadAllLines(template & ".tzl")(14)})
        designer.Close()
    End Sub

    Private Function OpenDesigner() As form6
        StartMain().mnuDesignTicket.PerformClick()
        Return Application.OpenForms.OfType(Of form6).Last
    End Function

    ''' <summary>
    ''' The lines of boxes in the designer's first group, as the screen shows them left of the settings
    ''' panel, and the empty rows between it and the next group.
    ''' </summary>
    Private Function FirstGroup(ByVal d As form6) As Integer()
        ' Messages are pumped for about 400 ms so the designer has painted before the screen is
        ' copied.
        For i As Integer = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(20) : Next
        Dim lines As New List(Of Point)
        ' The capture stops at GroupBox6's left edge, so the settings panel is left out.
        Using shown As New Bitmap(d.GroupBox6.Left, d.ClientSize.Height), g As Graphics = Graphics.FromImage(shown)
            g.CopyFromScreen(d.PointToScreen(Point.Empty), Point.Empty, shown.Size)
            For y As Integer = 0 To shown.Height - 1
                Dim row As Integer = y
                If Enumerable.Range(0, shown.Width).Any(Function(x) shown.GetPixel(x, row).ToArgb <> Color.White.ToArgb) Then
                    ' Each run of rows with any non-white pixel is kept as one Point: X is its
                    ' first row and Y its last. An inked row next to the previous run extends it.
                    If lines.Count > 0 AndAlso lines.Last.Y = y - 1 Then lines(lines.Count - 1) = New Point(lines.Last.X, y) Else lines.Add(New Point(y, y))
                End If
            Next
        End Using
        ' The first gap of more than 2 blank rows ends the first group. If there is no such gap,
        ' First throws and the test fails. With 27 lines and a gap of 20, k is 26.
        Dim k As Integer = Enumerable.Range(0, lines.Count - 1).First(Function(i) lines(i + 1).X - lines(i).Y > 2)
        Return {k + 1, lines(k + 1).X - lines(k).Y - 1}
    End Function

    <Fact>
    Public Sub TheLargestGridsStayInsideTheirGroups()
        Dim d As form6 = OpenDesigner()
        d.cborows.Text = "2"
        d.cboNumbers.Text = "79"
        d.cboYsize.Text = "4"
        d.cboYspace.Text = "1"
        ' Base 3 across: 27 lines of 3; base 18 down: 18 columns of 5. Groups are 20 apart.
        d.cboBase.Text = "3"
        d.rbNW.Checked = True : d.rb2Top.Checked = True
        ' Base 3 with 79 numbers needs 27 lines across; base 18 needs 5 rows down. Each case is
        ' followed by a 20-row gap.
        Assert.Equal({27, 20}, FirstGroup(d))
        d.cboBase.Text = "18"
        d.rbNE.Checked = True : d.rb2Right.Checked = True
        Assert.Equal({5, 20}, FirstGroup(d))
        d.Close()
    End Sub

    <Fact>
    Public Sub TheArrowKeysMoveTheGridAndOtherKeysStayWithTheFocusedBox()
        Dim designer As form6 = OpenDesigner()
        ' This calls the form's protected ProcessCmdKey through reflection. True means the form
        ' handled the key itself.
        Dim press = Function(key As Keys) CBool(GetType(form6).GetMethod("ProcessCmdKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(designer, {New Message, key}))
        designer.cboNumbers.Focus()
        Application.DoEvents()
        ' A digit is not handled, so it stays with the focused combo box.
        Assert.False(press(Keys.D5))
        Assert.True(designer.cboNumbers.Focused)
        Assert.True(press(Keys.Down))
        ' Down is handled by the form and moves the grid, and the status shows its new position.
        Assert.Equal("x: 10                             y: 11", designer.lblstatus.Text)
        designer.Close()
    End Sub
End Class
