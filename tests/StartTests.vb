Imports Xunit

''' <summary>
''' Checks start-up. Picking a part in fclsDeviceSelect opens frmGUI with that part's title, voltage
''' list and status bar. Without a bridge, the status bar and lblStatus say so.
''' </summary>
Public Class StartTests
    Inherits TestFolder

    <Fact>
    Public Sub PickingAPartOpensTheMainFormForIt()
        Dim deviceSelect As New TPS6116x.fclsDeviceSelect()
        deviceSelect.Show()
        Assert.Equal("TPS61160", deviceSelect.cboDevice.SelectedItem)
        deviceSelect.cboDevice.SelectedItem = "TPS61170"
        deviceSelect.cmdOK.PerformClick()
        ' cmdOK does not return the new form, so the test takes the last frmGUI that is open.
        Dim f As TPS6116x.frmGUI = Application.OpenForms.OfType(Of TPS6116x.frmGUI)().Last()
        WaitForStart(f)

        Assert.False(deviceSelect.Visible)
        Assert.Equal("TPS6116x/70 Control Software V." & GetType(TPS6116x.frmGUI).Assembly.GetName().Version.ToString(), f.Text)
        ' The TPS61170 list has 32 entries, index 0 to 31, with "1.229" at the top.
        Assert.Equal(32, f.cboWLED.Items.Count)
        Assert.Equal("0.031", f.cboWLED.Items(1))
        Assert.Equal("1.229", f.cboWLED.Items(31))
        Assert.Equal("TPS61170 Operational.", f.lblStatus.Text)
        Assert.Equal("Bridge Version: 18.3.3", f.StatusStrip1.Items(1).Text)
        Assert.Equal(Format(Now(), "d"), f.StatusStrip1.Items(2).Text)
    End Sub

    <Fact>
    Public Sub WithoutABridgeTheStatusSaysItIsNotAttached()
        Environment.SetEnvironmentVariable("XUSB_BRIDGE", "absent")
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61161")

        Assert.Equal("USB Bridge is not attached", f.StatusStrip1.Items(1).Text)
        Assert.Equal("Device is NOT Operational.", f.lblStatus.Text)
    End Sub

End Class
