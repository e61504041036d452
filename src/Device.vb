''' <summary>
''' MyConnector is not serialized, so it is Nothing after deserialization until CreatNewConnector
''' runs.
''' </summary>
<Serializable()> _
Public Class Device
    Private tpsController As Controller
    <NonSerialized()> _
    Private MyConnector As xUSBProtocol.xUSBProtocol
    Private _busSpeed As xUSBProtocol.xUSBProtocol.EasyScaleSpeed = xUSBProtocol.xUSBProtocol.EasyScaleSpeed._100kbps
    Private Const HardwareAddress As Byte = &H72
    <NonSerialized()> _
    Private Const _FirmwareFamilyCode As Byte = 18
    <NonSerialized()> _
    Private Const _FirmwareMajorVersion As Byte = 3
    <NonSerialized()> _
    Private Const _FirmwareMinorVersion As Byte = 3
    <NonSerialized()> _
    Private _isDeviceOperational As Boolean = False
    Private Enum Status_Firmware_Version
        ReprogramNeeded = 0
        NoReprogramNeeded = 1
        ErrorGettingVersion = 2
    End Enum
    ''' <summary>
    ''' Starts with bit 7 set, which WriteByteToVirtualDevice maps to Ack on.
    ''' </summary>
    Private _WLED As Byte = &H80
    Private _Ack As Boolean = True ' From OPA CD 0x14
    Private _ILED_Enable As Boolean = True


    ''' <summary>
    ''' Stays non-operational until Open_USB_Bridge has run.
    ''' </summary>
    Sub New(ByVal ControllerPN As String)
        tpsController = New Controller(ControllerPN)
        MyConnector = New xUSBProtocol.xUSBProtocol
        _isDeviceOperational = False
    End Sub

    ''' <summary>
    ''' Indicates this object represents an operational device.  You still
    ''' need to open up the USB bridge, set the device address, pull-up 
    ''' resistances before the device can used.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property IsDeviceOperational() As Boolean
        Get
            Return _isDeviceOperational
        End Get
    End Property

    ''' <summary>
    ''' Indicates if the easy-scale bridge writes should use the acknowledge (ACK)
    ''' feature.  Many of the EVMs have the apppropriate pull-up resistors so
    ''' this feature has to be disabled to avoid timeouts.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Ack() As Boolean
        Get
            Return _Ack
        End Get
        Set(ByVal value As Boolean)
            _Ack = value
        End Set
    End Property

    Public ReadOnly Property WLED() As Byte
        Get
            Return _WLED
        End Get
    End Property

    Public ReadOnly Property USB_Bridge_Status() As Boolean
        Get
            Return MyConnector.targetAttached()
        End Get
    End Property

    Public ReadOnly Property EVM_Device_Status() As Boolean
        Get
            Return MyConnector.targetAttached()
        End Get
    End Property

    Public ReadOnly Property IsBridgeAttached() As Boolean
        Get
            Return MyConnector.IsBridgeAttached
        End Get
    End Property

    Public ReadOnly Property BridgeVersion() As String
        Get
            Return MyConnector.ProtocolVersion
        End Get
    End Property

    Public ReadOnly Property BridgeVersionNeeded() As String
        Get
            ' Gives "18.3.3" from the three constants.
            Return _FirmwareFamilyCode & "." & _FirmwareMajorVersion & "." & _FirmwareMinorVersion
        End Get
    End Property

    Public ReadOnly Property AreDeviceAndBridgeConnectedAndOperational() As Boolean
        Get
            ' And evaluates all four operands, so every bridge query runs even when an earlier one
            ' is False.
            Return MyConnector.IsBridgeAttached And MyConnector.IsVersionOk And _
                        Me.IsDeviceOperational And MyConnector.DoesUserWantToUpdateUSBBridge
        End Get
    End Property

    Private Function IsEVMOperational() As Boolean
        Dim wrData As Byte = Me._WLED
        Dim ReturnAck As Boolean = False

        ' Forces bit 7 for the probe only. For example, a cached &H05 is sent as &H85.
        wrData = wrData Or &H80  ' See OPA, added 0x80
        ' Set wrData[7] = 1 . used to be set as wrData[0] = 1

        If Not (MyConnector.IsBridgeAttached And MyConnector.IsVersionOk) Then
            Return False
        End If
        Try

            Dim g As xUSBProtocol.xUSBProtocol.Status = MyConnector.easyScale_WriteByteToRegister_V2(HardwareAddress, _
                    wrData, _busSpeed, Me.Ack, True, ReturnAck)

            If g Then ' An error occured with a locked bus
                g = MyConnector.easyScale_WriteByteToRegister_V2(HardwareAddress, _
                    wrData, _busSpeed, Me.Ack, True, ReturnAck)
            End If

            ' A returned ack is required only when Ack is enabled.
            If (g = xUSBProtocol.xUSBProtocol.Status.OK) And ((ReturnAck And Me.Ack) Or (Not Me.Ack)) Then 'This will actually write to the hardware
                ' Resends the cached value without the forced bit. This also resets _Ack from its
                ' bit 7.
                WriteByteToDevice(Me._WLED, ReturnAck)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Writes <paramref name="_byte"/> into the cache. Performs some sanity 
    ''' checks to prevent bad bus state.
    ''' </summary>
    ''' <param name="_byte"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function WriteByteToVirtualDevice(ByVal _byte As Byte) As Boolean
        ' The Byte shift drops bit 7, so temp ends up holding the original bits 5 and 6. For
        ' example, &H85 gives &H0A, then 0, so it is cached. &H25 gives &H4A, then 1, so it is
        ' not.
        Dim temp As Byte = _byte << 1
        temp = temp >> 6  ' shift bit 6 & 7 to bit 0 & 1


        If ((temp And &H3)) = &H0 Then ' Are bytes 0 & 1 = 0
            Me._WLED = _byte
        End If
        ' Ack follows bit 7 even when the byte was not cached.
        If (_byte And &H80) = &H0 Then
            _Ack = False
           
        Else
            _Ack = True
        End If


        ' False when the byte was not cached.
        Return (temp And &H3) = &H0
    End Function

    Public Function WritePreLogicWaveformsToDevice() As Boolean

        Try
            Dim g As xUSBProtocol.xUSBProtocol.Status = MyConnector.easyScale_Write6116xPreLogic()
            If g = xUSBProtocol.xUSBProtocol.Status.OK Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function WriteModeToDevice(ByVal Enabled) As Boolean
        Try
            Dim g As xUSBProtocol.xUSBProtocol.Status
            g = MyConnector.easyScale_ChangeModePin(Enabled)
            If g = xUSBProtocol.xUSBProtocol.Status.OK Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try


    End Function

    Public Function WriteByteToDevice(ByVal value As Byte, ByRef ReturnAck As Boolean) As Boolean
        ' Added to prevent sending .4V to WLED
        If Not WriteByteToVirtualDevice(value) Then
            Return False
        End If
        Dim ret As xUSBProtocol.xUSBProtocol.Status


        Try

            ' Sends value only once it was cached. The ack flag comes from its bit 7.
            ret = MyConnector.easyScale_WriteByteToRegister_V2(HardwareAddress, value, _
                    _busSpeed, _Ack, True, ReturnAck)

            If ret = xUSBProtocol.xUSBProtocol.Status.OK Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        

    End Function

    Public Function ControllerInfo() As Controller
        Return Me.tpsController
    End Function

    Public Sub SetBusSpeed(ByVal speed As xUSBProtocol.xUSBProtocol.EasyScaleSpeed)
        _busSpeed = speed
    End Sub

    ''' <summary>
    ''' Needed after deserialization, before any bridge call.
    ''' </summary>
    Public Sub CreatNewConnector()
        MyConnector = New xUSBProtocol.xUSBProtocol()
    End Sub
    ''' <summary>
    ''' The firmware is loaded first, then the pull-ups, then the mode pin is driven low.
    ''' </summary>
    Public Sub Open_USB_Bridge()
        ' This resource must match BridgeVersionNeeded. Changing the version constants means
        ' changing the resource too.
        Dim USBBridgeFirmware As Byte() = My.Resources.v18_3_3
        MyConnector.ReInitialize(USBBridgeFirmware, Me.BridgeVersionNeeded)
        ' Set as soon as ReInitialize returns without throwing.
        _isDeviceOperational = True


        MyConnector.setPullUps(xUSBProtocol.xUSBProtocol.ResistorValue._2K2, _
                               xUSBProtocol.xUSBProtocol.ResistorValue._4K7, _
                               xUSBProtocol.xUSBProtocol.ResistorValue._NoResistance)
        MyConnector.easyScale_ChangeModePin(False)

    End Sub

    ''' <summary>
    ''' Returns what the write reports.
    ''' </summary>
    Public Function LoadAllRegistersIntoEVM() As Boolean
        Dim ReturnAck As Boolean
        Return Me.WriteByteToDevice(Me._WLED, ReturnAck)
    End Function

End Class
