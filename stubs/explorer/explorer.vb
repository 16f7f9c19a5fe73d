' Stand-in for Windows' file browser, which can't be had here: "explorer.exe folder" opens a window
' titled with the folder that lists its entries, one a line. It does nothing else.
Module explorer
    Sub Main(args As String())
        Dim folder As String = If(args.Length > 0, args(0), Environment.CurrentDirectory)
        Dim listing As New ListBox With {.Dock = DockStyle.Fill}
        For Each entry As String In Directory.GetFileSystemEntries(folder)
            listing.Items.Add(Path.GetFileName(entry))
        Next
        Dim window As New Form With {.Text = folder, .Width = 520, .Height = 360}
        window.Controls.Add(listing)
        Application.Run(window)
    End Sub
End Module
