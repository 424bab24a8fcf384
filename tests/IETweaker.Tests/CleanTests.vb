''' <summary>
''' Checks that cleaning starts one rundll32 command per ticked box, and that Delete All starts a
''' single one.
''' </summary>
Public Class CleanTests
    Inherits FormTest

    <Fact>
    Public Sub ApplyStartsOneClearPerTickedBoxAndUnticksThem()
        Check(True, Form.TempFiles, Form.History)
        Click(Form.CleanApply)
        ' Shell does not wait, so the log order can vary; sorting keeps the comparison stable.
        Assert.Equal({"RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 1", "RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 8"},
                     Started(2).OrderBy(Function(l) l))
        Assert.Equal({False, False}, Ticked(Form.TempFiles, Form.History))
    End Sub

    <Fact>
    Public Sub DeleteAllStartsTheClearOfEverything()
        Click(Form.Deleteall)
        Assert.Equal({"RunDll32.exe InetCpl.cpl,ClearMyTracksByProcess 255"}, Started(1))
    End Sub
End Class
