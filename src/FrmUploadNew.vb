''' <summary>
''' Lets the user pick a school and a BAM Id, then replaces UpdateFolder\BamId.zip with a zip of
''' that school's folder, in the layout FrmUpdateNew extracts into SchoolsFolder.
''' </summary>
Public Class FrmUploadNew
    Private Sub FrmUploadNew_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CboSchools.Items.AddRange(Launcher.GetFolders("").ToArray)
    End Sub

    ''' <summary>Zips the school's folder, the folder itself as the top entry, to UpdateFolder\BamId.zip.</summary>
    Private Sub BtnUpload_Click(sender As Object, e As EventArgs) Handles BtnUpload.Click
        ' Dashes are dropped so that 123-456-789 passes the nine-digit pattern below and the zip
        ' is named 123456789.zip.
        Dim bamId = TxtBamId.Text.Replace("-", "")
        If CboSchools.Text = "" Then
            MessageBox.Show(Me, "Please choose a school.", "No School", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Not bamId Like "#########" Then
            MessageBox.Show(Me, "The BAM Id must have nine digits, such as 123-456-789.", "BAM Id", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim zip = Path.Combine(Launcher.FolderPath(My.Settings.UpdateFolder), bamId & ".zip")
            ' File.Delete does nothing when the file is missing, while CreateFromDirectory fails
            ' if the zip already exists.
            File.Delete(zip)
            ZipFile.CreateFromDirectory(Path.Combine(Launcher.FolderPath(My.Settings.SchoolsFolder), CboSchools.Text), zip, CompressionLevel.Optimal, True)
            MessageBox.Show(Me, String.Format("'{0}' is uploaded as the update for '{1}'.", CboSchools.Text, bamId.Insert(6, "-").Insert(3, "-")), "Uploaded", MessageBoxButtons.OK, MessageBoxIcon.Information)
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
