'Runs the program's jobs through frmMain as the program builds it, on folder trees made here.
Public Class FrmMainTests

    'Makes a folder tree in the temp folder from entries "folder/file=contents".
    Private Shared Function MakeTree(ParamArray entries As String()) As String
        ' GetRandomFileName gives each call a fresh root, so tests never see each other's files;
        ' with no entries the root folder is never created.
        Dim root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        For Each entry As String In entries
            ' Only the text between the first and second "=" becomes the contents, and an entry
            ' without "=" fails at parts(1).
            Dim parts As String() = entry.Split("="c)
            Dim fullName As String = Path.Combine(root, parts(0))
            ' CreateDirectory makes every missing level and does nothing for an existing folder,
            ' so entries may share folders.
            Directory.CreateDirectory(Path.GetDirectoryName(fullName))
            File.WriteAllText(fullName, parts(1))
        Next
        Return root
    End Function

    Private Shared Function OpenMain() As frmMain
        Dim f As New frmMain()
        f.Show()                                                                    'Show runs Load
        Return f
    End Function

    'Leaves the form as a Scan of root does: the folder chosen in fbdOpen and the flag that enables Rescan.
    Private Shared Sub Scanned(f As frmMain, root As String)
        f.fbdOpen.SelectedPath = root
        ' The field is private, so it is set by reflection; if intScan is renamed, GetField
        ' returns Nothing and SetValue fails at run time.
        GetType(frmMain).GetField("intScan", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, 1)
    End Sub

    'Picks a search method by its radio button's name, rescans root as after a Scan of it, and returns the rows sorted.
    Private Shared Function ScanRows(root As String, method As String) As String()
        Dim f As frmMain = OpenMain()
        ' Controls looks the name up among the form's direct children only, so each radio button
        ' must sit directly on the form.
        CType(f.Controls(method), RadioButton).Checked = True
        Scanned(f, root)
        f.mnuRescan.PerformClick()
        ' Each row becomes "name|directory" and is sorted, so the expected arrays do not depend on
        ' the order of the scan.
        Dim found As String() = f.lvwFiles.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text & "|" & item.SubItems(1).Text).OrderBy(Function(r) r).ToArray()
        f.Close()
        Return found
    End Function

    <Fact>
    Public Sub MainWindowLoadSetsUpTheFourColumns()
        Dim f As frmMain = OpenMain()
        Assert.Equal({"Filename", "Directory", "Bytes", "Modified"}, f.lvwFiles.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Text).ToArray())
        f.Close()
    End Sub

    <Fact>
    Public Sub NameSearchListsEachCopyOnceAndNoUniqueName()
        Dim root As String = MakeTree("A/a.txt=1", "B/a.txt=22", "C/a.txt=333", "A/b.txt=1")
        ' Each a.txt is listed although the three sizes differ (1, 2 and 3 bytes), while the
        ' single b.txt is left out.
        Assert.Equal({"a.txt|" & Path.Combine(root, "A"), "a.txt|" & Path.Combine(root, "B"), "a.txt|" & Path.Combine(root, "C")}, ScanRows(root, "rdoFileName"))
        'More than 32768 files: the two d.txt come after 32768 others, so the compare loop counts past 32767
        Dim big As String = MakeTree("A/d.txt=1", "d.txt=1")
        ' This makes 32768 files, u0 to u32767, in folders A/B/0 to A/B/127, and 32770 files with
        ' the two d.txt.
        For n As Integer = 0 To 32767                                               'In folders of 256, which Mono creates faster
            Dim folder As String = Path.Combine(big, "A", "B", CStr(n \ 256))
            Directory.CreateDirectory(folder)
            File.WriteAllText(Path.Combine(folder, "u" & n), "")
        Next
        ' The copy in the root sorts first, because its directory is a prefix of the other.
        Assert.Equal({"d.txt|" & big, "d.txt|" & Path.Combine(big, "A")}, ScanRows(big, "rdoFileName"))
        Directory.Delete(big, True)
    End Sub

    <Fact>
    Public Sub NameAndSizeSearchNeedsEqualSizes()
        Dim root As String = MakeTree("A/x.dat=1", "B/x.dat=22", "A/y.dat=abc", "B/y.dat=xyz")
        ' The two x.dat differ in size (1 and 2 bytes) and are dropped; the two y.dat are both 3
        ' bytes and are listed although their contents differ.
        Assert.Equal({"y.dat|" & Path.Combine(root, "A"), "y.dat|" & Path.Combine(root, "B")}, ScanRows(root, "rdoFileSize"))
    End Sub

    <Fact>
    Public Sub ToolbarRescanNeedsAScanThenFillsListAndStatus()
        Dim root As String = MakeTree("A/a.txt=1", "B/a.txt=1")
        Dim f As frmMain = OpenMain()
        ' A ToolBar button has no PerformClick, so the protected OnButtonClick is invoked to raise
        ' ButtonClick as a real click would.
        Dim clickRescan As Action = Sub() GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.ToolBar, {New ToolBarButtonClickEventArgs(f.tbbRescan)})
        f.fbdOpen.SelectedPath = root
        clickRescan()                                                               'No folder scanned yet: nothing happens
        Assert.Equal(0, f.lvwFiles.Items.Count)
        Scanned(f, root)
        clickRescan()
        Assert.Equal(2, f.lvwFiles.Items.Count)
        Assert.Equal("Duplicate Files: 2", f.panFound.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub FilterListsOnlyItsFileType()
        Dim root As String = MakeTree("A/s.mp3=1", "B/s.mp3=1", "A/t.txt=1", "B/t.txt=1")
        Dim f As frmMain = OpenMain()
        ' The filter is chosen before the rescan, so the scan already uses it.
        f.mnuMp3.PerformClick()
        Scanned(f, root)
        f.mnuRescan.PerformClick()
        Assert.Equal({"s.mp3", "s.mp3"}, f.lvwFiles.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text).ToArray())
        f.Close()
    End Sub

    <Fact>
    Public Sub ContentsSearchListsEqualContentsWhateverTheirNames()
        Dim root As String = MakeTree("A/one.bin=same", "B/two.bin=same", "A/p.bin=abcd", "B/q.bin=wxyz")
        ' p.bin and q.bin are the same size but differ in content, so only the equal pair is
        ' listed.
        Assert.Equal({"one.bin|" & Path.Combine(root, "A"), "two.bin|" & Path.Combine(root, "B")}, ScanRows(root, "rdoFileContents"))
    End Sub

    <Fact>
    Public Sub Crc32IsTheStandardChecksumOverEveryBlock()
        Dim vCRC32 As New CRC32()
        ' The hex literal is a negative Integer with the same bits, matching the Integer that
        ' GetCrc32 returns.
        Assert.Equal(&HCBF43926, vCRC32.GetCrc32(New MemoryStream(Text.Encoding.ASCII.GetBytes("123456789"))))
        ' With 20000 bytes the 8192-byte buffer is filled twice and then holds 3616 bytes, so the
        ' running value must carry across reads.
        Dim longer As Byte() = Enumerable.Range(0, 20000).Select(Function(n) CByte(n Mod 251)).ToArray()
        Assert.Equal(&H361FC6E7, vCRC32.GetCrc32(New MemoryStream(longer)))
    End Sub

    <Fact>
    Public Sub DeleteRemovesSelectedFilesAndRowsButKeepsReadOnlyOnes()
        Dim root As String = MakeTree("A/.d.txt=1", "B/.d.txt=1", "C/.d.txt=1")
        File.SetAttributes(Path.Combine(root, "B", ".d.txt"), FileAttributes.ReadOnly)   'Hidden as well, by its name
        Dim f As frmMain = OpenMain()
        Scanned(f, root)
        f.mnuRescan.PerformClick()
        For Each item As ListViewItem In f.lvwFiles.Items
            ' A and B are selected; C is left unselected.
            item.Selected = item.SubItems(1).Text <> Path.Combine(root, "C")
        Next
        ' A Windows Forms Timer ticks through the message loop, so it keeps running while
        ' PerformClick waits on a modal window.
        Dim answer As New Timer() With {.Interval = 100}                             'Answers Yes to each message box
        AddHandler answer.Tick, Sub() Application.OpenForms.Cast(Of Form)().Where(Function(o) o.Modal).ToList().ForEach(Sub(o) o.DialogResult = DialogResult.Yes)
        answer.Start()
        f.mnuDelete.PerformClick()
        answer.Stop()
        Assert.False(File.Exists(Path.Combine(root, "A", ".d.txt")))
        Assert.True(File.Exists(Path.Combine(root, "B", ".d.txt")))
        ' The row for B stays because its read-only file was not deleted, and the row for C stays
        ' because it was not selected.
        Assert.Equal({Path.Combine(root, "B"), Path.Combine(root, "C")}, f.lvwFiles.Items.Cast(Of ListViewItem)().Select(Function(item) item.SubItems(1).Text).OrderBy(Function(d) d).ToArray())
        f.Close()
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramNameAndOKClosesIt()
        Dim f As frmMain = OpenMain()
        f.mnuAbout.PerformClick()
        ' Single throws unless exactly one About window is open.
        Dim about As frmAbout = Application.OpenForms.OfType(Of frmAbout)().Single()
        Assert.Contains("Search Duplicate Files", about.lblName.Text)
        about.btnOK.PerformClick()
        Assert.True(about.IsDisposed)
        f.Close()
    End Sub
End Class
