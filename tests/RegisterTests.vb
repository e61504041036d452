Imports Xunit

''' <summary>
''' Checks how register 00 on frmGUI follows the voltage list, bit clicks, the acknowledge box and
''' the hex or decimal choice. Red text on cmdWrite00 marks a value not yet written. It also checks
''' that Device caches only the bytes it accepts.
''' </summary>
Public Class RegisterTests
    Inherits TestFolder

    <Fact>
    Public Sub PickingAVoltagePutsItsIndexIntoTheRegister()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")
        Assert.Equal("0.200", f.cboWLED.SelectedItem)

        ' Index 5 goes into bits 4..0 while bit 7 stays set: 0x80 Or 5 = 0x85 = 133.
        f.cboWLED.SelectedIndex = 5

        Assert.Equal("0.017", f.cboWLED.SelectedItem)
        Assert.Equal(&H85, f.reg00.GetByteValue())
        Assert.Equal("133", f.lblReg00.Text)
        Assert.Equal(Color.Red, f.cmdWrite00.ForeColor)
    End Sub

    <Fact>
    Public Sub ClickingABitTogglesOnlyTheWritableBits()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")

        ' Bits 5, 6 and 7 do not change on a click: the value stays 159 and the write button does
        ' not turn red.
        For bit As Integer = 5 To 7
            ClickBit(f.reg00, bit)
        Next
        Assert.Equal("159", f.lblReg00.Text)
        Assert.NotEqual(Color.Red, f.cmdWrite00.ForeColor)

        ' Bit 0 is writable: 159 Xor 1 = 158.
        ClickBit(f.reg00, 0)
        Assert.Equal("158", f.lblReg00.Text)
        Assert.Equal(Color.Red, f.cmdWrite00.ForeColor)
    End Sub

    <Fact>
    Public Sub AcknowledgeFollowsBit7AndTheWritesAskForAnAckOnlyWhenSet()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")
        f.chkUserMode.Checked = True

        f.checkBoxAcknowladge.Checked = False
        ' Clearing acknowledge removes bit 7: 159 - 128 = 31.
        Assert.Equal("31", f.lblReg00.Text)
        Assert.Equal(Color.Red, f.cmdWrite00.ForeColor)
        Assert.Contains("data 0x1F, step 31, no ack", BusLines(AddressOf f.cmdWrite00.PerformClick))
        Assert.False(f.lblErrorMessage.Visible)

        f.checkBoxAcknowladge.Checked = True
        Assert.Equal("159", f.lblReg00.Text)
        Assert.Contains("data 0x9F, step 31, acknowledged", BusLines(AddressOf f.cmdWrite00.PerformClick))
    End Sub

    <Fact>
    Public Sub TheRegisterValueIsShownInHexOrDecimal()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")

        f.optHex.Checked = True
        ' 159 shows as 9F; index 0 then gives 0x80.
        Assert.Equal("9F", f.lblReg00.Text)
        f.cboWLED.SelectedIndex = 0
        Assert.Equal("80", f.lblReg00.Text)

        f.optDecimal.Checked = True
        Assert.Equal("128", f.lblReg00.Text)
    End Sub

    <Fact>
    Public Sub TheDeviceCachesNoByteWithBit5Or6Set()
        Dim evm As New TPS6116x.Device("TPS61160")

        ' 0x25 has bit 5 set, so it is refused; WLED keeps 0x80 and Ack stays False.
        Assert.False(evm.WriteByteToVirtualDevice(&H25))
        Assert.Equal(&H80, evm.WLED)
        Assert.False(evm.Ack)

        ' 0x9F sets only bits 7 and 4..0, so it is accepted, and bit 7 gives Ack.
        Assert.True(evm.WriteByteToVirtualDevice(&H9F))
        Assert.Equal(&H9F, evm.WLED)
        Assert.True(evm.Ack)

        evm.Open_USB_Bridge()
        evm.WritePreLogicWaveformsToDevice()
        Assert.True(evm.USB_Bridge_Status)
        Dim ack As Boolean
        ' 0xBF also has bit 5 set. The empty output shows that the refused byte never reached the
        ' bus, and WLED keeps the last accepted byte.
        Assert.Equal("", BusLines(Sub() Assert.False(evm.WriteByteToDevice(&HBF, ack))))
        Assert.Equal(&H9F, evm.WLED)
    End Sub

End Class
