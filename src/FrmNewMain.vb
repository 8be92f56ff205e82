''' <summary>
''' Main launcher window: it fills a combo box with folders from Launcher, checks for updates, and
''' on Start copies the chosen folder's files, records that folder as last used and launches the
''' program. LoadFolders is the shared refresh step. It runs on Load, after an update check and
''' after the new-entry dialog closes without error. Two extra buttons are shown only when the
''' Windows domain matches a fixed name. The form draws its own border and can be dragged from
''' anywhere in its client area.
''' </summary>
Public Class FrmNewMain
    Public Sub New()
        InitializeComponent()

        ' Visibility is decided once, at construction. The domain compare ignores case, and on any
        ' other domain both buttons stay hidden.
        BtnNewSchool.Visible = Environment.UserDomainName.Equals("ZALNEVELSOFTWARE", StringComparison.OrdinalIgnoreCase)
        BtnUpload.Visible = Environment.UserDomainName.Equals("ZALNEVELSOFTWARE", StringComparison.OrdinalIgnoreCase)
    End Sub

    ''' <summary>
    ''' These values are sent in MouseDown so that a client-area press is handled like a press on
    ''' the title bar, which starts a window move.
    ''' </summary>
    Public Const WM_NCLBUTTONDOWN As Integer = 161
    Public Const HT_CAPTION As Integer = 2

    <System.Runtime.InteropServices.DllImportAttribute("user32.dll")> _
    Public Shared Function SendMessage(ByVal hWnd As System.IntPtr, ByVal Msg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
    End Function
    <System.Runtime.InteropServices.DllImportAttribute("user32.dll")> _
    Public Shared Function ReleaseCapture() As Boolean
    End Function

    ''' <summary>
    ''' The base background is painted first, then a 3-pixel solid border on all four edges of the
    ''' client rectangle. Child controls paint afterwards, on top of it.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaintBackground(e)

        Dim borderColor As Color = System.Drawing.Color.FromArgb(2, 87, 131)
        Dim borderWidth As Integer = 3

        ControlPaint.DrawBorder(e.Graphics, New Rectangle(0, 0, Me.ClientSize.Width, Me.ClientSize.Height), borderColor, borderWidth, ButtonBorderStyle.Solid, borderColor, borderWidth, ButtonBorderStyle.Solid, borderColor, borderWidth, ButtonBorderStyle.Solid, borderColor, borderWidth, ButtonBorderStyle.Solid)

    End Sub

    Private Sub FrmNewMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            ' Mouse capture is released first so that the move started by the simulated caption
            ' press can take the mouse.
            ReleaseCapture()
            SendMessage(Handle, WM_NCLBUTTONDOWN, HT_CAPTION, 0)
        End If
    End Sub
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Close()
    End Sub
    Private Sub FrmNewMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadFolders()
    End Sub

    Private Sub BtnUpdate_Click(sender As Object, e As EventArgs) Handles BtnUpdate.Click
        Try
            Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Holding Ctrl clears the saved BamId and persists the empty value before the check
            ' runs.
            If My.Computer.Keyboard.CtrlKeyDown Then
                My.Settings.BamId = ""
                My.Settings.Save()
            End If
            ' -1 offers the update dialog, -2 exits without reloading, and -3 reports that nothing
            ' is available. Any other result goes straight on to LoadFolders.
            Select Case Launcher.CheckForUpdates()
                Case -1
                    Try
                        Using frm As New FrmUpdateNew()
                            Cursor = Cursors.Default
                            Application.DoEvents()
                            If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                ' An OK result clicks the button again, which repeats the whole
                                ' check. The Finally block still restores the cursor each time.
                                BtnUpdate.PerformClick()
                            End If
                        End Using
                    Catch ex As Exception
                        MessageBox.Show(Me, ex.ToString, "BtnUpdate_Click", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                Case -2
                    MessageBox.Show(Me, "Unable to delete the update file. Restart your computer and try again.", "Delete File", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub

                Case -3
                    ' The insert at 6 happens before the insert at 3, so the first index is not
                    ' shifted: "123456789" becomes "123456-789", then "123-456-789". BamId must be
                    ' at least 6 characters long.
                    MessageBox.Show(Me, String.Format("There are no updates available for '{0}'.", My.Settings.BamId.Insert(6, "-").Insert(3, "-")), "No Updates", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End Select

            LoadFolders()
        Finally
            Cursor = Cursors.Default
            Application.DoEvents()
        End Try
    End Sub

    Private Sub CboFolders_DropDownClosed(sender As Object, e As EventArgs) Handles CboFolders.DropDownClosed
        LinkLabel1.Select()
    End Sub

    Private Sub BtnStart_Click(sender As Object, e As EventArgs) Handles BtnStart.Click
        ' The running check comes first. Files are then copied from the selected folder, that
        ' folder is saved as last used, and only then is the program launched.
        If Launcher.IsZalnevelRunning Then
            MessageBox.Show(Me, "Zalnevel is already running. Please close Zalnevel and try again.", "Zalnevel is running", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Launcher.CopyFiles(CboFolders.Text, Me)
            Launcher.SetLastUsed(CboFolders.Text)
            Launcher.LaunchZalnevel()
        End If

    End Sub

    Private Sub BtnUpload_Click(sender As Object, e As EventArgs) Handles BtnUpload.Click
        Try
            Using f As New FrmUploadNew
                f.ShowDialog(Me)
            End Using
        Catch ex As Exception

            MessageBox.Show(Me, ex.ToString(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            LinkLabel1.Select()
        End Try
    End Sub

    Private Sub BtnNewSchool_Click(sender As Object, e As EventArgs) Handles BtnNewSchool.Click
        Try
            Using f As New FrmNew
                f.ShowDialog(Me)
            End Using

            LoadFolders()
        Catch ex As Exception
            MessageBox.Show(Me, ex.ToString(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            LinkLabel1.Select()
        End Try
    End Sub
#Region "Procedures"
    Private Sub LoadFolders()
        CboFolders.Items.Clear()
        CboFolders.Items.AddRange(Launcher.GetFolders("").ToArray)
        ' If the last-used name matches an item, that item becomes selected. If not, SelectedIndex
        ' stays -1 and the first item is chosen below. With an empty list, nothing is selected.
        CboFolders.Text = Launcher.GetLastUsed(Launcher.LastType.School)

        If CboFolders.SelectedIndex < 0 AndAlso CboFolders.Items.Count > 0 Then
            CboFolders.SelectedIndex = 0
        End If

    End Sub
#End Region

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("www.zalnevelsoftware.com")
    End Sub
End Class
