Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts Form1 as the program does, on a registry cleared of every key the program uses, and
''' clicks its controls as a user would, closing the message box that a handler ends with. The
''' Windows programs that the code starts with Shell are recording scripts of the tests' own, first
''' on PATH, that append the command line they received to a log.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Const Policies As String = "Software\Policies\Microsoft\Internet Explorer\"
    Protected Const RestartMessage As String = "For changes to take effect, you will need to restart Internet Explorer"
    Private Shared ReadOnly Scratch As String = IO.Path.Combine(IO.Path.GetTempPath(), "ietweaker-tests-files")
    Private Shared ReadOnly StartedLog As String = IO.Path.Combine(Scratch, "started.log")
    Protected Form As Form1
    ''' <summary>The texts of the message boxes closed during the last click.</summary>
    Protected Messages As New List(Of String)
    ''' <summary>How a dialog opened by the last click is answered.</summary>
    Private Answer As DialogResult

    Shared Sub New()
        Dim bin = IO.Path.Combine(Scratch, "bin")
        IO.Directory.CreateDirectory(bin)
        For Each name In {"RunDll32.exe", "rundll32.exe", "regsvr32"}
            Dim script = IO.Path.Combine(bin, name)
            IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo """ & name & " $*"" >> '" & StartedLog & "'" & vbLf)
            Process.Start("chmod", "+x " & script).WaitForExit()
        Next
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("systemdrive", Scratch)
    End Sub

    Protected Sub New()
        Registry.CurrentUser.DeleteSubKeyTree("Software\Policies", False)
        Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft", False)
        Registry.LocalMachine.DeleteSubKeyTree("Software\Policies", False)
        IO.File.Delete(StartedLog)
        Form = New Form1()
        Form.Show()
    End Sub

    ''' <summary>Closes the program and starts it again, so Form1_Load reads what was saved.</summary>
    Protected Sub StartAgain()
        Form.Dispose()
        Form = New Form1()
        Form.Show()
    End Sub

    ''' <summary>Brings the button's tab page forward and clicks it.</summary>
    Protected Sub Click(button As Button, Optional answer As DialogResult = DialogResult.Cancel)
        Dim page = button.Parent
        Do Until page Is Nothing
            If TypeOf page Is TabPage Then CType(page.Parent, TabControl).SelectedTab = CType(page, TabPage)
            page = page.Parent
        Loop
        Messages.Clear()
        Me.Answer = answer
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, AddressOf CloseDialogs
            closer.Start()
            button.PerformClick()
        End Using
    End Sub

    Private Sub CloseDialogs(sender As Object, e As EventArgs)
        For Each open In Application.OpenForms.Cast(Of Form)().ToList()
            If open IsNot Form Then
                Dim text = open.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Messages.Add(If(text Is Nothing, open.Text, CStr(text.GetValue(open))))
                open.DialogResult = Answer
                open.Close()
            End If
        Next
    End Sub

    ''' <summary>Raises a protected On... method of a control, as a mouse click would.</summary>
    Protected Shared Sub Raise(control As Control, method As String, args As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {args})
    End Sub

    Protected Shared Sub Follow(link As LinkLabel)
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    ''' <summary>The command lines the recording scripts received, once count of them are there.</summary>
    Protected Shared Function Started(count As Integer) As String()
        Dim deadline = Date.Now.AddSeconds(30)
        Do
            Dim lines = If(IO.File.Exists(StartedLog), IO.File.ReadAllLines(StartedLog), New String() {})
            If lines.Length >= count OrElse Date.Now > deadline Then Return lines
            Threading.Thread.Sleep(50)
        Loop
    End Function

    ''' <summary>
    ''' Ticks every box and applies, checks the values written and that the next start shows the boxes
    ''' ticked; then resets, checks the values written and that the boxes are unticked, now and after
    ''' the next start.
    ''' </summary>
    Protected Sub ApplyThenReset(boxes As Func(Of CheckBox()), apply As Func(Of Button), reset As Func(Of Button),
                                 values As Func(Of Object()), applied As Object(), defaults As Object())
        Check(True, boxes())
        Click(apply())
        Assert.Equal({RestartMessage}, Messages)
        Assert.Equal(applied, values())
        StartAgain()
        Assert.All(boxes(), Sub(b) Assert.True(b.Checked, b.Name))

        Click(reset())
        Assert.Equal({RestartMessage}, Messages)
        Assert.Equal(defaults, values())
        Assert.All(boxes(), Sub(b) Assert.False(b.Checked, b.Name))
        StartAgain()
        Assert.All(boxes(), Sub(b) Assert.False(b.Checked, b.Name))
    End Sub

    Protected Shared Function Value(path As String, name As String) As Object
        Using key = Registry.CurrentUser.OpenSubKey(path)
            Return If(key Is Nothing, Nothing, key.GetValue(name))
        End Using
    End Function

    Protected Shared Function MachineValue(path As String, name As String) As Object
        Using key = Registry.LocalMachine.OpenSubKey(path)
            Return If(key Is Nothing, Nothing, key.GetValue(name))
        End Using
    End Function

    Protected Shared Sub Check(state As Boolean, ParamArray boxes As CheckBox())
        For Each box In boxes
            box.Checked = state
        Next
    End Sub

    Protected Shared Function Ticked(ParamArray boxes As CheckBox()) As Boolean()
        Return boxes.Select(Function(b) b.Checked).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub
End Class
