' Classifies each row of GlobalVar.comb by how its numbers spread across final digits, and lets
' the user select rows whose spread matches chosen patterns. Checking RBRow builds one pattern
' string per row into RowResult and lists each row with its pattern in ListBox1. cmdRowFilter then
' reads RowResult and selects the matching list entries, so it relies on that earlier pass:
' RowResult(k) and list index k-1 must describe the same row. Both handlers call DoEvents inside
' their loops and fall back to cmdClear_Click on any exception.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Text
Imports System.Drawing.Printing


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub RBRow_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBRow.CheckedChanged

        Dim I As Integer
        Dim y As Integer
        Dim LastDigitCount() As Integer
        Dim SortArray() As Integer
        Dim NDCounter As Integer
        Dim num_count As Integer
        Dim num As Double
        Dim k As Integer
        Dim listLine As String
        Dim pattern As String

        Try
            ' The progress bar is shown only for more than 500 rows, but the Finally block turns
            ' it off in every case.
            If UBound(GlobalVar.comb) > 500 Then
                progressbarON()
            End If

            If RBRow.Checked = True Then
                makeinvisible()
                gbRowFilter.Visible = True
                gbRowFilter.BringToFront()
                populateRowFilter()
                ' LastDigitCount holds ten counters indexed by final digit; only the values 1 to
                ' 79 tested below are counted, so 0 or anything from 80 up adds to no counter.
                ReDim LastDigitCount(9)
                NDCounter = 0
                ListBox1.Items.Clear()
                ' RowResult is used from index 1 upward to line up with the 1-based rows of comb.
                ReDim RowResult(UBound(GlobalVar.comb))
                For I = 1 To UBound(GlobalVar.comb)
                    Application.DoEvents()
                    listLine = CStr(I) & ") "
                    ' Only the first CInt(ComboBox1.Text) columns of each row are counted and
                    ' shown; text that is not a number throws and ends in the Catch.
                    For y = 1 To CInt(ComboBox1.Text)
                        num = GlobalVar.comb(I, y)
                        If num = 10 Or num = 20 Or num = 30 Or num = 40 Or num = 50 Or num = 60 Or num = 70 Then
                            LastDigitCount(0) = LastDigitCount(0) + 1
                        ElseIf num = 1 Or num = 11 Or num = 21 Or num = 31 Or num = 41 Or num = 51 Or num = 61 Or num = 71 Then
                            LastDigitCount(1) = LastDigitCount(1) + 1
                        ElseIf num = 2 Or num = 12 Or num = 22 Or num = 32 Or num = 42 Or num = 52 Or num = 62 Or num = 72 Then
                            LastDigitCount(2) = LastDigitCount(2) + 1
                        ElseIf num = 3 Or num = 13 Or num = 23 Or num = 33 Or num = 43 Or num = 53 Or num = 63 Or num = 73 Then
                            LastDigitCount(3) = LastDigitCount(3) + 1
                        ElseIf num = 4 Or num = 14 Or num = 24 Or num = 34 Or num = 44 Or num = 54 Or num = 64 Or num = 74 Then
                            LastDigitCount(4) = LastDigitCount(4) + 1
                        ElseIf num = 5 Or num = 15 Or num = 25 Or num = 35 Or num = 45 Or num = 55 Or num = 65 Or num = 75 Then
                            LastDigitCount(5) = LastDigitCount(5) + 1
                        ElseIf num = 6 Or num = 16 Or num = 26 Or num = 36 Or num = 46 Or num = 56 Or num = 66 Or num = 76 Then
                            LastDigitCount(6) = LastDigitCount(6) + 1
                        ElseIf num = 7 Or num = 17 Or num = 27 Or num = 37 Or num = 47 Or num = 57 Or num = 67 Or num = 77 Then
                            LastDigitCount(7) = LastDigitCount(7) + 1
                        ElseIf num = 8 Or num = 18 Or num = 28 Or num = 38 Or num = 48 Or num = 58 Or num = 68 Or num = 78 Then
                            LastDigitCount(8) = LastDigitCount(8) + 1
                        ElseIf num = 9 Or num = 19 Or num = 29 Or num = 39 Or num = 49 Or num = 59 Or num = 69 Or num = 79 Then
                            LastDigitCount(9) = LastDigitCount(9) + 1
                        End If

                        listLine = listLine & GlobalVar.comb(I, y).ToString
                        If y <> CInt(ComboBox1.Text) Then
                            listLine = listLine & ","
                        End If
                    Next
                    ' Only nonzero counters go into SortArray, and Sort then orders them before
                    ' they are joined. For example, the row 3,13,25,40,47 gives digit 0:1, 3:2,
                    ' 5:1 and 7:1, which become the counts 1,2,1,1.
                    For num_count = 0 To 9
                        If LastDigitCount(num_count) <> 0 Then
                            ReDim Preserve SortArray(NDCounter)
                            SortArray(NDCounter) = LastDigitCount(num_count)
                            NDCounter += 1
                        End If
                    Next
                    Sort(SortArray)
                    For k = 0 To UBound(SortArray)
                        pattern = pattern & CStr(SortArray(k))
                    Next k
                    ' ReDim without Preserve zeroes the counters and shrinks SortArray, so each
                    ' row starts from empty counts.
                    ReDim LastDigitCount(9)
                    ReDim SortArray(0)
                    RowResult(I) = pattern
                    listLine = listLine & " - " & RowResult(I)
                    ListBox1.Items.Add(listLine)
                    listLine = ""
                    pattern = ""
                    NDCounter = 0
                Next
            End If
        Catch ex As Exception
            cmdClear_Click(sender, e)
        Finally
            progressbarOFF()
        End Try
    End Sub

    Private Sub cmdRowFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRowFilter.Click
        Dim k As Integer
        Dim j As Integer
        Try
            progressbarON()
            ' The button stays disabled while the loop runs, so a click handled during DoEvents
            ' cannot start a second pass.
            cmdRowFilter.Enabled = False
            ' Earlier selections are cleared so that only rows matching the current checkboxes end
            ' up selected.
            ListBox1.ClearSelected()
            For k = 1 To UBound(GlobalVar.comb)
                Application.DoEvents()
                ' Each of the 22 checkboxes carries one pattern in its Text; a row is selected
                ' when any checked box equals its RowResult.
                For j = 1 To 22
                    If cbo7Array(j).Checked = True Then
                        If RowResult(k) = cbo7Array(j).Text Then
                            ' Row k sits at list index k-1 because the rows were added to ListBox1
                            ' in order starting from row 1; Exit For skips the remaining boxes
                            ' once the row is selected.
                            ListBox1.SetSelected(k - 1, True)
                            Exit For
                        End If
                    End If
                Next
            Next
        Catch ex As Exception
            cmdClear_Click(sender, e)
        Finally
            cmdRowFilter.Enabled = True
            progressbarOFF()
        End Try

    End Sub

    Public Sub Chk8Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
