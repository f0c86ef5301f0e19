' Drives the program's windows through their own controls and dialogs, as a user does. The
' dialogs of Mono's Windows Forms are managed forms, answered here from a timer while they are open.
Public Class MainFormTests
    Implements IDisposable

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private WithEvents answerTimer As Timer
    Private form As MAIN_FRM

    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function dup(fd As Integer) As Integer
    End Function

    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function dup2(fd As Integer, fd2 As Integer) As Integer
    End Function

    Private Function TextFile(name As String, text As String) As String
        Dim filePath = Path.Combine(folder, name)
        File.WriteAllText(filePath, text)
        Return filePath
    End Function

    ' Answers each window that opens in front of the main window with the next queued answer.
    Private Sub AnswerWindows()
        answerTimer = New Timer With {.Interval = 100}
        answerTimer.Start()
    End Sub

    Private Sub answerTimer_Tick(sender As Object, e As EventArgs) Handles answerTimer.Tick
        Dim window = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso f IsNot form)
        If window IsNot Nothing AndAlso answers.Count > 0 Then
            ' The answer runs after this tick, so that the timer goes on answering the windows
            ' that the answer itself opens.
            answerTimer.Stop()
            Dim nextAnswer = answers.Dequeue()
            window.BeginInvoke(Sub()
                                   answerTimer.Start()
                                   nextAnswer(window)
                               End Sub)
        ElseIf window IsNot Nothing Then
            ' A window that no answer expects is closed, so that the test fails instead of waiting.
            window.Close()
        End If
    End Sub

    ' Queues a click on a button of the next dialog, after typing into its file name box when a
    ' file name is given.
    Private Sub Answer(button As String, Optional fileName As String = Nothing)
        answers.Enqueue(Sub(dialog)
                            If fileName IsNot Nothing Then AllControls(dialog).OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                            AllControls(dialog).OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                        End Sub)
    End Sub

    Private Shared Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) AllControls(c).Prepend(c))
    End Function

    Private Sub Start(ParamArray files As String())
        AnswerWindows()
        form = New MAIN_FRM()
        form.Show()
        If files.Length > 0 Then SelectFiles(files)
    End Sub

    ' Goes to the files' folder in the Select File(s) dialog, then picks the files there.
    Private Sub SelectFiles(ParamArray files As String())
        Answer("Open", Path.GetDirectoryName(files(0)))
        Answer("Open", String.Join(" ", files.Select(Function(f) """" & Path.GetFileName(f) & """")))
        form.Select_Files_Button.PerformClick()
    End Sub

    Private Function Listed() As String()
        Return form.TextFileList.Items.Cast(Of ListViewItem)().Select(Function(item) Path.GetFileName(item.Text)).ToArray()
    End Function

    ' Raises a control's event through its protected On... method, as a mouse click on it does.
    Private Shared Sub Raise(control As Control, onEvent As String, args As EventArgs)
        control.GetType().GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {args})
    End Sub

    Private Shared Sub ClickLink(link As LinkLabel)
        Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
    End Sub

    Private Sub RightClick(row As Integer)
        Dim bounds = form.TextFileList.Items(row).Bounds
        Raise(form.TextFileList, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, bounds.X + 5, bounds.Y + 5, 0))
        Assert.True(form.ListMenu.Visible)
    End Sub

    ' Clicks a menu item with this process's standard output, which the programs it starts
    ' inherit, sent to a file, and returns what is written there once it holds the expected text.
    Private Function OutputOf(item As ToolStripMenuItem, expected As String) As String
        Dim outputPath = folder & ".out", saved = dup(1)
        Using output As New FileStream(outputPath, FileMode.Create)
            dup2(output.SafeFileHandle.DangerousGetHandle().ToInt32(), 1)
        End Using
        Try
            item.PerformClick()
            Dim waited = Stopwatch.StartNew()
            Do Until File.ReadAllText(outputPath).Contains(expected) OrElse waited.Elapsed.TotalSeconds > 20
                Threading.Thread.Sleep(100)
            Loop
        Finally
            dup2(saved, 1)
        End Try
        OutputOf = File.ReadAllText(outputPath)
        File.Delete(outputPath)
    End Function

    <Fact>
    Sub Start_OpensMainWindow()
        Dim mainWindow As Form = Nothing
        answers.Enqueue(Sub(window)
                            mainWindow = window
                            window.Close()
                        End Sub)
        AnswerWindows()
        GetType(MAIN_FRM).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
        Assert.IsType(Of MAIN_FRM)(mainWindow)
        Assert.Equal("Text File Joiner", mainWindow.Text)
    End Sub

    <Fact>
    Sub SelectFiles_ListsEachPathOnce_AndEnablesTheListFromTwoFiles()
        Dim a = TextFile("a.txt", "alpha")
        Start(a)
        Assert.Equal("1 Text Files To Join", form.status_label.Text)
        Assert.False(form.Save_Combined_Button.Enabled OrElse form.Move_Item_Up.Enabled OrElse form.Move_Item_Down.Enabled OrElse form.TextFileList.Enabled OrElse form.Clear_List.Enabled)
        SelectFiles(a, TextFile("b.txt", "beta"))
        Assert.Equal({"a.txt", "b.txt"}, Listed())
        Assert.Equal("2 Text Files To Join", form.status_label.Text)
        Assert.True(form.Save_Combined_Button.Enabled AndAlso form.Move_Item_Up.Enabled AndAlso form.Move_Item_Down.Enabled AndAlso form.TextFileList.Enabled AndAlso form.Clear_List.Enabled)
    End Sub

    <Fact>
    Sub MoveButtons_MoveSelectedRowsOnePlace_NotPastTheEnds()
        Start(TextFile("a.txt", ""), TextFile("b.txt", ""), TextFile("c.txt", ""))
        form.TextFileList.Items(1).Selected = True
        form.TextFileList.Items(2).Selected = True
        form.Move_Item_Up.PerformClick()
        Assert.Equal({"b.txt", "c.txt", "a.txt"}, Listed())
        form.Move_Item_Up.PerformClick()
        Assert.Equal({"b.txt", "c.txt", "a.txt"}, Listed())
        form.Move_Item_Down.PerformClick()
        Assert.Equal({"a.txt", "b.txt", "c.txt"}, Listed())
        form.Move_Item_Down.PerformClick()
        Assert.Equal({"a.txt", "b.txt", "c.txt"}, Listed())
    End Sub

    <Fact>
    Sub RemoveItems_RemovesSelectedRows_WhichCanBeAddedAgain()
        Dim a = TextFile("a.txt", "")
        Start(a, TextFile("b.txt", ""), TextFile("c.txt", ""))
        form.TextFileList.Items(0).Selected = True
        RightClick(1)
        form.RemoveItemToolStripMenuItem.PerformClick()
        Assert.Equal({"c.txt"}, Listed())
        Assert.Equal("1 Text Files To Join", form.status_label.Text)
        SelectFiles(a)
        Assert.Equal({"c.txt", "a.txt"}, Listed())
    End Sub

    <Fact>
    Sub OpenFileInNotepad_ShowsTheClickedRowsText()
        Start(TextFile("a.txt", "alpha"), TextFile("b.txt", "beta"))
        RightClick(1)
        Assert.Equal("beta", OutputOf(form.OpenFileInNotepadToolStripMenuItem, "beta"))
    End Sub

    <Fact>
    Sub OpenFileLocation_ListsTheClickedRowsFolder()
        Dim subfolder = Directory.CreateDirectory(Path.Combine(folder, "sub")).FullName
        Start(TextFile("a.txt", "alpha"))
        SelectFiles(TextFile(Path.Combine("sub", "b.txt"), "beta"), TextFile(Path.Combine("sub", "c.txt"), "gamma"))
        RightClick(1)
        Assert.Equal(String.Join(Environment.NewLine, subfolder, "b.txt", "c.txt", ""), OutputOf(form.OpenFileLocationToolStripMenuItem, "c.txt"))
    End Sub

    <Fact>
    Sub ClearList_ClearsBothListsOnYesOnly()
        Dim a = TextFile("a.txt", "")
        Start(a, TextFile("b.txt", ""))
        Answer("No")
        ClickLink(form.Clear_List)
        Assert.Equal(2, form.TextFileList.Items.Count)
        Answer("Yes")
        ClickLink(form.Clear_List)
        Assert.Empty(Listed())
        Assert.Equal("0 Text Files To Join", form.status_label.Text)
        Assert.False(form.Save_Combined_Button.Enabled)
        SelectFiles(a)
        Assert.Equal({"a.txt"}, Listed())
    End Sub

    <Fact>
    Sub SaveJoined_WritesOnScreenOrder_RefusingAnInputPath()
        Dim a = TextFile("a.txt", "alpha"), joined = Path.Combine(folder, "joined.txt"), plain = Path.Combine(folder, "plain.txt")
        Start(a, TextFile("b.txt", "beta"))
        form.TextFileList.Items(1).Selected = True
        form.Move_Item_Up.PerformClick()
        form.space_between_files.Checked = True
        form.original_filename_beginnings.Checked = True
        ' Mono's dialog asks before it replaces a.txt, then the program refuses that input path,
        ' and refuses it again in other letter case.
        Answer("Save", a)
        Answer("OK")
        Answer("OK")
        Answer("Save", "A.txt")
        Answer("OK")
        Answer("Save", joined)
        Answer("Cancel")
        form.Save_Combined_Button.PerformClick()
        Dim nl = Environment.NewLine
        Assert.Equal("alpha", File.ReadAllText(a))
        ' The inputs are closed once joined, so they can be written again.
        File.WriteAllText(a, "alpha")
        Assert.Equal("b.txt" & nl & vbLf & "beta" & nl & vbLf & "a.txt" & nl & vbLf & "alpha" & nl & vbLf, File.ReadAllText(joined))
        Assert.Equal("2 Files - Joined", form.status_label.Text)
        Assert.Equal({"b.txt", "a.txt"}, Listed())

        form.space_between_files.Checked = False
        form.original_filename_beginnings.Checked = False
        Answer("Save", plain)
        Answer("Yes")
        form.Save_Combined_Button.PerformClick()
        Assert.Equal("beta" & nl & "alpha" & nl, File.ReadAllText(plain))
        Assert.Empty(Listed())
    End Sub

    <Fact>
    Sub About_OpensTheAboutDialog()
        Dim about As Form = Nothing
        answers.Enqueue(Sub(dialog)
                            about = dialog
                            DirectCast(dialog, ABOUT_FRM).OK_Button.PerformClick()
                        End Sub)
        Start()
        ClickLink(form.about_link)
        Assert.Contains("Version", DirectCast(about, ABOUT_FRM).about_label.Text)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answerTimer?.Dispose()
        form?.Dispose()
        Directory.Delete(folder, True)
    End Sub
End Class
