' Finds cleanup candidates on the selected drives, and runs fragmentation analysis and
' defragmentation per drive while reporting progress on the form. BackgroundWorker1_DoWork walks
' each drive, stores its geometry in shared fields and calls ScanFolder. ScanFolder recurses
' through folders and files each match into a category's parallel lists, while Timer1 polls
' CurrentFile and CurrentDrive to update the display. AnalyzeDriveList and DefragDriveList set
' CurrentDriveRow and DriveCurrentScan for each drive, post a handler with BeginInvoke, then pump
' DoEvents until the handler clears NeedtoWait. The shared _terminate flag is checked by the scan,
' the timer and the wrapper's terminate callback.
#Region "Imports"

Imports System.IO
Imports DDXLibrary
Imports LidorSystems.IntegralUI.Lists
Imports DevExpress.XtraBars

#End Region


Partial Public Class diskcleanup
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"
    ''' <summary>
    ''' DriveToScan, DrivetoScanLabel and DrivetoScanType are read at the same index x, and DoWork
    ''' compares DrivetoScanType(x) with "NETWORK" or "LOCAL".
    ''' </summary>
    Dim DriveToScan As New ArrayList
    Dim DrivetoScanLabel As New ArrayList
    Dim DrivetoScanType As New ArrayList
    ''' <summary>
    ''' Set by the drive loops before each handler is posted; the handlers pass it to the wrapper
    ''' and the progress captions show it.
    ''' </summary>
    Public Shared DriveCurrentScan As String
    ''' <summary>
    ''' Gets one entry per analysis that returns, so a drive whose analysis throws adds nothing and
    ''' later entries no longer line up with DriveToScan.
    ''' </summary>
    Dim DriveDFAnalysis As New ArrayList
    ''' <summary>
    ''' DoWork sets this to True when option 1 is selected; nothing in this code sets it back to
    ''' False.
    ''' </summary>
    Public Shared SkipDefrag As Boolean
    ''' <summary>
    ''' These geometry fields are filled by GetDiskFreeSpace and GetDiskFreeSpaceEx for local drives
    ''' in DoWork, and Timer1 reads them.
    ''' </summary>
    Public Shared DrivesectorsPerCluster As Int32
    Public Shared DrivebytesPerSector As Int32
    Public Shared DrivenumberOfFreeClusters As Int32
    Public Shared DrivetotalNumberOfClusters As Int64
    Public Shared DrivefreeBytesToCaller As Int64
    Public Shared DrivetotalNumberOfBytes As Int64
    Public Shared DrivetotalNumberOfFreeBytes As Int64
    Public Shared DrivefreeBytestoCaller2 As Int64
    Public Shared DrivetotalNumberOfBytes2 As Int64
    Public Shared DrivetotalNumberOfFreeBytes2 As Int64
    ''' <summary>
    ''' Total bytes divided by total clusters; for example 4,096,000 bytes over 1,000 clusters gives
    ''' 4,096 bytes per cluster.
    ''' </summary>
    Public Shared DriveClusterSize As Int64
    ''' <summary>
    ''' Read by the terminate callback, ScanFolder, Timer1 and DoWork; defrag_handler resets it to
    ''' False before each volume.
    ''' </summary>
    Private _terminate As Boolean = False


    ''' <summary>
    ''' Creates the form lazily and makes a new one once the cached form is disposed;
    ''' m_InitializingDefInstance is True only while the constructor runs.
    ''' </summary>
    Public Shared Property DefInstance() As diskcleanup
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New diskcleanup()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As diskcleanup)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        ' Skins are enabled before InitializeComponent builds the form's controls.
        DevExpress.Skins.SkinManager.EnableFormSkins()
        InitializeComponent()
    End Sub

#End Region
    
