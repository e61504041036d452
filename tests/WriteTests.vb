Imports Xunit

Public Class WriteTests
    Inherits TestFolder

    ''' <summary>
    ''' WM_DEVICECHANGE, the Windows message that is sent when devices are added or removed.
    ''' </summary>
    Private Const WM_DEVICECHANGE As Integer = &H219

    <Fact>
    Public Sub InEasyScaleModeWriteSendsTheRegisterTo0x72()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")
        Assert.Contains("prelogic", BusLines(Sub() f.chkUserMode.Checked = True))
        Assert.Equal("EasyScale Mode", f.chkUserMode.Text)
        ' 0x9F Xor 1 = 0x9E, whose bits 4..0 give step 30.
        ClickBit(f.reg00, 0)

        Dim bus As String = BusLines(AddressOf f.cmdWrite00.PerformClick)

        ' No speed was chosen, so this write uses 100 kbit/s.
        Assert.Contains("write at 100 kbit/s to 0x72: data 0x9E, step 30, acknowledged", bus)
        Assert.False(f.lblErrorMessage.Visible)
        Assert.Equal(Color.Black, f.cmdWrite00.ForeColor)
        ' After the write, the voltage list follows the register to step 30.
        Assert.Equal("0.188", f.cboWLED.SelectedItem)
    End Sub

    <Fact>
    Public Sub WithTheICDisabledNothingIsWritten()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")
        f.chkUserMode.Checked = True
        Assert.Contains("CTRL low", BusLines(Sub() f.chkUserMode.Checked = False))
        Assert.Equal("IC Disabled", f.chkUserMode.Text)

        ' An empty capture means that no bus action took place.
        Assert.Equal("", BusLines(AddressOf f.cmdWrite00.PerformClick))
        Assert.True(f.lblErrorMessage.Visible)
        Assert.Equal("IC Disabled, Change the CTRL Pin Mode to Enable Writing to the Device!", f.lblErrorMessage.Text)
    End Sub

    <Fact>
    Public Sub TheChosenBusSpeedIsUsedByTheNextWrite()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")
        f.chkUserMode.Checked = True

        f.cboSpeed.SelectedItem = "1.6"

        Assert.Contains("write at 1.6 kbit/s", BusLines(AddressOf f.cmdWrite00.PerformClick))
    End Sub

    <Fact>
    Public Sub AWriteThatIsNotAcknowledgedOrFailsIsShown()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")
        f.chkUserMode.Checked = True
        ' Reopening the bridge drives CTRL low, so the IC leaves EasyScale mode and ignores writes.
        f.MyInterface.OpenUSBDevice()

        f.cmdWrite00.PerformClick()
        Assert.True(f.lblErrorMessage.Visible)
        Assert.Equal("No Ack recieved from the Device!", f.lblErrorMessage.Text)

        Environment.SetEnvironmentVariable("XUSB_BRIDGE", "absent")
        f.cmdWrite00.PerformClick()
        Assert.Equal("Error Communicating with USB Device. ", f.lblErrorMessage.Text)
    End Sub

    <Fact>
    Public Sub ADeviceChangeReopensTheBridgeAndRefreshesTheStatus()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61170")
        f.chkUserMode.Checked = True
        Environment.SetEnvironmentVariable("XUSB_BRIDGE", "absent")

        Dim message As Message = Message.Create(f.Handle, WM_DEVICECHANGE, IntPtr.Zero, IntPtr.Zero)
        ' WndProc is protected, so it is called through reflection.
        GetType(TPS6116x.frmGUI).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {message})
        ' The status has not changed yet; the refresh waits for USBEventTimer, which WaitForStart
        ' lets run.
        Assert.Equal("TPS61170 Operational.", f.lblStatus.Text)
        WaitForStart(f)

        Assert.Equal("USB Bridge is not attached", f.StatusStrip1.Items(1).Text)
        Assert.Equal("Device is NOT Operational.", f.lblStatus.Text)
        ' The reconnect without a bridge also unchecks user mode.
        Assert.False(f.chkUserMode.Checked)
    End Sub

End Class
