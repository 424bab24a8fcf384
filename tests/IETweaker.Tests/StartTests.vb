Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub LoadOnAnEmptyRegistryShowsTheDefaults()
        Assert.True(Form.Welcome.Font.Bold)
        Assert.False(Form.About.Font.Bold)
        Assert.Equal("Automatic", Form.ComboBox1.Text)
        Assert.Equal("Windows Internet Explorer", Form.Title.Text)
        For Each toggle In {Form.adv, Form.con, Form.cont, Form.gen, Form.pri, Form.pro, Form.sec}
            Assert.Equal("Hide", toggle.Text)
        Next
    End Sub
End Class
