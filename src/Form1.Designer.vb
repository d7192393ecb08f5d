<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.DriversList = New System.Windows.Forms.ComboBox()
        Me.FileList = New System.Windows.Forms.ListBox()
        Me.FileTypeList = New System.Windows.Forms.ComboBox()
        Me.FolderList = New System.Windows.Forms.ListBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolDate1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LabelFolders = New System.Windows.Forms.Label()
        Me.LabelShow = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.SizeOption = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label05 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SaveFileFolderList = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label01 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelT = New System.Windows.Forms.Label()
        Me.Label04 = New System.Windows.Forms.Label()
        Me.Label03 = New System.Windows.Forms.Label()
        Me.Label02 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MainMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshDriversToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveInfomenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenContainFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyTargetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.LabelFiles = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.btnFolderS = New System.Windows.Forms.Button()
        Me.txtTarget = New System.Windows.Forms.TextBox()
        Me.btnHome = New System.Windows.Forms.Button()
        Me.LabelHdd = New System.Windows.Forms.Label()
        Me.HideDirList = New System.Windows.Forms.ListBox()
        Me.HideFileList = New System.Windows.Forms.ListBox()
        Me.SearchInDir = New System.Windows.Forms.RadioButton()
        Me.SearchInFile = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelUsedPercent = New System.Windows.Forms.Label()
        Me.LabelUsedSpace = New System.Windows.Forms.Label()
        Me.LabelStorageName = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LabelFreeSpace = New System.Windows.Forms.Label()
        Me.LabelFreePercent = New System.Windows.Forms.Label()
        Me.LabelTotalHdd = New System.Windows.Forms.Label()
        Me.LabelTotalSpace = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DriversList
        '
        Me.DriversList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DriversList.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DriversList.FormattingEnabled = True
        Me.DriversList.Location = New System.Drawing.Point(97, 37)
        Me.DriversList.Name = "DriversList"
        Me.DriversList.Size = New System.Drawing.Size(68, 21)
        Me.DriversList.TabIndex = 0
        '
        'FileList
        '
        Me.FileList.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileList.FormattingEnabled = True
        Me.FileList.HorizontalScrollbar = True
        Me.FileList.ItemHeight = 18
        Me.FileList.Location = New System.Drawing.Point(237, 107)
        Me.FileList.Name = "FileList"
        Me.FileList.ScrollAlwaysVisible = True
        Me.FileList.Size = New System.Drawing.Size(218, 292)
        Me.FileList.TabIndex = 1
        '
        'FileTypeList
        '
        Me.FileTypeList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FileTypeList.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.FileTypeList.FormattingEnabled = True
        Me.FileTypeList.Location = New System.Drawing.Point(355, 38)
        Me.FileTypeList.Name = "FileTypeList"
        Me.FileTypeList.Size = New System.Drawing.Size(100, 21)
        Me.FileTypeList.TabIndex = 2
        '
        'FolderList
        '
        Me.FolderList.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FolderList.FormattingEnabled = True
        Me.FolderList.HorizontalScrollbar = True
        Me.FolderList.ItemHeight = 18
        Me.FolderList.Location = New System.Drawing.Point(12, 107)
        Me.FolderList.Name = "FolderList"
        Me.FolderList.ScrollAlwaysVisible = True
        Me.FolderList.Size = New System.Drawing.Size(218, 292)
        Me.FolderList.TabIndex = 3
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolDate1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 456)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(690, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolDate1
        '
        Me.ToolDate1.Name = "ToolDate1"
        Me.ToolDate1.Size = New System.Drawing.Size(27, 17)
        Me.ToolDate1.Text = "----"
        '
        'LabelFolders
        '
        Me.LabelFolders.AutoSize = True
        Me.LabelFolders.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFolders.Location = New System.Drawing.Point(12, 88)
        Me.LabelFolders.Name = "LabelFolders"
        Me.LabelFolders.Size = New System.Drawing.Size(55, 16)
        Me.LabelFolders.TabIndex = 6
        Me.LabelFolders.Text = "Папки :"
        '
        'LabelShow
        '
        Me.LabelShow.AutoSize = True
        Me.LabelShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelShow.Location = New System.Drawing.Point(259, 41)
        Me.LabelShow.Name = "LabelShow"
        Me.LabelShow.Size = New System.Drawing.Size(90, 16)
        Me.LabelShow.TabIndex = 7
        Me.LabelShow.Text = "Покажи тип :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.SizeOption)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label05)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.SaveFileFolderList)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label01)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.LabelT)
        Me.GroupBox1.Controls.Add(Me.Label04)
        Me.GroupBox1.Controls.Add(Me.Label03)
        Me.GroupBox1.Controls.Add(Me.Label02)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(461, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(217, 291)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Статус Папки и Файлове :"
        '
        'SizeOption
        '
        Me.SizeOption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SizeOption.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SizeOption.FormattingEnabled = True
        Me.SizeOption.Location = New System.Drawing.Point(10, 231)
        Me.SizeOption.Name = "SizeOption"
        Me.SizeOption.Size = New System.Drawing.Size(65, 24)
        Me.SizeOption.TabIndex = 23
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(80, 231)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 23)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Покажи размер"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Orange
        Me.Label5.Location = New System.Drawing.Point(6, 180)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 16)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "-"
        '
        'Label05
        '
        Me.Label05.AutoSize = True
        Me.Label05.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label05.ForeColor = System.Drawing.Color.Orange
        Me.Label05.Location = New System.Drawing.Point(6, 155)
        Me.Label05.Name = "Label05"
        Me.Label05.Size = New System.Drawing.Size(12, 16)
        Me.Label05.TabIndex = 19
        Me.Label05.Text = "-"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(155, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 20)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "-"
        '
        'SaveFileFolderList
        '
        Me.SaveFileFolderList.BackColor = System.Drawing.Color.White
        Me.SaveFileFolderList.Image = CType(resources.GetObject("SaveFileFolderList.Image"), System.Drawing.Image)
        Me.SaveFileFolderList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SaveFileFolderList.Location = New System.Drawing.Point(9, 260)
        Me.SaveFileFolderList.Name = "SaveFileFolderList"
        Me.SaveFileFolderList.Size = New System.Drawing.Size(201, 25)
        Me.SaveFileFolderList.TabIndex = 20
        Me.SaveFileFolderList.Text = "Запиши Dir и File лист"
        Me.SaveFileFolderList.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(155, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 20)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "-"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.LimeGreen
        Me.Label3.Location = New System.Drawing.Point(155, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 20)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "-"
        '
        'Label01
        '
        Me.Label01.AutoSize = True
        Me.Label01.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label01.ForeColor = System.Drawing.Color.Blue
        Me.Label01.Location = New System.Drawing.Point(6, 45)
        Me.Label01.Name = "Label01"
        Me.Label01.Size = New System.Drawing.Size(14, 20)
        Me.Label01.TabIndex = 18
        Me.Label01.Text = "-"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(155, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 20)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "-"
        '
        'LabelT
        '
        Me.LabelT.AutoSize = True
        Me.LabelT.Location = New System.Drawing.Point(7, 60)
        Me.LabelT.Name = "LabelT"
        Me.LabelT.Size = New System.Drawing.Size(52, 16)
        Me.LabelT.TabIndex = 16
        Me.LabelT.Text = "-----------"
        '
        'Label04
        '
        Me.Label04.AutoSize = True
        Me.Label04.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label04.Location = New System.Drawing.Point(6, 130)
        Me.Label04.Name = "Label04"
        Me.Label04.Size = New System.Drawing.Size(14, 20)
        Me.Label04.TabIndex = 11
        Me.Label04.Text = "-"
        '
        'Label03
        '
        Me.Label03.AutoSize = True
        Me.Label03.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label03.ForeColor = System.Drawing.Color.LimeGreen
        Me.Label03.Location = New System.Drawing.Point(6, 105)
        Me.Label03.Name = "Label03"
        Me.Label03.Size = New System.Drawing.Size(87, 20)
        Me.Label03.TabIndex = 10
        Me.Label03.Text = "Файлове :"
        '
        'Label02
        '
        Me.Label02.AutoSize = True
        Me.Label02.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label02.ForeColor = System.Drawing.Color.Red
        Me.Label02.Location = New System.Drawing.Point(6, 80)
        Me.Label02.Name = "Label02"
        Me.Label02.Size = New System.Drawing.Size(64, 20)
        Me.Label02.TabIndex = 9
        Me.Label02.Text = "Папки :"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MainMenuToolStripMenuItem, Me.EditMenuToolStripMenuItem, Me.HelpMenuToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(690, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MainMenuToolStripMenuItem
        '
        Me.MainMenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshDriversToolStripMenuItem, Me.SaveInfomenuToolStripMenuItem, Me.ToolStripSeparator1, Me.AboutToolStripMenuItem, Me.ToolStripSeparator2, Me.CloseWindowToolStripMenuItem})
        Me.MainMenuToolStripMenuItem.Name = "MainMenuToolStripMenuItem"
        Me.MainMenuToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.MainMenuToolStripMenuItem.Text = "Файл"
        '
        'RefreshDriversToolStripMenuItem
        '
        Me.RefreshDriversToolStripMenuItem.Image = CType(resources.GetObject("RefreshDriversToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RefreshDriversToolStripMenuItem.Name = "RefreshDriversToolStripMenuItem"
        Me.RefreshDriversToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.RefreshDriversToolStripMenuItem.Text = "Опресни списък у-ва"
        '
        'SaveInfomenuToolStripMenuItem
        '
        Me.SaveInfomenuToolStripMenuItem.Image = CType(resources.GetObject("SaveInfomenuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveInfomenuToolStripMenuItem.Name = "SaveInfomenuToolStripMenuItem"
        Me.SaveInfomenuToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.SaveInfomenuToolStripMenuItem.Text = "Запиши Dir и File лист"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(193, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.AboutToolStripMenuItem.Text = "За програмата ..."
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(193, 6)
        '
        'CloseWindowToolStripMenuItem
        '
        Me.CloseWindowToolStripMenuItem.Name = "CloseWindowToolStripMenuItem"
        Me.CloseWindowToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.CloseWindowToolStripMenuItem.Text = "Изход"
        '
        'EditMenuToolStripMenuItem
        '
        Me.EditMenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenContainFolderToolStripMenuItem, Me.CopyTargetToolStripMenuItem, Me.CopyNameToolStripMenuItem})
        Me.EditMenuToolStripMenuItem.Name = "EditMenuToolStripMenuItem"
        Me.EditMenuToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.EditMenuToolStripMenuItem.Text = "Опции"
        '
        'OpenContainFolderToolStripMenuItem
        '
        Me.OpenContainFolderToolStripMenuItem.Name = "OpenContainFolderToolStripMenuItem"
        Me.OpenContainFolderToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.OpenContainFolderToolStripMenuItem.Text = "Отвори съдържаща папка"
        '
        'CopyTargetToolStripMenuItem
        '
        Me.CopyTargetToolStripMenuItem.Name = "CopyTargetToolStripMenuItem"
        Me.CopyTargetToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.CopyTargetToolStripMenuItem.Text = "Копирай таргет"
        '
        'CopyNameToolStripMenuItem
        '
        Me.CopyNameToolStripMenuItem.Name = "CopyNameToolStripMenuItem"
        Me.CopyNameToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.CopyNameToolStripMenuItem.Text = "Копирай Файл име"
        '
        'HelpMenuToolStripMenuItem
        '
        Me.HelpMenuToolStripMenuItem.Name = "HelpMenuToolStripMenuItem"
        Me.HelpMenuToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.HelpMenuToolStripMenuItem.Text = "Помощ"
        '
        'btnLoad
        '
        Me.btnLoad.BackColor = System.Drawing.SystemColors.Info
        Me.btnLoad.Location = New System.Drawing.Point(171, 36)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(80, 23)
        Me.btnLoad.TabIndex = 10
        Me.btnLoad.Text = "Зареди..."
        Me.btnLoad.UseVisualStyleBackColor = False
        '
        'LabelFiles
        '
        Me.LabelFiles.AutoSize = True
        Me.LabelFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFiles.Location = New System.Drawing.Point(234, 88)
        Me.LabelFiles.Name = "LabelFiles"
        Me.LabelFiles.Size = New System.Drawing.Size(169, 16)
        Me.LabelFiles.TabIndex = 11
        Me.LabelFiles.Text = "Списък Папки \ Файлове"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(12, 405)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(173, 20)
        Me.txtSearch.TabIndex = 12
        '
        'btnFolderS
        '
        Me.btnFolderS.Location = New System.Drawing.Point(191, 403)
        Me.btnFolderS.Name = "btnFolderS"
        Me.btnFolderS.Size = New System.Drawing.Size(95, 23)
        Me.btnFolderS.TabIndex = 13
        Me.btnFolderS.Text = "Търси"
        Me.btnFolderS.UseVisualStyleBackColor = True
        '
        'txtTarget
        '
        Me.txtTarget.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtTarget.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarget.Location = New System.Drawing.Point(12, 64)
        Me.txtTarget.Name = "txtTarget"
        Me.txtTarget.ReadOnly = True
        Me.txtTarget.Size = New System.Drawing.Size(397, 22)
        Me.txtTarget.TabIndex = 16
        '
        'btnHome
        '
        Me.btnHome.BackColor = System.Drawing.Color.Gold
        Me.btnHome.Image = CType(resources.GetObject("btnHome.Image"), System.Drawing.Image)
        Me.btnHome.Location = New System.Drawing.Point(415, 63)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(40, 24)
        Me.btnHome.TabIndex = 17
        Me.btnHome.UseVisualStyleBackColor = False
        '
        'LabelHdd
        '
        Me.LabelHdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelHdd.Image = CType(resources.GetObject("LabelHdd.Image"), System.Drawing.Image)
        Me.LabelHdd.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelHdd.Location = New System.Drawing.Point(12, 41)
        Me.LabelHdd.Name = "LabelHdd"
        Me.LabelHdd.Size = New System.Drawing.Size(80, 17)
        Me.LabelHdd.TabIndex = 18
        Me.LabelHdd.Text = "Storage :"
        Me.LabelHdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HideDirList
        '
        Me.HideDirList.FormattingEnabled = True
        Me.HideDirList.Location = New System.Drawing.Point(373, 405)
        Me.HideDirList.Name = "HideDirList"
        Me.HideDirList.Size = New System.Drawing.Size(59, 30)
        Me.HideDirList.TabIndex = 19
        Me.HideDirList.Visible = False
        '
        'HideFileList
        '
        Me.HideFileList.FormattingEnabled = True
        Me.HideFileList.Location = New System.Drawing.Point(304, 405)
        Me.HideFileList.Name = "HideFileList"
        Me.HideFileList.Size = New System.Drawing.Size(63, 30)
        Me.HideFileList.TabIndex = 20
        Me.HideFileList.Visible = False
        '
        'SearchInDir
        '
        Me.SearchInDir.AutoSize = True
        Me.SearchInDir.Location = New System.Drawing.Point(12, 431)
        Me.SearchInDir.Name = "SearchInDir"
        Me.SearchInDir.Size = New System.Drawing.Size(64, 17)
        Me.SearchInDir.TabIndex = 21
        Me.SearchInDir.TabStop = True
        Me.SearchInDir.Text = "в папки"
        Me.SearchInDir.UseVisualStyleBackColor = True
        '
        'SearchInFile
        '
        Me.SearchInFile.AutoSize = True
        Me.SearchInFile.Location = New System.Drawing.Point(82, 431)
        Me.SearchInFile.Name = "SearchInFile"
        Me.SearchInFile.Size = New System.Drawing.Size(91, 17)
        Me.SearchInFile.TabIndex = 22
        Me.SearchInFile.TabStop = True
        Me.SearchInFile.Text = "във файлове"
        Me.SearchInFile.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LabelTotalSpace)
        Me.GroupBox2.Controls.Add(Me.LabelTotalHdd)
        Me.GroupBox2.Controls.Add(Me.LabelFreePercent)
        Me.GroupBox2.Controls.Add(Me.LabelFreeSpace)
        Me.GroupBox2.Controls.Add(Me.LabelUsedPercent)
        Me.GroupBox2.Controls.Add(Me.LabelUsedSpace)
        Me.GroupBox2.Controls.Add(Me.LabelStorageName)
        Me.GroupBox2.Controls.Add(Me.ProgressBar1)
        Me.GroupBox2.Location = New System.Drawing.Point(461, 333)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(217, 120)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Статус Storage"
        '
        'LabelUsedPercent
        '
        Me.LabelUsedPercent.AutoSize = True
        Me.LabelUsedPercent.Location = New System.Drawing.Point(103, 46)
        Me.LabelUsedPercent.Name = "LabelUsedPercent"
        Me.LabelUsedPercent.Size = New System.Drawing.Size(10, 13)
        Me.LabelUsedPercent.TabIndex = 31
        Me.LabelUsedPercent.Text = "-"
        '
        'LabelUsedSpace
        '
        Me.LabelUsedSpace.AutoSize = True
        Me.LabelUsedSpace.Location = New System.Drawing.Point(7, 46)
        Me.LabelUsedSpace.Name = "LabelUsedSpace"
        Me.LabelUsedSpace.Size = New System.Drawing.Size(75, 13)
        Me.LabelUsedSpace.TabIndex = 30
        Me.LabelUsedSpace.Text = "Използвани :"
        '
        'LabelStorageName
        '
        Me.LabelStorageName.AutoSize = True
        Me.LabelStorageName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStorageName.Location = New System.Drawing.Point(7, 23)
        Me.LabelStorageName.Name = "LabelStorageName"
        Me.LabelStorageName.Size = New System.Drawing.Size(12, 15)
        Me.LabelStorageName.TabIndex = 29
        Me.LabelStorageName.Text = "-"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(61, 19)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(150, 20)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.TabIndex = 28
        '
        'LabelFreeSpace
        '
        Me.LabelFreeSpace.AutoSize = True
        Me.LabelFreeSpace.Location = New System.Drawing.Point(6, 70)
        Me.LabelFreeSpace.Name = "LabelFreeSpace"
        Me.LabelFreeSpace.Size = New System.Drawing.Size(62, 13)
        Me.LabelFreeSpace.TabIndex = 32
        Me.LabelFreeSpace.Text = "Свободни :"
        '
        'LabelFreePercent
        '
        Me.LabelFreePercent.AutoSize = True
        Me.LabelFreePercent.Location = New System.Drawing.Point(103, 70)
        Me.LabelFreePercent.Name = "LabelFreePercent"
        Me.LabelFreePercent.Size = New System.Drawing.Size(10, 13)
        Me.LabelFreePercent.TabIndex = 33
        Me.LabelFreePercent.Text = "-"
        '
        'LabelTotalHdd
        '
        Me.LabelTotalHdd.AutoSize = True
        Me.LabelTotalHdd.Location = New System.Drawing.Point(7, 94)
        Me.LabelTotalHdd.Name = "LabelTotalHdd"
        Me.LabelTotalHdd.Size = New System.Drawing.Size(66, 13)
        Me.LabelTotalHdd.TabIndex = 34
        Me.LabelTotalHdd.Text = "Капацитет :"
        '
        'LabelTotalSpace
        '
        Me.LabelTotalSpace.AutoSize = True
        Me.LabelTotalSpace.Location = New System.Drawing.Point(103, 94)
        Me.LabelTotalSpace.Name = "LabelTotalSpace"
        Me.LabelTotalSpace.Size = New System.Drawing.Size(10, 13)
        Me.LabelTotalSpace.TabIndex = 35
        Me.LabelTotalSpace.Text = "-"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 478)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.SearchInFile)
        Me.Controls.Add(Me.SearchInDir)
        Me.Controls.Add(Me.HideFileList)
        Me.Controls.Add(Me.HideDirList)
        Me.Controls.Add(Me.LabelHdd)
        Me.Controls.Add(Me.btnHome)
        Me.Controls.Add(Me.txtTarget)
        Me.Controls.Add(Me.btnFolderS)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.LabelFiles)
        Me.Controls.Add(Me.btnLoad)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LabelShow)
        Me.Controls.Add(Me.LabelFolders)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.FolderList)
        Me.Controls.Add(Me.FileTypeList)
        Me.Controls.Add(Me.FileList)
        Me.Controls.Add(Me.DriversList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "F&F Viewer 2.0"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DriversList As System.Windows.Forms.ComboBox
    Friend WithEvents FileList As System.Windows.Forms.ListBox
    Friend WithEvents FileTypeList As System.Windows.Forms.ComboBox
    Friend WithEvents FolderList As System.Windows.Forms.ListBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LabelShow As System.Windows.Forms.Label
    Friend WithEvents LabelFolders As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label04 As System.Windows.Forms.Label
    Friend WithEvents Label03 As System.Windows.Forms.Label
    Friend WithEvents Label02 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MainMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents LabelFiles As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnFolderS As System.Windows.Forms.Button
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents txtTarget As System.Windows.Forms.TextBox
    Friend WithEvents btnHome As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label01 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SaveInfomenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileFolderList As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LabelHdd As System.Windows.Forms.Label
    Friend WithEvents ToolDate1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label05 As System.Windows.Forms.Label
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EditMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefreshDriversToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents OpenContainFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyTargetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideFileList As System.Windows.Forms.ListBox
    Friend WithEvents HideDirList As System.Windows.Forms.ListBox
    Friend WithEvents SearchInFile As System.Windows.Forms.RadioButton
    Friend WithEvents SearchInDir As System.Windows.Forms.RadioButton
    Friend WithEvents SizeOption As System.Windows.Forms.ComboBox
    Friend WithEvents HelpMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelUsedPercent As System.Windows.Forms.Label
    Friend WithEvents LabelUsedSpace As System.Windows.Forms.Label
    Friend WithEvents LabelStorageName As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelFreeSpace As System.Windows.Forms.Label
    Friend WithEvents LabelFreePercent As System.Windows.Forms.Label
    Friend WithEvents LabelTotalHdd As System.Windows.Forms.Label
    Friend WithEvents LabelTotalSpace As System.Windows.Forms.Label

End Class
