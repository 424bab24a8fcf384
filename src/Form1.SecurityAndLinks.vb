' Writes per-user browser policy values, switches which panel of the form is in front, and opens
' web pages. An apply button reads three check boxes and five combo boxes and writes a matching
' integer under the current user's Software\Policies branch for each, while a reset button writes
' fixed values and then sets the same controls to the choices those values stand for, keeping the
' screen and the registry in step. Every registry write goes through the form's regkey member in
' the same order: open Software writable, create the policy subkey path, reopen that path
' writable, set one value, close. Each navigation link brings its own panel forward and bolds
' itself while setting the other links to regular. The remaining link and picture handlers each
' try Shell first and fall back to Process.Start with the same address.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clause on welvero_LinkClicked can bind to it; if
    ''' another LinkLabel is later assigned to this field, the handler follows the new control and
    ''' is detached from the old one.
    ''' </summary>
    Friend WithEvents welvero As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' Turns the current control states into registry values, one block per setting, top to bottom.
    ''' The blocks run in sequence with no error handling, so if a registry call throws (for
    ''' example, access denied), every later block and the closing message are skipped, and the
    ''' values already written stay written.
    ''' </summary>
    Private Sub secApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles secApply.Click
        ' Each check box has writes in both branches, so its value is always written, 1 when
        ' checked and 0 when not, and never left as it was.
        If sec1.Checked Then
            ' Software is opened writable only so CreateSubKey can be called on it with a relative
            ' path; the returned key is then replaced in regkey by the reopened target key.
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            ' CreateSubKey builds any missing keys along the path and simply opens the path if it
            ' already exists. The reopen on the next line depends on this, because OpenSubKey
            ' returns Nothing for a missing key and SetValue would then fail with a null
            ' reference.
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\PhishingFilter")
            ' The second argument True asks for write access; without it SetValue on the returned
            ' key would throw.
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
            ' An Integer passed to SetValue without a kind is stored as a DWORD, so 1 here becomes
            ' a DWORD value of 1.
            regkey.SetValue("PreventOverride", 1)
            regkey.Close()
        Else
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\PhishingFilter")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
            regkey.SetValue("PreventOverride", 0)
            regkey.Close()
        End If
        ' Shares the PrivacIE key with the ComboBox4 blocks further down, which write a different
        ' value name there, so the two settings do not overwrite each other.
        If sec2.Checked Then
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
            regkey.SetValue("DisableToolbars", 1)
            regkey.Close()
        Else
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
            regkey.SetValue("DisableToolbars", 0)
            regkey.Close()
        End If
        ' Same pattern under the Control Panel policy key: checked writes 1, unchecked writes 0.
        If sec3.Checked Then
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("DisableDeleteBrowsingHistory", 1)
            regkey.Close()
        Else
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("DisableDeleteBrowsingHistory", 0)
            regkey.Close()
        End If
        ' Combo boxes are matched on their exact Text, case included. Text that is neither "Turn
        ' On" nor "Turn Off", such as an empty box, writes nothing, and the earlier value in the
        ' registry stays as it was.
        If ComboBox5.Text = "Turn On" Then
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Privacy")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Privacy", True)
            regkey.SetValue("EnableInPrivateBrowsing", 1)
            regkey.Close()
        End If
        If ComboBox5.Text = "Turn Off" Then
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Privacy")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Privacy", True)
            regkey.SetValue("EnableInPrivateBrowsing", 0)
            regkey.Close()
        End If
        ' This setting is stored inverted: "Turn On" writes DisableInPrivateBlocking = 0 and "Turn
        ' Off" writes 1, so the number is the opposite of what the choice reads.
        If ComboBox4.Text = "Turn On" Then
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
            regkey.SetValue("DisableInPrivateBlocking", 0)
            regkey.Close()
        End If
        If ComboBox4.Text = "Turn Off" Then
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
            regkey.SetValue("DisableInPrivateBlocking", 1)
            regkey.Close()
        End If
        ' Three-way mapping onto one value: "Automatic" writes Enabled = 2, "Manual" writes 1,
        ' "Turn Off" writes 0. Only one of the three tests can match a given Text, so at most one
        ' write happens; any other text writes none.
        If ComboBox1.Text = "Automatic" Then
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\PhishingFilter")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
            regkey.SetValue("Enabled", 2)
            regkey.Close()
        End If
        If ComboBox1.Text = "Manual" Then
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\PhishingFilter")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
            regkey.SetValue("Enabled", 1)
            regkey.Close()
        End If
        ' Writes into the same PhishingFilter key that already holds PreventOverride from sec1
        ' and, below, EnabledV8 from ComboBox2; each uses its own value name.
        If ComboBox1.Text = "Turn Off" Then
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\PhishingFilter")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
            regkey.SetValue("Enabled", 0)
            regkey.Close()
        End If
        ' Direct mapping, unlike ComboBox3 and ComboBox4: "Turn On" writes EnabledV8 = 1 and "Turn
        ' Off" writes 0.
        If ComboBox2.Text = "Turn On" Then
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\PhishingFilter")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
            regkey.SetValue("EnabledV8", 1)
            regkey.Close()
        End If
        If ComboBox2.Text = "Turn Off" Then
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\PhishingFilter")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
            regkey.SetValue("EnabledV8", 0)
            regkey.Close()
        End If
        ' Inverted like ComboBox4: "Turn On" writes DisableSecuritySettingsCheck = 0 and "Turn
        ' Off" writes 1.
        If ComboBox3.Text = "Turn On" Then
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Security")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Security", True)
            regkey.SetValue("DisableSecuritySettingsCheck", 0)
            regkey.Close()
        End If
        If ComboBox3.Text = "Turn Off" Then
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Security")
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Security", True)
            regkey.SetValue("DisableSecuritySettingsCheck", 1)
            regkey.Close()
        End If
        ' Shown after every run that gets this far, even if no combo box text matched and only the
        ' three check box values were written.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Writes a fixed value for every setting the apply handler handles, then sets the controls to
    ''' the choices that apply would turn into those same numbers. Pressing apply right after reset
    ''' therefore writes the same values again.
    ''' </summary>
    Private Sub secReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles secReset.Click
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\PhishingFilter")
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
        ' 0 is what apply writes for an unchecked sec1, matching the Unchecked state set on sec1
        ' below; the same holds for the sec2 and sec3 values that follow.
        regkey.SetValue("PreventOverride", 0)
        regkey.Close()

        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
        regkey.SetValue("DisableToolbars", 0)
        regkey.Close()

        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("DisableDeleteBrowsingHistory", 0)
        regkey.Close()

        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Privacy")
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Privacy", True)
        ' EnableInPrivateBrowsing = 1 is what apply writes for "Turn On", which ComboBox5 is set
        ' to at the end of this handler.
        regkey.SetValue("EnableInPrivateBrowsing", 1)
        regkey.Close()

        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Safety\PrivacIE")
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Safety\PrivacIE", True)
        ' 0 here matches "Turn On" for ComboBox4, because that setting is stored inverted.
        regkey.SetValue("DisableInPrivateBlocking", 0)
        regkey.Close()

        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\PhishingFilter")
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
        ' 2 is the value apply writes for "Automatic", the text ComboBox1 is given below.
        regkey.SetValue("Enabled", 2)
        regkey.Close()

        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\PhishingFilter")
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\PhishingFilter", True)
        regkey.SetValue("EnabledV8", 1)
        regkey.Close()

        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Security")
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Security", True)
        ' 0 matches "Turn On" for ComboBox3 under its inverted mapping.
        regkey.SetValue("DisableSecuritySettingsCheck", 0)
        regkey.Close()

        ' Control states are changed only after all registry writes have succeeded; if a write
        ' throws, the controls keep their old states and no longer match what was partly written.
        sec1.CheckState = CheckState.Unchecked
        sec2.CheckState = CheckState.Unchecked
        sec3.CheckState = CheckState.Unchecked
        ' Sets Text directly instead of choosing a list item, so the apply handler's exact string
        ' tests will match these strings even if the list's own entries are spelled differently.
        ComboBox1.Text = "Automatic"
        ComboBox2.Text = "Turn On"
        ComboBox3.Text = "Turn On"
        ComboBox4.Text = "Turn On"
        ComboBox5.Text = "Turn On"
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Brings WelcomePanel to the top of the z-order among its siblings, so it draws over any
    ''' panels it overlaps. It then bolds this link and sets every other navigation link to regular.
    ''' The seven sibling handlers below follow the same pattern, each with its own panel and link.
    ''' </summary>
    Private Sub Welcome_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Welcome.LinkClicked
        WelcomePanel.BringToFront()
        ' Font objects cannot be changed, so a new Font is built from the current one with only
        ' the style replaced, keeping family and size.
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Bold)
        CleanFiles.Font = New System.Drawing.Font(CleanFiles.Font, FontStyle.Regular)
        TweakIE.Font = New System.Drawing.Font(TweakIE.Font, FontStyle.Regular)
        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Regular)
        Security.Font = New System.Drawing.Font(Security.Font, FontStyle.Regular)
        Repair.Font = New System.Drawing.Font(Repair.Font, FontStyle.Regular)
        About.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
        ' BrowsingOptions takes its family and size from About's font, not its own. The style
        ' argument replaces whatever style About's font has, so only family and size carry over.
        BrowsingOptions.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
    End Sub

    Private Sub CleanFiles_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles CleanFiles.LinkClicked
        CleanPanel.BringToFront()
        CleanFiles.Font = New System.Drawing.Font(CleanFiles.Font, FontStyle.Bold)
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Regular)
        TweakIE.Font = New System.Drawing.Font(TweakIE.Font, FontStyle.Regular)
        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Regular)
        Security.Font = New System.Drawing.Font(Security.Font, FontStyle.Regular)
        Repair.Font = New System.Drawing.Font(Repair.Font, FontStyle.Regular)
        About.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
        BrowsingOptions.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
    End Sub

    Private Sub TweakIE_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles TweakIE.LinkClicked
        TweakPanel.BringToFront()
        TweakIE.Font = New System.Drawing.Font(TweakIE.Font, FontStyle.Bold)
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Regular)
        CleanFiles.Font = New System.Drawing.Font(CleanFiles.Font, FontStyle.Regular)
        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Regular)
        Security.Font = New System.Drawing.Font(Security.Font, FontStyle.Regular)
        Repair.Font = New System.Drawing.Font(Repair.Font, FontStyle.Regular)
        About.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
        BrowsingOptions.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
    End Sub

    Private Sub Restrictions_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Restrictions.LinkClicked
        resPanel.BringToFront()
        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Bold)
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Regular)
        CleanFiles.Font = New System.Drawing.Font(CleanFiles.Font, FontStyle.Regular)
        TweakIE.Font = New System.Drawing.Font(TweakIE.Font, FontStyle.Regular)
        Security.Font = New System.Drawing.Font(Security.Font, FontStyle.Regular)
        Repair.Font = New System.Drawing.Font(Repair.Font, FontStyle.Regular)
        About.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
        BrowsingOptions.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
    End Sub

    Private Sub Security_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Security.LinkClicked
        SecurityPanel.BringToFront()
        Security.Font = New System.Drawing.Font(Security.Font, FontStyle.Bold)
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Regular)
        CleanFiles.Font = New System.Drawing.Font(CleanFiles.Font, FontStyle.Regular)
        TweakIE.Font = New System.Drawing.Font(TweakIE.Font, FontStyle.Regular)
        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Regular)
        Repair.Font = New System.Drawing.Font(Repair.Font, FontStyle.Regular)
        About.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
        BrowsingOptions.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
    End Sub

    Private Sub Repair_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Repair.LinkClicked
        RepairPanel.BringToFront()
        Repair.Font = New System.Drawing.Font(Repair.Font, FontStyle.Bold)
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Regular)
        CleanFiles.Font = New System.Drawing.Font(CleanFiles.Font, FontStyle.Regular)
        TweakIE.Font = New System.Drawing.Font(TweakIE.Font, FontStyle.Regular)
        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Regular)
        Security.Font = New System.Drawing.Font(Security.Font, FontStyle.Regular)
        About.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
        BrowsingOptions.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
    End Sub

    Private Sub About_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles About.LinkClicked
        AboutPanel.BringToFront()
        About.Font = New System.Drawing.Font(About.Font, FontStyle.Bold)
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Regular)
        CleanFiles.Font = New System.Drawing.Font(CleanFiles.Font, FontStyle.Regular)
        TweakIE.Font = New System.Drawing.Font(TweakIE.Font, FontStyle.Regular)
        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Regular)
        Security.Font = New System.Drawing.Font(Security.Font, FontStyle.Regular)
        Repair.Font = New System.Drawing.Font(Repair.Font, FontStyle.Regular)
        ' About was just made bold on the line above; the Regular argument still leaves
        ' BrowsingOptions regular, because the new style replaces the one taken from About's font.
        BrowsingOptions.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
    End Sub

    Private Sub BrowsingOptions_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BrowsingOptions.LinkClicked
        BrowsingPanel.BringToFront()
        ' Bold is built from About's font, which is still bold or regular from earlier clicks;
        ' only its family and size matter here. About is set to regular afterwards on the last
        ' line.
        BrowsingOptions.Font = New System.Drawing.Font(About.Font, FontStyle.Bold)
        Welcome.Font = New System.Drawing.Font(Welcome.Font, FontStyle.Regular)
        CleanFiles.Font = New System.Drawing.Font(CleanFiles.Font, FontStyle.Regular)
        TweakIE.Font = New System.Drawing.Font(TweakIE.Font, FontStyle.Regular)
        Restrictions.Font = New System.Drawing.Font(Restrictions.Font, FontStyle.Regular)
        Security.Font = New System.Drawing.Font(Security.Font, FontStyle.Regular)
        Repair.Font = New System.Drawing.Font(Repair.Font, FontStyle.Regular)
        About.Font = New System.Drawing.Font(About.Font, FontStyle.Regular)
    End Sub

    ''' <summary>
    ''' Shell starts its string as a program; if that throws, the Catch passes the same address to
    ''' Process.Start, which lets the system open it with its registered handler. The exception
    ''' itself is dropped, and if Process.Start also throws, that exception leaves the handler. The
    ''' next three link handlers and the picture handler below follow the same pattern.
    ''' </summary>
    Private Sub bratatix_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles bratatix.LinkClicked
        Try
            Shell("http://www.partner.example/")
        Catch ex As Exception
            System.Diagnostics.Process.Start("http://www.partner.example/")
        End Try
    End Sub

    Private Sub welvero_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles welvero.LinkClicked
        Try
            Shell("http://www.vendor.example/")
        Catch ex As Exception
            System.Diagnostics.Process.Start("http://www.vendor.example/")
        End Try
    End Sub

    Private Sub updates_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles updates.LinkClicked
        Try
            Shell("http://www.vendor.example/contact-us/")
        Catch ex As Exception
            System.Diagnostics.Process.Start("http://www.vendor.example/contact-us/")
        End Try
    End Sub

    Private Sub Syvirio_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Syvirio.LinkClicked
        Try
            Shell("http://www.community.example/")
        Catch ex As Exception
            System.Diagnostics.Process.Start("http://www.community.example/")
        End Try
    End Sub

    ''' <summary>
    ''' Same fallback as the other link handlers; opens the browser tips page.
    ''' </summary>
    Private Sub ietips_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ietips.LinkClicked
        ' The address in the Try and in the Catch must stay identical, or the fallback opens a
        ' different page from the one Shell was asked for.
        Try
            Shell("http://www.helpsite.example/ietips/")
        Catch ex As Exception
            System.Diagnostics.Process.Start("http://www.helpsite.example/ietips/")
        End Try
    End Sub

    ''' <summary>
    ''' Same fallback as the other link handlers; opens the beinpc site.
    ''' </summary>
    Private Sub beinpc_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles beinpc.LinkClicked
        ' As above, both calls carry the same address, so whichever call succeeds opens the same
        ' page.
        Try
            Shell("http://www.beinpc.example/")
        Catch ex As Exception
            System.Diagnostics.Process.Start("http://www.beinpc.example/")
        End Try
    End Sub

    ''' <summary>
    ''' The same Shell-then-Process.Start fallback as the link handlers, hooked to a picture's Click
    ''' event.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Try
            Shell("http://www.vendor.example/tweaker")
        Catch ex As Exception
            System.Diagnostics.Process.Start("http://www.vendor.example/tweaker")
        End Try
    End Sub
End Class
