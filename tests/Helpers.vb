Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the wizard as a user does: a folder of the test's own as a drive, buttons pressed,
''' messages answered.
''' </summary>
Public Class Wizard
    Implements IDisposable
    Public ReadOnly Form As diskcleanup
    Public ReadOnly Root As String = My.Computer.FileSystem.SpecialDirectories.Temp

    ''' <summary>
    ''' Mono's registry saves a changed key on a timer 3 seconds later. Should the tests' domain
    ''' unload while such a timer falls due, the timer thread is aborted as it sorts its timers
    ''' and the runner hangs or fails; so the unload first lets the last saves fall due.
    ''' </summary>
    Shared Sub New()
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() Thread.Sleep(3500)
    End Sub

    ''' <summary>
    ''' A new wizard, created as the program creates it, with no settings stored before it.
    ''' </summary>
    Public Sub New(Optional ByVal keepSettings As Boolean = False)
        If Not keepSettings Then Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree("Software\talrivia", False)
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Form = New diskcleanup()
        Form.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Gives the wizard a folder as its only drive, made as diskclean_Load makes a drive's row.
    ''' </summary>
    Public Sub UseDrives(ByVal ParamArray folders() As String)
        Form.RichListView1.Items.Clear()
        For Each folder As String In folders
            Dim item As New LidorSystems.IntegralUI.Lists.ListViewItem
            Dim subitem As New LidorSystems.IntegralUI.Lists.ListViewSubItem With {.Tag = "LOCAL", .Text = "Test (" & folder & ")"}
            item.SubItems.Add(subitem)
            item.Checked = True
            item.Tag = folder
            Form.RichListView1.Items.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' Files of each kind: in the temp folder itself one file, which counts as temporary; below
    ''' it one file of each category at 256 bytes, and files that the scan passes over at 1000.
    ''' </summary>
    Public Function MakeFiles() As String
        Dim folder As String = Path.Combine(Root, "scan-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "RECYCLED"))
        For Each name As String In {"a.bak", "b.log", "c.dmp", "d.gid", "e.tmp", "RECYCLED/f.txt"}
            File.WriteAllBytes(Path.Combine(folder, name), New Byte(255) {})
        Next
        For Each name As String In {"wiadebug.log", "g.LOG", "h.txt"}
            File.WriteAllBytes(Path.Combine(folder, name), New Byte(999) {})
        Next
        File.WriteAllBytes(Path.Combine(Root, "scratch.dat"), New Byte(255) {})
        Return folder
    End Function

    ''' <summary>
    ''' Makes the files, gives the wizard the temp folder as its drive and scans it.
    ''' </summary>
    Public Function ScanFiles(ByVal action As Integer) As String
        ScanFiles = MakeFiles()
        UseDrives(Root)
        Scan(action)
    End Function

    ''' <summary>
    ''' Chooses the action, presses Next and waits for the summary page.
    ''' </summary>
    Public Sub Scan(ByVal action As Integer)
        Form.ImageComboBoxEdit1.SelectedIndex = action
        Form.btn_StartScan.PerformClick()
        WaitFor(Function() Form.Panel_Last.Left = 0)
    End Sub

    Public Shared Sub WaitFor(ByVal done As Func(Of Boolean))
        Dim until As Date = Now.AddSeconds(30)
        While Not done()
            If Now > until Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(5)
        End While
    End Sub

    Public Function Rows(ByVal list As LidorSystems.IntegralUI.Lists.ListView) As List(Of String)
        Return list.Items.Select(Function(i) String.Join(" | ", i.SubItems.Select(Function(s) s.Text))).ToList()
    End Function

    ''' <summary>
    ''' Once a window with this title opens, runs look on it, then presses the button captioned
    ''' press (a MsgBox, DisplayLocal or dialog). Seen tells whether it opened.
    ''' </summary>
    Public Class Answer
        Public Seen As Boolean
        Private ReadOnly Ticker As New System.Windows.Forms.Timer With {.Interval = 20}

        Public Sub New(ByVal title As String, ByVal press As String, Optional ByVal look As Action(Of Form) = Nothing)
            AddHandler Ticker.Tick, Sub()
                                        Dim box As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Text = title AndAlso f.Visible)
                                        If box Is Nothing Then Return
                                        Ticker.Stop()
                                        Seen = True
                                        If look IsNot Nothing Then look(box)
                                        Controls(Of Button)(box).First(Function(b) b.Text.Replace("&", "") = press).PerformClick()
                                    End Sub
            Ticker.Start()
        End Sub
    End Class

    Public Shared Function Controls(Of T As Control)(ByVal parent As Control) As IEnumerable(Of T)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) Controls(Of T)(c).Concat(If(TypeOf c Is T, {CType(c, T)}, {})))
    End Function

    ''' <summary>
    ''' What a mouse click raises on a control that has no PerformClick: OnClick on a check box,
    ''' such as the status bar's Exit Upon Completion, OnLinkClicked on a link.
    ''' </summary>
    Public Shared Sub Click(ByVal target As Control, Optional ByVal handler As String = "OnClick", Optional ByVal e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {If(e, EventArgs.Empty)})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Form.IsDisposed Then Form.Close()
        Form.Dispose()
        For Each folder As String In Directory.GetDirectories(Root, "scan-*")
            Directory.Delete(folder, True)
        Next
        File.Delete(Path.Combine(Root, "scratch.dat"))
        Application.DoEvents()
    End Sub
End Class
