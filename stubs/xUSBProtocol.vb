' Stand-in for xUSBProtocol, the outside library of the USB-to-EasyScale bridge, and for the
' TPS6116x evaluation board behind it: a device, so it is not rebuilt. It simulates the bridge
' with the IC on it and prints one line for each bus action. The environment variable
' XUSB_BRIDGE=absent says that no bridge is plugged in.
Namespace xUSBProtocol
    Public Class xUSBProtocol

        ''' <summary>In the order of frmGUI's cboSpeed: 166, 100, 10 and 1.6 kbit/s.</summary>
        Public Enum EasyScaleSpeed
            _166kbps
            _100kbps
            _10kbps
            _1_6kbps
        End Enum

        Public Enum Status
            OK = 0
            BridgeNotAttached = 1
        End Enum

        Public Enum ResistorValue
            _2K2
            _4K7
            _NoResistance
        End Enum

        Private Shared ReadOnly SpeedText() As String = {"166", "100", "10", "1.6"}
        Private Const TargetAddress As Byte = &H72

        Private _protocolVersion As String = "False"
        Private _isEasyScaleMode As Boolean = False
        Private _feedbackStep As Byte = 0

        Public ReadOnly Property IsBridgeAttached() As Boolean
            Get
                Return Environment.GetEnvironmentVariable("XUSB_BRIDGE") <> "absent"
            End Get
        End Property

        ''' <summary>"False" until firmware has been loaded into an attached bridge.</summary>
        Public ReadOnly Property ProtocolVersion() As String
            Get
                Return _protocolVersion
            End Get
        End Property

        Public ReadOnly Property IsVersionOk() As Boolean
            Get
                Return IsBridgeAttached And _protocolVersion <> "False"
            End Get
        End Property

        Public ReadOnly Property DoesUserWantToUpdateUSBBridge() As Boolean
            Get
                Return IsVersionOk
            End Get
        End Property

        Public Sub ReInitialize(ByVal firmware As Byte(), ByVal version As String)
            If IsBridgeAttached Then _protocolVersion = version
        End Sub

        Public Function targetAttached() As Boolean
            Return IsBridgeAttached
        End Function

        Public Function setPullUps(ByVal first As ResistorValue, ByVal second As ResistorValue, ByVal third As ResistorValue) As Status
            Return Report(String.Format("pull-ups {0}, {1}, {2}", first, second, third))
        End Function

        ''' <summary>Drives CTRL; low shuts the IC down and ends its EasyScale mode.</summary>
        Public Function easyScale_ChangeModePin(ByVal high As Boolean) As Status
            If IsBridgeAttached And Not high Then _isEasyScaleMode = False
            Return Report("CTRL " & If(high, "high", "low"))
        End Function

        ''' <summary>The detection waveform on CTRL, after which the IC is in EasyScale mode.</summary>
        Public Function easyScale_Write6116xPreLogic() As Status
            If IsBridgeAttached Then _isEasyScaleMode = True
            Return Report("prelogic sent, IC in EasyScale mode")
        End Function

        ''' <summary>
        ''' The IC takes the byte only in EasyScale mode and at its address, holds bits 4..0 as its
        ''' FB voltage step, and acknowledges when an ack was asked for. Device passes
        ''' <paramref name="flag"/> as True; the stand-in doesn't use it.
        ''' </summary>
        Public Function easyScale_WriteByteToRegister_V2(ByVal address As Byte, ByVal data As Byte, ByVal speed As EasyScaleSpeed, _
                ByVal ackRequested As Boolean, ByVal flag As Boolean, ByRef ackReturned As Boolean) As Status
            ackReturned = False
            If IsBridgeAttached And _isEasyScaleMode And address = TargetAddress Then
                _feedbackStep = data And &H1F
                ackReturned = ackRequested
            End If
            Return Report(String.Format("write at {0} kbit/s to 0x{1:X2}: data 0x{2:X2}, step {3}, {4}", _
                    SpeedText(speed), address, data, _feedbackStep, If(ackReturned, "acknowledged", "no ack")))
        End Function

        Private Function Report(ByVal action As String) As Status
            If Not IsBridgeAttached Then
                Console.WriteLine("xUSBProtocol: no bridge attached, " & action & " failed")
                Return Status.BridgeNotAttached
            End If
            Console.WriteLine("xUSBProtocol: " & action)
            Return Status.OK
        End Function

    End Class
End Namespace
