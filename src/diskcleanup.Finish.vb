' Runs the final page of the disk-cleanup wizard: it animates a loading image on a timer, shows
' details for a selected result row, and carries out the cleanup when the finish button is
' pressed. Finishing deletes the scanned files of each category, empties the recycle bin, or
' starts defragmentation, depending on the checked rows. Every deletion outcome goes into shared
' counters and the shared ignored-file lists. Afterwards the form either ends the application or
' shows a message and returns to the first panel, depending on OneClick and the persisted
' completion option.
Imports System.IO
Imports Microsoft.Win32
Imports System.Environment
Imports System.Threading
Imports DevExpress.XtraEditors
Imports udefrag_wrapper
Imports DDXLibrary
Imports DDXLibrary.DDX
Imports DDXLibrary.DDX.Common
Imports DDXLibrary.DDX.Registry
Imports DDXLibrary.ddxMsg
Imports System.Math
Imports DevExpress.XtraNavBar
Imports LidorSystems.IntegralUI
Imports LidorSystems.IntegralUI.Lists
Partial Public Class diskcleanup
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables"
#End Region

#Region "Invisible Controls"
    'Start the gif animator
    Private Sub Gif_LoadTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gif_LoadTimer.Tick
        ' RefreshGif is a shared frame counter running from 0 to 11, and each tick shows one
        ' frame. Counter values 0 to 10 show Loading_1 to Loading_11, and 11 shows Loading_0, so
        ' the loop restarts on the base frame.
        Select Case RefreshGif
            Case 0
                'Updates the gif
                LoadingGif.Image = My.Resources.Loading_1
            Case 1
                'Updates the gif
                LoadingGif.Image = My.Resources.Loading_2
            Case 2
                'Updates the gif
                LoadingGif.Image = My.Resources.Loading_3
            Case 3
                'Updates the gif
                LoadingGif.Image = My.Resources.Loading_4
            Case 4
                'Updates the gif
                LoadingGif.Image = My.Resources.Loading_5
            Case 5
                'Updates the gif
                LoadingGif.Image = My.Resources.Loading_6
            Case 6
                'Updates the gif
                LoadingGif.Image = My.Resources.Loading_7
            Case 7
                'Updates the gif
                LoadingGif.Image = My.Resources.Loading_8
            Case 8
                'Updates the gif
                LoadingGif.Image = My.Resources.Loading_9
            Case 9
                'Updates the gif
                LoadingGif.Image = My.Resources.Loading_10
            Case 10
                'Updates the gif
                LoadingGif.Image = My.Resources.Loading_11
            Case 11
                'Updates the gif
                LoadingGif.Image = My.Resources.Loading_0
        End Select
        ' Wraps the counter: a tick at 11 shows Loading_0 and resets to 0, so the next tick shows
        ' Loading_1.
        If RefreshGif = 11 Then
            'Makes gif start at 0
            RefreshGif = 0
        Else
            'Else set the next frame
            RefreshGif = RefreshGif + 1
        End If
    End Sub
#End Region

#Region "RichListView"
    'Added as an event because the LinkLabel is inside a user control which cant call the 'More Info' sub.
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        'Displays more information regarding the problem discovered
        Try
            ' Nothing selected makes SelectedItems(0) throw, and the Catch below turns that into
            ' the "select an item" prompt. Any other failure in this block shows the same prompt.
            Dim Item As Int32

            Item = RichListView3.SelectedItems(0).Index

            ' The first row has its own detailed view; every other row shows a generic box built
            ' from its own sub-item texts.
            If Item = 0 Then
                ShowMoreInfo()
            Else
                Dim title, message As String

                'Defined the tile of the message box
                title = RichListView3.SelectedItem.SubItems(0).Text

                'Defines the message to display in the message box
                message = RichListView3.SelectedItem.SubItems(1).Text

                ' The first sub-item's text is the heading and the second follows the word "is".
                ' The last three arguments give every button the same "OK" caption.
                ddxMsg.DisplayLocal("   " & title & vbNewLine & vbNewLine & "   is " & message, "Fragmentation", ddxMsg.DDXButtons.OKOnly, DDX.Common.GetFileImage("res_info_32x32"), MessageBoxDefaultButton.Button1, "OK", "OK", "OK")
            End If
        Catch ex As Exception
            MsgBox("Please select an item from the list to view a detailed description of the problems discovered.", MsgBoxStyle.Information, "Select an Item")
        End Try
    End Sub
