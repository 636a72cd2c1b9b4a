<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class start
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grpHWM = New System.Windows.Forms.GroupBox()
        Me.btnHWM = New System.Windows.Forms.Button()
        Me.txtHWM = New System.Windows.Forms.TextBox()
        Me.grpBattery = New System.Windows.Forms.GroupBox()
        Me.btnBattery = New System.Windows.Forms.Button()
        Me.txtBattery = New System.Windows.Forms.TextBox()
        Me.grpWatchdog = New System.Windows.Forms.GroupBox()
        Me.btnWatchdog = New System.Windows.Forms.Button()
        Me.txtWatchdog = New System.Windows.Forms.TextBox()
        Me.chkMinutes = New System.Windows.Forms.CheckBox()
        Me.btnRecount = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.lblWatchdog = New System.Windows.Forms.Label()
        Me.grpDigital = New System.Windows.Forms.GroupBox()
        Me.btnDigital = New System.Windows.Forms.Button()
        Me.txtDigital = New System.Windows.Forms.TextBox()
        Me.lblDigital = New System.Windows.Forms.Label()
        Me.grpGPIO = New System.Windows.Forms.GroupBox()
        Me.btnGPIO = New System.Windows.Forms.Button()
        Me.txtGpioDirection = New System.Windows.Forms.TextBox()
        Me.txtGpioOutput = New System.Windows.Forms.TextBox()
        Me.lblGPIO = New System.Windows.Forms.Label()
        Me.grpCashDrawer = New System.Windows.Forms.GroupBox()
        Me.btnDrawerOpen = New System.Windows.Forms.Button()
        Me.txtDrawer = New System.Windows.Forms.TextBox()
        Me.btnDrawerStatus = New System.Windows.Forms.Button()
        Me.lblDrawer = New System.Windows.Forms.Label()
        Me.grpSMBus = New System.Windows.Forms.GroupBox()
        Me.btnSmbusRead = New System.Windows.Forms.Button()
        Me.txtSmbusDevice = New System.Windows.Forms.TextBox()
        Me.txtSmbusIndex = New System.Windows.Forms.TextBox()
        Me.txtSmbusData = New System.Windows.Forms.TextBox()
        Me.btnSmbusWrite = New System.Windows.Forms.Button()
        Me.lblSmbus = New System.Windows.Forms.Label()
        Me.grpIbutton = New System.Windows.Forms.GroupBox()
        Me.btnIbutton = New System.Windows.Forms.Button()
        Me.lblIbutton = New System.Windows.Forms.Label()
        Me.grpEWF = New System.Windows.Forms.GroupBox()
        Me.btnEwf = New System.Windows.Forms.Button()
        Me.lblEwf = New System.Windows.Forms.Label()
        Me.tmrWatchdog = New System.Windows.Forms.Timer(Me.components)
        Me.grpHWM.SuspendLayout()
        Me.grpBattery.SuspendLayout()
        Me.grpWatchdog.SuspendLayout()
        Me.grpDigital.SuspendLayout()
        Me.grpGPIO.SuspendLayout()
        Me.grpCashDrawer.SuspendLayout()
        Me.grpSMBus.SuspendLayout()
        Me.grpIbutton.SuspendLayout()
        Me.grpEWF.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpHWM
        '
        Me.grpHWM.Controls.Add(Me.btnHWM)
        Me.grpHWM.Controls.Add(Me.txtHWM)
        Me.grpHWM.Location = New System.Drawing.Point(12, 12)
        Me.grpHWM.Name = "grpHWM"
        Me.grpHWM.Size = New System.Drawing.Size(250, 190)
        Me.grpHWM.Text = "Hardware Monitor"
        '
        'btnHWM
        '
        Me.btnHWM.Image = Global.NorvaVio.My.Resources.Resources.Hardmonitor1
        Me.btnHWM.Location = New System.Drawing.Point(10, 20)
        Me.btnHWM.Name = "btnHWM"
        Me.btnHWM.Size = New System.Drawing.Size(60, 60)
        Me.btnHWM.Text = "Read"
        Me.btnHWM.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtHWM
        '
        Me.txtHWM.Location = New System.Drawing.Point(80, 20)
        Me.txtHWM.Multiline = True
        Me.txtHWM.ReadOnly = True
        Me.txtHWM.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHWM.Name = "txtHWM"
        Me.txtHWM.Size = New System.Drawing.Size(160, 160)
        '
        'grpBattery
        '
        Me.grpBattery.Controls.Add(Me.btnBattery)
        Me.grpBattery.Controls.Add(Me.txtBattery)
        Me.grpBattery.Location = New System.Drawing.Point(274, 12)
        Me.grpBattery.Name = "grpBattery"
        Me.grpBattery.Size = New System.Drawing.Size(250, 190)
        Me.grpBattery.Text = "Battery"
        '
        'btnBattery
        '
        Me.btnBattery.Image = Global.NorvaVio.My.Resources.Resources.laptop_battery
        Me.btnBattery.Location = New System.Drawing.Point(10, 20)
        Me.btnBattery.Name = "btnBattery"
        Me.btnBattery.Size = New System.Drawing.Size(60, 60)
        Me.btnBattery.Text = "Read"
        Me.btnBattery.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtBattery
        '
        Me.txtBattery.Location = New System.Drawing.Point(80, 20)
        Me.txtBattery.Multiline = True
        Me.txtBattery.ReadOnly = True
        Me.txtBattery.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBattery.Name = "txtBattery"
        Me.txtBattery.Size = New System.Drawing.Size(160, 160)
        '
        'grpWatchdog
        '
        Me.grpWatchdog.Controls.Add(Me.btnWatchdog)
        Me.grpWatchdog.Controls.Add(Me.txtWatchdog)
        Me.grpWatchdog.Controls.Add(Me.chkMinutes)
        Me.grpWatchdog.Controls.Add(Me.btnRecount)
        Me.grpWatchdog.Controls.Add(Me.btnStop)
        Me.grpWatchdog.Controls.Add(Me.lblWatchdog)
        Me.grpWatchdog.Location = New System.Drawing.Point(536, 12)
        Me.grpWatchdog.Name = "grpWatchdog"
        Me.grpWatchdog.Size = New System.Drawing.Size(250, 190)
        Me.grpWatchdog.Text = "Watchdog (value)"
        '
        'btnWatchdog
        '
        Me.btnWatchdog.Image = Global.NorvaVio.My.Resources.Resources.WatchDog1
        Me.btnWatchdog.Location = New System.Drawing.Point(10, 20)
        Me.btnWatchdog.Name = "btnWatchdog"
        Me.btnWatchdog.Size = New System.Drawing.Size(60, 60)
        Me.btnWatchdog.Text = "Set"
        Me.btnWatchdog.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtWatchdog
        '
        Me.txtWatchdog.Location = New System.Drawing.Point(80, 20)
        Me.txtWatchdog.Name = "txtWatchdog"
        Me.txtWatchdog.Size = New System.Drawing.Size(60, 20)
        Me.txtWatchdog.Text = "10"
        '
        'chkMinutes
        '
        Me.chkMinutes.Location = New System.Drawing.Point(150, 20)
        Me.chkMinutes.Name = "chkMinutes"
        Me.chkMinutes.Size = New System.Drawing.Size(90, 20)
        Me.chkMinutes.Text = "Minutes"
        '
        'btnRecount
        '
        Me.btnRecount.Location = New System.Drawing.Point(80, 50)
        Me.btnRecount.Name = "btnRecount"
        Me.btnRecount.Size = New System.Drawing.Size(75, 25)
        Me.btnRecount.Text = "Recount"
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(160, 50)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(75, 25)
        Me.btnStop.Text = "Stop"
        '
        'lblWatchdog
        '
        Me.lblWatchdog.Location = New System.Drawing.Point(80, 90)
        Me.lblWatchdog.Name = "lblWatchdog"
        Me.lblWatchdog.Size = New System.Drawing.Size(150, 20)
        '
        'grpDigital
        '
        Me.grpDigital.Controls.Add(Me.btnDigital)
        Me.grpDigital.Controls.Add(Me.txtDigital)
        Me.grpDigital.Controls.Add(Me.lblDigital)
        Me.grpDigital.Location = New System.Drawing.Point(12, 208)
        Me.grpDigital.Name = "grpDigital"
        Me.grpDigital.Size = New System.Drawing.Size(250, 190)
        Me.grpDigital.Text = "Digital I/O (outputs, hex)"
        '
        'btnDigital
        '
        Me.btnDigital.Image = Global.NorvaVio.My.Resources.Resources.two_arrows_switch
        Me.btnDigital.Location = New System.Drawing.Point(10, 20)
        Me.btnDigital.Name = "btnDigital"
        Me.btnDigital.Size = New System.Drawing.Size(60, 60)
        Me.btnDigital.Text = "Set"
        Me.btnDigital.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDigital
        '
        Me.txtDigital.Location = New System.Drawing.Point(80, 20)
        Me.txtDigital.MaxLength = 2
        Me.txtDigital.Name = "txtDigital"
        Me.txtDigital.Size = New System.Drawing.Size(45, 20)
        Me.txtDigital.Text = "00"
        '
        'lblDigital
        '
        Me.lblDigital.Location = New System.Drawing.Point(80, 50)
        Me.lblDigital.Name = "lblDigital"
        Me.lblDigital.Size = New System.Drawing.Size(150, 20)
        '
        'grpGPIO
        '
        Me.grpGPIO.Controls.Add(Me.btnGPIO)
        Me.grpGPIO.Controls.Add(Me.txtGpioDirection)
        Me.grpGPIO.Controls.Add(Me.txtGpioOutput)
        Me.grpGPIO.Controls.Add(Me.lblGPIO)
        Me.grpGPIO.Location = New System.Drawing.Point(274, 208)
        Me.grpGPIO.Name = "grpGPIO"
        Me.grpGPIO.Size = New System.Drawing.Size(250, 190)
        Me.grpGPIO.Text = "GPIO (direction, outputs, hex)"
        '
        'btnGPIO
        '
        Me.btnGPIO.Image = Global.NorvaVio.My.Resources.Resources.Green_Switch
        Me.btnGPIO.Location = New System.Drawing.Point(10, 20)
        Me.btnGPIO.Name = "btnGPIO"
        Me.btnGPIO.Size = New System.Drawing.Size(60, 60)
        Me.btnGPIO.Text = "Set"
        Me.btnGPIO.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtGpioDirection
        '
        Me.txtGpioDirection.Location = New System.Drawing.Point(80, 20)
        Me.txtGpioDirection.MaxLength = 2
        Me.txtGpioDirection.Name = "txtGpioDirection"
        Me.txtGpioDirection.Size = New System.Drawing.Size(45, 20)
        Me.txtGpioDirection.Text = "F0"
        '
        'txtGpioOutput
        '
        Me.txtGpioOutput.Location = New System.Drawing.Point(130, 20)
        Me.txtGpioOutput.MaxLength = 2
        Me.txtGpioOutput.Name = "txtGpioOutput"
        Me.txtGpioOutput.Size = New System.Drawing.Size(45, 20)
        Me.txtGpioOutput.Text = "00"
        '
        'lblGPIO
        '
        Me.lblGPIO.Location = New System.Drawing.Point(80, 50)
        Me.lblGPIO.Name = "lblGPIO"
        Me.lblGPIO.Size = New System.Drawing.Size(150, 20)
        '
        'grpCashDrawer
        '
        Me.grpCashDrawer.Controls.Add(Me.btnDrawerOpen)
        Me.grpCashDrawer.Controls.Add(Me.txtDrawer)
        Me.grpCashDrawer.Controls.Add(Me.btnDrawerStatus)
        Me.grpCashDrawer.Controls.Add(Me.lblDrawer)
        Me.grpCashDrawer.Location = New System.Drawing.Point(536, 208)
        Me.grpCashDrawer.Name = "grpCashDrawer"
        Me.grpCashDrawer.Size = New System.Drawing.Size(250, 190)
        Me.grpCashDrawer.Text = "Cash Drawer (drawer 1 or 2)"
        '
        'btnDrawerOpen
        '
        Me.btnDrawerOpen.Location = New System.Drawing.Point(10, 20)
        Me.btnDrawerOpen.Name = "btnDrawerOpen"
        Me.btnDrawerOpen.Size = New System.Drawing.Size(60, 60)
        Me.btnDrawerOpen.Text = "Open"
        '
        'txtDrawer
        '
        Me.txtDrawer.Location = New System.Drawing.Point(80, 20)
        Me.txtDrawer.MaxLength = 2
        Me.txtDrawer.Name = "txtDrawer"
        Me.txtDrawer.Size = New System.Drawing.Size(45, 20)
        Me.txtDrawer.Text = "1"
        '
        'btnDrawerStatus
        '
        Me.btnDrawerStatus.Location = New System.Drawing.Point(130, 20)
        Me.btnDrawerStatus.Name = "btnDrawerStatus"
        Me.btnDrawerStatus.Size = New System.Drawing.Size(75, 25)
        Me.btnDrawerStatus.Text = "Status"
        '
        'lblDrawer
        '
        Me.lblDrawer.Location = New System.Drawing.Point(80, 50)
        Me.lblDrawer.Name = "lblDrawer"
        Me.lblDrawer.Size = New System.Drawing.Size(150, 20)
        '
        'grpSMBus
        '
        Me.grpSMBus.Controls.Add(Me.btnSmbusRead)
        Me.grpSMBus.Controls.Add(Me.txtSmbusDevice)
        Me.grpSMBus.Controls.Add(Me.txtSmbusIndex)
        Me.grpSMBus.Controls.Add(Me.txtSmbusData)
        Me.grpSMBus.Controls.Add(Me.btnSmbusWrite)
        Me.grpSMBus.Controls.Add(Me.lblSmbus)
        Me.grpSMBus.Location = New System.Drawing.Point(12, 404)
        Me.grpSMBus.Name = "grpSMBus"
        Me.grpSMBus.Size = New System.Drawing.Size(250, 190)
        Me.grpSMBus.Text = "SMBus (device, index, data, hex)"
        '
        'btnSmbusRead
        '
        Me.btnSmbusRead.Location = New System.Drawing.Point(10, 20)
        Me.btnSmbusRead.Name = "btnSmbusRead"
        Me.btnSmbusRead.Size = New System.Drawing.Size(60, 60)
        Me.btnSmbusRead.Text = "Read"
        '
        'txtSmbusDevice
        '
        Me.txtSmbusDevice.Location = New System.Drawing.Point(80, 20)
        Me.txtSmbusDevice.MaxLength = 2
        Me.txtSmbusDevice.Name = "txtSmbusDevice"
        Me.txtSmbusDevice.Size = New System.Drawing.Size(45, 20)
        Me.txtSmbusDevice.Text = "A0"
        '
        'txtSmbusIndex
        '
        Me.txtSmbusIndex.Location = New System.Drawing.Point(130, 20)
        Me.txtSmbusIndex.MaxLength = 2
        Me.txtSmbusIndex.Name = "txtSmbusIndex"
        Me.txtSmbusIndex.Size = New System.Drawing.Size(45, 20)
        Me.txtSmbusIndex.Text = "00"
        '
        'txtSmbusData
        '
        Me.txtSmbusData.Location = New System.Drawing.Point(180, 20)
        Me.txtSmbusData.MaxLength = 2
        Me.txtSmbusData.Name = "txtSmbusData"
        Me.txtSmbusData.Size = New System.Drawing.Size(45, 20)
        Me.txtSmbusData.Text = "00"
        '
        'btnSmbusWrite
        '
        Me.btnSmbusWrite.Location = New System.Drawing.Point(80, 50)
        Me.btnSmbusWrite.Name = "btnSmbusWrite"
        Me.btnSmbusWrite.Size = New System.Drawing.Size(75, 25)
        Me.btnSmbusWrite.Text = "Write"
        '
        'lblSmbus
        '
        Me.lblSmbus.Location = New System.Drawing.Point(80, 90)
        Me.lblSmbus.Name = "lblSmbus"
        Me.lblSmbus.Size = New System.Drawing.Size(150, 20)
        '
        'grpIbutton
        '
        Me.grpIbutton.Controls.Add(Me.btnIbutton)
        Me.grpIbutton.Controls.Add(Me.lblIbutton)
        Me.grpIbutton.Location = New System.Drawing.Point(274, 404)
        Me.grpIbutton.Name = "grpIbutton"
        Me.grpIbutton.Size = New System.Drawing.Size(250, 190)
        Me.grpIbutton.Text = "iButton"
        '
        'btnIbutton
        '
        Me.btnIbutton.Image = Global.NorvaVio.My.Resources.Resources.iButton
        Me.btnIbutton.Location = New System.Drawing.Point(10, 20)
        Me.btnIbutton.Name = "btnIbutton"
        Me.btnIbutton.Size = New System.Drawing.Size(60, 60)
        Me.btnIbutton.Text = "Read"
        Me.btnIbutton.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblIbutton
        '
        Me.lblIbutton.Location = New System.Drawing.Point(80, 20)
        Me.lblIbutton.Name = "lblIbutton"
        Me.lblIbutton.Size = New System.Drawing.Size(160, 40)
        '
        'grpEWF
        '
        Me.grpEWF.Controls.Add(Me.btnEwf)
        Me.grpEWF.Controls.Add(Me.lblEwf)
        Me.grpEWF.Location = New System.Drawing.Point(536, 404)
        Me.grpEWF.Name = "grpEWF"
        Me.grpEWF.Size = New System.Drawing.Size(250, 190)
        Me.grpEWF.Text = "EWF Restart"
        '
        'btnEwf
        '
        Me.btnEwf.Location = New System.Drawing.Point(10, 20)
        Me.btnEwf.Name = "btnEwf"
        Me.btnEwf.Size = New System.Drawing.Size(60, 60)
        Me.btnEwf.Text = "Restart"
        '
        'lblEwf
        '
        Me.lblEwf.Location = New System.Drawing.Point(80, 20)
        Me.lblEwf.Name = "lblEwf"
        Me.lblEwf.Size = New System.Drawing.Size(160, 40)
        '
        'tmrWatchdog
        '
        Me.tmrWatchdog.Interval = 1000
        '
        'start
        '
        Me.ClientSize = New System.Drawing.Size(798, 606)
        Me.Controls.Add(Me.grpHWM)
        Me.Controls.Add(Me.grpBattery)
        Me.Controls.Add(Me.grpWatchdog)
        Me.Controls.Add(Me.grpDigital)
        Me.Controls.Add(Me.grpGPIO)
        Me.Controls.Add(Me.grpCashDrawer)
        Me.Controls.Add(Me.grpSMBus)
        Me.Controls.Add(Me.grpIbutton)
        Me.Controls.Add(Me.grpEWF)
        Me.Name = "start"
        Me.Text = "NorvaVio"
        Me.grpHWM.ResumeLayout(False)
        Me.grpHWM.PerformLayout()
        Me.grpBattery.ResumeLayout(False)
        Me.grpBattery.PerformLayout()
        Me.grpWatchdog.ResumeLayout(False)
        Me.grpWatchdog.PerformLayout()
        Me.grpDigital.ResumeLayout(False)
        Me.grpDigital.PerformLayout()
        Me.grpGPIO.ResumeLayout(False)
        Me.grpGPIO.PerformLayout()
        Me.grpCashDrawer.ResumeLayout(False)
        Me.grpCashDrawer.PerformLayout()
        Me.grpSMBus.ResumeLayout(False)
        Me.grpSMBus.PerformLayout()
        Me.grpIbutton.ResumeLayout(False)
        Me.grpIbutton.PerformLayout()
        Me.grpEWF.ResumeLayout(False)
        Me.grpEWF.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpHWM As System.Windows.Forms.GroupBox
    Friend WithEvents btnHWM As System.Windows.Forms.Button
    Friend WithEvents txtHWM As System.Windows.Forms.TextBox
    Friend WithEvents grpBattery As System.Windows.Forms.GroupBox
    Friend WithEvents btnBattery As System.Windows.Forms.Button
    Friend WithEvents txtBattery As System.Windows.Forms.TextBox
    Friend WithEvents grpWatchdog As System.Windows.Forms.GroupBox
    Friend WithEvents btnWatchdog As System.Windows.Forms.Button
    Friend WithEvents txtWatchdog As System.Windows.Forms.TextBox
    Friend WithEvents chkMinutes As System.Windows.Forms.CheckBox
    Friend WithEvents btnRecount As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents lblWatchdog As System.Windows.Forms.Label
    Friend WithEvents grpDigital As System.Windows.Forms.GroupBox
    Friend WithEvents btnDigital As System.Windows.Forms.Button
    Friend WithEvents txtDigital As System.Windows.Forms.TextBox
    Friend WithEvents lblDigital As System.Windows.Forms.Label
    Friend WithEvents grpGPIO As System.Windows.Forms.GroupBox
    Friend WithEvents btnGPIO As System.Windows.Forms.Button
    Friend WithEvents txtGpioDirection As System.Windows.Forms.TextBox
    Friend WithEvents txtGpioOutput As System.Windows.Forms.TextBox
    Friend WithEvents lblGPIO As System.Windows.Forms.Label
    Friend WithEvents grpCashDrawer As System.Windows.Forms.GroupBox
    Friend WithEvents btnDrawerOpen As System.Windows.Forms.Button
    Friend WithEvents txtDrawer As System.Windows.Forms.TextBox
    Friend WithEvents btnDrawerStatus As System.Windows.Forms.Button
    Friend WithEvents lblDrawer As System.Windows.Forms.Label
    Friend WithEvents grpSMBus As System.Windows.Forms.GroupBox
    Friend WithEvents btnSmbusRead As System.Windows.Forms.Button
    Friend WithEvents txtSmbusDevice As System.Windows.Forms.TextBox
    Friend WithEvents txtSmbusIndex As System.Windows.Forms.TextBox
    Friend WithEvents txtSmbusData As System.Windows.Forms.TextBox
    Friend WithEvents btnSmbusWrite As System.Windows.Forms.Button
    Friend WithEvents lblSmbus As System.Windows.Forms.Label
    Friend WithEvents grpIbutton As System.Windows.Forms.GroupBox
    Friend WithEvents btnIbutton As System.Windows.Forms.Button
    Friend WithEvents lblIbutton As System.Windows.Forms.Label
    Friend WithEvents grpEWF As System.Windows.Forms.GroupBox
    Friend WithEvents btnEwf As System.Windows.Forms.Button
    Friend WithEvents lblEwf As System.Windows.Forms.Label
    Friend WithEvents tmrWatchdog As System.Windows.Forms.Timer
End Class
