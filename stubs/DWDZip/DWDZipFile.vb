' Stand-in for the DWDZip zip component, an outside library that no package registry serves.
' It has only the members that the live updater calls, and does the real extraction with the
' framework's System.IO.Compression.
Public Class DWDZipFile

    Public FilePath As String
    Private Archive As IO.Compression.ZipArchive

    Public Sub Open(ByVal CreateNew As Boolean)
        Archive = IO.Compression.ZipFile.Open(FilePath, If(CreateNew, IO.Compression.ZipArchiveMode.Create, IO.Compression.ZipArchiveMode.Read))
    End Sub

    'Extracts every entry below Folder, replacing files that are there.
    Public Sub ExtractAllTo(ByVal Folder As String)
        For Each Entry As IO.Compression.ZipArchiveEntry In Archive.Entries
            Dim Target As String = IO.Path.Combine(Folder, Entry.FullName)
            If Entry.Name = "" Then
                IO.Directory.CreateDirectory(Target)
            Else
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Target))
                IO.Compression.ZipFileExtensions.ExtractToFile(Entry, Target, True)
            End If
        Next
    End Sub

    Public Sub Close()
        Archive.Dispose()
        Archive = Nothing
    End Sub

End Class
