' Collects text file paths in a list view, lets the user reorder or remove them, and writes their
' contents one after another into a single output file. A private list of paths mirrors the list
' view's items. It is used to reject repeated selections and to refuse an output path that matches
' an input. Every change to the view must also update that list, as ClearLIST and the remove
' handler do. After each change, UpdateListOfFilesToJoin refreshes the count label and control
' states, and the save follows the view's current order rather than the order files were added.
Imports Microsoft.VisualBasic.FileIO
Imports System.IO

Public Class MAIN_FRM
    ''' <summary>
    ''' Holds the same paths as the list view items; Contains here compares exactly, so paths
    ''' differing only in letter case count as different.
    ''' </summary>
    Dim filenames As New List(Of String)
    Private Sub Select_File_Button_Click(sender As Object, e As EventArgs) Handles Select_Files_Button.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextFileList.BeginUpdate()
            For Each item In OpenFileDialog1.FileNames
                ' Skips paths already chosen, so picking the same file in a later dialog does not
                ' add it twice.
                If filenames.Contains(item) = False Then
                    filenames.Add(item)
                    Me.TextFileList.Items.Add(item)
                End If
            Next

            ' Runs between BeginUpdate and EndUpdate, so the list redraws once after all
            ' additions.
            Me.UpdateListOfFilesToJoin()
            Me.TextFileList.EndUpdate()
        End If
    End Sub

    Sub UpdateListOfFilesToJoin()

        status_label.Text = TextFileList.Items.Count & " Text Files To Join"

        ' Joining needs at least two files. With zero or one file, the save, move and clear
        ' controls and the list itself are disabled, so a single added file leaves all of them
        ' off.
        If TextFileList.Items.Count > 1 Then
            Save_Combined_Button.Enabled = True
            Move_Item_Down.Enabled = True
            Move_Item_Up.Enabled = True
            TextFileList.Enabled = True
            Clear_List.Enabled = True
        Else
            Save_Combined_Button.Enabled = False
            Move_Item_Down.Enabled = False
            Move_Item_Up.Enabled = False
            TextFileList.Enabled = False
            Clear_List.Enabled = False
        End If
        ' Resizes columns to fit the longest path after every change to the list.
        TextFileList.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
    End Sub

    Private Sub Save_Combined_Button_Click(sender As Object, e As EventArgs) Handles Save_Combined_Button.Click
        ' The dialog reopens after each refused path and stops only when the user cancels or after
        ' a successful save reaches Exit Do.
        Do While SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK
            ' Writing to an input path would truncate that file before it is read, so such paths
            ' are refused. The match ignores letter case, as Windows paths do.
            If filenames.Contains(SaveFileDialog1.FileName, StringComparer.OrdinalIgnoreCase) = False Then
                Using output As New StreamWriter(SaveFileDialog1.FileName)

                    ' Files are written in the list view's displayed order, which the move buttons
                    ' change.
                    For Each listitem As ListViewItem In TextFileList.Items
                        Dim s As New System.IO.StreamReader(listitem.Text)
                        If original_filename_beginnings.Checked = True Then
                            output.WriteLine(My.Computer.FileSystem.GetName(": " & listitem.Text))
                        End If
                        ' When checked, a bare line feed goes both before and after each file's
                        ' contents, separating files with blank lines.
                        If space_between_files.Checked = True Then
                            output.Write(vbLf)
                        End If
                        ' Copies one character at a time until the reader reports end of stream.
                        ' The WriteLine after it makes the next file start on a new line even if
                        ' this one lacks a trailing newline.
                        Do Until s.EndOfStream = True
                            output.Write(ChrW(s.Read()))
                        Loop
                        s.Close()
                        output.WriteLine()
                        If space_between_files.Checked = True Then
                            output.Write(vbLf)
                        End If
                    Next
                    output.Close()
                End Using
                status_label.Text = TextFileList.Items.Count & " Files - Joined"
                ' Yes clears the list for a new set, No ends the whole application at once, and
                ' Cancel keeps the list as it is.
                Select Case MsgBox("All Text Files Have Been Joined And Saved. Would You Like To Clear The List And Select A New Set Of Text Files To Join?", vbYesNoCancel)
                    Case Is = MsgBoxResult.Yes
                        ClearLIST()
                    Case Is = MsgBoxResult.No
                        End 'Closes Program
                    Case Else
                        Exit Select
                End Select
                Exit Do
            Else
                MsgBox("The file cannot be saved as you have chosen to save the file to the same location that one of your joined files is located at.")
            End If
        Loop
    End Sub

    Private Sub about_link_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles about_link.LinkClicked
        ABOUT_FRM.ShowDialog()
    End Sub

    Private Sub lpc_link_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lpc_link.LinkClicked
        Using p As Process = Process.Start(":}")
        End Using
    End Sub

    Private Sub Move_Item_Up_Click(sender As Object, e As EventArgs) Handles Move_Item_Up.Click
        Me.TextFileList.BeginUpdate()
        ' Acts only when the first selected item is not already at the top. Each selected item is
        ' removed and reinserted one index higher, top item first, so selected items at indexes 2
        ' and 4 end at 1 and 3.
        If Me.TextFileList.SelectedItems.Count > 0 AndAlso Me.TextFileList.SelectedItems(0).Index > 0 Then
            Dim o As ListViewItem, clone As ListViewItem()
            Dim i, csItem As Integer
            csItem = TextFileList.SelectedItems.Count - 1
            ' The selection is copied first because removing items changes SelectedItems while the
            ' loop runs.
            ReDim clone(csItem)
            Me.TextFileList.SelectedItems.CopyTo(clone, 0)

            For j As Integer = 0 To csItem
                o = clone(j)
                i = o.Index - 1
                Me.TextFileList.Items.Remove(o)
                Me.TextFileList.Items.Insert(i, o)
            Next
        End If
        Me.TextFileList.EndUpdate()
    End Sub

    Private Sub Move_Item_Down_Click(sender As Object, e As EventArgs) Handles Move_Item_Down.Click
        Me.TextFileList.BeginUpdate()
        ' Mirrors the move up: it needs the last selected item to be above the bottom and works
        ' from the bottom up, so items at 1 and 3 end at 2 and 4.
        If Me.TextFileList.SelectedItems.Count > 0 AndAlso Me.TextFileList.SelectedItems(Me.TextFileList.SelectedItems.Count - 1).Index < Me.TextFileList.Items.Count - 1 Then
            Dim o As ListViewItem, clone As ListViewItem()
            Dim i, csItem As Integer
            csItem = TextFileList.SelectedItems.Count - 1
            ReDim clone(csItem)
            Me.TextFileList.SelectedItems.CopyTo(clone, 0)

            For j As Integer = csItem To 0 Step -1
                o = clone(j)
                i = o.Index + 1
                Me.TextFileList.Items.Remove(o)
                Me.TextFileList.Items.Insert(i, o)
            Next
        End If
        Me.TextFileList.EndUpdate()
    End Sub

    Private Sub RemoveItemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveItemToolStripMenuItem.Click
        If Me.TextFileList.SelectedItems.Count > 0 Then
            Me.TextFileList.BeginUpdate()
            Dim remove As ListViewItem
            For Each remove In TextFileList.SelectedItems
                ' Removes the path from both the tracking list and the view, so the same file can
                ' be added again later.
                filenames.Remove(remove.Text)
                remove.Remove()
            Next
            UpdateListOfFilesToJoin()
            Me.TextFileList.EndUpdate()
        End If
    End Sub
    Private Sub TextFileList_MouseUp(sender As Object, e As MouseEventArgs) Handles TextFileList.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim hit As ListViewItem
            ' A right-click on an item selects it and shows the context menu at the cursor; a
            ' click on empty space shows nothing.
            hit = Me.TextFileList.GetItemAt(e.X, e.Y)
            If hit IsNot Nothing Then
                hit.Selected = True
                Me.ListMenu.Show(Me.TextFileList, New System.Drawing.Point(e.X, e.Y))
            End If
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFileInNotepadToolStripMenuItem.Click
        ' Opens the first selected path in Notepad only if the file still exists; the quotes keep
        ' a path with spaces as one argument.
        If My.Computer.FileSystem.FileExists(TextFileList.SelectedItems(0).Text) = True Then
            Shell("notepad " & """" & TextFileList.SelectedItems(0).Text & """", AppWinStyle.NormalFocus, False)
        End If
    End Sub

    Private Sub OpenFileLocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenFileLocationToolStripMenuItem.Click
        If My.Computer.FileSystem.FileExists(TextFileList.SelectedItems(0).Text) = True Then
            ' Opens Explorer on the folder that contains the first selected file.
            Shell("explorer " & """" & My.Computer.FileSystem.GetParentPath(TextFileList.SelectedItems(0).Text) & """", AppWinStyle.NormalFocus, False)
        End If
    End Sub
    Public Sub ClearLIST()
        ' Clears the view and the tracking list together, so duplicate checks start fresh.
        TextFileList.Items.Clear()
        filenames.Clear()
        UpdateListOfFilesToJoin()
    End Sub

    Private Sub Clear_List_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles Clear_List.LinkClicked
        ' Only Yes clears; No and Cancel both leave the list unchanged.
        If MsgBox("Are You Sure You Want To Clear The List?", vbYesNoCancel) = MsgBoxResult.Yes Then
            ClearLIST()
        End If
    End Sub
End Class
