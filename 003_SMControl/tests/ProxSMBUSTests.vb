''' <summary>
''' Checks controller discovery, reads, writes and hex parsing against device data that the
''' constructor puts in a temp folder named by STUBS_DATA. SM_control runs before each transfer, the
''' same order Main in Example uses.
''' </summary>
Public Class ProxSMBUSTests

    ' The device's first bytes; the stand-in keeps writes for the whole run, so the write test
    ' uses an index that the read test leaves alone.
    Public Sub New()
        Dim data As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        File.WriteAllText(Path.Combine(data, "WinIo.txt"), "A0 11 22 33 44 55 66" & vbLf)
        Environment.SetEnvironmentVariable("STUBS_DATA", data)
    End Sub

    <Fact>
    Public Sub SM_controlFindsTheControllerThroughPciConfiguration()
        Assert.Equal("400", ProxSMBUS.SM_control())
    End Sub

    <Fact>
    Public Sub SM_ReadReadsTheBytesUpToTheLastIndex()
        ProxSMBUS.SM_control()
        Dim bytes As Byte() = ProxSMBUS.SM_Read("A1", "4")
        ' Index 5 stays 0 although the file holds 66 there: only indexes 0 through 4 are read.
        Assert.Equal(New Byte() {&H11, &H22, &H33, &H44, &H55, 0}, bytes.Take(6).ToArray())
    End Sub

    <Fact>
    Public Sub SM_WriteWritesAByteThatIsReadBack()
        ProxSMBUS.SM_control()
        Assert.Equal(&H7F, ProxSMBUS.SM_Write("A0", "A", "7F"))
        ' Index A is 10, so reading through A includes the written byte.
        Assert.Equal(&H7F, ProxSMBUS.SM_Read("A1", "A")(10))
    End Sub

    <Fact>
    Public Sub String_to_hexWeighsEachDigitByItsPlaceAndReadsOtherTextAsZero()
        Assert.Equal(31, String_to_hex("1F"))
        Assert.Equal(&H1A2F, String_to_hex("1A2F"))
        ' Lowercase f makes the whole result 0, not 16.
        Assert.Equal(0, String_to_hex("1f"))
        Assert.Equal(0, String_to_hex("G"))
        Assert.Equal(0, String_to_hex(""))
    End Sub

End Class
