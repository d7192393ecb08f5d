Module Module1

    Public DrivePachHDD As String
    Public targetf As String
    Public targetfBef As String
    Public SaveDir As String
    Public SaveFile As String
    Public GetDirList As String
    Public GetRootDirList As String
    Public GetFileList As String
    Public dateget As String
    Public actualtime As String
    Public Shour As String
    Public Smin As String
    Public NameGenerateFile As String
    Public PutFileName As String
    Public SizeDirFull As String
    ''' <summary>
    ''' These counters are strings. Arithmetic on them relies on implicit conversion between text
    ''' and numbers.
    ''' </summary>
    Public CountFolders As String = 0
    Public CountFiles As String = 0
    Public CountRootFolders As String = 0
    Public CountSpecificFiles As String = 0
    Public Path0 As String
    Public SearchText As String
    Public hddfreespace As String
    Public hddtotalsize As String
    Public hddusedsize As String
    Public hddPercent As String
    Public hddPercentFree As String

    ' --------------- GET DRIVERS LIST ---------------   ' --------------- GET DRIVERS LIST ---------------   ' --------------- GET DRIVERS LIST ---------------

    Public Function GetDrivers() As Integer

        Form1.DriversList.Items.Clear()

        ' Drive names come in the "C:\" form with a trailing backslash.
        Dim drives() As System.IO.DriveInfo = System.IO.DriveInfo.GetDrives()
        Dim drive As System.IO.DriveInfo

        For Each drive In drives
            Form1.DriversList.Items.Add(drive.Name)
        Next drive
    End Function

    ' --------------- GET FOLDER LIST { ROOT(HDD):container } ---------------     ' --------------- GET FOLDER LIST { ROOT(HDD):container }  ---------------    ' --------------- GET FOLDER LIST { ROOT(HDD):container } ---------------
    Public Function GetFolders() As Integer

        ' With no drive selected, the lists keep their contents.
        If Form1.DriversList.Text <> "" Then

            ' Get & load directory list from [ :DRIVE (HDD) ]
            On Error Resume Next
            Form1.FolderList.Items.Clear()
            Form1.HideDirList.Items.Clear()

            Dim LoadDir As IO.DirectoryInfo
            Dim DirList As IO.DirectoryInfo()

            LoadDir = New IO.DirectoryInfo(DrivePachHDD)
            DirList = LoadDir.GetDirectories()


            ' The drive entry heads the list. Selecting it makes LoadFilesList show the drive's
            ' own files instead of a subfolder's contents.
            Form1.FolderList.Items.Add(DrivePachHDD)

            ' HideDirList keeps the full list so SearchDir can refilter FolderList from it.
            Form1.HideDirList.Items.Add(DrivePachHDD)

            GetDirList = ""
            Dim subdir As System.IO.DirectoryInfo


            For Each subdir In DirList
                Form1.FolderList.Items.Add(subdir.Name)

                Form1.HideDirList.Items.Add(subdir.Name)
                GetDirList = GetDirList & vbNewLine & subdir.Name
            Next

            ' The first item is DrivePachHDD itself, so a drive with 5 folders gives 6 items and a
            ' count of 5.
            CountRootFolders = Form1.FolderList.Items.Count - 1
            Form1.Label1.Text = CountRootFolders
        End If

        Form1.ToolDate1.Text = ""
    End Function

    ' --------------- LOAD FILES LIST [ ROOT(HDD):container / file(s) ] --------------- --------------- LOAD FILES LIST [ ROOT(HDD):container / file(s) ] --------------- --------------- LOAD FILES LIST [ ROOT(HDD):container / file(s) ] ---------------

    Public Function LoadFilesList() As Integer

        If Form1.FolderList.Text = DrivePachHDD Then
            If Form1.FolderList.Text <> "" Then

                '*****************************************************************************************************************

                ' Get & load file list from [ :DRIVE (HDD) ]
                On Error Resume Next

                ' { _____ LOAD [ FILES: ] IN LISTBOX ContentList _____ }

                Dim LoadData As IO.DirectoryInfo
                Dim FileLists As IO.FileInfo()

                LoadData = New IO.DirectoryInfo(DrivePachHDD)
                ' The FileTypeList text is the search pattern, e.g. "*.*" or "*.txt".
                FileLists = LoadData.GetFiles(Form1.FileTypeList.Text)

                Form1.FileList.Items.Clear()
                Form1.HideFileList.Items.Clear()

                GetFileList = ""
                Dim fl As System.IO.FileInfo
                For Each fl In FileLists
                    Form1.FileList.Items.Add(fl.Name)
                    Form1.HideFileList.Items.Add(fl.Name)
                    GetFileList = GetFileList & vbNewLine & fl.Name
                Next

                ' From here on, the drive name is the current folder for navigation, counting and
                ' the report.
                targetf = Form1.DriversList.Text

                '*****************************************************************************************************************
            End If
        Else

            '*****************************************************************************************************************
            If Form1.FolderList.Text <> "" Then

                ' { _____ LOAD [ ROOT DIRECTORY: ] IN LISTBOX ContentList  _____ }

                Form1.FileList.Items.Clear()
                Form1.HideFileList.Items.Clear()

                Dim LoadDirRoots As IO.DirectoryInfo
                Dim DirListRoots As IO.DirectoryInfo()

                ' A folder that can't be read is listed empty.
                On Error Resume Next
                ' DrivePachHDD ends in a backslash, so "C:\" + "Windows" gives "C:\Windows".
                LoadDirRoots = New IO.DirectoryInfo(DrivePachHDD + Form1.FolderList.Text)
                DirListRoots = LoadDirRoots.GetDirectories()

                Dim subdir As System.IO.DirectoryInfo

                GetRootDirList = ""

                For Each subdir In DirListRoots
                    Form1.FileList.Items.Add(subdir.Name)
                    Form1.HideFileList.Items.Add(subdir.Name)
                    GetRootDirList = GetRootDirList & vbNewLine & subdir.Name
                Next

                ' CountFolders is taken before the separator line is added, so file counts later
                ' subtract one more item for that line.
                CountFolders = Form1.FileList.Items.Count
                ' This separator goes only into FileList and not into HideFileList, so a search
                ' rebuilds the list without it.
                Form1.FileList.Items.Add("=== Ф А Й Л О В Е: ===")

                ' { _____ LOAD [ FILES: ] IN LISTBOX ContentList _____ }

                Dim LoadDataRoots As IO.DirectoryInfo
                Dim FileListsRoots As IO.FileInfo()

                LoadDataRoots = New IO.DirectoryInfo(DrivePachHDD + Form1.FolderList.Text)
                FileListsRoots = LoadDataRoots.GetFiles(Form1.FileTypeList.Text)

                GetFileList = ""

                ' Тук е нормалната кодировка за листене на ФАЙЛОВЕ от избраната папка
                Dim flo As System.IO.FileInfo
                For Each flo In FileListsRoots
                    GetFileList = GetFileList & vbNewLine & flo.Name
                    Form1.FileList.Items.Add(flo.Name)
                    Form1.HideFileList.Items.Add(flo.Name)
                Next

            End If
            '*****************************************************************************************************************
        End If

        CountDir_and_Files()

        Form1.ToolDate1.Text = ""
    End Function


    ' --------------- OPEN FOLDER IN ROOT(HDD) container --------------- --------------- OPEN FOLDER IN ROOT(HDD) container --------------- --------------- OPEN FOLDER IN ROOT(HDD) container ---------------

    Public Function OpenFolderRoot() As Integer

        ' A path that is not a directory, such as a selected file, leaves the lists as they are
        ' and restores targetfBef. So targetfBef must hold the last good folder before targetf is
        ' changed.
        If (IO.Directory.Exists(targetf)) Then
            ' A folder that can't be read is listed empty.
            On Error Resume Next

            Form1.FileList.Items.Clear()
            Form1.HideFileList.Items.Clear()

            Dim LoadDirRoots As IO.DirectoryInfo
            Dim DirListRoots As IO.DirectoryInfo()

            LoadDirRoots = New IO.DirectoryInfo(targetf)
            DirListRoots = LoadDirRoots.GetDirectories()

            Dim subdir As System.IO.DirectoryInfo

            GetRootDirList = ""

            For Each subdir In DirListRoots
                Form1.FileList.Items.Add(subdir.Name)
                Form1.HideFileList.Items.Add(subdir.Name)
                GetRootDirList = GetRootDirList & vbNewLine & subdir.Name
            Next

            CountFolders = Form1.FileList.Items.Count
            Form1.FileList.Items.Add("=== Ф А Й Л О В Е: ===")

            ' { _____ LOAD [ FILES: ] IN LISTBOX ContentList _____ }

            Dim LoadDataRoots As IO.DirectoryInfo
            Dim FileListsRoots As IO.FileInfo()

            LoadDataRoots = New IO.DirectoryInfo(targetf)
            FileListsRoots = LoadDataRoots.GetFiles(Form1.FileTypeList.Text)

            GetFileList = ""

            ' Тук е нормалната кодировка за листене на ФАЙЛОВЕ от избраната папка
            Dim flo As System.IO.FileInfo
            For Each flo In FileListsRoots
                Form1.FileList.Items.Add(flo.Name)
                Form1.HideFileList.Items.Add(flo.Name)
                GetFileList = GetFileList & vbNewLine & flo.Name
            Next
            CountDir_and_Files()
        Else

            targetf = targetfBef

        End If
        Form1.ToolDate1.Text = ""
    End Function

    ' --------------- BUTTON CONTENT GO BACK --------------- --------------- BUTTON CONTENT GO BACK --------------- --------------- BUTTON CONTENT GO BACK ---------------

    Public Function NavigationBack() As Integer

        ' Drops the last path segment: "C:\Windows\System32" becomes "C:\Windows", and
        ' "C:\Windows" becomes "C:". A bare "C:" plus the separator equals DrivePachHDD, so it is
        ' left as is and treated as the root.
        If (targetf + IO.Path.DirectorySeparatorChar) <> DrivePachHDD Then
            targetf = targetf.Substring(0, targetf.LastIndexOf(IO.Path.DirectorySeparatorChar))
        End If
        Form1.txtTarget.Text = targetf

        refreshNavigation()

    End Function

    ' --------------- REFRESH NAVIGATION --------------- --------------- REFRESH NAVIGATION --------------- --------------- REFRESH NAVIGATION ---------------

    Public Function refreshNavigation() As Integer

        ' ---- IF RETURN ROOT(DISK.drive) ----
        If (targetf = DrivePachHDD) Or (targetf + IO.Path.DirectorySeparatorChar) = DrivePachHDD Then

            ' Get & load file list from [ :DRIVE (HDD) ]
            On Error Resume Next

            ' { _____ LOAD [ FILES: ] IN LISTBOX ContentList _____ }

            Dim LoadData As IO.DirectoryInfo
            Dim FileLists As IO.FileInfo()

            ' The root is matched both as "C:\" and as "C:", because stepping back from a
            ' first-level folder leaves the form without the separator. Only files are listed
            ' here.
            LoadData = New IO.DirectoryInfo(DrivePachHDD)
            FileLists = LoadData.GetFiles(Form1.FileTypeList.Text)

            Form1.FileList.Items.Clear()
            Form1.HideFileList.Items.Clear()

            GetFileList = ""
            Dim fl As System.IO.FileInfo
            For Each fl In FileLists
                Form1.FileList.Items.Add(fl.Name)
                Form1.HideFileList.Items.Add(fl.Name)
                GetFileList = GetFileList & vbNewLine & fl.Name
            Next

            ' No folders or separator line are listed at the root, so the counters must not
            ' subtract any.
            CountFolders = 0
            ' Puts targetf back into drive form, e.g. "C:" becomes "C:\".
            targetf = Form1.DriversList.Text
            CountDir_and_Files()

        Else
            OpenFolderRoot()

        End If
        CountDir_and_Files()

        Form1.ToolDate1.Text = ""

    End Function

    ' --------------- IZCHISLITEL - COUNTER ALL FILES + DIR:s --------------- --------------- IZCHISLITEL - COUNTER ALL FILES + DIR:s --------------- --------------- IZCHISLITEL - COUNTER ALL FILES + DIR:s ---------------

    Public Function CountDir_and_Files() As Integer

        If Form1.FileTypeList.Text = "*.*" Then

            If (targetf = DrivePachHDD) Or (targetf + IO.Path.DirectorySeparatorChar) = DrivePachHDD Then

                ' At the drive root only files are listed, with no separator line and CountFolders
                ' at 0, so nothing extra is subtracted.
                CountFiles = Form1.FileList.Items.Count - CountFolders

            Else

                ' Inside a folder FileList holds the folders, the separator line and then the
                ' files. For example, 3 folders and 4 files make 8 items, and 8 - 3 - 1 = 4 files.
                CountFiles = Form1.FileList.Items.Count - CountFolders - 1

            End If

            Form1.txtTarget.Text = targetf
            Form1.Label2.Text = CountFolders
            Form1.Label3.Text = CountFiles

            ' With "*.*" every file matches the filter, so the specific count equals the file
            ' count.
            CountSpecificFiles = CountFiles

            Form1.Label4.Text = CountSpecificFiles

        Else

            ' CountFiles is not recomputed here. It keeps the value from the last "*.*" listing.
            If (targetf = DrivePachHDD) Or (targetf + IO.Path.DirectorySeparatorChar) = DrivePachHDD Then

                CountSpecificFiles = Form1.FileList.Items.Count - CountFolders

            Else

                CountSpecificFiles = Form1.FileList.Items.Count - CountFolders - 1

            End If

            Form1.txtTarget.Text = targetf
            Form1.Label2.Text = CountFolders
            Form1.Label3.Text = CountFiles
            Form1.Label4.Text = CountSpecificFiles
        End If

    End Function

    ' --------------- SAVE DATA --------------- --------------- SAVE DATA --------------- --------------- SAVE DATA ---------------

    Public Function savedata() As Integer

        CountDir_and_Files()

        DateTimeSet()

        setName()
        ' A suffix that an earlier report of the same name already has is drawn again.
        Do While IO.File.Exists("C:\F&F_viewer\" + PutFileName + "--" + NameGenerateFile + ".txt")
            setName()
        Loop

        DirSize()

        If (targetf = DrivePachHDD) Or (targetf + IO.Path.DirectorySeparatorChar) = DrivePachHDD Then

            ' At the root the report takes its folder list from GetDirList, so any subfolder list
            ' left from earlier is cleared.
            GetRootDirList = ""

        End If

        Dim savetext As String

        savetext = "F&F Viewer by Jane Smith - jane.smith@example.com" & vbNewLine & vbNewLine

        ' - РАЗГЛЕЖДАНА ДИРЕКТОРИЯ (устройство/папка) :   targetf

        savetext = savetext & "РАЗГЛЕЖДАНА ДИРЕКТОРИЯ (устройство) : " & targetf & vbNewLine

        ' - Големина на Разгледаната директория

        ' Label05 names the folder that DirSize last measured, as the drive root is not measured.
        savetext = savetext & "Размер на директория: " & Form1.Label05.Text & " " & Form1.Label5.Text & vbNewLine

        ' - Намерен брой Папки / Файлове

        savetext = savetext & Form1.Label01.Text & ".......... " & CountRootFolders & vbNewLine

        savetext = savetext & "ПАПКИ   [ " & targetf & " ] ......... " & CountFolders & vbNewLine
        savetext = savetext & "ФАЙЛОВЕ [ " & targetf & " ] ......... " & CountFiles & vbNewLine
        savetext = savetext & Form1.Label04.Text & ".......... " & CountSpecificFiles & vbNewLine

        ' АКТУАЛНОТО ВРЕМЕ
        savetext = savetext & "= = = = = = = = = = АКТУАЛНО КЪМ: " & actualtime & vbNewLine
        savetext = savetext & vbNewLine

        ' - Списък на Разгледаната директория – папки + файлове

        savetext = savetext & " ..........  СЪДЪРЖАНИЕ НА .:ФАЙЛОВЕ & ПАПКИ:. В " & (targetf) & vbNewLine

        savetext = savetext & " = = = ПАПКИ = = = : " & vbNewLine

        If Not (targetf + IO.Path.DirectorySeparatorChar) = DrivePachHDD And Not targetf = DrivePachHDD Then

            savetext = savetext & GetRootDirList + vbNewLine

            ' - Файлове, отделени от ДИРЕКТОРИИТЕ.

            savetext = savetext & " = = = ФАЙЛОВЕ = = = : " & vbNewLine

            savetext = savetext & GetFileList
        Else
            savetext = savetext & GetDirList + vbNewLine + vbNewLine
            savetext = savetext & GetRootDirList + vbNewLine

            ' - Файлове, отделени от ДИРЕКТОРИИТЕ.

            savetext = savetext & " = = = ФАЙЛОВЕ = = = : " & vbNewLine

            savetext = savetext & GetFileList

        End If

        ' ---- CREATE DIRECTORY FOR SAVEFILE

        On Error Resume Next

        ' Reports always go to this fixed folder, which is created on the first save.
        If My.Computer.FileSystem.DirectoryExists("C:\F&F_viewer") Then
        Else
            MkDir("C:\F&F_viewer")
        End If

        ' The name is PutFileName, "--", the four digits from setName and ".txt", e.g.
        ' "report--0417.txt". A suffix already taken was drawn again above, so no earlier report
        ' is overwritten.
        Dim writedata As IO.StreamWriter = New IO.StreamWriter("C:\F&F_viewer\" + PutFileName + "--" + NameGenerateFile + ".txt")
        writedata.WriteLine(savetext)
        writedata.Close()

        ' Any error skipped above means that the report was not written.
        If Err.Number <> 0 Then
            MsgBox("Файла не е записан в C:\F&F_viewer  !", MsgBoxStyle.Critical, "F&F Viewer")
        Else
            MsgBox("Файла е записан в C:\F&F_viewer  !", MsgBoxStyle.Information, "F&F Viewer")
        End If

    End Function

    ' --------------- THE TIME & DATE SETTING --------------- --------------- THE TIME & DATE SETTING --------------- 
    ' --------------- THE TIME & DATE SETTING --------------- --------------- THE TIME & DATE SETTING --------------- 
    ' --------------- THE TIME & DATE SETTING --------------- --------------- THE TIME & DATE SETTING --------------- 

    Public Function DateTimeSet() As Integer

        ' ----ДЕН ----ДЕН ----ДЕН ----ДЕН ----ДЕН ----ДЕН --
        dateget = DateString(3) + DateString(4) + "." + DateString(0) + DateString(1) + "." + DateString(6) + DateString(7) + DateString(8) + DateString(9)

        ' ----ЧАС ----ЧАС ----ЧАС ----ЧАС ----ЧАС ----ЧАС 
        Shour = Val(TimeString(0))
        ' DateString has the form "MM-dd-yyyy" and TimeString "HH:mm:ss". Characters are picked by
        ' index, so dateget is rebuilt as dd.MM.yyyy. Appending each hour digit separately keeps a
        ' leading zero, so "09" stays "09".
        Shour = Shour & Val(TimeString(1))

        ' ----МИНУТИ ----МИНУТИ ----МИНУТИ ----МИНУТИ ----
        Smin = Val(TimeString(3))
        ' The same two-digit rule applies to minutes, giving "05" rather than "5".
        Smin = Smin & Val(TimeString(4))

        ' -- LOAD THE ACTUAL DATE & TIME --
        actualtime = dateget + " " + Shour + ":" + Smin

    End Function

    ' --------------- NAME GENERATE for FILE & FOLDER --------------- --------------- NAME GENERATE for FILE & FOLDER --------------- --------------- NAME GENERATE for FILE & FOLDER --------------- 
    ' --------------- NAME GENERATE for FILE & FOLDER --------------- --------------- NAME GENERATE for FILE & FOLDER --------------- --------------- NAME GENERATE for FILE & FOLDER --------------- 
    ' --------------- NAME GENERATE for FILE & FOLDER --------------- --------------- NAME GENERATE for FILE & FOLDER --------------- --------------- NAME GENERATE for FILE & FOLDER --------------- 

    Public Function setName() As Integer

        Dim FileNameRandom1 As Double
        Dim FileNameRandom2 As Double
        Dim FileNameRandom3 As Double
        Dim FileNameRandom4 As Double

        Randomize()
        ' Rnd() returns a value in [0, 1), so each digit is 0 to 9. Randomize seeds the generator
        ' from the system timer.
        FileNameRandom1 = Int(Rnd() * 10)
        FileNameRandom2 = Int(Rnd() * 10)
        FileNameRandom3 = Int(Rnd() * 10)
        FileNameRandom4 = Int(Rnd() * 10)

        ' Joins four single digits into a four-character string, e.g. 0, 4, 1, 7 gives "0417".
        NameGenerateFile = FileNameRandom1 & FileNameRandom2 & FileNameRandom3 & FileNameRandom4

    End Function

    ' --------------- DIR SIZES --------------- --------------- DIR SIZES --------------- --------------- DIR SIZES --------------- --------------- DIR SIZES --------------- 
    ' --------------- DIR SIZES --------------- --------------- DIR SIZES --------------- --------------- DIR SIZES --------------- --------------- DIR SIZES --------------- 
    ' --------------- DIR SIZES --------------- --------------- DIR SIZES --------------- --------------- DIR SIZES --------------- --------------- DIR SIZES --------------- 

    Public Function DirSize() As Integer

        ' Сумира размера на ВСИЧКИ файлове, вкл. подпапките: GetFiles("*.*", System.IO.SearchOption.AllDirectories)

        SizeDirFull = ""

        ' Drive roots are skipped and Label5 keeps its previous text. Only subfolders are
        ' measured.
        If (targetf + IO.Path.DirectorySeparatorChar) <> DrivePachHDD And targetf <> DrivePachHDD Then

            If IO.Directory.Exists(targetf) Then
                Dim dirc As IO.DirectoryInfo
                Dim dirci As IO.FileInfo()

                dirc = New IO.DirectoryInfo(targetf)
                ' GetReadableFiles includes files in every subfolder, so the total covers the whole
                ' tree but for the subfolders that can't be read.
                dirci = GetReadableFiles(dirc)

                Dim SizecountFull As Long = 0, fic As IO.FileInfo
                For Each fic In dirci
                    SizecountFull += fic.Length
                Next

                Form1.Label05.Text = targetf

                ' Indexes 0, 1 and 2 divide by 1024 once, twice and three times. For example,
                ' 1,572,864 bytes at index 1 gives 1.5, shown as "1.50".
                Select Case Form1.SizeOption.SelectedIndex

                    Case (0)

                        SizeDirFull = SizecountFull / 1024

                    Case (1)

                        SizeDirFull = SizecountFull / 1024 / 1024

                    Case (2)

                        SizeDirFull = SizecountFull / 1024 / 1024 / 1024

                End Select

                SizeDirFull = FormatNumber(SizeDirFull, 2)

                Form1.Label5.Text = SizeDirFull & " " & Form1.SizeOption.Text

            End If

        End If

    End Function

    ' Lists the files of a folder and of all its subfolders, skipping the folders that can't be read.
    Public Function GetReadableFiles(ByVal dirc As IO.DirectoryInfo) As IO.FileInfo()

        Dim found As New List(Of IO.FileInfo)
        Try
            found.AddRange(dirc.GetFiles("*.*"))
            For Each subdir As IO.DirectoryInfo In dirc.GetDirectories()
                found.AddRange(GetReadableFiles(subdir))
            Next
        Catch ex As UnauthorizedAccessException
        End Try
        Return found.ToArray()

    End Function

    ' -------------- OPEN CONTAINER MARKED FILE --------------- --------------- OPEN CONTAINER MARKED FILE --------------- 
    ' -------------- OPEN CONTAINER MARKED FILE --------------- --------------- OPEN CONTAINER MARKED FILE --------------- 
    ' -------------- OPEN CONTAINER MARKED FILE --------------- --------------- OPEN CONTAINER MARKED FILE --------------- 

    Public Function OpenContainerF() As Integer

        If targetf <> "" Then

            Path0 = targetf + IO.Path.DirectorySeparatorChar + Form1.FileList.Text
            ' Only existing files pass this check. A folder name or the separator line does not.
            If IO.File.Exists(Path0) = True Then

                ' The path is quoted so names with spaces reach Explorer as one argument. /select
                ' opens the containing folder with the file highlighted.
                Shell("explorer /select,""" & Path0 & """", vbNormalFocus)

            End If

        End If

    End Function

    ' --------------- COPY TARGET TO CLIPBORD --------------- --------------- COPY TARGET TO CLIPBORD --------------- --------------- COPY TARGET TO CLIPBORD ---------------

    Public Function CopyTarget() As Integer

        Clipboard.SetText(targetf)

    End Function

    ' --------------- COPY TARGET FILE NAME TO CLIPBORD --------------- --------------- COPY TARGET FILE NAME TO CLIPBORD --------------- --------------- COPY TARGET FILE NAME TO CLIPBORD ---------------

    Public Function CopyNameFile() As Integer

        On Error Resume Next
        Clipboard.SetText(Form1.FileList.SelectedItem)

    End Function

    ' --------------- COPY TARGET SUB_DIR  ­- "FOLDER"  -­ WITHOUT FILES & INCLUDE SUB_FOLDERS --------------- --------------- COPY TARGET SUB_DIR  ­- "FOLDER"  -­ WITHOUT FILES & INCLUDE SUB_FOLDERS --------------- --------------- COPY TARGET SUB_DIR  ­- "FOLDER"  -­ WITHOUT FILES & INCLUDE SUB_FOLDERS  ­- 

    Public Function CopySubDirName() As Integer

        ' Adding a slash makes GetDirectoryName return the folder itself rather than its parent,
        ' e.g. "C:\Windows/" gives "C:\Windows". targetf itself stays as it is.
        Dim slashed As String = targetf + "/"

        Dim c As String = IO.Path.GetDirectoryName(slashed)
        Clipboard.SetText(c)

    End Function

    ' --------------- SEARCHER IS A THIS --------------- --------------- SEARCHER IS A THIS --------------- --------------- SEARCHER IS A THIS ---------------

    Public Function SearchFile() As Integer

        Form1.FileList.Items.Clear()

        On Error Resume Next

        ' - The file_default_list : -

        Dim GetDefaultFileList As String
        ' HideFileList holds the unfiltered listing, so each search starts from the full set
        ' rather than from the previous result.
        Dim TotalListBoxItems As Integer = (Form1.HideFileList.Items.Count - 1)
        For i As Integer = 0 To TotalListBoxItems
            GetDefaultFileList = Form1.HideFileList.Items.Item(i)

            ' This is a case-insensitive substring match. InStr returns 0 when the text is absent,
            ' and an empty SearchText matches every item, which restores the full list.
            If (InStr(GetDefaultFileList.ToLower, SearchText.ToLower)) Then

                Form1.FileList.Items.Add(GetDefaultFileList)
                Form1.txtSearch.ForeColor = Color.Black
                Form1.txtSearch.BackColor = Color.White

            Else

                ' The box turns red only while nothing has matched yet. Any later match turns it
                ' back to white.
                If Form1.FileList.Items.Count = 0 Then
                    Form1.txtSearch.ForeColor = Color.White
                    Form1.txtSearch.BackColor = Color.Tomato
                End If
            End If
            Form1.ToolDate1.Text = "Намерени : " & Form1.FileList.Items.Count

        Next

    End Function

    ' --------------- SEARCHER IS A THIS --------------- --------------- SEARCHER IS A THIS --------------- --------------- SEARCHER IS A THIS ---------------

    Public Function SearchDir() As Integer

        Form1.FolderList.Items.Clear()

        On Error Resume Next

        ' - The dir_default_list : -

        Dim GetDefaultDirList As String
        ' Folders are filtered the same way, starting from HideDirList.
        Dim TotalListBoxItems As Integer = (Form1.HideDirList.Items.Count - 1)
        For i As Integer = 0 To TotalListBoxItems
            GetDefaultDirList = Form1.HideDirList.Items.Item(i)

            If (InStr(GetDefaultDirList.ToLower, SearchText.ToLower)) Then

                Form1.FolderList.Items.Add(GetDefaultDirList)
                Form1.txtSearch.ForeColor = Color.Black
                Form1.txtSearch.BackColor = Color.White

            Else

                If Form1.FolderList.Items.Count = 0 Then
                    Form1.txtSearch.ForeColor = Color.White
                    Form1.txtSearch.BackColor = Color.Tomato
                End If
            End If
            Form1.ToolDate1.Text = "Намерени : " & Form1.FolderList.Items.Count

        Next

    End Function

    ' --------------- HDD PROPERTIES --------------- --------------- HDD PROPERTIES --------------- --------------- HDD PROPERTIES --------------- 

    Public Function HDDProperties() As Integer

        On Error Resume Next

        Dim New_HDDInfo As New System.IO.DriveInfo(Form1.DriversList.Text)
        hddfreespace = New_HDDInfo.TotalFreeSpace
        hddtotalsize = New_HDDInfo.TotalSize
        ' Used space is the total minus the free space, with both string fields converted to
        ' numbers.
        hddusedsize = hddtotalsize - hddfreespace

        ' formula : percent = (frist_parametr * 100) : secund_parametr
        hddPercent = (hddusedsize * 100) / hddtotalsize

        'usd hdd size hddusedsize
        'free hdd size hddfreespace
        'total hdd size hddtotalsize

        Dim hddusedsizeGB As String = (hddusedsize / 1024 / 1024 / 1024)
        ' Bytes become GB by dividing by 1024 three times, so 536,870,912,000 bytes gives 500.00
        ' GB.
        Dim hddfreespaceGB As String = (hddfreespace / 1024 / 1024 / 1024)
        Dim hddtotalsizeGB As String = (hddtotalsize / 1024 / 1024 / 1024)

        hddPercent = FormatNumber(hddPercent, 2)

        hddusedsizeGB = FormatNumber(hddusedsizeGB, 2)

        hddfreespaceGB = FormatNumber(hddfreespaceGB, 2)

        hddtotalsizeGB = FormatNumber(hddtotalsizeGB, 2)

        ' The bar takes the used percentage as a number converted from its two-decimal text, e.g.
        ' "75.00".
        Form1.ProgressBar1.Value = hddPercent
        Form1.LabelUsedPercent.Text = hddPercent & " % ( " & hddusedsizeGB & " GB )"

        ' The free percentage is computed on its own rather than as 100 minus the used percentage.
        ' For example, 125 GB free of 500 GB gives 25.00.
        hddPercentFree = (hddfreespace * 100) / hddtotalsize

        hddPercentFree = FormatNumber(hddPercentFree, 2)

        Form1.LabelFreePercent.Text = hddPercentFree & " % ( " & hddfreespaceGB & " GB )"

        Form1.LabelTotalSpace.Text = hddtotalsizeGB & " GB"

    End Function

End Module
