' Turns two groups of form check boxes into Internet Explorer policy values in the registry, and
' resets those values. Each Apply handler walks its boxes in order. For every box it makes sure a
' policy key exists and writes a DWORD whose value depends on whether the box is checked, so every
' value is written on each click, not only the checked ones. Each Reset handler writes the same
' values an Apply with all boxes cleared would write, then clears the boxes so the form matches.
' All four handlers share the regkey variable, reassigning it for each key, and end with a message
' asking for a browser restart.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes eleven policy values for the ten bt boxes, in order from bt1 to bt10. There is no
    ''' error handling, so an exception at any step stops the handler. The earlier values are then
    ''' already stored, the later ones are untouched, and the closing message is not shown.
    ''' </summary>
    Private Sub btApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btApply.Click
        ' A checked box writes 1 here and the Else branch writes 0. Most boxes follow this
        ' pattern, but bt2 and bt4 are inverted and write 0 when checked.
        If bt1.Checked = True Then
            ' Opening the Software root for writing lets CreateSubKey build the whole nested
            ' policy path in one call. It creates any missing intermediate keys and leaves
            ' existing ones as they are.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            ' The key is reopened by full path because OpenSubKey returns Nothing for a key that
            ' does not exist. The CreateSubKey call just above makes sure the key exists, so
            ' SetValue gets a non-null writable key.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            ' An Integer argument is stored as a DWORD value and replaces any existing value of
            ' the same name.
            regkey.SetValue("AlwaysShowMenus", 1)
            ' Close releases the handle held in regkey before the variable is reused for the next
            ' key.
            regkey.Close()
        Else
            ' The unchecked branch repeats the same key steps and differs only in the number
            ' written. An unchecked box therefore still leaves an explicit value instead of
            ' removing it.
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("AlwaysShowMenus", 0)
            regkey.Close()
        End If

        If bt2.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\LinksBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\LinksBar", True)
            ' Inverted mapping: a checked bt2 stores Enabled = 0 and an unchecked one stores 1.
            ' For example, applying with bt2 checked leaves LinksBar\Enabled at 0.
            regkey.SetValue("Enabled", 0)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\LinksBar")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\LinksBar", True)
            regkey.SetValue("Enabled", 1)
            regkey.Close()
        End If

        If bt3.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbar\WebBrowser")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar\WebBrowser", True)
            regkey.SetValue("ITBar7Position", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbar\WebBrowser")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbar\WebBrowser", True)
            regkey.SetValue("ITBar7Position", 0)
            regkey.Close()
        End If

        If bt4.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\TabbedBrowsing")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing", True)
            ' Also inverted: a checked bt4 stores Groups = 0 and an unchecked one stores 1, so
            ' TabbedBrowsing\Groups is 1 whenever the box is clear.
            regkey.SetValue("Groups", 0)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\TabbedBrowsing")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\TabbedBrowsing", True)
            regkey.SetValue("Groups", 1)
            regkey.Close()
        End If

        ' bt5 goes back to the direct mapping, so a checked box stores Suggested Sites\Enabled =
        ' 1. This is the reverse of the LinksBar value above, even though both values have the
        ' same name.
        If bt5.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Suggested Sites")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Suggested Sites", True)
            regkey.SetValue("Enabled", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Suggested Sites")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Suggested Sites", True)
            regkey.SetValue("Enabled", 0)
            regkey.Close()
        End If

        ' bt6 controls two values in the same key, NoCommandBar and NoNavBar. They are always
        ' written together with the same number, so this form cannot set them apart.
        If bt6.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbars\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
            regkey.SetValue("NoCommandBar", 1)
            regkey.SetValue("NoNavBar", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbars\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
            regkey.SetValue("NoCommandBar", 0)
            regkey.SetValue("NoNavBar", 0)
            regkey.Close()
        End If

        If bt7.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\ZOOM")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\ZOOM", True)
            regkey.SetValue("ZoomDisabled", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\ZOOM")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\ZOOM", True)
            regkey.SetValue("ZoomDisabled", 0)
            regkey.Close()
        End If

        ' Unlike the other boxes, bt8 writes under HKEY_LOCAL_MACHINE, whose Software key needs
        ' machine-wide write access. Without that access, OpenSubKey with writable set throws. The
        ' handler then ends with bt1 to bt7 already stored and bt9 and bt10 not written.
        If bt8.Checked = True Then
            regkey = Registry.LocalMachine.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions")
            regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
            regkey.SetValue("NoSearchBox", 1)
            regkey.Close()
        Else
            regkey = Registry.LocalMachine.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions")
            regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
            regkey.SetValue("NoSearchBox", 0)
            regkey.Close()
        End If

        ' bt9 and bt10 go back to HKEY_CURRENT_USER keys and use the same create-then-reopen
        ' sequence with the direct checked-to-1 mapping.
        If bt9.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CaretBrowsing")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CaretBrowsing", True)
            regkey.SetValue("EnableOnStartup", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CaretBrowsing")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CaretBrowsing", True)
            regkey.SetValue("EnableOnStartup", 0)
            regkey.Close()
        End If

        If bt10.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\BrowserEmulation")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\BrowserEmulation", True)
            regkey.SetValue("DisableSiteListEditing", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\BrowserEmulation")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\BrowserEmulation", True)
            regkey.SetValue("DisableSiteListEditing", 0)
            regkey.Close()
        End If
        ' The message appears only after all the values are written. The code itself does not
        ' restart or signal the browser.
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Restores the bt group by writing, for each box, the value its unchecked branch in
    ''' btApply_Click writes. A reset therefore leaves the registry exactly as Apply with every box
    ''' cleared would, including LinksBar\Enabled = 1 and TabbedBrowsing\Groups = 1.
    ''' </summary>
    Private Sub btReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btReset.Click
        ' Each block below opens Software, creates the policy path and reopens it, the same three
        ' steps Apply uses. The reset therefore works even where the keys were never made.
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

        ' Both toolbar values are reset together, matching how bt6 always writes them as a pair.
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Toolbars\Restrictions")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Toolbars\Restrictions", True)
        regkey.SetValue("NoCommandBar", 0)
        regkey.SetValue("NoNavBar", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\ZOOM")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\ZOOM", True)
        regkey.SetValue("ZoomDisabled", 0)
        regkey.Close()

        ' This step, like bt8 in Apply, targets HKEY_LOCAL_MACHINE and throws without machine-wide
        ' write access. The user-level values above are already reset by then, and the last two
        ' below are not.
        regkey = Registry.LocalMachine.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions")
        regkey = Registry.LocalMachine.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Infodelivery\Restrictions", True)
        regkey.SetValue("NoSearchBox", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\CaretBrowsing")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\CaretBrowsing", True)
        regkey.SetValue("EnableOnStartup", 0)
        regkey.Close()

        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\BrowserEmulation")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\BrowserEmulation", True)
        regkey.SetValue("DisableSiteListEditing", 0)
        regkey.Close()

        ' The boxes are cleared only after every registry write has succeeded, so they show the
        ' stored state. Setting CheckState here changes only the form, not the registry.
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

        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Writes eight values, NoBrowserOptions through NoFavorites, all in the single Restrictions
    ''' key. Each bm box maps directly, checked to 1 and unchecked to 0, with no inverted entries.
    ''' </summary>
    Private Sub bmApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bmApply.Click
        If bm1.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' The same key is created and reopened for each box. CreateSubKey on an existing key
            ' only opens it, so repeating the call changes nothing and keeps each block
            ' independent of the others.
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoBrowserOptions", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoBrowserOptions", 0)
            regkey.Close()
        End If

        ' Each bm block writes a different value name, so the order of the blocks does not affect
        ' the final contents of the key.
        If bm2.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoBrowserSaveAs", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoBrowserSaveAs", 0)
            regkey.Close()
        End If

        If bm3.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoBrowserContextMenu", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoBrowserContextMenu", 0)
            regkey.Close()
        End If

        If bm4.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoOpeninNewWnd", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoOpeninNewWnd", 0)
            regkey.Close()
        End If

        If bm5.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoViewSource", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoViewSource", 0)
            regkey.Close()
        End If

        If bm6.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoPrinting", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoPrinting", 0)
            regkey.Close()
        End If

        If bm7.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoTheaterMode", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoTheaterMode", 0)
            regkey.Close()
        End If

        ' bm8 is the last value and, like the others, is always written. Unchecking a box and
        ' applying stores 0 instead of deleting the value.
        If bm8.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoFavorites", 1)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Restrictions")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Restrictions", True)
            regkey.SetValue("NoFavorites", 0)
            regkey.Close()
        End If
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Clears all eight bm values with a single open of the Restrictions key, writing 0 to each.
    ''' The result equals what bmApply_Click writes when every bm box is unchecked.
    ''' </summary>
    Private Sub bmReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bmReset.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        ' CreateSubKey runs first so the reopen below never returns Nothing, even if Apply was
        ' never run on this machine.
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

        ' A single Close covers all eight writes because they share one open key.
        regkey.Close()

        ' The boxes are cleared after the writes, leaving bm1 through bm8 Unchecked to match the
        ' zeros now stored.
        bm1.CheckState = CheckState.Unchecked
        bm1.CheckState = CheckState.Unchecked
        bm2.CheckState = CheckState.Unchecked
        bm3.CheckState = CheckState.Unchecked
        bm4.CheckState = CheckState.Unchecked
        bm5.CheckState = CheckState.Unchecked
        bm6.CheckState = CheckState.Unchecked
        bm7.CheckState = CheckState.Unchecked
        bm8.CheckState = CheckState.Unchecked

        MsgBox("For changes to take effect, you will need to restart Internet Explorer")

    End Sub

End Class
