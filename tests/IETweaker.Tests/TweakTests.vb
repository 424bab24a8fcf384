''' <summary>
''' Checks the tweak pages: basic tweaks, browser menus, toolbars, the Control Panel tab toggles and
''' the advanced page. Each box group pairs a list of boxes with a list of registry readings in
''' matching order. Each group passes both lists, getters for its apply and reset buttons, and the
''' values expected after ticking all boxes and after reset to ApplyThenReset. The toggle and
''' advanced tests drive the form directly, reading the registry after each click and the controls
''' after StartAgain. Several values are stored inverted, so the expected arrays are not uniform.
''' </summary>
Public Class TweakTests
    Inherits FormTest

    Private Function BasicBoxes() As CheckBox()
        Return {Form.bt1, Form.bt2, Form.bt3, Form.bt4, Form.bt5, Form.bt6, Form.bt7, Form.bt8, Form.bt9, Form.bt10}
    End Function

    Private Shared Function BasicValues() As Object()
        ' There are eleven readings for ten boxes, and NoSearchBox is read from the machine hive
        ' instead of the current user.
        Return {Value(Policies & "Main", "AlwaysShowMenus"), Value(Policies & "LinksBar", "Enabled"),
                Value(Policies & "Toolbar\WebBrowser", "ITBar7Position"), Value(Policies & "TabbedBrowsing", "Groups"),
                Value(Policies & "Suggested Sites", "Enabled"), Value(Policies & "Toolbars\Restrictions", "NoCommandBar"),
                Value(Policies & "Toolbars\Restrictions", "NoNavBar"), Value(Policies & "ZOOM", "ZoomDisabled"),
                MachineValue(Policies & "Infodelivery\Restrictions", "NoSearchBox"), Value(Policies & "CaretBrowsing", "EnableOnStartup"),
                Value(Policies & "BrowserEmulation", "DisableSiteListEditing")}
    End Function

    <Fact>
    Public Sub BasicTweaksApplyShowsOnTheNextStartAndResetWritesTheUntickedValues()
        ' LinksBar Enabled and TabbedBrowsing Groups store the opposite of the box, so ticking
        ' writes 0 and reset writes 1.
        ApplyThenReset(AddressOf BasicBoxes, Function() Form.btApply, Function() Form.btReset, AddressOf BasicValues,
                       New Object() {1, 0, 1, 0, 1, 1, 1, 1, 1, 1, 1}, New Object() {0, 1, 0, 1, 0, 0, 0, 0, 0, 0, 0})
    End Sub

    <Fact>
    Public Sub TheCombinedToolbarBoxNeedsBothValuesWhileTheAddressBarBoxReadsOne()
        ' Resetting first leaves NoCommandBar and NoNavBar at 0, so ticking a2 afterwards changes
        ' only NoNavBar.
        Click(Form.btReset)
        Form.a2.Checked = True
        Click(Form.advApply)
        StartAgain()
        Assert.True(Form.a2.Checked)
        ' bt6 stays unticked even though a2 has set NoNavBar to 1.
        Assert.False(Form.bt6.Checked)
    End Sub

    Private Function MenuBoxes() As CheckBox()
        Return {Form.bm1, Form.bm2, Form.bm3, Form.bm4, Form.bm5, Form.bm6, Form.bm7, Form.bm8}
    End Function

    Private Shared Function MenuValues() As Object()
        Return {"NoBrowserOptions", "NoBrowserSaveAs", "NoBrowserContextMenu", "NoOpeninNewWnd", "NoViewSource", "NoPrinting",
                "NoTheaterMode", "NoFavorites"}.Select(Function(n) Value(Policies & "Restrictions", n)).ToArray()
    End Function

    <Fact>
    Public Sub BrowserMenusApplyShowsOnTheNextStartAndResetWritesZeros()
        ApplyThenReset(AddressOf MenuBoxes, Function() Form.bmApply, Function() Form.bmReset, AddressOf MenuValues,
                       Enumerable.Repeat(Of Object)(1, 8).ToArray(), Enumerable.Repeat(Of Object)(0, 8).ToArray())
    End Sub

    Private Function ToolbarBoxes() As CheckBox()
        Return {Form.t1, Form.t2, Form.t3, Form.t4, Form.t5, Form.t6, Form.t7, Form.t8}
    End Function

    Private Shared Function ToolbarValues() As Object()
        Const Explorer As String = "Software\Microsoft\Windows\CurrentVersion\Policies\Explorer"
        Return {Value(Policies & "IEDevTools", "Disabled"), Value(Policies & "CommandBar", "CommandBarEnabled"),
                Value(Policies & "Main", "StatusBarWeb"), Value(Policies & "Toolbar", "Locked"), Value(Explorer, "NoBandCustomize"),
                Value(Explorer, "NoToolbarCustomize"), Value(Policies & "CommandBar", "TextOption"), Value(Policies & "CommandBar", "SmallIcons")}
    End Function

    <Fact>
    Public Sub ToolbarsApplyShowsOnTheNextStartAndResetWritesTheUntickedValues()
        ' CommandBarEnabled, StatusBarWeb, TextOption and SmallIcons are inverted: they store 0
        ' when ticked and 1 after reset.
        ApplyThenReset(AddressOf ToolbarBoxes, Function() Form.tApply, Function() Form.tReset, AddressOf ToolbarValues,
                       New Object() {1, 0, 0, 1, 1, 1, 0, 0}, New Object() {0, 1, 1, 0, 0, 0, 1, 1})
    End Sub

    <Fact>
    Public Sub EachControlPanelToggleHidesThenShowsItsTabAndResetShowsThemAll()
        Dim tabs = {("adv", "AdvancedTab"), ("con", "ConnectionsTab"), ("cont", "ContentTab"), ("gen", "GeneralTab"),
                    ("pri", "PrivacyTab"), ("pro", "ProgramsTab"), ("sec", "SecurityTab")}
        ' Each toggle is looked up by name, so the same lambda also finds the buttons on the form
        ' that StartAgain creates.
        Dim toggle = Function(name As String) CType(Form.Controls.Find(name, True)(0), Button)
        For Each t In tabs
            Click(toggle(t.Item1))
            ' Hiding a tab writes 1 to its Control Panel value and turns the caption to Show.
            Assert.Equal(1, Value(Policies & "Control Panel", t.Item2))
            Assert.Equal("Show", toggle(t.Item1).Text)
        Next
        StartAgain()
        ' The captions read Show after the restart, so they are rebuilt from the stored values
        ' rather than kept in memory.
        Assert.All(tabs, Sub(t) Assert.Equal("Show", toggle(t.Item1).Text))
        ' A second click reverses the toggle, storing 0 and turning the caption back to Hide.
        Click(Form.adv)
        Assert.Equal(0, Value(Policies & "Control Panel", "AdvancedTab"))
        Assert.Equal("Hide", Form.adv.Text)

        ' InternetOptionsReset writes 0 for all seven tabs and returns every caption to Hide.
        Click(Form.InternetOptionsReset)
        Assert.All(tabs, Sub(t) Assert.Equal(0, Value(Policies & "Control Panel", t.Item2)))
        Assert.All(tabs, Sub(t) Assert.Equal("Hide", toggle(t.Item1).Text))
    End Sub

    <Fact>
    Public Sub AdvancedApplyShowsOnTheNextStartAndResetRestoresTheTitleAndFolder()
        Dim folder = IO.Path.GetTempPath().TrimEnd("/"c)
        Form.FolderBrowserDialog1.SelectedPath = folder
        ' With OK, the chosen folder is stored as the download directory at once, before any
        ' apply.
        Click(Form.Browse, DialogResult.OK)
        Assert.Equal(folder, Value("Software\Microsoft\Internet Explorer", "Download Directory"))
        Check(True, Form.a1, Form.a2, Form.a3, Form.a5)
        Form.Title.Text = "My Browser"
        Click(Form.advApply)
        Assert.Equal({RestartMessage}, Messages)
        ' The compatibility view button value is stored inverted, as 0, while the other three
        ' store 1. The title is stored exactly as typed.
        Assert.Equal(New Object() {0, 1, 1, 1, "My Browser"}, {
            Value(Policies & "CommandBar", "ShowCompatibilityViewButton"), Value(Policies & "Toolbars\Restrictions", "NoNavBar"),
            Value(Policies & "Activities", "NoActivities"), Value(Policies & "Control Panel", "Proxy"),
            Value("Software\Microsoft\Internet Explorer\Main", "Window Title")})
        StartAgain()
        Assert.Equal({True, True, True, True}, Ticked(Form.a1, Form.a2, Form.a3, Form.a5))
        Assert.Equal({"My Browser", folder}, {Form.Title.Text, Form.DownDir.Text})

        Click(Form.advReset)
        Assert.Equal({RestartMessage}, Messages)
        ' Reset restores the default title and removes the download directory value, which the
        ' form then shows as Default.
        Assert.Equal(New Object() {1, 0, 0, 0, 0, "Windows Internet Explorer", Nothing}, {
            Value(Policies & "CommandBar", "ShowCompatibilityViewButton"), Value(Policies & "Toolbars\Restrictions", "NoNavBar"),
            Value(Policies & "Activities", "NoActivities"), Value(Policies & "Control Panel", "Proxy"),
            Value(Policies & "Restrictions", "NoSelectDownloadDir"), Value("Software\Microsoft\Internet Explorer\Main", "Window Title"),
            Value("Software\Microsoft\Internet Explorer", "Download Directory")})
        Assert.Equal({False, False, False, False}, Ticked(Form.a1, Form.a2, Form.a3, Form.a5))
        Assert.Equal({"Windows Internet Explorer", "Default"}, {Form.Title.Text, Form.DownDir.Text})
    End Sub

    <Fact>
    Public Sub AnEmptyTitleAndACancelledFolderKeepWhatWasStored()
        Form.Title.Text = "Kept"
        Click(Form.advApply)
        Form.Title.Text = ""
        ' Applying an empty title leaves the stored "Kept" in place instead of writing an empty
        ' string.
        Click(Form.advApply)
        ' Cancelling the folder dialog writes nothing, so the download directory stays absent.
        Click(Form.Browse, DialogResult.Cancel)
        Assert.Equal("Kept", Value("Software\Microsoft\Internet Explorer\Main", "Window Title"))
        Assert.Null(Value("Software\Microsoft\Internet Explorer", "Download Directory"))
    End Sub
End Class
