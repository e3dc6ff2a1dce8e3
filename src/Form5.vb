' Reads a slip template the user picks, draws each group of combinations from comb on this form as
' a grid of black and white boxes, and prints each drawn slip as a captured bitmap. On load, the
' template fills the layout fields, and CountTickets works out how many slips there are. The first
' Paint event then runs the whole print run once, guarded by pcontrol. For each slip, engine picks
' one of eight layout routines by mode; these walk rows * col groups, advance the shared
' ticketcount once per group and call Fill or Fill2 for each box. PrintForm copies the form's
' client area into a bitmap with BitBlt and prints it through a new PrintDocument, whose PrintPage
' handler draws that bitmap on one page. itcancel carries a cancelled or failed template read
' through to the Paint handler, so then nothing is printed.
Imports System.Runtime.InteropServices

Partial Class form5

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Code to print the form "

    ''' <summary>
    ''' PrintForm replaces this with a new PrintDocument for every slip. Because it is declared
    ''' WithEvents, the PrintPage handler below is attached to whichever instance the field holds
    ''' when Print runs.
    ''' </summary>
    Private WithEvents m_PrintDocument As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Runs the whole print run: the form is hidden while the printer is chosen, then each of
    ''' numtickets slips is drawn on the form by engine and printed from a capture. ticketcount is
    ''' reset to 0 first, and each layout routine increments it before use, so the first group drawn
    ''' uses combination 1.
    ''' </summary>
    Private Sub cmdPrint2_Click()
        'Using the form's PrintForm method was not used in this project
        Try
            Dim icounter As Integer
            Me.Visible = False
            With PrintDialog1
                .AllowPrintToFile = False
                .AllowSelection = False
                .AllowSomePages = False
                ' PrintForm reads PrintDialog1.PrinterSettings back into every new PrintDocument,
                ' so all slips go to the printer picked here.
                .Document = m_PrintDocument
                ' And evaluates both operands, so the dialog is shown even when itcancel is True.
                ' Printing needs both OK and itcancel False.
                If .ShowDialog() = DialogResult.OK And itcancel = False Then
                    ticketcount = 0
                    ' GetFormImage copies the form's on-screen pixels, so the form has to be
                    ' visible and on top before anything is drawn. A hidden or covered area would
                    ' not give the drawn boxes.
                    Me.Visible = True
                    Me.BringToFront()
                    ' ticketcount is not reset between slips, so each slip carries on from where
                    ' the previous one stopped. With 25 combinations and rows * col = 10, the
                    ' three slips draw combinations 1-10, 11-20 and 21-25.
                    For icounter = 1 To numtickets
                        engine(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base, md)
                        ' Prints what engine has just drawn before the next slip clears the form.
                        PrintForm()
                    Next
                End If
            End With
        Catch Ex As Exception
            ' An exception from the dialog or from engine ends the run here. PrintForm reports its
            ' own errors and lets the loop go on.
            MsgBox("An error occurred printing. " & Ex.Message, MsgBoxStyle.Information, "Information")
        End Try
    End Sub

    ''' <summary>
    ''' Set on the first Paint so the print run happens only once. Any later Paint event, including
    ''' ones raised while the run is still going, finds it True and does nothing.
    ''' </summary>
    Dim pcontrol As Boolean = False
    ''' <summary>
    ''' The print run starts from here on the first paint, after form5_Load has read the template
    ''' and counted the slips. The form is hidden afterwards whether or not anything was printed.
    ''' </summary>
    Private Sub form5_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            If pcontrol = False Then
                pcontrol = True

                If itcancel = False Then
                    cmdPrint2_Click()
                End If

                ' itcancel is cleared after use. pcontrol stays True, so a later Paint of this
                ' instance does not start another run.
                itcancel = False
                Me.Hide()
            End If
        Catch ex As Exception
            MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.Information, "Information")
        End Try
    End Sub

    ''' <summary>
    ''' Win32 GDI block copy, used by GetFormImage to copy the form's pixels into a bitmap.
    ''' </summary>
    Private Declare Auto Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Int32, ByVal nYDest As Int32, ByVal nWidth As Int32, ByVal nHeight As Int32, ByVal hdcSrc As IntPtr, ByVal nXSrc As Int32, ByVal nYSrc As Int32, ByVal dwRop As Int32) As Boolean
    ''' <summary>
    ''' Raster operation that copies the source pixels unchanged to the destination.
    ''' </summary>
    Private Const SRCCOPY As Int32 = &HCC0020
    ''' <summary>
    ''' Holds the capture of the slip currently being printed. PrintPage reads it, and PrintForm
    ''' disposes the old one before taking the next.
    ''' </summary>
    Private m_PrintBitmap As Bitmap
    ''' <summary>
    ''' Copies the form's client area, as it is currently on screen, into a new bitmap of the same
    ''' size, which the caller owns. Each GetHdc is paired with a ReleaseHdc before its Graphics is
    ''' disposed, as GDI+ requires.
    ''' </summary>
    Private Function GetFormImage() As Bitmap
        Dim g As Graphics = Me.CreateGraphics
        ' Creating the bitmap from the form's Graphics gives it that surface's resolution.
        Dim bm As New Bitmap(Me.ClientSize.Width, Me.ClientSize.Height, g)
        Dim gBm As Graphics = Graphics.FromImage(bm)
        Dim dcBitmap As IntPtr = gBm.GetHdc
        Dim dcForm As IntPtr = g.GetHdc
        ' Copies a client-sized block from the form's client origin to the bitmap's origin.
        BitBlt(dcBitmap, 0, 0, Me.ClientSize.Width, Me.ClientSize.Height, dcForm, 0, 0, SRCCOPY)
        g.ReleaseHdc(dcForm)
        gBm.ReleaseHdc(dcBitmap)
        gBm.Dispose()
        g.Dispose()
        Return bm
    End Function

    ''' <summary>
    ''' Prints one page showing the current form capture. PrintDocument.Print raises PrintPage
    ''' synchronously, so m_PrintBitmap must be set before Print is called, and the page is done
    ''' before the next slip is drawn.
    ''' </summary>
    Private Sub PrintForm()
        Try
            ' Disposing the previous capture keeps only one bitmap alive over a run of many slips.
            If m_PrintBitmap IsNot Nothing Then m_PrintBitmap.Dispose()
            m_PrintBitmap = GetFormImage()
            m_PrintDocument = New Printing.PrintDocument
            m_PrintDocument.PrinterSettings = PrintDialog1.PrinterSettings
            m_PrintDocument.Print()
        Catch ex As Exception
            MsgBox("An error occurred printing. " & ex.Message, MsgBoxStyle.Information, "Information")
        End Try
    End Sub
    ''' <summary>
    ''' Draws the capture at its own size at the page graphics' origin. Setting HasMorePages to
    ''' False makes each Print call produce exactly one page.
    ''' </summary>
    Private Sub m_PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrintDocument.PrintPage
        e.Graphics.DrawImage(m_PrintBitmap, 0, 0)
        e.HasMorePages = False
    End Sub

#End Region

    ''' <summary>
    ''' Number of slips to print, set by CountTickets; cmdPrint2_Click draws and prints once per
    ''' slip. It starts at 0, so if no template was ever read, the print loop runs no times.
    ''' </summary>
    Dim numtickets As Integer

    ''' <summary>
    ''' Sets numtickets to the combination count rounded up to whole slips of rows * col. With 25
    ''' combinations and 5 * 2 per slip: 25 \ 10 = 2, plus 1 gives 3. Chained \ gives the same
    ''' result as \ (rows * col) for positive values. If UBound(comb) or rows * col is 0 (no
    ''' template read), numtickets keeps its earlier value.
    ''' </summary>
    Sub CountTickets()
        If UBound(comb) > 0 And rows * col > 0 Then
            If UBound(comb) Mod (rows * col) > 0 Then
                numtickets = (UBound(comb) \ rows \ col) + 1
            Else
                ' An exact multiple gives no partial slip: 20 combinations at 10 per slip give 2.
                numtickets = UBound(comb) \ rows \ col
            End If
        End If
    End Sub

    ''' <summary>
    ''' CountTickets needs rows and col, so the template has to be read first.
    ''' </summary>
    Private Sub form5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Passes Load's sender and e on, and the handler ignores them. If no file is chosen or the
        ' file can't be read, itcancel is set and the first Paint prints nothing.
        cmdOpenTemplate_Click(sender, e)
        CountTickets()
    End Sub

    ''' <summary>
    ''' True when the template dialog gave no file or the template could not be read. The Paint
    ''' handler then skips the print run and clears it.
    ''' </summary>
    Dim itcancel As Boolean


    ''' <summary>
    ''' Draws one slip on the form, taking rows * col combinations after the current ticketcount.
    ''' Apart from numberCount and the mode, the values passed on come from the fields, not from these
    ''' arguments.
    ''' </summary>
    Private Sub engine(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer, ByVal layoutMode As Integer)

        ' Reads the field zero, not zeroSetting. With zero = 2, Fill marks box v + 1 for
        ' combination value v, so one box is added: 49 becomes 50, and value 49 lands in box 50.
        ' Only this call's ByVal copy changes, so the extra box is not added again on the next
        ' slip.
        If zero = 2 Then
            numberCount = numberCount + 1
        End If
        ' By the code of each routine: 1 runs top-left going down, 2 top left-to-right, 3 top
        ' right-to-left, 4 top-right going down, 5 bottom-right going up, 6 bottom right-to-left,
        ' 7 bottom left-to-right, 8 bottom-left going up. Any other value matches no case, so the
        ' form is neither cleared nor redrawn and ticketcount does not advance.
        Select Case layoutMode
            Case 1
                engineTL_UD(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
            Case 2
                engineT_LR(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
            Case 3
                engineT_RL(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
            Case 4
                engineTR_UD(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
            Case 5
                engineBR_DU(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
            Case 6
                engineB_RL(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
            Case 7
                engineB_LR(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
            Case 8
                engineBL_DU(xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups, xspace, yspace, col, spacebetweenColumns, base)
        End Select
    End Sub

    ''' <summary>
    ''' Paints one box black if box number i_number is in the current combination row
    ''' comb(ticketcount, ...), otherwise white. It reads the field zero rather than zeroSetting:
    ''' zero = 1 matches the value itself, and zero = 2 matches value + 1, so a 0 in the row
    ''' blackens box 1. With any other zero, every box is white.
    ''' </summary>
    Private Sub Fill(ByVal i_number As Integer, ByVal zeroSetting As Integer, ByVal sx1 As Integer, ByVal sy1 As Integer, ByVal bbx As Integer, ByVal bby As Integer)
        Dim g As Graphics, x As Integer, filled As Boolean

        ' Draws straight onto the window, so the result exists only on screen until GetFormImage
        ' copies it.
        g = System.Drawing.Graphics.FromHwnd(Me.Handle)
        filled = False

        mode1 = md

        ' Numbers are taken from index 1 of the second dimension up to its upper bound; index 0 is
        ' not read.
        For x = 1 To UBound(comb, 2)
            ' Past the last combination the box stays white, which is how groups beyond the end of
            ' comb are drawn empty.
            If ticketcount > UBound(comb, 1) Then Exit For
            If zero = 1 Then
                If i_number = comb(ticketcount, x) Then
                    filled = True
                    Exit For
                End If
            ElseIf zero = 2 Then
                If i_number = comb(ticketcount, x) + 1 Then
                    filled = True
                    Exit For
                End If
            End If
        Next

        If filled = True Then
            g.FillRectangle(Brushes.Black, New Rectangle(sx1, sy1, bbx, bby))
        Else
            g.FillRectangle(Brushes.White, New Rectangle(sx1, sy1, bbx, bby))
        End If
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Blanks the padding boxes past numberCount that round the grid up to whole lines. Nothing is
    ''' drawn while print is True.
    ''' </summary>
    Private Sub Fill2(ByVal sx1 As Integer, ByVal sy1 As Integer, ByVal bbx As Integer, ByVal bby As Integer)
        Dim g As Graphics
        If print = False Then
            g = System.Drawing.Graphics.FromHwnd(Me.Handle)
            g.FillRectangle(Brushes.White, New Rectangle(sx1, sy1, bbx, bby))
            g.Dispose()
        End If
    End Sub

#Region " CENTRE OUT "
    ''' <summary>
    ''' Draws one slip with each group as b + 10 vertical lines filled bottom to top, the first line
    ''' at the right and later lines moving left. Groups in a slip column stack downward with SPG
    ''' between them, and slip columns move right. The start offset uses the xspace and yspace
    ''' fields, and the loops use x_space and y_space, which engine passes from those same fields.
    ''' </summary>
    Private Sub engineBR_DU(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)
        Dim g As Graphics
        Dim counter, sx2, sy2, counter2, counter3, counter4 As Integer
        g = System.Drawing.Graphics.FromHwnd(Me.Handle)

        ' Clears the whole form so boxes from the previous slip don't show in this capture.
        g.Clear(System.Drawing.Color.White)
        g.Dispose()

        ' Rounds numberCount up to whole lines of b + 10 boxes. With b = 0, 49 gives 50 and 40 stays
        ' 40. counter4 \ (b + 10) is then the number of boxes in each line across the other way. b
        ' + 10 must stay above zero or this loop never ends, and numberCount = 0 draws no boxes.
        While (counter4 <= numberCount)
            If counter4 = numberCount Then Exit While
            counter4 = counter4 + (b + 10)
        End While

        ' Moves the start to the last of the b + 10 lines, b + 9 steps of one box plus one gap to
        ' the right. With b = 0, box width 10 and xspace 2, sx grows by 9 * 12 = 108.
        sx = sx + ((xspace * (b + 10 - 1)) + (BLackboxX * (b + 10 - 1))) ' THIS IS FOR THE CENTRE OUT
        ' Puts sy at the top of the lowest box of a line of L = counter4 \ (b + 10) boxes, so
        ' drawing upward ends at the given sy. With L = 5, box height 10 and yspace 2: 50 + 8 - 10
        ' = 48, and boxes sit at 48, 36, 24, 12 and 0.
        sy = sy + ((counter4 \ (b + 10)) * blackboxY) + (((counter4 \ (b + 10)) - 1) * yspace) - blackboxY

        ' sx2 keeps where every group's first line starts in the current slip column, and sy2
        ' keeps where each new slip column restarts.
        sx2 = sx
        sy2 = sy

        ' A slip holds column side-by-side columns of rows groups, with one combination per group.
        ' This matches the rows * col per slip used in CountTickets.
        For counter2 = 1 To column
            If counter2 <> 1 Then
                sy = sy2
                ' Each later slip column starts one group width plus spc to the right. A group of
                ' b + 10 boxes with b + 9 gaps is (x_space + BLackboxX) * (b + 9) + BLackboxX
                ' wide; with b = 0, box 10 and gap 2, that is 118, plus spc. sx serves only as
                ' scratch here.
                sx = ((x_space + BLackboxX) * (9 + (b))) + spc + BLackboxX
                sx2 = sx2 + sx
            End If
            For counter3 = 1 To rows
                ticketcount = ticketcount + 1
                ' Past the last combination the rest of this slip column is skipped, but each
                ' later column still advances ticketcount once before it skips too.
                If ticketcount > UBound(comb) Then Exit For
                sx = sx2
                For counter = 1 To counter4
                    If counter <= numberCount Then
                        Fill(counter, zero, sx, sy, BLackboxX, blackboxY)
                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)
                    End If
                    sy = sy - y_space - blackboxY ' THIS IS FOR THE CENTRE OUT
                    ' Wraps after each multiple of the column height. Multiples run to 20, so
                    ' up to 20 columns (b + 10 <= 20), the largest base, are placed.
                    If counter = counter4 \ (b + 10) Or counter = (counter4 \ (b + 10)) * 2 Or counter = (counter4 \ (b + 10)) * 3 Or counter = (counter4 \ (b + 10)) * 4 Or counter = (counter4 \ (b + 10)) * 5 Or counter = (counter4 \ (b + 10)) * 6 Or counter = (counter4 \ (b + 10)) * 7 Or counter = (counter4 \ (b + 10)) * 8 Or counter = (counter4 \ (b + 10)) * 9 Or counter = (counter4 \ (b + 10)) * 10 Or counter = (counter4 \ (b + 10)) * 11 Or counter = (counter4 \ (b + 10)) * 12 Or counter = (counter4 \ (b + 10)) * 13 Or counter = (counter4 \ (b + 10)) * 14 Or counter = (counter4 \ (b + 10)) * 15 Or counter = (counter4 \ (b + 10)) * 16 Or counter = (counter4 \ (b + 10)) * 17 Or counter = (counter4 \ (b + 10)) * 18 Or counter = (counter4 \ (b + 10)) * 19 Or counter = (counter4 \ (b + 10)) * 20 Then
                        ' At a wrap the next line starts one step to the left and back at the
                        ' bottom. Adding L boxes and L gaps undoes the L upward steps just taken.
                        sx = sx - x_space - BLackboxX
                        sy = sy + ((counter4 \ (b + 10)) * blackboxY) + ((counter4 \ (b + 10)) * yspace) ' THIS IS FOR CENTRE OUT
                    End If
                Next counter
                ' is for the * spacebetweengroups bit (but it does the same thing)
                sy = sy + SPG + ((counter4 \ (b + 10)) * blackboxY) + (((counter4 \ (b + 10)) - 1) * yspace)
            Next counter3
        Next counter2
    End Sub

    ''' <summary>
    ''' Same walk as engineBR_DU but without the start shift, so the first vertical line is at sx
    ''' and later lines move right. Lines fill bottom to top, and groups still stack downward.
    ''' </summary>
    Private Sub engineBL_DU(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)
        Dim g As Graphics
        Dim counter, sx2, sy2, counter2, counter3, counter4 As Integer
        g = System.Drawing.Graphics.FromHwnd(Me.Handle)

        g.Clear(System.Drawing.Color.White)
        g.Dispose()

        While (counter4 <= numberCount)
            If counter4 = numberCount Then Exit While
            counter4 = counter4 + (b + 10)
        End While

        ' As in engineBR_DU, the start drops to the lowest box of the first group.
        sy = sy + ((counter4 \ (b + 10)) * blackboxY) + (((counter4 \ (b + 10)) - 1) * yspace) - blackboxY

        sx2 = sx
        sy2 = sy

        For counter2 = 1 To column
            If counter2 <> 1 Then
                sy = sy2
                sx = ((x_space + BLackboxX) * (9 + (b))) + spc + BLackboxX
                sx2 = sx2 + sx
            End If
            For counter3 = 1 To rows
                ticketcount = ticketcount + 1
                If ticketcount > UBound(comb) Then Exit For
                sx = sx2
                For counter = 1 To counter4
                    If counter <= numberCount Then
                        Fill(counter, zero, sx, sy, BLackboxX, blackboxY)
                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)
                    End If
                    sy = sy - y_space - blackboxY ' THIS IS FOR THE CENTRE OUT
                    If counter = counter4 \ (b + 10) Or counter = (counter4 \ (b + 10)) * 2 Or counter = (counter4 \ (b + 10)) * 3 Or counter = (counter4 \ (b + 10)) * 4 Or counter = (counter4 \ (b + 10)) * 5 Or counter = (counter4 \ (b + 10)) * 6 Or counter = (counter4 \ (b + 10)) * 7 Or counter = (counter4 \ (b + 10)) * 8 Or counter = (counter4 \ (b + 10)) * 9 Or counter = (counter4 \ (b + 10)) * 10 Or counter = (counter4 \ (b + 10)) * 11 Or counter = (counter4 \ (b + 10)) * 12 Or counter = (counter4 \ (b + 10)) * 13 Or counter = (counter4 \ (b + 10)) * 14 Or counter = (counter4 \ (b + 10)) * 15 Or counter = (counter4 \ (b + 10)) * 16 Or counter = (counter4 \ (b + 10)) * 17 Or counter = (counter4 \ (b + 10)) * 18 Or counter = (counter4 \ (b + 10)) * 19 Or counter = (counter4 \ (b + 10)) * 20 Then
                        ' Steps right for the next line, then back down to the group's lowest box.
                        sx = sx + x_space + BLackboxX

                        sy = sy + ((counter4 \ (b + 10)) * blackboxY) + ((counter4 \ (b + 10)) * yspace) ' THIS IS FOR CENTRE OUT
                    End If
                Next counter
                ' is for the * spacebetweengroups bit (but it does the same thing)
                sy = sy + SPG + ((counter4 \ (b + 10)) * blackboxY) + (((counter4 \ (b + 10)) - 1) * yspace)
            Next counter3
        Next counter2
    End Sub

    ''' <summary>
    ''' Lines fill top to bottom, starting at the rightmost of the b + 10 lines and moving left, and
    ''' groups stack downward. sy needs no start offset because drawing begins at the top.
    ''' </summary>
    Private Sub engineTR_UD(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)
        Dim g As Graphics
        Dim counter, sx2, sy2, counter2, counter3, counter4 As Integer
        g = System.Drawing.Graphics.FromHwnd(Me.Handle)

        g.Clear(System.Drawing.Color.White)
        g.Dispose()

        sx = sx + ((xspace * (b + 10 - 1)) + (BLackboxX * (b + 10 - 1))) ' THIS IS FOR THE CENTRE OUT

        sx2 = sx
        sy2 = sy

        While (counter4 <= numberCount)
            If counter4 = numberCount Then Exit While
            counter4 = counter4 + (b + 10)
        End While

        For counter2 = 1 To column
            If counter2 <> 1 Then
                sy = sy2
                sx = ((x_space + BLackboxX) * (9 + (b))) + spc + BLackboxX
                sx2 = sx2 + sx
            End If
            For counter3 = 1 To rows
                ticketcount = ticketcount + 1
                If ticketcount > UBound(comb) Then Exit For
                sx = sx2

                For counter = 1 To counter4
                    If counter <= numberCount Then
                        Fill(counter, zero, sx, sy, BLackboxX, blackboxY)
                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)
                    End If
                    sy = sy + y_space + blackboxY ' change from sy = sy - ... to sy = sy + ...
                    If counter = counter4 \ (b + 10) Or counter = (counter4 \ (b + 10)) * 2 Or counter = (counter4 \ (b + 10)) * 3 Or counter = (counter4 \ (b + 10)) * 4 Or counter = (counter4 \ (b + 10)) * 5 Or counter = (counter4 \ (b + 10)) * 6 Or counter = (counter4 \ (b + 10)) * 7 Or counter = (counter4 \ (b + 10)) * 8 Or counter = (counter4 \ (b + 10)) * 9 Or counter = (counter4 \ (b + 10)) * 10 Or counter = (counter4 \ (b + 10)) * 11 Or counter = (counter4 \ (b + 10)) * 12 Or counter = (counter4 \ (b + 10)) * 13 Or counter = (counter4 \ (b + 10)) * 14 Or counter = (counter4 \ (b + 10)) * 15 Or counter = (counter4 \ (b + 10)) * 16 Or counter = (counter4 \ (b + 10)) * 17 Or counter = (counter4 \ (b + 10)) * 18 Or counter = (counter4 \ (b + 10)) * 19 Or counter = (counter4 \ (b + 10)) * 20 Then
                        sx = sx - x_space - BLackboxX
                        ' The wrap moves one step left and back up by the L downward steps just
                        ' taken, returning to the group's top row.
                        sy = sy - ((counter4 \ (b + 10)) * blackboxY) - ((counter4 \ (b + 10)) * yspace) ' change from + to -
                    End If
                Next counter

                ' sy is back at the group's top row, so SPG plus one group height (L boxes, L - 1
                ' gaps) lands on the top of the next group.
                sy = sy + SPG + ((counter4 \ (b + 10)) * blackboxY) + (((counter4 \ (b + 10)) - 1) * yspace)
            Next counter3
        Next counter2
    End Sub


    ''' <summary>
    ''' Lines fill top to bottom from sx, later lines moving right, and groups stack downward: the
    ''' walk of engineTR_UD without the start shift, with the wrap stepping right.
    ''' </summary>
    Private Sub engineTL_UD(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)
        Dim g As Graphics
        Dim counter, sx2, sy2, counter2, counter3, counter4 As Integer
        g = System.Drawing.Graphics.FromHwnd(Me.Handle)

        g.Clear(System.Drawing.Color.White)
        g.Dispose()


        sx2 = sx
        sy2 = sy

        While (counter4 <= numberCount)
            If counter4 = numberCount Then Exit While
            counter4 = counter4 + (b + 10)
        End While

        For counter2 = 1 To column
            If counter2 <> 1 Then
                sy = sy2
                sx = ((x_space + BLackboxX) * (9 + (b))) + spc + BLackboxX
                sx2 = sx2 + sx
            End If
            For counter3 = 1 To rows
                ticketcount = ticketcount + 1
                If ticketcount > UBound(comb) Then Exit For
                sx = sx2

                For counter = 1 To counter4
                    If counter <= numberCount Then
                        Fill(counter, zero, sx, sy, BLackboxX, blackboxY)
                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)
                    End If
                    sy = sy + y_space + blackboxY ' change from sy = sy - ... to sy = sy + ...
                    If counter = counter4 \ (b + 10) Or counter = (counter4 \ (b + 10)) * 2 Or counter = (counter4 \ (b + 10)) * 3 Or counter = (counter4 \ (b + 10)) * 4 Or counter = (counter4 \ (b + 10)) * 5 Or counter = (counter4 \ (b + 10)) * 6 Or counter = (counter4 \ (b + 10)) * 7 Or counter = (counter4 \ (b + 10)) * 8 Or counter = (counter4 \ (b + 10)) * 9 Or counter = (counter4 \ (b + 10)) * 10 Or counter = (counter4 \ (b + 10)) * 11 Or counter = (counter4 \ (b + 10)) * 12 Or counter = (counter4 \ (b + 10)) * 13 Or counter = (counter4 \ (b + 10)) * 14 Or counter = (counter4 \ (b + 10)) * 15 Or counter = (counter4 \ (b + 10)) * 16 Or counter = (counter4 \ (b + 10)) * 17 Or counter = (counter4 \ (b + 10)) * 18 Or counter = (counter4 \ (b + 10)) * 19 Or counter = (counter4 \ (b + 10)) * 20 Then
                        sx = sx + x_space + BLackboxX
                        sy = sy - ((counter4 \ (b + 10)) * blackboxY) - ((counter4 \ (b + 10)) * yspace) ' change from + to -
                    End If
                Next counter

                sy = sy + SPG + ((counter4 \ (b + 10)) * blackboxY) + (((counter4 \ (b + 10)) - 1) * yspace)
            Next counter3
        Next counter2
    End Sub


    'THIS 4 FORMATS GO ACROSS. IT'S ON A ROW

    Private Sub engineT_RL(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)
        Dim g As Graphics
        Dim counter, sx2, sy2, counter2, counter3, counter4 As Integer
        g = System.Drawing.Graphics.FromHwnd(Me.Handle)

        g.Clear(System.Drawing.Color.White)
        g.Dispose()

        ' Same start shift as in engineBR_DU, so the first box of each line is the rightmost.
        sx = sx + ((xspace * (b + 10 - 1)) + (BLackboxX * (b + 10 - 1))) ' THIS IS FOR THE CENTRE OUT

        sx2 = sx
        sy2 = sy

        While (counter4 <= numberCount)
            If counter4 = numberCount Then Exit While
            counter4 = counter4 + (b + 10)
        End While

        For counter2 = 1 To column
            If counter2 <> 1 Then
                sy = sy2
                sx = ((x_space + BLackboxX) * (9 + (b))) + spc + BLackboxX
                sx2 = sx2 + sx
            End If
            For counter3 = 1 To rows
                ticketcount = ticketcount + 1
                If ticketcount > UBound(comb) Then Exit For
                sx = sx2
                For counter = 1 To counter4
                    If counter <= numberCount Then
                        Fill(counter, zero, sx, sy, BLackboxX, blackboxY)
                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)
                    End If
                    sx = sx - x_space - BLackboxX ' THIS IS FOR THE CENTRE OUT
                    ' The breaks fall at k * (b + 10) for k = 1 to 27. After each full line the
                    ' next one starts again at the right edge, so up to 27 lines fit.
                    If counter = 10 + (b) * 1 Or counter = 20 + (b) * 2 Or counter = 30 + (b) * 3 Or counter = 40 + (b) * 4 Or counter = 50 + (b) * 5 Or counter = 60 + (b) * 6 Or counter = 70 + (b) * 7 Or counter = 80 + (b) * 8 Or counter = 90 + (b) * 9 Or counter = 100 + (b) * 10 Or counter = 110 + (b) * 11 Or counter = 120 + (b) * 12 Or counter = 130 + (b) * 13 Or counter = 140 + (b) * 14 Or counter = 150 + (b) * 15 Or counter = 160 + (b) * 16 Or counter = 170 + (b) * 17 Or counter = 180 + (b) * 18 Or counter = 190 + (b) * 19 Or counter = 200 + (b) * 20 Or counter = 210 + (b) * 21 Or counter = 220 + (b) * 22 Or counter = 230 + (b) * 23 Or counter = 240 + (b) * 24 Or counter = 250 + (b) * 25 Or counter = 260 + (b) * 26 Or counter = 270 + (b) * 27 Then
                        sy = sy + y_space + blackboxY
                        ' sx2 holds this slip column's line start, so each new line begins again
                        ' at the right end.
                        sx = sx2 ' THIS IS FOR THE CENTRE OUT
                    End If
                Next counter

                ' The final wrap has already moved sy down one box and gap, so subtracting y_space
                ' and adding SPG leaves exactly SPG below the group's last line. With last line
                ' top T, box 10, gap 2 and SPG 20: T + 12 + 20 - 2 = T + 30, which is 20 below its
                ' bottom edge T + 10.
                sy = sy + SPG - y_space
            Next counter3
        Next counter2
    End Sub

    ''' <summary>
    ''' Horizontal layout filled from the bottom of the slip column upward. The first group's first
    ''' line is the lowest line, boxes run right to left, and lines, then groups, move up.
    ''' </summary>
    Private Sub engineB_RL(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)
        Dim g As Graphics
        Dim counter, sx2, sy2, counter2, counter3, counter4 As Integer
        g = System.Drawing.Graphics.FromHwnd(Me.Handle)

        g.Clear(System.Drawing.Color.White)
        g.Dispose()

        While (counter4 <= numberCount)
            If counter4 = numberCount Then Exit While
            counter4 = counter4 + (b + 10)
        End While

        'SX IS X COORDINATE

        sx = sx + (xspace * (b + 10 - 1)) + (BLackboxX * (b + 10 - 1)) 'StartingX + THIS IS FOR THE CENTRE OUT
        'SY IS Y COORDINATE

        sy = sy + (yspace * ((counter4 \ (b + 10)) - 1) * rows) + (blackboxY * (counter4 \ (b + 10)) * rows) + (SPG * (rows - 1)) - blackboxY  'SY + YSPACE * (COUNTER4 \ B - 1) * row + blackboxY * (COUNTER4 \ B) * ROW  + Spg * (row - 1)

        ' The start computed above is the top of the lowest line of the whole slip column: rows
        ' groups of L lines with L - 1 gaps each, plus rows - 1 SPG gaps, less one box. With rows
        ' 2, L 5, box 10, gap 2 and SPG 20: 16 + 100 + 20 - 10 = 126.
        sx2 = sx
        sy2 = sy

        For counter2 = 1 To column
            If counter2 <> 1 Then
                sy = sy2
                sx = ((x_space + BLackboxX) * (9 + (b))) + spc + BLackboxX
                sx2 = sx2 + sx
            End If
            For counter3 = 1 To rows
                ticketcount = ticketcount + 1
                If ticketcount > UBound(comb) Then Exit For
                sx = sx2
                For counter = 1 To counter4
                    If counter <= numberCount Then
                        Fill(counter, zero, sx, sy, BLackboxX, blackboxY)
                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)
                    End If
                    sx = sx - x_space - BLackboxX ' THIS IS FOR THE CENTRE OUT
                    If counter = 10 + (b) * 1 Or counter = 20 + (b) * 2 Or counter = 30 + (b) * 3 Or counter = 40 + (b) * 4 Or counter = 50 + (b) * 5 Or counter = 60 + (b) * 6 Or counter = 70 + (b) * 7 Or counter = 80 + (b) * 8 Or counter = 90 + (b) * 9 Or counter = 100 + (b) * 10 Or counter = 110 + (b) * 11 Or counter = 120 + (b) * 12 Or counter = 130 + (b) * 13 Or counter = 140 + (b) * 14 Or counter = 150 + (b) * 15 Or counter = 160 + (b) * 16 Or counter = 170 + (b) * 17 Or counter = 180 + (b) * 18 Or counter = 190 + (b) * 19 Or counter = 200 + (b) * 20 Or counter = 210 + (b) * 21 Or counter = 220 + (b) * 22 Or counter = 230 + (b) * 23 Or counter = 240 + (b) * 24 Or counter = 250 + (b) * 25 Or counter = 260 + (b) * 26 Or counter = 270 + (b) * 27 Then
                        ' Each wrap moves up one box and gap and returns to the right end of the
                        ' line.
                        sy = sy - y_space - blackboxY
                        sx = sx2 ' THIS IS FOR THE CENTRE OUT

                    End If
                Next counter

                ' After the last wrap, sy sits one box and gap above the group's top line. Adding
                ' y_space back and subtracting SPG puts it on the lowest line of the next group
                ' up, SPG above this one.
                sy = sy - SPG + y_space
            Next counter3
        Next counter2
    End Sub

    ''' <summary>
    ''' Horizontal layout from the top-left: boxes run left to right, and lines and groups go
    ''' downward.
    ''' </summary>
    Private Sub engineT_LR(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)
        Dim g As Graphics
        Dim counter, sx2, sy2, counter2, counter3, counter4 As Integer
        g = System.Drawing.Graphics.FromHwnd(Me.Handle)

        g.Clear(System.Drawing.Color.White)
        g.Dispose()

        sx2 = sx
        sy2 = sy

        While (counter4 <= numberCount)
            If counter4 = numberCount Then Exit While
            counter4 = counter4 + (b + 10)
        End While

        For counter2 = 1 To column
            If counter2 <> 1 Then
                sy = sy2
                sx = ((x_space + BLackboxX) * (9 + (b))) + spc + BLackboxX
                sx2 = sx2 + sx
            End If
            For counter3 = 1 To rows
                ticketcount = ticketcount + 1
                ' Unlike the other layouts, there is no end check after ticketcount is advanced.
                ' Past the last combination, Fill's own guard keeps every box white, so the rest
                ' of the slip is drawn as empty groups.
                sx = sx2

                For counter = 1 To counter4
                    If counter <= numberCount Then
                        Fill(counter, zero, sx, sy, BLackboxX, blackboxY)
                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)
                    End If
                    sx = sx + x_space + BLackboxX ' change from x = x - ... to x = x + ...
                    If counter = 10 + (b) * 1 Or counter = 20 + (b) * 2 Or counter = 30 + (b) * 3 Or counter = 40 + (b) * 4 Or counter = 50 + (b) * 5 Or counter = 60 + (b) * 6 Or counter = 70 + (b) * 7 Or counter = 80 + (b) * 8 Or counter = 90 + (b) * 9 Or counter = 100 + (b) * 10 Or counter = 110 + (b) * 11 Or counter = 120 + (b) * 12 Or counter = 130 + (b) * 13 Or counter = 140 + (b) * 14 Or counter = 150 + (b) * 15 Or counter = 160 + (b) * 16 Or counter = 170 + (b) * 17 Or counter = 180 + (b) * 18 Or counter = 190 + (b) * 19 Or counter = 200 + (b) * 20 Or counter = 210 + (b) * 21 Or counter = 220 + (b) * 22 Or counter = 230 + (b) * 23 Or counter = 240 + (b) * 24 Or counter = 250 + (b) * 25 Or counter = 260 + (b) * 26 Or counter = 270 + (b) * 27 Then
                        sy = sy + y_space + blackboxY ' THIS IS FOR THE CENTRE OUT
                        sx = sx2
                    End If
                Next counter

                ' Leaves exactly SPG below the group's last line, as in engineT_RL.
                sy = sy + SPG - y_space
            Next counter3
        Next counter2
    End Sub

    ''' <summary>
    ''' Bottom-up counterpart of engineT_LR: it starts at the lowest line of the slip column at sx,
    ''' boxes run left to right, and lines and groups move up.
    ''' </summary>
    Private Sub engineB_LR(ByVal sx As Integer, ByVal sy As Integer, ByVal BLackboxX As Integer, ByVal blackboxY As Integer, ByVal row As Integer, ByVal numberCount As Integer, ByVal zeroSetting As Integer, ByVal SPG As Integer, ByVal x_space As Integer, ByVal y_space As Integer, ByVal column As Integer, ByVal spc As Integer, ByVal b As Integer)
        Dim g As Graphics
        Dim counter, sx2, sy2, counter2, counter3, counter4 As Integer
        g = System.Drawing.Graphics.FromHwnd(Me.Handle)

        g.Clear(System.Drawing.Color.White)
        g.Dispose()


        While (counter4 <= numberCount)
            If counter4 = numberCount Then Exit While
            counter4 = counter4 + (b + 10)
        End While


        ' Same start as in engineB_RL: the top of the lowest line of the whole slip column, found
        ' from rows groups of L lines plus rows - 1 SPG gaps, less one box.
        sy = sy + (yspace * ((counter4 \ (b + 10)) - 1) * rows) + (blackboxY * (counter4 \ (b + 10)) * rows) + (SPG * (rows - 1)) - blackboxY  'SY + YSPACE * (COUNTER4 \ B - 1) * row + blackboxY * (COUNTER4 \ B) * ROW  + Spg * (row - 1)

        sx2 = sx
        sy2 = sy

        For counter2 = 1 To column
            If counter2 <> 1 Then
                sy = sy2
                sx = ((x_space + BLackboxX) * (9 + (b))) + spc + BLackboxX
                sx2 = sx2 + sx
            End If
            For counter3 = 1 To rows
                ticketcount = ticketcount + 1
                If ticketcount > UBound(comb) Then Exit For
                sx = sx2

                For counter = 1 To counter4
                    If counter <= numberCount Then
                        Fill(counter, zero, sx, sy, BLackboxX, blackboxY)
                    Else
                        Fill2(sx, sy, BLackboxX, blackboxY)
                    End If
                    sx = sx + x_space + BLackboxX ' change from x = x - ... to x = x + ...
                    If counter = 10 + (b) * 1 Or counter = 20 + (b) * 2 Or counter = 30 + (b) * 3 Or counter = 40 + (b) * 4 Or counter = 50 + (b) * 5 Or counter = 60 + (b) * 6 Or counter = 70 + (b) * 7 Or counter = 80 + (b) * 8 Or counter = 90 + (b) * 9 Or counter = 100 + (b) * 10 Or counter = 110 + (b) * 11 Or counter = 120 + (b) * 12 Or counter = 130 + (b) * 13 Or counter = 140 + (b) * 14 Or counter = 150 + (b) * 15 Or counter = 160 + (b) * 16 Or counter = 170 + (b) * 17 Or counter = 180 + (b) * 18 Or counter = 190 + (b) * 19 Or counter = 200 + (b) * 20 Or counter = 210 + (b) * 21 Or counter = 220 + (b) * 22 Or counter = 230 + (b) * 23 Or counter = 240 + (b) * 24 Or counter = 250 + (b) * 25 Or counter = 260 + (b) * 26 Or counter = 270 + (b) * 27 Then
                        sy = sy - y_space - blackboxY ' THIS IS FOR THE CENTRE OUT
                        sx = sx2
                    End If
                Next counter

                sy = sy - SPG + y_space
            Next counter3
        Next counter2
    End Sub

#End Region

    ''' <summary>
    ''' Reads a user-chosen template into the layout fields. Each line of the file becomes one
    ''' element of settings; element 0 is not read, and elements 1 to 16 supply the values in a
    ''' fixed order, so the file needs at least 17 lines. A short file, an empty file or a
    ''' non-numeric value raises an exception, which is reported and sets itcancel. Values assigned
    ''' before the failing one stay in their fields.
    ''' </summary>
    Private Sub cmdOpenTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tpl As IO.StreamReader
        Try
            Dim item As String, counter As Integer
            Dim settings() As String
            OpenFileDialog1.Title = "Open Template File"
            OpenFileDialog1.InitialDirectory = AppDomain.CurrentDomain.BaseDirectory() + "Tpl"
            OpenFileDialog1.Filter = "Number Files(*.tzl)|*.tzl"
            ' The dialog's result is not checked; whether a file was picked is judged by FileName
            ' below.
            OpenFileDialog1.ShowDialog()
            If OpenFileDialog1.FileName <> "" Then
                tpl = IO.File.OpenText(OpenFileDialog1.FileName)
                counter = 0
                While tpl.Peek <> -1
                    ' ReDim Preserve grows settings by one element per line and keeps the earlier
                    ' lines.
                    ReDim Preserve settings(counter)
                    settings(counter) = tpl.ReadLine
                    counter = counter + 1
                End While
                ' The reader is closed before parsing, so a bad value below does not leave the
                ' file open.
                tpl.Close()
                xloc = CInt(settings(1))
                yloc = CInt(settings(2))
                xSize = CInt(settings(3))
                ySize = CInt(settings(4))
                rows = CInt(settings(5))
                numberCount = CInt(settings(6))
                zero = CInt(settings(7))
                spacebetweenGroups = CInt(settings(8))
                xspace = CInt(settings(9))
                yspace = CInt(settings(10))
                fxsize = CInt(settings(11))
                fysize = CInt(settings(12))
                col = CInt(settings(13))
                base = CInt(settings(14))
                mode1 = CInt(settings(15))
                spacebetweenColumns = CInt(settings(16))
                ' Both mode1 and md get the layout mode. engine is passed md, and Fill copies md
                ' into mode1 again.
                md = mode1
                ' The form's outer size comes from the same values as fxsize and fysize; the
                ' printed image is only the client area inside this size.
                Me.Width = CInt(settings(11))
                Me.Height = CInt(settings(12))
            Else
                ' With no file picked, the layout fields keep their earlier values and nothing is
                ' printed.
                itcancel = True
            End If
        Catch ex As Exception
            MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.Information, "Information")
            ' Nothing is printed from a template that could not be read.
            itcancel = True
        End Try
    End Sub

End Class
