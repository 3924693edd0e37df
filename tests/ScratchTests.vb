''' <summary>
''' Drives the scratch form as the program builds it, in a new working directory for each test.
''' The tests share the clipboard and the working directory, so they stay in this one class and run
''' one after another.
''' </summary>
Public Class ScratchTests
    Implements IDisposable

    ''' <summary>
    ''' A random name under the temp path; xUnit builds a new instance for each test, so each test
    ''' gets its own fresh directory.
    ''' </summary>
    Private ReadOnly dir As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
    ''' <summary>
    ''' Ten lines such as "n3", tab, "text 3", line feed, in the same shape that Boxes returns, so a
    ''' file written from it can be compared with the form directly.
    ''' </summary>
    Private ReadOnly tenPairs As String

    Public Sub New()
        IO.Directory.CreateDirectory(dir)
        ' The tests write scratchdata.txt into dir and expect the form's title and program
        ' location to name dir, so dir is made current before any form exists.
        Environment.CurrentDirectory = dir
        For i = 1 To 10
            ' tenPairs starts as Nothing, and VB string concatenation treats Nothing as an empty
            ' string.
            tenPairs += "n" & i & vbTab & "text " & i & vbLf
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The list is copied first because disposing a form removes it from OpenForms during the
        ' loop.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        ' The current directory is moved out of dir before the recursive delete, so dir is no
        ' longer in use.
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        IO.Directory.Delete(dir, True)
    End Sub

    Private Function Start() As scratch
        Dim f As New scratch
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' The name is built from a two-digit number, so i = 3 gives but03 and txt03; a form with all
    ''' boxes empty gives ten lines of a tab and a line feed.
    ''' </summary>
    Private Function Boxes(f As scratch) As String
        Dim s = ""
        For i = 1 To 10
            s += f.Controls("but" & i.ToString("00")).Text & vbTab & f.Controls("txt" & i.ToString("00")).Text & vbLf
        Next
        Return s
    End Function

    Private Sub ClickBox(box As Control)
        ' Raises Click through the protected OnClick, which works on any control type, whether or
        ' not it has a public PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Clicks a menu item that opens modal windows and answers them as they come: a file dialog gets
    ''' fileName and its Open or Save button, or Cancel when fileName is Nothing; a message box gets OK.
    ''' Returns the texts of the message boxes.
    ''' </summary>
    Private Function Answering(item As ToolStripMenuItem, fileName As String) As List(Of String)
        Dim messages As New List(Of String)
        ' HashSet.Add returns False for a window already answered, so a dialog that is still
        ' visible on a later tick is not answered twice.
        Dim seen As New HashSet(Of Form)
        ' The timer ticks on the UI thread, and the modal dialogs' own message loops keep it
        ' ticking while PerformClick below is blocked.
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each w In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible AndAlso seen.Add(x)).ToList()
                                       Dim buttons = w.Controls.OfType(Of Button)()
                                       If w.GetType().Name = "MessageBoxForm" Then
                                           ' Reads the text through the private field msgbox_text
                                           ' of the message box window type, so this only works
                                           ' where the WinForms message box has that type and
                                           ' field.
                                           messages.Add(w.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(w))
                                           ' The click is posted with BeginInvoke, so it runs from
                                           ' the window's message loop after this tick handler
                                           ' returns.
                                           w.BeginInvoke(New Action(AddressOf buttons.First().PerformClick))
                                       ElseIf fileName Is Nothing Then
                                           w.BeginInvoke(New Action(AddressOf buttons.Single(Function(b) b.Text = "Cancel").PerformClick))
                                       Else
                                           ' The file name box is the editable combo box whose
                                           ' type is exactly ComboBox; Single throws if the dialog
                                           ' has a different layout.
                                           w.Controls.OfType(Of ComboBox)().Single(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                                           ' "Open" matches an open dialog and "Save" matches a
                                           ' save dialog, so this depends on English button texts.
                                           w.BeginInvoke(New Action(AddressOf buttons.Single(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick))
                                       End If
                                   Next
                               End Sub
            t.Start()
            ' Returns only after every window opened by the item has closed; leaving Using then
            ' disposes the timer.
            item.PerformClick()
        End Using
        Return messages
    End Function

    Private Sub AssertMode(f As scratch, mode As String, back As Color, labels As Color)
        Assert.Equal(mode, f.mode)
        Assert.Equal(back, f.BackColor)
        For Each l In {f.Label1, f.Label2, f.Label3, f.Label4}
            Assert.Equal(labels, l.ForeColor)
        Next
    End Sub

    <Fact>
    Public Sub StartFillsThePairsFromTheStartupFileAndNamesTheDirectory()
        IO.File.WriteAllText(IO.Path.Combine(dir, "scratchdata.txt"), tenPairs)
        Dim f = Start()
        Assert.Equal(tenPairs, Boxes(f))
        Assert.Equal("cysarex scratchpad memory " + dir + "\", f.Text)
        ' The form is expected to start in run mode.
        AssertMode(f, "run", Color.PaleTurquoise, Color.Black)
    End Sub

    <Fact>
    Public Sub ProgramStartsAndStaysOpen()
        IO.File.WriteAllText(IO.Path.Combine(dir, "scratchdata.txt"), tenPairs)
        ' Runs the built assembly in its own mono process; CodeBase is a file URI, so LocalPath
        ' turns it into a path, and the quotes keep spaces intact.
        Using p = Process.Start(New ProcessStartInfo("mono", """" + New Uri(GetType(scratch).Assembly.CodeBase).LocalPath + """") With {.UseShellExecute = False, .WorkingDirectory = dir})
            ' False means the process was still running after five seconds, that is, it neither
            ' crashed nor quit on start.
            Assert.False(p.WaitForExit(5000))
            p.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub StartWithoutStartupFileLeavesTheBoxesEmpty()
        Assert.Equal(String.Concat(Enumerable.Repeat(vbTab & vbLf, 10)), Boxes(Start()))
    End Sub

    <Fact>
    Public Sub ClickOnNameCopiesItsTextInRunModeOnly()
        IO.File.WriteAllText(IO.Path.Combine(dir, "scratchdata.txt"), tenPairs)
        Dim f = Start()
        ClickBox(f.but03)
        Assert.Equal("text 3", Clipboard.GetText())
        f.txt04.Text = ""
        ClickBox(f.but04)
        ' The clipboard held "text 3" before, so getting "" shows that clicking a name with an
        ' empty text box replaced the clipboard text.
        Assert.Equal("", Clipboard.GetText())
        f.butedit.PerformClick()
        Clipboard.SetText("kept")
        ClickBox(f.but10)
        ' In edit mode a click must leave the clipboard as it was.
        Assert.Equal("kept", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub RunAndEditButtonsSetModeAndColours()
        Dim f = Start()
        f.butedit.PerformClick()
        AssertMode(f, "edit", Color.Red, Color.White)
        f.butrun.PerformClick()
        AssertMode(f, "run", Color.PaleTurquoise, Color.Black)
    End Sub

    <Fact>
    Public Sub EditDataAndRunMenuItemsSetModeAndColours()
        Dim f = Start()
        f.EditDataToolStripMenuItem.PerformClick()
        AssertMode(f, "edit", Color.Red, Color.White)
        f.RunToolStripMenuItem.PerformClick()
        AssertMode(f, "run", Color.PaleTurquoise, Color.Black)
    End Sub

    <Fact>
    Public Sub SaveAsStartupFileWritesThePairsThatTheNextStartShows()
        Dim f = Start()
        f.datafile = tenPairs
        ' The text is put into datafile directly, and getdata is expected to parse it into the
        ' twenty boxes.
        f.getdata()
        f.SaveAsStartupFilerToolStripMenuItem.PerformClick()
        Assert.Equal(tenPairs, IO.File.ReadAllText(IO.Path.Combine(dir, "scratchdata.txt")))
        Assert.Equal(tenPairs, Boxes(Start()))
        ' With the startup file locked by FileShare.None the save must fail; Nothing cancels any
        ' file dialog, and Single requires exactly one message.
        Using IO.File.Open(IO.Path.Combine(dir, "scratchdata.txt"), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
            Assert.StartsWith("Error saving data: ", Answering(f.SaveAsStartupFilerToolStripMenuItem, Nothing).Single())
        End Using
    End Sub

    <Fact>
    Public Sub LoadDataShowsTheChosenFileAndCancelKeepsTheShownEntries()
        IO.File.WriteAllText(IO.Path.Combine(dir, "scratchdata.txt"), tenPairs)
        Dim other = tenPairs.Replace("text", "other")
        IO.File.WriteAllText(IO.Path.Combine(dir, "other.txt"), other)
        Dim f = Start()
        ' A successful load is expected to show no message box.
        Assert.Empty(Answering(f.LoadDataToolStripMenuItem, IO.Path.Combine(dir, "other.txt")))
        Assert.Equal(other, Boxes(f))
        f.txt01.Text = "typed"
        Assert.Empty(Answering(f.LoadDataToolStripMenuItem, Nothing))
        Assert.Equal("typed", f.txt01.Text)
    End Sub

    <Fact>
    Public Sub SaveAsLocationChoiceWritesThePairsAndTellsWhenTheFileIsLocked()
        IO.File.WriteAllText(IO.Path.Combine(dir, "scratchdata.txt"), tenPairs)
        Dim f = Start()
        Dim chosen = IO.Path.Combine(dir, "chosen.txt")
        Assert.Empty(Answering(f.SaveDisplayedDataToolStripMenuItem, chosen))
        Assert.Equal(tenPairs, IO.File.ReadAllText(chosen))
        Using IO.File.Open(chosen, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.None)
            ' The chosen file already exists, so other message boxes may come before the error,
            ' and only the last one is checked.
            Assert.StartsWith("Error saving data: ", Answering(f.SaveDisplayedDataToolStripMenuItem, chosen).Last())
        End Using
    End Sub

    <Fact>
    Public Sub SetdataThenGetdataGivesBackAllTenPairs()
        Dim f = Start()
        For i = 1 To 10
            f.Controls("but" & i.ToString("00")).Text = "b" & i
            f.Controls("txt" & i.ToString("00")).Text = "some text " & i
        Next
        Dim shown = Boxes(f)
        ' setdata is expected to write all twenty boxes into datafile, which a second form then
        ' reads back with getdata.
        f.setdata()
        Dim g = Start()
        g.datafile = f.datafile
        g.getdata()
        Assert.Equal(shown, Boxes(g))
    End Sub

    <Fact>
    Public Sub AllclearEmptiesAllTwentyBoxes()
        IO.File.WriteAllText(IO.Path.Combine(dir, "scratchdata.txt"), tenPairs)
        Dim f = Start()
        f.allclear()
        Assert.Equal(String.Concat(Enumerable.Repeat(vbTab & vbLf, 10)), Boxes(f))
    End Sub

    <Fact>
    Public Sub ProgramLocationGoesToTheClipboard()
        Start().ProgramLocationToClipboardToolStripMenuItem.PerformClick()
        Assert.Equal(dir + "\", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutWindowAgainAfterItIsClosed()
        Dim f = Start()
        f.AboutToolStripMenuItem.PerformClick()
        Dim about = Application.OpenForms.OfType(Of AboutBox1)().Single()
        Assert.True(about.Visible)
        about.OKButton.PerformClick()
        ' Close on a form shown without ShowDialog disposes it, so the second click below must
        ' create a new About window.
        Assert.True(about.IsDisposed)
        f.AboutToolStripMenuItem.PerformClick()
        Assert.True(Application.OpenForms.OfType(Of AboutBox1)().Single().Visible)
    End Sub

    <Fact>
    Public Sub FinishedResizeSnapsBackTo816By492()
        Dim f = Start()
        f.Size = New Size(600, 300)
        ' OnResizeEnd is protected, so reflection raises ResizeEnd as the end of a user drag
        ' would; the form is expected to restore 816 by 492.
        GetType(Form).GetMethod("OnResizeEnd", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {EventArgs.Empty})
        Assert.Equal(New Size(816, 492), f.Size)
    End Sub
End Class
