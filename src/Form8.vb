''' <summary>
''' Checks an unlock code typed into TextBox1 and, when the code is accepted, records the unlock by
''' writing a marker file under the application's Data folder. The submit handler calls checkpw,
''' which is a pure lookup against a fixed list of accepted strings, and writes the file only on a
''' match. Every path closes the form and reports the outcome or the error in a message box, so the
''' dialog serves a single submission.
''' </summary>
Public Class Form8

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The code that can fail, mainly the file creation, sits inside the Try so that an error
    ''' becomes a message box rather than an unhandled exception. Finally closes the form whichever
    ''' branch ran.
    ''' </summary>
    Private Sub cmdpwSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpwSubmit.Click
        Try

            ' For example, entering corrosive makes checkpw return True and leads to the file
            ' write below. Any text not in the list, including an empty box, goes to the Else
            ' branch and touches no file.
            If checkpw(TextBox1.Text) = True Then
                Dim sFile As System.IO.TextWriter
                ' CreateText makes the file or overwrites an existing one, so submitting a valid
                ' code twice still leaves a single est.run. The path is built by plain
                ' concatenation and relies on BaseDirectory ending in a separator. If the Data
                ' folder does not exist, the call throws and the Catch below reports it.
                sFile = System.IO.File.CreateText(AppDomain.CurrentDomain.BaseDirectory & "Data\" & "est.run")
                ' The file holds one fixed line, and its content does not depend on which accepted
                ' code was entered.
                sFile.WriteLine("h*¼¦º¹»²³¸¼¸²¹³¸¹³¸¹1111")
                sFile.Close()
                ' The form is closed before the message box is shown, so the confirmation appears
                ' on its own rather than over the dialog.
                Me.Close()
                MsgBox("You have successfully unlocked this software.", MsgBoxStyle.Information, "Information")
            Else
                ' A rejected code closes the dialog too, so the user must reopen it to try again.
                Me.Close()
                MsgBox("Sorry that's not the right unlock code", MsgBoxStyle.Exclamation, "Information")
            End If
        Catch ex As Exception
            ' ex.Message is appended so the user sees the underlying cause, such as a missing
            ' folder or denied access.
            MsgBox("Sorry but there was an error. " & ex.Message, MsgBoxStyle.Information, "Information")
        Finally
            ' This runs after both branches and after an error, so the form closes even when the
            ' exception came before the Close calls inside the Try.
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when s equals one of the 92 strings listed in the Select Case, and False
    ''' otherwise. It reads no state and has no side effects, so it can be called any number of
    ''' times.
    ''' </summary>
    Private Function checkpw(ByVal s As String) As Boolean

        Dim chk As Boolean

        ' Each Case is compared against the whole string with no trimming, so a code with a stray
        ' leading or trailing space fails. Whether letter case matters depends on the Option
        ' Compare setting in force for this file.
        Select Case (s)
            ' This single word is accepted alongside the longer codes that follow.
            Case "corrosive"
                chk = True
            Case "dACDEGKh?BCFKhMN"
                chk = True
            Case "dBCFGHIJ?BCEIJhM"
                chk = True
            Case "dBCHIJKh?BCEGHKN"
                chk = True
            Case "dBDEGHIJ?BCDEFHJ"
                chk = True
            Case "dBEGHJKh?AEFHIKM"
                chk = True
            Case "dDEFIJKh?AEFGJhN"
                chk = True
            Case "ABCDEFGJ?ADFKhMN"
                chk = True
            Case "ABCDEFHI?ACEKhMN"
                chk = True
            Case "ABDEFHKh?ACDHIhN"
                chk = True
            Case "BCEFGIKh?ACDGJKM"
                chk = True
            Case "CDEFGHIJ?ABCDFGH"
                chk = True
            Case "CDFGHJKh?dEFKhMN"
                chk = True
            Case "ANPQRUX\;#=7?ADF"
                chk = True
            Case "ANPQRV[\;#=dABDE"
                chk = True
            Case "ANRTUVWX;#=BCDGH"
                chk = True
            Case "ANRTUVZ[;#7dACFH"
                chk = True
            Case "AQRTWXYZ;#?dBCFG"
                chk = True
            Case "BCDEJKO[;=7?dDEG"
                chk = True
            Case "BCDFIhP[;=7?BCEH"
                chk = True
            Case "BCDGSUX[;7?dAEGH"
                chk = True
            Case "BCDGSVW[;7dBEFGH"
                chk = True
            Case "BCDGSVZ[;?dABCDH"
                chk = True
            Case "BCDIJOUV;?ACDEFH"
                chk = True
            Case "BCDIJOWY#=7?ABCG"
                chk = True
            Case "BCDIJOXZ#=7dADFH"
                chk = True
            Case "BCDNQRUZ#=?dCEFH"
                chk = True
            Case "BCDNQRVX#=ABCEFG"
                chk = True
            Case "BCDNQRWY#7?ABDGH"
                chk = True
            Case "BCDNTXZ[#7CDEFGH"
                chk = True
            Case "BCEFHMQ[=7dACDFG"
                chk = True
            Case "BCEGNOUV=?ABDFGH"
                chk = True
            Case "BCEGNOWZ7?dBCDEF"
                chk = True
            Case "BCEGNOXY#=7ADGKP"
                chk = True
            Case "BCEHQUWZ#=7ADGK\"
                chk = True
            Case "BCEHQUXY#=7AEJNQ"
                chk = True
            Case "BCEHQVXZ#=7AFIMS"
                chk = True
            Case "dDHSTUYZ=?FKMSUV"
                chk = True
            Case "dDHSTVXY=?FKMSWZ"
                chk = True
            Case "dDIJKhPR=?FKMSXY"
                chk = True
            Case "dDIJKhPT=?GHJSUV"
                chk = True
            Case "dDIhSVYZ=?GHJSWX"
                chk = True
            Case "dDIMNOQR=?GHJSYZ"
                chk = True
            Case "dDIMNOQT=?GINOUV"
                chk = True
            Case "dDJKOVYZ=?GINOWY"
                chk = True
            Case "dDJNRTUV=?GINOXZ"
                chk = True
            Case "dDJNRTWZ=?GKPUWX"
                chk = True
            Case "dDJNRTXY=?GKPUYZ"
                chk = True
            Case "dDMORSUV=?GKPVXZ"
                chk = True
            Case "dDMORSWX=?HKQUX["
                chk = True
            Case "dDMORSYZ=?HKQVZ["
                chk = True
            Case "dEFGIhQR=?HKQWY["
                chk = True
            Case "dEFGIhQT=?HNRTUV"
                chk = True
            Case "dEFMPRUV=?HNRTWY"
                chk = True
            Case "dEFMPRWZ=?HNRTXZ"
                chk = True
            Case "dEFMPRXY=?IhMQUV"
                chk = True
            Case "dEFNOTUV=?IhMQWX"
                chk = True
            Case "dEFNOTWY=?IhMQYZ"
                chk = True
            Case "dEFNOTXZ=?JhNPUV"
                chk = True
            Case "dEGINSUV=?JhNPWX"
                chk = True
            Case "dEGINSWX=?JhNPYZ"
                chk = True
            Case "dEGINSYZ=?JNUWY["
                chk = True
            Case "dEGJNRST=?JOQUWZ"
                chk = True
            Case "dEGKORST=?JOQUXY"
                chk = True
            Case "dEGKPTUV=?JOQVWX"
                chk = True
            Case "dEGKPTWZ=?KMOPVW"
                chk = True
            Case "dEGKPTXY=?hSTUW["
                chk = True
            Case "dEGhPRST=?hSTVYZ"
                chk = True
            Case "dEGMQRST=?hSTVY["
                chk = True
            Case "dEHJKMQR=?hSTXZ["
                chk = True
            Case "dEHJKMQT=?MPSXZ["
                chk = True
            Case "dEHJRSUY=dABCHNQ"
                chk = True
            Case "dEHJRSVX=dABDGMS"
                chk = True
            Case "dEHJRSWZ=dABDKMR"
                chk = True
            Case "dEHKNUWZ=dABDKMT"
                chk = True
            Case "dEHKNUXY=dABEJhO"
                chk = True
            Case "dEHhNOPR=dABFIKP"
                chk = True
            Case "dEHhNOPT=dABJRUV"
                chk = True
            Case "dEJhTVYZ=dABJRWY"
                chk = True
            Case "dEMQSUWX=dABJRXZ"
                chk = True
            Case "dEMQSUYZ=dACDKh["
                chk = True
            Case "dENPQVYZ=dACEJhR"
                chk = True
            Case "dESTWXYZ=dACEJhT"
                chk = True
            Case "dFGJMSUV=dACKUWY"
                chk = True
            Case "dFGJMSWY=dACKUXZ"
                chk = True
            Case "dFGJMSXZ=dACKVWX"
                chk = True
            Case "dFGKhUVX=dADIMUV"
                chk = True
            Case "dFGKhUWY=dADIMWX"
                chk = True
            Case "dFGKhUWZ=dADIMYZ"
                chk = True
            Case "dFGQRTUV=dAEFMN["
                chk = True
            Case "dFGQRTWZ=dAFHOQR"
                chk = True
            Case "dFGQRTXY=dAFHOQT"
                chk = True
            ' Anything not listed, including an empty string, falls through here and is rejected.
            Case Else
                chk = False
        End Select

        ' chk is assigned in every branch of the Select, so the returned value always comes from
        ' the match above.
        Return chk
    End Function

End Class
