''' <summary>
''' Checks that the wizard's choices outlive it: Remember Settings, Exit Upon Completion, which
''' drives are rescanned, the chosen action and the window's place. The first wizard makes the
''' choices and closes; a second, made without clearing the registry, must show them again.
''' WindowTests check the layout of the drive list and of the lists manager.
''' </summary>
Public Class SettingsTests
    ''' <summary>
    ''' What the user chose is stored as it changes and at closing, and a new wizard reads it back.
    ''' </summary>
    <Fact>
    Public Sub Settings_AreSaved_AndComeBack()
        Dim kept As String = Path.Combine(Path.GetTempPath(), "scan-kept")
        Dim left As String = Path.Combine(Path.GetTempPath(), "scan-left")
        Directory.CreateDirectory(kept)
        Directory.CreateDirectory(left)
        Dim machine As String
        Using w As New Wizard()
            machine = w.Form.RichListView1.Items(0).SubItems(0).Text
            w.Form.CheckEdit4.Checked = False
            ' Unchecking stores 0 at once, before any closing.
            Assert.Equal(0, DDXLibrary.DDX.Registry.RegIntegerRead("DiskClean", "RememberSettings", -1))
            w.Form.CheckEdit4.Checked = True
            Wizard.Click(Wizard.Controls(Of CheckBox)(w.Form).Single(Function(c) c.Text = "Exit Upon Completion"))
            w.UseDrives(kept, left)
            w.Form.RichListView1.Items(1).Checked = False
            ' This scan's choices, action 2 and a rescan flag per drive (1 for the checked drive,
            ' 0 for the unchecked), are read back below.
            w.Scan(2)
            ' Moved just before closing, so the place read back must have been stored at closing.
            w.Form.Location = New Drawing.Point(123, 45)
            w.Form.Close()
        End Using
        Dim rescan As String = "HKEY_CURRENT_USER\Software\talrivia\DiskClean\Rescan"
        Assert.Equal(1, Microsoft.Win32.Registry.GetValue(rescan, "Test (" & kept & ")", Nothing))
        Assert.Equal(0, Microsoft.Win32.Registry.GetValue(rescan, "Test (" & left & ")", Nothing))
        ' This machine's first drive, as a scan with it unchecked leaves it.
        Microsoft.Win32.Registry.SetValue(rescan, machine, 0)
        Using again As New Wizard(keepSettings:=True)
            Assert.True(again.Form.CheckEdit4.Checked)
            Assert.Equal(2, again.Form.ImageComboBoxEdit1.SelectedIndex)
            Assert.True(again.Form.BarCheckItem1.Checked)
            Assert.Equal(New Drawing.Point(123, 45), again.Form.Location)
            ' Unchecked by the 0 written for it above.
            Assert.False(again.Form.RichListView1.Items(0).Checked)
        End Using
    End Sub
End Class

Public Class WindowTests
    <Fact>
    Public Sub LastColumn_StretchesToTheListsWidth()
        Using w As New Wizard()
            Dim list As LidorSystems.IntegralUI.Lists.ListView = w.Form.RichListView1
            w.Form.PanelControl7.Width += 100
            ' After the widening, the third column takes what the first two leave of the client
            ' width, less one pixel.
            Assert.Equal(list.GetClientRect().Width - list.Columns(0).Width - list.Columns(1).Width - 1, list.Columns(2).Width)
        End Using
    End Sub

    <Fact>
    Public Sub ListsManager_OpensWithItsListAndButtons()
        Using lists As New FormLists()
            lists.Show()
            Dim view As System.Windows.Forms.ListView = Wizard.Controls(Of System.Windows.Forms.ListView)(lists).Single()
            Assert.Equal({"File Path", "Report", "Type", "Size (bytes)"}, view.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Text))
            ' Sorted, so the order the controls are found in doesn't matter.
            Assert.Equal({"Delete report", "Ok"}, Wizard.Controls(Of Button)(lists).Select(Function(b) b.Text).OrderBy(Function(t) t))
        End Using
    End Sub
End Class
