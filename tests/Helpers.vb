Imports System.IO

''' <summary>
''' Runs the program's forms as a user would: shows them, pumps their messages, answers the modal
''' dialogs they open and records what the bridge stand-in prints for each bus action.
''' </summary>
Friend Module Helpers

    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < until
    End Sub

    ''' <summary>Shows frmGUI for the part and waits for the reconnect of the timer armed at start.</summary>
    Public Function OpenMainForm(ByVal part As String) As TPS6116x.frmGUI
        Dim f As New TPS6116x.frmGUI(part)
        f.Show()
        WaitForStart(f)
        Return f
    End Function

    Public Sub WaitForStart(ByVal f As TPS6116x.frmGUI)
        Dim until As Date = Now.AddSeconds(5)
        Do
            Pump(50)
        Loop While f.USBEventTimer.Enabled And Now < until
    End Sub

    ''' <summary>
    ''' Hands the modal dialogs that <paramref name="action"/> opens, one after another, to
    ''' <paramref name="answers"/> from the message loop that shows each, and returns them.
    ''' </summary>
    Public Function AnswerDialogs(ByVal action As Action, ByVal ParamArray answers As Action(Of Form)()) As List(Of Form)
        Dim dialogs As New List(Of Form)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(d) d.Modal)
                                   If dialog Is Nothing OrElse dialogs.Contains(dialog) Then Exit Sub
                                   dialogs.Add(dialog)
                                   If dialogs.Count = answers.Length Then timer.Stop()
                                   answers(dialogs.Count - 1)(dialog)
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return dialogs
    End Function

    ''' <summary>Types <paramref name="path"/> into a file dialog and presses its Open or Save button.</summary>
    Public Sub ChooseFile(ByVal dialog As Form, ByVal path As String)
        dialog.Controls.OfType(Of ComboBox)().Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = path
        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" Or b.Text = "Save").PerformClick()
    End Sub

    ''' <summary>The lines that the bridge stand-in prints while <paramref name="action"/> runs.</summary>
    Public Function BusLines(ByVal action As Action) As String
        Dim console As TextWriter = System.Console.Out
        Dim lines As New StringWriter()
        System.Console.SetOut(lines)
        Try
            action()
        Finally
            System.Console.SetOut(console)
        End Try
        Return lines.ToString()
    End Function

    ''' <summary>A user's click on one bit cell of a register control.</summary>
    Public Sub ClickBit(ByVal register As ByteControl.myByte, ByVal bit As Integer)
        Dim cell As Control = register.Controls("bit" & bit)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(cell, {EventArgs.Empty})
    End Sub

End Module
