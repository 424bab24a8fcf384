' Fills the settings form from the registry when it loads: Internet Explorer policy values, mostly
' under the current user's Software\Policies\Microsoft\Internet Explorer tree, become checkbox
' states, combo box text and Show/Hide labels. The handler works through a fixed series of groups,
' each in its own Try. Each group opens keys into the shared regkey variable, reads values into a
' local array and maps each value to one control. An exception anywhere in a group sends the whole
' group to its Catch defaults, so one missing key resets controls whose own values were present.
' The Main Tab and Download Directory groups run after the Advanced Tab group and overwrite the
' Title and DownDir defaults its Catch may set. The handler ends by bringing the welcome panel
' forward and bolding only the Welcome entry.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the form's Load event, before the form is first shown. Any control value set in the
    ''' designer is replaced here unless no branch below assigns it.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every array is filled from index 1, so slot 0 is never read. The Object returned by
        ' GetValue is converted implicitly on assignment. A value absent from an existing key
        ' comes back as Nothing and becomes 0. A string that is not a number throws instead and
        ' sends its group to the Catch.
        Dim policies(8) As Integer
        Dim advanced(5) As Integer
        Dim menus(8) As Integer
        Dim configuration(5) As Integer
        Dim integersettings(2) As Integer
        ' These slots hold Strings, so an absent value stays Nothing. Comparing Nothing with "no"
        ' or "yes" treats it as an empty string and yields False, which takes the Else branch.
        Dim textsettings(6) As String
        Dim tweaks(11) As Integer
        Dim restrictions(10) As Integer
        ' Both strings are read only in the Restrictions group, where they drive r7 and r9.
        Dim formsuggest, autosuggest As String
        Dim settings(10) As Integer
        Dim zone(3) As Integer
        Dim toolbars(8) As Integer

        'Security Zone
        'Set as Enabled
        Try
            ' Every CurrentUser key is opened with writable True, which needs write permission
            ' even though this form only reads; the LocalMachine keys are opened read-only. A
            ' missing key makes OpenSubKey return Nothing, and the next GetValue then throws. Each
            ' group then falls back to its Catch defaults as a whole.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
            ' The three reads come from three different keys. If any key is absent, the values
            ' already read are discarded and sec1 to sec3 all end unchecked. A key that exists
            ' without the named value gives 0 here, which also leaves its box unchecked.
            zone(1) = regkey.GetValue("PreventOverride")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
            zone(2) = regkey.GetValue("DisableToolbars")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            zone(3) = regkey.GetValue("DisableDeleteBrowsingHistory")
            ' Only the exact value 1 checks a box; 0, 2 or any other number leaves it unchecked.
            If zone(1) = 1 Then
                sec1.CheckState = CheckState.Checked
            Else
                sec1.CheckState = CheckState.Unchecked
            End If
            If zone(2) = 1 Then
                sec2.CheckState = CheckState.Checked
            Else
                sec2.CheckState = CheckState.Unchecked
            End If
            If zone(3) = 1 Then
                sec3.CheckState = CheckState.Checked
            Else
                sec3.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            sec1.CheckState = CheckState.Unchecked
            sec2.CheckState = CheckState.Unchecked
            sec3.CheckState = CheckState.Unchecked
        End Try

        'Set SmartScreen to Automatic
        Try
            ' PhishingFilter is opened again even though the Security Zone group opened it. That
            ' group leaves regkey on the Control Panel key, or on Nothing, so the key must be
            ' reopened.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
            configuration(1) = regkey.GetValue("Enabled")
            ' The three known values set the combo text. Any other number, such as 3, matches no
            ' branch, and the combo keeps the text it already had. A missing Enabled value reads
            ' as 0, so a PhishingFilter key without it shows "Turn Off". A missing key shows
            ' "Automatic" through the Catch.
            If configuration(1) = 2 Then
                ComboBox1.Text = "Automatic"
            ElseIf configuration(1) = 1 Then
                ComboBox1.Text = "Manual"
            ElseIf configuration(1) = 0 Then
                ComboBox1.Text = "Turn Off"
            End If
        Catch ex As Exception
            ComboBox1.Text = "Automatic"
        End Try

        'Set InPrivate Browsing to Turn On
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Privacy", True)
            ' Only 0 shows "Turn Off". An absent value also reads as 0, so a Privacy key without
            ' EnableInPrivateBrowsing shows "Turn Off". No Privacy key at all falls to "Turn On".
            configuration(5) = regkey.GetValue("EnableInPrivateBrowsing")
            If configuration(5) = 0 Then
                ComboBox5.Text = "Turn Off"
            Else
                ComboBox5.Text = "Turn On"
            End If
        Catch ex As Exception
            ComboBox5.Text = "Turn On"
        End Try

        'Set Display Security Cautions Notifications to Turn On
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Security", True)
            ' The value is a Disable flag, so the mapping is inverted: 0 shows "Turn On" and any
            ' nonzero value shows "Turn Off". An absent value reads as 0 and also shows "Turn On".
            configuration(3) = regkey.GetValue("DisableSecuritySettingsCheck")
            If configuration(3) = 0 Then
                ComboBox3.Text = "Turn On"
            Else
                ComboBox3.Text = "Turn Off"
            End If
        Catch ex As Exception
            ComboBox3.Text = "Turn On"
        End Try

        'Set Send Microsoft Information about Sites Checked in the SmartScreen Filter to Turn On
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
            ' Here 1 means "Turn On" and everything else means "Turn Off". A missing value, read
            ' as 0, shows "Turn Off", while a missing key shows "Turn On".
            configuration(2) = regkey.GetValue("EnabledV8")
            If configuration(2) = 1 Then
                ComboBox2.Text = "Turn On"
            Else
                ComboBox2.Text = "Turn Off"
            End If
        Catch ex As Exception
            ComboBox2.Text = "Turn On"
        End Try

        'Set Turn on Ignore Sites List and Information Sharing with Microsoft to Turn On
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
            ' This Disable flag is also read inversely. 0 or an absent value shows "Turn On", and
            ' any other number shows "Turn Off".
            configuration(4) = regkey.GetValue("DisableInPrivateBlocking")
            If configuration(4) = 0 Then
                ComboBox4.Text = "Turn On"
            Else
                ComboBox4.Text = "Turn Off"
            End If
        Catch ex As Exception
            ComboBox4.Text = "Turn On"
        End Try

        'Browsing
        'Smooth Scrolling
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            ' SmoothScroll goes into an Integer slot, so a text value stored there throws and
            ' resets all six boxes. The other six values go into String slots, which accept a
            ' numeric value without failing.
            integersettings(1) = regkey.GetValue("SmoothScroll")
            textsettings(1) = regkey.GetValue("UseClearType")
            textsettings(2) = regkey.GetValue("Play_Animations")
            textsettings(3) = regkey.GetValue("Play_Background_Sounds")
            textsettings(4) = regkey.GetValue("Display Inline Videos")
            textsettings(5) = regkey.GetValue("Display Inline Images")
            textsettings(6) = regkey.GetValue("Enable AutoImageResize")

            'Check Smooth Scrolling box
            If integersettings(1) = 0 Then
                browsing1.CheckState = CheckState.Checked
            Else
                browsing1.CheckState = CheckState.Unchecked
            End If

            'Check Use ClearType instead of pixelated text
            If textsettings(1) = "no" Then
                browsing2.CheckState = CheckState.Checked
            Else
                browsing2.CheckState = CheckState.Unchecked
            End If

            'Check Play Animations in Webpages
            If textsettings(2) = "yes" Then
                browsing3.CheckState = CheckState.Checked
            Else
                browsing3.CheckState = CheckState.Unchecked
            End If

            'Check Play sounds in webpages
            If textsettings(3) = "yes" Then
                browsing4.CheckState = CheckState.Checked
            Else
                browsing4.CheckState = CheckState.Unchecked
            End If

            'Check Show inline images
            If textsettings(5) = "no" Then
                browsing6.CheckState = CheckState.Checked
            Else
                browsing6.CheckState = CheckState.Unchecked
            End If

            'Check automatic image resizing
            If textsettings(6) = "no" Then
                browsing7.CheckState = CheckState.Checked
            Else
                browsing7.CheckState = CheckState.Unchecked
            End If

        Catch ex As Exception
            browsing1.CheckState = CheckState.Unchecked
            browsing2.CheckState = CheckState.Unchecked
            browsing3.CheckState = CheckState.Unchecked
            browsing4.CheckState = CheckState.Unchecked
            browsing6.CheckState = CheckState.Unchecked
            browsing7.CheckState = CheckState.Unchecked
        End Try

        'Internet Control Panel
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        ' The key is opened before this Try, so the Try covers only the reads. A missing Control
        ' Panel key still reaches the Catch, because the first GetValue call on Nothing throws
        ' here.
        Try
            ' Values are read from the highest index down. Each index is still tied by number to
            ' one rs box, so the read order does not change the result.
            settings(10) = regkey.GetValue("Ratings")
            settings(9) = regkey.GetValue("Languages")
            settings(8) = regkey.GetValue("Fonts")
            settings(7) = regkey.GetValue("Connection Settings")
            settings(6) = regkey.GetValue("Colors")
            settings(5) = regkey.GetValue("Certificates")
            settings(4) = regkey.GetValue("CalendarContact")
            settings(3) = regkey.GetValue("Cache")
            settings(2) = regkey.GetValue("Autoconfig")
            settings(1) = regkey.GetValue("Accessibility")

            ' Each rs box is checked only for the value 1; an absent value reads as 0 and leaves
            ' it unchecked.
            If settings(1) = 1 Then
                rs1.CheckState = CheckState.Checked
            Else
                rs1.CheckState = CheckState.Unchecked
            End If
            If settings(2) = 1 Then
                rs2.CheckState = CheckState.Checked
            Else
                rs2.CheckState = CheckState.Unchecked
            End If
            If settings(3) = 1 Then
                rs3.CheckState = CheckState.Checked
            Else
                rs3.CheckState = CheckState.Unchecked
            End If
            If settings(4) = 1 Then
                rs4.CheckState = CheckState.Checked
            Else
                rs4.CheckState = CheckState.Unchecked
            End If
            If settings(5) = 1 Then
                rs5.CheckState = CheckState.Checked
            Else
                rs5.CheckState = CheckState.Unchecked
            End If
            If settings(6) = 1 Then
                rs6.CheckState = CheckState.Checked
            Else
                rs6.CheckState = CheckState.Unchecked
            End If
            If settings(7) = 1 Then
                rs7.CheckState = CheckState.Checked
            Else
                rs7.CheckState = CheckState.Unchecked
            End If
            If settings(8) = 1 Then
                rs8.CheckState = CheckState.Checked
            Else
                rs8.CheckState = CheckState.Unchecked
            End If
            If settings(9) = 1 Then
                rs9.CheckState = CheckState.Checked
            Else
                rs9.CheckState = CheckState.Unchecked
            End If
            If settings(10) = 1 Then
                rs10.CheckState = CheckState.Checked
            Else
                rs10.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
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
        End Try

        'Restrictions Tab
        Try
            ' This group reads 11 values from seven keys. The first missing key ends the whole
            ' group. For example, a missing Recovery key unchecks every r box, including r1 to r3,
            ' whose values were already read.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            restrictions(1) = regkey.GetValue("NoExtensionManagement")
            restrictions(2) = regkey.GetValue("NoExternalBranding")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            restrictions(3) = regkey.GetValue("Advanced")
            ' Indices follow the r boxes, not the read order: 8, 7 and 6 are read here and 4, 5
            ' and 10 further down. Index 9 is never filled because r9 is driven by autosuggest
            ' instead.
            restrictions(8) = regkey.GetValue("ResetWebSettings")
            restrictions(7) = regkey.GetValue("FormSuggest") 'AutoComplete
            restrictions(6) = regkey.GetValue("Connwiz Admin Lock")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Recovery", True)
            restrictions(4) = regkey.GetValue("NoReopenLastSession")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
            restrictions(5) = regkey.GetValue("NoChangeDefaultSearchProvider")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            ' Use FormSuggest is kept apart from the Integer array as a String. It matters only
            ' together with restrictions(7) in the r7 test.
            formsuggest = regkey.GetValue("Use FormSuggest")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete", True)
            autosuggest = regkey.GetValue("AutoSuggest")
            ' This key is under LocalMachine and opened read-only, so it can be read without
            ' administrator rights.
            regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing")
            restrictions(10) = regkey.GetValue("Enabled")

            ' Boxes r1 to r6 and r8 are checked only by the value 1; an absent value, read as 0,
            ' leaves them unchecked.
            If restrictions(1) = 1 Then
                r1.CheckState = CheckState.Checked
            Else
                r1.CheckState = CheckState.Unchecked
            End If
            If restrictions(2) = 1 Then
                r2.CheckState = CheckState.Checked
            Else
                r2.CheckState = CheckState.Unchecked
            End If
            If restrictions(3) = 1 Then
                r3.CheckState = CheckState.Checked
            Else
                r3.CheckState = CheckState.Unchecked
            End If
            If restrictions(4) = 1 Then
                r4.CheckState = CheckState.Checked
            Else
                r4.CheckState = CheckState.Unchecked
            End If
            If restrictions(5) = 1 Then
                r5.CheckState = CheckState.Checked
            Else
                r5.CheckState = CheckState.Unchecked
            End If
            If restrictions(6) = 1 Then
                r6.CheckState = CheckState.Checked
            Else
                r6.CheckState = CheckState.Unchecked
            End If
            ' r7 needs both conditions: FormSuggest set to 1 under Control Panel and Use
            ' FormSuggest set to "no" under Main. With FormSuggest at 1 but Use FormSuggest
            ' absent, the string test fails and r7 stays unchecked.
            If (restrictions(7) = 1 And formsuggest = "no") Then
                r7.CheckState = CheckState.Checked
            Else
                r7.CheckState = CheckState.Unchecked
            End If
            If restrictions(8) = 1 Then
                r8.CheckState = CheckState.Checked
            Else
                r8.CheckState = CheckState.Unchecked
            End If
            ' r9 depends only on the AutoSuggest string; "no" checks it, and an absent or other
            ' value unchecks it.
            If autosuggest = "no" Then
                r9.CheckState = CheckState.Checked
            Else
                r9.CheckState = CheckState.Unchecked
            End If
            ' This test is inverted: the LocalMachine TabbedBrowsing Enabled value 0 checks r10. A
            ' key present without Enabled also reads as 0 and checks r10, and any nonzero value
            ' unchecks it.
            If restrictions(10) = 0 Then
                r10.CheckState = CheckState.Checked
            Else
                r10.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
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
        End Try

        'Basic Tweaks Tab
        Try
            ' Ten boxes draw on eleven values from ten keys, nine under CurrentUser and one under
            ' LocalMachine. A gap in any of those keys clears all ten boxes.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            tweaks(1) = regkey.GetValue("AlwaysShowMenus")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\LinksBar", True)
            tweaks(2) = regkey.GetValue("Enabled")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar\WebBrowser", True)
            tweaks(3) = regkey.GetValue("ITBar7Position")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing", True)
            tweaks(4) = regkey.GetValue("Groups")
            'Suggested Sites
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Suggested Sites", True)
            tweaks(5) = regkey.GetValue("Enabled")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
            tweaks(6) = regkey.GetValue("NoNavBar")
            tweaks(7) = regkey.GetValue("NoCommandBar")
            'Zoom
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\ZOOM", True)
            tweaks(8) = regkey.GetValue("ZoomDisabled")
            'Instant Search
            regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions")
            tweaks(9) = regkey.GetValue("NoSearchBox")
            'Caret
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CaretBrowsing", True)
            tweaks(10) = regkey.GetValue("EnableOnStartup")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\BrowserEmulation", True)
            tweaks(11) = regkey.GetValue("DisableSiteListEditing")

            If tweaks(1) = 1 Then
                bt1.CheckState = CheckState.Checked
            Else
                bt1.CheckState = CheckState.Unchecked
            End If
            ' bt2 and bt4 are inverted. LinksBar Enabled at 0 checks bt2, and TabbedBrowsing
            ' Groups at 0 checks bt4. An absent value, read as 0, checks them as well.
            If tweaks(2) = 0 Then
                bt2.CheckState = CheckState.Checked
            Else
                bt2.CheckState = CheckState.Unchecked
            End If
            If tweaks(3) = 1 Then
                bt3.CheckState = CheckState.Checked
            Else
                bt3.CheckState = CheckState.Unchecked
            End If
            If tweaks(4) = 0 Then
                bt4.CheckState = CheckState.Checked
            Else
                bt4.CheckState = CheckState.Unchecked
            End If
            If tweaks(5) = 1 Then
                bt5.CheckState = CheckState.Checked
            Else
                bt5.CheckState = CheckState.Unchecked
            End If
            ' bt6 is checked only when both NoNavBar and NoCommandBar are 1. Either one alone
            ' leaves it unchecked, so two values feed this single box.
            If (tweaks(6) = 1 And tweaks(7) = 1) Then
                bt6.CheckState = CheckState.Checked
            Else
                bt6.CheckState = CheckState.Unchecked
            End If
            If tweaks(8) = 1 Then
                bt7.CheckState = CheckState.Checked
            Else
                bt7.CheckState = CheckState.Unchecked
            End If
            ' tweaks(9) comes from the LocalMachine key while the other values come from
            ' CurrentUser, so bt8 reflects a machine-wide value.
            If tweaks(9) = 1 Then
                bt8.CheckState = CheckState.Checked
            Else
                bt8.CheckState = CheckState.Unchecked
            End If
            If tweaks(10) = 1 Then
                bt9.CheckState = CheckState.Checked
            Else
                bt9.CheckState = CheckState.Unchecked
            End If
            If tweaks(11) = 1 Then
                bt10.CheckState = CheckState.Checked
            Else
                bt10.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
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
        End Try

        'Advanced Tab
        Try
            ' NoNavBar is read again from the same Toolbars\Restrictions key the Basic Tweaks
            ' group used. Here it feeds a2 on its own, without the NoCommandBar pairing.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            advanced(1) = regkey.GetValue("ShowCompatibilityViewButton")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
            advanced(2) = regkey.GetValue("NoNavBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Activities", True)
            advanced(3) = regkey.GetValue("NoActivities")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            advanced(5) = regkey.GetValue("Proxy")

            ' a1 is inverted: ShowCompatibilityViewButton at 0 checks it, so a CommandBar key
            ' without that value also checks a1.
            If advanced(1) = 0 Then
                a1.CheckState = CheckState.Checked
            Else
                a1.CheckState = CheckState.Unchecked
            End If
            If advanced(2) = 1 Then
                a2.CheckState = CheckState.Checked
            Else
                a2.CheckState = CheckState.Unchecked
            End If
            If advanced(3) = 1 Then
                a3.CheckState = CheckState.Checked
            Else
                a3.CheckState = CheckState.Unchecked
            End If
            If advanced(5) = 1 Then
                a5.CheckState = CheckState.Checked
            Else
                a5.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            ' These DownDir and Title defaults are provisional. The Main Tab and Download
            ' Directory groups run later and assign both again, so their results win.
            DownDir.Text = "Default"
            Title.Text = "Windows Internet Explorer"
            a1.CheckState = CheckState.Unchecked
            a2.CheckState = CheckState.Unchecked
            a3.CheckState = CheckState.Unchecked
            a5.CheckState = CheckState.Unchecked
        End Try

        'Control Panel Tabs
        Try
            ' Seven tab values share one key, and each becomes label text rather than a check
            ' state.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            policies(1) = regkey.GetValue("AdvancedTab")
            policies(2) = regkey.GetValue("ConnectionsTab")
            policies(3) = regkey.GetValue("ContentTab")
            policies(4) = regkey.GetValue("GeneralTab")
            policies(5) = regkey.GetValue("PrivacyTab")
            policies(6) = regkey.GetValue("ProgramsTab")
            policies(7) = regkey.GetValue("SecurityTab")

            ' 1 gives "Show", and anything else gives "Hide", including an absent value read as 0.
            ' The Catch also uses "Hide", so a missing key and a missing value look the same.
            If policies(1) = 1 Then
                adv.Text = "Show"
            Else
                adv.Text = "Hide"
            End If
            If policies(2) = 1 Then
                con.Text = "Show"
            Else
                con.Text = "Hide"
            End If
            If policies(3) = 1 Then
                cont.Text = "Show"
            Else
                cont.Text = "Hide"
            End If
            If policies(4) = 1 Then
                gen.Text = "Show"
            Else
                gen.Text = "Hide"
            End If
            If policies(5) = 1 Then
                pri.Text = "Show"
            Else
                pri.Text = "Hide"
            End If
            If policies(6) = 1 Then
                pro.Text = "Show"
            Else
                pro.Text = "Hide"
            End If
            If policies(7) = 1 Then
                sec.Text = "Show"
            Else
                sec.Text = "Hide"
            End If
        Catch ex As Exception
            adv.Text = "Hide"
            con.Text = "Hide"
            cont.Text = "Hide"
            gen.Text = "Hide"
            pri.Text = "Hide"
            pro.Text = "Hide"
            sec.Text = "Hide"
        End Try

        'Toolbars Tab
        Try
            ' Eight values come from five distinct keys. CommandBar is opened three times and the
            ' Explorer policies key twice, and each open replaces whatever regkey held.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\IEDevTools", True)
            toolbars(1) = regkey.GetValue("Disabled")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            toolbars(2) = regkey.GetValue("CommandBarEnabled")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            toolbars(3) = regkey.GetValue("StatusBarWeb")
            'Advanced button
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar", True)
            toolbars(4) = regkey.GetValue("Locked")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            toolbars(5) = regkey.GetValue("NoBandCustomize")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            toolbars(6) = regkey.GetValue("NoToolbarCustomize")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            toolbars(7) = regkey.GetValue("TextOption")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            toolbars(8) = regkey.GetValue("SmallIcons")


            ' t1, t4, t5 and t6 are checked by 1, while t2, t3, t7 and t8 are checked by 0. Absent
            ' values read as 0, so a key with no value checks a box in the second set and unchecks
            ' one in the first.
            If toolbars(1) = 1 Then
                t1.CheckState = CheckState.Checked
            Else
                t1.CheckState = CheckState.Unchecked
            End If
            If toolbars(2) = 0 Then
                t2.CheckState = CheckState.Checked
            Else
                t2.CheckState = CheckState.Unchecked
            End If
            If toolbars(3) = 0 Then
                t3.CheckState = CheckState.Checked
            Else
                t3.CheckState = CheckState.Unchecked
            End If
            If toolbars(4) = 1 Then
                t4.CheckState = CheckState.Checked
            Else
                t4.CheckState = CheckState.Unchecked
            End If
            If toolbars(5) = 1 Then
                t5.CheckState = CheckState.Checked
            Else
                t5.CheckState = CheckState.Unchecked
            End If
            If toolbars(6) = 1 Then
                t6.CheckState = CheckState.Checked
            Else
                t6.CheckState = CheckState.Unchecked
            End If
            If toolbars(7) = 0 Then
                t7.CheckState = CheckState.Checked
            Else
                t7.CheckState = CheckState.Unchecked
            End If
            If toolbars(8) = 0 Then
                t8.CheckState = CheckState.Checked
            Else
                t8.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            t1.CheckState = CheckState.Unchecked
            t2.CheckState = CheckState.Unchecked
            t3.CheckState = CheckState.Unchecked
            t4.CheckState = CheckState.Unchecked
            t5.CheckState = CheckState.Unchecked
            t6.CheckState = CheckState.Unchecked
            t7.CheckState = CheckState.Unchecked
            t8.CheckState = CheckState.Unchecked
        End Try

        'Browser Menus Tab
        Try
            ' All eight menu values come from one key. The group either sets all eight boxes from
            ' those values or, on any exception, clears them all; each box is checked only by 1.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            menus(1) = regkey.GetValue("NoBrowserOptions")
            menus(2) = regkey.GetValue("NoBrowserSaveAs")
            menus(3) = regkey.GetValue("NoBrowserContextMenu")
            menus(4) = regkey.GetValue("NoOpeninNewWnd")
            menus(5) = regkey.GetValue("NoViewSource")
            menus(6) = regkey.GetValue("NoPrinting")
            menus(7) = regkey.GetValue("NoTheaterMode")
            menus(8) = regkey.GetValue("NoFavorites")
            If menus(1) = 1 Then
                bm1.CheckState = CheckState.Checked
            Else
                bm1.CheckState = CheckState.Unchecked
            End If
            If menus(2) = 1 Then
                bm2.CheckState = CheckState.Checked
            Else
                bm2.CheckState = CheckState.Unchecked
            End If
            If menus(3) = 1 Then
                bm3.CheckState = CheckState.Checked
            Else
                bm3.CheckState = CheckState.Unchecked
            End If
            If menus(4) = 1 Then
                bm4.CheckState = CheckState.Checked
            Else
                bm4.CheckState = CheckState.Unchecked
            End If
            If menus(5) = 1 Then
                bm5.CheckState = CheckState.Checked
            Else
                bm5.CheckState = CheckState.Unchecked
            End If
            If menus(6) = 1 Then
                bm6.CheckState = CheckState.Checked
            Else
                bm6.CheckState = CheckState.Unchecked
            End If
            If menus(7) = 1 Then
                bm7.CheckState = CheckState.Checked
            Else
                bm7.CheckState = CheckState.Unchecked
            End If
            If menus(8) = 1 Then
                bm8.CheckState = CheckState.Checked
            Else
                bm8.CheckState = CheckState.Unchecked
            End If
        Catch ex As Exception
            bm1.CheckState = CheckState.Unchecked
            bm2.CheckState = CheckState.Unchecked
            bm3.CheckState = CheckState.Unchecked
            bm4.CheckState = CheckState.Unchecked
            bm5.CheckState = CheckState.Unchecked
            bm6.CheckState = CheckState.Unchecked
            bm7.CheckState = CheckState.Unchecked
            bm8.CheckState = CheckState.Unchecked
        End Try

        'Main Tab
        Try
            ' Unlike the groups above, this reads the user's own Internet Explorer Main key rather
            ' than a Policies key.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True)
            Dim brotitle As String
            brotitle = regkey.GetValue("Window Title")
            ' An absent Window Title leaves brotitle as Nothing, which equals "" in this
            ' comparison. Both an absent and an empty value therefore fall back to the default
            ' title.
            If brotitle = "" Then
                Title.Text = "Windows Internet Explorer"
            Else
                Title.Text = brotitle
            End If
        Catch ex As Exception
            Title.Text = "Windows Internet Explorer"
        End Try

        'Download Directory
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True)
            ' An absent Download Directory value does not throw: DownDir.Text is assigned Nothing.
            ' "Default" appears only when the key is missing or another exception occurs.
            DownDir.Text = regkey.GetValue("Download Directory")
            regkey.Close()
        Catch ex As Exception
            DownDir.Text = "Default"
        End Try

        ' Once all values are loaded, the welcome panel is brought in front of its sibling
        ' controls, so it is the first view shown.
        WelcomePanel.BringToFront()
        ' New Font(prototype, style) copies the family and size of the given font and changes only
        ' the style. Welcome becomes bold and the other entries regular, so only Welcome stands
        ' out.
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Bold)
        CleanFiles.Font = New System.Drawing.Font(CleanFiles.Font, FontStyle.Regular)
        TweakIE.Font = New System.Drawing.Font(TweakIE.Font, FontStyle.Regular)
        ' VB names are case-insensitive, so a bare Restrictions would resolve to the local
        ' restrictions array. Me. selects the form's member instead.
        Me.Restrictions.Font = New System.Drawing.Font(Me.Restrictions.Font, FontStyle.Regular)
        Security.Font = New System.Drawing.Font(Security.Font, FontStyle.Regular)
        Repair.Font = New System.Drawing.Font(Repair.Font, FontStyle.Regular)
        About.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
        ' BrowsingOptions is built from About's font, so it takes About's family and size.
        BrowsingOptions.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
    End Sub
End Class
