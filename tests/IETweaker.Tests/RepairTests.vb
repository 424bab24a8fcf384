Imports System.ComponentModel

Public Class RepairTests
    Inherits FormTest

    ''' <summary>
    ''' The slow and freeze repairs show RestartMessage followed by a hint to reset IE, so their
    ''' message differs from the message the other repairs show.
    ''' </summary>
    Private Const Slow As String = RestartMessage & " If it won't help try resetting IE to default."
    Private Const InternetSettings As String = "Software\Microsoft\Windows\CurrentVersion\Internet Settings"

    <Fact>
    Public Sub FixHttpWritesTheDefaultPrefix()
        Click(Form.FIXHTTP)
        Assert.Equal({RestartMessage}, Messages)
        Assert.Equal("http://", Value("Software\Microsoft\Windows\CurrentVersion\URL\DefaultPrefix", ""))
    End Sub

    <Fact>
    Public Sub FixRunMarksTheFirstRunAsDone()
        Click(Form.FIXRUN)
        Assert.Equal({RestartMessage}, Messages)
        Assert.Equal(New Object() {1, 1}, {Value("Software\Microsoft\Internet Explorer\Main", "RunOnceComplete"),
                                           Value("Software\Microsoft\Internet Explorer\Main", "RunOnceHasShown")})
    End Sub

    <Fact>
    Public Sub ProcessFixRunsAllTabsInOneProcess()
        Click(Form.processfix)
        Assert.Equal({RestartMessage}, Messages)
        Assert.Equal(New Object() {0, 0}, {Value("Software\Microsoft\Internet Explorer\Main", "FrameMerging"),
                                           Value("Software\Microsoft\Internet Explorer\Main", "TabProcGrowth")})
    End Sub

    <Fact>
    Public Sub SlowAndFreezeRaiseTheConnectionLimitsAndRegisterTheBrowserAgain()
        ' The key is created up front because slowie fails with a null reference when it is
        ' missing, as the next test shows.
        Registry.CurrentUser.CreateSubKey(InternetSettings).Close()
        For Each repair In {Form.slowie, Form.freeze}
            ' The limit is set back to 2 before each click, so the 16 read afterwards must come
            ' from that repair and not from the previous pass.
            Registry.CurrentUser.OpenSubKey(InternetSettings, True).SetValue("MaxConnectionsPerServer", 2)
            Click(repair)
            Assert.Equal({Slow}, Messages)
            Assert.Equal(New Object() {16, 16}, {Value(InternetSettings, "MaxConnectionsPerServer"), Value(InternetSettings, "MaxConnectionsPer1_0Server")})
        Next
        ' Both repairs register the same three DLLs, so each command is expected twice. Sorting
        ' ordinally makes the check independent of launch order: uppercase M (77) and U (85) sort
        ' before lowercase a (97), giving Mshtml, Mshtml, Urlmon, Urlmon, actxprxy, actxprxy.
        Assert.Equal({"regsvr32 Mshtml.dll /s", "regsvr32 Urlmon.dll /s", "regsvr32 actxprxy.dll /s"}.SelectMany(Function(l) {l, l}),
                     Started(6).OrderBy(Function(l) l, StringComparer.Ordinal))
    End Sub

    <Fact>
    Public Sub SlowWithoutInternetSettingsShowsTheErrorAndRegistersNothing()
        Click(Form.slowie)
        ' Without the Internet Settings key the repair fails with a null reference. The exception
        ' text becomes the only message shown.
        Assert.StartsWith("Object reference not set to an instance of an object", Assert.Single(Messages))
        ' The half-second pause gives a late command time to appear, so the empty result means
        ' nothing was registered.
        Threading.Thread.Sleep(500)
        Assert.Empty(Started(0))
    End Sub

    <Fact>
    Public Sub GetBackRemovesTheAttachmentPromptKey()
        Const Attachments As String = "Software\Microsoft\Windows\Shell\AttachmentExecute"
        Registry.CurrentUser.CreateSubKey(Attachments & "\{0002DF01-0000-0000-C000-000000000046}").Close()
        Click(Form.getback)
        Assert.Equal({RestartMessage}, Messages)
        Assert.Empty(Registry.CurrentUser.OpenSubKey(Attachments).GetSubKeyNames())
    End Sub

    <Fact>
    Public Sub FixFontWritesTheRegFileToTheSystemDriveAndStopsAtOpeningIt()
        ' The file is deleted first so that the lines read below can only come from this click.
        Dim file = IO.Path.Combine(Environment.GetEnvironmentVariable("systemdrive"), "FixIEBluryText.reg")
        IO.File.Delete(file)
        ' Writing the .reg file succeeds and opening it fails, so the Win32Exception is expected
        ' and the written file is still there to inspect.
        Assert.Throws(Of Win32Exception)(Sub() Click(Form.FIXFont))
        Dim lines = IO.File.ReadAllLines(file)
        Assert.Equal({"Windows Registry Editor Version 5.00", "", "[HKEY_CURRENT_USER\Software\Microsoft\Internet Explorer\Main]", """UseClearType""=""no"""}, lines)
    End Sub

    <Fact>
    Public Sub FixWhiteRegistersUrlmon()
        Click(Form.FIXWhite)
        Assert.Equal({RestartMessage}, Messages)
        Assert.Equal({"regsvr32 /s urlmon.dll"}, Started(1))
    End Sub

    <Fact>
    Public Sub FixIERegistersEveryFileAgain()
        Click(Form.FIXIE)
        Assert.Equal({RestartMessage}, Messages)
        ' Eighty-nine registration commands are expected, and two of them are spot-checked by
        ' name.
        Dim lines = Started(89)
        Assert.Equal(89, lines.Length)
        Assert.Contains("regsvr32 comcat.dll /s", lines)
        Assert.Contains("regsvr32 Slbcsp.dll /s", lines)
    End Sub
End Class
