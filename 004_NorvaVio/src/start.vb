''' <summary>
''' Window whose buttons each drive one board feature through module-level calls and show the result
''' in a text box or label. Hex text boxes are parsed with String_to_hex. Most handlers call an
''' initialisation routine before reading or writing. One handler serves the watchdog buttons and
''' timer, and one serves each pair of drawer and SMBus buttons, telling them apart by sender.
''' </summary>
Public Class start

    Private Sub btnHWM_Click(sender As Object, e As EventArgs) Handles btnHWM.Click
        Dim i As Short
        Hardware_Initial()
        txtHWM.Clear()
        ' Two temperatures, eight voltages and two fans are listed, each channel numbered from 1.
        For i = 1 To 2
            txtHWM.AppendText("Temp" & i & ": " & ProxHWMGetTemperature(i) & vbCrLf)
        Next
        For i = 1 To 8
            txtHWM.AppendText("V" & i & ": " & ProxHWMGetVoltage(i) & vbCrLf)
        Next
        For i = 1 To 2
            txtHWM.AppendText("Fan" & i & ": " & ProxHWMGetFanSpeed(i) & vbCrLf)
        Next
    End Sub

    Private Sub btnBattery_Click(sender As Object, e As EventArgs) Handles btnBattery.Click
        txtBattery.Clear()
        ' A False result ends the handler before any reading is invoked.
        If Not BatteryClass.SMBUS_Initialization(&H16) Then
            txtBattery.Text = "Battery not found"
            Return
        End If
        ' Every reading is a Shared function of BatteryClass without parameters.
        For Each reading As Reflection.MethodInfo In GetType(BatteryClass).GetMethods(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
            ' SMBUS_INITIALIZATION takes an argument, so this check keeps it out of the list.
            If reading.GetParameters().Length = 0 Then
                ' Invoke with Nothing works because the method is Shared and takes no arguments; &
                ' turns any return type into text.
                txtBattery.AppendText(reading.Name & ": " & reading.Invoke(Nothing, Nothing) & vbCrLf)
            End If
        Next
    End Sub

    ''' <summary>
    ''' The Tick matches no branch, so it only refreshes the remaining count.
    ''' </summary>
    Private Sub Watchdog_Click(sender As Object, e As EventArgs) Handles btnWatchdog.Click, btnRecount.Click, btnStop.Click, tmrWatchdog.Tick
        If sender Is btnWatchdog Then
            ' Checked gives 1 and unchecked gives 0; the unit is set before the count.
            SetMinSec(If(chkMinutes.Checked, 1, 0))
            ' Val takes the leading number of the text, so text that does not start with a number
            ' gives 0.
            Setwatchdog(Val(txtWatchdog.Text))
            tmrWatchdog.Start()
        ElseIf sender Is btnRecount Then
            RecountWatchdog()
        ElseIf sender Is btnStop Then
            Stopwatchdog()
        End If
        lblWatchdog.Text = "Left: " & Getwatchdog()
    End Sub

    Private Sub btnDigital_Click(sender As Object, e As EventArgs) Handles btnDigital.Click
        ProxDigital_Initial()
        ProxDigital_Set(String_to_hex(txtDigital.Text))
        lblDigital.Text = "Inputs: " & Hex(ProxDigital_Get())
    End Sub

    Private Sub btnGPIO_Click(sender As Object, e As EventArgs) Handles btnGPIO.Click
        ProxGPIO_Initial()
        ' With direction F0, output A5 and input data 5A the pins read AA: the high nibble comes
        ' from the output, the low nibble from the data.
        ProxGPIO_SetPort(String_to_hex(txtGpioDirection.Text))
        ProxGPIO_Set(String_to_hex(txtGpioOutput.Text))
        lblGPIO.Text = "Pins: " & Hex(ProxGPIO_Get())
    End Sub

    Private Sub Drawer_Click(sender As Object, e As EventArgs) Handles btnDrawerOpen.Click, btnDrawerStatus.Click
        Initial_CashDrawer()
        ' Only the open button opens a drawer; both buttons then report the drawer numbered in
        ' txtDrawer.
        If sender Is btnDrawerOpen Then fnPxCashDrawerOpen(Val(txtDrawer.Text))
        ' A True status shows Open and False shows Closed.
        lblDrawer.Text = If(fnPxGetCashDrawerStatus(Val(txtDrawer.Text)), "Open", "Closed")
    End Sub

    Private Sub Smbus_Click(sender As Object, e As EventArgs) Handles btnSmbusRead.Click, btnSmbusWrite.Click
        ' Lowercase or non-hex text parses to 0 and is passed as that address.
        If Not SMBUS_Initialization(String_to_hex(txtSmbusDevice.Text)) Then
            lblSmbus.Text = "No device"
            Return
        End If
        ' Writing before the read makes the label show the value just stored at that index.
        If sender Is btnSmbusWrite Then SMBUS_WRITE(String_to_hex(txtSmbusIndex.Text), String_to_hex(txtSmbusData.Text))
        lblSmbus.Text = "Data: " & Hex(SMBUS_READ(String_to_hex(txtSmbusIndex.Text)))
    End Sub

    Private Sub btnIbutton_Click(sender As Object, e As EventArgs) Handles btnIbutton.Click
        ' Bounds 0 to 7 give eight entries, one per byte of the key.
        Dim id(7) As Short
        If Decode_Ibutton_Process(id) Then
            ' X2 pads each value to two hex digits, so 1 shows as 01.
            lblIbutton.Text = String.Join(" ", Array.ConvertAll(id, Function(b) b.ToString("X2")))
        Else
            lblIbutton.Text = "No iButton key"
        End If
    End Sub

    Private Sub btnEwf_Click(sender As Object, e As EventArgs) Handles btnEwf.Click
        ' & turns the returned value into text, such as True.
        lblEwf.Text = "XPE_ReStart: " & XPE_ReStart()
    End Sub

End Class
