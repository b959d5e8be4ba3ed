Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents StatusBar As System.Windows.Forms.StatusBar
    Friend WithEvents mnuScan As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents fbdOpen As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cTime As System.Windows.Forms.Timer
    Friend WithEvents mnuSave As System.Windows.Forms.MenuItem
    Friend WithEvents panDir As System.Windows.Forms.StatusBarPanel
    Friend WithEvents panTime As System.Windows.Forms.StatusBarPanel
    Friend WithEvents panFound As System.Windows.Forms.StatusBarPanel
    Friend WithEvents sfdSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tbbScan As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbDelete As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbRename As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbbOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBar As System.Windows.Forms.ToolBar
    Friend WithEvents tbbS1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageListToollbar As System.Windows.Forms.ImageList
    Friend WithEvents tbbS2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbbS3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuRename As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuS0 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDelete As System.Windows.Forms.MenuItem
    Friend WithEvents mnuS1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpTopic As System.Windows.Forms.MenuItem
    Friend WithEvents mnuS2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents rdoFileContents As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFileSize As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFileName As System.Windows.Forms.RadioButton
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOnline As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFeedback As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDownload As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHomePage As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMp3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWav As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWmv As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMpg As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMpeg As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMov As System.Windows.Forms.MenuItem
    Friend WithEvents mnuJpg As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBmp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGif As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPng As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDoc As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPdf As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExe As System.Windows.Forms.MenuItem
    Friend WithEvents mnuZip As System.Windows.Forms.MenuItem
    Friend WithEvents tbbRescan As System.Windows.Forms.ToolBarButton
    Friend WithEvents mnuRescan As System.Windows.Forms.MenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lvwFiles As System.Windows.Forms.ListView
    Friend WithEvents mnuMp4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuavi As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem()
        Me.mnuScan = New System.Windows.Forms.MenuItem()
        Me.mnuRescan = New System.Windows.Forms.MenuItem()
        Me.mnuSave = New System.Windows.Forms.MenuItem()
        Me.mnuS0 = New System.Windows.Forms.MenuItem()
        Me.mnuOpen = New System.Windows.Forms.MenuItem()
        Me.mnuRename = New System.Windows.Forms.MenuItem()
        Me.mnuDelete = New System.Windows.Forms.MenuItem()
        Me.mnuS1 = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.mnuAll = New System.Windows.Forms.MenuItem()
        Me.mnuMp3 = New System.Windows.Forms.MenuItem()
        Me.mnuWav = New System.Windows.Forms.MenuItem()
        Me.mnuWmv = New System.Windows.Forms.MenuItem()
        Me.mnuMpg = New System.Windows.Forms.MenuItem()
        Me.mnuMpeg = New System.Windows.Forms.MenuItem()
        Me.mnuavi = New System.Windows.Forms.MenuItem()
        Me.mnuMov = New System.Windows.Forms.MenuItem()
        Me.mnuJpg = New System.Windows.Forms.MenuItem()
        Me.mnuBmp = New System.Windows.Forms.MenuItem()
        Me.mnuGif = New System.Windows.Forms.MenuItem()
        Me.mnuPng = New System.Windows.Forms.MenuItem()
        Me.mnuDoc = New System.Windows.Forms.MenuItem()
        Me.mnuPdf = New System.Windows.Forms.MenuItem()
        Me.mnuExe = New System.Windows.Forms.MenuItem()
        Me.mnuZip = New System.Windows.Forms.MenuItem()
        Me.mnuMp4 = New System.Windows.Forms.MenuItem()
        Me.mnuHelp = New System.Windows.Forms.MenuItem()
        Me.mnuHelpTopic = New System.Windows.Forms.MenuItem()
        Me.mnuS2 = New System.Windows.Forms.MenuItem()
        Me.mnuOnline = New System.Windows.Forms.MenuItem()
        Me.mnuUpdate = New System.Windows.Forms.MenuItem()
        Me.mnuFeedback = New System.Windows.Forms.MenuItem()
        Me.mnuDownload = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.mnuHomePage = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.mnuAbout = New System.Windows.Forms.MenuItem()
        Me.StatusBar = New System.Windows.Forms.StatusBar()
        Me.panDir = New System.Windows.Forms.StatusBarPanel()
        Me.panFound = New System.Windows.Forms.StatusBarPanel()
        Me.panTime = New System.Windows.Forms.StatusBarPanel()
        Me.fbdOpen = New System.Windows.Forms.FolderBrowserDialog()
        Me.cTime = New System.Windows.Forms.Timer(Me.components)
        Me.sfdSave = New System.Windows.Forms.SaveFileDialog()
        Me.ToolBar = New System.Windows.Forms.ToolBar()
        Me.tbbScan = New System.Windows.Forms.ToolBarButton()
        Me.tbbRescan = New System.Windows.Forms.ToolBarButton()
        Me.tbbS1 = New System.Windows.Forms.ToolBarButton()
        Me.tbbSave = New System.Windows.Forms.ToolBarButton()
        Me.tbbS2 = New System.Windows.Forms.ToolBarButton()
        Me.tbbOpen = New System.Windows.Forms.ToolBarButton()
        Me.tbbRename = New System.Windows.Forms.ToolBarButton()
        Me.tbbDelete = New System.Windows.Forms.ToolBarButton()
        Me.tbbS3 = New System.Windows.Forms.ToolBarButton()
        Me.ImageListToollbar = New System.Windows.Forms.ImageList(Me.components)
        Me.rdoFileContents = New System.Windows.Forms.RadioButton()
        Me.rdoFileSize = New System.Windows.Forms.RadioButton()
        Me.rdoFileName = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lvwFiles = New System.Windows.Forms.ListView()
        CType(Me.panDir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panFound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.MenuItem1, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuScan, Me.mnuRescan, Me.mnuSave, Me.mnuS0, Me.mnuOpen, Me.mnuRename, Me.mnuDelete, Me.mnuS1, Me.mnuExit})
        Me.mnuFile.Text = "File"
        '
        'mnuScan
        '
        Me.mnuScan.Index = 0
        Me.mnuScan.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.mnuScan.Text = "Scan"
        '
        'mnuRescan
        '
        Me.mnuRescan.Index = 1
        Me.mnuRescan.Text = "Rescan"
        '
        'mnuSave
        '
        Me.mnuSave.Index = 2
        Me.mnuSave.Text = "Save List"
        '
        'mnuS0
        '
        Me.mnuS0.Index = 3
        Me.mnuS0.Text = "-"
        '
        'mnuOpen
        '
        Me.mnuOpen.Index = 4
        Me.mnuOpen.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.mnuOpen.Text = "Open File"
        '
        'mnuRename
        '
        Me.mnuRename.Index = 5
        Me.mnuRename.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.mnuRename.Text = "Rename File"
        '
        'mnuDelete
        '
        Me.mnuDelete.Index = 6
        Me.mnuDelete.Shortcut = System.Windows.Forms.Shortcut.Del
        Me.mnuDelete.Text = "Delete File"
        '
        'mnuS1
        '
        Me.mnuS1.Index = 7
        Me.mnuS1.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 8
        Me.mnuExit.Text = "Exit"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAll, Me.mnuMp3, Me.mnuMp4, Me.mnuWav, Me.mnuWmv, Me.mnuMpg, Me.mnuMpeg, Me.mnuavi, Me.mnuMov, Me.mnuJpg, Me.mnuBmp, Me.mnuGif, Me.mnuPng, Me.mnuDoc, Me.mnuPdf, Me.mnuExe, Me.mnuZip})
        Me.MenuItem1.Text = "Filters"
        '
        'mnuAll
        '
        Me.mnuAll.Index = 0
        Me.mnuAll.Text = "*.*"
        '
        'mnuMp3
        '
        Me.mnuMp3.Index = 1
        Me.mnuMp3.Text = "*.mp3 "
        '
        'mnuWav
        '
        Me.mnuWav.Index = 3
        Me.mnuWav.Text = "*.wav "
        '
        'mnuWmv
        '
        Me.mnuWmv.Index = 4
        Me.mnuWmv.Text = "*.wmv "
        '
        'mnuMpg
        '
        Me.mnuMpg.Index = 5
        Me.mnuMpg.Text = "*.mpg "
        '
        'mnuMpeg
        '
        Me.mnuMpeg.Index = 6
        Me.mnuMpeg.Text = "*.mpeg "
        '
        'mnuavi
        '
        Me.mnuavi.Index = 7
        Me.mnuavi.Text = "*.avi"
        '
        'mnuMov
        '
        Me.mnuMov.Index = 8
        Me.mnuMov.Text = "*.mov "
        '
        'mnuJpg
        '
        Me.mnuJpg.Index = 9
        Me.mnuJpg.Text = "*.jpg "
        '
        'mnuBmp
        '
        Me.mnuBmp.Index = 10
        Me.mnuBmp.Text = "*.bmp "
        '
        'mnuGif
        '
        Me.mnuGif.Index = 11
        Me.mnuGif.Text = "*.gif "
        '
        'mnuPng
        '
        Me.mnuPng.Index = 12
        Me.mnuPng.Text = "*.png "
        '
        'mnuDoc
        '
        Me.mnuDoc.Index = 13
        Me.mnuDoc.Text = "*.doc "
        '
        'mnuPdf
        '
        Me.mnuPdf.Index = 14
        Me.mnuPdf.Text = "*.pdf "
        '
        'mnuExe
        '
        Me.mnuExe.Index = 15
        Me.mnuExe.Text = "*.exe "
        '
        'mnuZip
        '
        Me.mnuZip.Index = 16
        Me.mnuZip.Text = "*.zip"
        '
        'mnuMp4
        '
        Me.mnuMp4.Index = 2
        Me.mnuMp4.Text = "*.mp4"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 2
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpTopic, Me.mnuS2, Me.mnuOnline, Me.MenuItem7, Me.mnuAbout})
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpTopic
        '
        Me.mnuHelpTopic.Index = 0
        Me.mnuHelpTopic.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.mnuHelpTopic.Text = "Help Topics"
        '
        'mnuS2
        '
        Me.mnuS2.Index = 1
        Me.mnuS2.Text = "-"
        '
        'mnuOnline
        '
        Me.mnuOnline.Index = 2
        Me.mnuOnline.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuUpdate, Me.mnuFeedback, Me.mnuDownload, Me.MenuItem5, Me.mnuHomePage})
        Me.mnuOnline.Text = "Online Resources"
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Index = 0
        Me.mnuUpdate.Text = "Update Site"
        '
        'mnuFeedback
        '
        Me.mnuFeedback.Index = 1
        Me.mnuFeedback.Text = "Feedback"
        '
        'mnuDownload
        '
        Me.mnuDownload.Index = 2
        Me.mnuDownload.Text = "Downloads"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 3
        Me.MenuItem5.Text = "-"
        '
        'mnuHomePage
        '
        Me.mnuHomePage.Index = 4
        Me.mnuHomePage.Text = "Vendor Home Page"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 3
        Me.MenuItem7.Text = "-"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 4
        Me.mnuAbout.Text = "About"
        '
        'StatusBar
        '
        Me.StatusBar.Location = New System.Drawing.Point(0, 433)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.panDir, Me.panFound, Me.panTime})
        Me.StatusBar.ShowPanels = True
        Me.StatusBar.Size = New System.Drawing.Size(586, 16)
        Me.StatusBar.SizingGrip = False
        Me.StatusBar.TabIndex = 4
        '
        'panDir
        '
        Me.panDir.Name = "panDir"
        Me.panDir.Text = "WARNING: Do not scan a large amount of files all at once!"
        Me.panDir.Width = 350
        '
        'panFound
        '
        Me.panFound.Name = "panFound"
        Me.panFound.Width = 125
        '
        'panTime
        '
        Me.panTime.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.panTime.Name = "panTime"
        Me.panTime.Width = 111
        '
        'fbdOpen
        '
        Me.fbdOpen.SelectedPath = "C:\"
        '
        'sfdSave
        '
        Me.sfdSave.Filter = "Text File (*.txt)|*.txt | Comma delimited (.csv)|*.csv"
        Me.sfdSave.RestoreDirectory = True
        '
        'ToolBar
        '
        Me.ToolBar.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tbbScan, Me.tbbRescan, Me.tbbS1, Me.tbbSave, Me.tbbS2, Me.tbbOpen, Me.tbbRename, Me.tbbDelete, Me.tbbS3})
        Me.ToolBar.DropDownArrows = True
        Me.ToolBar.ImageList = Me.ImageListToollbar
        Me.ToolBar.Location = New System.Drawing.Point(0, 0)
        Me.ToolBar.Name = "ToolBar"
        Me.ToolBar.ShowToolTips = True
        Me.ToolBar.Size = New System.Drawing.Size(586, 28)
        Me.ToolBar.TabIndex = 8
        '
        'tbbScan
        '
        Me.tbbScan.ImageIndex = 3
        Me.tbbScan.Name = "tbbScan"
        Me.tbbScan.ToolTipText = "Scan"
        '
        'tbbRescan
        '
        Me.tbbRescan.ImageIndex = 5
        Me.tbbRescan.Name = "tbbRescan"
        Me.tbbRescan.ToolTipText = "Rescan"
        '
        'tbbS1
        '
        Me.tbbS1.Name = "tbbS1"
        Me.tbbS1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbSave
        '
        Me.tbbSave.ImageIndex = 4
        Me.tbbSave.Name = "tbbSave"
        Me.tbbSave.ToolTipText = "Save List"
        '
        'tbbS2
        '
        Me.tbbS2.Name = "tbbS2"
        Me.tbbS2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tbbOpen
        '
        Me.tbbOpen.ImageIndex = 2
        Me.tbbOpen.Name = "tbbOpen"
        Me.tbbOpen.ToolTipText = "Open File"
        '
        'tbbRename
        '
        Me.tbbRename.ImageIndex = 1
        Me.tbbRename.Name = "tbbRename"
        Me.tbbRename.ToolTipText = "Rename File"
        '
        'tbbDelete
        '
        Me.tbbDelete.ImageIndex = 0
        Me.tbbDelete.Name = "tbbDelete"
        Me.tbbDelete.ToolTipText = "Delete File"
        '
        'tbbS3
        '
        Me.tbbS3.Name = "tbbS3"
        Me.tbbS3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ImageListToollbar
        '
        Me.ImageListToollbar.ImageStream = CType(resources.GetObject("ImageListToollbar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListToollbar.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListToollbar.Images.SetKeyName(0, "")
        Me.ImageListToollbar.Images.SetKeyName(1, "")
        Me.ImageListToollbar.Images.SetKeyName(2, "")
        Me.ImageListToollbar.Images.SetKeyName(3, "")
        Me.ImageListToollbar.Images.SetKeyName(4, "")
        Me.ImageListToollbar.Images.SetKeyName(5, "")
        '
        'rdoFileContents
        '
        Me.rdoFileContents.Location = New System.Drawing.Point(464, 8)
        Me.rdoFileContents.Name = "rdoFileContents"
        Me.rdoFileContents.Size = New System.Drawing.Size(128, 16)
        Me.rdoFileContents.TabIndex = 11
        Me.rdoFileContents.Text = "File contents (Slow)"
        '
        'rdoFileSize
        '
        Me.rdoFileSize.Location = New System.Drawing.Point(352, 8)
        Me.rdoFileSize.Name = "rdoFileSize"
        Me.rdoFileSize.Size = New System.Drawing.Size(120, 16)
        Me.rdoFileSize.TabIndex = 10
        Me.rdoFileSize.Text = "File name and size"
        '
        'rdoFileName
        '
        Me.rdoFileName.Checked = True
        Me.rdoFileName.Location = New System.Drawing.Point(248, 8)
        Me.rdoFileName.Name = "rdoFileName"
        Me.rdoFileName.Size = New System.Drawing.Size(104, 16)
        Me.rdoFileName.TabIndex = 9
        Me.rdoFileName.TabStop = True
        Me.rdoFileName.Text = "File name (Fast)"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Location = New System.Drawing.Point(160, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Search Engines:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lvwFiles)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(586, 405)
        Me.Panel1.TabIndex = 14
        '
        'lvwFiles
        '
        Me.lvwFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwFiles.FullRowSelect = True
        Me.lvwFiles.GridLines = True
        Me.lvwFiles.Location = New System.Drawing.Point(0, 0)
        Me.lvwFiles.Name = "lvwFiles"
        Me.lvwFiles.Size = New System.Drawing.Size(586, 405)
        Me.lvwFiles.TabIndex = 8
        Me.lvwFiles.UseCompatibleStateImageBehavior = False
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(586, 449)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rdoFileContents)
        Me.Controls.Add(Me.rdoFileSize)
        Me.Controls.Add(Me.rdoFileName)
        Me.Controls.Add(Me.ToolBar)
        Me.Controls.Add(Me.StatusBar)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search Duplicate Files "
        CType(Me.panDir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panFound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
