' Selects every list row whose spread value falls inside any checked range box, running the work
' with the progress bar on and the button disabled.
Imports System.Math
Imports System.Object

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Spread filter Tab "

    Private Sub cmdSpreadFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpreadFilter.Click
        Try
            progressbarON()
            cmdSpreadFilter.Enabled = False
            Dim i1%, i2%
            Dim str As String()
            ListBox1.ClearSelected()
            ' Rows are 1-based here but 0-based in ListBox1, so entry i1 maps to row i1 - 1.
            For i1 = 1 To UBound(comb)
                Application.DoEvents()
                For i2 = 1 To 10
                    If cbo6Array(i2).Checked Then
                        ' Box text must read "low - high"; "3 - 5" gives inclusive bounds 3 and 5,
                        ' while non-numeric text throws into Catch.
                        str = Split(cbo6Array(i2).Text, " - ")
                        If SpreadResult(i1) >= CInt(str(0)) And SpreadResult(i1) <= CInt(str(1)) Then
                            ListBox1.SetSelected(i1 - 1, True)
                            ' One matching range selects the row, so later boxes are skipped.
                            Exit For
                        End If
                    End If
                Next
            Next
        Catch ex As Exception
            ' Finally still runs after Exit Sub, re-enabling the button.
            cmdClear_Click(sender, e)
            Exit Sub
        Finally
            cmdSpreadFilter.Enabled = True
            progressbarOFF()
        End Try
    End Sub

    Sub Chk7Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

#End Region

End Class
