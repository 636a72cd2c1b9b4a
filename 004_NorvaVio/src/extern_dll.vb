''' <summary>
''' Binds the program to native hardware libraries through Declare statements: a watchdog timer,
''' digital and GPIO lines, cash drawers, SMBus, raw port and physical-memory access, a write-filter
''' restart, hardware sensors, a language-table loader and an iButton decoder. Each DLL is loaded on
''' first call, so it must be on the search path by then. Most functions return a Boolean status,
''' and reads return their value either directly or through a ByRef argument.
''' </summary>
Module extern_dll
    ' CASHDRAWER "cashdrawer.dll"
    Public digital_write As Short
    Public digital_read As Short
    Public process_index As Integer
    Public processGPIO_index As Integer
    ''' <summary>
    ''' In VB.NET a Long is 64 bits wide, twice the width of the Integer fields above.
    ''' </summary>
    Public SetPort_value As Long

    'WatchDog
    Declare Function SetMinSec Lib "WatchDog.dll" (ByVal kind As Short) As Boolean
    Declare Function Getwatchdog Lib "WatchDog.dll" () As Short
    Declare Function Stopwatchdog Lib "WatchDog.dll" () As Boolean
    Declare Function Setwatchdog Lib "WatchDog.dll" (ByVal value As Short) As Boolean
    Declare Function RecountWatchdog Lib "WatchDog.dll" () As Boolean

    'DIO
    Declare Function ProxDigital_Initial Lib "Digital.dll" () As Boolean
    ''' <summary>
    ''' Each bit drives one output line, so &amp;H05 (0000_0101) sets the lowest and third lines
    ''' high and the other six low in one call.
    ''' </summary>
    Declare Function ProxDigital_Set Lib "Digital.dll" (ByVal hex_value As Short) As Long 'hex_value is 0x00~0xFF represent 0000_0000 ~1111_1111
    ''' <summary>
    ''' This call addresses a single line by its bit mask. A Pin_number of 4 is bit 2, so passing 4
    ''' with 1 drives only that line's bit high.
    ''' </summary>
    Declare Function ProxDigital_SingleSet Lib "Digital.dll" (ByVal Pin_number As Integer, ByVal hilow_value As Short) As Long 'Pin_number is GPIO pin address(1,2,4,8,16,32,64,128)
    'hilow_value is 1,0 (high,low)
    Declare Function ProxDigital_Get Lib "Digital.dll" () As Long 'hex_value is 0x00~0xFF represent 0000_0000 ~1111_1111

    'GPIO
    Declare Function ProxGPIO_Initial Lib "GPIO.dll" () As Boolean
    Declare Function ProxGPIO_SetPort Lib "GPIO.dll" (ByVal direct As Long) As Boolean 'direct is hex value
    Declare Function ProxGPIO_Set Lib "GPIO.dll" (ByVal dout_value As Long) As Boolean 'DOut is hex value ex:0xFF/0xF2
    Declare Function ProxGPIO_Get Lib "GPIO.dll" () As Long 'Din is hex value

    'multilang
    Declare Function Initial_XML Lib "multilangXML.dll" (ByVal buffer As Byte(), ByVal nID As Integer, ByVal com_type As Integer) As Byte

    'CashDrawer
    Declare Function fnPxCashDrawerOpen Lib "CashDrawer.dll" (ByVal num_drawer As Short) As Boolean
    Declare Function Initial_CashDrawer Lib "CashDrawer.dll" () As Boolean
    Declare Function fnPxGetCashDrawerStatus Lib "CashDrawer.dll" (ByVal num_drawer As Short) As Boolean

    'SMBUS
    Declare Function Initial_SMBUS Lib "SMBUS.dll" () As Boolean
    Declare Function Leave_SMBUS Lib "SMBUS.dll" () As Boolean
    Declare Function Bus_SetPortVal Lib "SMBUS.dll" (ByVal BwPortAddr As Short, ByVal dwPortVal As Long) As Boolean
    ''' <summary>
    ''' The value read is returned through the ByRef dwPortVal argument.
    ''' </summary>
    Declare Function Bus_GetPortVal Lib "SMBUS.dll" (ByVal wPortAddr As Short, ByRef dwPortVal As Long, ByVal return_value As Long) As Boolean
    'SMBUS
    Declare Function SMBUS_Initialization Lib "Smbus.dll" (ByVal Device As Integer) As Boolean
    ''' <summary>
    ''' Windows matches DLL names without regard to case, so this group and the one above load the
    ''' same library file.
    ''' </summary>
    Declare Function SMBUS_READ Lib "Smbus.dll" (ByVal Index As Integer) As Integer
    Declare Function SMBUS_WRITE Lib "Smbus.dll" (ByVal Index As Integer, ByVal data As Integer) As Boolean

    'WinIo
    Public Declare Function GetPhysLong Lib "WinIo.dll" (ByVal PhysAddr As IntPtr, ByRef PhysVal As Long) As Boolean
    Declare Function SetPhysLong Lib "WinIo.dll" (ByVal PhysAddr As IntPtr, ByVal PhysVal As Integer) As Boolean
    ''' <summary>
    ''' The value read is written into PortVal by reference. bSize is the access width in bytes: 1,
    ''' 2 or 4.
    ''' </summary>
    Public Declare Function GetPortVal Lib "WinIo.dll" (ByVal PortAddr As Integer, ByRef PortVal As Integer, ByVal bSize As Byte) As Boolean
    Declare Function SetPortVal Lib "WinIo.dll" (ByVal PortAddr As Integer, ByVal PortVal As Integer, ByVal bSize As Byte) As Boolean
    ''' <summary>
    ''' WinIo needs this call to succeed before any port or physical-memory access, and
    ''' ShutdownWinIo releases it afterwards.
    ''' </summary>
    Declare Function InitializeWinIo Lib "WinIo.dll" () As Boolean
    Declare Function ShutdownWinIo Lib "WinIo.dll" () As Boolean
    ''' <summary>
    ''' Declare without a character-set modifier marshals the String as ANSI, so the path must fit
    ''' the system code page.
    ''' </summary>
    Declare Function InstallWinIoDriver Lib "WinIo.dll" (ByVal DriverPath As String, ByVal Mode As Integer) As Boolean
    Declare Function RemoveWinIoDriver Lib "WinIo.dll" () As Boolean

    'EWF
    Declare Function XPE_ReStart Lib "ewfapi.dll" () As Boolean
    ''' <summary>
    ''' Private, so only code in this module can call it. It blocks the calling thread for the given
    ''' number of milliseconds.
    ''' </summary>
    Private Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Long)

    'Smart Editor
    Declare Function ProxHWMGetVoltage Lib "Hardware Monitor.dll" (ByVal VoltType As Short) As Single
    ''' <summary>
    ''' The Short argument selects which sensor to read, and the reading comes back as a Single
    ''' rather than as a status flag.
    ''' </summary>
    Declare Function ProxHWMGetFanSpeed Lib "Hardware Monitor.dll" (ByVal fanType As Short) As Single
    Declare Function ProxHWMGetTemperature Lib "Hardware Monitor.dll" (ByVal tempType As Short) As Single

    'iBUTTON
    Public Declare Function Decode_Ibutton_Process Lib "IbuttonAPI.dll" (ByVal buffer As Short()) As Boolean
End Module
