' Lets the user choose a lottery from a list loaded from one of three country text files, and
' delete one. Each file holds four-line records: a name, a data file name, a criteria line of
' comma-separated pick count, total and bonus flag, and a fourth line this form only copies or
' skips. populatelistbox loads the file into the shared 1-based str array, and the double-click
' and delete handlers index str by list position, so the list rows and str must stay in step.
' Double-clicking copies the chosen record into the globals LotteryName2, NFilename2 and criteria2
' and closes the form, which sets lotteryDialogClosed.
Imports System.IO

Public Class Form2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Relative to the application base directory; it is set before each populatelistbox call and
    ''' reused by the delete handler to rewrite the same file.
    ''' </summary>
    Dim filepath As String
    ''' <summary>
    ''' Lines of the current file, 1-based with index 0 unused, so the record at list index k starts
    ''' at str(4k+1).
    ''' </summary>
    Dim str() As String

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Items.Add("Canada")
        ComboBox1.Items.Add("United States")
        ComboBox1.Items.Add("Other")

        ' The Canada file is loaded at start even though no combo item is selected yet.
        filepath = "Data\cnddat.txt"

        Call populatelistbox()
        ' When either global flag is set, ContextMenu1 is disposed, so its menu items cannot be
        ' used while this form is open.
        If dbopen4analysis Or opendb Then
            ContextMenu1.Dispose()
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' The list is cleared first because populatelistbox only appends rows.
        ListBox1.Items.Clear()
        filepath = ""

        Select Case ComboBox1.Text
            Case "Canada"
                filepath = "Data\cnddat.txt"
            Case "United States"
                filepath = "Data\amcdat.txt"
            Case "Other"
                filepath = "Data\wlddat.txt"
        End Select
        Call populatelistbox()

    End Sub

    ''' <summary>
    ''' Reads the file into str, then adds one row per record from its name line and the criteria
    ''' line two below it. Any exception, such as a missing file, is shown in a message box and
    ''' keeps the rows already added.
    ''' </summary>
    Private Sub populatelistbox()
        Dim nooflines, counter, fieldIndex, spaces, position As Integer
        Dim lotteryname, data, bonus As String
        Dim m As Integer
        Dim blank As String
        Try
            Dim fields(3) As String
            fieldIndex = 1
            Dim sr As StreamReader = File.OpenText(AppDomain.CurrentDomain.BaseDirectory() & filepath)
            ' ReDim Preserve resizes str to the line count each pass, so afterwards UBound(str)
            ' equals the number of lines read.
            Do While sr.Peek <> -1
                nooflines = nooflines + 1
                ReDim Preserve str(nooflines)
                str(nooflines) = sr.ReadLine()
            Loop
            sr.Close()
            ' Step 4 visits only name lines: 1, 5, 9 and so on.
            For counter = 1 To nooflines Step 4

                ' Commas split the criteria into fields(1) to fields(3); a fourth field overruns
                ' fields and lands in the error message below.
                For position = 1 To str(counter + 2).Length
                    If Mid(str(counter + 2), position, 1) <> "," Then
                        fields(fieldIndex) = fields(fieldIndex) & Mid(str(counter + 2), position, 1)
                    Else
                        fieldIndex = fieldIndex + 1
                    End If
                Next position
                ' Only a bonus field equal to 1 counts as Yes; an empty field makes CInt throw.
                If CInt(fields(3)) = 1 Then
                    bonus = "Yes"
                Else
                    bonus = "No"
                End If
                lotteryname = Mid(str(counter), 1, 30) & " <"
                data = "Pick - " & fields(1) & "  Total - " & fields(2) & "  Bonus - " & bonus
                spaces = lotteryname.Length
                ' Pads the row so the data starts at column 33: a 9-character name gives an
                ' 11-character "name <" and 21 blanks. Names are cut to 30 characters, so spaces
                ' never drops below zero.
                spaces = 32 - spaces
                For m = 1 To spaces
                    blank = blank & " "
                Next

                ListBox1.Items.Add(lotteryname & blank & data)
                blank = ""
                lotteryname = ""
                data = ""
                ' Reset per record because the fields are built by concatenation.
                fieldIndex = 1
                ReDim fields(3)
                ComboBox1.Focus()
            Next counter

        Catch ex As Exception
            MsgBox("Sorry but there was an error1. " & ex.Message, MsgBoxStyle.Information, "Information")
        End Try
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        ' While the global IsDelete flag is set, a double-click only points the user to the
        ' right-click menu.
        If IsDelete Then
            MsgBox("Please highlight and right click the lottery you wish to delete", MsgBoxStyle.Information, "Information")
            Exit Sub
        End If
        Dim position, z As Integer
        ' An empty list clears the chosen-lottery globals and the analysis flag instead of closing
        ' the form.
        If ListBox1.Items.Count = 0 Then
            LotteryName2 = ""
            NFilename2 = ""
            criteria2 = ""
            dbopen4analysis = False
            MsgBox("Sorry there is no lottery associated with the selected numbers.", MsgBoxStyle.Information, "Information")
            Exit Sub
        Else
            Dim lottery As String
            ' Takes the row text up to the "<" marker, which is the cut name plus one space,
            ' trimmed below.
            For position = 1 To ListBox1.Text.Length
                If Mid(ListBox1.Text, position, 1) <> "<" Then
                    lottery = lottery & Mid(ListBox1.Text, position, 1)
                Else
                    Exit For
                End If
            Next
            ' Every line is compared, not only name lines, and the first match wins. The list shows
            ' names cut to 30 characters, so each line is cut the same way before it is compared.
            For z = 1 To UBound(str)
                If Trim(lottery) = Trim(Mid(str(z), 1, 30)) Then
                    ' Both branches copy the name, data file name and criteria lines in the same
                    ' way.
                    If dbopen4analysis Then
                        LotteryName2 = str(z)
                        NFilename2 = str(z + 1)
                        criteria2 = str(z + 2)
                        Exit For
                    Else
                        LotteryName2 = str(z)
                        NFilename2 = str(z + 1)
                        criteria2 = str(z + 2)
                        Exit For
                    End If

                End If
            Next
            ' The form closes even when no line matched, leaving the globals unchanged.
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Rewrites the list file without the selected record's four lines, deletes its data file from
    ''' the Dat folder, then reloads the list.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim selectedno, ctr As Integer
        Dim dataFile As String
        Dim sw As StreamWriter
        Try
            If ListBox1.SelectedIndex = -1 Then
                MsgBox("Please highlight the Lottery you wish to delete.", MsgBoxStyle.Information, "Information")
                Exit Sub
            End If

            ' CreateText empties the file at once, so every kept line must be written back from
            ' str.
            sw = File.CreateText(AppDomain.CurrentDomain.BaseDirectory() & filepath)
            selectedno = ListBox1.SelectedIndex
            For ctr = 1 To UBound(str)
                If ctr = ((selectedno + 1) * 4) - 3 Then
                    dataFile = str((selectedno + 1) * 4 - 2)
                    ctr = ctr + 4
                End If

                ' The jump can pass the end of str when the last record is deleted.
                If ctr <= UBound(str) Then
                    sw.WriteLine(str(ctr))
                End If
            Next

            sw.Flush()
            sw.Close()
            ' Data files sit under Dat, apart from the Data folder holding the lists.
            If File.Exists(AppDomain.CurrentDomain.BaseDirectory() & "Dat\" & dataFile) Then
                File.Delete(AppDomain.CurrentDomain.BaseDirectory() & "Dat\" & dataFile)
            End If
            ListBox1.Items.Clear()
            Call populatelistbox()

        Catch ex As Exception
            MsgBox("Sorry but there was an error2. " & ex.Message, MsgBoxStyle.Information, "Information")
        End Try
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    Private Sub Form2_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Set on every close, whether or not a lottery was chosen.
        lotteryDialogClosed = True
    End Sub
End Class
