Imports System.Math
''' <summary>
''' Reads up to four uppercase hex digits from the right. For "1A2F": 15 + 2*16 + 10*256 + 1*4096 =
''' 6703. Digits left of the fourth are ignored, and empty input gives 0.
''' </summary>
Module converter

    Public index As Integer
    Public Hex_to_Decvalue As Int64
    Public Check_PortVal As Int64
    Public converter_value As Int16
    '***********convert hex to Dec*****------------------------------------

    Public Function String_to_hex(ByVal hex4d As String) As Long

        Dim B4hex As Integer = Len(hex4d)

        Dim result As Int64
        Dim value As Int64
        Dim value_array As String
        Dim D4hex As Int64 = 0
        For index As Integer = 0 To B4hex - 1

            value_array = Mid(hex4d, B4hex - index, 1)
            Select Case value_array
                Case "0" To "9"
                    value = CShort(value_array)
                Case "A"
                    value = 10
                Case "B"
                    value = 11
                Case "C"
                    value = 12
                Case "D"
                    value = 13
                Case "E"
                    value = 14
                Case "F"
                    value = 15
                Case Else
                    ' A lowercase letter or any other non-hex character ends the call and returns
                    ' the default 0.
                    Exit Function
            End Select

            If index = 1 Then
                D4hex = CShort(D4hex + value * 16)
            Else
                If index = 2 Then
                    D4hex = CShort(D4hex + value * 256)
                Else
                    If index = 3 Then
                        ' Kept in Int64 without CShort because the total can reach 65535, which is
                        ' beyond Int16.
                        result = value * 4096
                        result = D4hex + result
                        D4hex = result

                    Else

                        If index = 0 Then D4hex = CShort(value)

                    End If

                End If
            End If

        Next index

        String_to_hex = D4hex
    End Function
    '********************************************************************
End Module
