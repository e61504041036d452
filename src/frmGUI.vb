' A Windows Forms window that hands almost every user action to an InterfaceHandler, passing
' itself so the handler can read and change the controls. The handler is created on Load with the
' device part number that the constructor stored. The LoadingFinished flag becomes true only when
' the form is first shown, so the control and preference handlers ignore events raised while
' defaults are being set. Menu and toolbar clicks are not gated by this flag. Windows
' device-change messages are collected by a 1.5 second timer, after which the handler reopens the
' USB device and checks the connection.
Imports System.Runtime.Serialization.Formatters.Soap
Imports xUSBApp.USBDeviceEvents
Imports ByteControl
Imports xUSBApp.USBInterface
Imports System.Deployment.Application

Public Class frmGUI

    Public MyInterface As InterfaceHandler
    'loading finished
    Dim LoadingFinished As Boolean = False
    ''' <summary>
    ''' True while the timer is pending, so that a burst of device-change messages leads to a single
    ''' reconnect.
    ''' </summary>
    Dim _isUSBEventTimerActivated As Boolean = False
    Dim _devicePN As String
    Dim _lastOnDeviceChangedEvent As Date = DateTime.Now
    ''' <summary>
    ''' The End statement stops the whole process, so disposing this form exits the application.
    ''' </summary>
    Private Sub frmGUI_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Disposed
        End
    End Sub
    Private Sub FrmGUI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Set the defaults
        cboSpeed.SelectedIndex = 1
        'create interface handler and initialize with defaults
        MyInterface = New InterfaceHandler(Me, _devicePN)

        ' The tab page is removed from the tab control, so the user does not see it, but the
        ' tabTest field still refers to it.
        TabControl1.Controls.Remove(tabTest)

        TabControl1.SelectedIndex = 0
    End Sub

#Region "Controller Interface Events"
    Private Sub CheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkBoxAcknowladge.CheckedChanged, chkUserMode.CheckedChanged
        If LoadingFinished Then MyInterface.CheckBoxChanged(CType(sender, CheckBox), Me)
    End Sub
    Private Sub combBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    cboSpeed.SelectedIndexChanged, cboWLED.SelectedIndexChanged
        If LoadingFinished Then MyInterface.ComboBoxChanged(CType(sender, ComboBox), Me)
    End Sub
    Private Sub cmdButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWrite00.Click, _
    cmdWriteAll.Click, cmdPrelogic.Click
        ' The button's Name is passed rather than the control itself, so renaming a button changes
        ' which action the handler receives.
        If LoadingFinished Then MyInterface.CommandButtonPressed(CType(sender, Button).Name, Me)
    End Sub

    Private Sub RadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optHex.CheckedChanged, optDecimal.CheckedChanged
        If LoadingFinished Then MyInterface.RadioButtonChanged(CType(sender, RadioButton), Me)
    End Sub
    Private Sub Register_Changed(ByRef sender As Object) Handles reg00.UserChanged
        ' The ByteControl's UserChanged event supplies its sender ByRef, and the sender is cast to
        ' myByte.
        If LoadingFinished Then MyInterface.ByteControlChanged(CType(sender, myByte), Me)
        'the bit fields are made read only, but this works for now
    End Sub

#End Region

#Region "Other Event Handlers"
#Region "Menu & Tool Bar"
    Private Sub mnuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEdit_Pref.Click, mnuFile_LoadConfig.Click, _
    mnuFile_LoadMacro.Click, mnuFileExit.Click, mnuHelp_About.Click, mnuHelp_Disclaimer.Click, mnuSupport_DS.Click, mnuAnal_Test.Click, _
    mnuHelp_Help.Click, mnuFile_SaveConfig.Click

        'on click menu item
        MyInterface.MenuItemPressed(CType(sender, ToolStripMenuItem).Text, Me)

    End Sub

    Private Sub ToolBar_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolMacro.Click, toolOpen.Click, _
    toolCalc.Click, toolSave.Click, toolNotes.Click
        MyInterface.ToolBarButtonPressed(CType(sender, ToolStripButton), Me)
    End Sub
#End Region

    Private Sub USBEventTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles USBEventTimer.Tick
        ' The flag is cleared before OnDeviceChange runs, so a device change that arrives
        ' afterwards can start the timer again.
        _isUSBEventTimerActivated = False
        USBEventTimer.Stop()
        OnDeviceChange()
    End Sub
    'On device change
    'prevent closing of form while form becomes unresponsive
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' &H219 is the Win32 WM_DEVICECHANGE message number.
        Dim WM_DEVICECHANGE As Integer = &H219
        Try
            If (m.Msg = WM_DEVICECHANGE) Then
                If (_isUSBEventTimerActivated = False) Then
                    If (LoadingFinished) Then
                        _isUSBEventTimerActivated = True
                        ' For example, if five messages arrive within 1500 ms, only the first one
                        ' starts the timer. OnDeviceChange then runs once, 1.5 s after that first
                        ' message.
                        USBEventTimer.Interval = 1500
                        USBEventTimer.Start()
                    End If
                End If
            End If
            ' The base WndProc still receives every message, device changes included, so normal
            ' window processing continues.
            MyBase.WndProc(m)

        Catch ex As Exception
            ' Any exception is shown to the user here instead of escaping from the message loop.
            MsgBox("Exception was thrown during the WndProc Sub. " & ex.ToString, MsgBoxStyle.Critical)
        End Try
    End Sub
    Friend Sub OnDeviceChange()
        'If app is closing then do nothing
        If (LoadingFinished) Then
            ' The device is reopened first, and then the connection status is checked on the form.
            MyInterface.OpenUSBDevice()
            MyInterface.checkConnectionStatus(Me)
        End If
    End Sub
#End Region

#Region "prefereces"
    Private Sub listPrefs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listPrefs.SelectedIndexChanged
        If LoadingFinished Then
            Dim listBox As ListBox
            listBox = CType(sender, ListBox)
            MyInterface.PreferenceListChanged(CType(listBox.SelectedItem, String), Me)
        End If
    End Sub
    Private Sub cmdSetBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetBack.Click
        ' The dialog opens preset to the current colour. The label itself keeps the chosen colour,
        ' and ApplyPreferences is called only after the label has been updated.
        ColorDialog1.Color = lblBitSet.BackColor
        ' If the dialog is cancelled, the label and the preferences stay as they were.
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblBitSet.BackColor = ColorDialog1.Color
            MyInterface.ApplyPreferences(Me)
        End If

    End Sub
    Private Sub cmdSetFore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetFore.Click
        ColorDialog1.Color = lblBitSet.ForeColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblBitSet.ForeColor = ColorDialog1.Color
            MyInterface.ApplyPreferences(Me)
        End If
    End Sub
    Private Sub cmdUnSetBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnSetBack.Click
        ColorDialog1.Color = lblBitNotSet.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblBitNotSet.BackColor = ColorDialog1.Color
            MyInterface.ApplyPreferences(Me)
        End If
    End Sub
    Private Sub cmdUnSetFore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnSetFore.Click
        ColorDialog1.Color = lblBitNotSet.ForeColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lblBitNotSet.ForeColor = ColorDialog1.Color
            MyInterface.ApplyPreferences(Me)
        End If
    End Sub

    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        MyInterface.ApplyPreferences(Me)
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        MyInterface.CancelPreferences(Me)
    End Sub
    Private Sub cmdDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault.Click
        ' The defaults are restored first and then applied, in that order.
        MyInterface.DefaultPreferences(Me)
        MyInterface.ApplyPreferences(Me)
    End Sub
    Private Sub BitOptions_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optValue.CheckedChanged
        If LoadingFinished Then MyInterface.ApplyPreferences(Me)
    End Sub

    Private Sub chkDisableXLink_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisableXLink.CheckedChanged
        If LoadingFinished Then MyInterface.ApplyPreferences(Me)
    End Sub

    Private Sub cboDeltaV_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDeltaV.SelectedIndexChanged
        If LoadingFinished Then MyInterface.ApplyPreferences(Me)
    End Sub

#End Region


    Private Sub frmGUI_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The flag is set before ReInitialize, so change events raised during ReInitialize reach
        ' the handler.
        LoadingFinished = True
        MyInterface.ReInitialize(Me)
    End Sub

    ''' <summary>
    ''' The part number is stored after InitializeComponent but before Load, which passes it to the
    ''' InterfaceHandler.
    ''' </summary>
    Public Sub New(ByVal DevicePN As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _devicePN = DevicePN
    End Sub

End Class
