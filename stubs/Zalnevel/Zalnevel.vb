' Stand-in for the Zalnevel program, which this machine lacks: a window titled Zalnevel that lists
' the files of its working folder, so that a user sees which school's files VallaZa copied there.
Module Zalnevel
    Sub Main()
        Dim files As New ListBox With {.Dock = DockStyle.Fill}
        files.Items.AddRange(Directory.GetFileSystemEntries(Environment.CurrentDirectory).Select(AddressOf Path.GetFileName).OrderBy(Function(name) name).ToArray())
        Dim window As New Form With {.Text = "Zalnevel"}
        window.Controls.Add(files)
        Application.Run(window)
    End Sub
End Module
