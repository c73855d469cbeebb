''' <summary>
''' Runs the wizard's scan over test folders and checks what the summary page and the module's
''' category lists hold afterwards. Each counted file that MakeFiles writes is 256 bytes and each
''' file passed over is 1000, so the totals below follow from the counts. ActionTests also check
''' which summary groups each action yields, against an analysis whose AnalyzeVolume returns 0.
''' </summary>
Public Class ScanTests
    <Fact>
    Public Sub Next_WithNoDriveChecked_AsksForOne()
        Using w As New Wizard()
            ' Checking this box leaves no drive checked, so Next has nothing to scan.
            w.Form.CheckEdit2.Checked = True
            Dim message As New Wizard.Answer("Select a Drive", "OK")
            w.Form.btn_StartScan.PerformClick()
            Assert.True(message.Seen)
            Assert.Equal(0, w.Form.Panel_First.Left)
        End Using
    End Sub

    <Fact>
    Public Sub Scan_SortsFilesIntoCategories_AndSumsThem()
        Using w As New Wizard()
            w.ScanFiles(1)
            ' Seven files of 256 bytes, the six in the scan folder and scratch.dat in the temp
            ' folder itself, make 1792 bytes, 1.75 KB; the three 1000-byte files aren't counted.
            Assert.Equal({"7 Unneeded Files | 1.75 KB Total Recoverable Space"}, w.Rows(w.Form.RichListView3))
            Assert.Equal({"a.bak", "b.log", "c.dmp", "d.gid", "scratch.dat", "e.tmp", "f.txt"},
                         {Array_Backups, Array_Logs, Array_MemDump, Array_TempHelp, Array_Temp, Array_Recycle}.SelectMany(Function(a) a.Cast(Of String)()))
        End Using
    End Sub

    <Fact>
    Public Sub Scan_OfANetworkDrive_WalksThatDrive()
        Using w As New Wizard()
            ' The drive is the scan folder itself, so scratch.dat above it is left out: six files
            ' of 256 bytes make 1536 bytes, 1.50 KB.
            w.UseDrives(w.MakeFiles())
            w.Form.RichListView1.Items(0).SubItems(0).Tag = "NETWORK"
            w.Scan(1)
            Assert.Equal({"6 Unneeded Files | 1.50 KB Total Recoverable Space"}, w.Rows(w.Form.RichListView3))
        End Using
    End Sub
End Class

Public Class ActionTests
    ''' <summary>
    ''' Run in order, so a skipped analysis doesn't stay skipped for the next scan.
    ''' </summary>
    <Theory>
    <InlineData(0, True, True)>
    <InlineData(1, True, False)>
    <InlineData(2, False, True)>
    Public Sub EachAction_ShowsItsSummaryRows(ByVal action As Integer, ByVal filesRow As Boolean, ByVal analysisRows As Boolean)
        Using w As New Wizard()
            w.UseDrives(w.Root, w.MakeFiles())
            w.Scan(action)
            Dim groups As List(Of String) = w.Form.RichListView3.Items.Select(Function(i) i.Group.HeaderText).ToList()
            Assert.Equal(filesRow, groups.Contains("Unnecessary Files"))
            ' Two drives are given, so the analysis adds one row for each.
            Assert.Equal(If(analysisRows, 2, 0), groups.Where(Function(g) g = "Disk Fragmentation").Count())
            If analysisRows Then Assert.Contains("Test (" & w.Root & ") | Fragmented 0.0%", w.Rows(w.Form.RichListView3))
        End Using
    End Sub

    <Fact>
    Public Sub Analysis_ShowsItsProgressOnTheDrivesRow()
        Using w As New Wizard()
            w.UseDrives(w.Root)
            Dim shown As New List(Of String)
            Using ticker As New Timer With {.Interval = 10}
                ' Sampled while Scan pumps messages, so it catches the drive's text between Run's
                ' steps of 10, 50 ms apart.
                AddHandler ticker.Tick, Sub() If w.Form.RichlistView2.Items.Count > 0 Then shown.Add(w.Form.RichlistView2.Items(0).SubItems(1).Text)
                ticker.Start()
                w.Scan(2)
            End Using
            Dim progress As IEnumerable(Of String) = shown.Where(Function(t) t.StartsWith("Fragmented")).Distinct()
            Assert.NotEmpty(progress.Except({"Fragmented 0.0%"}))
            ' The pattern admits 0, then 10 up to 90, then 100, the values Run reports.
            Assert.All(progress, Sub(t) Assert.Matches("^Fragmented (100|[1-9]?0)\.0%$", t))
        End Using
    End Sub
End Class
