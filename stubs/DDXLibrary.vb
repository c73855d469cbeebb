' Stand-in for DDXLibrary, the maker's helper library (DDX.Common, DDX.Registry, DDX.Declares,
' ddxMsg, Win32API), which isn't to be had: a small working replacement with only the members that
' the files call, written from those calls.

Namespace DDXLibrary.DDX
    Public Class Common
        ''' <summary>
        ''' The key that keeps the program's settings; full, as My.Computer.Registry takes it.
        ''' </summary>
        Public Shared Function SevenFixRegistry(ByVal Full As Boolean) As String
            Return If(Full, "HKEY_CURRENT_USER\", "") & "Software\talrivia"
        End Function

        Public Shared Function MD5(ByVal Text As String) As String
            Using hash As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
                Return String.Concat(hash.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Text)).Select(Function(b) b.ToString("x2")))
            End Using
        End Function

        Public Shared Function CommaInteger(ByVal Number As Double, ByVal Decimals As Integer) As String
            Return Number.ToString("N" & Decimals)
        End Function

        ''' <summary>
        ''' A byte count in B, KB, MB, GB or TB: 1536 with 2 decimals gives "1.50 KB".
        ''' </summary>
        Public Shared Function ConvertBytes(ByVal Bytes As Double, ByVal Decimals As Integer, ByVal ShowUnit As Boolean) As String
            Dim units() As String = {"B", "KB", "MB", "GB", "TB"}
            Dim unit As Integer = 0
            While Bytes >= 1024 AndAlso unit < units.Length - 1
                Bytes /= 1024
                unit += 1
            End While
            Return Bytes.ToString("N" & Decimals) & If(ShowUnit, " " & units(unit), "")
        End Function

        ''' <summary>
        ''' The Windows names that the scan tells apart; any other system answers its platform's name.
        ''' </summary>
        Public Shared Function GetOSVersion() As String
            Dim os As OperatingSystem = Environment.OSVersion
            If os.Platform <> PlatformID.Win32NT Then Return os.Platform.ToString()
            Select Case os.Version.Major
                Case 4
                    Return "NT4"
                Case 5
                    Return If(os.Version.Minor = 0, "2K", "XP")
                Case Else
                    Return "Vista"
            End Select
        End Function

        Public Shared Function SystemDrive() As String
            Return IO.Path.GetPathRoot(Environment.GetFolderPath(Environment.SpecialFolder.Windows) & IO.Path.DirectorySeparatorChar)
        End Function

        ''' <summary>
        ''' A blank placeholder for the named picture, as wide as the name says ("res_32x32_info").
        ''' </summary>
        Public Shared Function GetFileImage(ByVal Name As String) As Image
            Dim size As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(Name, "(\d+)x\d+")
            Dim side As Integer = If(size.Success, CInt(size.Groups(1).Value), 16)
            Return New Bitmap(side, side)
        End Function

        Public Shared Function ReturnIcon(ByVal Picture As Image) As Icon
            Return Icon.FromHandle(New Bitmap(Picture).GetHicon())
        End Function

        ''' <summary>
        ''' Opens the address in the desktop's browser; on Unix through xdg-open, as Mono's shell
        ''' execute doesn't hand an address on.
        ''' </summary>
        Public Shared Sub BrowseTo(ByVal URL As String, ByVal Arguments As String, ByVal NewWindow As Boolean)
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                Diagnostics.Process.Start("xdg-open", URL)
            Else
                Diagnostics.Process.Start(URL)
            End If
        End Sub

        ''' <summary>
        ''' The address of the named page of the program's web site.
        ''' </summary>
        Public Shared Function Domain(ByVal Page As String) As String
            Return "http://localhost/" & Page
        End Function

        Public Shared Sub LaunchHelpfile()
            BrowseTo(Domain("help"), "", True)
        End Sub

        Public Shared Function FileExists(ByVal Path As String) As Boolean
            Return IO.File.Exists(Path)
        End Function
    End Class

    ''' <summary>
    ''' Values under SevenFixRegistry's key; a section is a subkey of it, "" the key itself. Value
    ''' names match without regard to case, as on Windows.
    ''' </summary>
    Public Class Registry
        Private Shared Function Path(ByVal Section As String) As String
            Return Common.SevenFixRegistry(False) & If(Section = "", "", "\" & Section)
        End Function

        Private Shared Function ValueName(ByVal Key As Microsoft.Win32.RegistryKey, ByVal Name As String) As String
            Return If(Key.GetValueNames().FirstOrDefault(Function(n) String.Equals(n, Name, StringComparison.OrdinalIgnoreCase)), Name)
        End Function

        Private Shared Function Read(ByVal Section As String, ByVal Name As String, ByVal DefaultValue As Object) As Object
            Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Path(Section))
                If key Is Nothing Then Return DefaultValue
                Return key.GetValue(ValueName(key, Name), DefaultValue)
            End Using
        End Function

        Private Shared Sub Write(ByVal Section As String, ByVal Name As String, ByVal Value As Object, ByVal Kind As Microsoft.Win32.RegistryValueKind)
            Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Path(Section))
                key.SetValue(ValueName(key, Name), Value, Kind)
            End Using
        End Sub

        Public Shared Function RegIntegerRead(ByVal Section As String, ByVal Name As String, ByVal DefaultValue As Integer) As Integer
            Return CInt(Read(Section, Name, DefaultValue))
        End Function

        Public Shared Sub RegIntegerWrite(ByVal Section As String, ByVal Name As String, ByVal Value As Integer)
            Write(Section, Name, Value, Microsoft.Win32.RegistryValueKind.DWord)
        End Sub

        Public Shared Function RegStringRead(ByVal Section As String, ByVal Name As String, ByVal DefaultValue As String) As String
            Return CStr(Read(Section, Name, DefaultValue))
        End Function

        Public Shared Sub RegStringWrite(ByVal Section As String, ByVal Name As String, ByVal Value As String)
            Write(Section, Name, Value, Microsoft.Win32.RegistryValueKind.String)
        End Sub
    End Class

    Public Class Declares
        Public Enum PixelDimension
            XPIXEL = 0
            Pixel16 = 16
            Pixel32 = 32
        End Enum
    End Class
End Namespace

Namespace DDXLibrary
    Public Class ddxMsg
        Public Enum DDXButtons
            OKOnly = 0
            YesNoCancel = 3
        End Enum

        ''' <summary>
        ''' A modal message; its buttons carry the captions in order, and the answer is the
        ''' DialogResult of the one pressed (Yes, No, Cancel; OK alone for OKOnly).
        ''' </summary>
        Public Shared Function DisplayLocal(ByVal Message As String, ByVal Title As String, ByVal Buttons As DDXButtons, ByVal Picture As Image, ByVal DefaultButton As MessageBoxDefaultButton, ByVal Caption1 As String, ByVal Caption2 As String, ByVal Caption3 As String) As DialogResult
            Dim results() As DialogResult = If(Buttons = DDXButtons.OKOnly, {DialogResult.OK}, {DialogResult.Yes, DialogResult.No, DialogResult.Cancel})
            Dim captions() As String = {Caption1, Caption2, Caption3}
            Using box As New Form With {.Text = Title, .ClientSize = New Size(440, 150), .FormBorderStyle = FormBorderStyle.FixedDialog, .MaximizeBox = False, .MinimizeBox = False, .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterScreen}
                box.Controls.Add(New PictureBox With {.Image = Picture, .Location = New Point(12, 12), .Size = New Size(32, 32)})
                box.Controls.Add(New Label With {.Text = Message, .Location = New Point(56, 12), .Size = New Size(372, 90)})
                For i As Integer = 0 To results.Length - 1
                    Dim button As New Button With {.Text = captions(i), .DialogResult = results(i), .Size = New Size(90, 24), .Location = New Point(box.ClientSize.Width - (results.Length - i) * 96, 114)}
                    box.Controls.Add(button)
                    If i * 256 = DefaultButton Then box.AcceptButton = button : box.ActiveControl = button
                Next
                Return box.ShowDialog()
            End Using
        End Function
    End Class

    ''' <summary>
    ''' Disk figures from System.IO.DriveInfo, for the mounted drive that holds the root.
    ''' </summary>
    Public Class Win32API
        Public Shared Function GetDiskFreeSpace(ByVal RootPathName As String, ByRef SectorsPerCluster As Integer, ByRef BytesPerSector As Integer, ByRef NumberOfFreeClusters As Integer, ByRef TotalNumberOfClusters As Long) As Boolean
            Dim free, total, totalFree As Long
            If Not GetDiskFreeSpaceEx(RootPathName, free, total, totalFree) Then Return False
            BytesPerSector = 512
            SectorsPerCluster = 8
            NumberOfFreeClusters = CInt(totalFree \ 4096)
            TotalNumberOfClusters = total \ 4096
            Return True
        End Function

        Public Shared Function GetDiskFreeSpaceEx(ByVal RootPathName As String, ByRef FreeBytesAvailable As Long, ByRef TotalNumberOfBytes As Long, ByRef TotalNumberOfFreeBytes As Long) As Boolean
            Try
                Dim drive As IO.DriveInfo = IO.DriveInfo.GetDrives().Where(Function(d) RootPathName.StartsWith(d.Name, StringComparison.OrdinalIgnoreCase)).OrderBy(Function(d) d.Name.Length).Last()
                FreeBytesAvailable = drive.AvailableFreeSpace
                TotalNumberOfBytes = drive.TotalSize
                TotalNumberOfFreeBytes = drive.TotalFreeSpace
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class
End Namespace
