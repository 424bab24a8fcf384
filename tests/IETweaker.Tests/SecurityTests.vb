''' <summary>
''' Checks that the security page's three boxes and five drop-downs are written to policy values on
''' apply, shown again after StartAgain, and put back to defaults on reset. Choices reads the five
''' combo texts in order, so one assertion covers everything the page shows. The table-driven test
''' walks every item of every drop-down, checking the stored number and then the item the fresh form
''' displays.
''' </summary>
Public Class SecurityTests
    Inherits FormTest

    Private Function Choices() As String()
        Return {Form.ComboBox1.Text, Form.ComboBox2.Text, Form.ComboBox3.Text, Form.ComboBox4.Text, Form.ComboBox5.Text}
    End Function

    <Fact>
    Public Sub ApplyShowsOnTheNextStartAndResetWritesTheDefaults()
        Check(True, Form.sec1, Form.sec2, Form.sec3)
        Form.ComboBox1.SelectedItem = "Manual"
        For Each box In {Form.ComboBox2, Form.ComboBox3, Form.ComboBox4, Form.ComboBox5}
            box.SelectedItem = "Turn Off"
        Next
        Click(Form.secApply)
        Assert.Equal({RestartMessage}, Messages)
        StartAgain()
        Assert.Equal({True, True, True}, Ticked(Form.sec1, Form.sec2, Form.sec3))
        Assert.Equal({"Manual", "Turn Off", "Turn Off", "Turn Off", "Turn Off"}, Choices())

        Click(Form.secReset)
        Assert.Equal({RestartMessage}, Messages)
        Assert.Equal({False, False, False}, Ticked(Form.sec1, Form.sec2, Form.sec3))
        Assert.Equal({"Automatic", "Turn On", "Turn On", "Turn On", "Turn On"}, Choices())
        ' Reset stores each drop-down's default. For example, Automatic stores 2 under
        ' PhishingFilter Enabled, and Turn On stores 1 for the Enable-style values and 0 for the
        ' Disable-style values.
        Assert.Equal(New Object() {0, 0, 0, 1, 0, 2, 1, 0}, {
            Value(Policies & "PhishingFilter", "PreventOverride"), Value(Policies & "Safety\PrivacIE", "DisableToolbars"),
            Value(Policies & "Control Panel", "DisableDeleteBrowsingHistory"), Value(Policies & "Privacy", "EnableInPrivateBrowsing"),
            Value(Policies & "Safety\PrivacIE", "DisableInPrivateBlocking"), Value(Policies & "PhishingFilter", "Enabled"),
            Value(Policies & "PhishingFilter", "EnabledV8"), Value(Policies & "Security", "DisableSecuritySettingsCheck")})
    End Sub

    <Fact>
    Public Sub EachChoiceWritesItsValueAndTheNextStartShowsIt()
        ' Each tuple names the drop-down, the policy subkey, the value name, the items in order
        ' and the number each item stores. The mapping is not uniform: Turn Off stores 1 for
        ' DisableInPrivateBlocking but 0 for EnableInPrivateBrowsing.
        Dim cases = {
            ("ComboBox1", "PhishingFilter", "Enabled", {"Automatic", "Manual", "Turn Off"}, {2, 1, 0}),
            ("ComboBox2", "PhishingFilter", "EnabledV8", {"Turn On", "Turn Off"}, {1, 0}),
            ("ComboBox3", "Security", "DisableSecuritySettingsCheck", {"Turn On", "Turn Off"}, {0, 1}),
            ("ComboBox4", "Safety\PrivacIE", "DisableInPrivateBlocking", {"Turn On", "Turn Off"}, {0, 1}),
            ("ComboBox5", "Privacy", "EnableInPrivateBrowsing", {"Turn On", "Turn Off"}, {1, 0})}
        For Each c In cases
            For i = 0 To c.Item4.Length - 1
                ' The box is found by name with a nested search, so the lookup reaches the new
                ' form after each StartAgain.
                CType(Form.Controls.Find(c.Item1, True)(0), ComboBox).SelectedItem = c.Item4(i)
                Click(Form.secApply)
                Assert.Equal(c.Item5(i), Value(Policies & c.Item2, c.Item3))
                StartAgain()
                ' The stored number must map back to the same item. For example, EnabledV8 holding
                ' 0 must show Turn Off.
                Assert.Equal(c.Item4(i), Form.Controls.Find(c.Item1, True)(0).Text)
            Next
        Next
    End Sub
End Class
