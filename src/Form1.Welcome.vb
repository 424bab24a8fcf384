' Handles the form's reset button and three controls that open web pages. The reset handler runs a
' long fixed sequence: it clears groups of check boxes, puts default text into five combo boxes
' and the download-folder label, and between those steps writes or deletes browser policy values
' in the registry. Every registry step uses the same regkey variable in one order: open Software
' writable, create the target subkey, reopen the target by full path, change values, then close.
' Each block starts by overwriting regkey, so no block relies on what the previous one left there.
' After the registry work, the handler launches the browser's own reset through rundll32. The
' three page-opening handlers share one shape: they try Shell with an address and fall back to
' Process.Start with the same address.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "RESET"
    ''' <summary>
    ''' Resets the form controls and writes default policy values, mostly under HKCU and two under
    ''' HKLM, then starts the browser's built-in reset. Most steps have no Try, so a registry
    ''' exception ends the method: earlier writes and control changes stay, later ones are skipped,
    ''' and the built-in reset never starts.
    ''' </summary>
    Private Sub RESETALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RESETALL.Click
        'Del stuff
        TempFiles.CheckState = CheckState.Unchecked
        ' Setting CheckState raises the box's CheckStateChanged event, and CheckedChanged when the
        ' checked value flips, so any handlers attached to these boxes run right here, before the
        ' registry writes below.
        Cookies.CheckState = CheckState.Unchecked
        History.CheckState = CheckState.Unchecked
        Autodata.CheckState = CheckState.Unchecked
        Passwords.CheckState = CheckState.Unchecked
        filesaddons.CheckState = CheckState.Unchecked
        'Adv
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)          ''Security
        ' The path is relative to Software, and CreateSubKey makes every missing level along it or
        ' opens the key if it already exists. The key it returns is discarded, so regkey still
        ' holds the writable Software handle.
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\PhishingFilter")
        ' Reopening by full path with writable set to True replaces regkey with the target key.
        ' The CreateSubKey just before makes sure the key exists; without it, OpenSubKey would
        ' return Nothing for a missing key and the SetValue below would throw
        ' NullReferenceException.
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
        ' An Integer passed to SetValue with no value kind is stored as REG_DWORD, replacing any
        ' existing value of that name whatever its previous type.
        regkey.SetValue("PreventOverride", 0)
        regkey.Close()

        ' Every block starts again from Software because regkey now refers to the closed
        ' PhishingFilter key, and calling CreateSubKey on that closed key would throw
        ' ObjectDisposedException.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
        regkey.SetValue("DisableToolbars", 0)
        regkey.Close()
        'ie7stuff
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("DisableDeleteBrowsingHistory", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Privacy")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Privacy", True)
        regkey.SetValue("EnableInPrivateBrowsing", 1)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        ' PrivacIE already exists from the block above, and CreateSubKey on an existing key just
        ' opens it, so each block works whether or not an earlier one created its key.
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
        regkey.SetValue("DisableInPrivateBlocking", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\PhishingFilter")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
        regkey.SetValue("Enabled", 2)
        regkey.Close()


        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\PhishingFilter")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
        ' PhishingFilter ends up with three values written by this method, each from its own
        ' open-create-reopen-close block: PreventOverride 0, Enabled 2 and EnabledV8 1.
        regkey.SetValue("EnabledV8", 1)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Security")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Security", True)
        regkey.SetValue("DisableSecuritySettingsCheck", 0)
        regkey.Close()

        sec1.CheckState = CheckState.Unchecked
        sec2.CheckState = CheckState.Unchecked
        sec3.CheckState = CheckState.Unchecked
        ' Only the displayed text of these five combo boxes changes; this method writes no
        ' registry value tied to them.
        ComboBox1.Text = "Automatic"
        ComboBox2.Text = "Turn On"
        ComboBox3.Text = "Turn On"
        ComboBox4.Text = "Turn On"
        ComboBox5.Text = "Turn On"

        'bar
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
        regkey.SetValue("AlwaysShowMenus", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\LinksBar")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\LinksBar", True)
        regkey.SetValue("Enabled", 1)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbar\WebBrowser")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar\WebBrowser", True)
        regkey.SetValue("ITBar7Position", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\TabbedBrowsing")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing", True)
        regkey.SetValue("Groups", 1)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Suggested Sites")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Suggested Sites", True)
        regkey.SetValue("Enabled", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbars\Restrictions")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
        regkey.SetValue("NoCommandBar", 0)
        ' Both values go into the one open key before a single Close. NoNavBar is written to the
        ' same key again, with the same 0, in a later section.
        regkey.SetValue("NoNavBar", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)      'zoom
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\ZOOM")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\ZOOM", True)
        regkey.SetValue("ZoomDisabled", 0)
        regkey.Close()

        ' This is the first of the two HKLM blocks. Opening HKLM\Software for writing needs write
        ' access to that hive, and the value written here applies to the whole machine rather than
        ' to the current user.
        regkey = Registry.LocalMachine.OpenSubKey("Software", True)      'srch
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions")

        regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
        regkey.SetValue("NoSearchBox", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)      'carrot
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CaretBrowsing")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CaretBrowsing", True)
        regkey.SetValue("EnableOnStartup", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)        'viewmdoe
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\BrowserEmulation")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\BrowserEmulation", True)
        regkey.SetValue("DisableSiteListEditing", 0)
        regkey.Close()
        'buttons
        bt1.CheckState = CheckState.Unchecked
        bt2.CheckState = CheckState.Unchecked
        bt3.CheckState = CheckState.Unchecked
        bt4.CheckState = CheckState.Unchecked
        bt5.CheckState = CheckState.Unchecked
        bt6.CheckState = CheckState.Unchecked
        bt7.CheckState = CheckState.Unchecked
        bt8.CheckState = CheckState.Unchecked
        bt9.CheckState = CheckState.Unchecked
        bt10.CheckState = CheckState.Unchecked

        ' Restrictions gets eight values, all 0, through one open key. If any SetValue throws, the
        ' values before it stay written.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
        regkey.SetValue("NoBrowserOptions", 0)
        regkey.SetValue("NoBrowserSaveAs", 0)
        regkey.SetValue("NoBrowserContextMenu", 0)
        regkey.SetValue("NoOpeninNewWnd", 0)
        regkey.SetValue("NoViewSource", 0)
        regkey.SetValue("NoPrinting", 0)
        regkey.SetValue("NoTheaterMode", 0)
        regkey.SetValue("NoFavorites", 0)
        regkey.Close()       'restr

        'menues
        bm1.CheckState = CheckState.Unchecked
        bm1.CheckState = CheckState.Unchecked
        bm2.CheckState = CheckState.Unchecked
        bm3.CheckState = CheckState.Unchecked
        bm4.CheckState = CheckState.Unchecked
        bm5.CheckState = CheckState.Unchecked
        bm6.CheckState = CheckState.Unchecked
        bm7.CheckState = CheckState.Unchecked
        bm8.CheckState = CheckState.Unchecked
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\IEDevTools")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\IEDevTools", True)
        regkey.SetValue("Disabled", 0)
        regkey.Close()
        ' CommandBar gets three values, all 1, under one open. The later ie8 section opens the
        ' same key again to add ShowCompatibilityViewButton.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
        regkey.SetValue("CommandBarEnabled", 1)
        regkey.SetValue("SmallIcons", 1)
        regkey.SetValue("TextOption", 1)
        regkey.Close()
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
        ' Main already got AlwaysShowMenus earlier. SetValue adds or replaces only the named
        ' value, so the key keeps both.
        regkey.SetValue("StatusBarWeb", 1)
        regkey.Close()
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbar")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar", True)
        regkey.SetValue("Locked", 0)
        regkey.Close()
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        ' This relative path starts under the Windows CurrentVersion Policies branch rather than
        ' the top-level Policies key used above, so it builds a separate tree.
        regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
        regkey.SetValue("NoBandCustomize", 0)
        regkey.Close()
        ' This reopens the Explorer key from the block just above to write NoToolbarCustomize.
        ' After both blocks, the key holds NoBandCustomize 0 and NoToolbarCustomize 0.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
        regkey.SetValue("NoToolbarCustomize", 0)
        regkey.Close()

        'mainmenus
        t1.CheckState = CheckState.Unchecked
        t2.CheckState = CheckState.Unchecked
        t3.CheckState = CheckState.Unchecked
        t4.CheckState = CheckState.Unchecked
        t5.CheckState = CheckState.Unchecked
        t6.CheckState = CheckState.Unchecked
        t7.CheckState = CheckState.Unchecked
        t8.CheckState = CheckState.Unchecked
        'ie8
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
        regkey.SetValue("ShowCompatibilityViewButton", 1)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbars\Restrictions")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
        ' This is the second write of NoNavBar 0 into Toolbars\Restrictions; the value ends the
        ' same as after the bar section.
        regkey.SetValue("NoNavBar", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Activities")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Activities", True)
        regkey.SetValue("NoActivities", 0)
        regkey.Close()

        'downloads

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
        ' Restrictions is reopened to add NoSelectDownloadDir next to the eight values set in the
        ' buttons section.
        regkey.SetValue("NoSelectDownloadDir", 0)
        regkey.Close()

        'proxy
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("Proxy", 0)
        regkey.Close()

        'win title

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        ' Unlike the policy blocks, this path is the browser's own settings key under Software,
        ' not under Policies.
        regkey.CreateSubKey("Microsoft\Internet Explorer\Main")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True)
        ' A String argument makes SetValue store REG_SZ. This is the only value in the method
        ' written as a string rather than an Integer.
        regkey.SetValue("Window Title", "Windows Internet Explorer")
        regkey.Close()


        'downloads

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Microsoft\Internet Explorer")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True)
        ' False means a missing value is not an error, so this delete needs no Try.
        regkey.DeleteValue("Download Directory", False)
        regkey.Close()
        ' The label is updated only after the deletion and Close succeed, because an exception in
        ' the lines above skips it.
        DownDir.Text = "Default"
        'adv
        a1.CheckState = CheckState.Unchecked
        a2.CheckState = CheckState.Unchecked
        a3.CheckState = CheckState.Unchecked
        a5.CheckState = CheckState.Unchecked

        'tabs
        regkey = Registry.LocalMachine.OpenSubKey("Software", True)
        ' This is the same relative path as the HKCU key that received Groups, but under HKLM, so
        ' it is a separate key. It is the second of the two HKLM blocks and sits outside any Try,
        ' so a failure to open it stops the method here.
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\TabbedBrowsing")

        regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing", True)
        regkey.SetValue("Enabled", 1)
        regkey.Close()

        'autofillstuff
        Try
            ' This block runs inside a Try with an empty Catch. A failure to open, create or
            ' delete is swallowed, and the method goes on to the next block instead of stopping.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete", True)
            ' With False, an absent AutoSuggest is not an error, so the Close still runs.
            regkey.DeleteValue("AutoSuggest", False)
            regkey.Close()
        Catch ex As Exception

        End Try
        'resetweb
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("ResetWebSettings", 0)
        regkey.Close()
        ' The policy Main key loses Use FormSuggest here, while FormSuggest itself is written as 0
        ' into Control Panel below; the two names live in different keys.
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            ' With False, an absent Use FormSuggest is not an error, so the Close still runs.
            regkey.DeleteValue("Use FormSuggest", False)
            regkey.Close()
        Catch ex As Exception

        End Try
        ' Control Panel is reopened twice in a row, once for FormSuggest and once for Connwiz
        ' Admin Lock. Each reopen starts from a fresh Software handle because the previous block
        ' closed regkey.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("FormSuggest", 0)
        regkey.Close()
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("Connwiz Admin Lock", 0)
        regkey.Close()

        'srchstuff
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        ' This is the same relative path as the earlier NoSearchBox block, but under HKCU, so it
        ' creates or opens a separate key.
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
        regkey.SetValue("NoChangeDefaultSearchProvider", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Recovery")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Recovery", True)
        regkey.SetValue("NoReopenLastSession", 0)
        regkey.Close()

        'adss

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
        regkey.SetValue("NoExtensionManagement", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
        ' After this, Restrictions holds eleven values written by this method, all 0: the eight
        ' from the buttons section plus NoSelectDownloadDir, NoExtensionManagement and
        ' NoExternalBranding.
        regkey.SetValue("NoExternalBranding", 0)
        regkey.Close()
        ' This line must stay before the CreateSubKey below it, because regkey has to hold the
        ' writable Software key when CreateSubKey runs. The comment between them does not change
        ' that order.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)

        'ALL TABS MGR GENERAL ALT
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("Advanced", 0)
        regkey.Close()

        r1.CheckState = CheckState.Unchecked
        r2.CheckState = CheckState.Unchecked
        r3.CheckState = CheckState.Unchecked
        r4.CheckState = CheckState.Unchecked
        r5.CheckState = CheckState.Unchecked
        r6.CheckState = CheckState.Unchecked
        r7.CheckState = CheckState.Unchecked
        r8.CheckState = CheckState.Unchecked
        r9.CheckState = CheckState.Unchecked
        r10.CheckState = CheckState.Unchecked

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")

        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        ' Ten values, all 0, go in under one open. With DisableDeleteBrowsingHistory, Proxy,
        ' ResetWebSettings, FormSuggest, Connwiz Admin Lock and Advanced from earlier blocks,
        ' Control Panel ends with sixteen values written by this method.
        regkey.SetValue("Ratings", 0)
        regkey.SetValue("Languages", 0)
        regkey.SetValue("Fonts", 0)
        regkey.SetValue("Connection Settings", 0)
        regkey.SetValue("Colors", 0)
        regkey.SetValue("Certificates", 0)
        regkey.SetValue("CalendarContact", 0)
        regkey.SetValue("Cache", 0)
        regkey.SetValue("Autoconfig", 0)
        regkey.SetValue("Accessibility", 0)
        regkey.Close()

        'adv ie9

        rs1.CheckState = CheckState.Unchecked
        rs2.CheckState = CheckState.Unchecked
        rs3.CheckState = CheckState.Unchecked
        rs4.CheckState = CheckState.Unchecked
        rs5.CheckState = CheckState.Unchecked
        rs6.CheckState = CheckState.Unchecked
        rs7.CheckState = CheckState.Unchecked
        rs8.CheckState = CheckState.Unchecked
        rs9.CheckState = CheckState.Unchecked
        rs10.CheckState = CheckState.Unchecked

        ''RESET smooth
        Try
            ' This block writes SmoothScroll 1 and deletes six values. DeleteValue with False
            ' ignores names that are absent, so any failure would come from opening, creating or
            ' SetValue, and the empty Catch lets the method continue either way.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")

            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("SmoothScroll", 1)
            regkey.DeleteValue("UseClearType", False)
            regkey.DeleteValue("Play_Animations", False)
            regkey.DeleteValue("Play_Background_Sounds", False)
            regkey.DeleteValue("Display Inline Videos", False)
            regkey.DeleteValue("Display Inline Images", False)
            regkey.DeleteValue("Enable AutoImageResize", False)
            regkey.Close()
        Catch u As Exception

        End Try
        ' These boxes are cleared after the Try, so they are reached whether or not the
        ' smooth-scroll block failed.
        browsing1.CheckState = CheckState.Unchecked
        browsing2.CheckState = CheckState.Unchecked
        browsing3.CheckState = CheckState.Unchecked
        browsing4.CheckState = CheckState.Unchecked
        browsing6.CheckState = CheckState.Unchecked
        browsing7.CheckState = CheckState.Unchecked
        'additional
        Try
            ' Shell starts rundll32 and returns without waiting, so this handler ends while the
            ' reset it launched may still be running. If rundll32 cannot be started, the empty
            ' Catch hides that.
            Shell("rundll32.exe inetcpl.cpl,ResetIEtoDefaults")
        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Shell runs its argument as a program. If it throws, the Catch passes the same address to
    ''' Process.Start, and an exception from that call is not caught, so it leaves the handler.
    ''' </summary>
    Private Sub DOWNADDON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DOWNADDON.Click
        'add on pane
        Try
            Shell("http://www.ieaddons.com/en/")
        Catch ex As Exception
            System.Diagnostics.Process.Start("http://www.ieaddons.com/en/")
        End Try
    End Sub

    ''' <summary>
    ''' This uses the same Shell-then-Process.Start pattern as DOWNADDON_Click. The LinkClicked
    ''' arguments are not read, so any link area in the label opens the same address, and the link
    ''' is never marked visited.
    ''' </summary>
    Private Sub Disclaimer_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Disclaimer.LinkClicked
        'about us
        Try
            Shell("http://www.helpsite.example/about/")
        Catch ex As Exception
            System.Diagnostics.Process.Start("http://www.helpsite.example/about/")
        End Try
    End Sub

    ''' <summary>
    ''' The same pattern runs again for a click on the picture box; sender and e are unused, and the
    ''' address is fixed.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Try
            Shell("http://www.helpsite.example/tweaker")
        Catch ex As Exception
            System.Diagnostics.Process.Start("http://www.helpsite.example/tweaker")
        End Try
    End Sub
End Class
