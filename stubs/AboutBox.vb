' Stand-in for AboutBox.AboutBox, the About dialog of an outside library that can't be had here:
' it shows the product name and version of the program that runs it, and closes with OK.
Namespace AboutBox
    Public Class AboutBox
        Inherits Form

        Public Sub New()
            Dim program As Reflection.Assembly = If(Reflection.Assembly.GetEntryAssembly(), Reflection.Assembly.GetCallingAssembly())
            Dim product As String = CType(Attribute.GetCustomAttribute(program, GetType(Reflection.AssemblyProductAttribute)), Reflection.AssemblyProductAttribute).Product
            Dim lblProduct As New Label With {.Text = product & vbNewLine & "Version " & program.GetName().Version.ToString(), _
                                              .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
            Dim cmdOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
            Controls.Add(lblProduct)
            Controls.Add(cmdOK)
            AcceptButton = cmdOK
            Text = "About " & product
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(260, 110)
        End Sub

    End Class
End Namespace
