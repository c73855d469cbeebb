' Shows the files a disk clean-up scan has gathered in mod_diskclean, one list row per file. For
' each of six categories the load handler picks that category's parallel ArrayLists, where index i
' in the name, folder, size and MIME lists describes the same file. Each row starts checked and
' shows the file's icon, name, formatted size, MIME text and folder. The window's TopMost state
' follows a registry setting that is read on load and again each time the form is activated.
Imports LidorSystems

Public Class disklist

    Private Sub SimpleButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton12.Click
        Me.Close()
    End Sub

    Private Sub disklist_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Reading the setting on every activation lets a change to AlwaysonTop apply the next time
        ' the form gains focus. The integer converts to Boolean, so 0 (also the default when
        ' absent) gives False and any other value gives True.
        Me.TopMost = DDXLibrary.DDX.Registry.RegIntegerRead("Main", "AlwaysonTop", 0)
    End Sub

    Private Sub disklist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.TopMost = DDXLibrary.DDX.Registry.RegIntegerRead("Main", "AlwaysonTop", 0)

        Me.Icon = My.Resources.res_diskclean

        ' From here on, any runtime error moves on to the next statement instead of stopping the
        ' load, so the layout and cursor resets at the end still run.
        On Error Resume Next

        RichListView1.Items.Clear()
        RichListView1.Cursor = Cursors.WaitCursor
        Me.Cursor = Cursors.WaitCursor

        ' Layout stays suspended while rows are added so the list is not re-laid out for each
        ' item.
        RichListView1.SuspendLayout()

        ' One pass per scan category: backups, logs, memory dumps, temporary files, help temp
        ' files, then the recycle bin.
        For x As Integer = 0 To 5

            ' These are reset to Nothing on each pass and then bound to the lists for category x,
            ' so only that category's entries are read.
            Dim Arr_Files As ArrayList = Nothing, Arr_Folder As ArrayList = Nothing
            Dim Arr_Length As ArrayList = Nothing, Arr_Mime As ArrayList = Nothing, Arr_Enabled As ArrayList = Nothing

            Select Case x
                Case 0
                    Arr_Files = mod_diskclean.Array_Backups
                    Arr_Folder = mod_diskclean.Array_BackupsFolder
                    Arr_Length = mod_diskclean.Array_BackupsLength
                    Arr_Mime = mod_diskclean.Array_BackupsMime
                    Arr_Enabled = mod_diskclean.Array_BackupsEnabled
                Case 1
                    Arr_Files = mod_diskclean.Array_Logs
                    Arr_Folder = mod_diskclean.Array_LogsFolder
                    Arr_Length = mod_diskclean.Array_LogsLength
                    Arr_Mime = mod_diskclean.Array_LogsMime
                    Arr_Enabled = mod_diskclean.Array_LogsEnabled
                Case 2
                    Arr_Files = mod_diskclean.Array_MemDump
                    Arr_Folder = mod_diskclean.Array_MemDumpFolder
                    Arr_Length = mod_diskclean.Array_MemDumpLength
                    Arr_Mime = mod_diskclean.Array_MemDumpMime
                    Arr_Enabled = mod_diskclean.Array_MemDumpEnabled
                Case 3
                    Arr_Files = mod_diskclean.Array_Temp
                    Arr_Folder = mod_diskclean.Array_TempFolder
                    Arr_Length = mod_diskclean.Array_TempLength
                    Arr_Mime = mod_diskclean.Array_TempMime
                    Arr_Enabled = mod_diskclean.Array_TempEnabled
                Case 4
                    Arr_Files = mod_diskclean.Array_TempHelp
                    Arr_Folder = mod_diskclean.Array_TempHelpFolder
                    Arr_Length = mod_diskclean.Array_TempHelpLength
                    Arr_Mime = mod_diskclean.Array_TempHelpMime
                    Arr_Enabled = mod_diskclean.Array_TempHelpEnabled
                Case 5
                    Arr_Files = mod_diskclean.Array_Recycle
                    Arr_Folder = mod_diskclean.Array_RecycleFolder
                    Arr_Length = mod_diskclean.Array_RecycleLength
                    Arr_Mime = mod_diskclean.Array_RecycleMime
                    Arr_Enabled = mod_diskclean.Array_RecycleEnabled
            End Select

            ' The name list sets the count, so the folder, size and MIME lists need an entry at
            ' each index i. For example, three logs give i = 0 to 2, and an empty list adds no
            ' rows.
            For i As Integer = 0 To Arr_Files.Count - 1

                ' Add new Item
                Dim lvi As New IntegralUI.Lists.ListViewItem
                lvi.Checked = True

                ' Update description
                Dim FileItem As New IntegralUI.Lists.ListViewSubItem

                ' The icon comes from the full path, folder plus backslash plus name, so C:\Temp
                ' and a.log give C:\Temp\a.log; the same image is reused for the selected state.
                lvi.Image = mod_diskclean.ExtractIcon(Arr_Folder(i) & "\" & Arr_Files(i), DDXLibrary.DDX.Declares.PixelDimension.XPIXEL)
                lvi.SelectedImage = lvi.Image

                FileItem.Text = Arr_Files(i)
                lvi.SubItems.Add(FileItem)

                FileItem = New IntegralUI.Lists.ListViewSubItem
                ' The stored size is converted to Double before ConvertBytes formats it for
                ' display.
                FileItem.Text = DDXLibrary.DDX.Common.ConvertBytes(CDbl(Arr_Length.Item(i)), 2, True)

                lvi.SubItems.Add(FileItem)

                FileItem = New IntegralUI.Lists.ListViewSubItem
                FileItem.Text = Arr_Mime.Item(i)
                lvi.SubItems.Add(FileItem)

                FileItem = New IntegralUI.Lists.ListViewSubItem
                FileItem.Text = Arr_Folder.Item(i)
                lvi.SubItems.Add(FileItem)

                ' Add the Item to the ListView
                Me.RichListView1.Items.Add(lvi)

            Next

        Next

        ' Ends the suspension begun before the loops, so all added rows are laid out at once.
        RichListView1.ResumeLayout()

        Me.Cursor = Cursors.Arrow
        RichListView1.Cursor = Cursors.Arrow


    End Sub

End Class
