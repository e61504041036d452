Public Class fclsDeviceSelect

    ''' <summary>
    ''' Opens the main form for the chosen part and hides this one; closing the main form ends
    ''' the program.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim MainForm As New frmGUI(CStr(cboDevice.SelectedItem))
        MainForm.Show()
        Me.Hide()
    End Sub

End Class
