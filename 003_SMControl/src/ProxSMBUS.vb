' Drives an SMBus controller through WinIo port I/O. SM_control must run first. It initialises
' WinIo, writes a 4-byte value to port 3320, and reads port 3324 to find the controller base,
' which it stores in the shared BASED_ADDRESS field. SM_Read and SM_Write then address ports at
' fixed offsets from that base: the target goes to +4, the index to +3, and data moves through +5.
' Each transfer begins by calling check_status twice, and every step is spaced by 5 ms sleeps.
Imports System.Threading
Public Class ProxSMBUS
    ' SMBus controller base address
    Private Shared BASED_ADDRESS As Integer
    '====================================================================================
    ' Method :SM_control
    ' Description :SM_control
    ' Input : 
    ' Return :SMBus base address as hex text
    Public Shared Function SM_control() As String
        Dim Data_Address, Data_Value, base_value As Integer
        Dim state As Boolean
        Dim temp_data_address As String
        Call InitializeWinIo()

        Data_Address = 3320
        Data_Value = -2147419360 '&H8000FB20
        state = SetPortVal(Data_Address, Data_Value, 4)
        delay()
        Data_Address = 3324
        state = GetPortVal(Data_Address, base_value, 4)
        ' The stored base is the value read minus one, while the returned text masks the value
        ' with &HFF00. For example, &H0581 stores &H0580 and returns "500".
        BASED_ADDRESS = base_value - 1
        ' Prefixing "0" and keeping the last three characters yields three hex digits. Hex(&H0500)
        ' gives "500", then "0500", then "500".
        temp_data_address = 0 & Hex(base_value And &HFF00)
        temp_data_address = Right(temp_data_address, 3)

        Return temp_data_address

    End Function

    '====================================================================================
    ' Method :SM_Read
    ' Description : Read data from ROM
    '               send start values and stop values
    ' Input : 
    ' Return :data bytes read
    Public Shared Function SM_Read(ByVal Readtext As String, ByVal Readlimite As String) As Byte()

        Dim end_value As Integer
        Dim state As Boolean
        Dim tempData As Integer
        ' initializing array
        Dim ROMData(256) As Byte

        check_status()
        delay()
        check_status()

        ' setting SMAD to write change to read
        state = SetPortVal(BASED_ADDRESS + 4, String_to_hex(Readtext), 1)
        end_value = String_to_hex(Readlimite)
        ' The loop is inclusive, so "FF" reads 256 bytes. Each byte costs at least 15 ms in
        ' check_status and delay, so a full read takes about 4 seconds.
        For index = 0 To end_value

            state = SetPortVal(BASED_ADDRESS + 3, index, 1)
            check_status()
            delay()
            ' read data from rom
            state = GetPortVal(BASED_ADDRESS + 5, tempData, 1)
            ' GetPortVal fills a whole Integer, so only the low byte is kept before CByte.
            tempData = 255 And tempData
            ROMData(index) = CByte(tempData)

        Next

        Return ROMData
    End Function

    '====================================================================================
    ' Method :SM_Write
    ' Description : 
    ' Input : 
    ' Return :data value read back
    Public Shared Function SM_Write(ByVal Writetext As String, ByVal Write_index As String, ByVal Write_Data As String) As Integer
        Dim state As Boolean
        Dim Data_Value As Integer

        check_status()
        delay()
        check_status()

        ' The target is set before the index, and the data is written only after a further delay.
        state = SetPortVal(BASED_ADDRESS + 4, String_to_hex(Writetext), 1)
        state = SetPortVal(BASED_ADDRESS + 3, String_to_hex(Write_index), 1)

        delay()
        state = SetPortVal(BASED_ADDRESS + 5, String_to_hex(Write_Data), 1)

        delay()
        check_status()

        index = String_to_hex(Write_index)
        ' Reads the data port back after the write and returns its low byte.
        state = GetPortVal(BASED_ADDRESS + 5, Data_Value, 1)

        Data_Value = 255 And Data_Value


        delay()

        check_status()
        check_status()

        Return Data_Value
    End Function


    '====================================================================================
    ' Method :delay
    ' Description : delay
    ' Input : 
    Public Shared Sub delay()
        ' Blocks the calling thread, so a UI thread freezes for the whole transfer.
        Thread.Sleep(5)
    End Sub

    '====================================================================================
    ' Method :check_status
    ' Description : 
    ' Input : 
    Public Shared Sub check_status()

        Dim temp_check_status As Integer
        Dim state As Boolean

        ' The status byte picks which values are written to the base and to base+2. For 0x40,
        ' base+2 is written first. The other branches write the base first, and any unlisted
        ' status uses the 0x42 pattern.
        state = GetPortVal(BASED_ADDRESS, temp_check_status, 1)
        delay()
        delay()
        ' check status controller SMBUS
        If temp_check_status = 64 Then  ' 0x40
            state = SetPortVal(BASED_ADDRESS + 2, &H48s, 1)
            delay()
            state = SetPortVal(BASED_ADDRESS, &H42s, 1)
            call_return()

        ElseIf temp_check_status = 66 Then  ' 0x42

            state = SetPortVal(BASED_ADDRESS, &H2s, 1) ' 0x02
            state = SetPortVal(BASED_ADDRESS + 2, &H48s, 1)
            call_return()

        ElseIf temp_check_status = 68 Then ' 0x44

            state = SetPortVal(BASED_ADDRESS, &H4s, 1)
            state = SetPortVal(BASED_ADDRESS + 2, &H48s, 1)
            call_return()
        Else
            state = SetPortVal(BASED_ADDRESS, &H42s, 1)
            state = SetPortVal(BASED_ADDRESS + 2, &H48s, 1)
            call_return()
        End If
        
    End Sub

    ''' <summary>
    ''' Writes &amp;H2A to the base port. It is the last step of every branch in check_status.
    ''' </summary>
    Public Shared Sub call_return()
        Dim state As Boolean
        state = SetPortVal(BASED_ADDRESS, &H2As, 1)
    End Sub
    Public Shared Function test() As Integer
        Return 10
    End Function

    Public Sub read_0405(ByVal index As Integer)
    End Sub

End Class
