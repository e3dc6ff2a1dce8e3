''' <summary>
''' This checks that GlobalVar.decode gives back the line that GlobalVar.encode encoded.
''' </summary>
Public Class FileFormatTests
    <Fact>
    Public Sub EncodeThenDecodeGivesTheDrawLineBack()
        Dim line As String = "5,3,7,4,11,23,30,42,49,17,70,75,99,0,"
        Assert.Equal(line, GlobalVar.decode(GlobalVar.encode(line)))
    End Sub
End Class
