Module Launcher
    Enum LastType
        School
    End Enum

    ''' <summary>The local update file: the customer's zip is copied here before it is extracted.</summary>
    Friend ReadOnly UpdateFile As String = Path.Combine(Path.GetTempPath(), "VallaZa.zip")

    ''' <summary>A folder setting as a full path; a relative one is taken from the program's folder.</summary>
    Function FolderPath(folder As String) As String
        Return Path.Combine(Application.StartupPath, folder)
    End Function

    ''' <summary>The names of the folders in SchoolsFolder\subFolder, sorted; none when that folder is missing.</summary>
    Function GetFolders(subFolder As String) As List(Of String)
        Dim folder = Path.Combine(FolderPath(My.Settings.SchoolsFolder), subFolder)
        If Not Directory.Exists(folder) Then Return New List(Of String)
        Dim names = Directory.GetDirectories(folder).Select(AddressOf Path.GetFileName).ToList()
        names.Sort()
        Return names
    End Function

    Function GetLastUsed(type As LastType) As String
        Return My.Settings.LastSchool
    End Function

    Sub SetLastUsed(school As String)
        My.Settings.LastSchool = school
        My.Settings.Save()
    End Sub

    Function IsZalnevelRunning() As Boolean
        Return Process.GetProcessesByName("Zalnevel").Length > 0
    End Function

    ''' <summary>Copies the school's files and subfolders into ZalnevelFolder, overwriting; a message on owner when that can't be done.</summary>
    Sub CopyFiles(school As String, owner As IWin32Window)
        Try
            If school = "" Then
                MessageBox.Show(owner, "Please choose a school first.", "No School", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                My.Computer.FileSystem.CopyDirectory(Path.Combine(FolderPath(My.Settings.SchoolsFolder), school), FolderPath(My.Settings.ZalnevelFolder), True)
            End If
        Catch ex As Exception
            MessageBox.Show(owner, ex.Message, "Copy Files", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Sub LaunchZalnevel()
        Dim folder = FolderPath(My.Settings.ZalnevelFolder)
        Process.Start(New ProcessStartInfo(Path.Combine(folder, "Zalnevel.exe")) With {.WorkingDirectory = folder})
    End Sub

    ''' <summary>
    ''' Asks for the BAM Id when none is saved (0 when the answer is not nine digits), deletes the local
    ''' update file (-2 when that fails), then returns -1 when the customer's zip on the update share is
    ''' newer than the last update, else -3.
    ''' </summary>
    Function CheckForUpdates() As Integer
        If My.Settings.BamId = "" Then
            Dim bamId = InputBox("Please enter your BAM Id.", "BAM Id").Replace("-", "")
            If Not bamId Like "#########" Then Return 0
            My.Settings.BamId = bamId
            My.Settings.Save()
        End If

        Try
            File.Delete(UpdateFile)
        Catch
            Return -2
        End Try

        Dim zip As New FileInfo(Path.Combine(FolderPath(My.Settings.UpdateFolder), My.Settings.BamId & ".zip"))
        Return If(zip.Exists AndAlso zip.LastWriteTime > My.Settings.LastUpdate, -1, -3)
    End Function
End Module
