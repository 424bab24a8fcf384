' Clears Internet Explorer browsing data by launching RunDll32 with InetCpl.cpl's
' ClearMyTracksByProcess and a numeric flag, either once per ticked checkbox or in one call, and
' also opens a web page. Shell returns without waiting for the process, so no result is checked.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub CleanApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CleanApply.Click
        ' Each ticked box launches its own process with that box's flag, and nothing runs if no
        ' box is ticked.
        If TempFiles.Checked Then
            Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 8")
        End If
        If Cookies.Checked Then
            Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 2")
        End If
        If History.Checked Then
            Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 1")
        End If
        If Autodata.Checked Then
            Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 16")
        End If
        If Passwords.Checked Then
            Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 32")
        End If
        If filesaddons.Checked Then
            Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 4351")
        End If
        ' The boxes are unticked afterwards whatever was selected, so the next click starts empty.
        TempFiles.CheckState = CheckState.Unchecked
        Cookies.CheckState = CheckState.Unchecked
        History.CheckState = CheckState.Unchecked
        Autodata.CheckState = CheckState.Unchecked
        Passwords.CheckState = CheckState.Unchecked
        filesaddons.CheckState = CheckState.Unchecked
    End Sub

    Private Sub Deleteall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Deleteall.Click
        ' Ignores the checkboxes entirely.
        Shell("RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 255")
    End Sub


    Private Sub DOWNIE_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DOWNIE.Click
        Try
            Shell("http://www.microsoft.com/windows/internet-explorer/worldwide-sites.aspx")
        Catch ex As Exception
            Process.Start("http://www.microsoft.com/windows/internet-explorer/worldwide-sites.aspx")
        End Try
    End Sub

End Class
