''' <summary>
''' Checks the wizard's first page as it opens on this machine, and its two select boxes.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_ListsEachDrive_AndShowsTheUnregisteredState()
        Using w As New Wizard()
            Dim rows As List(Of String) = w.Rows(w.Form.RichListView1)
            For Each drive As DriveInfo In DriveInfo.GetDrives().Where(Function(d) d.DriveType = DriveType.Fixed)
                Dim label As String = If(drive.VolumeLabel = "", "Local Disk", drive.VolumeLabel)
                ' Each fixed drive's row begins with its label, or Local Disk when it has none,
                ' then the drive name and total size.
                Assert.Contains(rows, Function(r) r.StartsWith(label & " (" & drive.Name & ") | " & DDXLibrary.DDX.Common.ConvertBytes(drive.TotalSize, 2, True) & " | "))
            Next
            Assert.True(w.Form.btn_register1.Visible)
            Assert.Equal("Register", w.Form.btn_register1.Text)
            Using designed As New diskcleanup()
                ' A form that is never shown keeps the designer's title, and so must the
                ' unregistered wizard.
                Assert.Equal(designed.Text, w.Form.Text)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SelectNone_AndSelectAll_ChangeEveryDrive()
        Using w As New Wizard()
            w.UseDrives(w.Root, Path.Combine(w.Root, "other"))
            ' Only check marks are compared, so the folder named other need not exist.
            Wizard.Click(w.Form.CheckEdit2)
            Assert.All(w.Form.RichListView1.Items, Sub(i) Assert.False(i.Checked))
            Assert.False(w.Form.CheckEdit2.Checked)
            Wizard.Click(w.Form.CheckEdit1)
            Assert.All(w.Form.RichListView1.Items, Sub(i) Assert.True(i.Checked))
            Assert.True(w.Form.CheckEdit1.Checked)
        End Using
    End Sub
End Class
