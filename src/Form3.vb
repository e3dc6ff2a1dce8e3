''' <summary>
''' Lists the wheel files found in the Wheels folder beside the executable, decoding fixed positions
''' of each file name into pool size, combination count, guarantee, condition and draw size, and
''' shows only wheels matching GlobalVar.numbersDrawn2 whose pool is at most totalNumbers2.
''' Double-clicking an entry decodes it again into GlobalVar.vars2 and closes the form. The
''' user-wheel button instead stores a chosen file path and the ComboBox pool size in vars2, sets
''' GlobalVar.userWheel and hides the form. The caller reads its results from GlobalVar afterwards.
''' </summary>
Public Class Form3
    Inherits System.Windows.Forms.Form
    Public vars(,) As String
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Label1.Text = "Text file Format(x,x,x,x,x,)  " & GlobalVar.numbersDrawn2.ToString & " Numbers Drawn, Select"
            ' Offers pool sizes 4 through 79 for user-supplied wheels.
            Dim X As Integer = 4
            Do
                ComboBox1.Items.Add(X)
                X += 1
            Loop While X <= 79
            Dim aFilePaths() As String
            aFilePaths = System.IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory & "Wheels\")
            Me.Text = GlobalVar.numbersDrawn2.ToString & " number wheels"
            ' One row per file, with columns 1 to 6 used and column 0 left empty.
            ReDim vars(UBound(aFilePaths), 6)
            Dim fileName As String
            For X = 0 To UBound(aFilePaths)
                fileName = System.IO.Path.GetFileName(aFilePaths(X))
                vars(X, 1) = fileName
                ' For a name such as "10000020x345.txt": characters 1-2 give pool 10, 3-8 give 20
                ' combinations, 9 is skipped, 10 gives guarantee 3, 11 condition 4, 12 draw size
                ' 5. A non-numeric field makes CInt throw, ending the whole listing in the Catch
                ' below.
                vars(X, 2) = CInt(Mid(fileName, 1, 2)).ToString
                vars(X, 3) = CInt(Mid(fileName, 3, 6)).ToString
                vars(X, 4) = CInt(Mid(fileName, 10, 1)).ToString
                vars(X, 5) = CInt(Mid(fileName, 11, 1)).ToString
                vars(X, 6) = CInt(Mid(fileName, 12, 1)).ToString
            Next
            Dim combinationsPadding As String
            Dim poolPadding As String
            For X = 0 To UBound(aFilePaths)
                ' Only wheels for the current draw size whose pool fits within totalNumbers2 are
                ' listed.
                If CInt(vars(X, 6)) = GlobalVar.numbersDrawn2 And CInt(vars(X, 2)) <= GlobalVar.totalNumbers2 Then
                    ' Pads so columns line up for up to 5-digit combination counts and 3-digit
                    ' pools; 20 combinations gets 3 spaces, and longer values get none.
                    Dim A As Integer = 5 - vars(X, 3).Length
                    Dim B As Integer = 3 - vars(X, 2).Length
                    For D As Integer = 1 To A
                        combinationsPadding = combinationsPadding + " "
                    Next
                    For D As Integer = 1 To B
                        poolPadding = poolPadding + " "
                    Next
                    ' The file name goes last so the double-click handler can cut it from the end
                    ' of the text.
                    ListBox1.Items.Add("Select - " & vars(X, 2) & poolPadding & "  Combinations - " & vars(X, 3) & combinationsPadding & "<- Guaranteed " & vars(X, 4) & " if " & vars(X, 5) & "/" & vars(X, 2) & " drawn                                        " & vars(X, 1))
                    combinationsPadding = ""
                    poolPadding = ""
                End If
            Next
        Catch ex As Exception
            MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.Information, "Information")
        End Try


    End Sub
    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        If ListBox1.Items.Count > 0 And ListBox1.SelectedIndex >= 0 Then
            Dim A As Integer = ListBox1.SelectedIndex
            ' Takes the last 12 characters of the entry and decodes them with the same positions
            ' as the load routine.
            Dim B As String = Mid(ListBox1.Text, ListBox1.Text.Length - 11, 12)
            GlobalVar.vars2(1) = B
            GlobalVar.vars2(2) = CInt(Mid(B, 1, 2)).ToString
            GlobalVar.vars2(3) = CInt(Mid(B, 3, 6)).ToString
            GlobalVar.vars2(4) = CInt(Mid(B, 10, 1)).ToString
            GlobalVar.vars2(5) = CInt(Mid(B, 11, 1)).ToString
            GlobalVar.vars2(6) = CInt(Mid(B, 12, 1)).ToString
        End If
        ' Closes even with nothing selected, leaving vars2 unchanged.
        Me.Close()
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    Private Sub cmduserwheel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmduserwheel.Click
        OpenFileDialog1.Title = "Open Numbers"
        OpenFileDialog1.InitialDirectory = "c:\"
        OpenFileDialog1.Filter = "Number Files(*.txt)|*.txt|All Files(*.*)|*.*"
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        GlobalVar.vars2(1) = OpenFileDialog1.FileName
        GlobalVar.vars2(2) = ComboBox1.Text
        GlobalVar.userWheel = True
        Me.Hide()
    End Sub
End Class
