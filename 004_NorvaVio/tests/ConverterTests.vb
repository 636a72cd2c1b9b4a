''' <summary>
''' Checks String_to_hex on upper- and lowercase text, and Bytes_to_Unicode_string_len on a
''' terminated and an unterminated buffer.
''' </summary>
Public Class ConverterTests

    <Fact>
    Public Sub String_to_hexWeighsFourDigitsAndIgnoresTheRestOrReadsZero()
        Assert.Equal(&H1A2FL, String_to_hex("1A2F"))
        Assert.Equal(&H1A3L, String_to_hex("1A3"))
        Assert.Equal(&HFFFFL, String_to_hex("FFFF"))
        ' Five digits keep only the last four: 12345 gives &H2345.
        Assert.Equal(&H2345L, String_to_hex("12345"))
        Assert.Equal(0L, String_to_hex("1a"))
    End Sub

    <Fact>
    Public Sub Bytes_to_Unicode_string_lenCountsUpToTheTerminatorOrFifty()
        Dim bytes(99) As Byte
        bytes(0) = 65
        bytes(2) = 66
        ' Bytes 65,0,66,0 are two UTF-16 characters, and the zero character after them ends the
        ' count at 2.
        Assert.Equal(2, Bytes_to_Unicode_string_len(bytes))
        Assert.Equal(50, Bytes_to_Unicode_string_len(Enumerable.Repeat(CByte(65), 100).ToArray()))
    End Sub

End Class