#Region "Private Delegate Functions"

    ''' <summary>
    ''' Progress callback from the wrapper; Invoke runs update_progress_handler on the control's
    ''' thread and blocks until it returns.
    ''' </summary>
    Private Sub update_analyze(progress As udefrag_wrapper.UdefragProgress)
        Progressbar_AnalyzeDrive.Invoke(New update_progress_delegate(AddressOf update_progress_handler), progress)
    End Sub

    Private Sub update_defrag(progress As udefrag_wrapper.UdefragProgress)
        defrag_progress.Invoke(New update_progress_delegate(AddressOf update_progress_handler), progress)
    End Sub

    ''' <summary>
    ''' The wrapper calls this to ask whether to abort; it simply copies _terminate into abort.
    ''' </summary>
    Private Sub terminate(ByRef abort As Boolean)
        abort = _terminate
    End Sub

    ''' <summary>
    ''' When Panel_Last sits at Left 0 the defragmentation bar is updated, otherwise the analysis
    ''' bar and the current row are; a percentage of 12.34 is shown as "Fragmented 12.3%".
    ''' </summary>
    Private Sub update_progress_handler(progress As udefrag_wrapper.UdefragProgress)
        If Panel_Last.Left = 0 Then
            defrag_progress.Position = progress.Percentage
            BarStaticItem1.Caption = "Disk Volume (" & DriveCurrentScan & ")  " & defrag_progress.Position & "%"
        Else
            Progressbar_AnalyzeDrive.Position = progress.Percentage
            BarStaticItem1.Caption = "Disk Volume (" & DriveCurrentScan & ")  " & String.Format("Fragmented {0:0.0}%", progress.Percentage)
            ' CurrentDriveRow is the row of the drive being processed. The loop that queued the
            ' handler sets it.
            RichlistView2.Items(CurrentDriveRow).SubItems(1).Text = String.Format("Fragmented {0:0.0}%", progress.Percentage)
        End If
        ' Lets the form repaint while the wrapper is still working on the UI thread.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread from the BeginInvoke in AnalyzeDriveList; setting NeedtoWait first
    ''' keeps that loop pumping until the analysis ends.
    ''' </summary>
    Private Sub analyze_handler()
        Try
            NeedtoWait = True
            Progressbar_AnalyzeDrive.Position = 0
            Application.DoEvents()
            RichlistView2.Items(CurrentDriveRow).SubItems(1).Text = "Analyzing Fragmentation"
            Application.DoEvents()
            ' Blocks until the volume is analyzed, calling update_analyze for progress and
            ' terminate to check for a stop request.
            Dim max As Double = udefrag_wrapper.Udefrag.AnalyzeVolume(DriveCurrentScan, New udefrag_wrapper.UdefragCallbackDelegate(AddressOf update_analyze), New udefrag_wrapper.UdefragTerminateDelegate(AddressOf terminate))
            DriveDFAnalysis.Add(String.Format("Fragmented {0:0.0}%", max * 4.2))
        Catch ex As udefrag_wrapper.UdefragException
            MsgBox(ex.Message)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This sits outside the Try, so NeedtoWait is cleared after a caught failure too.
        ' Otherwise AnalyzeDriveList would keep looping on DoEvents.
        NeedtoWait = False
    End Sub

    ''' <summary>
    ''' Same handshake as analyze_handler, but it records no result; clearing _terminate first means
    ''' a stop request made before this drive starts is dropped.
    ''' </summary>
    Private Sub defrag_handler()
        Try
            NeedtoWait = True
            defrag_progress.Position = 0
            Application.DoEvents()
            Application.DoEvents()
            _terminate = False
            udefrag_wrapper.Udefrag.DefragVolume(DriveCurrentScan, New udefrag_wrapper.UdefragCallbackDelegate(AddressOf update_defrag), New udefrag_wrapper.UdefragTerminateDelegate(AddressOf terminate))
        Catch ex As udefrag_wrapper.UdefragException
            MsgBox(ex.Message)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        NeedtoWait = False
    End Sub

#End Region

#Region "Drive Analysis"

    ''' <summary>
    ''' Depends on NeedtoWait being False before each post; Do...Loop While always runs DoEvents
    ''' once, which lets the posted handler run. An empty DriveToScan skips straight to the
    ''' completion text.
    ''' </summary>
    Private Sub AnalyzeDriveList()
        OldDriveRow = 0
        CurrentDriveRow = 0
        NeedtoWait = False
        Dim x As Integer
        For x = 0 To DriveToScan.Count - 1
            ' The handlers use CurrentDriveRow to choose which row of RichlistView2 to update.
            CurrentDriveRow = x
            DriveCurrentScan = DriveToScan(x)
            lbl_progress.Text = "Please wait for the analysis to complete."
            BarStaticItem1.Caption = "Performing Fragmentation Analysis of Drive " & DriveCurrentScan
            ' BeginInvoke queues the handler instead of calling it, so it runs from within the
            ' DoEvents loop below.
            BeginInvoke(New analyze_delegate(AddressOf analyze_handler))
            Do
                Application.DoEvents()
            Loop While NeedtoWait
        Next
        RichlistView2.Enabled = True
        lbl_progress.Text = "Analysis complete."
        BarStaticItem1.Caption = "Drive Fragmentation Analysis Complete"
    End Sub

    ''' <summary>
    ''' Follows the same post-and-pump pattern as AnalyzeDriveList, one drive at a time, but writes
    ''' no per-row status.
    ''' </summary>
    Private Sub DefragDriveList()
        OldDriveRow = 0
        CurrentDriveRow = 0
        NeedtoWait = False
        Dim x As Integer
        For x = 0 To DriveToScan.Count - 1
            CurrentDriveRow = x
            DriveCurrentScan = DriveToScan(x)
            BarStaticItem1.Caption = "Performing Defragmentation of Drive " & DriveCurrentScan
            BeginInvoke(New defrag_delegate(AddressOf defrag_handler))
            Do
                Application.DoEvents()
            Loop While NeedtoWait
        Next
        BarStaticItem1.Caption = "Defragmentation Complete"
    End Sub

