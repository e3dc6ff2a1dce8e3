''' <summary>
''' The chart window: a bar chart of the counts that Form1 leaves in GlobalVar, chosen by Mode.
''' Everything is read in Load, since the callers create the form before they set Mode.
''' </summary>
Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One entry per bar. Load copies counts(1) to counts(n) into Values(0) to Values(n - 1). If
    ''' Load finds no counts, it stays Nothing and OnPaint writes a message instead of bars.
    ''' </summary>
    Friend Values() As Double
    Friend Labels() As String
    Friend Title As String

    Public Sub New()
        MyBase.New()
        Me.Text = "Chart"
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.BackColor = System.Drawing.Color.White
        Me.StartPosition = FormStartPosition.CenterParent
        ' ResizeRedraw repaints on every resize, which the layout needs because OnPaint works out
        ' every bar position from ClientSize.
        Me.SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim counts() As Integer = Nothing
        Dim names() As String = Nothing
        ' This is the divisor for percentages: all draws, or lastDraws when the last-draws chart
        ' really uses nc2.
        Dim drawn As Integer = drawCount
        ' A Mode not listed here leaves counts Nothing, so Load only sets the title and Values
        ' stays Nothing.
        Select Case Mode
            Case 1
                counts = nc
                Title = "Number frequency, all draws"
            Case 2, 10
                counts = nc2
                ' With no more draws than lastDraws, the all-draws counts nc serve and drawn stays
                ' drawCount. With 12 draws and lastDraws 10, nc2 is used and percentages are of
                ' 10.
                If drawCount <= lastDraws Then counts = nc Else drawn = lastDraws
                Title = "Number frequency, last " & lastDraws & " draws"
            Case 3
                counts = LHG : names = LHG2 : Title = "Low/High analysis"
            Case 4
                counts = consecG : names = consecG2 : Title = "Consecutive analysis"
            Case 5
                counts = CG : names = CG2 : Title = "Column analysis"
            Case 6
                counts = RG : names = RG2 : Title = "Row analysis"
            Case 7
                counts = spdG : names = spdG2 : Title = "Spread analysis"
            Case 8
                counts = EOG : names = EOG2 : Title = "Even/Odd analysis"
            Case 9
                counts = sumG : names = sumG2 : Title = "Sum analysis"
        End Select
        Title = LotteryName2 & " - " & Title & If(hitPercent, " (percent)", " (hits)")
        Me.Text = Title
        ' The count arrays are used from index 1, so an upper bound under 1 means there is no
        ' category to chart.
        If counts Is Nothing OrElse UBound(counts) < 1 Then Exit Sub
        ReDim Values(UBound(counts) - 1)
        ReDim Labels(UBound(counts) - 1)
        For i As Integer = 1 To UBound(counts)
            Values(i - 1) = counts(i)
            ' This is a percentage of drawn, rounded to one decimal: 2 hits in 12 draws give 16.7.
            ' With no draws the raw count stays, so there is no division by zero.
            If hitPercent And drawn > 0 Then Values(i - 1) = Math.Round(counts(i) / drawn * 100, 1)
            If names Is Nothing Then
                ' Without names, a bar is labelled with its index, which for the frequency charts
                ' is the number itself.
                Labels(i - 1) = i.ToString
            ElseIf i <= UBound(names) Then
                Labels(i - 1) = names(i)
            End If
        Next
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        Dim font As Font = Me.Font
        g.DrawString(Title, New Font(font, FontStyle.Bold), Brushes.Black, 8, 8)
        If Values Is Nothing Then
            g.DrawString("There is nothing to show.", font, Brushes.Black, 8, 40)
            Exit Sub
        End If
        ' This is each bar's slot width after an 8-pixel margin on each side: 624 pixels over 49
        ' bars gives about 12.7.
        Dim slot As Single = CSng(ClientSize.Width - 16) / Values.Length
        ' Where a value or a word of a label is wider than its bar's slot, values and labels are
        ' written upwards, so that none is cut.
        Dim widestValue As Single = 0, widestLabel As Single = 0, widestWord As Single = 0
        For i As Integer = 0 To Values.Length - 1
            widestValue = Math.Max(widestValue, g.MeasureString(Values(i).ToString, font).Width)
            widestLabel = Math.Max(widestLabel, g.MeasureString(Labels(i), font).Width)
            ' Split without a delimiter splits at spaces. Only the widest word has to fit, because
            ' the upright label box is two lines tall and can wrap.
            For Each word As String In Split(Labels(i))
                widestWord = Math.Max(widestWord, g.MeasureString(word, font).Width)
            Next
        Next
        Dim upwards As Boolean = Math.Max(widestValue, widestWord) > slot
        ' Upward text is as tall as it is wide, so the room above the bars grows to the widest
        ' value. The 40 keeps the bars below the title.
        Dim top As Integer = CInt(40 + If(upwards, widestValue, font.Height))
        Dim bottom As Integer = CInt(ClientSize.Height - If(upwards, widestLabel, 2 * font.Height) - 8)
        Dim largest As Double = 0
        For Each v As Double In Values
            largest = Math.Max(largest, v)
        Next
        Dim centre As New StringFormat With {.Alignment = StringAlignment.Center}
        For i As Integer = 0 To Values.Length - 1
            Dim x As Single = 8 + i * slot
            Dim h As Single = 0
            ' The largest value reaches top. If every value is 0, no bar is drawn, and Max stops a
            ' window too short for the margins from giving negative heights.
            If largest > 0 Then h = CSng(Values(i) / largest * Math.Max(0, bottom - top))
            ' The bar fills the middle 70% of its slot, leaving 15% on each side.
            g.FillRectangle(Brushes.MediumPurple, x + slot * 0.15!, bottom - h, slot * 0.7!, h)
            If upwards Then
                DrawUpwards(g, Values(i).ToString, font, x + slot / 2, bottom - h - 2)
                ' The foot sits one label width below bottom + 4, so the upward label ends 4
                ' pixels under the bar's base.
                DrawUpwards(g, Labels(i), font, x + slot / 2, bottom + 4 + g.MeasureString(Labels(i), font).Width)
            Else
                g.DrawString(Values(i).ToString, font, Brushes.Black, New RectangleF(x, bottom - h - font.Height, slot, font.Height), centre)
                g.DrawString(Labels(i), font, Brushes.Black, New RectangleF(x, bottom + 4, slot, 2 * font.Height), centre)
            End If
        Next
    End Sub

    ''' <summary>Writes text upwards from its foot at (x, y), centred on x.</summary>
    Private Sub DrawUpwards(ByVal g As Graphics, ByVal text As String, ByVal font As Font, ByVal x As Single, ByVal y As Single)
        g.TranslateTransform(x, y)
        g.RotateTransform(-90)
        ' After the -90 degree turn the x axis points up, and the -height/2 offset centres the
        ' line on the given x.
        g.DrawString(text, font, Brushes.Black, 0, -font.Height / 2.0!)
        ' This clears the whole transform, including any the caller set before.
        g.ResetTransform()
    End Sub
End Class
