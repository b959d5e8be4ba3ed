Imports System.IO

Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim strPattern As String                                                        'File search pattern

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.strPattern = "*.*"

        Me.lvwFiles.View = View.Details                                             ' Create a list view with columns
        Me.lvwFiles.Items.Clear()
        Me.lvwFiles.Columns.Clear()
        ' Other code relies on this column order. SubItems(1) is read as the directory when
        ' opening, renaming, deleting and saving, and SubItems(2) and (3) are written out when
        ' saving.
        Me.lvwFiles.Columns.Add("Filename", 100, HorizontalAlignment.Left)
        Me.lvwFiles.Columns.Add("Directory", 280, HorizontalAlignment.Left)
        Me.lvwFiles.Columns.Add("Bytes", 52, HorizontalAlignment.Center)
        Me.lvwFiles.Columns.Add("Modified", 140, HorizontalAlignment.Left)
    End Sub
    Private mFile As New ArrayList                                                  'Create an array for storing filename data
    Private mDir As New ArrayList                                                   'Create an array for storing file directory data
    Private mSize As New ArrayList                                                  'Create an array for storing file Size data
    Private mModified As New ArrayList                                              'Create an array for storing file Modified data

    Private mListed As New ArrayList                                                'Create an array for storing the paths of listed files

    ''' <summary>
    ''' An Integer, as an ArrayList index is, so it reaches every file that intCurFile counts.
    ''' </summary>
    Dim i As Integer                                                                'Loop counter
    Dim intFiles As Long                                                            'Number of files to scan
    Dim intCurFile As Long                                                          'Number of files scanned so far
    Dim intScan As Integer                                                          'Set to 1 after a folder has been scanned

    'SCAN DIALOG...
    Private Sub mnuScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuScan.Click
        If Me.fbdOpen.ShowDialog = DialogResult.OK Then                             ' Show Directory Dialog to select directory
            Me.lvwFiles.Items.Clear()                                               'Clear the listview
            ' The searches compare against everything in the arrays, so the arrays must be empty
            ' and intCurFile zero before a new scan starts.
            Me.mListed.Clear()                                                      'Clear all the arrays
            Me.mFile.Clear()
            Me.mDir.Clear()
            Me.mSize.Clear()
            Me.mModified.Clear()
            Me.panDir.Text = "Scanning: " & Me.fbdOpen.SelectedPath                 'Show path information in the status bar
            Me.Cursor = Cursors.WaitCursor                                          'Change cursor
            Me.intFiles = 0                                                         ' set the intFiles variable to 0
            ' This must run before the search, because the progress shown during the search
            ' divides by intFiles.
            Me.cntFiles(Me.fbdOpen.SelectedPath)                                    ' Get the number of files in all the directories
            Me.intCurFile = 0                                                       ' Set The intCurFile value = to zero
            Dim dtStart As Date = System.DateTime.Now                               'Declare a datetime variable for timing the search duration
            ' The radio buttons share one container, so only one of these searches runs.
            If Me.rdoFileName.Checked Then                                          'Check which search method was selected
                nameSearch(fbdOpen.SelectedPath)                                    ' Search by filename
            End If
            If Me.rdoFileSize.Checked Then
                sizeSearch(fbdOpen.SelectedPath)                                    'Search by Filename and Size
            End If
            If Me.rdoFileContents.Checked Then                                      ' Search by inspecting file contents
                contentsSearch(fbdOpen.SelectedPath)
            End If
            Dim dtEnd As Date = System.DateTime.Now                                 'Declare an ending time slot
            Dim tsDuration As System.TimeSpan = dtEnd.Subtract(dtStart)             'Subtract one time from the other
            Me.panTime.Text = tsDuration.TotalSeconds & " Seconds"                  'Show the time it took to complete the task
            Me.Cursor = Cursors.Arrow                                               'Change cursor
            Me.panDir.Text = "Completed scanning: " & Me.fbdOpen.SelectedPath       ' Indicate that folder scanning is completed
            Me.panFound.Text = "Duplicate Files: " & Me.lvwFiles.Items.Count        'Show the number of duplicates found.
            ' Sorting on the first column groups files with the same name together.
            Me.lvwFiles.Sorting = SortOrder.Ascending                               'Sort the List in Ascending Order
            Me.lvwFiles.Sort()
            ' This enables Rescan, which reuses the folder chosen here.
            intScan = 1

        End If
    End Sub

    ' CHECK FILENAMES
    'ALL -----------------------------------------------------------------------------------------------------------
    Public Sub nameSearch(ByVal Path As String)
        ' Any exception, such as a folder that cannot be listed, ends this call silently. The
        ' folder's remaining files and subfolders are skipped, and whatever was already recorded
        ' stays.
        Try
            Dim di As New IO.DirectoryInfo(Path)                            'Declare Directory Path
            Dim aryDi As IO.DirectoryInfo                                   'Sub directory
            Dim aryFi As IO.FileInfo                                        'File in this directory
            Dim liFind As ListViewItem                                      'Declare ListViewItem
            Dim aryDirs As IO.DirectoryInfo() = di.GetDirectories           ' Get Directories
            Dim myDirArrFi As IO.FileInfo() = di.GetFiles(strPattern)       'Search for a specific File Pattern (*.* = All files)

            ' Subfolders are searched before this folder's own files. Each call finishes its
            ' recursion before it uses the class-level counter i, so two levels never use i at the
            ' same time.
            For Each aryDi In aryDirs                                       ' For Each Item In Array List Directory List
                nameSearch(aryDi.FullName)                                  ' Search by Filename
            Next aryDi
            ' This is shown once per folder, before its files are checked. For example, 37 files
            ' done of intFiles = 150 gives 24%. The duplicate count replaces it when the scan
            ' ends.
            Me.panFound.Text = Int(intCurFile / intFiles * 100) & "%"       ' Show the percentage files completed
            For Each aryFi In myDirArrFi
                ' Every file is compared with every file recorded before it, so work grows with
                ' the square of the file count. For 1,000 files that is about 500,000 comparisons.
                For i = 0 To intCurFile - 1                                                             'Check Every File

                    If mFile(i).ToString = aryFi.Name Then                                              'if the filename=filename in mFile array

                        ' mListed holds the full path of every file already listed, so a file that
                        ' matches several earlier files is shown only once. For example, with
                        ' a.txt in folders A, B and C, A and B are listed when B is seen, and only
                        ' C is added when C is seen. The key built here must be the same string as
                        ' aryFi.FullName for that file, or the file is listed twice.
                        If mListed.Contains(mDir(i).ToString & IO.Path.DirectorySeparatorChar & mFile(i)) = False Then                  'Search for files that match and Filename is not already displayed in the ListView
                            mListed.Add(mDir(i).ToString & IO.Path.DirectorySeparatorChar & mFile(i).ToString)                          'Add Filename to the mListed array to avoid duplicates in mFile
                            liFind = Me.lvwFiles.Items.Add(mFile(i).ToString)                           'Add a listview item with filename
                            liFind.SubItems.Add(mDir(i).ToString)                                       'Add Filename directory
                            liFind.SubItems.Add(mSize(i).ToString)                                      'Add Filename Size
                            liFind.SubItems.Add(mModified(i).ToString)                                  'Add Filename Modified
                        End If
                        If mListed.Contains(aryFi.FullName) = False Then                                     'Add the orginal Filename and path info to the mListed array to avoid duplicates in mFile
                            mListed.Add(aryFi.FullName)
                            liFind = Me.lvwFiles.Items.Add(aryFi.Name)                                  'Add a listview item with the original filename
                            liFind.SubItems.Add(aryFi.DirectoryName)                                    'Add Original Directory
                            liFind.SubItems.Add(aryFi.Length)                                           'Add Size of original file
                            liFind.SubItems.Add(aryFi.LastWriteTime)                                    'Add Modified date of original file
                        End If
                    End If
                Next
                ' intCurFile must stay equal to the length of mFile, mDir, mSize and mModified,
                ' which are read in parallel by index i. Keep these four adds and this increment
                ' together.
                intCurFile += 1                                                                         ' Add data to mFile arrays for the next search
                mFile.Add(aryFi.Name)
                ' This stores the DirectoryInfo, not a string. Its ToString is what builds the
                ' paths used in mListed and shown in the list.
                mDir.Add(aryFi.Directory)
                mSize.Add(aryFi.Length)
                mModified.Add(aryFi.LastWriteTime)
            Next aryFi
        Catch ex As Exception

        End Try
    End Sub
    'SIZES
    'ALL -----------------------------------------------------------------------------------------------------------
    Public Sub sizeSearch(ByVal Path As String)                                                         'Search for Filenames and Size Info
        Try
            Dim di As New IO.DirectoryInfo(Path)
            Dim aryDi As IO.DirectoryInfo
            Dim aryFi As IO.FileInfo
            Dim liFind As ListViewItem
            Dim aryDirs As IO.DirectoryInfo() = di.GetDirectories
            Dim myDirArrFi As IO.FileInfo() = di.GetFiles(strPattern)

            For Each aryDi In aryDirs
                sizeSearch(aryDi.FullName)                                                              ' Search by Filename and Size
            Next aryDi

            Me.panFound.Text = Int(intCurFile / intFiles * 100) & "%"                                   'Show the percentage files completed
            For Each aryFi In myDirArrFi
                For i = 0 To intCurFile - 1
                    ' Both the name and the byte length must match.
                    If (mFile(i).ToString = aryFi.Name And mSize(i) = aryFi.Length) Then                'else if filename and size matches
                        If mListed.Contains(mDir(i).ToString & IO.Path.DirectorySeparatorChar & mFile(i)) = False Then                  '''If we have an original file to compare to
                            mListed.Add(mDir(i).ToString & IO.Path.DirectorySeparatorChar & mFile(i).ToString)
                            liFind = Me.lvwFiles.Items.Add(mFile(i).ToString)
                            liFind.SubItems.Add(mDir(i).ToString)
                            liFind.SubItems.Add(mSize(i).ToString)
                            liFind.SubItems.Add(mModified(i).ToString)
                        End If
                        If mListed.Contains(aryFi.FullName) = False Then                                     '''If we have the current file in listview,add it to mFile
                            mListed.Add(aryFi.FullName)
                            liFind = Me.lvwFiles.Items.Add(aryFi.Name)
                            liFind.SubItems.Add(aryFi.DirectoryName)
                            liFind.SubItems.Add(aryFi.Length)
                            liFind.SubItems.Add(aryFi.LastWriteTime)
                        End If
                    End If
                Next
                intCurFile += 1
                mFile.Add(aryFi.Name)                                                                   ' do not match add data to mFile arrays for the next search
                mDir.Add(aryFi.Directory)
                mSize.Add(aryFi.Length)
                mModified.Add(aryFi.LastWriteTime)
            Next aryFi
        Catch ex As Exception
        End Try
    End Sub
    'CONTENTS
    'ALL -----------------------------------------------------------------------------------------------------------
    Public Sub contentsSearch(ByVal Path As String)                             'Search for file Contents

        ' As in nameSearch, a file that cannot be opened for its checksum ends the scan of this
        ' folder without a message.
        Try
            Dim di As New IO.DirectoryInfo(Path)
            Dim aryDi As IO.DirectoryInfo
            Dim aryFi As IO.FileInfo
            Dim liFind As ListViewItem
            Dim aryDirs As IO.DirectoryInfo() = di.GetDirectories
            Dim myDirArrFi As IO.FileInfo() = di.GetFiles(strPattern)

            For Each aryDi In aryDirs
                contentsSearch(aryDi.FullName)                                      ' Search for file contents
            Next aryDi

            Me.panFound.Text = Int(intCurFile / intFiles * 100) & "%"               'Show the percentage files completed
            For Each aryFi In myDirArrFi
                For i = 0 To intCurFile - 1
                    ' Sizes are compared first so checksums are only computed for files of equal
                    ' length. Both files are read again for every such pair.
                    If (mSize(i) = aryFi.Length) Then                               ' If both files have the same size 
                        ' Equal CRC32 values are taken as equal contents. A 32-bit checksum can
                        ' coincide for two different files of the same size.
                        If CheckCRC32(mDir(i).ToString & "\" & mFile(i).ToString) = CheckCRC32(aryFi.FullName) Then ' Check the file's contents using CRC32 class
                            If mListed.Contains(mDir(i).ToString & IO.Path.DirectorySeparatorChar & mFile(i)) = False Then                  '''If we have an original file to compare to
                                mListed.Add(mDir(i).ToString & IO.Path.DirectorySeparatorChar & mFile(i).ToString)
                                liFind = Me.lvwFiles.Items.Add(mFile(i).ToString)
                                liFind.SubItems.Add(mDir(i).ToString)
                                liFind.SubItems.Add(mSize(i).ToString)
                                liFind.SubItems.Add(mModified(i).ToString)
                            End If
                            If mListed.Contains(aryFi.FullName) = False Then                                     '''If we have the current file in listview,add it to mFile
                                mListed.Add(aryFi.FullName)
                                liFind = Me.lvwFiles.Items.Add(aryFi.Name)
                                liFind.SubItems.Add(aryFi.DirectoryName)
                                liFind.SubItems.Add(aryFi.Length)
                                liFind.SubItems.Add(aryFi.LastWriteTime)
                            End If
                        End If
                    End If
                Next
                intCurFile += 1
                mFile.Add(aryFi.Name)                                                                       ' do not match add data to mFile arrays for the next search
                mDir.Add(aryFi.Directory)
                mSize.Add(aryFi.Length)
                mModified.Add(aryFi.LastWriteTime)
            Next aryFi
        Catch ex As Exception

        End Try
    End Sub

    ''''''''''''''''''''''SAVE CONTENTS OF THE LIST''''''''''''''''''''''
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        Dim strFileName As String                                               'Declare a variable for filename
        Dim myStream As StreamWriter                                            'Declare a variable for storing the File info
        Dim strTxt As String                                                    'Declare a variable for storing data
        Dim liFile As ListViewItem
        Try
            With Me.sfdSave
                ' strFileName is still Nothing here, so the dialog opens with no file name.
                .FileName = strFileName
                ' This replaces the filter set in the designer. FilterIndex below is 1-based
                ' against this string.
                .Filter = "Comma delimited (*.csv)|*.csv|Text files (*.txt)|*.txt|All files|*.*" 'Show save dialog and specify that we want to save a list in a text or CSV file
                If (.ShowDialog = DialogResult.OK) Then
                    strFileName = .FileName                                                     ' If we have a Filename
                    ' The file is created before the format check, so choosing "All files" (index
                    ' 3) leaves it empty.
                    myStream = New StreamWriter(strFileName)
                    If .FilterIndex = 2 Then                                                    'Save it in Tab delimited format
                        strTxt = "Filename" & vbTab & "Directory" & vbTab & "Bytes" & vbTab & "Modified"
                        myStream.WriteLine(strTxt)
                        For Each liFile In Me.lvwFiles.Items
                            strTxt = liFile.Text & vbTab & liFile.SubItems(1).Text & vbTab & liFile.SubItems(2).Text & vbTab & liFile.SubItems(3).Text
                            myStream.WriteLine(strTxt)                                          ' Save information for each file
                        Next
                    End If
                    If .FilterIndex = 1 Then                                                    'Save it in CSV format
                        strTxt = "Filename" & "," & "Directory" & "," & "Bytes" & "," & "Modified" 'Write the header row 
                        myStream.WriteLine(strTxt)
                        For Each liFile In Me.lvwFiles.Items
                            strTxt = csvField(liFile.Text) & "," & csvField(liFile.SubItems(1).Text) & "," & csvField(liFile.SubItems(2).Text) & "," & csvField(liFile.SubItems(3).Text) ' Write the data
                            myStream.WriteLine(strTxt)
                        Next
                    End If
                    Me.panDir.Text = "File Saved"                                               ' Everything completed.  Show MSG
                End If
            End With
        Catch ex As Exception                                                                   'If we encountered an error, show what the error was
            MessageBox.Show(ex.Message)
        Finally
            ' myStream is Nothing when the dialog was cancelled or the writer could not be
            ' created.
            If Not myStream Is Nothing Then
                myStream.Close()
            End If
        End Try
    End Sub

    'Quote a CSV field that holds a comma or a quote, doubling its quotes.
    Function csvField(ByVal strField As String) As String
        If strField.IndexOfAny(New Char() {","c, """"c}) < 0 Then Return strField
        Return """" & strField.Replace("""", """""") & """"
    End Function

    Private Sub ToolBar_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar.ButtonClick
        ' Buttons are told apart by their ToolTipText, so these strings must match the designer
        ' exactly. Separators have no tooltip and do nothing here.
        Select Case e.Button.ToolTipText
            Case "Scan"
                mnuScan.PerformClick()
            Case "Rescan"
                mnuRescan.PerformClick()
            Case "Save List"
                mnuSave.PerformClick()
            Case "Open File"
                mnuOpen.PerformClick()
            Case "Rename File"
                mnuRename.PerformClick()
            Case "Delete File"
                mnuDelete.PerformClick()
        End Select

    End Sub

    Private Sub mnuRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRename.Click
        Try
            ' With nothing selected this throws, and the Catch shows the failure message. Only the
            ' first selected row is renamed.
            Dim itmIndex As Integer = Me.lvwFiles.SelectedItems(0).Index
            Dim strOldFilename As String
            Dim strNewFilename As String                                                                                    'Rename the file
            Dim strInputbox As String = InputBox("Rename file to:")                                                         ' Use an input box to input the filename
            strOldFilename = Me.lvwFiles.Items(itmIndex).SubItems(1).Text & "\" & Me.lvwFiles.Items(itmIndex).Text
            strNewFilename = Me.lvwFiles.Items(itmIndex).SubItems(1).Text & "\" & strInputbox

            ' InputBox returns an empty string when cancelled, which ends here without renaming.
            If strInputbox.Length = 0 Or Me.lvwFiles.Items(itmIndex).SubItems(1).Text.Length = 0 Then                       ''If Dir or Filename is not availible, then exit
                Exit Sub
            End If

            File.Move(strOldFilename, strNewFilename)
            ' Only the file name text changes. The directory column and mListed are left as they were.
            Me.lvwFiles.Items(itmIndex).Text = strInputbox                                                                  'rename the item in listview
            Me.panDir.Text = "File Renamed"
        Catch ex As Exception
            MsgBox("The file could not be Renamed.")
        End Try

    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()                                                                                                          'Close
    End Sub

    'Check file contents using the CRC32 class.
    Function CheckCRC32(ByVal Path As String)
        ' This returns the CRC32 of the whole file as an Integer inside an Object. Callers only
        ' compare two results with =.
        Dim fs As IO.FileStream
        Dim vCRC32 As CRC32

        vCRC32 = New CRC32()
        ' Read access with FileShare.Read lets other programs read the file while it is hashed,
        ' but not write to it. 8192 is the read buffer size in bytes.
        fs = New IO.FileStream(Path, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read, 8192)
        Try
            CheckCRC32 = vCRC32.GetCrc32(fs)
        Finally
            fs.Close()
        End Try
    End Function

    'Count the number of files for scaning
    Function cntFiles(ByVal Path As String)
        ' This walks the tree with the same pattern and the same recursion as the searches, so
        ' intFiles is the denominator of the progress percentage. A folder that cannot be listed
        ' is left out of the count, as it is left out of the search.
        Dim aryDi As IO.DirectoryInfo
        Dim aryFi As IO.FileInfo
        Try
            Dim fcDi As New IO.DirectoryInfo(Path)
            Dim aryDirs As IO.DirectoryInfo() = fcDi.GetDirectories
            Dim myDirArrFi As IO.FileInfo() = fcDi.GetFiles(strPattern)
            For Each aryDi In aryDirs
                cntFiles(aryDi.FullName)
            Next aryDi
            For Each aryFi In myDirArrFi
                intFiles += 1
            Next aryFi
        Catch ex As Exception
        End Try
    End Function
    ''''''''''''''''''''''DELETE THE CONTENTS OF THE LIST''''''''''''''''''''''
    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        Dim strFilenamePath As String
        Dim itmIndex As Integer
        Dim intDeleted As Integer

        Try
            ' VB sizes arrays by upper bound, so this has Count + 1 slots. Slot 0 is never used
            ' because entries start at 1.
            Dim aryDeleted(lvwFiles.SelectedItems.Count) As Integer

            If lvwFiles.SelectedItems.Count > 0 Then
                If MsgBox("Are you sure you want to delete this file(s)?", MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.Yes Then ' Check if we selected any files to delete and ask the user if he wants to delete it.


                    For i = 0 To (lvwFiles.SelectedItems.Count - 1)                                     ' Get  the info for each file
                        itmIndex = Me.lvwFiles.SelectedItems(i).Index
                        strFilenamePath = Me.lvwFiles.Items(itmIndex).SubItems(1).Text & "\" & Me.lvwFiles.Items(itmIndex).Text
                        ' Files no longer on disk are skipped, and their rows stay in the list.
                        If File.Exists(strFilenamePath) Then
                            If (File.GetAttributes(strFilenamePath) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then           ' Check if any files are READ only
                                MsgBox("The file is read only and can not be deleted.")
                            Else
                                File.Delete(strFilenamePath)                                                ' Delete the file
                                intDeleted = intDeleted + 1
                                aryDeleted(intDeleted) = itmIndex
                                Me.panDir.Text = "File(s) Deleted"
                            End If
                        End If
                    Next

                    For i = 0 To intDeleted - 1                                                             ' Remove the deleted files from the list, last first

                        ' Rows are removed from the last stored entry back to the first, so a
                        ' higher index goes before a lower one and the lower indexes stay valid.
                        ' For example, if rows 2, 5 and 7 are deleted, aryDeleted(1..3) = 2, 5, 7 and
                        ' they are removed as 7, 5, 2.
                        Me.lvwFiles.Items(aryDeleted(intDeleted - i)).Remove()
                    Next

                End If
            End If
        Catch ex As Exception
            MsgBox("The file could not be deleted.")
        End Try

    End Sub
    ''OPEN A FILE''
    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        Dim strFilenamePath As String
        Try
            Dim itmIndex As Integer = Me.lvwFiles.SelectedItems(0).Index
            strFilenamePath = Me.lvwFiles.Items(itmIndex).SubItems(1).Text & "\" & Me.lvwFiles.Items(itmIndex).Text
            ' Process.Start with a document path opens it in the program associated with its
            ' extension.
            Process.Start(strFilenamePath) ' Open any file with its default program
        Catch ex As Exception
            Me.panDir.Text = "Error opening file"
        End Try
    End Sub

    'About Dialog
    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim frmAb As New frmAbout()
        frmAb.Show()
    End Sub
    'Update URL
    Private Sub mnuUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdate.Click
        System.Diagnostics.Process.Start("http://www.vendor.example/updates/")

    End Sub
    'Feedback URL
    Private Sub mnuFeedback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeedback.Click
        System.Diagnostics.Process.Start("http://www.vendor.example/feedback/")

    End Sub
    'Download URL
    Private Sub mnuDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDownload.Click
        System.Diagnostics.Process.Start("http://www.vendor.example/downloads/")

    End Sub
    'Home URL
    Private Sub mnuHomePage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHomePage.Click
        System.Diagnostics.Process.Start("http://www.vendor.example/")

    End Sub

    Private Sub mnuAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAll.Click
        ' Filters apply only to file names; every subfolder is still searched. A new pattern takes
        ' effect on the next Scan or Rescan.
        Me.strPattern = "*.*"
    End Sub

    Private Sub mnuMp3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMp3.Click
        Me.strPattern = "*.mp3"
    End Sub

    Private Sub mnuWav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWav.Click
        Me.strPattern = "*.wav"
    End Sub

    Private Sub mnuWmv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWmv.Click
        Me.strPattern = "*.wmv"
    End Sub

    Private Sub mnuMpg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMpg.Click
        Me.strPattern = "*.mpg"
    End Sub

    Private Sub mnuMpeg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMpeg.Click
        Me.strPattern = "*.mpeg"
    End Sub

    Private Sub mnuMov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMov.Click
        Me.strPattern = "*.mov"
    End Sub

    Private Sub mnuJpg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuJpg.Click
        Me.strPattern = "*.jpg"
    End Sub

    Private Sub mnuBmp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBmp.Click
        Me.strPattern = "*.bmp"
    End Sub

    Private Sub mnuGif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGif.Click
        Me.strPattern = "*.gif"
    End Sub

    Private Sub mnuPng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPng.Click
        Me.strPattern = "*.png"
    End Sub

    Private Sub mnuDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDoc.Click
        ' With a three-letter extension, GetFiles also matches longer extensions that start with
        ' it, so "*.doc" also finds .docx files.
        Me.strPattern = "*.doc"
    End Sub

    Private Sub mnuPdf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPdf.Click
        Me.strPattern = "*.pdf"
    End Sub

    Private Sub mnuExe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExe.Click
        Me.strPattern = "*.exe"
    End Sub

    Private Sub mnuZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuZip.Click
        Me.strPattern = "*.zip"
    End Sub

    Private Sub mnuHelpTopic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpTopic.Click
        ' This expects help.html in the same folder as the executable.
        System.Diagnostics.Process.Start(Application.StartupPath & "\help.html")            'Show Help
    End Sub

    Private Sub mnuRescan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRescan.Click
        ' This repeats the scan steps of mnuScan_Click with fbdOpen's last selected path and the
        ' current filter and search method. Keep the two in step when changing either.
        If intScan = 1 Then                                                                 'Rescan if we have previosly scanned a folder,
            Me.lvwFiles.Items.Clear()
            Me.mListed.Clear()                                                              'Clear all the arrays and listview
            Me.mFile.Clear()
            Me.mDir.Clear()
            Me.mSize.Clear()
            Me.mModified.Clear()
            Me.panDir.Text = "Scanning: " & Me.fbdOpen.SelectedPath
            Me.Cursor = Cursors.WaitCursor
            Me.intFiles = 0
            Me.cntFiles(Me.fbdOpen.SelectedPath)
            Me.intCurFile = 0
            Dim dtStart As Date = System.DateTime.Now
            If Me.rdoFileName.Checked Then
                nameSearch(fbdOpen.SelectedPath)
            End If
            If Me.rdoFileSize.Checked Then
                sizeSearch(fbdOpen.SelectedPath)
            End If
            If Me.rdoFileContents.Checked Then
                contentsSearch(fbdOpen.SelectedPath)
            End If
            Dim dtEnd As Date = System.DateTime.Now
            Dim tsDuration As System.TimeSpan = dtEnd.Subtract(dtStart)
            Me.panTime.Text = tsDuration.TotalSeconds & " Seconds"
            Me.Cursor = Cursors.Arrow
            Me.panDir.Text = "Completed scanning: " & Me.fbdOpen.SelectedPath
            Me.panFound.Text = "Duplicate Files: " & Me.lvwFiles.Items.Count
            Me.lvwFiles.Sorting = SortOrder.Ascending
            Me.lvwFiles.Sort()
        End If
    End Sub

    Private Sub mnuavi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuavi.Click
        Me.strPattern = "*.avi"
    End Sub

    Private Sub mnuMp4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMp4.Click
        Me.strPattern = "*.mp4"
    End Sub
End Class
