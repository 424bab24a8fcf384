' Changes Internet Explorer behaviour for the current user by writing or deleting registry values
' and by re-registering COM libraries through regsvr32. Each button handler works on its own; they
' share only the form-level regkey field, which each one reassigns to the key it edits and then
' closes. The registry handlers mostly follow one order: open HKCU\Software writable, CreateSubKey
' the target path so that it exists, then reopen the full path writable, since OpenSubKey returns
' Nothing for an absent key. Most handlers finish by telling the user to restart Internet
' Explorer.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Browsing "
    ''' <summary>
    ''' Applies each Browsing checkbox in turn. browsing1 is inverted: checked writes SmoothScroll 0
    ''' and unchecked writes 1, so ticking it turns smooth scrolling off. The other boxes write a
    ''' string value when checked and delete that value when unchecked. The checked branches have no
    ''' Try, so an exception there ends the handler before the restart message appears.
    ''' </summary>
    Private Sub browsingApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browsingApply.Click
        If browsing1.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            ' An Integer argument makes SetValue store a REG_DWORD; the "yes" and "no" strings in
            ' the later branches are stored as REG_SZ.
            regkey.SetValue("SmoothScroll", 0)
            regkey.Close()
        Else
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("SmoothScroll", 1)
            regkey.Close()
        End If
        If browsing2.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("UseClearType", "no")
            regkey.Close()
        Else
            ' With False, DeleteValue does not throw when the value is already absent, so the Close
            ' still runs. The empty Catch ignores any other failure inside the block.
            Try
                regkey = Registry.CurrentUser.OpenSubKey("Software", True)
                regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
                regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
                regkey.DeleteValue("UseClearType", False)
                regkey.Close()
            Catch ex As Exception

            End Try
        End If
        If browsing3.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\TabbedBrowsing")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("Play_Animations", "yes")
            regkey.Close()
        Else
            Try
                regkey = Registry.CurrentUser.OpenSubKey("Software", True)
                regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
                regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
                regkey.DeleteValue("Play_Animations", False)
                regkey.Close()
            Catch ex As Exception

            End Try
        End If
        If browsing4.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\TabbedBrowsing")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("Play_Background_Sounds", "yes")
            regkey.Close()
        Else
            Try
                regkey = Registry.CurrentUser.OpenSubKey("Software", True)
                regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
                regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
                regkey.DeleteValue("Play_Background_Sounds", False)
                regkey.Close()
            Catch ex As Exception

            End Try
        End If
        If browsing6.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("Display Inline Images", "no")
            regkey.Close()
        Else
            Try
                regkey = Registry.CurrentUser.OpenSubKey("Software", True)
                regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
                regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
                regkey.DeleteValue("Display Inline Images", False)
                regkey.Close()
            Catch ex As Exception

            End Try
        End If
        If browsing7.Checked = True Then
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
            regkey.SetValue("Enable AutoImageResize", "no")
            regkey.Close()
        Else
            Try
                regkey = Registry.CurrentUser.OpenSubKey("Software", True)
                regkey.CreateSubKey("Policies\Microsoft\Internet Explorer\Main")
                regkey = Registry.CurrentUser.OpenSubKey("Software\Policies\Microsoft\Internet Explorer\Main", True)
                regkey.DeleteValue("Enable AutoImageResize", False)
                regkey.Close()
            Catch ex As Exception

            End Try
        End If
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    ''' <summary>
    ''' Returns every Browsing value to the unchecked state. SmoothScroll goes back to 1, which
    ''' matches an unchecked browsing1, and the others are deleted. It also deletes Display Inline
    ''' Videos, which the Apply handler never writes. DeleteValue with False skips absent values.
    ''' Any other error shows its message, and Exit Sub leaves the checkboxes as they were.
    ''' </summary>
    Private Sub browsingReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles browsingReset.Click
        Try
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
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' Reached only when the registry writes above went through.
        browsing1.CheckState = False
        ' False converts to 0, which is CheckState.Unchecked, so each box is cleared without
        ' raising an error.
        browsing2.CheckState = False
        browsing3.CheckState = False
        browsing4.CheckState = False
        browsing6.CheckState = False
        browsing7.CheckState = False
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub
#End Region

