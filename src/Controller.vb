''' <summary>
''' Holds a controller part number and a 32-step table of WLED voltages chosen by that number. The
''' constructor fills the table, and GetWLEDArray hands it out. Part numbers that no case matches
''' leave every entry at zero.
''' </summary>
<Serializable()> _
Public Class Controller
    ''' <summary>
    ''' Set only in the constructor, so the table chosen there does not change for the life of the
    ''' object.
    ''' </summary>
    Private tpscntrlType As String
    ''' <summary>
    ''' The upper bound of 32 gives 33 elements, and the cases below fill indices 0 to 31.
    ''' </summary>
    Private _WLEDVoltages(32) As Double

    Sub New(ByVal PN As String)
        tpscntrlType = PN
        ' Filled here so that GetWLEDArray already returns populated values right after
        ' construction.
        Me.setControllerProperties()
    End Sub

    Public ReadOnly Property PN() As String
        Get
            Return tpscntrlType
        End Get
    End Property

    ''' <summary>
    ''' Returns the internal array itself, so any change the caller makes to it changes this
    ''' controller's table.
    ''' </summary>
    Public Function GetWLEDArray() As Double()
        Return _WLEDVoltages
    End Function

    ''' <summary>
    ''' Calling this again rewrites the same entries with the same values, so it can be repeated
    ''' without effect.
    ''' </summary>
    Public Sub setControllerProperties()
        Select Case tpscntrlType
            ' Values are in mV divided by 1000, giving volts: index 31 is 200/1000 = 0.2. Steps
            ' are 3 mV up to index 12 (38), then 6 mV up to index 23 (104), then 12 mV up to index
            ' 31 (200).
            Case "TPS61160", "TPS61161"
                Me._WLEDVoltages(0) = 0.0#
                Me._WLEDVoltages(1) = 5.0#/1000
                Me._WLEDVoltages(2) = 8.0#/1000
                Me._WLEDVoltages(3) = 11.0#/1000
                Me._WLEDVoltages(4) = 14.0#/1000
                Me._WLEDVoltages(5) = 17.0#/1000
                Me._WLEDVoltages(6) = 20.0#/1000
                Me._WLEDVoltages(7) = 23.0#/1000
                Me._WLEDVoltages(8) = 26.0#/1000
                Me._WLEDVoltages(9) = 29.0#/1000
                Me._WLEDVoltages(10) = 32.0#/1000
                Me._WLEDVoltages(11) = 35.0#/1000
                Me._WLEDVoltages(12) = 38.0#/1000
                Me._WLEDVoltages(13) = 44.0#/1000
                Me._WLEDVoltages(14) = 50.0#/1000
                Me._WLEDVoltages(15) = 56.0#/1000
                Me._WLEDVoltages(16) = 62.0#/1000
                Me._WLEDVoltages(17) = 68.0#/1000
                Me._WLEDVoltages(18) = 74.0#/1000
                Me._WLEDVoltages(19) = 80.0#/1000
                Me._WLEDVoltages(20) = 86.0#/1000
                Me._WLEDVoltages(21) = 92.0#/1000
                Me._WLEDVoltages(22) = 98.0#/1000
                Me._WLEDVoltages(23) = 104.0#/1000
                Me._WLEDVoltages(24) = 116.0#/1000
                Me._WLEDVoltages(25) = 128.0#/1000
                Me._WLEDVoltages(26) = 140.0#/1000
                Me._WLEDVoltages(27) = 152.0#/1000
                Me._WLEDVoltages(28) = 164.0#/1000
                Me._WLEDVoltages(29) = 176.0#/1000
                Me._WLEDVoltages(30) = 188.0#/1000
                Me._WLEDVoltages(31) = 200.0#/1000     ' 200 mV
            Case "TPS61170"
                Me._WLEDVoltages(0) = 0.0#
                ' VB's "/" operator always does floating-point division, so 31/1000 stores 0.031
                ' rather than truncating to 0.
                Me._WLEDVoltages(1) = 31   /1000
                Me._WLEDVoltages(2) = 49   /1000
                Me._WLEDVoltages(3) = 68   /1000
                Me._WLEDVoltages(4) = 86   /1000
                Me._WLEDVoltages(5) = 104  /1000
                Me._WLEDVoltages(6) = 123  /1000
                Me._WLEDVoltages(7) = 141  /1000
                Me._WLEDVoltages(8) = 160  /1000
                Me._WLEDVoltages(9) = 178  /1000
                Me._WLEDVoltages(10) = 197 /1000
                Me._WLEDVoltages(11) = 215 /1000
                Me._WLEDVoltages(12) = 234 /1000
                Me._WLEDVoltages(13) = 270 /1000
                Me._WLEDVoltages(14) = 307 /1000
                Me._WLEDVoltages(15) = 344 /1000
                Me._WLEDVoltages(16) = 381 /1000
                Me._WLEDVoltages(17) = 418 /1000
                Me._WLEDVoltages(18) = 455 /1000
                Me._WLEDVoltages(19) = 492 /1000
                Me._WLEDVoltages(20) = 528 /1000
                Me._WLEDVoltages(21) = 565 /1000
                Me._WLEDVoltages(22) = 602 /1000
                Me._WLEDVoltages(23) = 639 /1000
                Me._WLEDVoltages(24) = 713 /1000
                Me._WLEDVoltages(25) = 787 /1000
                Me._WLEDVoltages(26) = 860 /1000
                Me._WLEDVoltages(27) = 934 /1000
                Me._WLEDVoltages(28) = 1008 /1000
                Me._WLEDVoltages(29) = 1082 /1000
                Me._WLEDVoltages(30) = 1155 /1000
                Me._WLEDVoltages(31) = 1229 /1000
        End Select
    End Sub
End Class
