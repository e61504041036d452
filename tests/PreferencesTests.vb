Imports System.IO
Imports Xunit

''' <summary>
''' Checks that Apply on the preferences tab writes preferences.xml into the test folder and that
''' the next frmGUI loads it back. Also checks that Use Defaults restores the default look both now
''' and at the next start. ApplyYellowAndWeight sets the sample labels directly, so no colour dialog
''' has to be answered.
''' </summary>
Public Class PreferencesTests
    Inherits TestFolder

    ''' <summary>Colours as the colour dialogs' OK leaves them, Weight, then Apply.</summary>
    Private Shared Function ApplyYellowAndWeight() As TPS6116x.frmGUI
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")
        f.TabControl1.SelectedTab = f.tabPref
        f.lblBitSet.BackColor = Color.Yellow
        f.lblBitNotSet.ForeColor = Color.Black
        f.optWeight.Checked = True
        f.cmdApply.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub AppliedPreferencesAreLoadedAtTheNextStart()
        Dim f As TPS6116x.frmGUI = ApplyYellowAndWeight()
        Assert.True(File.Exists(Path.Combine(Folder, "preferences.xml")))
        ' Bit 4 of the start value 0x9F is set, so in Weight mode its cell shows its weight, 16.
        Assert.Equal("16", f.reg00.Controls("bit4").Text)

        Dim restarted As TPS6116x.frmGUI = OpenMainForm("TPS61160")

        ' Colours are compared through ToArgb because Color equality also compares how a colour
        ' was named, not only its channels.
        Assert.Equal(Color.Yellow.ToArgb(), restarted.lblBitSet.BackColor.ToArgb())
        Assert.Equal(Color.Black.ToArgb(), restarted.lblBitNotSet.ForeColor.ToArgb())
        Assert.True(restarted.optWeight.Checked)
        Assert.Equal(Color.Yellow.ToArgb(), restarted.reg00.BitSetBackColor.ToArgb())
        Assert.Equal("16", restarted.reg00.Controls("bit4").Text)
        ' The test never changes these fields; they come back as 10000, 0.75 and checked.
        Assert.Equal("10000", restarted.txtNumSteps.Text)
        Assert.Equal("0.75", restarted.txtVref.Text)
        Assert.True(restarted.chkDisableXLink.Checked)
    End Sub

    <Fact>
    Public Sub UseDefaultsBringsBackTheDefaultColoursAndValue()
        Dim f As TPS6116x.frmGUI = ApplyYellowAndWeight()

        f.cmdDefault.PerformClick()

        Assert.True(f.optValue.Checked)
        Assert.Equal(Color.FromArgb(0, 0, 225).ToArgb(), f.lblBitSet.BackColor.ToArgb())
        Assert.Equal(Color.White.ToArgb(), f.lblBitNotSet.ForeColor.ToArgb())
        Assert.Equal(Color.FromArgb(0, 0, 225).ToArgb(), f.reg00.BitSetBackColor.ToArgb())
        Assert.Equal("1", f.reg00.Controls("bit4").Text)
        ' A later start also finds Weight off, so Use Defaults changes what the next start loads,
        ' not only the open form.
        Assert.False(OpenMainForm("TPS61160").optWeight.Checked)
    End Sub

End Class
