''' <summary>
''' Checks two groups of ten restriction boxes against the policy values they write, and how those
''' values are read back at startup. Boxes and Values list the controls and the registry readings in
''' matching order. ApplyThenReset receives them, along with getters for the apply and reset
''' buttons, so every lookup reads from whichever Form is current after a restart. The AutoComplete
''' tests drive r7 and r9 directly, because those boxes write strings that reset removes rather than
''' zeroing. Values holds eleven readings for ten boxes, and the last one comes from the machine
''' hive.
''' </summary>
Public Class RestrictionsTests
    Inherits FormTest

    Private Function Boxes() As CheckBox()
        Return {Form.r1, Form.r2, Form.r3, Form.r4, Form.r5, Form.r6, Form.r7, Form.r8, Form.r9, Form.r10}
    End Function

    Private Shared Function Values() As Object()
        Return {Value(Policies & "Restrictions", "NoExtensionManagement"), Value(Policies & "Restrictions", "NoExternalBranding"),
                Value(Policies & "Control Panel", "Advanced"), Value(Policies & "Recovery", "NoReopenLastSession"),
                Value(Policies & "Infodelivery\Restrictions", "NoChangeDefaultSearchProvider"),
                Value(Policies & "Control Panel", "Connwiz Admin Lock"), Value(Policies & "Control Panel", "FormSuggest"),
                Value(Policies & "Main", "Use FormSuggest"), Value(Policies & "Control Panel", "ResetWebSettings"),
                Value("Software\Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete", "AutoSuggest"),
                MachineValue(Policies & "TabbedBrowsing", "Enabled")}
    End Function

    <Fact>
    Public Sub ApplyShowsOnTheNextStartAndResetWritesTheUntickedValues()
        ' When ticked, most values store 1, the two string values store "no", and the machine
        ' TabbedBrowsing value is inverted to 0. Reset writes 0, removes the strings (Nothing) and
        ' sets TabbedBrowsing back to 1.
        ApplyThenReset(AddressOf Boxes, Function() Form.rApply, Function() Form.rReset, AddressOf Values,
                       New Object() {1, 1, 1, 1, 1, 1, 1, "no", 1, "no", 0}, New Object() {0, 0, 0, 0, 0, 0, 0, Nothing, 0, Nothing, 1})
    End Sub

    <Fact>
    Public Sub UntickedAutoCompleteBoxesRemoveTheirStringsAndPassOverAbsentOnes()
        Click(Form.rApply)
        Assert.Equal({RestartMessage}, Messages)
        ' Ticking r7 and r9 and then unticking them tests removing strings that exist. The first
        ' apply covered unticked boxes whose strings were absent.
        Check(True, Form.r7, Form.r9)
        Click(Form.rApply)
        Check(False, Form.r7, Form.r9)
        Click(Form.rApply)
        Assert.Equal({RestartMessage}, Messages)
        ' Entries 6 and 7 are FormSuggest and Use FormSuggest, and entry 9 is AutoSuggest. The
        ' number stays as 0, while both strings are removed.
        Assert.Equal(New Object() {0, Nothing, Nothing}, Values().Skip(6).Take(2).Concat({Values()(9)}))
    End Sub

    <Fact>
    Public Sub AutoCompleteShowsTickedOnlyWhenBothOfItsValuesSayNo()
        Form.r7.Checked = True
        Click(Form.rApply)
        ' Changing only one of r7's two values to "yes" is enough for the next start to show the
        ' box unticked.
        Registry.CurrentUser.OpenSubKey(Policies & "Main", True).SetValue("Use FormSuggest", "yes")
        StartAgain()
        Assert.False(Form.r7.Checked)
    End Sub

    Private Function SettingsBoxes() As CheckBox()
        Return {Form.rs1, Form.rs2, Form.rs3, Form.rs4, Form.rs5, Form.rs6, Form.rs7, Form.rs8, Form.rs9, Form.rs10}
    End Function

    Private Shared Function SettingsValues() As Object()
        ' Each name is a value under the Control Panel policy key, in the same order as rs1 to
        ' rs10.
        Return {"Accessibility", "Autoconfig", "Cache", "CalendarContact", "Certificates", "Colors", "Connection Settings", "Fonts",
                "Languages", "Ratings"}.Select(Function(n) Value(Policies & "Control Panel", n)).ToArray()
    End Function

    <Fact>
    Public Sub SettingsApplyShowsOnTheNextStartAndResetWritesZeros()
        ApplyThenReset(AddressOf SettingsBoxes, Function() Form.rsApply, Function() Form.rsReset, AddressOf SettingsValues,
                       Enumerable.Repeat(Of Object)(1, 10).ToArray(), Enumerable.Repeat(Of Object)(0, 10).ToArray())
    End Sub
End Class
