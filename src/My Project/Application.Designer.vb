Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = New Global.VallaZa.FrmNewMain()
        End Sub
    End Class
End Namespace
