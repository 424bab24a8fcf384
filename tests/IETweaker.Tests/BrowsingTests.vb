Public Class BrowsingTests
    Inherits FormTest

    Private Const Main As String = Policies & "Main"
    Private ReadOnly Names As String() = {"UseClearType", "Play_Animations", "Play_Background_Sounds", "Display Inline Images", "Enable AutoImageResize"}

    Private Function Boxes() As CheckBox()
        Return {Form.browsing1, Form.browsing2, Form.browsing3, Form.browsing4, Form.browsing6, Form.browsing7}
    End Function

    <Fact>
    Public Sub ApplyShowsOnTheNextStartAndResetRemovesTheValues()
        Check(True, Boxes())
        Click(Form.browsingApply)
        Assert.Equal({RestartMessage}, Messages)
        Assert.Equal(New Object() {0, "no", "yes", "yes", "no", "no"}, {"SmoothScroll"}.Concat(Names).Select(Function(n) Value(Main, n)))
        StartAgain()
        Assert.All(Boxes(), Sub(b) Assert.True(b.Checked, b.Name))

        Click(Form.browsingReset)
        Assert.Equal({RestartMessage}, Messages)
        Assert.Equal(1, Value(Main, "SmoothScroll"))
        Assert.All(Names, Sub(n) Assert.Null(Value(Main, n)))
        Assert.All(Boxes(), Sub(b) Assert.False(b.Checked, b.Name))
    End Sub

    <Fact>
    Public Sub AnUntickedBoxRemovesItsValueAndPassesOverAnAbsentOne()
        Form.browsing7.Checked = True
        Click(Form.browsingApply)
        Form.browsing7.Checked = False
        Click(Form.browsingApply)
        Assert.Equal({RestartMessage}, Messages)
        Assert.Null(Value(Main, "Enable AutoImageResize"))
        Assert.Equal(1, Value(Main, "SmoothScroll"))
    End Sub
End Class
