' The tests share My.Settings and the screen, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the Launcher module and the forms against folders under a fresh temporary root, answers
''' their modal windows through Answer, and checks files, settings and returned codes.
''' </summary>
Public Class VallaZaTests
    Implements IDisposable

    ''' <summary>
    ''' The default settings object is shared by every test and by the code under test, so the
    ''' constructor resets each value it reads.
    ''' </summary>
    Private ReadOnly Settings As VallaZa.My.MySettings = VallaZa.My.MySettings.Default
    ''' <summary>
    ''' A new Guid per instance keeps each test's folders apart, and Dispose deletes the whole tree.
    ''' </summary>
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "VallaZaTests-" & Guid.NewGuid().ToString())
    Private ReadOnly Schools As String = Path.Combine(Root, "Schools")
    Private ReadOnly Zalnevel As String = Path.Combine(Root, "Zalnevel")
    Private ReadOnly Updates As String = Path.Combine(Root, "Updates")

    Public Sub New()
        ' Schools is left uncreated so that tests can see how a missing SchoolsFolder is handled.
        Directory.CreateDirectory(Zalnevel)
        Directory.CreateDirectory(Updates)
        ' These are rooted paths, so FolderPath's Path.Combine with the startup folder returns
        ' them as they are.
        Settings("SchoolsFolder") = Schools
        Settings("ZalnevelFolder") = Zalnevel
        Settings("UpdateFolder") = Updates
        Settings.BamId = ""
        Settings.LastSchool = ""
        Settings.LastUpdate = Date.MinValue
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Root, True)
    End Sub

    Private Sub AddFile(path As String, text As String)
        Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        File.WriteAllText(path, text)
    End Sub

    ''' <summary>Runs action and answers the first modal window it opens: types text into its text box, if given, and presses its default button. Returns the window's caption.</summary>
    Private Function Answer(action As Action, Optional text As String = Nothing) As String
        Dim caption As String = Nothing
        ' A Windows Forms timer ticks on this thread, so it keeps firing while action blocks
        ' inside a modal window's message loop.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' Polls every 100 ms until a modal form is open, and takes
                                       ' the last one listed.
                                       Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal)
                                       If dialog Is Nothing Then Return
                                       timer.Stop()
                                       caption = dialog.Text
                                       If text IsNot Nothing Then dialog.Controls.OfType(Of TextBox).Single().Text = text
                                       dialog.AcceptButton.PerformClick()
                                   End Sub
            timer.Start()
            action()
        End Using
        Return caption
    End Function

    <Fact>
    Public Sub MainWindowListsTheSchoolsAndPicksTheLastUsed()
        ' SchoolsFolder does not exist yet, so the list must start empty.
        Using main As New FrmNewMain()
            main.Show()
            Assert.Empty(main.CboFolders.Items)
        End Using

        For Each school In {"Elm", "Oak", "Ash"}
            Directory.CreateDirectory(Path.Combine(Schools, school))
        Next
        Launcher.SetLastUsed("Oak")
        Using main As New FrmNewMain()
            main.Show()
            ' Folders are listed sorted, not in the order they were created.
            Assert.Equal({"Ash", "Elm", "Oak"}, main.CboFolders.Items.Cast(Of String))
            Assert.Equal("Oak", main.CboFolders.Text)
        End Using

        Launcher.SetLastUsed("Gone")
        Using main As New FrmNewMain()
            main.Show()
            ' A remembered school with no folder falls back to the first item.
            Assert.Equal(0, main.CboFolders.SelectedIndex)
        End Using
    End Sub
    <Fact>
    Public Sub StartCopiesTheChosenSchoolIntoZalnevelAndRemembersIt()
        AddFile(Path.Combine(Schools, "Oak", "oak.dat"), "oak")
        AddFile(Path.Combine(Schools, "Elm", "data", "elm.dat"), "elm")
        ' The stale copy in Zalnevel shows that CopyFiles overwrites, and the data subfolder shows
        ' that subfolders are copied too.
        AddFile(Path.Combine(Zalnevel, "data", "elm.dat"), "old")

        Launcher.CopyFiles("Elm", Nothing)
        Launcher.SetLastUsed("Elm")

        Assert.Equal("elm", File.ReadAllText(Path.Combine(Zalnevel, "data", "elm.dat")))
        Assert.False(File.Exists(Path.Combine(Zalnevel, "oak.dat")))
        Assert.Equal("Elm", Launcher.GetLastUsed(Launcher.LastType.School))
    End Sub

    <Fact>
    Public Sub StartWithNoSchoolOrAMissingOneSaysSoAndCopiesNothing()
        AddFile(Path.Combine(Schools, "Oak", "oak.dat"), "oak")

        Assert.Equal("No School", Answer(Sub() Launcher.CopyFiles("", Nothing)))
        ' A school with no folder makes the copy throw, and CopyFiles reports that under the Copy
        ' Files caption.
        Assert.Equal("Copy Files", Answer(Sub() Launcher.CopyFiles("Gone", Nothing)))
        Assert.Empty(Directory.GetFileSystemEntries(Zalnevel))
    End Sub

    <Fact>
    Public Sub UpdateAsksForTheBamIdAndInstallsTheCustomersSchool()
        AddFile(Path.Combine(Root, "Upload", "Pine", "pine.dat"), "new")
        ' includeBaseDirectory True puts Pine at the top of each entry, as FrmUploadNew does, so
        ' extraction lands in Schools\Pine.
        ZipFile.CreateFromDirectory(Path.Combine(Root, "Upload", "Pine"), Path.Combine(Updates, "123456789.zip"), CompressionLevel.Optimal, True)
        AddFile(Path.Combine(Schools, "Pine", "pine.dat"), "old")

        Dim result As Integer
        ' The typed dashes are stripped before the Id is saved, and -1 follows because LastUpdate
        ' starts at the earliest date.
        Answer(Sub() result = Launcher.CheckForUpdates(), "123-456-789")
        Assert.Equal(-1, result)
        Assert.Equal("123456789", Settings.BamId)
        Using update As New FrmUpdateNew()
            update.Show()
            update.BtnUpdate.PerformClick()
            Assert.Equal(DialogResult.OK, update.DialogResult)
        End Using

        Assert.Equal("new", File.ReadAllText(Path.Combine(Schools, "Pine", "pine.dat")))
        ' LastUpdate now equals the zip's write time, which is not later, so no update is
        ' reported.
        Assert.Equal(-3, Launcher.CheckForUpdates())
    End Sub

    <Fact>
    Public Sub UpdateRefusesABamIdThatIsNotNineDigits()
        ' Starting from -9 proves that the 0 really came back from CheckForUpdates.
        Dim result As Integer = -9
        Assert.Equal("BAM Id", Answer(Sub() result = Launcher.CheckForUpdates(), "12"))
        Assert.Equal(0, result)
        Assert.Equal("", Settings.BamId)
    End Sub

    <Fact>
    Public Sub UpdateWithNoZipOnTheShareFindsNone()
        Settings.BamId = "123456789"
        ' The Id is preset, so no input box opens, and with no zip on the share the result is -3.
        Assert.Equal(-3, Launcher.CheckForUpdates())
    End Sub

    <Fact>
    Public Sub UpdateFileThatCannotBeDeletedStopsTheCheck()
        Settings.BamId = "123456789"
        ' A folder at the update file's path makes File.Delete throw, and Finally removes it
        ' because it lies in the shared temp folder, outside Root.
        Directory.CreateDirectory(Launcher.UpdateFile)
        Try
            Assert.Equal(-2, Launcher.CheckForUpdates())
        Finally
            Directory.Delete(Launcher.UpdateFile)
        End Try
    End Sub

    <Fact>
    Public Sub NewSchoolCreatesItsFolderAndRefusesAnEmptyOrTakenName()
        Using form As New FrmNew()
            form.Show()
            ' A blank name trims to empty, so nothing is created and Schools itself stays missing.
            form.TxtName.Text = " "
            Assert.Equal("New School", Answer(Sub() form.BtnOK.PerformClick()))
            Assert.False(Directory.Exists(Schools))

            form.TxtName.Text = "Oak Primary"
            form.BtnOK.PerformClick()
            Assert.Equal(DialogResult.OK, form.DialogResult)
            Assert.True(Directory.Exists(Path.Combine(Schools, "Oak Primary")))

            ' Cleared so that the next assertion shows the refused name leaves DialogResult
            ' untouched.
            form.DialogResult = DialogResult.None
            Assert.Equal("School Exists", Answer(Sub() form.BtnOK.PerformClick()))
            Assert.Equal(DialogResult.None, form.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub UploadZipsTheSchoolFolderForTheBamIdAndRefusesBadInput()
        AddFile(Path.Combine(Schools, "Oak Primary", "oak.dat"), "oak")
        Dim zip = Path.Combine(Updates, "123456789.zip")
        Using form As New FrmUploadNew()
            form.Show()
            form.TxtBamId.Text = "123-456-789"
            ' The school is checked before the BAM Id, so a good Id still gets the No School
            ' caption.
            Assert.Equal("No School", Answer(Sub() form.BtnUpload.PerformClick()))

            form.CboSchools.Text = "Oak Primary"
            form.TxtBamId.Text = "12"
            Assert.Equal("BAM Id", Answer(Sub() form.BtnUpload.PerformClick()))
            Assert.False(File.Exists(zip))

            form.TxtBamId.Text = "123-456-789"
            Assert.Equal("Uploaded", Answer(Sub() form.BtnUpload.PerformClick()))
        End Using

        Using archive = ZipFile.OpenRead(zip)
            ' Zip entry names use forward slashes and start with the school's folder name.
            Assert.Equal({"Oak Primary/oak.dat"}, archive.Entries.Select(Function(entry) entry.FullName))
        End Using
    End Sub
End Class
