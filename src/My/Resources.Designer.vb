Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("TPS6116x.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Byte[]: the USB bridge firmware 18.3.3.
        '''</summary>
        Friend ReadOnly Property v18_3_3() As Byte()
            Get
                Return CType(ResourceManager.GetObject("v18_3_3"), Byte())
            End Get
        End Property
    End Module
End Namespace
