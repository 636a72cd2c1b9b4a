' Finds the SMBus controller, reads the first 16 bytes of the device at A0 and writes one byte.
Module Example

    Sub Main()
        Console.WriteLine("SMBus base address: " & ProxSMBUS.SM_control())
        Console.WriteLine("Bytes 00-0F of A0: " & BitConverter.ToString(ProxSMBUS.SM_Read("A1", "F"), 0, 16))
        Console.WriteLine("Byte 05 of A0 written with 5A, read back: " & Hex(ProxSMBUS.SM_Write("A0", "05", "5A")))
    End Sub

End Module
