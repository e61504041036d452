''' <summary>
''' Lets a SOAP file name only the given types, so that loading a file creates no other object.
''' Any other type fails as a SerializationException.
''' </summary>
Public Class KnownTypesBinder
    Inherits System.Runtime.Serialization.SerializationBinder

    Private ReadOnly knownTypes As Type()

    Public Sub New(ByVal ParamArray types As Type())
        knownTypes = types
    End Sub

    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        For Each t As Type In knownTypes
            If t.FullName = typeName Then Return t
        Next
        Throw New System.Runtime.Serialization.SerializationException(typeName & " is not a type of this file.")
    End Function
End Class
