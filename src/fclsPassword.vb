Public Class fclsPassword

    ''' <summary>
    ''' Shows the dialog modally; True only when OK was pressed with exactly <paramref name="password"/>.
    ''' </summary>
    Public Overloads Function ShowDialog(ByVal password As String) As Boolean
        Return MyBase.ShowDialog() = DialogResult.OK And txtPassword.Text = password
    End Function

End Class
