Imports System.ComponentModel
Imports System.Reflection

Public Class LinkTests
    Inherits FormTest

    <Fact>
    Public Sub EachWebLinkReachesTheCallThatOpensItsAddress()
        For Each link In {Form.Disclaimer, Form.bratatix, Form.welvero, Form.updates, Form.Syvirio, Form.ietips, Form.beinpc}
            Assert.Same(Form, link.FindForm())
            ' Following a link is expected to end in a Win32Exception wrapped in
            ' TargetInvocationException, which shows the handler got as far as the call that opens
            ' the address.
            Dim thrown = Assert.Throws(Of TargetInvocationException)(Sub() Follow(link))
            Assert.IsType(Of Win32Exception)(thrown.InnerException)
        Next
        For Each picture In {Form.PictureBox3, Form.PictureBox4}
            Dim thrown = Assert.Throws(Of TargetInvocationException)(Sub() Raise(picture, "OnClick", EventArgs.Empty))
            Assert.IsType(Of Win32Exception)(thrown.InnerException)
        Next
        ' The two download buttons are expected to throw the Win32Exception bare, without the
        ' wrapping seen for the links and pictures above.
        Assert.Throws(Of Win32Exception)(Sub() Click(Form.DOWNIE))
        Assert.Throws(Of Win32Exception)(Sub() Click(Form.DOWNADDON))
    End Sub
End Class
