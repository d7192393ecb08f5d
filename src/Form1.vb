''' <summary>
''' Sets up a drive and folder browser window. On load it fills the file-type filter and size-unit
''' lists, reads the drives and makes sure the folder C:\F&amp;F_viewer exists. The event handlers
''' hand user actions to helper routines and share state through variables such as targetf (the
''' current path), DrivePachHDD (the chosen drive root), targetfBef and the CountFiles/CountFolders
''' counters, which most navigation handlers reset to zero first. The expected order is to pick a
''' drive (which sets DrivePachHDD), load its folders, then double-click entries to build targetf
''' from the root and the clicked name.
''' </summary>
Public Class Form1
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' "*.*" is the first entry, so the selection at index 0 below starts the file listing with
        ' every extension.
        FileTypeList.Items.Add("*.*")
        FileTypeList.Items.Add("*.rar")
        FileTypeList.Items.Add("*.zip")

        FileTypeList.Items.Add("*.doc")
        FileTypeList.Items.Add("*.rtf")
        FileTypeList.Items.Add("*.txt")
        FileTypeList.Items.Add("*.htm")
        FileTypeList.Items.Add("*.php")

        FileTypeList.Items.Add("*.jpg")
        FileTypeList.Items.Add("*.jpeg")
        FileTypeList.Items.Add("*.png")
        FileTypeList.Items.Add("*.gif")
        FileTypeList.Items.Add("*.tif")
        FileTypeList.Items.Add("*.bmp")
        FileTypeList.Items.Add("*.wmf")
        FileTypeList.Items.Add("*.ico")
        FileTypeList.Items.Add("*.psd")
        FileTypeList.Items.Add("*.pdf")

        FileTypeList.Items.Add("*.mp3")
        FileTypeList.Items.Add("*.mp4")
        FileTypeList.Items.Add("*.avi")
        FileTypeList.Items.Add("*.mpg")
        FileTypeList.Items.Add("*.mpeg")
        FileTypeList.Items.Add("*.mov")

        FileTypeList.Items.Add("*.exe")
        FileTypeList.Items.Add("*.dll")


        ' Going from no selection to index 0 raises SelectedIndexChanged, so refreshNavigation and
        ' the Label04 text already run during load.
        FileTypeList.SelectedIndex = 0

        SizeOption.Items.Add("KB")
        SizeOption.Items.Add("MB")
        SizeOption.Items.Add("GB")

        ' Index 1 makes MB the default unit.
        SizeOption.SelectedIndex = 1


        GetDrivers()
        ' targetf starts equal to DrivePachHDD, so the later root comparisons treat the start
        ' position as the drive root.
        targetf = DrivePachHDD

        CountFiles = 0
        CountFolders = 0


        ' Without the right to make the folder the program still starts; savedata then says that
        ' nothing was saved.
        On Error Resume Next
        ' The empty Then branch means the folder is created only when it is missing.
        If My.Computer.FileSystem.DirectoryExists("C:\F&F_viewer") Then
        Else
            MkDir("C:\F&F_viewer")

        End If

        ' DateTimeSet is called before dateget is read for the status text.
        DateTimeSet()
        ToolDate1.Text = (dateget)

    End Sub
    Private Sub FolderList_Doubleclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FolderList.DoubleClick

        CountFiles = 0
        CountFolders = 0

        txtTarget.Text = ""
        ' targetf is reset to the drive root before the test, so the double-clicked folder is
        ' always taken relative to the drive. If the drive text is "C:\" and the folder is
        ' "Windows", the result is "C:\Windows".
        targetf = DrivePachHDD

        If (targetf = DrivePachHDD) Then

            targetf = targetf & FolderList.Text

        Else
            targetf = (targetf) & IO.Path.DirectorySeparatorChar & (FolderList.Text)

        End If

        txtTarget.Text = targetf
        LoadFilesList()

    End Sub
    Private Sub DriversList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DriversList.SelectedIndexChanged
        ' Later path building and the root checks compare against this value.
        DrivePachHDD = DriversList.Text
        Label01.Text = ("Папки в " & DrivePachHDD)
        LabelStorageName.Text = DriversList.Text
        HDDProperties()
    End Sub


    Private Sub FileList_Doubleclick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileList.DoubleClick
        'move to file

        CountFiles = 0
        CountFolders = 0

        ' The current path is saved before it is extended, so the earlier location stays
        ' available.
        targetfBef = targetf

        ' At the drive root the name is appended directly; deeper paths get the path separator between
        ' the parts.
        If (targetf = DrivePachHDD) Then

            targetf = targetf & FileList.Text
        Else
            ' For example, "C:\Windows" joined with "System32" gives "C:\Windows\System32".
            targetf = (targetf) & IO.Path.DirectorySeparatorChar & (FileList.Text)
        End If


        OpenFolderRoot()
    End Sub

    Private Sub btnHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHome.Click
        ' When no path is set there is nothing to navigate back from, so nothing happens.
        If (targetf = "") Then

        Else
            NavigationBack()
        End If
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click

        ' The folders of the chosen drive are listed first, then the drive properties are
        ' refreshed.
        GetFolders()
        HDDProperties()
    End Sub

    Private Sub FileTypeList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileTypeList.SelectedIndexChanged
        ' The listing is rebuilt so that it matches the newly chosen extension pattern.
        refreshNavigation()
        Label04.Text = ("Файлове ( " & FileTypeList.Text & " ) :")

    End Sub

    Private Sub SaveFileFolderList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveFileFolderList.Click

        ' The dialog is modal, and the menu item below opens the same dialog.
        Form2.ShowDialog()

    End Sub
    Private Sub SaveInfomenuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveInfomenuToolStripMenuItem.Click
        Form2.ShowDialog()

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox("John Smith - author@example.com", MsgBoxStyle.Information, "F&F Viewer")
    End Sub

    Private Sub CloseWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseWindowToolStripMenuItem.Click
        Close()
    End Sub

    Private Sub RefreshDriversToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshDriversToolStripMenuItem.Click
        GetDrivers()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DirSize()
    End Sub

    Private Sub CopyNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyNameToolStripMenuItem.Click
        CopyNameFile()
    End Sub

    Private Sub CopyTargetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyTargetToolStripMenuItem.Click
        CopyTarget()
    End Sub

    Private Sub OpenContainFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenContainFolderToolStripMenuItem.Click
        OpenContainerF()
    End Sub

    Private Sub btnFolderS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolderS.Click

        ' SearchText is stored before the empty check, so it is updated even when no search runs.
        SearchText = txtSearch.Text


        If (txtSearch.Text = "") Then

        Else
            ' The two checks are independent, so when both boxes are ticked the folder search runs
            ' first and the file search runs after it.
            If (SearchInDir.Checked = True) Then

                SearchDir()

            End If


            If (SearchInFile.Checked = True) Then
                SearchFile()
            End If
        End If

    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' Clearing the box restores the default colours. Non-empty text keeps whatever colours it
        ' already has.
        If (txtSearch.Text = "") Then

            txtSearch.ForeColor = Color.Black
            txtSearch.BackColor = Color.White
        Else

        End If

    End Sub

    Private Sub HelpMenuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpMenuToolStripMenuItem.Click

        ' The help text walks through loading a drive, opening folders by double-click and showing
        ' a folder size. It also notes that a size is written to the TXT file only after the
        ' show-size button (Button1, which calls DirSize) has been clicked.
        MsgBox("1. Зареждане на папки от устройство - избирате от списъка с устройства storage, след което натискате бутона ЗАРЕДИ." & vbNewLine & _
               "При свързване на външен носител, трябва да опресните списъка с устройствата, за да стане видимо ! Това става от ФАЙЛ - ОПРЕСНИ СПИСЪК У-ВА." & vbNewLine & _
               "2. Отваряне на папка - отварянето на избрана папка, за да видите съдържанието й става чрез ДВОЙНО КЛИКВАНЕ (в двете списъчни полета)." & vbNewLine & _
               "3. Показване на размер на папка - За да се покаже размера на дадена папка, първо трябва да отворите папката с двоийно кликване. След което кликвате на бутона Покажи размер !" & vbNewLine & _
               "Забележка: За да бъде записан размера на дадена папка в TXT файла, трябва преди това да сте кликнали на бутона Покажи размер !", MsgBoxStyle.Information, "F&F Viewer")


    End Sub
End Class
