''' <summary>
''' Creates an empty folder for a new school under SchoolsFolder, named by the trimmed text, and
''' closes with OK. An empty name, or one whose folder already exists, gets a message and leaves
''' DialogResult unchanged.
''' </summary>
Public Class FrmNew
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Dim school = TxtName.Text.Trim()
        Dim folder = Path.Combine(Launcher.FolderPath(My.Settings.SchoolsFolder), school)
        If school = "" Then
            MessageBox.Show(Me, "Please enter the school's name.", "New School", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ElseIf Directory.Exists(folder) Then
            MessageBox.Show(Me, String.Format("The school '{0}' already exists.", school), "School Exists", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Directory.CreateDirectory(folder)
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