#End Region

#Region "Form Related Items"

    Private Sub SetFormSizePosition()

        ' Windows registry value names ignore case, so the "firstloadsize" written below is the
        ' same value as the "Firstloadsize" read here. On first load the form is centered and the
        ' flag is set.
        If DDX.Registry.RegIntegerRead("DiskClean", "Firstloadsize", 0) = 1 Then
            ' A stored X of 0 counts as no saved position, so the form is centered instead.
            If DDX.Registry.RegIntegerRead("DiskClean", "X", 0) = 0 Then
                Me.StartPosition = FormStartPosition.CenterScreen
                Me.Left = Me.Left + (Me.Width / 2) - (Me.Width / 2)
                Me.Top = Me.Top + (Me.Height / 2) - (Me.Height / 2)
            Else
                Me.Left = DDX.Registry.RegIntegerRead("DiskClean", "X", 0)
                Me.Top = DDX.Registry.RegIntegerRead("DiskClean", "Y", 0)
            End If
        Else
            Me.StartPosition = FormStartPosition.CenterScreen
            DDX.Registry.RegIntegerWrite("DiskClean", "firstloadsize", 1)
        End If
        ' Any nonzero AlwaysonTop value makes the form TopMost.
        If DDX.Registry.RegIntegerRead("Main", "AlwaysonTop", 0) = 0 Then
            Me.TopMost = False
        Else
            Me.TopMost = True
        End If

    End Sub

#End Region

    Private Sub ShowMoreInfo()
        ' The file count is taken from the Tag of the first item in RichListView3. At 5,000 or
        ' more the user must confirm before disklist opens.
        Dim cItems As Integer = CType(RichListView3.Items(0).Tag, Integer)
        If cItems >= 5000 Then
            Dim result As MsgBoxResult = MsgBox("There are greater than 10,000 files to load.  This could take awhile to load all of these items.  Would you like to continue anyways?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Large List")
            If result = MsgBoxResult.Yes Then
                disklist.ShowDialog()
            End If
        Else
            disklist.ShowDialog()
        End If
    End Sub