#End Region

#Region "Menu Buttons"
    'Handles when to click the finish button
    Private Sub btn_finish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_finish.Click
        ' Cleanup runs only for the full registered edition; otherwise the user is offered the
        ' registration page.
        If isREGISTEREDFull() Then
            'Disables the button
            btn_finish.Enabled = False

            'Cleans the files that need cleaning
            For i = 0 To RichListView3.CheckedItems.Count - 1
                ' The branch is chosen by the header text of the checked row's group, so only an
                ' exact "Unnecessary Files" match deletes files.
                Select Case RichListView3.CheckedItems(i).Group.HeaderText
                    Case "Unnecessary Files"
                        ' Only the ignored counters start from zero here. TotalRemovedFiles and
                        ' TotalRemovedBytes keep adding to the values they already hold, and the
                        ' ignored lists are appended to, not cleared.
                        TotalIgnoredFiles = 0
                        TotalIgnoredBytes = 0
                        ' These locals point at one category's parallel lists, where the same
                        ' index gives a file's name, folder, length, type and enabled flag.
                        Dim Array_Delclean As ArrayList
                        Dim Array_DelcleanFolder As ArrayList
                        Dim Array_DelcleanLength As ArrayList
                        Dim Array_DelcleanMime As ArrayList
                        Dim Array_DelcleanEnabled As ArrayList
                        ' Steps 0 to 4 each load one file category. Step 5 empties the recycle bin
                        ' and jumps to Finish_Wizard, which moves on to the next checked row.
                        For CleanArray = 0 To 5 Step 1
                            Select Case CleanArray
                                Case 0
                                    Array_Delclean = Array_Backups
                                    Array_DelcleanFolder = Array_BackupsFolder
                                    Array_DelcleanLength = Array_BackupsLength
                                    Array_DelcleanMime = Array_BackupsMime
                                    Array_DelcleanEnabled = Array_BackupsEnabled
                                Case 1
                                    Array_Delclean = Array_Logs
                                    Array_DelcleanFolder = Array_LogsFolder
                                    Array_DelcleanLength = Array_LogsLength
                                    Array_DelcleanMime = Array_LogsMime
                                    Array_DelcleanEnabled = Array_LogsEnabled
                                Case 2
                                    Array_Delclean = Array_MemDump
                                    Array_DelcleanFolder = Array_MemDumpFolder
                                    Array_DelcleanLength = Array_MemDumpLength
                                    Array_DelcleanMime = Array_MemDumpMime
                                    Array_DelcleanEnabled = Array_MemDumpEnabled
                                Case 3
                                    Array_Delclean = Array_Temp
                                    Array_DelcleanFolder = Array_TempFolder
                                    Array_DelcleanLength = Array_TempLength
                                    Array_DelcleanMime = Array_TempMime
                                    Array_DelcleanEnabled = Array_TempEnabled
                                Case 4
                                    Array_Delclean = Array_TempHelp
                                    Array_DelcleanFolder = Array_TempHelpFolder
                                    Array_DelcleanLength = Array_TempHelpLength
                                    Array_DelcleanMime = Array_TempHelpMime
                                    Array_DelcleanEnabled = Array_TempHelpEnabled
                                Case 5
                                    EmptyRecycle()
                                    GoTo Finish_Wizard
                            End Select
                            ' Each path is the folder entry, a backslash, and the name entry at
                            ' the same index, so the parallel lists must stay the same length.
                            For DeleteFile = 0 To Array_Delclean.Count - 1 Step 1
                                Try
                                    ' Kill failures such as locked or missing files are swallowed.
                                    ' Whether a file was removed is judged afterwards by checking
                                    ' that it no longer exists.
                                    Kill(Array_DelcleanFolder.Item(DeleteFile) & "\" & Array_Delclean.Item(DeleteFile))
                                Catch ex As Exception
                                Finally
                                    ' Pumping messages keeps the form responsive during long
                                    ' delete runs.
                                    Application.DoEvents()
                                    Application.DoEvents()
                                    ' A file still present counts as ignored, and its details are
                                    ' copied into the ignored lists. For example, if files of 100
                                    ' and 200 bytes are processed and the second is locked,
                                    ' TotalIgnoredFiles is 1, TotalIgnoredBytes is 200, and the
                                    ' removed totals grow by 1 file and 100 bytes.
                                    If FileExists(Array_DelcleanFolder.Item(DeleteFile) & "\" & Array_Delclean.Item(DeleteFile)) Then
                                        TotalIgnoredFiles = TotalIgnoredFiles + 1
                                        TotalIgnoredBytes = TotalIgnoredBytes + Array_DelcleanLength(DeleteFile)
                                        Array_Ignored.Add(Array_Delclean.Item(DeleteFile))
                                        Array_IgnoredFolder.Add(Array_DelcleanFolder.Item(DeleteFile))
                                        Array_IgnoredLength.Add(Array_DelcleanLength.Item(DeleteFile))
                                        Array_IgnoredMime.Add(Array_DelcleanMime.Item(DeleteFile))
                                    Else
                                        TotalRemovedFiles = TotalRemovedFiles + 1
                                        TotalRemovedBytes = TotalRemovedBytes + Array_DelcleanLength(DeleteFile)
                                    End If
                                End Try
                            Next
                        Next
                    ' Any checked item outside "Unnecessary Files" starts the defragmentation and
                    ' stops processing the remaining checked items.
                    Case Else
                        'Defragments the scanned drives
                        DefragDriveList()
                        Exit For
                End Select
' Jump target for the recycle-bin step; from here the loop continues with the next checked row.
Finish_Wizard:
            Next
            ' End stops the whole application at once, so nothing after it runs, including the
            ' return to the first panel.
            If OneClick = True Then
                'End the application straight after completing
                End
            Else
                'Displays a prompt if the end result is set to prompt
                If BarCheckItem1.Checked = False Then
                    MsgBox("The cleanup task completed successfully.", MsgBoxStyle.Information, "Complete")
                Else
                    'End the application straight after completing
                    End
                End If
            End If
            'Moves back to the first menu

            Panel_Last.Left = 30000
            ' Moving the last panel far off-screen and the first to the left edge brings the
            ' wizard back to its start page.
            Panel_First.Left = 0
        Else
            ' Yes opens the registration page in a browser; No leaves the handler without changes.
            If MsgBox("This feature is only available in the Pro edition.  Would you like to load the registration page to learn more?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pro Edition Required") = MsgBoxResult.Yes Then
                BrowseTo(Domain("register"), "", True)
            Else
                Exit Sub
            End If
        End If
    End Sub
#End Region

#Region "LinkLabels"
    ''' <summary>
    ''' With no Handles clause, this handler runs only if it is attached at run time.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        BrowseTo(Domain("support"), "", True)
    End Sub
    ''' <summary>
    ''' The message explains why files held open by running programs come back after a cleanup.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        'Displays a message that states why some files wont delete.
        MsgBox("There are dozens of programs running on your computer that use temporary files while these programs are in use.  If a program is running, it can lock a file and hence prevent it from being deleted.  As long as the program that is locking the file is running, this file cannot be deleted.  Restarting your computer may close some of these programs, but some start automatically each time Windows starts.  Use the XP Repair Pro Startup Manager to control what programs load when Windows starts up.", MsgBoxStyle.Exclamation, "Why do some files re-appear?")
    End Sub
#End Region

    Private Sub BarCheckItem1_CheckedChanged(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem1.CheckedChanged

    End Sub

    Private Sub BarCheckItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarCheckItem1.ItemClick
        ' Saves the completion option under DiskClean/UponCompletion, so the finish button's
        ' exit-or-prompt choice is remembered.
        RegIntegerWrite("DiskClean", "UponCompletion", BarCheckItem1.Checked)
    End Sub

    ''' <summary>
    ''' All three register buttons open the same registration form as a modal dialog.
    ''' </summary>
    Private Sub btn_register1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_register1.Click
        frm_register.ShowDialog()
    End Sub

    Private Sub btn_register2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_register2.Click
        frm_register.ShowDialog()
    End Sub

    Private Sub btn_register3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_register3.Click
        frm_register.ShowDialog()
    End Sub

    ''' <summary>
    ''' These delegate signatures match parameterless analysis and defragmentation calls, a
    ''' terminate call that can set its abort flag through ByRef, and a progress update that takes a
    ''' UdefragProgress value.
    ''' </summary>
    Private Delegate Sub analyze_delegate()
    Private Delegate Sub defrag_delegate()
    Private Delegate Sub terminate_delegate(ByRef abort As Boolean)
    Private Delegate Sub update_progress_delegate(ByVal progress As UdefragProgress)

End Class
