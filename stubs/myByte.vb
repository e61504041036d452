' Stand-in for ByteControl.myByte, the register control of an outside library that can't be had
' here: eight bit cells, bit 7 on the left. A click on a writable bit toggles it and raises
' UserChanged; read-only bits ignore clicks and are drawn in the read-only colours.
Namespace ByteControl
    Public Class myByte
        Inherits UserControl

        Public Enum ModeType
            ByteMode
            Weight
            NotWeight
        End Enum

        Public Event UserChanged(ByRef sender As Object)

        Private ReadOnly cells(7) As Label
        Private _value As Byte
        Private _readOnlyMask As Byte
        Private _displayMode As ModeType = ModeType.ByteMode
        Private _bitSetBackColor As Color = SystemColors.ActiveCaption
        Private _bitSetForeColor As Color = Color.White
        Private _bitClearBackColor As Color = Color.Teal
        Private _bitClearForeColor As Color = Color.White
        Private _bitReadOnlySetBackColor As Color = Color.Gray
        Private _bitReadOnlySetForeColor As Color = Color.DarkGray
        Private _bitReadOnlyClearBackColor As Color = Color.LightGray
        Private _bitReadOnlyClearForeColor As Color = Color.DarkGray

        Public Sub New()
            SuspendLayout()
            For bit As Integer = 0 To 7
                cells(bit) = New Label With {.Name = "bit" & bit, .Tag = bit, .BorderStyle = BorderStyle.FixedSingle, _
                                             .TextAlign = ContentAlignment.MiddleCenter}
                AddHandler cells(bit).Click, AddressOf Cell_Click
                Controls.Add(cells(bit))
            Next
            ResumeLayout()
            ShowValue()
        End Sub

        Public Property BitSetBackColor() As Color
            Get
                Return _bitSetBackColor
            End Get
            Set(ByVal value As Color)
                _bitSetBackColor = value
                ShowValue()
            End Set
        End Property

        Public Property BitSetForeColor() As Color
            Get
                Return _bitSetForeColor
            End Get
            Set(ByVal value As Color)
                _bitSetForeColor = value
                ShowValue()
            End Set
        End Property

        Public Property BitClearBackColor() As Color
            Get
                Return _bitClearBackColor
            End Get
            Set(ByVal value As Color)
                _bitClearBackColor = value
                ShowValue()
            End Set
        End Property

        Public Property BitClearForeColor() As Color
            Get
                Return _bitClearForeColor
            End Get
            Set(ByVal value As Color)
                _bitClearForeColor = value
                ShowValue()
            End Set
        End Property

        Public Property BitReadOnlySetBackColor() As Color
            Get
                Return _bitReadOnlySetBackColor
            End Get
            Set(ByVal value As Color)
                _bitReadOnlySetBackColor = value
                ShowValue()
            End Set
        End Property

        Public Property BitReadOnlySetForeColor() As Color
            Get
                Return _bitReadOnlySetForeColor
            End Get
            Set(ByVal value As Color)
                _bitReadOnlySetForeColor = value
                ShowValue()
            End Set
        End Property

        Public Property BitReadOnlyClearBackColor() As Color
            Get
                Return _bitReadOnlyClearBackColor
            End Get
            Set(ByVal value As Color)
                _bitReadOnlyClearBackColor = value
                ShowValue()
            End Set
        End Property

        Public Property BitReadOnlyClearForeColor() As Color
            Get
                Return _bitReadOnlyClearForeColor
            End Get
            Set(ByVal value As Color)
                _bitReadOnlyClearForeColor = value
                ShowValue()
            End Set
        End Property

        ''' <summary>Weight: a set bit shows its weight, 128 down to 1; otherwise a bit shows 1 or 0.</summary>
        Public Property DisplayMode() As ModeType
            Get
                Return _displayMode
            End Get
            Set(ByVal value As ModeType)
                _displayMode = value
                ShowValue()
            End Set
        End Property

        ''' <summary>The bits set in <paramref name="mask"/> are read-only.</summary>
        Public Sub updateReadOnlyMaskValue(ByVal mask As Byte)
            _readOnlyMask = mask
            ShowValue()
        End Sub

        ''' <summary>Shows a value without raising UserChanged.</summary>
        Public Sub updateByteValue(ByVal value As Byte)
            _value = value
            ShowValue()
        End Sub

        Public Function GetByteValue() As Byte
            Return _value
        End Function

        Private Sub Cell_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim weight As Byte = CByte(1 << CInt(CType(sender, Label).Tag))
            If (_readOnlyMask And weight) <> 0 Then Exit Sub
            _value = _value Xor weight
            ShowValue()
            RaiseEvent UserChanged(Me)
        End Sub

        Private Sub ShowValue()
            For bit As Integer = 0 To 7
                Dim weight As Integer = 1 << bit
                Dim isSet As Boolean = (_value And weight) <> 0
                Dim isReadOnly As Boolean = (_readOnlyMask And weight) <> 0
                If isReadOnly Then
                    cells(bit).BackColor = If(isSet, _bitReadOnlySetBackColor, _bitReadOnlyClearBackColor)
                    cells(bit).ForeColor = If(isSet, _bitReadOnlySetForeColor, _bitReadOnlyClearForeColor)
                Else
                    cells(bit).BackColor = If(isSet, _bitSetBackColor, _bitClearBackColor)
                    cells(bit).ForeColor = If(isSet, _bitSetForeColor, _bitClearForeColor)
                End If
                If isSet And _displayMode = ModeType.Weight Then
                    cells(bit).Text = weight.ToString()
                Else
                    cells(bit).Text = If(isSet, "1", "0")
                End If
            Next
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim cellWidth As Integer = ClientSize.Width \ 8
            For bit As Integer = 0 To 7
                cells(bit).SetBounds((7 - bit) * cellWidth, 0, cellWidth, ClientSize.Height)
            Next
        End Sub

    End Class
End Namespace
