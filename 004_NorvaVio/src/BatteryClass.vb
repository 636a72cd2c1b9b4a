' Exposes functions from the native SBS_Battery.dll as shared methods, so callers can read values
' such as voltage, current, charge state, capacity and identification strings without creating an
' instance. The class keeps no state of its own, and anything kept between calls lives inside the
' native library. SMBUS_Initialization is the only declaration that takes an argument. Every other
' one is a parameterless read, and its declared return type decides how the native result reaches
' the caller.
Imports System.Drawing.Design
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Public Class BatteryClass


    ''' <summary>
    ''' A Declare inside a class is implicitly Shared and, with no charset keyword, uses Ansi
    ''' marshalling. The Boolean result is read as a 4-byte Win32 BOOL, so any nonzero native value
    ''' becomes True.
    ''' </summary>
    Public Declare Function SMBUS_Initialization Lib "SBS_Battery.dll" (ByVal Device As Integer) As Boolean

    ''' <summary>
    ''' Each EntryPoint string must match the native export's spelling exactly. The library is
    ''' loaded and the export resolved on the first call, so a missing DLL or export name shows up
    ''' then as DllNotFoundException or EntryPointNotFoundException.
    ''' </summary>
    <DllImport("SBS_Battery.dll", EntryPoint:="RemainingCapacityAlarm")>
    Public Shared Function RemainingCapacityAlarm() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="RemainingTimeAlarm")>
    Public Shared Function RemainingTimeAlarm() As UInteger
    End Function

    ''' <summary>
    ''' A Byte return passes on only the low 8 bits of the native result, and the same holds for
    ''' SpecificationInfo and SerialNumber.
    ''' </summary>
    <DllImport("SBS_Battery.dll", EntryPoint:="BatteryMode")>
    Public Shared Function BatteryMode() As Byte
    End Function

    ''' <summary>
    ''' AtRate, Current and AverageCurrent are declared signed, so negative native values arrive as
    ''' negative numbers. The UInteger reads reinterpret the same bits, so a native -1 would appear
    ''' as 4294967295.
    ''' </summary>
    <DllImport("SBS_Battery.dll", EntryPoint:="AtRate")>
    Public Shared Function AtRate() As Integer
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="AtRateTimeToFull")>
    Public Shared Function AtRateTimeToFull() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="AtRateTimeToEmpty")>
    Public Shared Function AtRateTimeToEmpty() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="AtRateOK")>
    Public Shared Function AtRateOK() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="Temperature")>
    Public Shared Function Temperature() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="Voltage")>
    Public Shared Function Voltage() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="Current")>
    Public Shared Function Current() As Integer
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="AverageCurrent")>
    Public Shared Function AverageCurrent() As Integer
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="MaxError")>
    Public Shared Function MaxError() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="RelativeStateOfCharge")>
    Public Shared Function RelativeStateOfCharge() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="AbsoluteStateOfCharge")>
    Public Shared Function AbsoluteStateOfCharge() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="RemainingCapacity")>
    Public Shared Function RemainingCapacity() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="FullChargeCapacity")>
    Public Shared Function FullChargeCapacity() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="RunTimeToEmpty")>
    Public Shared Function RunTimeToEmpty() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="AverageTimeToEmpty")>
    Public Shared Function AverageTimeToEmpty() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="AverageTimeToFull")>
    Public Shared Function AverageTimeToFull() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="ChargingCurrent")>
    Public Shared Function ChargingCurrent() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="ChargingVoltage")>
    Public Shared Function ChargingVoltage() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="BatteryStatus")>
    Public Shared Function BatteryStatus() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="CycleCount")>
    Public Shared Function CycleCount() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="DesignCapacity")>
    Public Shared Function DesignCapacity() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="DesignVoltage")>
    Public Shared Function DesignVoltage() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="SpecificationInfo")>
    Public Shared Function SpecificationInfo() As Byte
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="ManufactureDate")>
    Public Shared Function ManufactureDate() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="SerialNumber")>
    Public Shared Function SerialNumber() As Byte
    End Function

    ''' <summary>
    ''' For String returns, the marshaler copies a native ANSI character pointer into a managed
    ''' String and then frees the native buffer with CoTaskMemFree. The library must therefore
    ''' allocate these strings with a compatible allocator, and this applies to every String read
    ''' through Authenticate.
    ''' </summary>
    <DllImport("SBS_Battery.dll", EntryPoint:="ManufacturerName")>
    Public Shared Function ManufacturerName() As String
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="DeviceName")>
    Public Shared Function DeviceName() As String
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="DeviceChemistry")>
    Public Shared Function DeviceChemistry() As String
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="ManufacturerData")>
    Public Shared Function ManufacturerData() As String
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="Authenticate")>
    Public Shared Function Authenticate() As String
    End Function

    ''' <summary>
    ''' The four cell reads use the export names as spelled, numbered 01 to 04, and each returns an
    ''' unsigned value in the same way as Voltage.
    ''' </summary>
    <DllImport("SBS_Battery.dll", EntryPoint:="CellBoltage01")>
    Public Shared Function CellBoltage01() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="CellBoltage02")>
    Public Shared Function CellBoltage02() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="CellBoltage03")>
    Public Shared Function CellBoltage03() As UInteger
    End Function

    <DllImport("SBS_Battery.dll", EntryPoint:="CellBoltage04")>
    Public Shared Function CellBoltage04() As UInteger
    End Function


End Class
