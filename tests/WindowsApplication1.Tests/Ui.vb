Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Helpers that drive the program as a user does: start the main window as Form7's timer does,
''' answer the modal windows it opens, and keep the data files a test changes.
''' </summary>
Public Module Ui
    Public ReadOnly Base As String = AppBase()

    ''' <summary>
    ''' The program joins its data folders to BaseDirectory, which ends in a separator when the
    ''' program runs; the test host leaves it off, so it is put back here.
    ''' </summary>
    Private Function AppBase() As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        If Not dir.EndsWith(Path.DirectorySeparatorChar) Then
            Dim setup = CType(GetType(AppDomain).GetProperty("SetupInformationNoCopy", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(AppDomain.CurrentDomain), AppDomainSetup)
            setup.ApplicationBase = dir & Path.DirectorySeparatorChar
        End If
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    ''' <summary>Puts the globals back to the program's start values.</summary>
    Public Sub Prepare()
        Assert.EndsWith(Path.DirectorySeparatorChar, Base)
        GlobalVar.NFilename2 = ""
        GlobalVar.LotteryName2 = ""
        GlobalVar.numbersDrawn2 = 6
        GlobalVar.totalNumbers2 = 49
        GlobalVar.hitPercent = True
    End Sub

    Public Function StartMain() As Form1
        Prepare()
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Public Sub Tick(ByVal f As Form1, ParamArray numbers() As Integer)
        For Each n As Integer In numbers
            Click(Member(Of CheckBox)(f, "CheckBox" & n))
        Next
    End Sub

    ''' <summary>A Friend control or menu item of a form, found by its name.</summary>
    Public Function Member(Of T)(ByVal owner As Object, ByVal name As String) As T
        Return CType(owner.GetType().GetProperty(name, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).GetValue(owner), T)
    End Function

    ''' <summary>Clicks a control as the mouse does: OnClick ticks a check box and raises Click.</summary>
    Public Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    Public Function Rows(ByVal list As ListBox) As String()
        Return list.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray
    End Function

    ''' <summary>The text a message box shows, read from its private fields.</summary>
    Public Function MessageText(ByVal box As Form) As String
        For Each field As FieldInfo In box.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If field.FieldType Is GetType(String) AndAlso field.Name.Contains("text") Then Return CStr(field.GetValue(box))
        Next
        Return box.Text
    End Function

    ''' <summary>Presses the button whose text (without its mnemonic) is caption.</summary>
    Public Sub Press(ByVal form As Control, ByVal caption As String)
        For Each c As Control In form.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = caption Then
                CType(c, Button).PerformClick()
                Return
            End If
            If c.HasChildren Then Press(c, caption)
        Next
    End Sub

    ''' <summary>
    ''' Runs act while answering each modal window that opens with the next handler, in order.
    ''' Returns the texts of the message boxes seen.
    ''' </summary>
    Public Function Answering(ByVal act As Action, ParamArray handlers() As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        Dim queue As New Queue(Of Action(Of Form))(handlers)
        Dim handled As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                       If f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f) Then
                                           handled.Add(f)
                                           If f.GetType().Name.Contains("MessageBox") Then seen.Add(MessageText(f))
                                           ' Answered from the message queue, not inside Tick, so that a window it
                                           ' opens in turn is answered too.
                                           Dim answer As Action(Of Form) = If(queue.Count > 0, queue.Dequeue(), Sub(w) w.Close())
                                           f.BeginInvoke(New MethodInvoker(Sub() answer(f)))
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            act()
            Application.DoEvents()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>A handler that presses the named button.</summary>
    Public Function Button(ByVal caption As String) As Action(Of Form)
        Return Sub(f) Press(f, caption)
    End Function

    ''' <summary>Copies the data files before a test and puts them back after it.</summary>
    Public Class KeptData
        Implements IDisposable
        Private ReadOnly saved As New Dictionary(Of String, String)

        Public Sub New()
            For Each name As String In Directory.GetFiles(Base & "Data")
                saved(name) = File.ReadAllText(name)
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            For Each pair In saved
                File.WriteAllText(pair.Key, pair.Value)
            Next
            For Each name As String In Directory.GetFiles(Base & "Dat")
                File.Delete(name)
            Next
            GlobalVar.NFilename2 = ""
            GlobalVar.LotteryName2 = ""
        End Sub
    End Class
End Module

Public Module Lotteries
    ''' <summary>Form2's answer: highlights the lottery at index and double-clicks it.</summary>
    Public Function Choose(ByVal index As Integer) As Action(Of Form)
        Return Sub(d)
                   Dim list As ListBox = Member(Of ListBox)(d, "ListBox1")
                   list.SelectedIndex = index
                   GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list, {EventArgs.Empty})
               End Sub
    End Function

    ''' <summary>Writes a lottery as the program does: its record on top of the Canada list and its draws file.</summary>
    Public Sub WriteLottery(ByVal name As String, ByVal criteria As String, ParamArray draws() As String)
        File.WriteAllLines(Base & "Data/cnddat.txt", {name, name & ".txt", criteria, "-----"})
        File.WriteAllLines(Base & "Dat/" & name & ".txt", draws.Select(Function(d) GlobalVar.encode(d)).ToArray)
    End Sub

    ''' <summary>Types a draw into the entry panel and presses Add; returns the messages shown.</summary>
    Public Function AddDraw(ByVal f As Form1, ByVal day As String, ByVal month As String, ByVal year As String, ParamArray numbers() As String) As List(Of String)
        f.CbDay.Text = day
        f.CbMonth.Text = month
        f.CbYear.Text = year
        For i As Integer = 0 To numbers.Length - 1
            Member(Of TextBox)(f, "TextBox" & If(i = 6, 9, i + 1)).Text = numbers(i)
        Next
        Return Answering(Sub() f.cmdAddNumber.PerformClick())
    End Function
End Module

Public Module Files
    ''' <summary>
    ''' A file dialog's answer: types the file's folder, then the path, as the file name, pressing Open or
    ''' Save after each. Mono opens a dialog whose start folder is missing (Form3's "c:\", or a remembered
    ''' folder since deleted) at its Desktop, where a typed full path is not taken.
    ''' </summary>
    Public Function FileAnswer(ByVal path As String) As Action(Of Form)
        Return Sub(d)
                   Dim name As ComboBox = d.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList)
                   For Each typed As String In {IO.Path.GetDirectoryName(path), path}
                       name.Text = typed
                       Press(d, If(d.Controls.OfType(Of Button).Any(Function(b) b.Text = "Save"), "Save", "Open"))
                   Next
               End Sub
    End Function
End Module

Public Module Printer
    ''' <summary>Waits for the cups-pdf queue to write the new job and returns its text as pdftotext reads it.</summary>
    Public Function PdfText(ByVal added As Func(Of IEnumerable(Of String))) As String
        For tries As Integer = 1 To 300
            Dim job As String = added().FirstOrDefault
            If job IsNot Nothing Then
                Threading.Thread.Sleep(1000)
                Dim reader As Diagnostics.Process = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", "-layout """ & job & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim text As String = reader.StandardOutput.ReadToEnd
                reader.WaitForExit()
                If reader.ExitCode = 0 Then Return text
            End If
            Threading.Thread.Sleep(200)
        Next
        Throw New TimeoutException("No printed job came out of the PDF queue.")
    End Function
End Module

Public Module Charts
    Private Function Dark(ByVal c As Color) As Boolean
        Return CInt(c.R) + c.G + c.B < 384 AndAlso c.ToArgb <> Color.MediumPurple.ToArgb
    End Function

    ''' <summary>Each bar's column and the rows its bar spans, found by the bars' colour, left to right.</summary>
    Public Function BarSlots(ByVal shown As Bitmap) As List(Of Rectangle)
        Dim bars As New List(Of Rectangle)
        For x As Integer = 0 To shown.Width - 1
            Dim y As Integer = 0
            Do While y < shown.Height AndAlso shown.GetPixel(x, y).ToArgb <> Color.MediumPurple.ToArgb
                y += 1
            Loop
            If y = shown.Height Then Continue For
            Dim foot As Integer = y
            Do While foot < shown.Height AndAlso shown.GetPixel(x, foot).ToArgb = Color.MediumPurple.ToArgb
                foot += 1
            Loop
            If bars.Count > 0 AndAlso bars.Last.Right = x Then
                bars(bars.Count - 1) = Rectangle.FromLTRB(bars.Last.Left, Math.Min(y, bars.Last.Top), x + 1, Math.Max(foot, bars.Last.Bottom))
            Else
                bars.Add(Rectangle.FromLTRB(x, y, x + 1, foot))
            End If
        Next
        Return bars
    End Function

    ''' <summary>The dark pixels in a bar's slot above it (its value) or below it (its label).</summary>
    Public Function Ink(ByVal shown As Bitmap, ByVal bar As Rectangle, ByVal above As Boolean) As Integer
        Dim pad As Integer = bar.Width \ 4 + 1
        Dim count As Integer = 0
        For x As Integer = Math.Max(0, bar.Left - pad) To Math.Min(shown.Width - 1, bar.Right + pad - 1)
            For y As Integer = If(above, 40, bar.Bottom) To If(above, bar.Top - 1, shown.Height - 1)
                If Dark(shown.GetPixel(x, y)) Then count += 1
            Next
        Next
        Return count
    End Function

    ''' <summary>The dark pixels of text written alone in font.</summary>
    Public Function Ink(ByVal text As String, ByVal font As Font) As Integer
        Using alone As New Bitmap(200, 50), g As Graphics = Graphics.FromImage(alone)
            g.Clear(Color.White)
            g.DrawString(text, font, Brushes.Black, 0, 0)
            Return Enumerable.Range(0, 200).Sum(Function(x) Enumerable.Range(0, 50).Count(Function(y) Dark(alone.GetPixel(x, y))))
        End Using
    End Function
End Module
