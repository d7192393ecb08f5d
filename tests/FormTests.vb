Imports System.Reflection

' Each test drives the form's default instance, as the program shows it, on a small folder tree
' under the temp folder that it adds to DriversList as its drive.
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' The line Form1 puts in FileList between folder entries and file entries. Shown splits on it,
    ''' and the Explorer test selects it as an item that must start nothing.
    ''' </summary>
    Private Const Separator As String = "=== Ф А Й Л О В Е: ==="
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own tree. The trailing "/"
    ''' lets Root &amp; "music" form a path, and lets the bare Root serve as a drive name.
    ''' </summary>
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ffv" & Guid.NewGuid().ToString("N")) & "/"
    ''' <summary>
    ''' The default instance. Once it is closed, reading My.MyProject.Forms.Form1 again yields a new
    ''' form, but this field keeps the disposed one; Dispose checks for that.
    ''' </summary>
    Private ReadOnly Main As Form1 = Files_Info_view.My.MyProject.Forms.Form1
    ' Closes each message box as it opens and keeps its caption; types ReportName into Form2
    ' and clicks its button.
    Private WithEvents Closer As New Timer With {.Interval = 100}
    ''' <summary>
    ''' One entry per closed box, in the order the boxes opened; tests compare the whole list.
    ''' </summary>
    Private ReadOnly Captions As New List(Of String)
    ''' <summary>
    ''' Holds the box's non-public msgbox_text field. If the box's type has no such field, the ?.
    ''' call yields Nothing and Nothing is added.
    ''' </summary>
    Private ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' Cleared once typed in, so a later Form2 waits until a test sets a new name.
    ''' </summary>
    Private ReportName As String

    Public Sub New()
        Directory.CreateDirectory(Root & "music/live/inner")
        Directory.CreateDirectory(Root & "photos")
        ' A VB array bound is the last index, so this file holds 262134 bytes. With song.mp3's
        ' 524288 and notes.txt's 10, music holds 786432 bytes: 768 KB, or 0.75 MB, the figure the
        ' size and report tests expect.
        File.WriteAllBytes(Root & "music/live/deep.txt", New Byte(262133) {})
        File.WriteAllBytes(Root & "music/song.mp3", New Byte(524287) {})
        File.WriteAllBytes(Root & "music/notes.txt", New Byte(9) {})
        File.WriteAllText(Root & "readme.txt", "r")
        File.WriteAllText(Root & "pack.zip", "z")
        ' Show runs Form1's load, which fills the type, unit and drive lists checked by the first
        ' test.
        Main.Show()
        ' A Windows Forms timer ticks on the UI thread's message loop, so it also fires while a
        ' modal box runs its own loop.
        Closer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer goes first, so no tick touches forms that are closing.
        Closer.Dispose()
        If Not Main.IsDisposed Then Main.Close()
        ' Recursive delete of the tree, including the chmod 000 folders, which root can still
        ' remove.
        Directory.Delete(Root, True)
    End Sub

    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        ' Copied to an array because closing a box changes OpenForms during the loop.
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If TypeOf box Is Form2 Then
                ' A Form2 that opens before the test has set a name is left for a later tick.
                If ReportName Is Nothing Then Continue For
                DirectCast(box, Form2).txtFileName.Text = ReportName
                ReportName = Nothing
                ' Posted, as Mono fires no Tick while this one runs, and savedata's box waits for one.
                box.BeginInvoke(New Action(AddressOf DirectCast(box, Form2).btnSave.PerformClick))
            ElseIf box IsNot Main Then
                Captions.Add(box.Text)
                ' The GetField call depends on the box type; a type without the field records
                ' Nothing.
                Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(box)))
                box.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds Root as a drive, selects it and loads it. The first folder opens from FolderList and
    ''' each later one from FileList as a subfolder. For example, ("music", "live") ends in
    ''' Root/music/live.
    ''' </summary>
    Private Sub LoadDrive(ParamArray openFolders As String())
        Main.DriversList.Items.Add(Root)
        Main.DriversList.SelectedItem = Root
        Main.btnLoad.PerformClick()
        If openFolders.Length > 0 Then DoubleClick(Main.FolderList, openFolders(0))
        For Each folder As String In openFolders.Skip(1)
            DoubleClick(Main.FileList, folder)
        Next
    End Sub

    ''' <summary>
    ''' Selects the item, then calls the protected OnDoubleClick through reflection. That raises the
    ''' list's DoubleClick event as a real double-click would, with no mouse input.
    ''' </summary>
    Private Shared Sub DoubleClick(ByVal list As ListBox, ByVal item As String)
        list.SelectedItem = item
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
    End Sub

    ' The list's items, sorted within the folder and file parts that the separator line divides.
    Private Shared Function Shown(ByVal list As ListBox) As String
        ' Example: live, the separator, song.mp3 and notes.txt give "live|notes.txt,song.mp3". Two
        ' empty parts give "|". A list with no separator gives one joined part.
        Dim items As List(Of String) = list.Items.Cast(Of String)().ToList()
        Dim cut As Integer = items.IndexOf(Separator)
        If cut < 0 Then Return Sorted(items)
        Return Sorted(items.Take(cut)) & "|" & Sorted(items.Skip(cut + 1))
    End Function

    Private Shared Function Sorted(ByVal items As IEnumerable(Of String)) As String
        ' The ordinal sort makes the text independent of the order in which the folder was
        ' enumerated.
        Return String.Join(",", items.OrderBy(Function(s) s, StringComparer.Ordinal))
    End Function

    ' A folder that no one but root may read.
    Private Function Shut(ByVal folder As String) As String
        Directory.CreateDirectory(Root & folder)
        ' The chmod is waited for, so the folder is already unreadable by the next step.
        Process.Start("chmod", "000 " & Root & folder).WaitForExit()
        Return folder
    End Function

    ''' <summary>
    ''' libc's setfsuid changes only the calling thread's file-system user id, so other threads keep
    ''' root's rights.
    ''' </summary>
    <Runtime.InteropServices.DllImport("libc")>
    Private Shared Function setfsuid(ByVal fsuid As Integer) As Integer
    End Function

    ' Runs a step on this thread as user nobody would, without root's right to read and write
    ' every folder.
    Private Shared Sub AsOtherUser(ByVal [step] As Action)
        setfsuid(65534)
        Try
            [step]()
        Finally
            ' Runs even if the step throws, so later steps and Dispose work as root again.
            setfsuid(0)
        End Try
    End Sub

    Private Function Counts() As String()
        ' The expectations show the order: folders in the opened folder (0 at the drive root), all
        ' its files, then the files passing the type filter.
        Return {Main.Label2.Text, Main.Label3.Text, Main.Label4.Text}
    End Function

    <Fact>
    Public Sub StartLoadsFileTypesUnitsAndDrives()
        Assert.Equal(26, Main.FileTypeList.Items.Count)
        Assert.Equal("*.*", Main.FileTypeList.Text)
        Assert.Equal({"KB", "MB", "GB"}, Main.SizeOption.Items.Cast(Of String)())
        Assert.Equal("MB", Main.SizeOption.Text)
        Assert.Contains("/", Main.DriversList.Items.Cast(Of String)())
        ' Another test may have changed the status bar or set the date, so the date is checked on a
        ' fresh load, from the unset date the program starts with.
        ' It starts too where the report folder can't be made.
        Main.Close()
        dateget = Nothing
        If Directory.Exists("C:\F&F_viewer") Then Directory.Delete("C:\F&F_viewer")
        ' A new default instance, because the old one was disposed by Close.
        Dim fresh As Form1 = Files_Info_view.My.MyProject.Forms.Form1
        ' Form1's load runs inside Show, so it is that load which runs without root's file rights.
        AsOtherUser(AddressOf fresh.Show)
        ' Only a fresh load, with dateget unset, is expected to show today's date in dd.MM.yyyy
        ' form.
        Assert.Equal(Date.Today.ToString("dd.MM.yyyy"), fresh.ToolDate1.Text)
        fresh.Close()
    End Sub

    <Fact>
    Public Sub PickingADriveShowsItsSpace()
        ' Setting the selection raises the change that fills the space labels.
        Main.DriversList.SelectedItem = "/"
        Assert.Equal("/", Main.LabelStorageName.Text)
        Assert.Matches("^[\d.]+ % \( [\d,.]+ GB \)$", Main.LabelUsedPercent.Text)
        Assert.Matches("^[\d.]+ % \( [\d,.]+ GB \)$", Main.LabelFreePercent.Text)
        Dim used As Double = Double.Parse(Main.LabelUsedPercent.Text.Split(" "c)(0))
        ' Both percentages are rounded, so their sum may miss 100 by a few hundredths.
        Assert.InRange(used + Double.Parse(Main.LabelFreePercent.Text.Split(" "c)(0)), 99.98, 100.02)
        Assert.Matches("^[\d,.]+ GB$", Main.LabelTotalSpace.Text)
        ' CInt rounds to the nearest integer, as the bar's value is expected to be.
        Assert.Equal(CInt(used), Main.ProgressBar1.Value)
    End Sub

    <Fact>
    Public Sub LoadListsTheDriveFoldersAndKeepsThemWithNoDrive()
        LoadDrive()
        ' FolderList holds the drive itself plus its top-level folders, and Label1 counts only the
        ' folders. The drive entry is what opens its files later.
        Assert.Equal(Root & ",music,photos", Shown(Main.FolderList))
        Assert.Equal("2", Main.Label1.Text)
        Main.DriversList.SelectedIndex = -1
        ' With no drive selected, loading keeps the previous folder list.
        Main.btnLoad.PerformClick()
        Assert.Equal(Root & ",music,photos", Shown(Main.FolderList))
    End Sub

    <Fact>
    Public Sub OpeningAFolderOrTheDriveListsItsContents()
        LoadDrive("music")
        Assert.Equal("live|notes.txt,song.mp3", Shown(Main.FileList))
        Assert.Equal(Root & "music", Main.txtTarget.Text)
        Assert.Equal({"1", "2", "2"}, Counts())
        DoubleClick(Main.FolderList, Root)
        ' At the drive root, folders stay in FolderList, so no separator or folder part appears.
        Assert.Equal("pack.zip,readme.txt", Shown(Main.FileList))
        Assert.Equal({"0", "2", "2"}, Counts())
    End Sub

    <Fact>
    Public Sub FilterListsAndCountsOnlyMatchingFiles()
        LoadDrive("music")
        ' Changing the filter relists the open folder at once. Folders stay and only files are
        ' filtered.
        Main.FileTypeList.SelectedItem = "*.mp3"
        Assert.Equal("live|song.mp3", Shown(Main.FileList))
        Assert.Equal({"1", "2", "1"}, Counts())
        Assert.Equal("Файлове ( *.mp3 ) :", Main.Label04.Text)
        ' The filter is reset first, so opening the root lists every file before *.zip applies.
        Main.FileTypeList.SelectedItem = "*.*"
        DoubleClick(Main.FolderList, Root)
        Main.FileTypeList.SelectedItem = "*.zip"
        Assert.Equal("pack.zip", Shown(Main.FileList))
        Assert.Equal({"0", "2", "1"}, Counts())
    End Sub

    <Fact>
    Public Sub FolderSizeCountsSubfoldersAndSkipsTheRoot()
        Shut("music/shut")
        LoadDrive("music")
        Main.SizeOption.SelectedItem = "KB"
        ' Measured as nobody, the unreadable music/shut is skipped without failing, and the total
        ' stays 786432 / 1024 = 768.00 KB.
        AsOtherUser(AddressOf Main.Button1.PerformClick)
        Assert.Equal("768.00 KB", Main.Label5.Text)
        Main.SizeOption.SelectedItem = "MB"
        ' Changing the unit alone does not update the label; another click is needed.
        Main.Button1.PerformClick()
        Assert.Equal("0.75 MB", Main.Label5.Text)
        DoubleClick(Main.FolderList, Root)
        Main.SizeOption.SelectedItem = "KB"
        ' The drive root is not measured, so Label5 keeps the last folder's "0.75 MB" even with KB
        ' chosen.
        Main.Button1.PerformClick()
        Assert.Equal("0.75 MB", Main.Label5.Text)
    End Sub

    <Fact>
    Public Sub SearchKeepsOnlyMatchingFoldersThenFiles()
        LoadDrive("music")
        Main.SearchInDir.Checked = True
        ' Matching ignores case: "MUS" keeps music and drops photos.
        Main.txtSearch.Text = "MUS"
        Main.btnFolderS.PerformClick()
        Assert.Equal("music", Shown(Main.FolderList))
        Assert.Equal("Намерени : 1", Main.ToolDate1.Text)
        Main.SearchInFile.Checked = True
        Main.txtSearch.Text = "o"
        ' "o" matches notes.txt and song.mp3 but not live, so the folder part and separator are
        ' dropped.
        Main.btnFolderS.PerformClick()
        Assert.Equal("notes.txt,song.mp3", Shown(Main.FileList))
        Assert.Equal("Намерени : 2", Main.ToolDate1.Text)
    End Sub

    <Fact>
    Public Sub SearchWithEmptyTextOrNoMatch()
        LoadDrive("music")
        Main.SearchInFile.Checked = True
        ' Empty search text leaves the list as it was.
        Main.btnFolderS.PerformClick()
        Assert.Equal("live|notes.txt,song.mp3", Shown(Main.FileList))
        Main.txtSearch.Text = "qqq"
        Main.btnFolderS.PerformClick()
        Assert.Empty(Main.FileList.Items)
        Assert.Equal("Намерени : 0", Main.ToolDate1.Text)
        Assert.Equal(Color.Tomato, Main.txtSearch.BackColor)
        Main.txtSearch.Text = ""
        Assert.Equal(Color.White, Main.txtSearch.BackColor)
    End Sub

    ' Saves through Form2 and returns the report, which savedata names from the typed name.
    Private Function SaveReport(ByVal opener As Action) As String
        ' A fresh name, so leftover reports from other runs never match the prefix.
        ReportName = "report" & Guid.NewGuid().ToString("N")
        ' On Linux the backslash is not a separator, so the whole string begins one file name in
        ' the working directory. That is why the file is searched for in ".".
        Dim prefix As String = "C:\F&F_viewer\" & ReportName & "--"
        ' The timer fills Form2, clicks Save and closes the confirming box, so this returns after
        ' the file is written.
        opener()
        ' Single fails if the save wrote no file or more than one.
        Dim saved As String = Directory.GetFiles(".").Single(Function(f) Path.GetFileName(f).StartsWith(prefix))
        Assert.Matches("--\d{4}\.txt$", saved)
        Assert.Equal({"F&F Viewer"}, Captions)
        Dim report As String = File.ReadAllText(saved)
        File.Delete(saved)
        Return report
    End Function

    <Fact>
    Public Sub SaveButtonWritesTheFolderReport()
        LoadDrive("music")
        Dim report As String = SaveReport(AddressOf Main.SaveFileFolderList.PerformClick)
        Dim folder As String = Root & "music"
        Assert.Contains("РАЗГЛЕЖДАНА ДИРЕКТОРИЯ (устройство) : " & folder & vbNewLine, report)
        Assert.Contains("Размер на директория: " & folder & " 0.75 MB" & vbNewLine, report)
        Assert.Contains("ПАПКИ   [ " & folder & " ] ......... 1" & vbNewLine, report)
        Assert.Contains("ФАЙЛОВЕ [ " & folder & " ] ......... 2" & vbNewLine, report)
        Assert.Contains(" = = = ПАПКИ = = = : " & vbNewLine & vbNewLine & "live" & vbNewLine & " = = = ФАЙЛОВЕ = = = : ", report)
        Assert.Contains(vbNewLine & "notes.txt", report)
        Assert.Contains(vbNewLine & "song.mp3", report)
        ' A name in a folder that isn't there can't be written, and the box says so.
        ReportName = "missing/report"
        ' Here "/" is a real separator, so the name points into a folder that does not exist.
        Main.SaveFileFolderList.PerformClick()
        ' Both boxes are kept: the first save's and this failed one's.
        Assert.Equal({"Файла е записан в C:\F&F_viewer  !", "Файла не е записан в C:\F&F_viewer  !"}, Messages)
    End Sub

    <Fact>
    Public Sub SaveMenuItemWritesTheDriveReport()
        LoadDrive("music")
        ' The size is measured in music before moving to the root, which is not measured.
        Main.Button1.PerformClick()
        DoubleClick(Main.FolderList, Root)
        Dim report As String = SaveReport(AddressOf Main.SaveInfomenuToolStripMenuItem.PerformClick)
        ' The root is not measured, so the size is the folder's that was.
        Assert.Contains("Размер на директория: " & Root & "music 0.75 MB" & vbNewLine, report)
        Assert.Contains("Папки в " & Root & ".......... 2" & vbNewLine, report)
        Assert.Contains("ФАЙЛОВЕ [ " & Root & " ] ......... 2" & vbNewLine, report)
        ' Folder order is not fixed, so both orders are accepted.
        Assert.Matches(" = = = ПАПКИ = = = : \r?\n\r?\n(music\r?\nphotos|photos\r?\nmusic)\r?\n", report)
        Assert.Contains(vbNewLine & "readme.txt", report)
        Assert.Contains(vbNewLine & "pack.zip", report)
    End Sub

    <Fact>
    Public Sub CopyPathThenSelectedName()
        LoadDrive("music")
        Main.CopyTargetToolStripMenuItem.PerformClick()
        Assert.Equal(Root & "music", Clipboard.GetText())
        Main.FileList.SelectedItem = "song.mp3"
        Main.CopyNameToolStripMenuItem.PerformClick()
        Assert.Equal("song.mp3", Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub RefreshRebuildsTheDriveList()
        ' Refresh rebuilds the list, so the added Root must be gone and the items must match
        ' DriveInfo's names in order.
        Main.DriversList.Items.Add(Root)
        Main.RefreshDriversToolStripMenuItem.PerformClick()
        Assert.Equal(DriveInfo.GetDrives().Select(Function(d) d.Name), Main.DriversList.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub AboutAndHelpShowTheirBoxesAndExitCloses()
        Main.AboutToolStripMenuItem.PerformClick()
        Main.HelpMenuToolStripMenuItem.PerformClick()
        ' The timer closed both boxes and kept their captions.
        Assert.Equal({"F&F Viewer", "F&F Viewer"}, Captions)
        Main.CloseWindowToolStripMenuItem.PerformClick()
        ' Close disposes the default instance, so Dispose skips closing it.
        Assert.True(Main.IsDisposed)
    End Sub

    <Fact>
    Public Sub OpeningASubfolderFromTheContentsList()
        LoadDrive("music", "live")
        ' Created after live is listed, so the shown list does not include it.
        Shut("music/live/inner/shut")
        Assert.Equal("inner|deep.txt", Shown(Main.FileList))
        Assert.Equal(Root & "music/live", Main.txtTarget.Text)
        Assert.Equal({"1", "1", "1"}, Counts())
        ' Double-clicking a file changes neither the list nor targetf.
        DoubleClick(Main.FileList, "deep.txt")
        Assert.Equal("inner|deep.txt", Shown(Main.FileList))
        Assert.Equal(Root & "music/live", targetf)
        ' A folder that can't be read opens empty, from either list.
        DoubleClick(Main.FileList, "inner")
        AsOtherUser(Sub() DoubleClick(Main.FileList, "shut"))
        Assert.Equal("|", Shown(Main.FileList))
        Assert.Equal(Root & "music/live/inner/shut", Main.txtTarget.Text)
        Shut("shut")
        ' Reloading the drive lists the new root folder shut in FolderList.
        Main.btnLoad.PerformClick()
        AsOtherUser(Sub() DoubleClick(Main.FolderList, "shut"))
        Assert.Equal("|", Shown(Main.FileList))
        Assert.Equal(Root & "shut", Main.txtTarget.Text)
    End Sub

    <Fact>
    Public Sub BackGoesUpToTheDriveRootAndNotFromAnEmptyPath()
        LoadDrive("music", "live")
        ' Each click moves up one level: from live to music, then to Root.
        Main.btnHome.PerformClick()
        Assert.Equal(Root & "music", Main.txtTarget.Text)
        Assert.Equal("live|notes.txt,song.mp3", Shown(Main.FileList))
        Main.btnHome.PerformClick()
        Assert.Equal(Root, Main.txtTarget.Text)
        Assert.Equal("pack.zip,readme.txt", Shown(Main.FileList))
        Assert.Equal({"0", "2", "2"}, Counts())
        ' With targetf empty, the click is expected to leave the list as it was.
        targetf = ""
        Main.btnHome.PerformClick()
        Assert.Equal("pack.zip,readme.txt", Shown(Main.FileList))
    End Sub

    <Fact>
    Public Sub OpenContainingFolderStartsExplorerOnAFileOnly()
        Dim log As String = Root & "bin/log"
        Directory.CreateDirectory(Root & "bin")
        ' A shell script named explorer that appends its arguments to the log.
        File.WriteAllText(Root & "bin/explorer", "#!/bin/sh" & vbLf & "echo ""$@"" >> '" & log & "'" & vbLf)
        Process.Start("chmod", "+x " & Root & "bin/explorer").WaitForExit()
        Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
        ' Put first on PATH, so the program's "explorer" call runs the script.
        Environment.SetEnvironmentVariable("PATH", Root & "bin:" & searchPath)
        Try
            LoadDrive("music")
            ' A folder, the separator and a file are selected in turn; only the file is expected
            ' to start a process.
            For Each item As String In {"live", Separator, "notes.txt"}
                Main.FileList.SelectedItem = item
                Main.OpenContainFolderToolStripMenuItem.PerformClick()
            Next
            Dim waited As Stopwatch = Stopwatch.StartNew()
            ' The process runs on its own, so the log is awaited for up to ten seconds.
            While Not File.Exists(log) AndAlso waited.ElapsedMilliseconds < 10000
                Threading.Thread.Sleep(100)
            End While
            ' The extra wait lets any further unexpected calls reach the log before it is read.
            Threading.Thread.Sleep(500)
            Assert.Equal("/select," & Root & "music/notes.txt" & vbLf, File.ReadAllText(log))
        Finally
            ' Restores PATH even when an assertion fails, so later tests find the usual programs.
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
    End Sub
End Class
