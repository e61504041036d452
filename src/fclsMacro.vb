Public Class fclsMacro

    ''' <summary>The caller fills lbMacro with the macro file's lines; the dialog belongs to <paramref name="f"/>.</summary>
    Public Sub New(ByVal f As frmGUI)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.Owner = f
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
