''' <summary>
''' Sets non-default values across six pages by ticking boxes, changing the title and clicking each
''' apply button. Then checks that RESETALL launches the browser's own reset through rundll32 once,
''' unticks every box, and writes each group's defaults. It also checks that these defaults still
''' show after StartAgain. The expected readings come from several policy keys and the machine hive,
''' so a single click is shown to reach every group.
''' </summary>
Public Class WelcomeTests
    Inherits FormTest

    <Fact>
    Public Sub ResetToDefaultsWritesTheDefaultsUnticksTheBoxesAndStartsTheBrowsersReset()
        Check(True, Form.r3, Form.r5, Form.r10, Form.browsing6, Form.browsing7, Form.sec3, Form.bt8, Form.t1, Form.a1)
        Form.Title.Text = "Mine"
        For Each apply In {Form.rApply, Form.browsingApply, Form.secApply, Form.btApply, Form.tApply, Form.advApply}
            Click(apply)
        Next
        Click(Form.RESETALL)
        Assert.Equal({"rundll32.exe inetcpl.cpl,ResetIEtoDefaults"}, Started(1))
        Assert.Equal({False, False, False, False, False, False, False, False, False},
                     Ticked(Form.r3, Form.r5, Form.r10, Form.browsing6, Form.browsing7, Form.sec3, Form.bt8, Form.t1, Form.a1))
        ' Reset does not simply zero: SmoothScroll and the compatibility button value become 1,
        ' and the two image values are removed.
        Assert.Equal(New Object() {0, 0, 0, 0, 1, 1, Nothing, Nothing, "Windows Internet Explorer", 0, 1}, {
            Value(Policies & "Infodelivery\Restrictions", "NoChangeDefaultSearchProvider"),
            MachineValue(Policies & "Infodelivery\Restrictions", "NoSearchBox"),
            Value(Policies & "Control Panel", "DisableDeleteBrowsingHistory"), Value(Policies & "IEDevTools", "Disabled"),
            Value(Policies & "CommandBar", "ShowCompatibilityViewButton"), Value(Policies & "Main", "SmoothScroll"),
            Value(Policies & "Main", "Display Inline Images"), Value(Policies & "Main", "Enable AutoImageResize"),
            Value("Software\Microsoft\Internet Explorer\Main", "Window Title"),
            Value(Policies & "Control Panel", "Advanced"), MachineValue(Policies & "TabbedBrowsing", "Enabled")})
        StartAgain()
        Assert.Equal({False, False, False, False, False, False, False, False, False},
                     Ticked(Form.r3, Form.r5, Form.r10, Form.browsing6, Form.browsing7, Form.sec3, Form.bt8, Form.t1, Form.a1))
        Assert.Equal("Windows Internet Explorer", Form.Title.Text)
    End Sub
End Class
