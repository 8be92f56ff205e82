''' <summary>
''' Shows the saved BAM Id. On Update, it installs the customer's zip from UpdateFolder over
''' SchoolsFolder, then records the zip's write time as LastUpdate so that CheckForUpdates stops
''' reporting it.
''' </summary>
Public Class FrmUpdateNew
    Private Sub FrmUpdateNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Inserting at 6 before 3 keeps both positions valid: 123456789 becomes 123456-789, then
        ' 123-456-789.
        LblMessage.Text = String.Format("An update is ready for BAM Id '{0}'.", My.Settings.BamId.Insert(6, "-").Insert(3, "-"))
    End Sub

    ''' <summary>Copies the customer's zip to the local update file and extracts it into SchoolsFolder, overwriting.</summary>
    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles BtnUpdate.Click
        Dim zip = Path.Combine(Launcher.FolderPath(My.Settings.UpdateFolder), My.Settings.BamId & ".zip")
        File.Copy(zip, Launcher.UpdateFile, True)
        Using archive = ZipFile.OpenRead(Launcher.UpdateFile)
            For Each entry In archive.Entries
                Dim target = Path.Combine(Launcher.FolderPath(My.Settings.SchoolsFolder), entry.FullName)
                Directory.CreateDirectory(Path.GetDirectoryName(target))
                ' Entries with an empty Name are folder entries, and their folder is already
                ' created above.
                If entry.Name <> "" Then entry.ExtractToFile(target, True)
            Next
        End Using

        My.Settings.LastUpdate = File.GetLastWriteTime(zip)
        My.Settings.Save()
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
