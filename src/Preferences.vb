''' <summary>
''' The user's preferences, kept by InterfaceHandler in preferences.xml (SOAP). ConfigPath starts
''' at the program's folder; LoadDefaultPreferencesIntoObject copies it into TestPath.
''' </summary>
<Serializable()> _
Public Class Preferences
    Public BitWeight As Boolean
    Public DisableCrossLink As Boolean
    Public SaveVref As Boolean
    Public DeltaV As Double
    Public Vref As Double
    Public NumSteps As Integer
    Public OffBackColor As Color
    Public OffFontColor As Color
    Public OnBackColor As Color
    Public OnFontColor As Color
    Public ConfigPath As String = Application.StartupPath
    Public TestPath As String
End Class
