''' <summary>
''' Checks that a running scan can be stopped, by Back or by closing the window.
''' </summary>
Public Class StopTests
    <Fact>
    Public Sub Back_DuringScan_ReturnsToTheFirstPage()
        Using w As New Wizard()
            w.UseDrives(w.Root)
            w.MakeFiles()
            w.Form.btn_StartScan.PerformClick()
            ' Pressed straight after the scan starts, before any WaitFor lets it finish.
            w.Form.SimpleButton2.PerformClick()
            Wizard.WaitFor(Function() Not w.Form.BackgroundWorker1.IsBusy)
            Wizard.WaitFor(Function() w.Form.BarStaticItem1.Caption <> "Please Wait...")
            Assert.Equal(0, w.Form.Panel_First.Left)
            Assert.NotEqual(0, w.Form.Panel_Last.Left)
            ' Results gathered before the stop are dropped, so a.bak isn't listed.
            Assert.Empty(Array_Backups)
        End Using
    End Sub
End Class

Public Class CloseTests
    <Fact>
    Public Sub Close_DuringScan_AsksFirst()
        Using w As New Wizard()
            w.UseDrives(w.Root)
            w.Form.btn_StartScan.PerformClick()
            ' Made before the press, as the question box is modal; Cancel keeps both the scan and
            ' the window.
            Dim kept As New Wizard.Answer("Cancel Disk Clean?", "Cancel")
            w.Form.SimpleButton4.PerformClick()
            Assert.True(kept.Seen)
            Assert.True(w.Form.Visible)
            Dim stopped As New Wizard.Answer("Cancel Disk Clean?", "Stop Scan")
            w.Form.SimpleButton4.PerformClick()
            Assert.True(stopped.Seen)
            ' Stop Scan closes and disposes the form, so the Wizard's Dispose skips Close.
            Assert.True(w.Form.IsDisposed)
        End Using
    End Sub
End Class
