''' <summary>
''' Exercises the browsing options: the shared ApplyThenReset ticks the six boxes, applies, restarts
''' and resets, while Values reads the matching Main policy values in box order, so each expected
''' array lines up position by position.
''' </summary>
Public Class BrowsingTests
    Inherits FormTest

    Private Const Main As String = Policies & "Main"

    Private Shared Function Values() As Object()
        Return {"SmoothScroll", "UseClearType", "Play_Animations", "Play_Background_Sounds", "Display Inline Images",
                "Enable AutoImageResize"}.Select(Function(n) Value(Main, n)).ToArray()
    End Function

    Private Function Boxes() As CheckBox()
        Return {Form.browsing1, Form.browsing2, Form.browsing3, Form.browsing4, Form.browsing6, Form.browsing7}
    End Function

    <Fact>
    Public Sub ApplyShowsOnTheNextStartAndResetRemovesTheValues()
        ' After reset, SmoothScroll reads back 1 and the other five read Nothing, because reset
        ' deletes those values.
        ApplyThenReset(AddressOf Boxes, Function() Form.browsingApply, Function() Form.browsingReset, AddressOf Values,
                       New Object() {0, "no", "yes", "yes", "no", "no"}, New Object() {1, Nothing, Nothing, Nothing, Nothing, Nothing})
    End Sub

    <Fact>
    Public Sub AnUntickedBoxRemovesItsValueAndPassesOverAnAbsentOne()
        Form.browsing7.Checked = True
        Click(Form.browsingApply)
        Form.browsing7.Checked = False
        Click(Form.browsingApply)
        ' Click clears Messages, so only the second apply's message is expected.
        Assert.Equal({RestartMessage}, Messages)
        Assert.Null(Value(Main, "Enable AutoImageResize"))
        Assert.Equal(1, Value(Main, "SmoothScroll"))
    End Sub
End Class
