Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.Serialization.Formatters
Public Class InterfaceHandler

#Region "Private Members"
#Region "EVM Specific Members"
    Private myDevice As Device
#End Region
    Private UpdatingInterfaceNow As Boolean
    Private PollingIsEnabled As Boolean
    Private RegisterValuesAsHex As Boolean
#Region "Preferences"
    Dim myPreferences As New Preferences
#End Region
    Private macroForm As fclsMacro
#End Region

#Region "Constructors and Initialization."

    ''' <summary>
    ''' Builds the Device for the given part number before SetupMainForm runs, because setup reads
    ''' the WLED table from it and writes an initial byte to it. Polling starts off, so
    ''' TimerEventFired does nothing until PollingIsEnabled is set.
    ''' </summary>
    Public Sub New(ByRef MainForm As frmGUI, ByVal DevicePN As String)
        myDevice = New Device(DevicePN)
        PollingIsEnabled = False
        SetupMainForm(MainForm)
    End Sub
    ''' <summary>
    ''' Reopens the USB bridge on the existing Device and redraws every control from its state. No
    ''' preferences or configuration are reloaded.
    ''' </summary>
    Public Sub ReInitialize(ByRef MainForm As frmGUI)
        myDevice.Open_USB_Bridge()
        RefreshEntireScreen(MainForm)
    End Sub
    Public Sub SetupMainForm(ByRef MainForm As frmGUI)

        ' Set while the form is filled in so that the Changed events raised by these assignments
        ' return early in the handlers. The flag is a plain Boolean, not a counter, so any nested
        ' call that clears it also ends the guard for this method.
        UpdatingInterfaceNow = True

        If System.Deployment.Application.ApplicationDeployment.IsNetworkDeployed Then
            ' A network-deployed install shows its deployment version in the title bar. Otherwise
            ' the title falls back to the executing assembly's version.
            MainForm.Text = "TPS6116x/70 Control Software V." & System.Deployment.Application.ApplicationDeployment.CurrentDeployment.CurrentVersion.ToString
        Else
            MainForm.Text = "TPS6116x/70 Control Software V." & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString
        End If

        ' Status strip slots are used by index: 0 holds messages, 1 holds bridge information
        ' written by RefreshEntireScreen, and 2 holds today's date in short date format.
        MainForm.StatusStrip1.Items(2).Text = Format(Now(), "d")
        MainForm.StatusStrip1.Items(1).Text = ""
        MainForm.StatusStrip1.Items(0).Text = "Welcome to TPS6116x/70 Control Software ..."

        ' The loop reads exactly 32 entries, indices 0–31, matching the five low bits of the WLED
        ' byte. Each value is shown with three decimals, for example 1.5 becomes "1.500", so a
        ' combo index maps straight onto those bits.
        Dim WLEDArray() As Double = myDevice.ControllerInfo.GetWLEDArray()
        For i As Short = 0 To 31
            MainForm.cboWLED.Items.Add(String.Format("{0:0.000}", WLEDArray(i)))
        Next

        ' &HE0 covers bits 5–7 of reg00, the same bits ComboBoxChanged preserves when it replaces
        ' the low five bits.
        MainForm.reg00.updateReadOnlyMaskValue(CByte(&HE0))

        MainForm.optDecimal.Checked = True
        PreferenceListChanged("General", MainForm)
        LoadPreferencesFile(MainForm)
        ' &H9F has bit 7 set, bits 5–6 clear and bits 0–4 equal to 31, the highest index in
        ' cboWLED.
        myDevice.WriteByteToVirtualDevice(&H9F)
        UpdatingInterfaceNow = False

        ' Starts the one-second tick that drives TimerEventFired.
        MainForm.USBEventTimer.Interval = 1000
        MainForm.USBEventTimer.Enabled = True

    End Sub
    ''' <summary>
    ''' End stops the process at once. Form closing events do not run, and nothing further is saved.
    ''' </summary>
    Public Sub CloseSoftware()
        End

    End Sub
    ''' <summary>
    ''' Process.Start also launches program names, which is how the toolbar opens notepad and calc.
    ''' Any failure shows the same "Not Found" message.
    ''' </summary>
    Public Sub OpenURL(ByVal URL As String)
        Try
            Process.Start(URL)
        Catch ex As Exception
            MsgBox(URL & " Not Found.", MsgBoxStyle.Information, "URL not Found")
        End Try
    End Sub
    Public Sub OpenUSBDevice()
        myDevice.Open_USB_Bridge()
    End Sub
    ''' <summary>
    ''' Both branches redraw the screen, so the result is the same whatever EVM_Device_Status
    ''' returns.
    ''' </summary>
    Public Sub checkConnectionStatus(ByRef mainform As frmGUI)
        If myDevice.EVM_Device_Status Then
            RefreshEntireScreen(mainform)
        Else
            RefreshEntireScreen(mainform)
        End If
    End Sub