#Region " Fix IE / Fix Common Errors "
    ''' <summary>
    ''' Ensures that the DefaultPrefix key exists and then sets its prefix. Errors are shown to the
    ''' user, and on failure no restart message appears.
    ''' </summary>
    Private Sub FIXHTTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FIXHTTP.Click
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey.CreateSubKey("Microsoft\Windows\CurrentVersion\URL\DefaultPrefix")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\URL\DefaultPrefix", True)
            ' The empty name addresses the key's default, unnamed value rather than a named one.
            regkey.SetValue("", "http://")
            regkey.Close()
            MsgBox("For changes to take effect, you will need to restart Internet Explorer")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FIXWhite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FIXWhite.Click
        ' Shell starts regsvr32 and returns without waiting. With /s, regsvr32 shows no dialog, so
        ' the message below appears whether or not the registration has finished or succeeded.
        Shell("regsvr32 /s urlmon.dll")
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub

    Private Sub FIXFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FIXFont.Click
        ' Copies the embedded resource bytes to a .reg file at the root of the system drive.
        ' Passing False for append overwrites any earlier copy.
        My.Computer.FileSystem.WriteAllBytes(Environ("systemdrive") & "\FixIEBluryText.reg", My.Resources.FixIEBluryText, False)
        ' Process.Start opens the file through the shell association for .reg files, so the import
        ' itself is done by that program, not by this code.
        Process.Start(Environ("systemdrive") & "\FixIEBluryText.reg")
    End Sub

    ''' <summary>
    ''' Sets both RunOnce flags to DWORD 1 under the user's Internet Explorer Main key. With no Try
    ''' here, an error opening or writing the key propagates out of the handler.
    ''' </summary>
    Private Sub FIXRUN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FIXRUN.Click
        regkey = Registry.CurrentUser.OpenSubKey("Software", True)
        regkey.CreateSubKey("Microsoft\Internet Explorer\Main")
        regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True)
        regkey.SetValue("RunOnceComplete", 1)
        regkey.SetValue("RunOnceHasShown", 1)
        regkey.Close()
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")

    End Sub

    ''' <summary>
    ''' Re-registers a fixed list of libraries, one regsvr32 process per line. Shell does not wait,
    ''' so the processes can overlap and finish in any order, and the message appears straight away.
    ''' The /i or /I switch also calls the library's DllInstall, so the lines that name a library
    ''' twice, once plainly and once with /i, run both entry points.
    ''' </summary>
    Private Sub FIXIE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FIXIE.Click
        Shell("regsvr32 comcat.dll /s")
        Shell("regsvr32 CSSEQCHK.DLL /s")
        Shell("regsvr32 shdoc401.dll /s")
        Shell("regsvr32 shdoc401.dll /i /s")
        Shell("regsvr32 asctrls.ocx /s")
        Shell("regsvr32 oleaut32.dll /s")
        Shell("regsvr32 shdocvw.dll /I /s")
        Shell("regsvr32 shdocvw.dll /s")
        Shell("regsvr32 browseui.dll /s")
        Shell("regsvr32 browsewm.dll /s")
        Shell("regsvr32 browseui.dll /I /s")
        Shell("regsvr32 msrating.dll /s")
        Shell("regsvr32 mlang.dll /s")
        Shell("regsvr32 hlink.dll /s")
        Shell("regsvr32 mshtmled.dll /s")
        Shell("regsvr32 urlmon.dll /s")
        Shell("regsvr32 plugin.ocx /s")
        Shell("regsvr32 sendmail.dll /s")
        Shell("regsvr32 scrobj.dll /s")
        Shell("regsvr32 mmefxe.ocx /s")
        Shell("regsvr32 corpol.dll /s")
        Shell("regsvr32 jscript.dll /s")
        Shell("regsvr32 msxml.dll /s")
        Shell("regsvr32 imgutil.dll /s")
        Shell("regsvr32 thumbvw.dll /s")
        Shell("regsvr32 cryptext.dll /s")
        Shell("regsvr32 rsabase.dll /s")
        Shell("regsvr32 inseng.dll /s")
        Shell("regsvr32 iesetup.dll /i /s")
        Shell("regsvr32 cryptdlg.dll /s")
        Shell("regsvr32 actxprxy.dll /s")
        Shell("regsvr32 dispex.dll /s")
        Shell("regsvr32 occache.dll /s")
        Shell("regsvr32 occache.dll /i /s")
        Shell("regsvr32 iepeers.dll /s")
        Shell("regsvr32 urlmon.dll /i /s")
        Shell("regsvr32 cdfview.dll /s")
        Shell("regsvr32 webcheck.dll /s")
        Shell("regsvr32 mobsync.dll /s")
        Shell("regsvr32 pngfilt.dll /s")
        Shell("regsvr32 licmgr10.dll /s")
        Shell("regsvr32 icmfilter.dll /s")
        Shell("regsvr32 hhctrl.ocx /s")
        Shell("regsvr32 inetcfg.dll /s")
        Shell("regsvr32 tdc.ocx /s")
        Shell("regsvr32 MSR2C.DLL /s")
        Shell("regsvr32 msident.dll /s")
        Shell("regsvr32 msieftp.dll /s")
        Shell("regsvr32 xmsconf.ocx /s")
        Shell("regsvr32 ils.dll /s")
        Shell("regsvr32 msoeacct.dll /s")
        Shell("regsvr32 inetcomm.dll /s")
        Shell("regsvr32 msdxm.ocx /s")
        Shell("regsvr32 dxmasf.dll /s")
        Shell("regsvr32 l3codecx.ax /s")
        Shell("regsvr32 acelpdec.ax /s")
        Shell("regsvr32 mpg4ds32.ax /s")
        Shell("regsvr32 voxmsdec.ax /s")
        Shell("regsvr32 danim.dll /s")
        Shell("regsvr32 Daxctle.ocx /s")
        Shell("regsvr32 lmrt.dll /s")
        Shell("regsvr32 datime.dll /s")
        Shell("regsvr32 dxtrans.dll /s")
        Shell("regsvr32 dxtmsft.dll /s")
        Shell("regsvr32 WEBPOST.DLL /s")
        Shell("regsvr32 WPWIZDLL.DLL /s")
        Shell("regsvr32 POSTWPP.DLL /s")
        Shell("regsvr32 CRSWPP.DLL /s")
        Shell("regsvr32 FTPWPP.DLL /s")
        Shell("regsvr32 FPWPP.DLL /s")
        Shell("regsvr32 wshom.ocx /s")
        Shell("regsvr32 wshext.dll /s")
        Shell("regsvr32 vbscript.dll /s")
        Shell("regsvr32 scrrun.dll mstinit.exe /setup /s")
        Shell("regsvr32 msnsspc.dll /sspcCreateSspiReg /s")
        Shell("regsvr32 msapsspc.dll /sspcCreateSspiReg /s")
        Shell("regsvr32 licdll.dll /s")
        Shell("regsvr32 regwizc.dll /s")
        Shell("regsvr32 softpub.dll /s")
        Shell("regsvr32 IEDKCS32.DLL /s")
        Shell("regsvr32 MSTIME.DLL /s")
        Shell("regsvr32 WINTRUST.DLL /s")
        Shell("regsvr32 INITPKI.DLL /s")
        Shell("regsvr32 DSSENH.DLL /s")
        Shell("regsvr32 RSAENH.DLL /s")
        Shell("regsvr32 CRYPTDLG.DLL /s")
        Shell("regsvr32 Gpkcsp.dll /s")
        Shell("regsvr32 Sccbase.dll /s")
        Shell("regsvr32 Slbcsp.dll /s")
        MsgBox("For changes to take effect, you will need to restart Internet Explorer")
    End Sub
