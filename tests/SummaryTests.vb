''' <summary>
''' Drives the summary page after a scan: its details link, Finish when unregistered, and Back. A
''' row of RichListView3 is selected as a click would select it, then the link is raised through
''' OnLinkClicked, as a link label has no PerformClick.
''' </summary>
Public Class SummaryTests
    ''' <summary>
    ''' Selects that row alone, as a click does; -1 selects none.
    ''' </summary>
    Private Shared Sub SelectRow(ByVal w As Wizard, ByVal row As Integer)
        Dim list As System.Windows.Forms.ListView = w.Form.RichListView3
        list.SelectedItems.Clear()
        If row >= 0 Then list.Items(row).Selected = True
    End Sub

    <Fact>
    Public Sub Details_OpenTheFilesList_OrTellTheDrive_OrAskForARow()
        Using w As New Wizard()
            ' Action 0 gives the files row first and, for the one drive, a fragmentation row
            ' second.
            Dim folder As String = w.ScanFiles(0)
            Dim files As List(Of String) = Nothing
            Dim list As New Wizard.Answer("List of Discovered Files", "Close", Sub(f) files = w.Rows(CType(f, disklist).RichListView1))
            SelectRow(w, 0)
            Click(w)
            Assert.True(list.Seen)
            ' The seven files counted in the summary, each a row of name, size, type and folder.
            Assert.Equal(7, files.Count)
            Assert.Contains("a.bak | 256.00 B | Unknown | " & folder, files)
            Dim drive As New Wizard.Answer("Fragmentation", "OK")
            SelectRow(w, 1)
            Click(w)
            Assert.True(drive.Seen)
            Dim none As New Wizard.Answer("Select an Item", "OK")
            ' With no row selected the link asks for one.
            SelectRow(w, -1)
            Click(w)
            Assert.True(none.Seen)
        End Using
    End Sub

    Private Shared Sub Click(ByVal w As Wizard)
        Wizard.Click(w.Form.LinkLabel3, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(w.Form.LinkLabel3.Links(0)))
    End Sub

    <Fact>
    Public Sub Finish_Unregistered_OffersThePro_AndNoLeavesTheSummary()
        Using w As New Wizard()
            Dim folder As String = w.ScanFiles(1)
            Dim offer As New Wizard.Answer("Pro Edition Required", "No")
            w.Form.btn_finish.PerformClick()
            Assert.True(offer.Seen)
            Assert.Equal(0, w.Form.Panel_Last.Left)
            Assert.Equal({"7 Unneeded Files | 1.75 KB Total Recoverable Space"}, w.Rows(w.Form.RichListView3))
            ' No leaves the summary as it was and deletes nothing.
            Assert.True(File.Exists(Path.Combine(folder, "a.bak")))
        End Using
    End Sub

    <Fact>
    Public Sub Back_FromTheSummary_DropsTheResults()
        Using w As New Wizard()
            w.ScanFiles(1)
            Dim ask As New Wizard.Answer("Go Back?", "Go Back")
            w.Form.SimpleButton10.PerformClick()
            Assert.True(ask.Seen)
            Assert.Equal(0, w.Form.Panel_First.Left)
            ' The summary panel is moved out of sight to 30000, and the scan lists are emptied.
            Assert.Equal(30000, w.Form.Panel_Last.Left)
            Assert.Empty(Array_Backups)
            Assert.Empty(Array_Temp)
        End Using
    End Sub
End Class