#Region "Subs"
    ''' <summary>
    ''' On Error Resume Next makes a failing statement fall through to the next one, so one
    ''' unreadable file or folder does not end the recursion.
    ''' </summary>
    Private Sub ScanFolder(oDir As DirectoryInfo)
        On Error Resume Next
        Dim oFile As FileInfo
        Dim oSubDir As DirectoryInfo
        For Each oFile In oDir.GetFiles()
            ' Timer1 shows this value as the caption, so the display shows the folder rather than
            ' the file.
            CurrentFile = oDir.FullName
            ' The OS version decides which recycle folder name is matched. InStr returns a
            ' position, and any nonzero position counts as True.
            Select Case DDX.Common.GetOSVersion()
                Case "Vista", "2007", "2008"
                    If InStr(oDir.FullName, DDX.Common.SystemDrive & "$Recycle.Bin") Then 'for cleaning of the recycle bin.
                        ' GoTo SKIPP also skips the category checks below, so desktop.ini and
                        ' INFO2 inside the recycle folder are never listed anywhere.
                        If oFile.Name = "desktop.ini" Then GoTo SKIPP
                        If oFile.Name = "INFO2" Then GoTo SKIPP
                        ' Each category keeps five parallel lists (name, folder, type description,
                        ' enabled flag "1", length) that share one index, so all five adds must
                        ' stay together.
                        Array_Recycle.Add(oFile.Name)
                        Array_RecycleFolder.Add(oDir.FullName)
                        Array_RecycleMime.Add(GetFiletypeDescription(oFile.FullName))
                        Array_RecycleEnabled.Add("1")
                        Array_RecycleLength.Add(oFile.Length)
                        GoTo SKIPP
                    End If
                Case "XP", "2K", "NT4"
                    If InStr(oDir.FullName, DDX.Common.SystemDrive & "RECYCLER") Then 'for cleaning of the recycle bin.
                        If oFile.Name = "desktop.ini" Then GoTo SKIPP
                        If oFile.Name = "INFO2" Then GoTo SKIPP
                        Array_Recycle.Add(oFile.Name)
                        Array_RecycleFolder.Add(oDir.FullName)
                        Array_RecycleMime.Add(GetFiletypeDescription(oFile.FullName))
                        Array_RecycleEnabled.Add("1")
                        Array_RecycleLength.Add(oFile.Length)
                        GoTo SKIPP
                    End If
                Case Else 'for win9x, me
                    If InStr(oDir.FullName, DDX.Common.SystemDrive & "RECYCLED") Then 'for cleaning of the recycle bin.
                        If oFile.Name = "desktop.ini" Then GoTo SKIPP
                        If oFile.Name = "INFO2" Then GoTo SKIPP
                        Array_Recycle.Add(oFile.Name)
                        Array_RecycleFolder.Add(oDir.FullName)
                        Array_RecycleMime.Add(GetFiletypeDescription(oFile.FullName))
                        Array_RecycleEnabled.Add("1")
                        Array_RecycleLength.Add(oFile.Length)
                        GoTo SKIPP
                    End If
            End Select

            ' Only files directly in the temp folder match this exact comparison; files in its
            ' subfolders go through the extension checks instead.
            If oDir.FullName = My.Computer.FileSystem.SpecialDirectories.Temp Then
                Array_Temp.Add(oFile.Name)
                Array_TempFolder.Add(oDir.FullName)
                Array_TempMime.Add(GetFiletypeDescription(oFile.FullName))
                Array_TempEnabled.Add("1")
                Array_TempLength.Add(oFile.Length)
            Else
                ' The extension is lowercased, so ".BAK" and ".bak" land in the same category.
                Select Case LCase(oFile.Extension)
                    Case ".bak", ".old", ".backup"
                        'returns Array_Backups()
                        Array_Backups.Add(oFile.Name)
                        Array_BackupsFolder.Add(oDir.FullName)
                        Array_BackupsMime.Add(GetFiletypeDescription(oFile.FullName))
                        Array_BackupsEnabled.Add("1")
                        Array_BackupsLength.Add(oFile.Length)
                        GoTo SKIPP
                    Case ".log", ".err"
                        ' A log is dropped if its name occurs anywhere in IgnoredLogs, contains
                        ' ".LOG" or ".dat.log", or lies under a path containing "program files".
                        ' For example, setup.log under C:\Program Files\App is never listed.
                        If InStr(IgnoredLogs, LCase(oFile.Name)) = 0 Then
                            If InStr(oFile.Name, ".LOG") = 0 Then
                                If InStr(LCase(oFile.Name), ".dat.log") = 0 Then
                                    If InStr(LCase(oFile.FullName), "program files") = 0 Then
                                        'returns Array_Logs()
                                        Array_Logs.Add(oFile.Name)
                                        Array_LogsFolder.Add(oDir.FullName)
                                        Array_LogsMime.Add(GetFiletypeDescription(oFile.FullName))
                                        Array_LogsEnabled.Add("1")
                                        Array_LogsLength.Add(oFile.Length)
                                    End If
                                End If
                            End If
                        End If
                    Case ".dmp" 'returns Array_MemDump()
                        Array_MemDump.Add(oFile.Name)
                        Array_MemDumpFolder.Add(oDir.FullName)
                        Array_MemDumpMime.Add(GetFiletypeDescription(oFile.FullName))
                        Array_MemDumpEnabled.Add("1")
                        Array_MemDumpLength.Add(oFile.Length)
                    Case ".gid"
                        'returns Array_TempHelp()
                        Array_TempHelp.Add(oFile.Name)
                        Array_TempHelpFolder.Add(oDir.FullName)
                        Array_TempHelpMime.Add(GetFiletypeDescription(oFile.FullName))
                        Array_TempHelpEnabled.Add("1")
                        Array_TempHelpLength.Add(oFile.Length)
                    Case ".tmp", ".temp", ".temporary"
                        'returns Array_Temp()
                        Array_Temp.Add(oFile.Name)
                        Array_TempFolder.Add(oDir.FullName)
                        Array_TempMime.Add(GetFiletypeDescription(oFile.FullName))
                        Array_TempEnabled.Add("1")
                        Array_TempLength.Add(oFile.Length)
                End Select
            End If

