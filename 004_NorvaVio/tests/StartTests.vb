''' <summary>
''' Drives the start window in-process. Each test gets a fresh temp folder exposed through
''' STUBS_DATA and writes data files into it, each named after its library with .txt added. Buttons
''' are pressed with PerformClick and the text of the result control is compared. Tests that write
''' no file check what the window shows without data, such as a missing battery or iButton key.
''' Dispose closes the form and deletes the folder.
''' </summary>
Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' Field initialisers run before the constructor body, so the folder already exists when
    ''' STUBS_DATA is set to it.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly form As New start()

    Public Sub New()
        Environment.SetEnvironmentVariable("STUBS_DATA", folder)
        ' PerformClick does nothing unless the button can be selected, which needs the form to be
        ' visible.
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(folder, True)
    End Sub

    Private Function Find(name As String) As Control
        ' Searches nested containers too; (0) throws when no control has that name.
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Function Click(button As String, result As String) As String
        ' PerformClick runs the handler at once, so the text read next is already updated.
        CType(Find(button), Button).PerformClick()
        Return Find(result).Text
    End Function

    Private Sub WriteData(dll As String, text As String)
        File.WriteAllText(Path.Combine(folder, dll & ".txt"), text)
    End Sub

    <Fact>
    Public Sub TheProgramOpensTheStartWindow()
        Dim program As Process = Process.Start(New ProcessStartInfo("mono", "NorvaVio.exe") With {.UseShellExecute = False, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory})
        Try
            ' False means the program still runs after five seconds; Finally kills it either way.
            Assert.False(program.WaitForExit(5000))
        Finally
            program.Kill()
        End Try
        Assert.NotNull(CType(Find("btnHWM"), Button).Image)
    End Sub

    <Fact>
    Public Sub HardwareMonitorShowsEachSensorAndZeroForOneTheDataLacks()
        WriteData("Hardware Monitor", "T1 41.5" & vbLf & "V3 3.31" & vbLf & "F2 2400" & vbLf)
        ' Channels missing from the data read 0: T1 fills Temp1, V3 fills V3 and F2 fills Fan2.
        Assert.Equal("Temp1: 41.5|Temp2: 0|V1: 0|V2: 0|V3: 3.31|V4: 0|V5: 0|V6: 0|V7: 0|V8: 0|Fan1: 0|Fan2: 2400|",
                     Click("btnHWM", "txtHWM").Replace(vbCrLf, "|"))
    End Sub

    <Fact>
    Public Sub BatteryShowsEveryReadingByNameOrAMessageWithoutABattery()
        Assert.Equal("Battery not found", Click("btnBattery", "txtBattery"))
        WriteData("SBS_Battery", "Voltage 12450" & vbLf & "Current -850" & vbLf & "DeviceName BAT-4S" & vbLf)
        Dim readings As String() = Click("btnBattery", "txtBattery").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        ' Each of the 37 lines is one parameterless public Shared method of BatteryClass; readings
        ' absent from the data, such as CellBoltage04, show 0.
        Assert.Equal(37, readings.Length)
        Assert.Contains("Voltage: 12450", readings)
        Assert.Contains("Current: -850", readings)
        Assert.Contains("DeviceName: BAT-4S", readings)
        Assert.Contains("CellBoltage04: 0", readings)
    End Sub

    <Fact>
    Public Sub WatchdogCountsDownInItsUnitAndRecountsAndStops()
        Find("txtWatchdog").Text = "5"
        CType(Find("chkMinutes"), CheckBox).Checked = True
        Assert.Equal("Left: 5", Click("btnWatchdog", "lblWatchdog"))
        Wait(2200)
        ' In minutes the count is still 5 after 2.2 seconds; in seconds it falls to between 2 and
        ' 4, allowing for timer jitter.
        Assert.Equal("Left: 5", Find("lblWatchdog").Text)
        CType(Find("chkMinutes"), CheckBox).Checked = False
        Click("btnWatchdog", "lblWatchdog")
        Wait(2200)
        ' Substring(6) drops the six characters of "Left: ", leaving only the number.
        Assert.InRange(CInt(Find("lblWatchdog").Text.Substring(6)), 2, 4)
        Assert.Equal("Left: 5", Click("btnRecount", "lblWatchdog"))
        Assert.Equal("Left: 0", Click("btnStop", "lblWatchdog"))
    End Sub

    ' Lets the window's timer tick.
    Private Shared Sub Wait(milliseconds As Integer)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        ' Sleep alone would block the UI thread and the timer would never tick; DoEvents pumps its
        ' messages every 20 ms.
        While watch.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    <Fact>
    Public Sub DigitalInputsReadTheOutputsBack()
        Find("txtDigital").Text = "A5"
        Assert.Equal("Inputs: A5", Click("btnDigital", "lblDigital"))
    End Sub

    <Fact>
    Public Sub GpioReadsOutputPinsFromTheLatchAndInputPinsFromTheData()
        WriteData("GPIO", "5A")
        Find("txtGpioDirection").Text = "F0"
        Find("txtGpioOutput").Text = "A5"
        ' The output latch A5 fills the F0 pins and the data 5A fills the rest, giving AA.
        Assert.Equal("Pins: AA", Click("btnGPIO", "lblGPIO"))
    End Sub

    <Fact>
    Public Sub CashDrawerOpensTheDrawerItNames()
        Find("txtDrawer").Text = "2"
        ' Drawer 2 reads Open once opened, while drawer 1, never opened, reads Closed.
        Assert.Equal("Open", Click("btnDrawerOpen", "lblDrawer"))
        Find("txtDrawer").Text = "1"
        Assert.Equal("Closed", Click("btnDrawerStatus", "lblDrawer"))
    End Sub

    <Fact>
    Public Sub SmbusReadsAndWritesTheDeviceOrSaysThereIsNone()
        WriteData("Smbus", "A0 11 22 33" & vbLf)
        Find("txtSmbusIndex").Text = "02"
        ' Index 02 holds 33, the third byte after the address A0 in the data.
        Assert.Equal("Data: 33", Click("btnSmbusRead", "lblSmbus"))
        Find("txtSmbusData").Text = "7F"
        Assert.Equal("Data: 7F", Click("btnSmbusWrite", "lblSmbus"))
        Find("txtSmbusIndex").Text = "01"
        ' Index 01 still reads 22, so the write changed only index 02.
        Assert.Equal("Data: 22", Click("btnSmbusRead", "lblSmbus"))
        Find("txtSmbusDevice").Text = "B0"
        ' No line of the data starts with B0, so initialisation fails.
        Assert.Equal("No device", Click("btnSmbusRead", "lblSmbus"))
    End Sub

    <Fact>
    Public Sub IbuttonShowsTheKeyIdOrAMessageWithoutAKey()
        ' With no IbuttonAPI file, no key is found.
        Assert.Equal("No iButton key", Click("btnIbutton", "lblIbutton"))
        WriteData("IbuttonAPI", "01 A2 3B 4C 5D 6E 7F 80")
        Assert.Equal("01 A2 3B 4C 5D 6E 7F 80", Click("btnIbutton", "lblIbutton"))
    End Sub

    <Fact>
    Public Sub EwfRestartShowsItsResult()
        Assert.Equal("XPE_ReStart: True", Click("btnEwf", "lblEwf"))
    End Sub

End Class
