' Writes Internet Explorer settings under the current user's registry hive, then asks for a
' browser restart. The second handler also re-registers three system DLLs. Both handlers share the
' form-level regkey field and show any exception text in a message box.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub processfix_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles processfix.Click
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' CreateSubKey builds the Main path if it is missing, so the reopen below finds it for
            ' writing.
            regkey.CreateSubKey("Microsoft\Internet Explorer\Main")
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Internet Explorer\Main", True)
            ' Integer arguments are stored as DWORD values.
            regkey.SetValue("FrameMerging", 0)
            regkey.SetValue("TabProcGrowth", 0)
            regkey.Close()
            MsgBox("For changes to take effect, you will need to restart Internet Explorer")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub freeze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles freeze.Click
        Try
            regkey = Registry.CurrentUser.OpenSubKey("Software", True)
            ' This key is not created first, so if it is missing, OpenSubKey returns Nothing and
            ' SetValue throws into the Catch.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Internet Settings", True)
            regkey.SetValue("MaxConnectionsPerServer", 16)
            regkey.SetValue("MaxConnectionsPer1_0Server", 16)
            regkey.Close()
            ' Shell does not wait for regsvr32, and /s hides its dialogs, so the prompt below may
            ' appear before registration finishes.
            Shell("regsvr32 actxprxy.dll /s", AppWinStyle.MinimizedFocus)
            Shell("regsvr32 Urlmon.dll /s", AppWinStyle.MinimizedFocus)
            Shell("regsvr32 Mshtml.dll /s", AppWinStyle.MinimizedFocus)
            MsgBox("For changes to take effect, you will need to restart Internet Explorer If it won't help try resetting IE to default.")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
