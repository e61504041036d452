Imports System.IO
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a new working folder, where the program keeps preferences.xml, with the
''' bridge attached. Forms are only hidden afterwards: disposing frmGUI ends the process.
''' </summary>
Public MustInherit Class TestFolder
    Implements IDisposable

    Private ReadOnly startFolder As String = Environment.CurrentDirectory
    Protected ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Protected Sub New()
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("XUSB_BRIDGE", Nothing)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Hide()
        Next
        Environment.CurrentDirectory = startFolder
        Directory.Delete(Folder, True)
    End Sub

End Class
