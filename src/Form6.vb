' Draws a grid of filled boxes straight onto the form's client area and lets the user shape it,
' save it as a template and print it. Each setting lives in a form field. A combo box, check box,
' arrow button or arrow key changes a field, and its handler then calls engine, which picks one of
' eight layout routines by layoutMode. Each routine clears the form to white and paints every box
' through Fill, or through Fill2 for padding past the last number; form6_Paint repeats this on
' each repaint because the window does not keep the drawing. Printing goes from the dialog through
' Timer1 into PrintTest, which redraws in print colours with the panel hidden, copies the client
' area to a bitmap with BitBlt and prints that bitmap as one page. Templates are text files with a
' header line and then 16 integer lines, in a fixed order that both the save and the open handlers
' rely on.
Option Strict Off
Imports System.Drawing.Printing

Partial Public Class form6
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' True only while PrintTest draws and captures the sheet; Fill and Fill2 change colours on it.
    ''' </summary>
    Dim print As Boolean = False
    ''' <summary>
    ''' Top-left corner, in client pixels, where the grid starts. The arrow buttons keep both values
    ''' between 0 and 500, and the layout routines measure every box from here.
    ''' </summary>
    Dim xloc, yloc As Integer
    ''' <summary>
    ''' Width and height of one box in pixels, from cboXsize and cboYsize (1 to 20).
    ''' </summary>
    Dim xSize, ySize As Integer
    ''' <summary>
    ''' Number of groups stacked in one column of the sheet; every group repeats the whole run of
    ''' boxes from box 1 to the number count.
    ''' </summary>
    Dim rows As Integer
    ''' <summary>
    ''' How many numbered boxes a group holds, 10 to 79 from cboNumbers; engine adds one more on
    ''' each draw when zero is 2.
    ''' </summary>
    Dim numberCount As Integer
    ''' <summary>
    ''' 1 when Zero Digit is off and 2 when it is on, as checkzero sets it. Fill uses it to pick the
    ''' red box, and engine uses it to add a box to each group.
    ''' </summary>
    Dim zero As Integer
    ''' <summary>
    ''' Pixels of extra gap between consecutive groups in one column.
    ''' </summary>
    Dim spacebetweenGroups As Integer
    ''' <summary>
    ''' Pixels between neighbouring boxes, across and down, 0 to 50.
    ''' </summary>
    Dim xspace, yspace As Integer
    ''' <summary>
    ''' Outer size of the form, kept up to date by form6_Resize and written to templates, so that
    ''' opening a template restores the window size.
    ''' </summary>
    Dim fxsize, fysize As Integer
    ''' <summary>
    ''' How many side-by-side columns of groups are drawn, 1 to 10.
    ''' </summary>
    Dim col As Integer
    ''' <summary>
    ''' Boxes per line of a group, stored less 10. A chosen base of 7 is held as -3, and the layout
    ''' routines use b + 10 to get 7 back; the initial 0 stands for 10 per line.
    ''' </summary>
    Dim base As Integer
    ''' <summary>
    ''' Selects which of the eight layout routines engine calls.
    ''' </summary>
    Dim layoutMode As Integer
    ''' <summary>
    ''' Pixels of gap between adjacent columns of groups.
    ''' </summary>
    Dim spacebetweenColumns As Integer
    Dim ticksBeforePrint As Integer = 2 '250 * 2= 500 mill sec = half a sec
    Const SRCCOPY As Int32 = &HCC0020 ' (DWORD) dest = source
    Dim numtickets As Integer

#Region "Windows API functions and constants (from Win32 API)"
    ''' <summary>
    ''' Copies a rectangle of pixels from one device context to another; GetFormImage uses it with
    ''' SRCCOPY to read the form's on-screen pixels into a bitmap.
    ''' </summary>
    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Int32, ByVal nYDest As Int32, ByVal nWidth As Int32, ByVal nHeight As Int32, ByVal hdcSrc As IntPtr, ByVal nXSrc As Int32, ByVal nYSrc As Int32, ByVal dwRop As Int32) As Boolean
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Last capture of the client area. PrintForm disposes and replaces it, and the PrintPage
    ''' handler draws it onto the page.
    ''' </summary>
    Dim m_PrintBitmap As Bitmap
    ''' <summary>
    ''' Declared WithEvents so that the Handles clause on m_PrintDocument_PrintPage follows each new
    ''' PrintDocument that PrintForm assigns here.
    ''' </summary>
    Private WithEvents m_PrintDocument As PrintDocument
    ''' <summary>
    ''' Shows the printer dialog with file output, page ranges and selection turned off, since the
    ''' output is one captured page. On OK the title reads Printing and Timer1 starts; the print
    ''' itself happens later in PrintTest. Cancel leaves everything as it was.
    ''' </summary>
    Private Sub cmdPrintTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintTest.Click
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSomePages = False
        PrintDialog1.AllowSelection = False

        ' The printer chosen here is read back through PrintDialog1.PrinterSettings in PrintForm.
        PrintDialog1.Document = m_PrintDocument
        If (PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK) Then
            Me.Text = "Printing"
            Timer1.Start()
        End If
    End Sub 'cmdPrintTest_Click
    ''' <summary>
    ''' Draws the sheet in print colours and prints it. The steps run in this order: bring the form
    ''' to the front so no other window lies over the area BitBlt copies; set print so Fill paints
    ''' each number box black and Fill2 leaves padding white; hide GroupBox6 so the controls are not
    ''' captured; redraw; then capture and print.
    ''' </summary>
    Private Sub PrintTest()
        Try
            Me.BringToFront()
            print = True
            GroupBox6.Visible = False
            ' This redraw must come after print is set and the panel is hidden, or the capture
            ' would hold the screen colours and the panel.
            engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)

            ' PrintForm copies what is now shown in the client area and sends it to the printer.
            PrintForm()
        Catch ex As Exception
            ' Let the user know what went wrong.
            MsgBox("An error occurred printing. " & ex.Message, MsgBoxStyle.OKOnly Or MsgBoxStyle.Information, "Information")
        Finally
            ' Also after a failed print, so the panel comes back and the next Print Test prints.
            GroupBox6.Visible = True
            ' Clearing print before the redraw below brings back the red, YellowGreen and
            ' Gainsboro screen colours.
            print = False
            ' Ready for the next two-tick wait in Timer1_Tick.
            ticksBeforePrint = 2
            ' Replaces the Printing title that cmdPrintTest_Click set.
            Me.Text = "Ticket Designer v1.1"
            engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a new bitmap of the client area as it appears on screen, so anything covering the
    ''' form at that moment is copied too. The caller owns the bitmap and disposes it.
    ''' </summary>
    Private Function GetFormImage() As Bitmap
        Dim formGraphics As Graphics = Me.CreateGraphics()
        ' Built from the form's Graphics so that the bitmap matches the screen. Its size is the
        ' client area, which leaves out the border and the title bar.
        Dim formBitmap As New Bitmap(ClientSize.Width, ClientSize.Height, formGraphics)
        Dim bitmapGraphics As Graphics = Graphics.FromImage(formBitmap)
        ' GetHdc locks each Graphics until ReleaseHdc is called, so both handles are released
        ' below before the two Graphics objects are disposed.
        Dim hMemDC As IntPtr = bitmapGraphics.GetHdc()
        Dim hWindowDC As IntPtr = formGraphics.GetHdc()
        ' Copies from client point 0,0 to bitmap point 0,0, one pixel to one pixel, over the whole
        ' client size.
        BitBlt(hMemDC, 0, 0, ClientSize.Width, ClientSize.Height, hWindowDC, 0, 0, SRCCOPY)
        formGraphics.ReleaseHdc(hWindowDC)
        bitmapGraphics.ReleaseHdc(hMemDC)
        bitmapGraphics.Dispose()
        formGraphics.Dispose()
        Return formBitmap
    End Function

    ''' <summary>
    ''' Captures the client area and sends it to the printer chosen in the dialog. The previous
    ''' capture is disposed first, so only one bitmap is held at a time.
    ''' </summary>
    Private Sub PrintForm()
        If m_PrintBitmap IsNot Nothing Then m_PrintBitmap.Dispose()
        m_PrintBitmap = GetFormImage()
        ' A new PrintDocument each time, given the dialog's settings. Because the field is
        ' WithEvents, m_PrintDocument_PrintPage handles the PrintPage event that Print raises.
        m_PrintDocument = New PrintDocument
        m_PrintDocument.PrinterSettings = PrintDialog1.PrinterSettings
        m_PrintDocument.Print()
    End Sub

    ''' <summary>
    ''' Draws the captured bitmap at the top-left of the page's drawing area and ends the job after
    ''' this single page.
    ''' </summary>
    Private Sub m_PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument.PrintPage
        e.Graphics.DrawImage(m_PrintBitmap, 0, 0)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Sets the default settings, fills each combo box with its range and selects the NW corner
    ''' with the Left direction. The drawing raised by those selections uses the field values set
    ''' here.
    ''' </summary>
    Private Sub form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Defaults: 49 numbers, 5 groups per column, one column, 10 per line (base 0), Zero Digit
        ' off, and boxes 11 by 7 pixels with gaps of 10 across and 5 down.
        xloc = 10
        yloc = 10
        xSize = 11
        ySize = 7
        rows = 5
        numberCount = 49
        zero = 1
        spacebetweenGroups = 20
        xspace = 10
        yspace = 5
        ' form6_Resize overwrites these with the real outer size when it runs.
        fxsize = 626
        fysize = 448
        col = 1
        base = 0
        ' Checking rbNW below raises its handler, which sets layoutMode from the direction buttons, so
        ' this value does not last.
        layoutMode = 2
        spacebetweenColumns = 20
        ' Shows the starting position; each move handler rewrites this text the same way.
        lblstatus.Text = "x: " & xloc & "                             y: " & yloc


        ' Step sizes of 1 to 10 pixels for the arrow buttons and keys.
        For i As Integer = 1 To 10
            cboincrement.Items.Add(i.ToString)
        Next

        ' Box widths and heights of 1 to 20 pixels.
        For i As Integer = 1 To 20

            cboYsize.Items.Add(i.ToString)
            cboXsize.Items.Add(i.ToString)

        Next

        ' Groups per column and columns, 1 to 10 each.
        For i As Integer = 1 To 10

            cborows.Items.Add(i.ToString)
            cboColumns.Items.Add(i.ToString)

        Next


        ' Number counts from 10 to 79.
        For i As Integer = 10 To 79

            cboNumbers.Items.Add(i.ToString)

        Next


        ' Gaps of 0 to 100 pixels between groups and between columns.
        For i As Integer = 0 To 100

            cboSPG.Items.Add(i.ToString)
            cboSPC.Items.Add(i.ToString)

        Next


        ' Gaps of 0 to 50 pixels between boxes.
        For i As Integer = 0 To 50

            cboXspace.Items.Add(i.ToString)
            cboYspace.Items.Add(i.ToString)

        Next

        ' Only bases from 3 up to the count now in cboNumbers are listed; any count of 20 or more
        ' allows all of 3 to 20.
        For i As Integer = 3 To 20
            If i <= CInt(cboNumbers.Text) Then
                cboBase.Items.Add(i.ToString)
            End If
        Next

        ' When these change the Checked value they raise their CheckedChanged handlers, which set
        ' layoutMode from the corner and direction and draw. NW with Left gives mode 1.
        rbNW.Checked = True
        rbNW.BackColor = Color.Red
        rb2Left.Checked = True
        rb2Left.BackColor = Color.YellowGreen
        rb2Top.BackColor = Color.Blue

        ' NW offers only Left and Top, so the other two directions are hidden.
        rb2Down.Visible = False
        rb2Right.Visible = False
    End Sub

    ''' <summary>
    ''' Redraws after each repaint, because boxes drawn through Graphics.FromHwnd are not kept by
    ''' the window and are lost when it is covered or resized. An exception is shown in a message
    ''' box rather than escaping the Paint event.
    ''' </summary>
    Private Sub form6_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
        Catch ex As Exception
            MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.OKOnly Or MsgBoxStyle.Information, "Information")
        End Try


    End Sub

    Private Sub form6_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize


        ' Keeps GroupBox6 290 pixels left of the form's outer right edge.
        GroupBox6.Left = Me.Size.Width - 290
        ' These are the outer width and height, not the client size, so Me.Width and Me.Height in
        ' cmdOpenTemplate_Click can restore them directly.
        fxsize = Me.Width
        fysize = Me.Height

    End Sub

    ''' <summary>
    ''' The single drawing entry point: each handler that changes a field calls it, so the grid on
    ''' screen follows the fields.
    ''' </summary>
    Private Sub engine(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)
        ' Only the numberCount parameter grows here; it shadows the field, so repeated calls never
        ' add up. The layout routine gets this count and reads every other setting straight from
        ' the form fields, not from sx to b. With Zero Digit on, 49 numbers give 50 boxes.
        If zero = 2 Then
            numberCount = numberCount + 1
        End If
        ' layoutMode runs from 1 to 8 as set by the corner and direction buttons: NW+Left 1, NW+Top 2,
        ' NE+Top 3, NE+Right 4, SE+Right 5, SE+Down 6, SW+Down 7, SW+Left 8. Any other value draws
        ' nothing.
        Select Case layoutMode
            Case 1
                ' Mode 1: from the top-left, numbers run down each column of boxes, then on to the
                ' column to the right.
                engineTL_UD(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)

            Case 2
                ' Mode 2: from the top-left, numbers run left to right along each line, then on to
                ' the line below.
                engineT_LR(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)

            Case 3
                ' Mode 3: from the top-right, numbers run right to left along each line, then
                ' down.
                engineT_RL(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)

            Case 4
                ' Mode 4: from the top-right, numbers run down each column, then on to the column
                ' to the left.
                engineTR_UD(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)

            Case 5
                ' Mode 5: from the bottom-right of a group, numbers run up each column, then
                ' leftwards; groups still follow each other downwards.
                engineBR_DU(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)

            Case 6
                ' Mode 6: from the bottom-right of the lowest group, numbers run right to left
                ' along each line, with lines and groups going upwards.
                engineB_RL(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)

            Case 7
                ' Mode 7: from the bottom-left of the lowest group, numbers run left to right,
                ' with lines and groups going upwards.
                engineB_LR(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)

            Case 8
                ' Mode 8: from the bottom-left of a group, numbers run up each column, then
                ' rightwards; groups follow each other downwards.
                engineBL_DU(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
        End Select

    End Sub

    ''' <summary>
    ''' Paints box number i_number at sx1, sy1, bbx by bby pixels, straight onto the window. Using
    ''' disposes the Graphics on every path, including each Exit Sub.
    ''' </summary>
    Private Sub Fill(ByVal i_number As Integer, ByVal zeroSetting As Integer, ByVal sx1 As Integer, ByVal sy1 As Integer, ByVal bbx As Integer, ByVal bby As Integer)
        Using g As Graphics = Graphics.FromHwnd(Me.Handle)
            ' On screen the box at zeroSetting is red, the box at zero + 1 YellowGreen and the rest black.
            ' With zero = 2, box 1 matches no branch and stays blank, which shifts every number on by
            ' one box. In print mode all boxes are black except that blank one.
            If print = False Then
                ' The layout routines pass the zero field as zeroSetting, so these tests compare
                ' against zero and zero + 1. With zero = 1, box 1 is red and box 2 YellowGreen;
                ' with zero = 2, box 2 is red and box 3 YellowGreen.
                If i_number = zeroSetting Then
                    g.FillRectangle(Brushes.Red, New Rectangle(sx1, sy1, bbx, bby))
                    Exit Sub
                ElseIf i_number = zero + 1 Then
                    g.FillRectangle(Brushes.YellowGreen, New Rectangle(sx1, sy1, bbx, bby))
                    Exit Sub
                Else
                    If i_number <> 1 Then
                        g.FillRectangle(Brushes.Black, New Rectangle(sx1, sy1, bbx, bby))
                        Exit Sub
                    End If
                End If
            ElseIf print = True Then

                If i_number = zeroSetting Then
                    g.FillRectangle(Brushes.Black, New Rectangle(sx1, sy1, bbx, bby))
                    Exit Sub
                ElseIf i_number = zero + 1 Then
                    g.FillRectangle(Brushes.Black, New Rectangle(sx1, sy1, bbx, bby))
                    Exit Sub
                Else
                    If i_number <> 1 Then
                        g.FillRectangle(Brushes.Black, New Rectangle(sx1, sy1, bbx, bby))
                        Exit Sub
                    End If
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Paints a padding box past the last number in Gainsboro on screen. In print mode it draws
    ''' nothing, so padding stays the white the layout routine cleared to.
    ''' </summary>
    Private Sub Fill2(ByVal sx1 As Integer, ByVal sy1 As Integer, ByVal bbx As Integer, ByVal bby As Integer)
        If print = False Then
            Dim g As Graphics = Graphics.FromHwnd(Me.Handle)
            g.FillRectangle(Brushes.Gainsboro, New Rectangle(sx1, sy1, bbx, bby))
            g.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Mode 5 layout. counter is the number count rounded up to a whole multiple of b + 10, and L =
    ''' counter \ (b + 10) is the number of lines in a group. The start moves to the right end of
    ''' the top line and then down to the group's bottom box, from where numbers climb each column.
    ''' </summary>
    Private Sub engineBR_DU(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)

        Dim counter As Integer = 0
        Dim g As Graphics = Graphics.FromHwnd(Me.Handle)
        ' Clears the whole client area to white before drawing, so moving or shrinking the grid
        ' leaves no old boxes behind.
        g.Clear(Color.White)
        g.Dispose()

        Dim i, j, k As Integer

        ' Rounds up to a multiple of b + 10. With 49 numbers and base 10, counter goes 0, 10, ...
        ' 50 and stops once it passes 49; with 50 it stops at 50 exactly. A count of 0 gives 0,
        ' and no box is drawn.
        Do While counter <= numberCount
            If counter = numberCount Then
                Exit Do
            End If
            counter = counter + (b + 10)
        Loop
        ' Moves from the left edge to the last box of a line: base 10, gap 10 and width 11 add 9 *
        ' 10 + 9 * 11 = 189 pixels.
        sx = sx + (xspace * (b + 10 - 1) + BLackboxX * (b + 10 - 1))
        ' Moves down to the top of the group's bottom box: L boxes and L - 1 gaps make the group's
        ' height, less one box. With L = 5, height 7 and gap 5 from yloc 10 this gives 10 + 35 +
        ' 20 - 7 = 58.
        sy = sy + ((counter \ (b + 10)) * blackboxY) + ((counter \ (b + 10)) - 1) * yspace - blackboxY
        Dim tempsx As Integer = sx
        Dim tempsy As Integer = sy

        For j = 1 To column
            If j <> 1 Then
                ' Each later column starts at the same height as the first.
                sy = tempsy
                ' A group width plus spc: (base - 1) * (gap + width) + width + spc. With base 10,
                ' gap 10, width 11 and spc 20 that is 9 * 21 + 11 + 20 = 220 pixels, added to
                ' tempsx for each further column.
                sx = ((x_space + BLackboxX) * ((9 + b) * 1) + spc + BLackboxX)
                tempsx = tempsx + sx
            End If
            For k = 1 To rows
                ' sx returns to the column's starting edge for each group.
                sx = tempsx
                ' Draws counter boxes, so the last line is padded: boxes past numberCount go to
                ' Fill2.
                For i = 1 To CType(counter, Integer)
                    If i <= numberCount Then
                        Fill(i, zero, sx, sy, BLackboxX, blackboxY)


                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)
                    End If
                    ' Steps up one box and one gap, so numbers climb.
                    sy = sy - y_space - blackboxY
                    ' A column holds counter \ (b + 10) boxes; after each full column the next one
                    ' starts one step to the left, back at the bottom. Multiples 1 to 20 are
                    ' listed, so this covers up to 20 columns, the largest base.
                    If i = counter \ (b + 10) Or i = (counter \ (b + 10)) * 2 Or i = (counter \ (b + 10)) * 3 Or i = (counter \ (b + 10)) * 4 _
                    Or i = (counter \ (b + 10)) * 5 Or i = (counter \ (b + 10)) * 6 Or i = (counter \ (b + 10)) * 7 Or i = (counter \ (b + 10)) * 8 _
                    Or i = (counter \ (b + 10)) * 9 Or i = (counter \ (b + 10)) * 10 Or i = (counter \ (b + 10)) * 11 Or i = (counter \ (b + 10)) * 12 _
                    Or i = (counter \ (b + 10)) * 13 Or i = (counter \ (b + 10)) * 14 Or i = (counter \ (b + 10)) * 15 Or i = (counter \ (b + 10)) * 16 _
                    Or i = (counter \ (b + 10)) * 17 Or i = (counter \ (b + 10)) * 18 Or i = (counter \ (b + 10)) * 19 Or i = (counter \ (b + 10)) * 20 Then
                        sx = sx - x_space - BLackboxX
                        ' Back down to the bottom box: L boxes and L gaps undo the L upward steps
                        ' just taken.
                        sy = sy + ((counter \ (b + 10)) * blackboxY) + ((counter \ (b + 10)) * yspace)

                    End If
                Next
                ' From the bottom box of this group, adds SPG and a group height to reach the
                ' bottom box of the next group down: 58 + 20 + 35 + 20 = 133 with the numbers
                ' above.
                sy = sy + SPG + ((counter \ (b + 10)) * blackboxY) + (((counter \ (b + 10)) - 1) * yspace)
            Next

        Next
    End Sub

    ''' <summary>
    ''' Mode 8 layout: the same climb up each column as engineBR_DU, but from the left end, so sx is
    ''' not moved before the loop.
    ''' </summary>
    Private Sub engineBL_DU(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)

        Dim counter As Integer = 0
        Dim g As Graphics = Graphics.FromHwnd(Me.Handle)
        g.Clear(Color.White)
        g.Dispose()

        Dim i, j, k As Integer

        Do While counter <= numberCount
            If counter = numberCount Then
                Exit Do
            End If
            counter = counter + (b + 10)
        Loop

        ' Same bottom-box start as in engineBR_DU.
        sy = sy + ((counter \ (b + 10)) * blackboxY) + ((counter \ (b + 10)) - 1) * yspace - blackboxY
        Dim tempsx As Integer = sx
        Dim tempsy As Integer = sy

        For j = 1 To column
            If j <> 1 Then
                sy = tempsy
                sx = ((x_space + BLackboxX) * ((9 + b) * 1) + spc + BLackboxX)
                tempsx = tempsx + sx
            End If
            For k = 1 To rows
                sx = tempsx
                For i = 1 To CType(counter, Integer)
                    If i <= numberCount Then
                        Fill(i, zero, sx, sy, BLackboxX, blackboxY)


                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)

                    End If
                    sy = sy - y_space - blackboxY
                    ' As in engineBR_DU, but each new column starts one step to the right; also
                    ' up to 20 columns.
                    If i = counter \ (b + 10) Or i = (counter \ (b + 10)) * 2 Or i = (counter \ (b + 10)) * 3 Or i = (counter \ (b + 10)) * 4 _
                    Or i = (counter \ (b + 10)) * 5 Or i = (counter \ (b + 10)) * 6 Or i = (counter \ (b + 10)) * 7 Or i = (counter \ (b + 10)) * 8 _
                    Or i = (counter \ (b + 10)) * 9 Or i = (counter \ (b + 10)) * 10 Or i = (counter \ (b + 10)) * 11 Or i = (counter \ (b + 10)) * 12 _
                    Or i = (counter \ (b + 10)) * 13 Or i = (counter \ (b + 10)) * 14 Or i = (counter \ (b + 10)) * 15 Or i = (counter \ (b + 10)) * 16 _
                    Or i = (counter \ (b + 10)) * 17 Or i = (counter \ (b + 10)) * 18 Or i = (counter \ (b + 10)) * 19 Or i = (counter \ (b + 10)) * 20 Then
                        sx = sx + x_space + BLackboxX
                        sy = sy + ((counter \ (b + 10)) * blackboxY) + ((counter \ (b + 10)) * yspace)

                    End If
                Next
                ' Moves to the bottom box of the next group down, as in engineBR_DU.
                sy = sy + SPG + ((counter \ (b + 10)) * blackboxY) + (((counter \ (b + 10)) - 1) * yspace)
            Next

        Next
    End Sub

    ''' <summary>
    ''' Mode 4 layout: starts at the right end of the top line, numbers down each column and moves
    ''' one column left after every L boxes, where L is counter \ (b + 10).
    ''' </summary>
    Private Sub engineTR_UD(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)


        Dim counter As Integer = 0
        Dim g As Graphics = Graphics.FromHwnd(Me.Handle)
        g.Clear(Color.White)
        g.Dispose()



        Dim i, j, k As Integer
        ' Right end of the first line, as in engineBR_DU; the start height stays at yloc.
        sx = sx + (xspace * (b + 10 - 1) + BLackboxX * (b + 10 - 1))
        Dim tempsx As Integer = sx
        Dim tempsy As Integer = sy
        Do While counter <= numberCount
            If counter = numberCount Then
                Exit Do
            End If
            counter = counter + (b + 10)
        Loop
        For j = 1 To column
            If j <> 1 Then
                sy = tempsy
                ' Same column step as in engineBR_DU.
                sx = ((x_space + BLackboxX) * ((9 + b) * 1) + spc + BLackboxX)
                tempsx = tempsx + sx
            End If
            For k = 1 To rows
                sx = tempsx

                For i = 1 To CType(counter, Integer)
                    If i <= numberCount Then
                        Fill(i, zero, sx, sy, BLackboxX, blackboxY)


                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)
                    End If
                    ' Steps down one box and one gap.
                    sy = sy + y_space + blackboxY
                    ' Each new column starts one step to the left, back at the group's top; up
                    ' to 20 columns are covered.
                    If i = counter \ (b + 10) Or i = (counter \ (b + 10)) * 2 Or i = (counter \ (b + 10)) * 3 Or i = (counter \ (b + 10)) * 4 _
                    Or i = (counter \ (b + 10)) * 5 Or i = (counter \ (b + 10)) * 6 Or i = (counter \ (b + 10)) * 7 Or i = (counter \ (b + 10)) * 8 _
                    Or i = (counter \ (b + 10)) * 9 Or i = (counter \ (b + 10)) * 10 Or i = (counter \ (b + 10)) * 11 Or i = (counter \ (b + 10)) * 12 _
                    Or i = (counter \ (b + 10)) * 13 Or i = (counter \ (b + 10)) * 14 Or i = (counter \ (b + 10)) * 15 Or i = (counter \ (b + 10)) * 16 _
                    Or i = (counter \ (b + 10)) * 17 Or i = (counter \ (b + 10)) * 18 Or i = (counter \ (b + 10)) * 19 Or i = (counter \ (b + 10)) * 20 Then
                        sx = sx - x_space - BLackboxX
                        ' Back to the group's top: L boxes and L gaps undo the L downward steps.
                        ' With L = 5, height 7 and gap 5 that is 60 pixels.
                        sy = sy - ((counter \ (b + 10)) * blackboxY) - ((counter \ (b + 10)) * yspace)

                    End If

                Next
                ' After the last column the break above has put sy back at the group's top, so
                ' adding SPG and the group height L * height + (L - 1) * gap reaches the next
                ' group's top: 35 + 20 + 20 = 75 pixels lower with SPG 20.
                sy = sy + SPG + ((counter \ (b + 10)) * blackboxY) + (((counter \ (b + 10)) - 1) * yspace)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Mode 1 layout: from the top-left, numbers go down each column and move one column right
    ''' after every L boxes, where L is counter \ (b + 10).
    ''' </summary>
    Private Sub engineTL_UD(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)

        Dim counter As Integer = 0
        Dim g As Graphics = Graphics.FromHwnd(Me.Handle)
        g.Clear(Color.White)
        g.Dispose()

        Dim i, j, k As Integer
        Dim tempsx As Integer = sx
        Dim tempsy As Integer = sy
        Do While counter <= numberCount
            If counter = numberCount Then
                Exit Do
            End If
            counter = counter + (b + 10)
        Loop
        For j = 1 To column
            If j <> 1 Then
                sy = tempsy
                sx = ((x_space + BLackboxX) * ((9 + b) * 1) + spc + BLackboxX)
                tempsx = tempsx + sx
            End If
            For k = 1 To rows
                sx = tempsx

                For i = 1 To CType(counter, Integer)
                    If i <= numberCount Then
                        Fill(i, zero, sx, sy, BLackboxX, blackboxY)


                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)
                    End If
                    sy = sy + y_space + blackboxY
                    ' Breaks after every L boxes, as in engineBR_DU, here moving right and back to
                    ' the group's top.
                    If i = counter \ (b + 10) Or i = (counter \ (b + 10)) * 2 Or i = (counter \ (b + 10)) * 3 Or i = (counter \ (b + 10)) * 4 _
                    Or i = (counter \ (b + 10)) * 5 Or i = (counter \ (b + 10)) * 6 Or i = (counter \ (b + 10)) * 7 Or i = (counter \ (b + 10)) * 8 _
                    Or i = (counter \ (b + 10)) * 9 Or i = (counter \ (b + 10)) * 10 Or i = (counter \ (b + 10)) * 11 Or i = (counter \ (b + 10)) * 12 _
                    Or i = (counter \ (b + 10)) * 13 Or i = (counter \ (b + 10)) * 14 Or i = (counter \ (b + 10)) * 15 Or i = (counter \ (b + 10)) * 16 _
                    Or i = (counter \ (b + 10)) * 17 Or i = (counter \ (b + 10)) * 18 Or i = (counter \ (b + 10)) * 19 Or i = (counter \ (b + 10)) * 20 Then
                        sx = sx + x_space + BLackboxX
                        sy = sy - ((counter \ (b + 10)) * blackboxY) - ((counter \ (b + 10)) * yspace)

                    End If

                Next
                ' Next group's top, as in engineTR_UD.
                sy = sy + SPG + ((counter \ (b + 10)) * blackboxY) + (((counter \ (b + 10)) - 1) * yspace)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Mode 3 layout: from the right end of the top line, numbers run leftwards, and each line of b
    ''' + 10 boxes starts again at the right end, one line lower.
    ''' </summary>
    Private Sub engineT_RL(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)
        Dim counter As Integer = 0
        Dim g As Graphics = Graphics.FromHwnd(Me.Handle)
        g.Clear(Color.White)
        g.Dispose()

        Dim i, j, k As Integer
        ' Right end of the line: b + 10 - 1 gaps and widths from the left edge.
        sx = sx + (xspace * (b + 10 - 1) + BLackboxX * (b + 10 - 1))
        Dim tempsx As Integer = sx
        Dim tempsy As Integer = sy
        Do While counter <= numberCount
            If counter = numberCount Then
                Exit Do
            End If
            counter = counter + (b + 10)
        Loop
        For j = 1 To column
            If j <> 1 Then
                sy = tempsy
                sx = ((x_space + BLackboxX) * ((9 + b) * 1) + spc + BLackboxX)
                tempsx = tempsx + sx
            End If
            For k = 1 To rows
                sx = tempsx
                For i = 1 To CType(counter, Integer)
                    If i <= numberCount Then
                        Fill(i, zero, sx, sy, BLackboxX, blackboxY)


                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)

                    End If
                    ' Steps left one box and one gap.
                    sx = sx - x_space - BLackboxX
                    ' Each term is k * (b + 10), so a new line starts after every b + 10 boxes,
                    ' for up to 27 lines (base 3 with 79 numbers). All eight modes fill the same block, b + 10 boxes
                    ' across by counter \ (b + 10) down; only the numbering order differs.
                    If i = 10 + ((b + 10) - 10) * 1 Or i = 20 + ((b + 10) - 10) * 2 Or i = 30 + ((b + 10) - 10) * 3 Or i = 40 + ((b + 10) - 10) * 4 _
                    Or i = 50 + ((b + 10) - 10) * 5 Or i = 60 + ((b + 10) - 10) * 6 Or i = 70 + ((b + 10) - 10) * 7 Or i = 80 + ((b + 10) - 10) * 8 _
                    Or i = 90 + ((b + 10) - 10) * 9 Or i = 100 + ((b + 10) - 10) * 10 Or i = 110 + ((b + 10) - 10) * 11 Or i = 120 + ((b + 10) - 10) * 12 _
                    Or i = 130 + ((b + 10) - 10) * 13 Or i = 140 + ((b + 10) - 10) * 14 Or i = 150 + ((b + 10) - 10) * 15 Or i = 160 + ((b + 10) - 10) * 16 _
                    Or i = 170 + ((b + 10) - 10) * 17 Or i = 180 + ((b + 10) - 10) * 18 Or i = 190 + ((b + 10) - 10) * 19 Or i = 200 + ((b + 10) - 10) * 20 _
                    Or i = 210 + ((b + 10) - 10) * 21 Or i = 220 + ((b + 10) - 10) * 22 Or i = 230 + ((b + 10) - 10) * 23 Or i = 240 + ((b + 10) - 10) * 24 _
                    Or i = 250 + ((b + 10) - 10) * 25 Or i = 260 + ((b + 10) - 10) * 26 Or i = 270 + ((b + 10) - 10) * 27 Then
                        ' Down one line and back to the right end. After the group's last box this
                        ' already moves below the group, which the step after the loop relies on.
                        sy = sy + y_space + blackboxY
                        sx = tempsx

                    End If

                Next
                ' The last break added a gap and a height; trading that gap for SPG puts the next
                ' group's top SPG below this group's bottom. With height 7 and SPG 20, that is 27
                ' pixels below the top of the last line.
                sy = sy + SPG - y_space
            Next
        Next
    End Sub

    ''' <summary>
    ''' Mode 6 layout: starts at the right end of the bottom line of a column's lowest group and
    ''' runs leftwards. It moves up one line after every b + 10 boxes, and up to the group above
    ''' after each group.
    ''' </summary>
    Private Sub engineB_RL(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)

        Dim counter As Integer = 0
        Dim g As Graphics = Graphics.FromHwnd(Me.Handle)
        g.Clear(Color.White)
        g.Dispose()

        Dim i, j, k As Integer
        Do While counter <= numberCount
            If counter = numberCount Then
                Exit Do
            End If
            counter = counter + (b + 10)
        Loop
        ' Right end of a line, as in engineT_RL.
        sx = sx + (xspace * (b + 10 - 1) + BLackboxX * (b + 10 - 1))
        ' Top of the bottom line of the last group: rows groups of L lines with L - 1 gaps each,
        ' plus SPG between groups, less one box. From yloc 10 with L = 5, rows 5, height 7, gap 5
        ' and SPG 20 this is 10 + 100 + 175 + 80 - 7 = 358.
        sy = sy + (yspace * ((counter \ (b + 10)) - 1) * (rows) + (blackboxY * (counter \ (b + 10)) * (rows)) + ((SPG * (rows - 1))) - blackboxY)
        Dim tempsx As Integer = sx
        Dim tempsy As Integer = sy
        For j = 1 To column
            If j <> 1 Then
                sy = tempsy
                ' Same column step as in engineBR_DU; every column starts at the same bottom
                ' height.
                sx = ((x_space + BLackboxX) * ((9 + b) * 1) + spc + BLackboxX)
                tempsx = tempsx + sx
            End If
            For k = 1 To rows
                sx = tempsx

                For i = 1 To CType(counter, Integer)
                    If i <= numberCount Then
                        Fill(i, zero, sx, sy, BLackboxX, blackboxY)


                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)
                    End If
                    sx = sx - x_space - BLackboxX
                    If i = 10 + ((b + 10) - 10) * 1 Or i = 20 + ((b + 10) - 10) * 2 Or i = 30 + ((b + 10) - 10) * 3 Or i = 40 + ((b + 10) - 10) * 4 _
                    Or i = 50 + ((b + 10) - 10) * 5 Or i = 60 + ((b + 10) - 10) * 6 Or i = 70 + ((b + 10) - 10) * 7 Or i = 80 + ((b + 10) - 10) * 8 _
                    Or i = 90 + ((b + 10) - 10) * 9 Or i = 100 + ((b + 10) - 10) * 10 Or i = 110 + ((b + 10) - 10) * 11 Or i = 120 + ((b + 10) - 10) * 12 _
                    Or i = 130 + ((b + 10) - 10) * 13 Or i = 140 + ((b + 10) - 10) * 14 Or i = 150 + ((b + 10) - 10) * 15 Or i = 160 + ((b + 10) - 10) * 16 _
                    Or i = 170 + ((b + 10) - 10) * 17 Or i = 180 + ((b + 10) - 10) * 18 Or i = 190 + ((b + 10) - 10) * 19 Or i = 200 + ((b + 10) - 10) * 20 _
                    Or i = 210 + ((b + 10) - 10) * 21 Or i = 220 + ((b + 10) - 10) * 22 Or i = 230 + ((b + 10) - 10) * 23 Or i = 240 + ((b + 10) - 10) * 24 _
                    Or i = 250 + ((b + 10) - 10) * 25 Or i = 260 + ((b + 10) - 10) * 26 Or i = 270 + ((b + 10) - 10) * 27 Then
                        ' Up one line and back to the right end.
                        sy = sy - y_space - blackboxY
                        sx = tempsx

                    End If

                Next
                ' After the last line the break has left sy one line above the group's top. Taking
                ' off SPG and adding back one gap lands on the bottom line of the group above, SPG
                ' away.
                sy = sy - (SPG) + (y_space)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Mode 2 layout: from the top-left, numbers run left to right, and each line of b + 10 boxes
    ''' begins again at the group's left edge.
    ''' </summary>
    Private Sub engineT_LR(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)

        Dim counter As Integer = 0
        Dim g As Graphics = Graphics.FromHwnd(Me.Handle)
        g.Clear(Color.White)
        g.Dispose()

        Dim i, j, k As Integer
        Dim tempsx As Integer = sx
        Dim tempsy As Integer = sy
        Do While counter <= numberCount
            If counter = numberCount Then
                Exit Do
            End If
            counter = counter + (b + 10)
        Loop
        For j = 1 To column
            If j <> 1 Then
                sy = tempsy
                ' Adds a group width plus spc, as in engineBR_DU. tempsx grows by this for each
                ' column, so column j starts j - 1 steps to the right.
                sx = ((x_space + BLackboxX) * ((9 + b) * 1) + spc + BLackboxX)
                tempsx = tempsx + sx
            End If
            For k = 1 To rows
                sx = tempsx
                For i = 1 To CType(counter, Integer)
                    If i <= numberCount Then
                        Fill(i, zero, sx, sy, BLackboxX, blackboxY)


                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)

                    End If
                    ' Steps right one box and one gap.
                    sx = sx + x_space + BLackboxX
                    If i = 10 + ((b + 10) - 10) * 1 Or i = 20 + ((b + 10) - 10) * 2 Or i = 30 + ((b + 10) - 10) * 3 Or i = 40 + ((b + 10) - 10) * 4 _
                    Or i = 50 + ((b + 10) - 10) * 5 Or i = 60 + ((b + 10) - 10) * 6 Or i = 70 + ((b + 10) - 10) * 7 Or i = 80 + ((b + 10) - 10) * 8 _
                    Or i = 90 + ((b + 10) - 10) * 9 Or i = 100 + ((b + 10) - 10) * 10 Or i = 110 + ((b + 10) - 10) * 11 Or i = 120 + ((b + 10) - 10) * 12 _
                    Or i = 130 + ((b + 10) - 10) * 13 Or i = 140 + ((b + 10) - 10) * 14 Or i = 150 + ((b + 10) - 10) * 15 Or i = 160 + ((b + 10) - 10) * 16 _
                    Or i = 170 + ((b + 10) - 10) * 17 Or i = 180 + ((b + 10) - 10) * 18 Or i = 190 + ((b + 10) - 10) * 19 Or i = 200 + ((b + 10) - 10) * 20 _
                    Or i = 210 + ((b + 10) - 10) * 21 Or i = 220 + ((b + 10) - 10) * 22 Or i = 230 + ((b + 10) - 10) * 23 Or i = 240 + ((b + 10) - 10) * 24 _
                    Or i = 250 + ((b + 10) - 10) * 25 Or i = 260 + ((b + 10) - 10) * 26 Or i = 270 + ((b + 10) - 10) * 27 Then
                        sy = sy + y_space + blackboxY
                        sx = tempsx

                    End If

                Next
                ' Next group's top, SPG below this group's bottom, as in engineT_RL.
                sy = sy + SPG - y_space
            Next
        Next
    End Sub

    ''' <summary>
    ''' Mode 7 layout: as engineB_RL, but each line runs left to right from the left edge, so sx
    ''' keeps its start.
    ''' </summary>
    Private Sub engineB_LR(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)

        Dim counter As Integer = 0
        Dim g As Graphics = Graphics.FromHwnd(Me.Handle)
        g.Clear(Color.White)
        g.Dispose()

        Dim i, j, k As Integer
        Do While counter <= numberCount
            If counter = numberCount Then
                Exit Do
            End If
            counter = counter + (b + 10)
        Loop
        ' Same bottom-line start as engineB_RL.
        sy = sy + (yspace * ((counter \ (b + 10)) - 1) * (rows) + (blackboxY * (counter \ (b + 10)) * (rows)) + ((SPG * (rows - 1))) - blackboxY)
        Dim tempsx As Integer = sx
        Dim tempsy As Integer = sy
        For j = 1 To column
            If j <> 1 Then
                sy = tempsy
                sx = ((x_space + BLackboxX) * ((9 + b) * 1) + spc + BLackboxX)
                tempsx = tempsx + sx
            End If
            For k = 1 To rows
                sx = tempsx

                For i = 1 To CType(counter, Integer)
                    If i <= numberCount Then
                        Fill(i, zero, sx, sy, BLackboxX, blackboxY)


                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)
                    End If
                    sx = sx + x_space + BLackboxX
                    If i = 10 + ((b + 10) - 10) * 1 Or i = 20 + ((b + 10) - 10) * 2 Or i = 30 + ((b + 10) - 10) * 3 Or i = 40 + ((b + 10) - 10) * 4 _
                    Or i = 50 + ((b + 10) - 10) * 5 Or i = 60 + ((b + 10) - 10) * 6 Or i = 70 + ((b + 10) - 10) * 7 Or i = 80 + ((b + 10) - 10) * 8 _
                    Or i = 90 + ((b + 10) - 10) * 9 Or i = 100 + ((b + 10) - 10) * 10 Or i = 110 + ((b + 10) - 10) * 11 Or i = 120 + ((b + 10) - 10) * 12 _
                    Or i = 130 + ((b + 10) - 10) * 13 Or i = 140 + ((b + 10) - 10) * 14 Or i = 150 + ((b + 10) - 10) * 15 Or i = 160 + ((b + 10) - 10) * 16 _
                    Or i = 170 + ((b + 10) - 10) * 17 Or i = 180 + ((b + 10) - 10) * 18 Or i = 190 + ((b + 10) - 10) * 19 Or i = 200 + ((b + 10) - 10) * 20 _
                    Or i = 210 + ((b + 10) - 10) * 21 Or i = 220 + ((b + 10) - 10) * 22 Or i = 230 + ((b + 10) - 10) * 23 Or i = 240 + ((b + 10) - 10) * 24 _
                    Or i = 250 + ((b + 10) - 10) * 25 Or i = 260 + ((b + 10) - 10) * 26 Or i = 270 + ((b + 10) - 10) * 27 Then
                        ' Up one line and back to the left edge.
                        sy = sy - y_space - blackboxY
                        sx = tempsx
                    End If

                Next

                ' Onto the bottom line of the group above, as in engineB_RL.
                sy = sy - (SPG) + (y_space)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Moves the grid left by the step chosen in cboincrement, stopping at 0; with step 10 from x 5
    ''' the result is held at 0. Then the label and the grid are refreshed.
    ''' </summary>
    Private Sub cmdLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLeft.Click
        xloc = xloc - CInt(cboincrement.Text)
        If xloc < 0 Then
            xloc = 0
        End If
        lblstatus.Text = "x: " & xloc & "                             y: " & yloc
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
    End Sub

    ''' <summary>
    ''' Moves the grid right by the step, held at 500 at most.
    ''' </summary>
    Private Sub cmdRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRight.Click
        xloc = xloc + CInt(cboincrement.Text)
        If xloc > 500 Then
            xloc = 500
        End If
        lblstatus.Text = "x: " & xloc & "                             y: " & yloc
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
    End Sub

    ''' <summary>
    ''' Moves the grid up by the step, stopping at 0.
    ''' </summary>
    Private Sub cmdUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUp.Click
        yloc = yloc - CInt(cboincrement.Text)
        If yloc < 0 Then
            yloc = 0
        End If
        lblstatus.Text = "x: " & xloc & "                             y: " & yloc
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
    End Sub

    ''' <summary>
    ''' Moves the grid down by the step, held at 500 at most.
    ''' </summary>
    Private Sub cmdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDown.Click
        yloc = yloc + CInt(cboincrement.Text)
        If yloc > 500 Then
            yloc = 500
        End If
        lblstatus.Text = "x: " & xloc & "                             y: " & yloc
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)

    End Sub

    Private Sub lblstatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblstatus.Click

    End Sub

    Private Const WM_KEYDOWN As Int32 = &H100
    Private Const WM_SYSKEYDOWN As Int32 = &H104
    ''' <summary>
    ''' The arrow keys move the grid and are marked handled, so they never reach a combo box and
    ''' change its selection; every other key goes on to normal handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Select Case keyData

            Case Keys.Up
                ' The click handlers are called directly with Nothing, which they do not read.
                cmdUp_Click(Nothing, Nothing)
                ' Keyboard focus then sits on a button rather than on the control that had it.
                cmdUp.Focus()
            Case Keys.Down
                cmdDown_Click(Nothing, Nothing)
                cmdUp.Focus()
            Case Keys.Left
                cmdLeft_Click(Nothing, Nothing)
                cmdRight.Focus()

            Case Keys.Right
                cmdRight_Click(Nothing, Nothing)
                cmdRight.Focus()
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
        Return True
    End Function
    ''' <summary>
    ''' Option Strict Off lets the Text string convert to Integer here; text that is not a number
    ''' throws InvalidCastException.
    ''' </summary>
    Private Sub cboXsize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboXsize.SelectedIndexChanged
        xSize = cboXsize.Text
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
    End Sub

    ''' <summary>
    ''' Box height, converted the same way.
    ''' </summary>
    Private Sub cboYsize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboYsize.SelectedIndexChanged
        ySize = cboYsize.Text
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
    End Sub

    ''' <summary>
    ''' Groups per column.
    ''' </summary>
    Private Sub cborows_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cborows.SelectedIndexChanged
        rows = cborows.Text
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
    End Sub

    ''' <summary>
    ''' Rebuilds the base list for the new number count and stores the count. When the count is
    ''' below the chosen base, the base is lowered to the count: with 12 numbers and base 15, base
    ''' becomes 12 (held as 2) and the list offers 1 to 12.
    ''' </summary>
    Private Sub cboNumbers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNumbers.SelectedIndexChanged

        cboBase.Items.Clear()
        If CInt(cboNumbers.Text) < CInt(cboBase.Text) Then
            base = cboNumbers.Text
            cboBase.Text = (base).ToString
            For i As Integer = 1 To (base)
                cboBase.Items.Add(i.ToString)
            Next
            ' Stored less 10, as cboBase_SelectedIndexChanged stores it.
            base = base - 10
        Else
            ' Otherwise the list offers 3 to 20, cut off at the count, and the chosen base stays.
            For i As Integer = 3 To 20
                If i <= CInt(cboNumbers.Text) Then
                    cboBase.Items.Add(i.ToString)
                End If
            Next

        End If
        ' Stored without the zero box; engine adds that box on each draw.
        numberCount = cboNumbers.Text
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
    End Sub

    ''' <summary>
    ''' Gap between groups.
    ''' </summary>
    Private Sub cboSPG_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSPG.SelectedIndexChanged
        spacebetweenGroups = cboSPG.Text
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
    End Sub

    ''' <summary>
    ''' Maps the check box to zero: checked gives 2, unchecked gives 1.
    ''' </summary>
    Private Sub checkzero()
        If chkZeroDigit.Checked = True Then
            zero = 2
        Else
            zero = 1
        End If
    End Sub
    ''' <summary>
    ''' Changing Zero Digit redraws with one more or one fewer box per group, and the red box moves.
    ''' </summary>
    Private Sub chkZeroDigit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZeroDigit.CheckedChanged
        checkzero()
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)

    End Sub

    ''' <summary>
    ''' Horizontal gap between boxes.
    ''' </summary>
    Private Sub cboXspace_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboXspace.SelectedIndexChanged
        xspace = cboXspace.Text
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
    End Sub

    ''' <summary>
    ''' Vertical gap between boxes.
    ''' </summary>
    Private Sub cboYspace_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboYspace.SelectedIndexChanged
        yspace = cboYspace.Text
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
    End Sub

    ''' <summary>
    ''' Number of columns of groups.
    ''' </summary>
    Private Sub cboColumns_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboColumns.SelectedIndexChanged
        col = cboColumns.Text
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
    End Sub

    ''' <summary>
    ''' Gap between columns.
    ''' </summary>
    Private Sub cboSPC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSPC.SelectedIndexChanged
        spacebetweenColumns = cboSPC.Text
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
    End Sub

    ''' <summary>
    ''' Stores the chosen boxes per line less 10: choosing 7 stores -3, and the layout routines add
    ''' the 10 back.
    ''' </summary>
    Private Sub cboBase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBase.SelectedIndexChanged
        base = CInt(cboBase.Text) - 10
        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
    End Sub

    ''' <summary>
    ''' Writes the current settings to a .tzl file the user picks, starting in the Tpl folder under
    ''' the program's directory.
    ''' </summary>
    Private Sub cmdSaveTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveTemplate.Click

        Try
            'Configure save file dialog box
            SaveFileDialog1.Title = "Save Template File"

            SaveFileDialog1.InitialDirectory = AppDomain.CurrentDomain.BaseDirectory() & "Tpl"

            SaveFileDialog1.Filter = "Number Files(*.tzl)|*.tzl"

            'Show save file dialog box; Cancel saves nothing
            If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

            'Save template to file
            If SaveFileDialog1.FileName <> "" Then

                Dim objWriter As System.IO.TextWriter
                Dim i As Integer
                ' Index 0 is left unused, so indexes 1 to 16 match the file's lines after the
                ' header, the same indexes cmdOpenTemplate_Click reads; the order must stay the
                ' same in both handlers.
                Dim settings(16) As Integer
                settings(1) = xloc
                settings(2) = yloc
                settings(3) = xSize
                settings(4) = ySize
                settings(5) = rows
                ' The field value, without the zero box that engine adds.
                settings(6) = numberCount
                settings(7) = zero
                settings(8) = spacebetweenGroups
                settings(9) = xspace
                settings(10) = yspace
                settings(11) = fxsize
                settings(12) = fysize
                settings(13) = col
                ' Saved less 10, as held; opening adds the 10 back for cboBase.
                settings(14) = base
                settings(15) = layoutMode
                settings(16) = spacebetweenColumns

                ' CreateText replaces any existing file of that name.
                objWriter = System.IO.File.CreateText(SaveFileDialog1.FileName)


                ' Header line; reading treats it as entry 0 and does not check it.
                objWriter.WriteLine("Template|*.tzl TD v1.0")
                For i = 1 To 16
                    objWriter.WriteLine(settings(i).ToString)
                Next

                objWriter.Close()
                ' Redraws the grid, which the dialog may have covered.
                engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
            End If


        Catch ex As Exception
            ' Let the user know what went wrong.
            MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.OKOnly Or MsgBoxStyle.Information, "Information")
        End Try
    End Sub

    Private Sub cmdOpenTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenTemplate.Click

        Try

            Dim myReader As System.IO.StreamReader
            Dim settings() As String
            Dim i As Integer


            OpenFileDialog1.Title = "Open Template File"

            OpenFileDialog1.InitialDirectory = AppDomain.CurrentDomain.BaseDirectory() & "Tpl"

            OpenFileDialog1.Filter = "Number Files(*.tzl)|*.tzl"

            If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub


            'Open template from file
            If OpenFileDialog1.FileName <> "" Then
                myReader = System.IO.File.OpenText(OpenFileDialog1.FileName)

                i = 0
                ' ReDim Preserve grows the array by one slot for each line; Peek returns -1 at the
                ' end of the file.
                Do While myReader.Peek <> -1
                    ReDim Preserve settings(i)
                    settings(i) = myReader.ReadLine()
                    i = i + 1
                Loop
                myReader.Close()
                ' Implicit conversions under Option Strict Off. A file with fewer than 17 lines
                ' throws at the first missing index, and the Catch reports it; fields already
                ' assigned keep their new values.
                xloc = settings(1)
                yloc = settings(2)
                xSize = settings(3)
                ySize = settings(4)
                rows = settings(5)
                numberCount = settings(6)
                zero = settings(7)
                spacebetweenGroups = settings(8)
                xspace = settings(9)
                yspace = settings(10)
                fxsize = settings(11)
                fysize = settings(12)
                col = settings(13)
                base = settings(14)
                layoutMode = settings(15)
                spacebetweenColumns = settings(16)

                ' Setting the size raises Resize, which moves GroupBox6 and puts the actual size
                ' back into fxsize and fysize.
                Me.Width = settings(11)
                Me.Height = settings(12)
                cborows.Text = settings(5)
                cboNumbers.Text = settings(6)
                cboXsize.Text = settings(3)
                cboYsize.Text = settings(4)
                cboXspace.Text = settings(9)
                cboYspace.Text = settings(10)
                cboSPG.Text = settings(8)
                cboColumns.Text = settings(13)
                ' Adds back the 10 taken off when the base was stored.
                cboBase.Text = (CInt(settings(14)) + 10).ToString
                cboSPC.Text = settings(16)

                ' Setting Checked raises chkZeroDigit_CheckedChanged when the value changes, and
                ' checkzero then gives zero the same 1 or 2.
                If CInt(settings(7)) = 2 Then
                    chkZeroDigit.Checked = True
                Else
                    chkZeroDigit.Checked = False
                End If

                ' Setting Checked raises the CheckedChanged handlers, which recompute layoutMode from
                ' the buttons; each pair here yields the saved mode again.
                Select Case layoutMode
                    Case 1
                        rbNW.Checked = True
                        rb2Left.Checked = True
                    Case 2
                        rbNW.Checked = True
                        rb2Top.Checked = True
                    Case 3
                        rbNE.Checked = True
                        rb2Top.Checked = True
                    Case 4
                        rbNE.Checked = True
                        rb2Right.Checked = True
                    Case 5
                        rbSE.Checked = True
                        rb2Right.Checked = True
                    Case 6
                        rbSE.Checked = True
                        rb2Down.Checked = True
                    Case 7
                        rbSW.Checked = True
                        rb2Down.Checked = True
                    Case 8
                        rbSW.Checked = True
                        rb2Left.Checked = True
                End Select

                ' Final redraw with all loaded fields in place.
                engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
                lblstatus.Text = "x: " & xloc & "                             y: " & yloc
            End If
        Catch ex As Exception
            ' Let the user know what went wrong.
            MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.OKOnly Or MsgBoxStyle.Information, "Information")
        End Try

    End Sub

    ''' <summary>
    ''' Corner NW shows only Left and Top. It keeps Top if Top was checked and otherwise forces
    ''' Left, giving layoutMode 2 or 1, then draws. Losing the check only greys the button.
    ''' </summary>
    Private Sub rbNW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNW.CheckedChanged
        If rbNW.Checked = True Then
            rbNW.BackColor = Color.Red
            rb2Left.Visible = True
            rb2Top.Visible = True
            rb2Right.Visible = False
            rb2Down.Visible = False
            If rb2Top.Checked = True Then
                rb2Left.BackColor = Color.Blue
                ' Setting Checked here can raise that direction button's own handler, which
                ' recolours the four buttons and works out the same mode from rbNW.
                rb2Left.Checked = False
                rb2Top.BackColor = Color.YellowGreen
                rb2Top.Checked = True
                layoutMode = 2
            Else
                rb2Left.BackColor = Color.YellowGreen
                rb2Left.Checked = True
                rb2Top.BackColor = Color.Blue
                rb2Top.Checked = False
                layoutMode = 1
            End If
            engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
        Else
            rbNW.BackColor = Color.Gainsboro
        End If
    End Sub

    ''' <summary>
    ''' Corner NE shows Top and Right; it keeps Right (mode 4), otherwise Top (mode 3).
    ''' </summary>
    Private Sub rbNE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNE.CheckedChanged
        If rbNE.Checked = True Then
            rbNE.BackColor = Color.Red
            rb2Left.Visible = False
            rb2Top.Visible = True
            rb2Right.Visible = True
            rb2Down.Visible = False
            If rb2Right.Checked = True Then
                rb2Top.BackColor = Color.Blue
                rb2Top.Checked = False
                rb2Right.BackColor = Color.YellowGreen
                rb2Right.Checked = True
                layoutMode = 4
            Else
                rb2Top.BackColor = Color.YellowGreen
                rb2Top.Checked = True
                rb2Right.BackColor = Color.Blue
                rb2Right.Checked = False
                layoutMode = 3
            End If
            engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
        Else
            rbNE.BackColor = Color.Gainsboro
        End If
    End Sub

    ''' <summary>
    ''' Corner SW shows Left and Down; it keeps Left (mode 8), otherwise Down (mode 7).
    ''' </summary>
    Private Sub rbSW_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSW.CheckedChanged
        If rbSW.Checked = True Then
            rbSW.BackColor = Color.Red
            rb2Left.Visible = True
            rb2Top.Visible = False
            rb2Right.Visible = False
            rb2Down.Visible = True
            If rb2Left.Checked = True Then
                rb2Left.BackColor = Color.YellowGreen
                rb2Left.Checked = True
                rb2Down.BackColor = Color.Blue
                rb2Down.Checked = False
                layoutMode = 8
            Else
                rb2Left.BackColor = Color.Blue
                rb2Left.Checked = False
                rb2Down.BackColor = Color.YellowGreen
                rb2Down.Checked = True
                layoutMode = 7
            End If
            engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
        Else
            rbSW.BackColor = Color.Gainsboro
        End If
    End Sub

    ''' <summary>
    ''' Corner SE shows Right and Down; it keeps Down (mode 6), otherwise Right (mode 5).
    ''' </summary>
    Private Sub rbSE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSE.CheckedChanged
        If rbSE.Checked = True Then
            rbSE.BackColor = Color.Red
            rb2Left.Visible = False
            rb2Top.Visible = False
            rb2Right.Visible = True
            rb2Down.Visible = True
            If rb2Down.Checked = True Then
                rb2Right.BackColor = Color.Blue
                rb2Right.Checked = False
                rb2Down.BackColor = Color.YellowGreen
                rb2Down.Checked = True
                layoutMode = 6
            Else
                rb2Right.BackColor = Color.YellowGreen
                rb2Right.Checked = True
                rb2Down.BackColor = Color.Blue
                rb2Down.Checked = False
                layoutMode = 5
            End If
            engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
        Else
            rbSE.BackColor = Color.Gainsboro
        End If
    End Sub

    ''' <summary>
    ''' Runs both when Top gains and when it loses its check. All four directions turn blue first,
    ''' and only a checked button turns YellowGreen, sets the mode and draws. Top is shown only with
    ''' NW or NE, so NE gives 3 and any other corner 2.
    ''' </summary>
    Private Sub rb2Top_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2Top.CheckedChanged
        rb2Top.BackColor = Color.Blue
        rb2Down.BackColor = Color.Blue
        rb2Left.BackColor = Color.Blue
        rb2Right.BackColor = Color.Blue
        If rb2Top.Checked = True Then
            rb2Top.BackColor = Color.YellowGreen
            If rbNE.Checked = True Then
                layoutMode = 3
            Else
                layoutMode = 2
            End If
            engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
        End If
    End Sub

    ''' <summary>
    ''' Right is shown with NE or SE: SE gives 5, otherwise 4.
    ''' </summary>
    Private Sub rb2Right_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2Right.CheckedChanged
        rb2Top.BackColor = Color.Blue
        rb2Down.BackColor = Color.Blue
        rb2Left.BackColor = Color.Blue
        rb2Right.BackColor = Color.Blue
        If rb2Right.Checked = True Then
            rb2Right.BackColor = Color.YellowGreen
            If rbSE.Checked = True Then
                layoutMode = 5
            Else
                layoutMode = 4
            End If
            engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
        End If
    End Sub

    ''' <summary>
    ''' Down is shown with SW or SE: SW gives 7, otherwise 6.
    ''' </summary>
    Private Sub rb2Down_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2Down.CheckedChanged
        rb2Top.BackColor = Color.Blue
        rb2Down.BackColor = Color.Blue
        rb2Left.BackColor = Color.Blue
        rb2Right.BackColor = Color.Blue
        If rb2Down.Checked = True Then
            rb2Down.BackColor = Color.YellowGreen
            If rbSW.Checked = True Then
                layoutMode = 7
            Else
                layoutMode = 6
            End If
            engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
        End If
    End Sub

    ''' <summary>
    ''' Left is shown with NW or SW: NW gives 1, otherwise 8.
    ''' </summary>
    Private Sub rb2Left_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb2Left.CheckedChanged
        rb2Top.BackColor = Color.Blue
        rb2Down.BackColor = Color.Blue
        rb2Left.BackColor = Color.Blue
        rb2Right.BackColor = Color.Blue
        If rb2Left.Checked = True Then
            rb2Left.BackColor = Color.YellowGreen
            If rbNW.Checked = True Then
                layoutMode = 1
            Else
                layoutMode = 8
            End If
            engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Runs PrintTest on the second tick, about half a second after the dialog closes, giving the
        ' dialog time to leave the area that GetFormImage copies.
        ticksBeforePrint = ticksBeforePrint - 1
        If ticksBeforePrint = 0 Then
            ' The timer stops before PrintTest, so no further ticks arrive while it prints;
            ' PrintTest sets the count back to 2.
            Timer1.Stop()
            PrintTest()
        End If
    End Sub


End Class