SKIPP:
            ' Checked after each file; the subfolder loop checks again before each recursion, so a
            ' stop request unwinds the whole tree.
            If _terminate = True Then Exit Sub
        Next


        For Each oSubDir In oDir.GetDirectories()
            If _terminate = False Then
                ScanFolder(oSubDir)
            Else
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs on the UI thread and reads fields that the worker writes. While SCANFS is False nothing
    ''' is shown, and any exception, such as a row index past the list, is ignored.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Progressbar_AnalyzeDrive.Properties.Maximum = DrivetotalNumberOfClusters
        Try
            Select Case SCANFS
                Case False ' if we are scanning the recycle bin, we dont show this
                Case True 'scanning harddisk
                    BarStaticItem1.Caption = CurrentFile
                    If _terminate Then Exit Sub
                    ' For drive 0 only its own row is set; for later drives the row before is
                    ' marked "Complete".
                    If CurrentDrive = 0 Then
                        RichlistView2.Items(CurrentDrive).SubItems(1).Text = "Scanning Master File Table"
                    Else
                        RichlistView2.Items(CurrentDrive - 1).SubItems(1).Text = "Complete"
                        RichlistView2.Items(CurrentDrive).SubItems(1).Text = "Scanning Master File Table"
                    End If
                    lbl_progress.Text = "Drive Geometry: " & DriverootPathName & ControlChars.NewLine & "contains " & DrivebytesPerSector & " Bytes per Sector in " & DDX.Common.CommaInteger(DrivetotalNumberOfClusters * DrivesectorsPerCluster, 0) & " Total Clusters"
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Option 2 leaves the loop before any drive is scanned, and option
    ''' 1 sets SkipDefrag and then scans as usual.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        'Dispatch scan items:
        Dim x As Integer
        For x = 0 To DriveToScan.Count - 1
            Select Case ImageComboBoxEdit1.SelectedIndex
                Case 0 'Analyze
                Case 1 'Skip Analyze
                    SkipDefrag = True
                Case 2 'Leave alone
                    Exit For
            End Select
            Select Case DrivetoScanType(x)
                Case "NETWORK"
                    SCANFS = True
                    DriverootPathName = DriveToScan(x)
                Case "LOCAL"
                    SCANFS = False
                    DriverootPathName = DriveToScan(x)
                    ' Only local drives have their geometry queried; network drives keep the
                    ' values from an earlier local drive.
                    Win32API.GetDiskFreeSpace(DriverootPathName, DrivesectorsPerCluster, DrivebytesPerSector, DrivenumberOfFreeClusters, DrivetotalNumberOfClusters)
                    Win32API.GetDiskFreeSpaceEx(DriverootPathName, DrivefreeBytesToCaller, DrivetotalNumberOfBytes, DrivetotalNumberOfFreeBytes)
                    DriveClusterSize = (DrivetotalNumberOfBytes / DrivetotalNumberOfClusters) 'gives us #of bytes per cluster
                    For DriveCurrentBytePOS = 0 To DriveClusterSize
                    Next
            End Select
            ' Set to True after the type branch for every scanned drive, so Timer1 reports
            ' progress during each ScanFolder call.
            SCANFS = True
            Dim objInfo As DirectoryInfo = New DirectoryInfo(DriverootPathName)
            ScanFolder(objInfo)
            ' Timer1 uses this count to choose rows; this loop never resets it.
            CurrentDrive = CurrentDrive + 1
            If _terminate Then Exit Sub
        Next
    End Sub


    ' Find a group element in the ListView.
    Private Function GetGroup(ByVal key As String) As LidorSystems.IntegralUI.Lists.ListViewGroup
        ' Returns the first group whose HeaderText equals key, so with duplicate headers later
        ' groups are never found; returns Nothing when none match.
        Dim lvg As LidorSystems.IntegralUI.Lists.ListViewGroup
        For Each lvg In RichListView3.Groups
            If lvg.HeaderText = key Then
                Return lvg
            End If
        Next
        Return Nothing
    End Function


#End Region

End Class