#End Region

#Region "EVM Specific Functions."

#Region "File Actions"

    Private Sub SaveConfigurationFile(ByRef f As frmGUI)
        Dim fs As FileStream

        ' Starts in the preferred configuration folder when it exists. An empty InitialDirectory
        ' leaves the choice to the dialog.
        f.SaveFileDialog1.InitialDirectory = myPreferences.ConfigPath
        If Directory.Exists(myPreferences.ConfigPath) Then
        Else
            f.SaveFileDialog1.InitialDirectory = ""
        End If

        f.SaveFileDialog1.Filter = "TPS624xx Files (*.xml) |*.xml"
        f.SaveFileDialog1.DefaultExt = "xml"
        f.SaveFileDialog1.OverwritePrompt = True
        f.SaveFileDialog1.Title = "Save Configuration File As ..."
        f.SaveFileDialog1.RestoreDirectory = True

        If f.SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Dim FilePath As String
            FilePath = f.SaveFileDialog1.FileName
            ' SoapFormatter writes the whole Device object graph as SOAP XML.
            ' LoadConfigurationFile reads that graph back.
            Dim s As New Soap.SoapFormatter
            Try
                fs = File.Create(FilePath)
                s.Serialize(fs, myDevice)
                f.StatusStrip1.Items(0).Text = "File saved."
            Catch e As Exception
                MessageBox.Show("Error Saving File" & vbNewLine & e.ToString, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Closes the stream whether or not serialization threw, so the file is not left
                ' locked.
                If Not fs Is Nothing Then fs.Close()
            End Try
        End If


    End Sub
    Private Sub LoadConfigurationFile(ByRef f As frmGUI)
        Dim fs As FileStream

        f.OpenFileDialog1.InitialDirectory = myPreferences.ConfigPath
        If Directory.Exists(myPreferences.ConfigPath) Then
        Else
            f.OpenFileDialog1.InitialDirectory = ""
        End If

        f.OpenFileDialog1.Filter = "TPS624xx Files (*.xml) |*.xml"
        f.OpenFileDialog1.DefaultExt = "xml"
        f.OpenFileDialog1.Title = "Open Configuration File..."
        f.OpenFileDialog1.RestoreDirectory = True

        If f.OpenFileDialog1.ShowDialog = DialogResult.OK Then
            Dim s As New Soap.SoapFormatter
            ' The binder is given the three types a saved Device graph is expected to contain.
            s.Binder = New KnownTypesBinder(GetType(Device), GetType(Controller), GetType(xUSBProtocol.xUSBProtocol.EasyScaleSpeed))
            Try
                fs = File.OpenRead(f.OpenFileDialog1.FileName)
                ' The result goes into a temporary first, so myDevice is replaced only if
                ' deserialization succeeds. On any exception the previous Device stays in use.
                Dim temp As Device = s.Deserialize(fs)
                f.StatusStrip1.Items(0).Text = "File Loaded."
                ' A deserialized Device is given a new connector before it becomes current, and
                ' only then is its bridge opened.
                temp.CreatNewConnector()
                myDevice = temp
                myDevice.Open_USB_Bridge()
            Catch ex As System.Runtime.Serialization.SerializationException
                MessageBox.Show("Error Opening File:" & vbNewLine & _
                            "This file's xml name space doesn't match the xml" & vbNewLine & _
                            "name space of the assembly.  This could mean that" & vbNewLine & _
                            "this file wasn't created with this application." & vbNewLine & _
                             "if you think that it is the right file type then " & vbNewLine & _
                              "try manually changing the xml namespace of the file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                f.StatusStrip1.Items(0).Text = "File wasn't Loaded."
            Catch e As Exception
                MessageBox.Show("Error Opening File" & vbNewLine & e.ToString, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
                f.StatusStrip1.Items(0).Text = "File wasn't Loaded."
            Finally
                If Not fs Is Nothing Then fs.Close()
            End Try

            ' Runs after the Try whether or not loading succeeded. It pushes the current Device's
            ' registers, loaded or previous, to the board and then redraws.
            myDevice.LoadAllRegistersIntoEVM()
            RefreshEntireScreen(f)

        End If

    End Sub


#End Region

#Region "Preference Handlers"
    Private Sub SavePreferencesFile(ByRef f As frmGUI)
        Dim FilePath As String
        Dim fs As FileStream
        Dim s As New Soap.SoapFormatter

        ' A relative name, so the file is written in the process's current working directory.
        ' LoadPreferencesFile reads the same name.
        FilePath = "preferences.xml"
        Try
            fs = File.Create(FilePath)
            s.Serialize(fs, myPreferences)
        Catch e As Exception
            MessageBox.Show("Error Saving Preferences" & vbNewLine & e.ToString, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Not fs Is Nothing Then fs.Close()
        End Try

    End Sub
    Private Sub LoadPreferencesFile(ByRef f As frmGUI)
        Dim s As New Soap.SoapFormatter
        ' The binder is given only the Preferences type.
        s.Binder = New KnownTypesBinder(GetType(Preferences))

        Dim FilePath As String = "preferences.xml"
        Dim myFile As FileInfo

        Try
            myFile = New FileInfo(FilePath)
        Catch e As Exception
        End Try

        ' On first run the defaults are built, written out at once so the file exists next time,
        ' and then shown on the form.
        If Not myFile.Exists Then
            LoadDefaultPreferencesIntoObject(myPreferences)
            SavePreferencesFile(f)
            RefreshPreferencesScreenFromObject(f, myPreferences)
        Else

            Dim fs As FileStream
            Try
                fs = File.OpenRead(FilePath)
                ' If this throws, myPreferences keeps its previous contents, and the refresh and
                ' apply below still run with them.
                myPreferences = s.Deserialize(fs)

            Catch ex As System.Runtime.Serialization.SerializationException
                MessageBox.Show("Error Opening Preferences File:" & vbNewLine & _
                            "This file's xml name space doesn't match the xml" & vbNewLine & _
                            "name space of the assembly.  This could mean that" & vbNewLine & _
                            "this file wasn't created with this application." & vbNewLine & _
                             "if you think that it is the right file type then " & vbNewLine & _
                              "try manually changing the xml namespace of the file", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch e As Exception
                MessageBox.Show("Error Opening Preferences" & vbNewLine & e.ToString, "Error:", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Close is wrapped because fs is Nothing when OpenRead itself failed.
                Try
                    fs.Close()
                Catch e As Exception
                End Try
            End Try
            RefreshPreferencesScreenFromObject(f, myPreferences)
            ' ApplyPreferences reads the form back into myPreferences and saves the file, so a
            ' loaded file is rewritten immediately.
            ApplyPreferences(f)
        End If


    End Sub
    ''' <summary>
    ''' Order matters here. The form is read into the object, saved, and redisplayed so text fields
    ''' are normalised, for example Vref 0.75 shows as "0.75". Colours and display mode are then
    ''' pushed to reg00, and the screen is redrawn. It is skipped while UpdatingInterfaceNow is set.
    ''' </summary>
    Public Sub ApplyPreferences(ByRef f As frmGUI)

        If Not UpdatingInterfaceNow Then
            LoadPreferencesObjectFromForm(f, myPreferences)
            SavePreferencesFile(f)
            RefreshPreferencesScreenFromObject(f, myPreferences)
            Dim m As ByteControl.myByte.ModeType
            If myPreferences.BitWeight Then
                m = ByteControl.myByte.ModeType.Weight
            Else
                m = ByteControl.myByte.ModeType.NotWeight
            End If

            f.reg00.BitClearBackColor = myPreferences.OffBackColor
            f.reg00.BitClearForeColor = myPreferences.OffFontColor
            f.reg00.BitSetBackColor = myPreferences.OnBackColor
            f.reg00.BitSetForeColor = myPreferences.OnFontColor
            f.reg00.DisplayMode = m

            RefreshEntireScreen(f)
        End If
    End Sub
    ''' <summary>
    ''' Discards unapplied edits on the form by reloading the last saved file. That file holds
    ''' whatever ApplyPreferences last wrote.
    ''' </summary>
    Public Sub CancelPreferences(ByRef f As frmGUI)
        LoadPreferencesFile(f)
    End Sub
    ''' <summary>
    ''' ConfigPath is not set here, so TestPath copies whatever ConfigPath the object already holds.
    ''' </summary>
    Public Sub LoadDefaultPreferencesIntoObject(ByRef pref As Preferences)
        pref.BitWeight = False
        pref.DeltaV = 0.8
        pref.DisableCrossLink = True
        pref.NumSteps = 10000
        pref.OffBackColor = Color.FromArgb(64, 128, 128)
        pref.OffFontColor = Color.White
        pref.OnBackColor = Color.FromArgb(0, 0, 225)
        pref.OnFontColor = Color.White
        pref.SaveVref = False
        pref.TestPath = pref.ConfigPath
        pref.Vref = 0.75
    End Sub
    ''' <summary>
    ''' Val reads the leading numeric prefix with a period as the decimal separator and gives 0 for
    ''' non-numeric text. For example "12abc" becomes 12 and "abc" becomes 0.
    ''' </summary>
    Public Sub LoadPreferencesObjectFromForm(ByRef f As frmGUI, ByRef pref As Preferences)
        pref.BitWeight = f.optWeight.Checked
        pref.ConfigPath = f.txtConfigPath.Text
        pref.DisableCrossLink = f.chkDisableXLink.Checked
        pref.NumSteps = Val(f.txtNumSteps.Text)
        pref.OffBackColor = f.lblBitNotSet.BackColor
        pref.OffFontColor = f.lblBitNotSet.ForeColor
        pref.OnBackColor = f.lblBitSet.BackColor
        pref.OnFontColor = f.lblBitSet.ForeColor
        pref.SaveVref = f.chkSaveVref.Checked
        pref.TestPath = f.txtTestPath.Text
        pref.Vref = Val(f.txtVref.Text)
    End Sub
    ''' <summary>
    ''' Only shows defaults on the form, in a throwaway object. myPreferences and the file change
    ''' only when ApplyPreferences runs.
    ''' </summary>
    Public Sub DefaultPreferences(ByRef f As frmGUI)
        Dim pref As New Preferences
        LoadDefaultPreferencesIntoObject(pref)
        RefreshPreferencesScreenFromObject(f, pref)
    End Sub
    Public Sub RefreshPreferencesScreenFromObject(ByRef f As frmGUI, ByRef pref As Preferences)

        UpdatingInterfaceNow = True

        f.optWeight.Checked = pref.BitWeight
        f.optValue.Checked = Not pref.BitWeight
        f.lblBitSet.BackColor = pref.OnBackColor
        f.lblBitSet.ForeColor = pref.OnFontColor
        f.lblBitNotSet.BackColor = pref.OffBackColor
        f.lblBitNotSet.ForeColor = pref.OffFontColor
        f.txtConfigPath.Text = pref.ConfigPath
        f.txtTestPath.Text = pref.TestPath
        f.chkDisableXLink.Checked = pref.DisableCrossLink
        f.txtNumSteps.Text = pref.NumSteps
        f.chkSaveVref.Checked = pref.SaveVref
        ' Written with the invariant culture so the text round-trips through Val in
        ' LoadPreferencesObjectFromForm. For example 0.75 becomes "0.75" and reads back as 0.75,
        ' even where the comma is the local decimal separator.
        f.txtVref.Text = pref.Vref.ToString(Globalization.CultureInfo.InvariantCulture)

        UpdatingInterfaceNow = False
    End Sub
#End Region

#End Region

#Region "Checkbox Changed Handlers."

    Public Function GetPN() As String
        GetPN = myDevice.ControllerInfo.PN
    End Function

    ''' <summary>
    ''' Handlers are dispatched on the control's Name string, so a renamed control silently falls
    ''' through to the redraw.
    ''' </summary>
    Public Sub CheckBoxChanged(ByRef chbox As CheckBox, ByRef f As frmGUI)
        If UpdatingInterfaceNow Then Exit Sub

        Select Case chbox.Name
            Case "checkBoxAcknowladge"
                If chbox.Checked Then
                    myDevice.Ack = True
                    ' Bit 7 of the WLED byte carries the acknowledge setting. For example &H25 Or
                    ' &H80 gives &HA5, and &HA5 And &H7F gives back &H25.
                    myDevice.WriteByteToVirtualDevice(myDevice.WLED Or &H80)
                Else
                    myDevice.Ack = False
                    myDevice.WriteByteToVirtualDevice(myDevice.WLED And &H7F)
                End If
                ' Red on the write button marks a value changed locally but not yet sent.
                ' CommandButtonPressed turns it black after a write.
                f.cmdWrite00.ForeColor = Color.Red
            Case "chkUserMode"
                Dim RetVal As Boolean
                If chbox.Checked Then
                    ' Checking the box sends the prelogic waveforms, while unchecking it sends
                    ' WriteModeToDevice(False). The caption follows the box state even when the
                    ' USB call fails, and only the error label reports the failure.
                    RetVal = myDevice.WritePreLogicWaveformsToDevice()
                    chbox.Text = "EasyScale Mode"
                    If Not RetVal Then
                        f.lblErrorMessage.Text = "Error Communicating with USB device."
                        f.lblErrorMessage.Visible = True
                    Else
                        f.lblErrorMessage.Visible = False
                    End If
                Else
                    RetVal = myDevice.WriteModeToDevice(False)
                    chbox.Text = "IC Disabled"
                    If Not RetVal Then
                        f.lblErrorMessage.Text = "Error Communicating with USB device."
                        f.lblErrorMessage.Visible = True
                    Else
                        f.lblErrorMessage.Visible = False
                    End If

                End If

        End Select

        RefreshEntireScreen(f)

    End Sub

#End Region

#Region "Radio Button Changed Handlers."
    ''' <summary>
    ''' Both radio buttons raise this event when the selection moves. Only the newly checked one
    ''' changes the flag, so the event from the unchecked one leaves it alone.
    ''' </summary>
    Public Sub RadioButtonChanged(ByRef RadioBut As RadioButton, ByRef f As frmGUI)

        If UpdatingInterfaceNow Then Exit Sub

        Select Case RadioBut.Name
            Case "optHex"
                If RadioBut.Checked Then
                    RegisterValuesAsHex = True
                End If
            Case "optDecimal"
                If RadioBut.Checked Then
                    RegisterValuesAsHex = False
                End If
        End Select

        UpdateByteValueLabel(f.reg00, f)

    End Sub

#End Region

#Region "ByteControl Changed Handlers."
    Public Sub ByteControlChanged(ByRef ByteControl As ByteControl.myByte, ByRef f As frmGUI)
        If UpdatingInterfaceNow Then Exit Sub
        ' Formats the new byte in hex or decimal according to the current radio selection.
        Dim RegLabelString As String = GetValueToDisplayInRegLabel(ByteControl.GetByteValue)
        Select Case ByteControl.Name
            Case "reg00"
                f.lblReg00.Text = RegLabelString
                f.cmdWrite00.ForeColor = Color.Red
        End Select

        UpdateByteValueLabel(ByteControl, f)
    End Sub

#End Region

#Region "ComboBox Changed Handlers."

    Public Sub ComboBoxChanged(ByRef combo As ComboBox, ByVal f As frmGUI)
        If UpdatingInterfaceNow Then Exit Sub
        Dim selection As Short = combo.SelectedIndex

        Dim newVal As Byte

        Select Case combo.Name
            Case "cboWLED"
                ' Keeps the top three bits and replaces the low five with the combo index. For
                ' example WLED &HA3 with selection 5 gives &HA0 Or 5 = &HA5. RefreshEntireScreen
                ' reverses this with And &H1F.
                newVal = (myDevice.WLED And &HE0) Or selection
                WriteByteToVirtualDevice(newVal, f)
                f.cmdWrite00.ForeColor = Color.Red
            Case "cboSpeed"
                ' The combo index itself is passed as the speed selector.
                myDevice.SetBusSpeed(selection)
        End Select
        RefreshEntireScreen(f)
    End Sub

#End Region

#Region "Command Button Pressed Handlers."

    ''' <summary>
    ''' Updates the in-memory device only. The error box shows the byte in decimal.
    ''' </summary>
    Private Sub WriteByteToVirtualDevice(ByVal _byte As Byte, ByRef f As frmGUI)
        Dim RetVal As Boolean
        RetVal = myDevice.WriteByteToVirtualDevice(_byte)
        If Not RetVal Then
            f.lblErrorMessage.Visible = True
            MessageBox.Show("Error! Data: " & _byte.ToString, "Error! Data: " & _byte.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Writes reach the hardware only while chkUserMode is checked, meaning the IC is enabled. The
    ''' Ack result comes back through the ByRef argument.
    ''' </summary>
    Private Sub WriteByteToDeviceAndDisplayError(ByVal _byte As Byte, ByRef f As frmGUI)
        Dim Ack As Boolean
        If f.chkUserMode.Checked Then
            If myDevice.WriteByteToDevice(_byte, Ack) Then
                ' A missing acknowledge is reported only when acknowledge is requested and the
                ' device reports operational. VB's And is not short-circuit, so the operational
                ' check runs on every successful write.
                If f.checkBoxAcknowladge.Checked And (Not Ack And myDevice.AreDeviceAndBridgeConnectedAndOperational) Then
                    f.lblErrorMessage.Text = "No Ack recieved from the Device!"
                    f.lblErrorMessage.Visible = True
                Else
                    f.lblErrorMessage.Visible = False
                End If
            Else
                f.lblErrorMessage.Text = "Error Communicating with USB Device. "
                f.lblErrorMessage.Visible = True
            End If
        Else
            f.lblErrorMessage.Text = "IC Disabled, Change the CTRL Pin Mode to Enable Writing to the Device!"
            f.lblErrorMessage.Visible = True
        End If
    End Sub
    Public Sub CommandButtonPressed(ByVal Name As String, ByRef f As frmGUI)
        Select Case Name
            Case "cmdWrite00"
                WriteByteToDeviceAndDisplayError(f.reg00.GetByteValue, f)
                f.cmdWrite00.ForeColor = Color.Black
            ' With a single register, "write all" sends the same byte as cmdWrite00.
            Case "cmdWriteAll"
                WriteByteToDeviceAndDisplayError(f.reg00.GetByteValue, f)
                f.cmdWrite00.ForeColor = Color.Black
            Case "cmdPrelogic"
                ' Sends the prelogic waveforms regardless of the chkUserMode state.
                myDevice.WritePreLogicWaveformsToDevice()
        End Select

        RefreshEntireScreen(f)
    End Sub

#End Region

#Region "Tools Menu Handlers"
    ''' <summary>
    ''' Dispatches on the menu item's display text, which must match these strings exactly.
    ''' </summary>
    Public Sub MenuItemPressed(ByVal Text As String, ByRef f As frmGUI)
        Select Case Text
            Case "Test Mode"
                Dim password As Object = New fclsPassword
                ' The test tab is added to the tab control only when the password dialog returns
                ' True.
                If password.showDialog("barracuda") = True Then
                    f.TabControl1.Controls.Add(f.tabTest)
                End If
            Case "Save Configuration File"
                SaveConfigurationFile(f)
            Case "Load Configuration File"
                LoadConfigurationFile(f)
            Case "Exit"
                CloseSoftware()
            Case "View Datasheet"
                OpenURL("http://datasheets.example/")
            Case "Disclaimer"
                Dim Disclaimer As New frmDisclaimer
                Disclaimer.ShowDialog()
            Case "Help"
                MsgBox("a Help file is not available at this time", MsgBoxStyle.Information, "")
            Case "About"
                Dim About As New AboutBox.AboutBox
                About.ShowDialog()
            Case "Load Macro File"
                OpenMacroFile(f)
        End Select


    End Sub
#Region "Open Macro File"
    Private Sub OpenMacroFile(ByRef f As frmGUI)
        Dim fDialog As New OpenFileDialog()

        fDialog.Filter = "All files (*.*)|*.*|csv files (*.csv)|*.csv"
        ' FilterIndex is 1-based, so 2 preselects the csv filter.
        fDialog.FilterIndex = 2
        fDialog.RestoreDirectory = True

        If fDialog.ShowDialog() = DialogResult.OK Then

            ' A new macro window is created for each file, and each line of the file becomes one
            ' list entry in file order.
            macroForm = New fclsMacro(f)

            Try
                Using sr As StreamReader = New StreamReader(fDialog.OpenFile())
                    Dim line As String
                    Do
                        line = sr.ReadLine()
                        If (line IsNot Nothing) Then
                            macroForm.lbMacro.Items.Add(line)
                        End If
                    Loop While (line IsNot Nothing)
                    sr.Close()
                End Using
            Catch Ex As Exception
                MessageBox.Show("The file could not be read.", Ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ' On a read failure the window is never shown.
                Exit Sub
            End Try

            If macroForm.lbMacro.Items.Count > 0 Then
                ' Preselects the first line when the file was not empty. An empty file opens the
                ' window with no selection.
                macroForm.lbMacro.SelectedIndex = 0
            End If

            macroForm.ShowDialog()

        End If

    End Sub
#End Region

#End Region
#Region "Timer Event Handlers"

    ''' <summary>
    ''' Called on every one-second tick while polling is enabled. A disconnected device gets a
    ''' reconnect attempt on this tick, and the screen is redrawn on a later tick once the status
    ''' reads true.
    ''' </summary>
    Public Sub TimerEventFired(ByRef f As frmGUI)
        If PollingIsEnabled Then
            If Not myDevice.EVM_Device_Status Then
                myDevice.Open_USB_Bridge()
            Else
                RefreshEntireScreen(f)
            End If
        End If
    End Sub
#End Region

#Region "Preference List Change Handlers"

    ''' <summary>
    ''' The four preference frames share one area. The chosen frame is brought to the front of the
    ''' z-order and the other three are sent behind it. An unknown item changes nothing.
    ''' </summary>
    Public Sub PreferenceListChanged(ByVal Item As String, ByRef f As frmGUI)

        Select Case Item
            Case "General"

                f.fraRegister.SendToBack()
                f.fraPath.SendToBack()
                f.fraManual.SendToBack()
                f.fraGeneral.BringToFront()

            Case "Registers"

                f.fraGeneral.SendToBack()
                f.fraPath.SendToBack()
                f.fraManual.SendToBack()
                f.fraRegister.BringToFront()

            Case "Path Variables"

                f.fraGeneral.SendToBack()
                f.fraRegister.SendToBack()
                f.fraManual.SendToBack()
                f.fraPath.BringToFront()

            Case "Manual Mode"

                f.fraGeneral.SendToBack()
                f.fraRegister.SendToBack()
                f.fraPath.SendToBack()
                f.fraManual.BringToFront()

        End Select


    End Sub

#End Region

#Region "ToolBar Button Pressed Handlers."

    Public Sub ToolBarButtonPressed(ByRef button As ToolStripButton, ByRef f As frmGUI)

        Select Case button.Name
            Case "toolSave"
                SaveConfigurationFile(f)
            Case "toolMacro"
                OpenMacroFile(f)
            Case "toolOpen"
                LoadConfigurationFile(f)
            Case "toolNotes"
                OpenURL("notepad")
            Case "toolCalc"
                OpenURL("calc")
        End Select
    End Sub

#End Region

#Region "Screen Update Functions"
    ''' <summary>
    ''' Hex output uses uppercase without padding. For example 165 shows as "A5" in hex or "165" in
    ''' decimal, and 10 shows as "A".
    ''' </summary>
    Private Function GetValueToDisplayInRegLabel(ByVal byteValue As Byte) As String

        If RegisterValuesAsHex Then

            GetValueToDisplayInRegLabel = Format(byteValue, "X")
        Else
            GetValueToDisplayInRegLabel = Format(byteValue)
        End If

    End Function
    ''' <summary>
    ''' Every control is rewritten from myDevice under the UpdatingInterfaceNow guard, so the
    ''' Changed handlers do not send these values back to the device.
    ''' </summary>
    Private Sub RefreshEntireScreen(ByRef myForm As frmGUI)
        UpdatingInterfaceNow = True

        myForm.reg00.updateByteValue(myDevice.WLED)
        myForm.lblReg00.Text = GetValueToDisplayInRegLabel(myForm.reg00.GetByteValue)
        myForm.checkBoxAcknowladge.Checked = myDevice.Ack

        If myDevice.AreDeviceAndBridgeConnectedAndOperational Then
            myForm.lblStatus.Text = GetPN() & " Operational."
            myForm.lblStatus.ForeColor = Color.Black
        Else
            myForm.lblStatus.Text = "Device is NOT Operational."
            myForm.lblStatus.ForeColor = Color.Red
        End If

        ' Selects the WLED table entry from the low five bits. For example &HA5 And &H1F = 5.
        myForm.cboWLED.SelectedIndex = (myDevice.WLED And &H1F)

        myForm.ToolTip1.SetToolTip(myForm.chkUserMode, "Easyscale Mode sends a prelogic signal and sets CTRL high. IC Disabled sets CTRL line low.")

        ' A bridge version of "False" is treated the same as no bridge attached. The IC-mode box
        ' is then unchecked while the guard is set, so no mode write is sent.
        If myDevice.BridgeVersion = "False" Or Not myDevice.IsBridgeAttached Then
            myForm.StatusStrip1.Items(1).Text = "USB Bridge is not attached"
            myForm.chkUserMode.Checked = False
            myForm.chkUserMode.Text = "IC Disabled"
        Else
            myForm.StatusStrip1.Items(1).Text = "Bridge Version: " + myDevice.BridgeVersion
        End If

        UpdatingInterfaceNow = False
    End Sub
    ''' <summary>
    ''' Only reg00 has a label. Any other control name leaves the labels unchanged.
    ''' </summary>
    Public Sub UpdateByteValueLabel(ByRef ByteControl As ByteControl.myByte, ByRef f As frmGUI)
        Dim RegLabelString As String = GetValueToDisplayInRegLabel(ByteControl.GetByteValue)
        Select Case ByteControl.Name
            Case "reg00"
                f.lblReg00.Text = RegLabelString
        End Select


    End Sub
#End Region

End Class
