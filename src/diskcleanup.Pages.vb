' Runs the disk-cleanup wizard form, which is three panels shown one at a time by moving the
' unwanted ones to Left = 30000. The load handler fills the drive list and restores saved choices
' from the registry. The start button resets the shared scan lists, copies the checked drives into
' parallel lists and starts BackgroundWorker1. When the worker finishes, its completion handler
' can run the drive analysis, then builds the result rows from the file arrays and those same
' drive lists. Several handlers write choices back to the registry so that the next load can
' restore them.
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System
Imports System.Runtime.InteropServices.Marshal
Imports DevExpress.XtraEditors.Controls
Imports Microsoft.Win32
Imports System.IO
Imports DevExpress.XtraEditors
Imports LidorSystems.IntegralUI.Lists
Imports LidorSystems.IntegralUI
Imports DDXLibrary

Partial Public Class diskcleanup
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs on the UI thread after the background scan ends and builds the results page from the
    ''' arrays the scan filled. It follows one of three paths. If _terminate is set, it clears the
    ''' arrays and shows no results. Otherwise it fills RichListView3 with a file summary row unless
    ''' the chosen task is index 2. It then adds one row per drive unless SkipDefrag is True.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted


        Dim TotalBytes As Long
        Dim LengthArray As ArrayList
        ' DoEvents lets the new caption paint before AnalyzeDriveList runs, since that call holds
        ' the UI thread until it returns.
        BarStaticItem1.Caption = "Please Wait..."
        Application.DoEvents()

        ' When SkipDefrag is False the drive analysis runs here, after the file scan, and the drive
        ' progress bar takes the place of the file-system one.
        If SkipDefrag = False Then
            Timer1.Enabled = False
            Progressbar_AnalyzeFS.Visible = False
            Progressbar_AnalyzeDrive.Visible = True

            'START DRIVE ANALYSIS
            AnalyzeDriveList()


        End If

        ' The progress list of drives is emptied here on every path, including the cancelled one.
        RichlistView2.Items.Clear()


        Gif_LoadTimer.Enabled = False
        LoadingGif.Visible = False

        'REPORT ALL FILES FOUND
        If _terminate = True Then
            ' Cancelled scans skip both report sections but still reach the OneClick check at
            ' skipfrag.
            Call ClearScannedArrays()
            GoTo skipfrag
        End If


        Progressbar_AnalyzeFS.Properties.Stopped = True
        BarStaticItem1.Caption = "Complete..."
        Timer1.Enabled = False

        ' Hides the first panel by moving it off-screen and shows the results panel in its place.
        Panel_First.Left = 30000
        Panel_Last.Left = 0

        btn_finish.Enabled = True

        Dim item1 As LidorSystems.IntegralUI.Lists.ListViewItem
        Dim subitem1 As LidorSystems.IntegralUI.Lists.ListViewSubItem



        ' Counts every entry across the six category arrays. For example, lists holding 3, 0, 1,
        ' 0, 2 and 4 paths give 10.
        Dim totalnumoffiles As Long = (Array_Backups.Count + Array_Logs.Count + Array_MemDump.Count + Array_Temp.Count + Array_TempHelp.Count + Array_Recycle.Count)
        ' TotalBytes adds up every entry of all six size lists and is passed as-is to ConvertBytes.
        ' As a Long local it starts at 0, so empty lists give 0.
        For x As Integer = 0 To 5
            ' Selects each size list in turn, pairing x with the same category order used for the
            ' counts above.
            Select Case x
                Case 0
                    LengthArray = Array_BackupsLength
                Case 1
                    LengthArray = Array_LogsLength
                Case 2
                    LengthArray = Array_MemDumpLength
                Case 3
                    LengthArray = Array_TempLength
                Case 4
                    LengthArray = Array_TempHelpLength

                Case 5
                    LengthArray = Array_RecycleLength
                Case Else
            End Select
            ' If a list is empty its loop body never runs, so it adds nothing to the total.
            For y As Integer = 0 To LengthArray.Count - 1
                TotalBytes += LengthArray(y)
            Next

        Next
        RichListView3.Items.Clear()

        ' Index 2 is the drive-only choice, so that path gets no file summary row, only the drive
        ' rows below.
        Select Case ImageComboBoxEdit1.SelectedIndex
            Case 0, 1

            Case 2
                GoTo skipfiles


        End Select

        item1 = New LidorSystems.IntegralUI.Lists.ListViewItem

        item1.SelectedImage = DDX.Common.GetFileImage("res_16x16_highlighted")
        item1.Image = DDX.Common.GetFileImage("res_16x16_highlighted")
        item1.Group = GetGroup("Unnecessary Files")
        item1.Checked = True
        ' The row's Tag keeps the raw file count. The second cell shows the same number formatted
        ' by CommaInteger, for example "10 Unneeded Files".
        item1.Tag = totalnumoffiles
        subitem1 = New LidorSystems.IntegralUI.Lists.ListViewSubItem
        subitem1.Text = DDX.Common.CommaInteger(totalnumoffiles, 0) & " Unneeded Files"
        item1.SubItems.Add(subitem1)

        subitem1 = New LidorSystems.IntegralUI.Lists.ListViewSubItem
        subitem1.Text = DDX.Common.ConvertBytes(TotalBytes, 2, True) & " Total Recoverable Space"
        item1.SubItems.Add(subitem1)
        RichListView3.Items.Add(item1)
skipfiles:

        ' SkipDefrag is cleared by PREPAREEVERYTHING at the start of each scan, so only code
        ' running during the scan can make this skip happen.
        If SkipDefrag = True Then GoTo skipfrag

        'REPORT ALL DRIVES THAT NEED DEFRAG, AND HOW BADLY
        Timer1.Enabled = False
        Application.DoEvents()
        ' DriveToScan, DrivetoScanLabel and DriveDFAnalysis are read with the same index i.
        ' DriveDFAnalysis must therefore hold at least as many entries as DriveToScan, in the same
        ' drive order.
        For i = 0 To DriveToScan.Count - 1
            item1 = New LidorSystems.IntegralUI.Lists.ListViewItem

            ' DriveToScan entries are the full drive names taken from RichListView1 item tags, for
            ' example "C:\".
            item1.Image = ExtractIcon(DriveToScan.Item(i), DDX.Declares.PixelDimension.Pixel16)
            item1.SelectedImage = ExtractIcon(DriveToScan.Item(i), DDX.Declares.PixelDimension.Pixel16)
            item1.Group = GetGroup("Disk Fragmentation")

            subitem1 = New LidorSystems.IntegralUI.Lists.ListViewSubItem
            subitem1.Text = DrivetoScanLabel(i)
            item1.SubItems.Add(subitem1)

            subitem1 = New LidorSystems.IntegralUI.Lists.ListViewSubItem
            subitem1.Text = DriveDFAnalysis.Item(i)
            item1.SubItems.Add(subitem1)

            item1.Checked = True
            RichListView3.Items.Add(item1)

        Next
skipfrag:

        ' In one-click mode the completion option is forced on and the finish button is clicked in
        ' code, so no user input is needed after the scan.
        If OneClick = True Then

            BarCheckItem1.Checked = True

            btn_finish.PerformClick()
        End If

    End Sub


    Private Sub diskclean_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The stored integer becomes the Boolean TopMost, so any nonzero value keeps the window on
        ' top.
        Me.TopMost = DDX.Registry.RegIntegerRead("Main", "AlwaysonTop", 0)
        DefaultLookAndFeel1.LookAndFeel.SetSkinStyle(DDX.Registry.RegStringRead("Main", "Skin", "iMaginary"))

    End Sub

    ''' <summary>
    ''' Saves the window state and bounds for the next run. Minimised is saved as Normal so the form
    ''' does not reopen minimised. A maximised window is saved as maximised but restored first, so
    ''' the size and position written below are the normal bounds.
    ''' </summary>
    Private Sub diskclean_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim tempstate As Integer

        Select Case Me.WindowState
            Case FormWindowState.Maximized
                tempstate = FormWindowState.Maximized
                Me.WindowState = FormWindowState.Normal


            Case FormWindowState.Minimized
                Me.Visible = True
                tempstate = FormWindowState.Normal
                Me.WindowState = FormWindowState.Normal

            Case FormWindowState.Normal
                tempstate = FormWindowState.Normal

        End Select

        ' Lets the restore from maximised or minimised take effect before Height, Width, Left and
        ' Top are read for saving.
        Application.DoEvents()
        DDX.Registry.RegIntegerWrite("DiskClean", "state", tempstate)
        DDX.Registry.RegIntegerWrite("DiskClean", "height", Me.Height)
        DDX.Registry.RegIntegerWrite("DiskClean", "width", Me.Width)
        DDX.Registry.RegIntegerWrite("DiskClean", "x", Me.Left)
        DDX.Registry.RegIntegerWrite("DiskClean", "y", Me.Top)

        ' Frees the scan results so nothing from this run stays in the shared arrays after the
        ' form closes.
        Call ClearScannedArrays()
    End Sub

    Private Sub diskclean_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Sets the window title and the three register buttons from the edition flags. If neither
        ' flag is set, the designer values stay.
        If register.isREGISTEREDFree Then
            btn_register1.Text = "Pro Edition"
            btn_register2.Text = "Pro Edition"
            btn_register3.Text = "Pro Edition"

            Me.Text = "Disk Defragmentation and Repair  -  XP Repair Pro Free"

        ElseIf register.isREGISTEREDFull = True Then
            Me.Text = "Disk Defragmentation and Repair  -  XP Repair Pro"
            btn_register1.Visible = False
            btn_register2.Visible = False
            btn_register3.Visible = False

        End If




        'RE-EXECUTING LAST ENV. SETTINGS
        CheckEdit4.Checked = DDX.Registry.RegIntegerRead("DiskClean", "RememberSettings", 1)
        ' Only when remembering is on are the saved task index and completion option restored.
        ' Setting the combo index here also raises its change handler, which writes the same value
        ' back.
        If CheckEdit4.Checked Then 'RE-EXECUTE
            ImageComboBoxEdit1.SelectedIndex = DDX.Registry.RegIntegerRead("DiskClean", "WhatToDo", 0)
            BarCheckItem1.Checked = DDX.Registry.RegIntegerRead("DiskClean", "UponCompletion", 0)
        End If


        DefaultLookAndFeel1.LookAndFeel.SetSkinStyle(DDX.Registry.RegStringRead("Main", "Skin", "iMaginary"))
        Call SetFormSizePosition()

        Me.Icon = DDX.Common.ReturnIcon(DDX.Common.GetFileImage("res_16x16_diskcleanup"))
        Dim item As LidorSystems.IntegralUI.Lists.ListViewItem
        Dim subitem As LidorSystems.IntegralUI.Lists.ListViewSubItem

        ' Lists only fixed, removable and network drives. Each drive sits in its own Try, so a
        ' drive that throws, such as one that is not ready when VolumeLabel is read, is left out
        ' while the rest still load.
        For Each drive As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives
            Try

                If drive.DriveType = IO.DriveType.Fixed Or drive.DriveType = IO.DriveType.Removable Or _
                    drive.DriveType = IO.DriveType.Network Then
                    item = New LidorSystems.IntegralUI.Lists.ListViewItem
                    subitem = New LidorSystems.IntegralUI.Lists.ListViewSubItem
                    item.Image = ExtractIcon(drive.Name, DDX.Declares.PixelDimension.Pixel16)
                    item.SelectedImage = ExtractIcon(drive.Name, DDX.Declares.PixelDimension.Pixel16)

                    Dim lbl As String = drive.VolumeLabel
                    If lbl = "" Then
                        lbl = "Local Disk"
                    End If


                    ' The first subitem's Tag marks the drive kind, and btn_StartScan copies it
                    ' into DrivetoScanType. Network drives are labelled through
                    ' GetDriveNetworkLabel instead of the volume label.
                    If drive.DriveType = IO.DriveType.Network Then
                        subitem.Tag = "NETWORK"
                        subitem.Text = GetDriveNetworkLabel(drive) & " (" & drive.Name & ")"
                    Else
                        subitem.Tag = "LOCAL"
                        subitem.Text = lbl & " (" & drive.Name & ")"
                    End If


                    item.SubItems.Add(subitem)


                    'CHECKED ON REM'D
                    If DDX.Registry.RegIntegerRead("DiskClean", "RememberSettings", 0) = 1 Then 'RE-EXECUTE

                        ' The saved per-drive choice is keyed by the display text written in
                        ' btn_StartScan, which is the label plus the drive name. A changed label
                        ' or letter, or a drive never saved, reads as the default 1.
                        Dim rescandrive As Integer = DDX.Registry.RegIntegerRead("DiskClean\Rescan", subitem.Text, 1)

                        If rescandrive <> 0 Then
                            item.Checked = True
                        Else
                            item.Checked = False
                        End If
                    Else
                        ' With remembering off, every listed drive starts checked.
                        item.Checked = True
                    End If


                    ' Only local drives get total and free size columns, so network rows carry one
                    ' subitem.
                    If drive.DriveType = IO.DriveType.Fixed Or drive.DriveType = IO.DriveType.Removable Then
                        subitem = New LidorSystems.IntegralUI.Lists.ListViewSubItem
                        subitem.Text = DDX.Common.ConvertBytes(drive.TotalSize, 2, True)
                        item.SubItems.Add(subitem)

                        subitem = New LidorSystems.IntegralUI.Lists.ListViewSubItem
                        subitem.Text = DDX.Common.ConvertBytes(drive.AvailableFreeSpace, 2, True)
                        item.SubItems.Add(subitem)

                    End If


                    ' The item Tag holds the drive root, for example "C:\". btn_StartScan reads it
                    ' as the drive to scan and trims it to "C:" for the progress list.
                    item.Tag = drive.Name
                    RichListView1.Items.Add(item)

                End If


            Catch ex As Exception

            End Try
        Next
        'DIRECT OPTIONS ONLY
        Try
            ' "/oneclick" on the command line marks OneClick and starts the scan straight away.
            ' The completion handler then finishes the job without user input.
            For Each strArg As String In Environment.GetCommandLineArgs
                If strArg = "/oneclick" Then
                    OneClick = True

                    Call btn_StartScan.PerformClick()
                    Me.WindowState = FormWindowState.Minimized

                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SimpleButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton6.Click

    End Sub
    ''' <summary>
    ''' Resets every piece of shared scan state before a new run. The drive lists are appended to in
    ''' btn_StartScan, so leftovers from an earlier run would shift the indexes the completion
    ''' handler pairs up.
    ''' </summary>
    Private Sub PREPAREEVERYTHING()
        _terminate = False
        SkipDefrag = False
        Call ClearScannedArrays()
        DriveToScan.Clear()
        DrivetoScanType.Clear()
        Progressbar_AnalyzeFS.Properties.Stopped = False

        RichlistView2.Items.Clear()
        DriveDFAnalysis.Clear()
        DrivetoScanLabel.Clear()



        CurrentDrive = 0

    End Sub

    Private Sub btn_StartScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_StartScan.Click

        ' Refuses to start without at least one checked drive, so the drive lists are never empty
        ' when the worker runs.
        If RichListView1.CheckedItems.Count < 1 Then
            ddxMsg.DisplayLocal("You must select at least one drive to be scanned.", "Select a Drive", ddxMsg.DDXButtons.OKOnly, DDX.Common.GetFileImage("res_32x32_info"), MessageBoxDefaultButton.Button1, "OK", "OK", "OK")
            Exit Sub
        End If


        ' The reset has to come before the loop below, which appends to the lists it clears.
        PREPAREEVERYTHING()

        Panel_First.Left = 30000
        Panel_Second.Left = 0


        Gif_LoadTimer.Enabled = True
        LoadingGif.Visible = True

        Dim item1 As LidorSystems.IntegralUI.Lists.ListViewItem
        Dim subitem1 As LidorSystems.IntegralUI.Lists.ListViewSubItem


        ' Walks the drives in list order and appends to DriveToScan, DrivetoScanType and
        ' DrivetoScanLabel together, so each index refers to the same drive in all three.
        For i = 0 To RichListView1.Items.Count - 1
            If RichListView1.Items(i).Checked = True Then
                DriveToScan.Add(RichListView1.Items(i).Tag)
                DrivetoScanType.Add(RichListView1.Items(i).SubItems(0).Tag)
                DrivetoScanLabel.Add(RichListView1.Items(i).SubItems(0).Text)
                item1 = New LidorSystems.IntegralUI.Lists.ListViewItem
                item1.Image = mod_diskclean.ExtractIcon(RichListView1.Items(i).Tag, DDX.Declares.PixelDimension.Pixel16)
                item1.SelectedImage = mod_diskclean.ExtractIcon(RichListView1.Items(i).Tag, DDX.Declares.PixelDimension.Pixel16)
                subitem1 = New LidorSystems.IntegralUI.Lists.ListViewSubItem
                subitem1.Text = RichListView1.Items(i).SubItems(0).Text
                item1.Tag = Strings.Left(RichListView1.Items(i).Tag, 2)
                item1.SubItems.Add(subitem1)

                subitem1 = New LidorSystems.IntegralUI.Lists.ListViewSubItem
                subitem1.Text = ""
                item1.SubItems.Add(subitem1)

                RichlistView2.Items.Add(item1)
                ' Stores this drive's checked state under its display text, 1 for checked and 0
                ' for unchecked. The load handler reads it back under the same text when
                ' remembering is on.
                My.Computer.Registry.SetValue(DDX.Common.SevenFixRegistry(True) & "\DiskClean\Rescan", RichListView1.Items(i).SubItems(0).Text, 1, Microsoft.Win32.RegistryValueKind.DWord)

            Else
                My.Computer.Registry.SetValue(DDX.Common.SevenFixRegistry(True) & "\DiskClean\Rescan", RichListView1.Items(i).SubItems(0).Text, 0, Microsoft.Win32.RegistryValueKind.DWord)
            End If
        Next



        'GET WHAT CATEGORY DOES USER WANT TO SCAN FOR
        Select Case ImageComboBoxEdit1.SelectedIndex
            ' Indexes 0 and 1 both scan the file system, with the file progress bar. Index 2 sets
            ' SCANFS to False and shows the drive progress bar instead.
            Case 0
                Progressbar_AnalyzeFS.Visible = True
                SCANFS = True
            Case 1
                Progressbar_AnalyzeFS.Visible = True
                SCANFS = True
            Case 2
                Progressbar_AnalyzeDrive.Visible = True
                SCANFS = False
        End Select

        ' Timer1 is switched off again in the completion handler once the worker finishes.
        Timer1.Enabled = True
        BackgroundWorker1.RunWorkerAsync()

    End Sub

    Private Sub SimpleButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton8.Click
        Me.Close()
    End Sub

    Private Sub SimpleButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton5.Click
        DDX.Common.LaunchHelpfile()
    End Sub


    Private Sub CheckEdit1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEdit1.CheckedChanged

        ' Checks every drive, then forces this box back to checked, which raises this handler once
        ' more with no further change. The box therefore acts as a "select all" action rather than
        ' a toggle.
        For i = 0 To RichListView1.Items.Count - 1
            RichListView1.Items(i).Checked = True

        Next
        CheckEdit1.Checked = True

        RichListView1.Focus()
        CheckEdit1.Focus()
    End Sub

    Private Sub CheckEdit2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEdit2.CheckedChanged
        ' Unchecks every drive and keeps this box unchecked, so each click acts as "select none".
        For i = 0 To RichListView1.Items.Count - 1
            RichListView1.Items(i).Checked = False
        Next
        CheckEdit2.Checked = False
        RichListView1.Focus()
        CheckEdit2.Focus()
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        ' Sets the flag read by the completion handler, which then clears the results instead of
        ' showing them, and returns to the first panel at once.
        _terminate = True

        Panel_First.Left = 0
        Panel_Second.Left = 30000

    End Sub

    Private Sub btn_ScantoFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ScantoFinish.Click

        Panel_First.Left = 30000
        Panel_Last.Left = 0

    End Sub

    Private Sub SimpleButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton4.Click
        ' Asks only while no stop has been requested. On Yes, closing runs FormClosed, which saves
        ' the window bounds and clears the arrays.
        If _terminate = False Then
            Dim dlgResult As System.Windows.Forms.DialogResult
            dlgResult = ddxMsg.DisplayLocal("Are you sure you want to stop the current scan and exit the disk cleaner?", "Cancel Disk Clean?", _
                                  ddxMsg.DDXButtons.YesNoCancel, DDX.Common.GetFileImage("res_32x32_diskclean"), System.Windows.Forms.MessageBoxDefaultButton.Button2, "Stop Scan", "Cancel", "OK")
            If dlgResult = Windows.Forms.DialogResult.Yes Then
                _terminate = True

                Me.Close()
            End If

        End If

    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Call DDX.Common.LaunchHelpfile()
    End Sub

    Private Sub SimpleButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton10.Click
        Dim dlgResult As System.Windows.Forms.DialogResult
        dlgResult = ddxMsg.DisplayLocal("You will have to rescan your system if you hit Back now.  Are you sure you want to go back?", "Go Back?", _
                              ddxMsg.DDXButtons.YesNoCancel, DDX.Common.GetFileImage("res_32x32_diskclean"), System.Windows.Forms.MessageBoxDefaultButton.Button2, "Go Back", "Cancel", "OK")
        ' Going back throws away the scan results, so a new scan must refill the arrays before the
        ' results page can show anything.
        If dlgResult = Windows.Forms.DialogResult.Yes Then

            Call ClearScannedArrays()

            Panel_Last.Left = 30000
            Panel_Second.Left = 30000
            Panel_First.Left = 0
        End If

    End Sub

    Private Sub SimpleButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton12.Click
        Me.Close()
    End Sub

    Private Sub SimpleButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton9.Click
        Call DDX.Common.LaunchHelpfile()
    End Sub


    Private Sub NavBarItem3_LinkClicked(ByVal sender As System.Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs)

    End Sub

    Private Sub SimpleButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub SimpleButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DDX.Common.LaunchHelpfile()

    End Sub

    Private Sub SimpleButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same as the confirmed Back action: clears the results and shows the first panel, but
        ' without asking.
        Call ClearScannedArrays()

        Panel_Last.Left = 30000
        Panel_Second.Left = 30000
        Panel_First.Left = 0
    End Sub

    Private Sub SimpleButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Stretches the last column to fill the rest of the client width. For example, a 500-pixel
    ''' client area with visible columns of 100 and 150 and spacing 2 gives 254 used, so the last
    ''' column becomes 245. If the others already fill the width, the last column is left as it is.
    ''' </summary>
    Private Sub RichListView1_ColumnResized(ByVal sender As Object, ByVal e As LidorSystems.IntegralUI.ObjectEventArgs) Handles RichListView1.ColumnResized
        Dim cwidth As Integer = 0

        For i = 0 To RichListView1.Columns.Count - 2
            If RichListView1.Columns(i).Visible = True Then
                cwidth = cwidth + (RichListView1.Columns(i).Width + RichListView1.ColumnSpacing)
            End If
        Next
        Dim rc As Rectangle = RichListView1.GetClientRect

        If rc.Width > cwidth Then
            RichListView1.Columns(RichListView1.Columns.Count - 1).Width = rc.Width - cwidth - 1
        End If
    End Sub

    ''' <summary>
    ''' Same fill rule as the column-resize handler, rerun whenever the list itself changes size.
    ''' </summary>
    Private Sub RichListView1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichListView1.Resize
        Dim cwidth As Integer = 0

        For i = 0 To RichListView1.Columns.Count - 2

            If RichListView1.Columns(i).Visible = True Then
                cwidth = cwidth + (RichListView1.Columns(i).Width + RichListView1.ColumnSpacing)

            End If
        Next


        Dim rc As Rectangle = RichListView1.GetClientRect
        If rc.Width > cwidth Then
            RichListView1.Columns(RichListView1.Columns.Count - 1).Width = rc.Width - cwidth - 1
        End If
    End Sub

    ''' <summary>
    ''' Same last-column fill rule as for RichListView1, applied to the progress list.
    ''' </summary>
    Private Sub RichlistView2_ColumnResized(ByVal sender As Object, ByVal e As LidorSystems.IntegralUI.ObjectEventArgs) Handles RichlistView2.ColumnResized
        Dim cwidth As Integer = 0

        For i = 0 To RichlistView2.Columns.Count - 2
            If RichlistView2.Columns(i).Visible = True Then
                cwidth = cwidth + (RichlistView2.Columns(i).Width + RichlistView2.ColumnSpacing)
            End If
        Next
        Dim rc As Rectangle = RichlistView2.GetClientRect
        If rc.Width > cwidth Then
            RichlistView2.Columns(RichlistView2.Columns.Count - 1).Width = rc.Width - cwidth - 1
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the progress list's last-column fill after the control resizes.
    ''' </summary>
    Private Sub RichlistView2_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichlistView2.Resize
        Dim cwidth As Integer = 0

        For i = 0 To RichlistView2.Columns.Count - 2

            If RichlistView2.Columns(i).Visible = True Then
                cwidth = cwidth + (RichlistView2.Columns(i).Width + RichlistView2.ColumnSpacing)
            End If
        Next
        Dim rc As Rectangle = RichlistView2.GetClientRect
        If rc.Width > cwidth Then
            RichlistView2.Columns(RichlistView2.Columns.Count - 1).Width = rc.Width - cwidth - 1
        End If
    End Sub

    ''' <summary>
    ''' Same last-column fill rule, applied to the results list.
    ''' </summary>
    Private Sub RichListView3_ColumnResized(ByVal sender As Object, ByVal e As LidorSystems.IntegralUI.ObjectEventArgs) Handles RichListView3.ColumnResized
        Dim cwidth As Integer = 0

        For i = 0 To RichListView3.Columns.Count - 2
            If RichListView3.Columns(i).Visible = True Then
                cwidth = cwidth + (RichListView3.Columns(i).Width + RichListView3.ColumnSpacing)
            End If
        Next
        Dim rc As Rectangle = RichListView3.GetClientRect
        If rc.Width > cwidth Then
            RichListView3.Columns(RichListView3.Columns.Count - 1).Width = rc.Width - cwidth - 1
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the results list's last-column fill after the control resizes.
    ''' </summary>
    Private Sub RichListView3_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichListView3.Resize
        Dim cwidth As Integer = 0

        For i = 0 To RichListView3.Columns.Count - 2
            If RichListView3.Columns(i).Visible = True Then
                cwidth = cwidth + (RichListView3.Columns(i).Width + RichListView3.ColumnSpacing)
            End If
        Next
        Dim rc As Rectangle = RichListView3.GetClientRect
        If rc.Width > cwidth Then
            RichListView3.Columns(RichListView3.Columns.Count - 1).Width = rc.Width - cwidth - 1
        End If
    End Sub


    Private Sub CheckEdit4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckEdit4.CheckedChanged
        ' Saves CheckState as an integer: 0 for unchecked, 1 for checked, 2 for indeterminate. The
        ' load handler reads this key to decide whether to restore saved choices.
        DDX.Registry.RegIntegerWrite("DiskClean", "RememberSettings", CheckEdit4.CheckState)
    End Sub

    Private Sub ImageComboBoxEdit1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImageComboBoxEdit1.SelectedIndexChanged
        ' Saves the chosen task index. It is restored on load only when RememberSettings is on.
        DDX.Registry.RegIntegerWrite("DiskClean", "WhatToDo", ImageComboBoxEdit1.SelectedIndex)

    End Sub
End Class
