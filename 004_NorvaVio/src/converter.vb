' Provides two decoders: one counts UTF-16 characters before a two-byte zero terminator, the other
' turns up to four uppercase hexadecimal digits into a number.
Imports System.Math
Module converter
    Public Hex_to_Decvalue As Long
    Public index As Integer
    Public Check_PortVal As Long
    Public converter_value As Int16
    ''' <summary>
    ''' Checks at most 50 characters; with no terminator it returns 50, and the array then needs 100
    ''' bytes. E.g. bytes 41 00 42 00 00 00 give 2.
    ''' </summary>
    Public Function Bytes_to_Unicode_string_len(bytes() As Byte) As Integer
        Dim string_len As Integer
        For string_len = 0 To 49
            If (bytes(2 * string_len) = 0) And (bytes(2 * string_len + 1) = 0) Then
                Exit For
            End If
        Next
        Return string_len
    End Function

    Public Function String_to_hex(hex4d As String) As Long
        Dim MyLen As Integer
        Dim MyChar As String
        Dim CharIndex As Integer
        Dim MyVal As Long
        Dim Digits2Calculate As Long

        MyLen = Len(hex4d)
        Digits2Calculate = 0
        For CharIndex = 0 To MyLen - 1
            ' Reads right to left, so CharIndex is the digit's place value; e.g. "1A3" gives 3 +
            ' 10*16 + 1*256 = 419.
            MyChar = Mid(hex4d, MyLen - CharIndex, 1)
            Select Case MyChar
                Case "0" To "9"
                    MyVal = CShort(MyChar)
                Case "A"
                    MyVal = 10
                Case "B"
                    MyVal = 11
                Case "C"
                    MyVal = 12
                Case "D"
                    MyVal = 13
                Case "E"
                    MyVal = 14
                Case "F"
                    MyVal = 15
                Case Else
                    ' A lowercase letter or any other non-hex character ends the function early,
                    ' returning 0.
                    Exit Function
            End Select

            ' Only places 0 to 3 are added, so characters beyond the fourth from the right are
            ' ignored.
            If CharIndex = 1 Then
                Digits2Calculate = CShort(Digits2Calculate + (MyVal * 16))
            ElseIf CharIndex = 2 Then
                Digits2Calculate = CShort(Digits2Calculate + (MyVal * 256))
            ElseIf CharIndex = 3 Then
                Digits2Calculate = Digits2Calculate + MyVal * 4096
            ElseIf CharIndex = 0 Then
                Digits2Calculate = MyVal
            End If
        Next
        String_to_hex = Digits2Calculate
    End Function

End Module
