<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts Form1 as the program does, on a registry cleared of every key the program uses, and
''' clicks its controls as a user would, closing the message box that a handler ends with.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Const Policies As String = "Software\Policies\Microsoft\Internet Explorer\"
    Protected Form As Form1
    ''' <summary>The message boxes closed during the last click.</summary>
    Protected Messages As Integer

    Protected Sub New()
        Registry.CurrentUser.DeleteSubKeyTree("Software\Policies", False)
        Registry.CurrentUser.DeleteSubKeyTree("Software\Microsoft", False)
        Registry.LocalMachine.DeleteSubKeyTree("Software\Policies", False)
        Form = Start()
    End Sub

    Private Function Start() As Form1
        Dim started As New Form1()
        started.Show()
        Return started
    End Function

    ''' <summary>Closes the program and starts it again, so Form1_Load reads what was saved.</summary>
    Protected Sub Restart()
        Form.Dispose()
        Form = Start()
    End Sub

    Protected Sub Click(button As Button)
        Dim page = button.Parent
        Do Until page Is Nothing
            If TypeOf page Is TabPage Then CType(page.Parent, TabControl).SelectedTab = CType(page, TabPage)
            page = page.Parent
        Loop
        Messages = 0
        Using closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, AddressOf CloseMessages
            closer.Start()
            button.PerformClick()
        End Using
        Application.DoEvents()
    End Sub

    Private Sub CloseMessages(sender As Object, e As EventArgs)
        For Each open In Application.OpenForms.Cast(Of Form)().ToList()
            If open IsNot Form Then
                open.Close()
                Messages += 1
            End If
        Next
    End Sub

    Protected Shared Function Value(path As String, name As String) As Object
        Using key = Registry.CurrentUser.OpenSubKey(path)
            Return If(key Is Nothing, Nothing, key.GetValue(name))
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub
End Class
