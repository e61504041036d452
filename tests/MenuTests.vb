Imports System.IO
Imports Xunit

''' <summary>
''' Drives frmGUI's menus, and MyInterface's menu and toolbar handlers, through the Helpers module,
''' answering each modal dialog they open from the message loop. The tests cover the Help dialogs,
''' the "URL not Found" report for programs that cannot start, and the Test Mode password gate. They
''' also cover a configuration save and load round trip, the refusal of files that are not
''' configurations, and the listing of a macro file. Each test opens a new TPS61160 main form in its
''' own TestFolder.
''' </summary>
Public Class MenuTests
    Inherits TestFolder

    ''' <summary>
    ''' Closes whatever dialog it is handed, for tests that only need the dialog to appear and go
    ''' away again.
    ''' </summary>
    Private Shared ReadOnly Close As Action(Of Form) = Sub(d) d.Close()

    <Fact>
    Public Sub HelpMenuItemsShowTheirDialogs()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")

        ' AnswerDialogs returns every modal dialog it handled, so Single also asserts that exactly
        ' one dialog opened.
        Assert.IsType(Of AboutBox.AboutBox)(AnswerDialogs(AddressOf f.mnuHelp_About.PerformClick, Close).Single())
        Assert.IsType(Of TPS6116x.frmDisclaimer)(AnswerDialogs(AddressOf f.mnuHelp_Disclaimer.PerformClick, Close).Single())
        ' Only the count is checked here, not the type of the Help dialog.
        Assert.Equal(1, AnswerDialogs(AddressOf f.mnuHelp_Help.PerformClick, Close).Count)
    End Sub

    <Fact>
    Public Sub AProgramThatCanNotBeStartedIsReportedNotFound()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")
        Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
        ' PATH is process-wide and the Finally block restores it, so later tests are not left with
        ' the empty test folder as their only search path.
        Environment.SetEnvironmentVariable("PATH", Folder)
        Try
            For Each button As ToolStripButton In {f.toolNotes, f.toolCalc}
                Assert.Equal("URL not Found", AnswerDialogs(Sub() f.MyInterface.ToolBarButtonPressed(button, f), Close).Single().Text)
            Next
            Assert.Equal("URL not Found", AnswerDialogs(AddressOf f.mnuSupport_DS.PerformClick, Close).Single().Text)
        Finally
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
    End Sub

    <Fact>
    Public Sub TestModeTabIsAddedForTheRightPasswordOnly()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")
        ' Builds an answer that types a password into fclsPassword and presses OK.
        ' fclsPassword.ShowDialog compares the text exactly, so case matters.
        Dim enter As Func(Of String, Action(Of Form)) = Function(password) Sub(d)
                                                                              Dim dialog As TPS6116x.fclsPassword = d
                                                                              dialog.txtPassword.Text = password
                                                                              dialog.cmdOK.PerformClick()
                                                                          End Sub

        ' "Barracuda" differs from "barracuda" only in case, so the Test Mode tab must stay
        ' absent.
        AnswerDialogs(Sub() f.MyInterface.MenuItemPressed("Test Mode", f), enter("Barracuda"))
        Assert.False(f.TabControl1.TabPages.Contains(f.tabTest))

        AnswerDialogs(Sub() f.MyInterface.MenuItemPressed("Test Mode", f), enter("barracuda"))
        Assert.True(f.TabControl1.TabPages.Contains(f.tabTest))
    End Sub

    <Fact>
    Public Sub ASavedConfigurationLoadsBack()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")
        Dim file As String = Path.Combine(Folder, "evm.xml")
        ' Unchecking acknowledge clears bit 7, which leaves 31 in the register; the saved file
        ' must keep both.
        f.checkBoxAcknowladge.Checked = False
        AnswerDialogs(Sub() f.MyInterface.MenuItemPressed("Save Configuration File", f), Sub(d) ChooseFile(d, file))
        Assert.Equal("File saved.", f.StatusStrip1.Items(0).Text)

        f.checkBoxAcknowladge.Checked = True
        ' Both changes are made after the save, so the load must undo them.
        f.cboWLED.SelectedIndex = 3
        AnswerDialogs(Sub() f.MyInterface.MenuItemPressed("Load Configuration File", f), Sub(d) ChooseFile(d, file))

        Assert.Equal("File Loaded.", f.StatusStrip1.Items(0).Text)
        ' 31 is 0x1F: the start value 0x9F with bit 7 cleared.
        Assert.Equal("31", f.lblReg00.Text)
        Assert.False(f.checkBoxAcknowladge.Checked)
        Assert.Equal("TPS61160 Operational.", f.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub AFileThatIsNoConfigurationIsNotLoaded()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")
        Dim file As String = Path.Combine(Folder, "notes.xml")
        IO.File.WriteAllText(file, "a note, not a configuration")

        ' Three answers in order: choose the file, then close the error box, which becomes
        ' dialogs(1).
        Dim dialogs As List(Of Form) = AnswerDialogs(Sub() f.MyInterface.MenuItemPressed("Load Configuration File", f), Sub(d) ChooseFile(d, file), Close)

        Assert.Equal("Error:", dialogs(1).Text)
        Assert.Equal("File wasn't Loaded.", f.StatusStrip1.Items(0).Text)
        ' 159 is 0x9F, the register as it was at start, so the failed load changed nothing.
        Assert.Equal("159", f.lblReg00.Text)

        ' A SOAP file of another type is refused before any object of that type is made.
        dialogs = AnswerDialogs(Sub() f.MyInterface.MenuItemPressed("Load Configuration File", f), Sub(d) ChooseFile(d, Path.Combine(Folder, "preferences.xml")), Close)
        ' This title has no colon, unlike the plain-text case above, so the SOAP file of another
        ' type takes a different error path.
        Assert.Equal("Error", dialogs(1).Text)
    End Sub

    <Fact>
    Public Sub AMacroFileIsListedLineByLine()
        Dim f As TPS6116x.frmGUI = OpenMainForm("TPS61160")
        Dim file As String = Path.Combine(Folder, "steps.csv")
        IO.File.WriteAllLines(file, {"write,0x9F", "wait,100", "write,0x80"})
        Dim lines As String() = Nothing

        ' The second answer reads the macro list while the modal fclsMacro is still shown, then
        ' closes it.
        AnswerDialogs(Sub() f.MyInterface.MenuItemPressed("Load Macro File", f), Sub(d) ChooseFile(d, file), _
                      Sub(d)
                          Dim macro As TPS6116x.fclsMacro = d
                          lines = macro.lbMacro.Items.Cast(Of String)().ToArray()
                          ' The first macro line comes up selected.
                          Assert.Equal(0, macro.lbMacro.SelectedIndex)
                          macro.cmdClose.PerformClick()
                      End Sub)

        Assert.Equal({"write,0x9F", "wait,100", "write,0x80"}, lines)
    End Sub

End Class
