' Declares the shell32 and user32 calls used to read file type names and icons and to empty the
' Recycle Bin, along with shared scan state and small helpers built on them. Each scan category
' owns five lists: the entries, their folders, MIME types, enabled flags and lengths.
' ClearScannedArrays empties all of these lists except Array_File. The running totals and current
' drive and file are module-level, so every caller reads and writes the same values. The helpers
' fill an SHFILEINFO, pass it to SHGetFileInfo and read back the type name or icon handle.
Imports System.Runtime.InteropServices

Module mod_diskclean

#Region "Declarations"
    '/* ///////////////////// DIVERSE //////////////////////////////////////////////////////// */

    Private Const MAX_PATH As Integer = 260

    ''' <summary>
    ''' The strings are marshalled ByValTStr with fixed sizes, so the structure carries inline
    ''' buffers. Because Declare marshals strings as ANSI, Marshal.SizeOf gives 4+4+4+260+80 = 352
    ''' bytes.
    ''' </summary>
    Public Structure SHFILEINFO
        Dim hIcon As Integer  '  : hIcon = icon handle
        Dim iIcon As Integer  ' : iIcon = Icon resource Index
        Dim dwAttributes As Integer  ' : dwAttributes = SFGAO_ flags
        <VBFixedString(MAX_PATH), MarshalAs(UnmanagedType.ByValTStr, SizeConst:=MAX_PATH)> Dim szDisplayName As String
        <VBFixedString(80), MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)> Dim szTypeName As String
    End Structure

    ''' <summary>
    ''' SHGFI_LARGEICON is zero, so passing SHGFI_ICON alone asks for the large icon, and only
    ''' Or-ing in SHGFI_SMALLICON changes the size.
    ''' </summary>
    Public Const SHGFI_ICON As Integer = &H100
    Public Const SHGFI_TYPENAME As Integer = &H400
    Public Const SHGFI_SMALLICON As Integer = &H1
    Public Const SHGFI_LARGEICON As Integer = &H0


    ''' <summary>
    ''' These are distinct bits, so adding them equals Or-ing them: 1+4+2 = 7. They are declared
    ''' Long but passed to an Integer parameter.
    ''' </summary>
    Public Const SHERB_NOCONFIRMATION As Long = &H1
    Public Const SHERB_NOPROGRESSUI As Long = &H2
    Public Const SHERB_NOSOUND As Long = &H4

    ''' <summary>
    ''' The "A" aliases are the ANSI entry points, which matches the ANSI string marshalling that
    ''' Declare uses by default.
    ''' </summary>
    Declare Function SHGetFileInfo Lib "shell32.dll" Alias "SHGetFileInfoA" (ByVal pszPath As String, ByVal dwFileAttributes As Integer, ByRef psfi As SHFILEINFO, ByVal cbFileInfo As Integer, ByVal uFlags As Integer) As Integer
    Declare Function SHEmptyRecycleBin Lib "shell32.dll" Alias "SHEmptyRecycleBinA" (ByVal hWnd As Integer, ByVal pszRootPath As String, ByVal dwFlags As Integer) As Integer
    ''' <summary>
    ''' Frees the icon handle that SHGetFileInfo creates when SHGFI_ICON is set.
    ''' </summary>
    Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As Integer) As Integer

#End Region



