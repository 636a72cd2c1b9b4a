''' <summary>
''' Declares entry points from WinIo.dll for port and physical-memory access, along with a kernel32
''' Sleep declaration, some shared public fields, and a parser that turns uppercase hex text into an
''' Integer. ProxSMBUS calls InitializeWinIo in SM_control, and every later port access in that
''' class goes through GetPortVal and SetPortVal. The class passes a bSize of 1 or 4 as the byte
''' count of each access. It also uses the shared index field as its own loop counter.
''' </summary>
Module Module1

    ' Module Funcions
    ' WinIo port and physical memory access
    'Reference:
    'http://www.codeproject.com/KB/IP/InpOut32_NET.aspx
    Public Declare Function GetPhysLong Lib "WinIo.dll" ( ByVal PhysAddr As IntPtr,  ByRef PhysVal As Int64) As Boolean
    Public Declare Function SetPhysLong Lib "WinIo.dll" (ByVal PhysAddr As IntPtr, ByVal PhysVal As Integer) As Boolean
    Public Declare Function GetPortVal Lib "WinIo.dll" (ByVal PortAddr As Integer, ByRef PortVal As Integer, ByVal bSize As Byte) As Boolean
    Public Declare Function SetPortVal Lib "WinIo.dll" (ByVal PortAddr As Integer, ByVal PortVal As Integer, ByVal bSize As Byte) As Boolean
    Public Declare Function InitializeWinIo Lib "WinIo.dll" () As Boolean
    Public Declare Function ShutdownWinIo Lib "WinIo.dll" () As Boolean
    Public Declare Function InstallWinIoDriver Lib "WinIo.dll" (ByVal DriverPath As String, ByVal Mode As Integer) As Boolean
    Public Declare Function RemoveWinIoDriver Lib "WinIo.dll" () As Boolean

    Private Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Long)
    Public Hex_to_Decvalue As Long
    ''' <summary>
    ''' ProxSMBUS.SM_Read uses this shared field as its loop variable and SM_Write also assigns it,
    ''' so any concurrent caller sees it change.
    ''' </summary>
    Public index As Integer
    Public Check_PortVal As Long
    Public converter_value As Short

    ''' <summary>
    ''' Parses uppercase hex digits only. An empty string skips the loop and returns 0. Any other
    ''' character, including lowercase a to f, hits Exit Function, which also returns 0.
    ''' </summary>
    Public Function String_to_hex(ByVal hex4d As String) As Integer
        Dim place As Integer
        Dim length As Integer
        Dim digit As String
        ' This local hides the module field of the same name, so the parser never changes that
        ' field.
        Dim converter_value As Integer
        Dim hex_value As Integer
        length = Len(hex4d)
        hex_value = 0
        For place = 0 To length - 1
            ' Reads the characters from right to left. For "1F" with a length of 2, place 0 gives
            ' Mid(...,2,1) = "F" and place 1 gives "1".
            digit = Mid(hex4d, length - place, 1)
            Select Case digit
                Case "0" To "9"
                    converter_value = CShort(digit)
                Case "A"
                    converter_value = 10
                Case "B"
                    converter_value = 11
                Case "C"
                    converter_value = 12
                Case "D"
                    converter_value = 13
                Case "E"
                    converter_value = 14
                Case "F"
                    converter_value = 15
                Case Else
                    Exit Function
            End Select
            ' The first digit read sets the value, and each later digit adds its own value times
            ' 16 to the power of its place. Example: "1F" gives 15, then 15 + 1 * 16 = 31.
            If place > 0 Then
                ' 16 ^ place is a Double, so the sum is converted back to Integer on assignment. A
                ' value above Integer.MaxValue, such as "80000000", overflows at this point.
                hex_value = hex_value + converter_value * (16 ^ place)
            Else
                hex_value = converter_value
            End If
        Next place
        Return hex_value
    End Function

End Module
