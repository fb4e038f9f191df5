Imports ICSharpCode.SharpZipLib.Zip

''' <summary>
''' Each test drives a freshly shown main form with files in temp folders of their own, then checks
''' the list, the boxes and any archive written to disk.
''' </summary>
Public Class MainFormJobsTests
    ''' <summary>
    ''' Any window the add opens, such as a warning, is closed unanswered, so callers only see the
    ''' list change.
    ''' </summary>
    Private Shared Sub AddFile(f As Form, file As String)
        Ctl(Of TextBox)(f, "txtAddFile").Text = file
        Click(Ctl(Of Button)(f, "btnAddFile"))
    End Sub

    ' A file to list, alone in a new folder.
    Private Shared Function NewFile(folder As String, name As String, content As String) As String
        ' NewFolder nests each call under a new GUID folder, so files with equal names never
        ' collide.
        Dim file = Path.Combine(NewFolder(folder), name)
        IO.File.WriteAllText(file, content)
        Return file
    End Function

    <Fact>
    Public Sub BrowsePutsTheFileChosenInTheDialogInTheBox()
        Dim file = NewFile("in", "a.txt", "a")
        Using f = NewMain()
            ' The timer inside Click finds the open-file dialog among the application's forms, so
            ' it can be filled in and pressed while the click runs.
            Dim captions = Click(Ctl(Of Button)(f, "btnBrowse"),
                Sub(dialog)
                    ' The file name box is the dialog's one editable plain combo box.
                    dialog.Controls.OfType(Of ComboBox)().Single(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                    Press(dialog, "Open")
                End Sub)
            Assert.Equal({"Добавить файл"}, captions)
            Assert.Equal(file, Ctl(Of TextBox)(f, "txtAddFile").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AddListsAFileOnceAndAsksForOneWhenTheBoxIsEmpty()
        Using f = NewMain()
            Dim list = Ctl(Of ListBox)(f, "lstFilePaths")
            ' With the box empty, the click adds nothing and shows a single message box.
            Assert.Equal({"Выберите файл"}, Click(Ctl(Of Button)(f, "btnAddFile")))
            ' The path need not exist; adding only stores the text.
            AddFile(f, "/in/a.txt")
            Assert.Equal({"/in/a.txt"}, list.Items.Cast(Of String)())
            Assert.Equal("", Ctl(Of TextBox)(f, "txtAddFile").Text)
            Ctl(Of TextBox)(f, "txtAddFile").Text = "/in/a.txt"
            ' The same text again is refused with a message, and the list keeps one entry.
            Assert.Equal({"Файл уже добавлен"}, Click(Ctl(Of Button)(f, "btnAddFile")))
            Assert.Equal(1, list.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub RemoveTakesTheSelectedFileOffTheList()
        Using f = NewMain()
            AddFile(f, "/in/a.txt")
            AddFile(f, "/in/b.txt")
            Dim list = Ctl(Of ListBox)(f, "lstFilePaths")
            list.SelectedIndex = 0
            Click(Ctl(Of Button)(f, "btnRemoveFile"))
            Assert.Equal({"/in/b.txt"}, list.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub SaveBrowsePutsTheChosenFolderInTheBoxAndCancelLeavesItEmpty()
        Dim folder = NewFolder("out")
        Using f = NewMain()
            Dim box = Ctl(Of TextBox)(f, "txtSaveTo")
            ' After OK the dialog's SelectedPath is what lands in the box, so presetting it fixes
            ' the result.
            CType(Component(f, "folderBrowserDialog1"), FolderBrowserDialog).SelectedPath = folder
            Click(Ctl(Of Button)(f, "btnSaveBrowse"), Sub(dialog) Press(dialog, "OK"))
            Assert.Equal(folder, box.Text)
            ' Cancel clears the box instead of keeping the folder chosen before.
            Click(Ctl(Of Button)(f, "btnSaveBrowse"), Sub(dialog) Press(dialog, "Cancel"))
            Assert.Equal("", box.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ArchivePacksTheListedFilesIntoTheFolderNamedArchive()
        Dim first = NewFile("one", "a.txt", "first")
        Dim second = NewFile("two", "b.txt", "second")
        ' The archive is named after the destination folder's last segment, here out.zip.
        Dim folder = NewFolder("out")
        Using f = NewMain()
            AddFile(f, first)
            AddFile(f, second)
            Ctl(Of TextBox)(f, "txtSaveTo").Text = folder
            Click(Ctl(Of Button)(f, "btnSave"))
            Using zip As New ZipFile(Path.Combine(folder, "out.zip"))
                ' Entries carry bare file names, though the two files came from different folders.
                Dim names = zip.Cast(Of ZipEntry)().Select(Function(e) e.Name).OrderBy(Function(n) n)
                Assert.Equal({"a.txt", "b.txt"}, names)
                Using reader As New StreamReader(zip.GetInputStream(zip.GetEntry("b.txt")))
                    Assert.Equal("second", reader.ReadToEnd())
                End Using
            End Using
            ' Files are staged in a TempZipFile folder inside the destination, which must be gone
            ' once the archive is written.
            Assert.False(Directory.Exists(Path.Combine(folder, "TempZipFile")))
            Assert.Equal(0, Ctl(Of ListBox)(f, "lstFilePaths").Items.Count)
            Assert.Equal("", Ctl(Of TextBox)(f, "txtSaveTo").Text)
            Assert.Equal("", Ctl(Of TextBox)(f, "txtAddFile").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ArchiveRefusesWithoutFilesWithoutAFolderAndOverAnExistingArchive()
        Dim file = NewFile("in", "a.txt", "a")
        Dim folder = NewFolder("out")
        ' An empty archive already in place; its length is checked at the end to prove it was not
        ' overwritten.
        IO.File.WriteAllText(Path.Combine(folder, "out.zip"), "")
        Using f = NewMain()
            Dim save = Ctl(Of Button)(f, "btnSave")
            ' The checks run in this order: files first, then the folder, then an existing archive
            ' name.
            Assert.Equal({"Нет файлов"}, Click(save))
            AddFile(f, file)
            Assert.Equal({"Некуда сохранить"}, Click(save))
            Ctl(Of TextBox)(f, "txtSaveTo").Text = folder
            Assert.Equal({"Существующее имя файла"}, Click(save))
            ' Refusing over an existing archive leaves the busy label hidden and empties the
            ' destination box.
            Assert.False(Ctl(Of Label)(f, "lblUpdate").Visible)
            Assert.Equal("", Ctl(Of TextBox)(f, "txtSaveTo").Text)
            Assert.Equal(0L, New FileInfo(Path.Combine(folder, "out.zip")).Length)
        End Using
    End Sub

    <Fact>
    Public Sub ArchiveReportsAFailedCopyOrZipAndHidesTheBusyLabel()
        Dim file = NewFile("in", "a.txt", "a")
        Dim copyFails = NewFolder("out")
        ' Mono copies a file given a folder's path into that folder, so the folder in the way
        ' holds another of the same name.
        Directory.CreateDirectory(Path.Combine(copyFails, "TempZipFile", "a.txt", "a.txt"))
        ' A folder named like the archive makes writing out.zip fail after the copy succeeds.
        Dim zipFails = NewFolder("out")
        Directory.CreateDirectory(Path.Combine(zipFails, "out.zip"))
        Using f = NewMain()
            ' Both failures run on the same form; each shows its own caption and neither may leave
            ' the busy label showing.
            For Each failure In {New With {.Folder = copyFails, .Caption = "Ошибка"},
                                 New With {.Folder = zipFails, .Caption = "Ошибка при архивации"}}
                AddFile(f, file)
                Ctl(Of TextBox)(f, "txtSaveTo").Text = failure.Folder
                Assert.Equal({failure.Caption}, Click(Ctl(Of Button)(f, "btnSave")))
                Assert.False(Ctl(Of Label)(f, "lblUpdate").Visible)
            Next
        End Using
        ' Cleanup after the failed copy removes the staging folder along with the folders put in
        ' its way.
        Assert.False(Directory.Exists(Path.Combine(copyFails, "TempZipFile")))
    End Sub

    <Fact>
    Public Sub LevelZeroStoresTheContentAndLevelNineCompressesIt()
        ' Ten thousand equal characters compress to far below 1000 bytes, while storing them keeps
        ' at least the full 10000.
        Dim file = NewFile("in", "a.txt", New String("a"c, 10000))
        For Each level In {0, 9}
            ' A new folder and form for each level, since an existing out.zip would make the save
            ' refuse.
            Dim folder = NewFolder("out")
            Using f = NewMain()
                AddFile(f, file)
                ' The index equals the level because the box lists levels 0 to 9 in order.
                Ctl(Of ComboBox)(f, "cboLevel").SelectedIndex = level
                Ctl(Of TextBox)(f, "txtSaveTo").Text = folder
                Click(Ctl(Of Button)(f, "btnSave"))
            End Using
            Using zip As New ZipFile(Path.Combine(folder, "out.zip"))
                Dim entry = zip.GetEntry("a.txt")
                Assert.Equal(10000L, entry.Size)
                If level = 0 Then Assert.True(entry.CompressedSize >= 10000) Else Assert.True(entry.CompressedSize < 1000)
            End Using
        Next
    End Sub
End Class
