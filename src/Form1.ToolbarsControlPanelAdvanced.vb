' Turns the form's checkboxes, text boxes and toggle buttons into DWORD and string values under
' HKEY_CURRENT_USER, mostly in Internet Explorer and Explorer policy keys. Each value is written
' in the same steps: open Software writable, create the target subkey so it exists, reopen that
' subkey writable, set the value, then close it. The Apply handlers read the controls and write
' one value per option. The matching Reset handlers write what Apply would write with every box
' unchecked, then clear the boxes so the form and the registry agree. The Control Panel buttons
' keep their state only in their own Text, and every handler reuses the regkey field.
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Toolbars
#Region "Toolbars"
    ''' <summary>
    ''' Writes all eight options on every click, changed or not, so the registry ends up matching
    ''' the current boxes. The meaning of a checked box differs by value: checked writes 1 to
    ''' Disabled, Locked, NoBandCustomize and NoToolbarCustomize, but 0 to CommandBarEnabled,
    ''' StatusBarWeb, TextOption and SmallIcons. A new option must pick the number that fits its
    ''' value name. Each option opens and closes its key separately, even where several options
    ''' share the CommandBar key.
    ''' </summary>
    Private Sub tApply_Click(sender As System.Object, e As System.EventArgs) Handles tApply.Click
        'Developer Menu
        If t1.Checked Then
            ' CreateSubKey runs before the full-path open because OpenSubKey returns Nothing for a
            ' key that does not exist yet, so SetValue on the reopened key would fail.
            ' CreateSubKey simply opens a key that already exists, so later clicks reach the same
            ' key.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\IEDevTools")
            ' The True argument opens the key writable; OpenSubKey otherwise opens read-only and
            ' SetValue would throw.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\IEDevTools", True)
            ' DWord stores a 32-bit integer. The Else branch writes the opposite number to the
            ' same name, so unchecking a box overwrites the value rather than deleting it.
            regkey.SetValue("Disabled", 1, RegistryValueKind.DWord)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\IEDevTools")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\IEDevTools", True)
            regkey.SetValue("Disabled", 0, RegistryValueKind.DWord)
            regkey.Close()
        End If
        'Hide Commandbar
        If t2.Checked Then
            ' Checked writes 0 here, the reverse of the block above; the t3, t7 and t8 blocks
            ' follow this same inverted mapping.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("CommandBarEnabled", 0, RegistryValueKind.DWord)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("CommandBarEnabled", 1, RegistryValueKind.DWord)
            regkey.Close()
        End If
        'Hide status bar
        If t3.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' This Main key sits under Software\Policies, a different key from the
            ' Software\Microsoft\Internet Explorer\Main that advApply_Click uses for the window
            ' title.
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("StatusBarWeb", 0, RegistryValueKind.DWord)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("StatusBarWeb", 1, RegistryValueKind.DWord)
            regkey.Close()
        End If
        'Lock Toolbar
        If t4.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' Checked writes 1 to Locked, so this block follows the same direction as the first
            ' one, not the inverted one just above.
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar", True)
            regkey.SetValue("Locked", 1, RegistryValueKind.DWord)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar", True)
            regkey.SetValue("Locked", 0, RegistryValueKind.DWord)
            regkey.Close()
        End If
        'Disable Band Customization
        If t5.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' This key lies in the Windows Explorer policy tree, not the Internet Explorer one;
            ' the next option writes to this same key.
            regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            regkey.SetValue("NoBandCustomize", 1, RegistryValueKind.DWord)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            regkey.SetValue("NoBandCustomize", 0, RegistryValueKind.DWord)
            regkey.Close()
        End If
        'Disable toolbar customization
        If t6.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            regkey.SetValue("NoToolbarCustomize", 1, RegistryValueKind.DWord)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
            regkey.SetValue("NoToolbarCustomize", 0, RegistryValueKind.DWord)
            regkey.Close()
        End If
        'Disable Banner Text
        If t7.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' Same CommandBar key as the t2 block; creating it again only reopens it, and
            ' TextOption sits beside CommandBarEnabled without affecting it.
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("TextOption", 0, RegistryValueKind.DWord)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("TextOption", 1, RegistryValueKind.DWord)
            regkey.Close()
        End If
        'Disable Browser Icons
        If t8.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' Checked writes 0 to SmallIcons, in the same inverted direction as TextOption above.
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("SmallIcons", 0, RegistryValueKind.DWord)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("SmallIcons", 1, RegistryValueKind.DWord)
            regkey.Close()
        End If
        ' The message appears only after all eight writes succeed. An exception from any registry
        ' call leaves the handler early, with earlier values already written and later ones
        ' unchanged.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub
    ''' <summary>
    ''' Writes the numbers tApply_Click writes when every box is unchecked, for example
    ''' CommandBarEnabled 1 and Locked 0, then unchecks all eight boxes so a later Apply repeats
    ''' those numbers. Values are overwritten, not deleted, so the policy keys keep their entries.
    ''' </summary>
    Private Sub tReset_Click(sender As System.Object, e As System.EventArgs) Handles tReset.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\IEDevTools")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\IEDevTools", True)
        regkey.SetValue("Disabled", 0, RegistryValueKind.DWord)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
        ' The three CommandBar values share one open key here, whereas tApply_Click opens that key
        ' once per value.
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
        regkey.SetValue("CommandBarEnabled", 1, RegistryValueKind.DWord)
        regkey.SetValue("SmallIcons", 1, RegistryValueKind.DWord)
        regkey.SetValue("TextOption", 1, RegistryValueKind.DWord)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
        regkey.SetValue("StatusBarWeb", 1, RegistryValueKind.DWord)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbar")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar", True)
        regkey.SetValue("Locked", 0, RegistryValueKind.DWord)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
        regkey.SetValue("NoBandCustomize", 0, RegistryValueKind.DWord)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\Policies\Explorer")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True)
        regkey.SetValue("NoToolbarCustomize", 0, RegistryValueKind.DWord)
        regkey.Close()

        ' Setting CheckState does not touch the registry; the boxes take effect only on the next
        ' Apply.
        t1.CheckState = System.Windows.Forms.CheckState.Unchecked
        t2.CheckState = System.Windows.Forms.CheckState.Unchecked
        t3.CheckState = System.Windows.Forms.CheckState.Unchecked
        t4.CheckState = System.Windows.Forms.CheckState.Unchecked
        t5.CheckState = System.Windows.Forms.CheckState.Unchecked
        t6.CheckState = System.Windows.Forms.CheckState.Unchecked
        t7.CheckState = System.Windows.Forms.CheckState.Unchecked
        t8.CheckState = System.Windows.Forms.CheckState.Unchecked
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub
#End Region
    'Control Panel
#Region "Control Panel"
    ''' <summary>
    ''' The button's Text is the only record of state in these handlers. "Hide" writes AdvancedTab 1
    ''' and relabels the button "Show"; any other text writes 0 and relabels it "Hide". So two
    ''' clicks starting from "Hide" write 1 and then 0. The six handlers below repeat this pattern,
    ''' each with its own value in the shared Control Panel key.
    ''' </summary>
    Private Sub adv_Click(sender As System.Object, e As System.EventArgs) Handles adv.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        ' The key is created and opened before the Text test, so both branches write through the
        ' same handle and both close it.
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        ' Only an exact "Hide" takes this branch; any other label, including a blank one, falls to
        ' the Else branch and writes 0.
        If adv.Text = "Hide" Then
            regkey.SetValue("AdvancedTab", 1, RegistryValueKind.DWord)
            adv.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("AdvancedTab", 0, RegistryValueKind.DWord)
            adv.Text = "Hide"
            regkey.Close()
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as adv_Click, applied to ConnectionsTab.
    ''' </summary>
    Private Sub con_Click(sender As System.Object, e As System.EventArgs) Handles con.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        If con.Text = "Hide" Then
            regkey.SetValue("ConnectionsTab", 1, RegistryValueKind.DWord)
            con.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("ConnectionsTab", 0, RegistryValueKind.DWord)
            con.Text = "Hide"
            regkey.Close()
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as adv_Click, applied to ContentTab.
    ''' </summary>
    Private Sub cont_Click(sender As System.Object, e As System.EventArgs) Handles cont.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        If cont.Text = "Hide" Then
            regkey.SetValue("ContentTab", 1, RegistryValueKind.DWord)
            cont.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("ContentTab", 0, RegistryValueKind.DWord)
            cont.Text = "Hide"
            regkey.Close()
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as adv_Click, applied to GeneralTab.
    ''' </summary>
    Private Sub gen_Click(sender As System.Object, e As System.EventArgs) Handles gen.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        If gen.Text = "Hide" Then
            regkey.SetValue("GeneralTab", 1, RegistryValueKind.DWord)
            gen.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("GeneralTab", 0, RegistryValueKind.DWord)
            gen.Text = "Hide"
            regkey.Close()
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as adv_Click, applied to PrivacyTab.
    ''' </summary>
    Private Sub pri_Click(sender As System.Object, e As System.EventArgs) Handles pri.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        If pri.Text = "Hide" Then
            regkey.SetValue("PrivacyTab", 1, RegistryValueKind.DWord)
            pri.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("PrivacyTab", 0, RegistryValueKind.DWord)
            pri.Text = "Hide"
            regkey.Close()
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as adv_Click, applied to ProgramsTab.
    ''' </summary>
    Private Sub pro_Click(sender As System.Object, e As System.EventArgs) Handles pro.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        If pro.Text = "Hide" Then
            regkey.SetValue("ProgramsTab", 1, RegistryValueKind.DWord)
            pro.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("ProgramsTab", 0, RegistryValueKind.DWord)
            pro.Text = "Hide"
            regkey.Close()
        End If
    End Sub
    ''' <summary>
    ''' Same toggle as adv_Click, applied to SecurityTab.
    ''' </summary>
    Private Sub sec_Click(sender As System.Object, e As System.EventArgs) Handles sec.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        If sec.Text = "Hide" Then
            regkey.SetValue("SecurityTab", 1, RegistryValueKind.DWord)
            sec.Text = "Show"
            regkey.Close()
        Else
            regkey.SetValue("SecurityTab", 0, RegistryValueKind.DWord)
            sec.Text = "Hide"
            regkey.Close()
        End If
    End Sub
    ''' <summary>
    ''' Sets all seven tab values to 0 through one open of the Control Panel key and labels every
    ''' button "Hide", which is the state each toggle reaches after its Else branch, so the next
    ''' click on any button writes 1. Proxy, also stored in this key, is left as it is. Unlike the
    ''' other reset handlers, this one shows no restart message.
    ''' </summary>
    Private Sub InternetOptionsReset_Click(sender As System.Object, e As System.EventArgs) Handles InternetOptionsReset.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("AdvancedTab", 0, RegistryValueKind.DWord)
        regkey.SetValue("ConnectionsTab", 0, RegistryValueKind.DWord)
        regkey.SetValue("ContentTab", 0, RegistryValueKind.DWord)
        regkey.SetValue("GeneralTab", 0, RegistryValueKind.DWord)
        regkey.SetValue("PrivacyTab", 0, RegistryValueKind.DWord)
        regkey.SetValue("ProgramsTab", 0, RegistryValueKind.DWord)
        regkey.SetValue("SecurityTab", 0, RegistryValueKind.DWord)
        adv.Text = "Hide"
        con.Text = "Hide"
        cont.Text = "Hide"
        gen.Text = "Hide"
        pri.Text = "Hide"
        pro.Text = "Hide"
        sec.Text = "Hide"
        regkey.Close()
    End Sub
#End Region
    'Advanced
#Region "Advanced"
    ''' <summary>
    ''' Writes the four checkbox options and, when Title has text, the window title. Checked a1
    ''' writes ShowCompatibilityViewButton 0, while checked a2, a3 and a5 each write 1 to their
    ''' values. Each value is written on every click, so unchecked boxes overwrite earlier settings.
    ''' </summary>
    Private Sub advApply_Click(sender As System.Object, e As System.EventArgs) Handles advApply.Click
        If a1.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("ShowCompatibilityViewButton", 0, RegistryValueKind.DWord)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
            regkey.SetValue("ShowCompatibilityViewButton", 1, RegistryValueKind.DWord)
            regkey.Close()
        End If
        If a2.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' Toolbars\Restrictions is created in one step; CreateSubKey builds any missing
            ' intermediate keys along the path.
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbars\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
            regkey.SetValue("NoNavBar", 1, RegistryValueKind.DWord)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbars\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
            regkey.SetValue("NoNavBar", 0, RegistryValueKind.DWord)
            regkey.Close()
        End If
        If a3.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Activities")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Activities", True)
            regkey.SetValue("NoActivities", 1, RegistryValueKind.DWord)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Activities")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Activities", True)
            regkey.SetValue("NoActivities", 0, RegistryValueKind.DWord)
            regkey.Close()
        End If
        If a5.Checked Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            ' Proxy is written into the same Control Panel key the tab toggles use, beside their
            ' values.
            regkey.SetValue("Proxy", 1, RegistryValueKind.DWord)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Proxy", 0, RegistryValueKind.DWord)
            regkey.Close()
        End If
        ' An empty Title box leaves any stored Window Title unchanged instead of writing an empty
        ' string. TextLength counts characters, so a title of only spaces is still written.
        If Title.TextLength > 0 Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' This key is under Software\Microsoft, not Software\Policies, unlike the other values
            ' in this handler.
            regkey.CreateSubKey("Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True)
            ' With no RegistryValueKind given, a String argument is stored as a string value
            ' (REG_SZ), not a DWORD.
            regkey.SetValue("Window Title", Title.Text)
            regkey.Close()
        End If
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub
    ''' <summary>
    ''' Writes the numbers advApply_Click writes with every box unchecked
    ''' (ShowCompatibilityViewButton 1, NoNavBar 0, NoActivities 0, Proxy 0). It also writes
    ''' NoSelectDownloadDir 0 in the Restrictions key, a value advApply_Click does not write. It
    ''' then restores the title, removes the download directory and clears the boxes.
    ''' </summary>
    Private Sub advReset_Click(sender As System.Object, e As System.EventArgs) Handles advReset.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CommandBar")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CommandBar", True)
        regkey.SetValue("ShowCompatibilityViewButton", 1, RegistryValueKind.DWord)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbars\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
        regkey.SetValue("NoNavBar", 0, RegistryValueKind.DWord)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Activities")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Activities", True)
        regkey.SetValue("NoActivities", 0, RegistryValueKind.DWord)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        ' This Restrictions key is a different key from Toolbars\Restrictions above, though both
        ' sit under the Internet Explorer policy key.
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
        regkey.SetValue("NoSelectDownloadDir", 0, RegistryValueKind.DWord)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("Proxy", 0, RegistryValueKind.DWord)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Microsoft\Internet Explorer\Main")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True)
        ' The Title box is set to this same string below, so an Apply right after Reset rewrites
        ' the same title.
        regkey.SetValue("Window Title", "Windows Internet Explorer")
        regkey.Close()

        ' Only the download-directory removal is wrapped; a failure in any write above stops the
        ' handler before it reaches this block.
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Microsoft\Internet Explorer")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True)
            ' With False, an absent "Download Directory" (Browse never used) is not an error, so
            ' the Close still runs. The empty Catch hides any other failure in this block.
            regkey.DeleteValue("Download Directory", False)
            regkey.Close()
        Catch ex As Exception

        End Try

        ' DownDir only displays a path; Download Directory is written by Browse_Click from the
        ' dialog, never from this text.
        DownDir.Text = "Default"
        Title.Text = "Windows Internet Explorer"
        ' The cleared boxes match the values just written, so the next Apply writes the same
        ' numbers.
        a1.CheckState = System.Windows.Forms.CheckState.Unchecked
        a2.CheckState = System.Windows.Forms.CheckState.Unchecked
        a3.CheckState = System.Windows.Forms.CheckState.Unchecked
        a5.CheckState = System.Windows.Forms.CheckState.Unchecked
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub
    ''' <summary>
    ''' Stores the chosen folder at once as the Download Directory string, without waiting for
    ''' advApply_Click. Cancelling returns before anything changes, so DownDir and the registry keep
    ''' their earlier values. This is the value advReset_Click deletes.
    ''' </summary>
    Private Sub Browse_Click(sender As System.Object, e As System.EventArgs) Handles Browse.Click
        If FolderBrowserDialog1.ShowDialog() <> DialogResult.OK Then Return
        ' path is not local to this handler, so the chosen folder stays stored after the handler
        ' returns.
        path = FolderBrowserDialog1.SelectedPath
        DownDir.Text = path
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        ' Only the parent Internet Explorer key is created here; the folder string goes in as a
        ' value on it, not as a subkey.
        regkey.CreateSubKey("Microsoft\Internet Explorer")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer", True)
        regkey.SetValue("Download Directory", path)
        regkey.Close()
    End Sub
#End Region
End Class
