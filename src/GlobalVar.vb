''' <summary>
''' Holds application-wide state as public module fields: flags, sizes, layout integers and arrays
''' that any code in the project can read or change without qualifying the module name. Also
''' provides two unrelated text transforms. encode and decode pack a comma-separated list of numbers
''' from 0 to 99 into one character per number and expand it back, using two private lookup tables
''' that must mirror each other. Encode2 instead flips a fixed set of bits in each character's code
''' through BitEncrypt and its bit helpers. Field initializers set the starting values, and nothing
''' here resets them, so the values persist until other code reassigns them.
''' </summary>
Public Module GlobalVar
    ''' <summary>
    ''' comb starts as a 1 by 1 array holding only comb(0, 0), so any larger index throws until the
    ''' array is ReDim'd, and a ReDim without Preserve discards what was stored.
    ''' </summary>
    Public comb(0, 0) As Double
    Public userWheel As Boolean
    Public wheelOpen As Boolean = False
    Public lotteryDialogClosed As Boolean = False
    Public IsDelete As Boolean = False
    Public opendb As Boolean = False
    Public dbopen4analysis As Boolean = False
    Public hitPercent As Boolean = True
    ''' <summary>
    ''' These start at 49 and 6 and keep those values until something assigns them.
    ''' </summary>
    Public totalNumbers2 As Integer = 49
    Public numbersDrawn2 As Integer = 6
    Public LotteryName2 As String
    Public NFilename2 As String
    ''' <summary>
    ''' New String(6) {} creates seven slots, indices 0 through 6, each starting as Nothing.
    ''' </summary>
    Public vars2() As String = New String(6) {}
    Public criteria2 As String
    ''' <summary>
    ''' Like the arrays below, this starts with a single element at index 0 rather than as Nothing,
    ''' so reading index 0 works before any ReDim but any higher index throws
    ''' IndexOutOfRangeException.
    ''' </summary>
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

    ''' <summary>
    ''' In this combined declaration nc() is an array variable with no array behind it, so it stays
    ''' Nothing until assigned or ReDim'd, unlike nc2 above; the other names are plain Integers that
    ''' start at 0.
    ''' </summary>
    Public totalNumbers, numbersDrawn, nc(), Mode, drawCount, ticketcount As Integer
    ''' <summary>
    ''' lastDraws starts at 100, while the neighbouring Integer fields start at 0.
    ''' </summary>
    Public lastDraws As Integer = 100
    Public md As Integer
    Public xloc, yloc, xSize, ySize, rows, numberCount, zero, spacebetweenGroups As Integer
    Public xspace As Integer
    Public yspace As Integer
    Public fxsize As Integer
    Public fysize As Integer
    Public col, base, mode1, spacebetweenColumns As Integer
    Public about As Boolean = False
    Public print As Boolean = False
    ''' <summary>
    ''' Turns a comma-separated list of numbers from 0 to 99 into one character per number, using
    ''' NumberToCharacter. A number is written out only when a comma follows it, so the input must end with a
    ''' comma or its last value is dropped. For example, "3,17," gives "=K", while "3,17" gives only
    ''' "=".
    ''' </summary>
    Public Function encode(ByVal s As String) As String
        Dim i As Integer
        Dim temp As String
        Dim final As String
        ' Mid is 1-based, so the loop walks positions 1 through the length; final starts as
        ' Nothing, which & treats as empty text.
        For i = 1 To s.Length
            ' A comma ends the current number. The collected text must match a table case exactly,
            ' so "03" or " 3" matches no case and adds nothing, and so does the empty text between
            ' two adjacent commas.
            If Mid(s, i, 1) = "," Then
                final = final & NumberToCharacter(temp)
                ' Resetting temp keeps numbers apart; without it "3,17," would look up "3" and
                ' then "317".
                temp = ""
            Else
                temp = temp & Mid(s, i, 1)
            End If
        Next
        Encode = final
    End Function
    ''' <summary>
    ''' Each character is looked up on its own and expands to its number followed by a comma, so
    ''' decode("=K") gives "3,17,", which can go straight back into encode. Characters not in the
    ''' table add nothing.
    ''' </summary>
    Public Function decode(ByVal s As String) As String
        Dim i As Integer
        Dim final As String
        For i = 1 To s.Length
            final = final & CharacterToNumber(Mid(s, i, 1))
        Next
        decode = final
    End Function
    ''' <summary>
    ''' This table and CharacterToNumber must stay exact mirrors. Every change here needs the matching change
    ''' there, and no two numbers may share a character, or decode returns the wrong number.
    ''' </summary>
    Private Function NumberToCharacter(ByVal temp As String) As String
        ' Each number maps to a different character and every case string is distinct, so the
        ' order of the cases does not affect the result.
        Select Case temp
            Case "1"
                NumberToCharacter = ";"
            Case "2"
                NumberToCharacter = "#"
            Case "3"
                NumberToCharacter = "="
            Case "4"
                NumberToCharacter = "7"
            Case "5"
                NumberToCharacter = "?"
            Case "6"
                NumberToCharacter = "d"
            Case "7"
                NumberToCharacter = "A"
            Case "8"
                NumberToCharacter = "B"
            Case "9"
                NumberToCharacter = "C"
            Case "10"
                NumberToCharacter = "D"
            Case "11"
                NumberToCharacter = "E"
            Case "12"
                NumberToCharacter = "F"
            Case "13"
                NumberToCharacter = "G"
            Case "14"
                NumberToCharacter = "H"
            Case "15"
                NumberToCharacter = "I"
            Case "16"
                NumberToCharacter = "J"
            Case "17"
                NumberToCharacter = "K"
            Case "18"
                NumberToCharacter = "h"
            Case "19"
                NumberToCharacter = "M"
            Case "20"
                NumberToCharacter = "N"
            Case "21"
                NumberToCharacter = "O"
            Case "22"
                NumberToCharacter = "P"
            Case "23"
                NumberToCharacter = "Q"
            Case "24"
                NumberToCharacter = "R"
            Case "25"
                NumberToCharacter = "S"
            Case "26"
                NumberToCharacter = "T"
            Case "27"
                NumberToCharacter = "U"
            Case "28"
                NumberToCharacter = "V"
            Case "29"
                NumberToCharacter = "W"
            Case "30"
                NumberToCharacter = "X"
            Case "31"
                NumberToCharacter = "Y"
            Case "32"
                NumberToCharacter = "Z"
            Case "33"
                NumberToCharacter = "["
            Case "34"
                NumberToCharacter = "\"
            Case "35"
                NumberToCharacter = "]"
            Case "36"
                NumberToCharacter = "^"
            Case "37"
                NumberToCharacter = "_"
            Case "38"
                NumberToCharacter = "`"
            Case "39"
                NumberToCharacter = "a"
            Case "40"
                NumberToCharacter = "b"
            Case "41"
                NumberToCharacter = "c"
            Case "42"
                NumberToCharacter = "@"
            Case "43"
                NumberToCharacter = "e"
            Case "44"
                NumberToCharacter = "f"
            Case "45"
                NumberToCharacter = "g"
            Case "46"
                NumberToCharacter = "L"
            Case "47"
                NumberToCharacter = "i"
            Case "48"
                NumberToCharacter = "j"
            Case "49"
                NumberToCharacter = "k"
            Case "50"
                NumberToCharacter = "l"
            Case "51"
                NumberToCharacter = "m"
            Case "52"
                NumberToCharacter = "n"
            Case "53"
                NumberToCharacter = "o"
            Case "54"
                NumberToCharacter = "p"
            Case "55"
                NumberToCharacter = "q"
            Case "56"
                NumberToCharacter = "r"
            Case "57"
                NumberToCharacter = "s"
            Case "58"
                NumberToCharacter = "t"
            Case "59"
                NumberToCharacter = "u"
            Case "60"
                NumberToCharacter = "v"
            Case "61"
                NumberToCharacter = "w"
            Case "62"
                NumberToCharacter = "x"
            Case "63"
                NumberToCharacter = "y"
            Case "64"
                NumberToCharacter = "z"
            Case "65"
                NumberToCharacter = "{"
            Case "66"
                NumberToCharacter = "|"
            Case "67"
                NumberToCharacter = "}"
            Case "68"
                NumberToCharacter = "~"
            Case "69"
                ' Chr for codes 128 and up goes through the system ANSI code page, so the
                ' characters for 70 to 73 and 75 depend on it. CharacterToNumber builds its cases with the
                ' same Chr calls, so both tables agree on the same machine.
                NumberToCharacter = Chr(127)  'Asc-127
            Case "70"
                NumberToCharacter = Chr(128)
            Case "71"
                NumberToCharacter = Chr(129)
            Case "72"
                NumberToCharacter = Chr(130)
            Case "73"
                NumberToCharacter = Chr(131)
            Case "74"
                NumberToCharacter = ":"
            Case "75"
                NumberToCharacter = Chr(132)
            Case "76"
                NumberToCharacter = "9"
            Case "77"
                NumberToCharacter = "8"
            Case "78"
                NumberToCharacter = ">"
            Case "79"
                NumberToCharacter = "6"
            Case "80"
                NumberToCharacter = "5"
            Case "81"
                NumberToCharacter = "4"
            Case "82"
                NumberToCharacter = "3"
            Case "83"
                NumberToCharacter = "2"
            Case "84"
                NumberToCharacter = "1"
            Case "85"
                NumberToCharacter = "0"
            Case "86"
                NumberToCharacter = "/"
            Case "87"
                NumberToCharacter = "."
            Case "88"
                NumberToCharacter = "-"
            Case "89"
                NumberToCharacter = ","
            Case "90"
                NumberToCharacter = "+"
            Case "91"
                NumberToCharacter = "*"
            Case "92"
                NumberToCharacter = ")"
            Case "93"
                NumberToCharacter = "("
            Case "94"
                NumberToCharacter = "'"
            Case "95"
                NumberToCharacter = "&"
            Case "96"
                NumberToCharacter = "%"
            Case "97"
                NumberToCharacter = "$"
            Case "98"
                NumberToCharacter = "<"
            Case "99"
                NumberToCharacter = """"
            ' "0" is listed last but behaves like any other case; it maps to "!".
            Case "0"
                NumberToCharacter = "!"
            ' This case has no body, so a lone comma returns Nothing, just like text that no case
            ' matches. encode never passes one, because it splits its input on commas.
            Case ","

        End Select
    End Function
    ''' <summary>
    ''' This function inverts the table above. Digits and punctuation are encodings too: "7" decodes
    ''' to 4, "1" to 84 and "," to 89. Encoded text therefore must not be split on commas or read as
    ''' numbers.
    ''' </summary>
    Private Function CharacterToNumber(ByVal temp As String) As String
        ' These cases depend on binary, case-sensitive string comparison, which is the default
        ' Option Compare setting. Under Option Compare Text, "h" would match the earlier "H" case
        ' and decode to 14 instead of 18.
        Select Case temp
            Case ";"
                CharacterToNumber = "1,"
            Case "#"
                CharacterToNumber = "2,"
            Case "="
                CharacterToNumber = "3,"
            Case "7"
                CharacterToNumber = "4,"
            Case "?"
                CharacterToNumber = "5,"
            Case "d"
                CharacterToNumber = "6,"
            Case "A"
                CharacterToNumber = "7,"
            Case "B"
                CharacterToNumber = "8,"
            Case "C"
                CharacterToNumber = "9,"
            Case "D"
                CharacterToNumber = "10,"
            Case "E"
                CharacterToNumber = "11,"
            Case "F"
                CharacterToNumber = "12,"
            Case "G"
                CharacterToNumber = "13,"
            Case "H"
                CharacterToNumber = "14,"
            Case "I"
                CharacterToNumber = "15,"
            Case "J"
                CharacterToNumber = "16,"
            Case "K"
                CharacterToNumber = "17,"
            Case "h"
                CharacterToNumber = "18,"
            Case "M"
                CharacterToNumber = "19,"
            Case "N"
                CharacterToNumber = "20,"
            Case "O"
                CharacterToNumber = "21,"
            Case "P"
                CharacterToNumber = "22,"
            Case "Q"
                CharacterToNumber = "23,"
            Case "R"
                CharacterToNumber = "24,"
            Case "S"
                CharacterToNumber = "25,"
            Case "T"
                CharacterToNumber = "26,"
            Case "U"
                CharacterToNumber = "27,"
            Case "V"
                CharacterToNumber = "28,"
            Case "W"
                CharacterToNumber = "29,"
            Case "X"
                CharacterToNumber = "30,"
            Case "Y"
                CharacterToNumber = "31,"
            Case "Z"
                CharacterToNumber = "32,"
            Case "["
                CharacterToNumber = "33,"
            Case "\"
                CharacterToNumber = "34,"
            Case "]"
                CharacterToNumber = "35,"
            Case "^"
                CharacterToNumber = "36,"
            Case "_"
                CharacterToNumber = "37,"
            Case "`"
                CharacterToNumber = "38,"
            Case "a"
                CharacterToNumber = "39,"
            Case "b"
                CharacterToNumber = "40,"
            Case "c"
                CharacterToNumber = "41,"
            Case "@"
                CharacterToNumber = "42,"
            Case "e"
                CharacterToNumber = "43,"
            Case "f"
                CharacterToNumber = "44,"
            Case "g"
                CharacterToNumber = "45,"
            Case "L"
                CharacterToNumber = "46,"
            Case "i"
                CharacterToNumber = "47,"
            Case "j"
                CharacterToNumber = "48,"
            Case "k"
                CharacterToNumber = "49,"
            Case "l"
                CharacterToNumber = "50,"
            Case "m"
                CharacterToNumber = "51,"
            Case "n"
                CharacterToNumber = "52,"
            Case "o"
                CharacterToNumber = "53,"
            Case "p"
                CharacterToNumber = "54,"
            Case "q"
                CharacterToNumber = "55,"
            Case "r"
                CharacterToNumber = "56,"
            Case "s"
                CharacterToNumber = "57,"
            Case "t"
                CharacterToNumber = "58,"
            Case "u"
                CharacterToNumber = "59,"
            Case "v"
                CharacterToNumber = "60,"
            Case "w"
                CharacterToNumber = "61,"
            Case "x"
                CharacterToNumber = "62,"
            Case "y"
                CharacterToNumber = "63,"
            Case "z"
                CharacterToNumber = "64,"
            Case "{"
                CharacterToNumber = "65,"
            Case "|"
                CharacterToNumber = "66,"
            Case "}"
                CharacterToNumber = "67,"
            Case "~"
                CharacterToNumber = "68,"
            ' A Case can hold an expression, so Chr(127) through Chr(132) are evaluated when the
            ' Select runs and give the same characters NumberToCharacter produced on this machine.
            Case Chr(127)
                CharacterToNumber = "69,"
            Case Chr(128)
                CharacterToNumber = "70,"
            Case Chr(129)
                CharacterToNumber = "71,"
            Case Chr(130)
                CharacterToNumber = "72,"
            Case Chr(131)
                CharacterToNumber = "73,"
            Case ":"
                CharacterToNumber = "74,"
            Case Chr(132)
                CharacterToNumber = "75,"
            Case "9"
                CharacterToNumber = "76,"
            Case "8"
                CharacterToNumber = "77,"
            Case ">"
                CharacterToNumber = "78,"
            Case "6"
                CharacterToNumber = "79,"
            Case "5"
                CharacterToNumber = "80,"
            Case "4"
                CharacterToNumber = "81,"
            Case "3"
                CharacterToNumber = "82,"
            Case "2"
                CharacterToNumber = "83,"
            Case "1"
                CharacterToNumber = "84,"
            Case "0"
                CharacterToNumber = "85,"
            Case "/"
                CharacterToNumber = "86,"
            Case "."
                CharacterToNumber = "87,"
            Case "-"
                CharacterToNumber = "88,"
            Case ","
                CharacterToNumber = "89,"
            Case "+"
                CharacterToNumber = "90,"
            Case "*"
                CharacterToNumber = "91,"
            Case ")"
                CharacterToNumber = "92,"
            Case "("
                CharacterToNumber = "93,"
            Case "'"
                CharacterToNumber = "94,"
            Case "&"
                CharacterToNumber = "95,"
            Case "%"
                CharacterToNumber = "96,"
            Case "$"
                CharacterToNumber = "97,"
            Case "<"
                CharacterToNumber = "98,"
            Case """"
                CharacterToNumber = "99,"
            Case "!"
                CharacterToNumber = "0,"
        End Select
    End Function
    ''' <summary>
    ''' For every character, flips each listed bit of its character code, walking parm in order, and
    ''' then turns the code back into a character.
    ''' </summary>
    Private Function BitEncrypt(ByVal strEnc As String, _
                      ByVal ParamArray parm() As Long) As String
        Dim intAscii As Long, i As Long, j As Long
        Dim lstBit As Long, strChar As String, strEncode As String
        For i = 1 To Len(strEnc)
            strChar = Mid(strEnc, i, 1)
            ' Asc and Chr both go through the system ANSI code page for codes above 127, so the
            ' output, and whether a second pass restores the input, depends on that code page.
            intAscii = Asc(strChar)
            For j = 0 To UBound(parm)
                ' Exit For leaves only the inner loop, so for every character the bit indices
                ' after the first one above 7 are ignored; for example, (1, 9, 3) flips only bit
                ' 1.
                If parm(j) > 7 Then Exit For
                ' Set bits go to UnSetBit, which clears them with Xor, and clear bits go to
                ' SetBit, so each listed bit is flipped. A bit listed twice is flipped back.
                If Not IsBitSet(intAscii, parm(j)) Then
                    intAscii = SetBit(intAscii, parm(j))
                Else
                    intAscii = UnSetBit(intAscii, parm(j))
                End If
            Next
            ' Only bits 0 to 7 are ever changed, so a code from 0 to 255 stays in that range when
            ' passed to Chr.
            strEncode = strEncode & Chr(intAscii)
        Next
        BitEncrypt = strEncode
    End Function

    Private Function IsBitSet(ByVal intAscii As Long, _
                       ByVal intBit As Long) As Boolean
        ' 2 ^ intBit is a Double; CInt turns it into an Integer mask, so bit 3 gives 8, and the
        ' And result is nonzero only when that bit is set.
        IsBitSet = ((intAscii And CInt(2 ^ intBit)) <> 0)
    End Function

    Private Function SetBit(ByVal intAscii As Long, _
                       ByVal bit As Long) As Long
        ' Or turns the masked bit on and leaves every other bit unchanged.
        SetBit = CInt(intAscii) Or CInt(2 ^ bit)
    End Function

    Private Function UnSetBit(ByVal intAscii As Long, _
                       ByVal bit As Long) As Long
        ' Xor flips the masked bit. BitEncrypt calls this only when the bit is already set, so
        ' here it always clears the bit.
        UnSetBit = intAscii Xor CInt(2 ^ bit)
    End Function
    ''' <summary>
    ''' Flips bits 1, 3 and 7, which is the same as Xor with 2 + 8 + 128 = 138. For example, "A"
    ''' (65, binary 01000001) becomes 65 Xor 138 = 203 (11001011), so the result is Chr(203).
    ''' Running Encode2 again flips the same bits back wherever Asc(Chr(203)) returns 203.
    ''' </summary>
    Public Function Encode2(ByVal s As String) As String
        Dim test As String
        test = s
        ' Dim bits(2) creates three elements, indices 0 to 2, one for each bit index to flip.
        Dim bits(2) As Long
        bits(0) = 1
        bits(1) = 3
        bits(2) = 7
        ' A Long array passed to a ParamArray parameter is handed over as parm itself, so
        ' BitEncrypt sees the three indices in order 1, 3, 7.
        Encode2 = BitEncrypt(test, bits)
    End Function
End Module
