' Writes Internet Explorer policy values to the registry from two groups of checkboxes on Form1.
' Each group has an Apply handler and a Reset handler. Apply reads each box's Checked state and
' writes a fixed value name for it. Reset writes the values an all-unchecked Apply would produce
' and then clears the boxes. Every write uses the shared regkey field in the same order: open
' Software writable, call CreateSubKey to ensure the relative path exists, reopen the full path
' writable, set or delete the value, then close. All paths sit under Software\Policies in the
' current user hive, except the tabbed browsing value, which goes under LocalMachine.
Imports microsoft.win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes all ten policy values on every click, not only those whose box changed, so the
    ''' registry ends up matching the boxes. Most boxes map checked to DWORD 1 and unchecked to
    ''' DWORD 0. r7 and r9 also use string values that are deleted on uncheck, and r10 is inverted
    ''' and targets LocalMachine. Only the two deletions sit inside Try, so an exception anywhere
    ''' else stops the remaining blocks and skips the message box.
    ''' </summary>
    Private Sub rApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rApply.Click
        If r1.Checked = True Then
            ' Calling CreateSubKey on the writable Software key creates every missing key along
            ' the relative path in one call. It leaves keys that already exist, and their values,
            ' untouched, so running this on a fresh profile or repeatedly is harmless. The key it
            ' returns is discarded; the next line reopens the path by its full name.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            ' The reopen must come after CreateSubKey, because OpenSubKey returns Nothing for a
            ' path that does not exist, and calling SetValue on Nothing would throw. Passing True
            ' opens the key writable; opened read-only, SetValue throws
            ' UnauthorizedAccessException.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            ' An Integer argument makes SetValue store a REG_DWORD, so the value reads back as the
            ' number 1 rather than the text "1".
            regkey.SetValue("NoExtensionManagement", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            ' Unchecked writes an explicit 0 instead of deleting the value, so after the first
            ' Apply the name exists either way.
            regkey.SetValue("NoExtensionManagement", 0)
            regkey.Close()
        End If

        If r2.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoExternalBranding", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoExternalBranding", 0)
            regkey.Close()
        End If

        If r3.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' The Control Panel key is shared by r3, r6, r7 and r8. Each block reopens and closes
            ' it on its own, so one block's value is written regardless of what the others do.
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Advanced", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Advanced", 0)
            regkey.Close()
        End If

        If r4.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Recovery")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Recovery", True)
            regkey.SetValue("NoReopenLastSession", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Recovery")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Recovery", True)
            regkey.SetValue("NoReopenLastSession", 0)
            regkey.Close()
        End If

        If r5.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
            regkey.SetValue("NoChangeDefaultSearchProvider", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
            regkey.SetValue("NoChangeDefaultSearchProvider", 0)
            regkey.Close()
        End If

        If r6.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Connwiz Admin Lock", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Connwiz Admin Lock", 0)
            regkey.Close()
        End If

        If r7.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            ' r7 is the only box that touches two keys: a DWORD under Control Panel and a string
            ' under Main.
            regkey.SetValue("FormSuggest", 1)
            regkey.Close()
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            ' A String argument makes SetValue store REG_SZ, so this value is the text "no",
            ' unlike the DWORD 1 and 0 used by the other blocks.
            regkey.SetValue("Use FormSuggest", "no")
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            ' The Control Panel half goes to DWORD 0 like the other boxes, while the Main half is
            ' removed below. So an unchecked r7 leaves one value present where a checked one
            ' leaves two.
            regkey.SetValue("FormSuggest", 0)
            regkey.Close()
            ' The Main value is removed rather than set to 0. With False, an absent value, for
            ' example when the box was never applied, is not an error.
            Try
                ' Unlike the SetValue blocks, this whole sequence sits inside Try with an empty
                ' Catch. Any failure here, such as the key not opening, is ignored and the handler
                ' goes on to r8.
                regkey = Registry.CurrentUser.OpenSubKey("Software", True)
                regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
                regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
                regkey.DeleteValue("Use FormSuggest", False)
                regkey.Close()
            Catch ex As Exception
            End Try
        End If

        If r8.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("ResetWebSettings", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("ResetWebSettings", 0)
            regkey.Close()
        End If

        If r9.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete", True)
            ' r9 stores only a string, and its key is under Windows\CurrentVersion\Explorer rather
            ' than the Internet Explorer policy tree.
            regkey.SetValue("AutoSuggest", "no")
            regkey.Close()
        Else
            ' Unchecking removes AutoSuggest; False covers the case where it was never written.
            Try
                ' As with r7, the empty Catch means a failure in this deletion does not stop r10
                ' or the message box.
                regkey = Registry.CurrentUser.OpenSubKey("Software", True)
                regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete")
                regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete", True)
                regkey.DeleteValue("AutoSuggest", False)
                regkey.Close()
            Catch ex As Exception
            End Try
        End If

        ' r10 is inverted: checked writes Enabled = 0 and unchecked writes 1, so checking the box
        ' turns the setting off. It is also the only block here using LocalMachine, which needs
        ' write access to that hive's Software key. Because it runs last, every current-user write
        ' above has already been made if this open throws.
        If r10.Checked = True Then
            regkey = Registry.LocalMachine.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\TabbedBrowsing")
            regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing", True)
            regkey.SetValue("Enabled", 0)
            regkey.Close()
        Else
            regkey = Registry.LocalMachine.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\TabbedBrowsing")
            regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing", True)
            regkey.SetValue("Enabled", 1)
            regkey.Close()
        End If
        ' Shown only after every block finishes; nothing in this handler signals a running
        ' browser.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Writes the same registry state rApply produces with all ten r boxes unchecked, then unchecks
    ''' the boxes so the form agrees. Here the LocalMachine write comes first, the reverse of
    ''' rApply's order. If that open throws, none of the current-user resets run and the boxes keep
    ''' their state.
    ''' </summary>
    Private Sub rReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rReset.Click
        regkey = Registry.LocalMachine.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\TabbedBrowsing")
        regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing", True)
        regkey.SetValue("Enabled", 1)
        regkey.Close()
        ' Deletion matches the unchecked r9 branch; False covers a value that was never written.
        Try
            ' The empty Catch lets the remaining resets proceed even if opening the AutoComplete
            ' key fails.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Windows\CurrentVersion\Explorer\AutoComplete", True)
            regkey.DeleteValue("AutoSuggest", False)
            regkey.Close()
        Catch ex As Exception
        End Try

        ' ResetWebSettings set to 0 matches the unchecked r8 branch.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("ResetWebSettings", 0)
        regkey.Close()

        Try
            ' Together with the block after it, this repeats the unchecked r7 branch: Use
            ' FormSuggest is removed from Main and FormSuggest set to 0 under Control Panel. The
            ' removal runs first here, which does not matter because the two values live in
            ' separate keys.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.DeleteValue("Use FormSuggest", False)
            regkey.Close()
        Catch ex As Exception
        End Try
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("FormSuggest", 0)
        regkey.Close()

        ' The remaining blocks each set one DWORD to 0, matching the unchecked branches for r6,
        ' r5, r4, r1, r2 and r3 in that order.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("Connwiz Admin Lock", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
        regkey.SetValue("NoChangeDefaultSearchProvider", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Recovery")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Recovery", True)
        regkey.SetValue("NoReopenLastSession", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
        regkey.SetValue("NoExtensionManagement", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
        regkey.SetValue("NoExternalBranding", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
        regkey.SetValue("Advanced", 0)
        regkey.Close()
        ' The boxes are cleared only after every write has succeeded, so the form changes only
        ' when the registry did. A following Apply with nothing rechecked rewrites these same
        ' values.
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
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Handles the second group, rs1 to rs10. All ten map to DWORD values in the one Control Panel
    ''' key: checked writes 1, unchecked writes 0, and every value is written on each click. For
    ''' example, with only rs3 and rs7 checked, Cache and Connection Settings become 1 and the other
    ''' eight become 0.
    ''' </summary>
    Private Sub rsApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rsApply.Click
        If rs1.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' Only the first block actually creates the Control Panel key when it is missing. The
            ' later blocks repeat the call, which finds the key present and changes nothing.
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Accessibility", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Accessibility", 0)
            regkey.Close()
        End If

        If rs2.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Autoconfig", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Autoconfig", 0)
            regkey.Close()
        End If

        If rs3.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Cache", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Cache", 0)
            regkey.Close()
        End If

        If rs4.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("CalendarContact", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("CalendarContact", 0)
            regkey.Close()
        End If

        If rs5.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Certificates", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Certificates", 0)
            regkey.Close()
        End If

        If rs6.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Colors", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Colors", 0)
            regkey.Close()
        End If

        If rs7.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Connection Settings", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Connection Settings", 0)
            regkey.Close()
        End If

        If rs8.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Fonts", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Fonts", 0)
            regkey.Close()
        End If

        If rs9.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Languages", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Languages", 0)
            regkey.Close()
        End If

        If rs10.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Ratings", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
            regkey.SetValue("Ratings", 0)
            regkey.Close()
        End If

        ' Reached only if all ten writes succeed, since none of them is wrapped in Try.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Gives the same result as rsApply with every rs box unchecked, but opens the key once and
    ''' writes all ten zeros through that one handle before closing. Each SetValue names a different
    ''' value, so their order has no effect.
    ''' </summary>
    Private Sub rsReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rsReset.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Control Panel")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Control Panel", True)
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
        ' The boxes are unchecked only after the writes, so if any SetValue above throws, they
        ' keep their previous state.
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
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

End Class
