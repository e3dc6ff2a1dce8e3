Public Module GlobalVar
    Public comb(0, 0) As Double
    Public userw As Boolean
    Public wopen As Boolean = False
    Public stup As Boolean = False
    Public IsDelete As Boolean = False
    Public opendb As Boolean = False
    Public dbopen4analysis As Boolean = False
    Public hitPercent As Boolean = True
    Public tttotal2 As Integer = 49
    Public dddrawn2 As Integer = 6
    Public LotteryName2 As String
    Public NFilename2 As String
    ''' <summary>
    ''' Upper bound 6 gives seven slots, indexes 0 through 6.
    ''' </summary>
    Public vars2() As String = New String(6) {}
    Public criteria2 As String
    Public nc2(0) As Integer
    Public consecG(0) As Integer
    Public CG(0) As Integer
    Public RG(0) As Integer
    Public spdG(0) As Integer
    Public EOG(0) As Integer
    Public sumG(0) As Integer


    Public LHG(0) As Integer
    Public LHG2(0) As String
    Public consecG2(0) As String
    Public CG2(0) As String
    Public RG2(0) As String
    Public spdG2(0) As String
    Public EOG2(0) As String
    Public sumG2(0) As String

    Public tttotal, dddrawn, nc(), Mode, odc9, ticketcount As Integer
    Public ddx As Integer = 100
    Public md As Integer
    Public xloc, yloc, xSize, ySize, rows, numbers69, zero, spacebetweenGroups As Integer
    Public xspace As Integer
    Public yspace As Integer
    Public fxsize As Integer
    Public fysize As Integer
    Public col, base, mode1, spacebetweenColumns As Integer
    Public about As Boolean = False
    Public print As Boolean = False
    ''' <summary>
    ''' Turns a comma-separated list of numbers from 0 to 99 into one character per number, using
    ''' hld69. A number is written out only when a comma follows it, so the input must end with a
    ''' comma or its last value is dropped. For example, "3,17," gives "=K", while "3,17" gives only
    ''' "=".
    ''' </summary>
    Public Function encode(ByVal s As String) As String
        Dim i As Integer
        Dim temp As String
        Dim final As String
        For i = 1 To s.Length
            If Mid(s, i, 1) = "," Then
                ' Tokens are matched as exact strings. " 5" or "05" matches no case, so it adds
                ' nothing and the number disappears without any error.
                final = final & hld69(temp)
                temp = ""
            Else
                temp = temp & Mid(s, i, 1)
            End If
        Next
        Encode = final
    End Function
    ''' <summary>
    ''' Reverses encode one character at a time. Every value comes back followed by a comma, so "=K"
    ''' gives "3,17,", which is again valid input for encode. Characters with no case add nothing.
    ''' </summary>
    Public Function decode(ByVal s As String) As String
        Dim i As Integer
        Dim final As String
        For i = 1 To s.Length
            final = final & hld96(Mid(s, i, 1))
        Next
        decode = final
    End Function
    ''' <summary>
    ''' This table and hld96 must stay exact mirrors. Every change here needs the matching change
    ''' there, and no two numbers may share a character, or decode returns the wrong number.
    ''' </summary>
    Private Function hld69(ByVal temp As String) As String
        ' The cases rely on case-sensitive binary comparison. "d" and "D", and "h" and "H", stand
        ' for different numbers and would collide under Option Compare Text.
        Select Case temp
            Case "1"
                hld69 = ";"
            Case "2"
                hld69 = "#"
            Case "3"
                hld69 = "="
            Case "4"
                hld69 = "7"
            Case "5"
                hld69 = "?"
            Case "6"
                hld69 = "d"
            Case "7"
                hld69 = "A"
            Case "8"
                hld69 = "B"
            Case "9"
                hld69 = "C"
            Case "10"
                hld69 = "D"
            Case "11"
                hld69 = "E"
            Case "12"
                hld69 = "F"
            Case "13"
                hld69 = "G"
            Case "14"
                hld69 = "H"
            Case "15"
                hld69 = "I"
            Case "16"
                hld69 = "J"
            Case "17"
                hld69 = "K"
            Case "18"
                hld69 = "h"
            Case "19"
                hld69 = "M"
            Case "20"
                hld69 = "N"
            Case "21"
                hld69 = "O"
            Case "22"
                hld69 = "P"
            Case "23"
                hld69 = "Q"
            Case "24"
                hld69 = "R"
            Case "25"
                hld69 = "S"
            Case "26"
                hld69 = "T"
            Case "27"
                hld69 = "U"
            Case "28"
                hld69 = "V"
            Case "29"
                hld69 = "W"
            Case "30"
                hld69 = "X"
            Case "31"
                hld69 = "Y"
            Case "32"
                hld69 = "Z"
            Case "33"
                hld69 = "["
            Case "34"
                hld69 = "\"
            Case "35"
                hld69 = "]"
            Case "36"
                hld69 = "^"
            Case "37"
                hld69 = "_"
            Case "38"
                hld69 = "`"
            Case "39"
                hld69 = "a"
            Case "40"
                hld69 = "b"
            Case "41"
                hld69 = "c"
            Case "42"
                hld69 = "@"
            Case "43"
                hld69 = "e"
            Case "44"
                hld69 = "f"
            Case "45"
                hld69 = "g"
            Case "46"
                hld69 = "L"
            Case "47"
                hld69 = "i"
            Case "48"
                hld69 = "j"
            Case "49"
                hld69 = "k"
            Case "50"
                hld69 = "l"
            Case "51"
                hld69 = "m"
            Case "52"
                hld69 = "n"
            Case "53"
                hld69 = "o"
            Case "54"
                hld69 = "p"
            Case "55"
                hld69 = "q"
            Case "56"
                hld69 = "r"
            Case "57"
                hld69 = "s"
            Case "58"
                hld69 = "t"
            Case "59"
                hld69 = "u"
            Case "60"
                hld69 = "v"
            Case "61"
                hld69 = "w"
            Case "62"
                hld69 = "x"
            Case "63"
                hld69 = "y"
            Case "64"
                hld69 = "z"
            Case "65"
                hld69 = "{"
            Case "66"
                hld69 = "|"
            Case "67"
                hld69 = "}"
            Case "68"
                hld69 = "~"
            Case "69"
                ' Chr for codes 128 and up goes through the system ANSI code page, so the
                ' characters for 70 to 73 and 75 depend on it. hld96 builds its cases with the
                ' same Chr calls, so both tables agree on the same machine.
                hld69 = Chr(127)  'Asc-127
            Case "70"
                hld69 = Chr(128)
            Case "71"
                hld69 = Chr(129)
            Case "72"
                hld69 = Chr(130)
            Case "73"
                hld69 = Chr(131)
            Case "74"
                hld69 = ":"
            Case "75"
                hld69 = Chr(132)
            Case "76"
                hld69 = "9"
            Case "77"
                hld69 = "8"
            Case "78"
                hld69 = ">"
            Case "79"
                hld69 = "6"
            Case "80"
                hld69 = "5"
            Case "81"
                hld69 = "4"
            Case "82"
                hld69 = "3"
            Case "83"
                hld69 = "2"
            Case "84"
                hld69 = "1"
            Case "85"
                hld69 = "0"
            Case "86"
                hld69 = "/"
            Case "87"
                hld69 = "."
            Case "88"
                hld69 = "-"
            Case "89"
                hld69 = ","
            Case "90"
                hld69 = "+"
            Case "91"
                hld69 = "*"
            Case "92"
                hld69 = ")"
            Case "93"
                hld69 = "("
            Case "94"
                hld69 = "'"
            Case "95"
                hld69 = "&"
            Case "96"
                hld69 = "%"
            Case "97"
                hld69 = "$"
            Case "98"
                hld69 = "<"
            Case "99"
                hld69 = """"
            Case "0"
                hld69 = "!"
            Case ","

        End Select
    End Function
    ''' <summary>
    ''' Each result carries its own trailing comma, so the joined results form a list that encode
    ''' accepts again.
    ''' </summary>
    Private Function hld96(ByVal temp As String) As String
        Select Case temp
            Case ";"
                hld96 = "1,"
            Case "#"
                hld96 = "2,"
            Case "="
                hld96 = "3,"
            Case "7"
                hld96 = "4,"
            Case "?"
                hld96 = "5,"
            Case "d"
                hld96 = "6,"
            Case "A"
                hld96 = "7,"
            Case "B"
                hld96 = "8,"
            Case "C"
                hld96 = "9,"
            Case "D"
                hld96 = "10,"
            Case "E"
                hld96 = "11,"
            Case "F"
                hld96 = "12,"
            Case "G"
                hld96 = "13,"
            Case "H"
                hld96 = "14,"
            Case "I"
                hld96 = "15,"
            Case "J"
                hld96 = "16,"
            Case "K"
                hld96 = "17,"
            Case "h"
                hld96 = "18,"
            Case "M"
                hld96 = "19,"
            Case "N"
                hld96 = "20,"
            Case "O"
                hld96 = "21,"
            Case "P"
                hld96 = "22,"
            Case "Q"
                hld96 = "23,"
            Case "R"
                hld96 = "24,"
            Case "S"
                hld96 = "25,"
            Case "T"
                hld96 = "26,"
            Case "U"
                hld96 = "27,"
            Case "V"
                hld96 = "28,"
            Case "W"
                hld96 = "29,"
            Case "X"
                hld96 = "30,"
            Case "Y"
                hld96 = "31,"
            Case "Z"
                hld96 = "32,"
            Case "["
                hld96 = "33,"
            Case "\"
                hld96 = "34,"
            Case "]"
                hld96 = "35,"
            Case "^"
                hld96 = "36,"
            Case "_"
                hld96 = "37,"
            Case "`"
                hld96 = "38,"
            Case "a"
                hld96 = "39,"
            Case "b"
                hld96 = "40,"
            Case "c"
                hld96 = "41,"
            Case "@"
                hld96 = "42,"
            Case "e"
                hld96 = "43,"
            Case "f"
                hld96 = "44,"
            Case "g"
                hld96 = "45,"
            Case "L"
                hld96 = "46,"
            Case "i"
                hld96 = "47,"
            Case "j"
                hld96 = "48,"
            Case "k"
                hld96 = "49,"
            Case "l"
                hld96 = "50,"
            Case "m"
                hld96 = "51,"
            Case "n"
                hld96 = "52,"
            Case "o"
                hld96 = "53,"
            Case "p"
                hld96 = "54,"
            Case "q"
                hld96 = "55,"
            Case "r"
                hld96 = "56,"
            Case "s"
                hld96 = "57,"
            Case "t"
                hld96 = "58,"
            Case "u"
                hld96 = "59,"
            Case "v"
                hld96 = "60,"
            Case "w"
                hld96 = "61,"
            Case "x"
                hld96 = "62,"
            Case "y"
                hld96 = "63,"
            Case "z"
                hld96 = "64,"
            Case "{"
                hld96 = "65,"
            Case "|"
                hld96 = "66,"
            Case "}"
                hld96 = "67,"
            Case "~"
                hld96 = "68,"
            Case Chr(127)
                hld96 = "69,"
            Case Chr(128)
                hld96 = "70,"
            Case Chr(129)
                hld96 = "71,"
            Case Chr(130)
                hld96 = "72,"
            Case Chr(131)
                hld96 = "73,"
            Case ":"
                hld96 = "74,"
            Case Chr(132)
                hld96 = "75,"
            Case "9"
                hld96 = "76,"
            Case "8"
                hld96 = "77,"
            Case ">"
                hld96 = "78,"
            Case "6"
                hld96 = "79,"
            Case "5"
                hld96 = "80,"
            Case "4"
                hld96 = "81,"
            Case "3"
                hld96 = "82,"
            Case "2"
                hld96 = "83,"
            Case "1"
                hld96 = "84,"
            Case "0"
                hld96 = "85,"
            Case "/"
                hld96 = "86,"
            Case "."
                hld96 = "87,"
            Case "-"
                hld96 = "88,"
            Case ","
                hld96 = "89,"
            Case "+"
                hld96 = "90,"
            Case "*"
                hld96 = "91,"
            Case ")"
                hld96 = "92,"
            Case "("
                hld96 = "93,"
            Case "'"
                hld96 = "94,"
            Case "&"
                hld96 = "95,"
            Case "%"
                hld96 = "96,"
            Case "$"
                hld96 = "97,"
            Case "<"
                hld96 = "98,"
            Case """"
                hld96 = "99,"
            Case "!"
                hld96 = "0,"
        End Select
    End Function
    ''' <summary>
    ''' Flips each listed bit of every character code. Set bits are cleared and clear bits are set,
    ''' which equals an XOR with the sum of their weights. Running the same bit list over the output
    ''' flips the same bits back.
    ''' </summary>
    Private Function BitEncrypt(ByVal strEnc As String, _
                      ByVal ParamArray parm() As Long) As String
        Dim intAscii As Long, i As Long, j As Long
        Dim lstBit As Long, strChar As String, strEncode As String
        For i = 1 To Len(strEnc)
            strChar = Mid(strEnc, i, 1)
            intAscii = Asc(strChar)
            For j = 0 To UBound(parm)
                ' Only bit numbers 0 to 7 are meant here. The first number above 7 ends the loop,
                ' so any entries after it are skipped for that character, even valid ones.
                If parm(j) > 7 Then Exit For
                If Not IsBitSet(intAscii, parm(j)) Then
                    intAscii = SetBit(intAscii, parm(j))
                Else
                    ' This branch is reached only when the bit is already set, so the Xor in
                    ' UnSetBit always clears it.
                    intAscii = UnSetBit(intAscii, parm(j))
                End If
            Next
            strEncode = strEncode & Chr(intAscii)
        Next
        BitEncrypt = strEncode
    End Function

    Private Function IsBitSet(ByVal intAscii As Long, _
                       ByVal intBit As Long) As Boolean
        ' 2 ^ intBit is a Double, and CInt turns it into the mask: 1 for bit 0, up to 128 for bit
        ' 7.
        IsBitSet = ((intAscii And CInt(2 ^ intBit)) <> 0)
    End Function

    Private Function SetBit(ByVal intAscii As Long, _
                       ByVal bit As Long) As Long
        SetBit = CInt(intAscii) Or CInt(2 ^ bit)
    End Function

    Private Function UnSetBit(ByVal intAscii As Long, _
                       ByVal bit As Long) As Long
        UnSetBit = intAscii Xor CInt(2 ^ bit)
    End Function
    ''' <summary>
    ''' Flips bits 1, 3 and 7, a mask of 2 + 8 + 128 = 138. For example, "A" (65) becomes code 203,
    ''' because 65 Xor 138 = 203.
    ''' </summary>
    Public Function Encode2(ByVal s As String) As String
        Dim test As String
        test = s
        Dim bits(2) As Long
        bits(0) = 1
        bits(1) = 3
        bits(2) = 7
        Encode2 = BitEncrypt(test, bits)
    End Function
End Module