#End Region

#Region " Other "
    Private Sub slowie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles slowie.Click
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' The key opened on the line above is replaced straight away. No CreateSubKey runs
            ' here, so if Internet Settings is absent, regkey is Nothing, SetValue throws, and the
            ' Catch shows the error.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings", True)
            regkey.SetValue("MaxConnectionsPerServer", 16)
            ' Both limits are written as DWORD 16, replacing any existing values.
            regkey.SetValue("MaxConnectionsPer1_0Server", 16)
            regkey.Close()
            ' These registrations start only if both registry writes succeeded, because an
            ' exception skips straight to the Catch.
            Shell("regsvr32 actxprxy.dll /s")
            Shell("regsvr32 Urlmon.dll /s")
            Shell("regsvr32 Mshtml.dll /s")
            MsgBox("For changes to take effect, you will need to restart Internet Explorer If it won't help try resetting IE to default.")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the subkey named by the GUID under AttachmentExecute. The key is not created first,
    ''' so if it is absent, regkey is Nothing and the call throws. DeleteSubKey also throws when
    ''' that subkey does not exist. The Catch shows the same message as success, so the user sees
    ''' one outcome in every case.
    ''' </summary>
    Private Sub getback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles getback.Click
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\Shell\AttachmentExecute", True)
            regkey.DeleteSubKey("{0002DF01-0000-0000-C000-000000000046}")
            regkey.Close()
            MsgBox("For changes to take effect, you will need to restart Internet Explorer")

        Catch ex As Exception
            MsgBox("For changes to take effect, you will need to restart Internet Explorer")
        End Try

    End Sub
#End Region

End Class
