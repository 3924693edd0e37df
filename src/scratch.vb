''' <summary>
''' A scratchpad form with ten pairs of boxes, each a label box (butNN) and a text box (txtNN). In
''' run mode, clicking a label box copies its paired text to the clipboard. In edit mode the form
''' turns red and those clicks do nothing. setdata turns all twenty boxes into the shared datafile
''' string, and getdata parses datafile back into the boxes. So saving calls setdata before writing,
''' and loading fills datafile before calling getdata. On start the form reads scratchdata.txt from
''' the working directory if it exists, and backupdir remembers the last folder used by the file
''' dialogs.
''' </summary>
Public Class scratch
    ''' <summary>
    ''' Holds either "run" or "edit"; every label-box click handler checks for "run" before touching
    ''' the clipboard.
    ''' </summary>
    Public mode As String
    Public progdir As String
    Public usedir As String
    Public backupdir As String 'this one is to restore previous data when a new attempt to load data is done.
    Public datafile As String
    ''' <summary>
    ''' Path of the most recently loaded file, or of the startup file once it has been saved or
    ''' loaded.
    ''' </summary>
    Public ffile As String
    Private Sub scratch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' CurDir is the process working directory, which is not necessarily where the executable
        ' lives; the startup file path is built from it.
        progdir = CurDir()
        Dim progdirl As Integer
        progdirl = Len(progdir)
        ' A trailing backslash is added so file names can be appended directly, e.g. "C:\tools"
        ' (length 8, last char "s") becomes "C:\tools\", while "C:\" is left as is.
        If Mid(progdir, progdirl, 1) <> "\" Then
            progdir = progdir + "\"
        End If
        ' The first open or save dialog therefore starts in the working directory.
        backupdir = progdir
        Text = "cysarex scratchpad memory " + progdir
        mode = "run"
        BackColor = Color.PaleTurquoise
        Label1.ForeColor = Color.Black
        Label2.ForeColor = Color.Black
        Label3.ForeColor = Color.Black
        Label4.ForeColor = Color.Black
        ' loaddata must run after progdir is finalised, because it builds the startup file path
        ' from it.
        loaddata()
    End Sub
    Private Sub but01_Click(sender As Object, e As EventArgs) Handles but01.Click
        ' The but boxes are TextBoxes used as labels. Clipboard.SetText rejects an empty string,
        ' so an empty txt box only clears the clipboard.
        If mode = "run" Then
            My.Computer.Clipboard.Clear()
            If txt01.Text <> "" Then My.Computer.Clipboard.SetText(txt01.Text)
        End If
    End Sub
    Private Sub but02_Click(sender As Object, e As EventArgs) Handles but02.Click
        If mode = "run" Then
            My.Computer.Clipboard.Clear()
            If txt02.Text <> "" Then My.Computer.Clipboard.SetText(txt02.Text)
        End If
    End Sub
    Private Sub but03_Click(sender As Object, e As EventArgs) Handles but03.Click
        If mode = "run" Then
            My.Computer.Clipboard.Clear()
            If txt03.Text <> "" Then My.Computer.Clipboard.SetText(txt03.Text)
        End If
    End Sub
    Private Sub but04_Click(sender As Object, e As EventArgs) Handles but04.Click
        If mode = "run" Then
            My.Computer.Clipboard.Clear()
            If txt04.Text <> "" Then My.Computer.Clipboard.SetText(txt04.Text)
        End If
    End Sub
    Private Sub but05_Click(sender As Object, e As EventArgs) Handles but05.Click
        If mode = "run" Then
            My.Computer.Clipboard.Clear()
            If txt05.Text <> "" Then My.Computer.Clipboard.SetText(txt05.Text)
        End If
    End Sub
    Private Sub but06_Click(sender As Object, e As EventArgs) Handles but06.Click
        If mode = "run" Then
            My.Computer.Clipboard.Clear()
            If txt06.Text <> "" Then My.Computer.Clipboard.SetText(txt06.Text)
        End If
    End Sub
    Private Sub but07_Click(sender As Object, e As EventArgs) Handles but07.Click
        If mode = "run" Then
            My.Computer.Clipboard.Clear()
            If txt07.Text <> "" Then My.Computer.Clipboard.SetText(txt07.Text)
        End If
    End Sub
    Private Sub but08_Click(sender As Object, e As EventArgs) Handles but08.Click
        If mode = "run" Then
            My.Computer.Clipboard.Clear()
            If txt08.Text <> "" Then My.Computer.Clipboard.SetText(txt08.Text)
        End If
    End Sub
    Private Sub but09_Click(sender As Object, e As EventArgs) Handles but09.Click
        If mode = "run" Then
            My.Computer.Clipboard.Clear()
            If txt09.Text <> "" Then My.Computer.Clipboard.SetText(txt09.Text)
        End If
    End Sub
    Private Sub but10_Click(sender As Object, e As EventArgs) Handles but10.Click
        If mode = "run" Then
            My.Computer.Clipboard.Clear()
            If txt10.Text <> "" Then My.Computer.Clipboard.SetText(txt10.Text)
        End If
    End Sub
    ''' <summary>
    ''' Restores the same colours and mode that scratch_Load sets, so the label-box clicks copy
    ''' again.
    ''' </summary>
    Private Sub butrun_Click(sender As Object, e As EventArgs) Handles butrun.Click, RunToolStripMenuItem.Click
        mode = "run"
        BackColor = Color.PaleTurquoise
        Label1.ForeColor = Color.Black
        Label2.ForeColor = Color.Black
        Label3.ForeColor = Color.Black
        Label4.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' The red background marks edit mode; the label-box handlers ignore clicks until run mode is
    ''' chosen again.
    ''' </summary>
    Private Sub butedit_Click(sender As Object, e As EventArgs) Handles butedit.Click, EditDataToolStripMenuItem.Click
        mode = "edit"
        BackColor = Color.Red
        Label1.ForeColor = Color.White
        Label2.ForeColor = Color.White
        Label3.ForeColor = Color.White
        Label4.ForeColor = Color.White
    End Sub
    Private Sub ProgramLocationToClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProgramLocationToClipboardToolStripMenuItem.Click
        My.Computer.Clipboard.Clear()
        ' progdir always ends in a backslash here because scratch_Load added one.
        My.Computer.Clipboard.SetText(progdir)
    End Sub
    Private Sub SaveDisplayedDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveDisplayedDataToolStripMenuItem.Click
        ' datafile is rebuilt from the boxes before the dialog opens, so it is refreshed even if
        ' the user cancels.
        setdata()
        Try
            If backupdir <> "" Then
                SaveFileDialog1.InitialDirectory = backupdir
            End If
            SaveFileDialog1.Filter = "txt files|*.txt"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                System.IO.File.WriteAllText(SaveFileDialog1.FileName, datafile)
                backupdir = IO.Path.GetDirectoryName(SaveFileDialog1.FileName) 'store the last used directory for replay as the next suggested directory.
            End If
        Catch ex As Exception
            MsgBox("Error saving data: " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds ten lines in box order 01 to 10, each being the label text, a tab, the paired text
    ''' and a line feed. For example, label "pw" with text "abc" gives "pw" + Tab + "abc" + Lf.
    ''' getdata reads this back field by field, so the format depends on labels containing no tab
    ''' and texts containing no line feed.
    ''' </summary>
    Public Sub setdata()
        Dim dsep As String = vbTab
        Dim lsep As String = vbLf
        datafile = ""
        datafile += but01.Text + dsep + txt01.Text + lsep
        datafile += but02.Text + dsep + txt02.Text + lsep
        datafile += but03.Text + dsep + txt03.Text + lsep
        datafile += but04.Text + dsep + txt04.Text + lsep
        datafile += but05.Text + dsep + txt05.Text + lsep
        datafile += but06.Text + dsep + txt06.Text + lsep
        datafile += but07.Text + dsep + txt07.Text + lsep
        datafile += but08.Text + dsep + txt08.Text + lsep
        datafile += but09.Text + dsep + txt09.Text + lsep
        datafile += but10.Text + dsep + txt10.Text + lsep
    End Sub
    Private Sub LoadDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadDataToolStripMenuItem.Click
        Try
            Dim loader = New OpenFileDialog
            Dim extent As String
            If backupdir <> "" Then
                loader.InitialDirectory = backupdir
            End If
            loader.Filter = "txt files|*.txt"
            loader.Title = "Select the desired file"
            If loader.ShowDialog() = DialogResult.OK Then
                extent = loader.FileName.Substring(loader.FileName.LastIndexOf("."))
                ffile = loader.FileName
            Else
                Exit Sub
            End If
            ' The chosen file's folder becomes the suggested folder for the next open or save
            ' dialog.
            backupdir = IO.Path.GetDirectoryName(ffile)
            Dim in1 As New IO.StreamReader(ffile)
            datafile = in1.ReadToEnd 'read all in file
            in1.Close()
            ' Parse failures in getdata raise here and are reported by the same message box as
            ' read failures.
            getdata()
        Catch ex As Exception
            MsgBox("Error 'settingsload" + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Parses datafile with 1-based InStr and Mid. ls is the start of the current field and ip is
    ''' the position of the delimiter that ends it, so each field is Mid(ls, ip - ls), and the next
    ''' one starts at ip + 1. For example, with "ab" + Tab + "cd" + Lf, the tab is found at 3,
    ''' giving but01 "ab"; then ls = 4, the Lf is found at 6, giving txt01 "cd"; then ls = 7. When a
    ''' delimiter is missing, InStr returns 0, the length turns negative and Mid throws. Boxes
    ''' filled before that point keep their new text.
    ''' </summary>
    Public Sub getdata()
        Dim instr As String
        Dim ip As Integer
        Dim ls As Integer
        Dim dsep As String = vbTab
        Dim lsep As String = vbLf
        instr = datafile
        ls = 1
        ip = Strings.InStr(ls, instr, dsep)
        but01.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, lsep)
        txt01.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, dsep)
        but02.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, lsep)
        txt02.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, dsep)
        but03.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, lsep)
        txt03.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, dsep)
        but04.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, lsep)
        txt04.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, dsep)
        but05.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, lsep)
        txt05.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, dsep)
        but06.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, lsep)
        txt06.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, dsep)
        but07.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, lsep)
        txt07.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, dsep)
        but08.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, lsep)
        txt08.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, dsep)
        but09.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, lsep)
        txt09.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, dsep)
        but10.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
        ip = Strings.InStr(ls, instr, lsep)
        txt10.Text = Mid(instr, ls, ip - ls)
        ls = ip + 1
    End Sub
    Private Sub SaveAsStartupFilerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsStartupFilerToolStripMenuItem.Click
        setdata()
        ' Writes to the same fixed path that loaddata reads at start-up, overwriting any existing
        ' file there.
        ffile = progdir + "scratchdata.txt"
        Try
            IO.File.WriteAllText(ffile, datafile)
        Catch ex As Exception
            MsgBox("Error saving data: " + ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs once from scratch_Load; when the startup file is absent, the boxes keep their designer
    ''' text.
    ''' </summary>
    Sub loaddata()
        ffile = progdir + "scratchdata.txt"
        If My.Computer.FileSystem.FileExists(ffile) Then
            Dim in1 As New IO.StreamReader(ffile)
            datafile = in1.ReadToEnd 'read all in file
            in1.Close()
            Try
                getdata()
            Catch ex As Exception
                MsgBox("Error 'settingsload" + ex.Message)
            End Try
        End If
    End Sub
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' Shows the AboutBox1 instance without blocking this form.
        AboutBox1.Visible = True
    End Sub
    ''' <summary>
    ''' Empties only the on-screen boxes; datafile and any saved file stay unchanged until the next
    ''' save.
    ''' </summary>
    Sub allclear()
        but01.Text = ""
        txt01.Text = ""
        but02.Text = ""
        txt02.Text = ""
        but03.Text = ""
        txt03.Text = ""
        but04.Text = ""
        txt04.Text = ""
        but05.Text = ""
        txt05.Text = ""
        but06.Text = ""
        txt06.Text = ""
        but07.Text = ""
        txt07.Text = ""
        but08.Text = ""
        txt08.Text = ""
        but09.Text = ""
        txt09.Text = ""
        but10.Text = ""
        txt10.Text = ""
    End Sub
    Private Sub ClearAllTextBoxesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearAllTextBoxesToolStripMenuItem.Click
        Dim ans As Byte
        ' The Yes/No/Cancel result is stored as a Byte and compared with vbYes.
        ans = MsgBox("This will clear all text boxes. Proceed yes or no?", vbYesNoCancel)
        ' No and Cancel both leave the boxes unchanged.
        If ans = vbYes Then
            allclear()
        End If
    End Sub
    ''' <summary>
    ''' Forces a fixed 816 by 492 size whenever it is called.
    ''' </summary>
    Sub formsize()
        Width = 816
        Height = 492
    End Sub

    ''' <summary>
    ''' ResizeEnd fires when the user finishes dragging a border, so any manual resize snaps
    ''' straight back to the fixed size.
    ''' </summary>
    Private Sub scratch_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        formsize()
    End Sub

End Class
