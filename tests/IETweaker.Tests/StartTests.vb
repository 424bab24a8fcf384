''' <summary>
''' Checks what the form shows at start-up on an empty registry, how the page links switch panels,
''' and how loading treats a missing value differently from a missing key. The last test writes real
''' values through apply and reset, removes parts of them, and restarts to compare the two cases.
''' </summary>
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

    <Fact>
    Public Sub EachLinkBringsItsPageForwardAndBoldsOnlyItself()
        Dim pages = New Dictionary(Of LinkLabel, Panel) From {
            {Form.BrowsingOptions, Form.BrowsingPanel}, {Form.CleanFiles, Form.CleanPanel}, {Form.TweakIE, Form.TweakPanel},
            {Form.Restrictions, Form.resPanel}, {Form.Security, Form.SecurityPanel}, {Form.Repair, Form.RepairPanel},
            {Form.About, Form.AboutPanel}, {Form.Welcome, Form.WelcomePanel}}
        For Each page In pages
            Follow(page.Key)
            ' A page counts as brought forward when its child index is the lowest of the eight
            ' panels, since index 0 is the front of the z-order.
            Assert.True(pages.Values.All(Function(p) Form.Controls.GetChildIndex(page.Value) <= Form.Controls.GetChildIndex(p)), page.Key.Name)
            ' Exactly one link, the one just followed, may be bold.
            Assert.Equal({page.Key.Name}, pages.Keys.Where(Function(l) l.Font.Bold).Select(Function(l) l.Name))
        Next
    End Sub

    <Fact>
    Public Sub AMissingValueReadsAsZeroWhileAMissingKeySendsTheWholeGroupToItsDefaults()
        Click(Form.secReset)
        Form.bt1.Checked = True
        Click(Form.btApply)
        ' Deleting only the values leaves the keys in place, so the readings fall to 0.
        ' PhishingFilter Enabled 0 shows Turn Off, and LinksBar Enabled 0 ticks bt2.
        Registry.CurrentUser.OpenSubKey(Policies & "PhishingFilter", True).DeleteValue("Enabled")
        Registry.CurrentUser.OpenSubKey(Policies & "LinksBar", True).DeleteValue("Enabled")
        StartAgain()
        Assert.Equal("Turn Off", Form.ComboBox1.Text)
        Assert.Equal({True, True}, Ticked(Form.bt1, Form.bt2))
        ' With the keys removed, both groups load their defaults, so even bt1, whose own value was
        ' left untouched, shows unticked.
        Registry.CurrentUser.DeleteSubKeyTree(Policies & "PhishingFilter")
        Registry.CurrentUser.DeleteSubKeyTree(Policies & "LinksBar")
        StartAgain()
        Assert.Equal("Automatic", Form.ComboBox1.Text)
        Assert.Equal({False, False}, Ticked(Form.bt1, Form.bt2))
    End Sub
End Class