#Region "Arrays for Scan"
    ''' <summary>
    ''' Array_File is not emptied by ClearScannedArrays, so its contents outlive a clear.
    ''' </summary>
    Public Array_File As New ArrayList
    Public Array_Ignored As New ArrayList
    Public Array_IgnoredFolder As New ArrayList
    Public Array_IgnoredMime As New ArrayList
    Public Array_IgnoredEnabled As New ArrayList
    Public Array_IgnoredLength As New ArrayList

    Public Array_Backups As New ArrayList
    Public Array_BackupsFolder As New ArrayList
    Public Array_BackupsMime As New ArrayList
    Public Array_BackupsEnabled As New ArrayList
    Public Array_BackupsLength As New ArrayList

    Public Array_Logs As New ArrayList
    Public Array_LogsFolder As New ArrayList
    Public Array_LogsMime As New ArrayList
    Public Array_LogsEnabled As New ArrayList
    Public Array_LogsLength As New ArrayList

    Public Array_MemDump As New ArrayList
    Public Array_MemDumpFolder As New ArrayList
    Public Array_MemDumpMime As New ArrayList
    Public Array_MemDumpEnabled As New ArrayList
    Public Array_MemDumpLength As New ArrayList

    Public Array_TempHelp As New ArrayList
    Public Array_TempHelpFolder As New ArrayList
    Public Array_TempHelpMime As New ArrayList
    Public Array_TempHelpEnabled As New ArrayList
    Public Array_TempHelpLength As New ArrayList

    Public Array_Temp As New ArrayList
    Public Array_TempFolder As New ArrayList
    Public Array_TempMime As New ArrayList
    Public Array_TempEnabled As New ArrayList
    Public Array_TempLength As New ArrayList

    Public Array_Recycle As New ArrayList
    Public Array_RecycleFolder As New ArrayList
    Public Array_RecycleMime As New ArrayList
    Public Array_RecycleEnabled As New ArrayList
    Public Array_RecycleLength As New ArrayList


#End Region


    '/* ///////////////////// DECLARES/VAR NECESSARIE PER LA SCANSIONE DEL DRIVE //////////////////////////////////////////////////////// */
    Public TotalRemovedFiles As Long
    Public TotalRemovedBytes As Long

    Public TotalIgnoredFiles As Long
    Public TotalIgnoredBytes As Long

    Public CurrentDrive As Integer

    Public CurrentFile As String

    Public DefMimeType As String = "text/plain"
    ''' <summary>
    ''' Holds one space-separated string of lower-case file names rather than a list.
    ''' </summary>
    Public IgnoredLogs As String = "sti_trace.log wiadebug.log wiaservc.log windowsupdate.log userenv.log reportingevents.log"


    ''' <summary>
    ''' Returns the shell's type name for an existing file. It returns "Unknown" when the path is
    ''' not a file, including a directory, and also when any exception occurs.
    ''' </summary>
    Public Function GetFiletypeDescription(ByVal Filename As String) As String
        Try
            If System.IO.File.Exists(Filename) Then
                Dim sfi As New SHFILEINFO()
                Dim cbFileInfo As Integer
                Dim MaxFilename As Integer = 259
                Dim MaxDescription As Integer = 79

                ' Both buffers are filled with 260 and 80 null characters, matching the SizeConst
                ' values.
                sfi.szDisplayName = New String(CChar(vbNullChar), MaxFilename + 1)
                sfi.szTypeName = New String(CChar(vbNullChar), MaxDescription + 1)
                cbFileInfo = Marshal.SizeOf(sfi)

                ' The return value is ignored. If the call fills nothing, szTypeName stays all
                ' nulls and the trim below yields an empty string, not "Unknown".
                SHGetFileInfo(Filename, 0, sfi, cbFileInfo, SHGFI_TYPENAME)

                Return sfi.szTypeName.Trim(New Char() {CChar(vbNullChar)})

            End If
        Catch ex As Exception

        End Try

        Return "Unknown"
    End Function




    Public Sub ClearScannedArrays()
        Array_Backups.Clear()
        Array_BackupsFolder.Clear()
        Array_BackupsMime.Clear()
        Array_BackupsEnabled.Clear()
        Array_BackupsLength.Clear()

        Array_Logs.Clear()
        Array_LogsFolder.Clear()
        Array_LogsMime.Clear()
        Array_LogsEnabled.Clear()
        Array_LogsLength.Clear()

        Array_MemDump.Clear()
        Array_MemDumpFolder.Clear()
        Array_MemDumpMime.Clear()
        Array_MemDumpEnabled.Clear()
        Array_MemDumpLength.Clear()

        Array_TempHelp.Clear()
        Array_TempHelpFolder.Clear()
        Array_TempHelpMime.Clear()
        Array_TempHelpEnabled.Clear()
        Array_TempHelpLength.Clear()

        Array_Temp.Clear()
        Array_TempFolder.Clear()
        Array_TempMime.Clear()
        Array_TempEnabled.Clear()
        Array_TempLength.Clear()

        Array_Recycle.Clear()
        Array_RecycleFolder.Clear()
        Array_RecycleMime.Clear()
        Array_RecycleEnabled.Clear()
        Array_RecycleLength.Clear()

        Array_Ignored.Clear()
        Array_IgnoredFolder.Clear()
        Array_IgnoredMime.Clear()
        Array_IgnoredEnabled.Clear()
        Array_IgnoredLength.Clear()
    End Sub


    Public Function GetDriveNetworkLabel(ByVal Drive As System.IO.DriveInfo) As String
        ' Takes the drive letter from Drive.Name ("Z:\" gives "Z") and reads that mapping's
        ' RemotePath. It then turns each backslash into "#", so \\srv\share becomes ##srv#share,
        ' which is the key name used under MountPoints2.
        Dim newval As String = Replace(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Network\" & Microsoft.VisualBasic.Left(Drive.Name, 1), "RemotePath", "\UNKNOWN"), "\", "#")
        ' The "\UNKNOWN" defaults are returned when the named value is absent.
        Dim Result As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\MountPoints2\" & newval, "_LabelFromReg", "\UNKNOWN")
        Return Result
    End Function

    ''' <summary>
    ''' Returns Nothing when the path is neither a file nor a directory, when an exception occurs,
    ''' or when Pixel matches neither case, because control then reaches End Function without a
    ''' Return.
    ''' </summary>
    Public Function ExtractIcon(ByVal Filename As String, ByVal Pixel As DDXLibrary.DDX.Declares.PixelDimension) As System.Drawing.Image


        Dim sfi As New mod_diskclean.SHFILEINFO

        If My.Computer.FileSystem.FileExists(Filename) = True Then
        Else
            If My.Computer.FileSystem.DirectoryExists(Filename) = True Then
            Else
                Return Nothing
            End If
        End If

        ' Unlike GetFiletypeDescription, this sizes the buffers directly from MAX_PATH and 80.
        sfi.szDisplayName = New String(CChar(vbNullChar), MAX_PATH)
        sfi.szTypeName = New String(CChar(vbNullChar), 80)

        Try

            Select Case Pixel

                Case DDXLibrary.DDX.Declares.PixelDimension.Pixel16
                    mod_diskclean.SHGetFileInfo(Filename, 0, sfi, System.Runtime.InteropServices.Marshal.SizeOf(sfi), mod_diskclean.SHGFI_ICON Or mod_diskclean.SHGFI_SMALLICON)

                    ' The icon handle is read from sfi.hIcon, which the call fills because
                    ' SHGFI_ICON is set; Finally destroys it.
                    Using ico As System.Drawing.Icon = System.Drawing.Icon.FromHandle(CType(sfi.hIcon, System.IntPtr))

                        Return ico.ToBitmap
                    End Using

                Case DDXLibrary.DDX.Declares.PixelDimension.Pixel32
                    ' SHGFI_ICON with no size flag gives the large icon, as SHGFI_LARGEICON is
                    ' zero.
                    mod_diskclean.SHGetFileInfo(Filename, 0, sfi, System.Runtime.InteropServices.Marshal.SizeOf(sfi), mod_diskclean.SHGFI_ICON)

                    Using ico As System.Drawing.Icon = System.Drawing.Icon.FromHandle(CType(sfi.hIcon, System.IntPtr))

                        Return ico.ToBitmap
                    End Using
            End Select
        Catch ex As Exception
            Return Nothing
        Finally
            ' Finally runs after the Return inside the Using, so the bitmap is already made when
            ' the handle is freed. sfi starts zeroed, so a failed call destroys nothing.
            If sfi.hIcon <> 0 Then DestroyIcon(sfi.hIcon)
        End Try

    End Function


    ''' <summary>
    ''' Any exception is swallowed and the API result is ignored, so callers cannot tell whether the
    ''' bin was emptied.
    ''' </summary>
    Public Sub EmptyRecycle()

        Try
            ' Uses the diskcleanup instance's window as the owner window for the shell call.
            Dim hWnd As Integer = diskcleanup.DefInstance.Handle.ToInt32

            SHEmptyRecycleBin(hWnd, "", SHERB_NOCONFIRMATION + SHERB_NOSOUND + SHERB_NOPROGRESSUI)
        Catch ex As Exception

        End Try

    End Sub

End Module
