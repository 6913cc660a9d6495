' Stand-in for the DWDZip zip component, an outside library that no package registry serves.
' It has only the members that the live updater calls, and does the real extraction with the
' framework's System.IO.Compression.
Public Class DWDZipFile

    Public FilePath As String
    Private Archive As IO.Compression.ZipArchive

    Public Sub Open(ByVal CreateNew As Boolean)
        Archive = IO.Compression.ZipFile.Open(FilePath, If(CreateNew, IO.Compression.ZipArchiveMode.Create, IO.Compression.ZipArchiveMode.Read))
    End Sub

    'Extracts every entry below Folder, replacing files that are there; an entry whose path leads
    'out of Folder stops the extraction with an IOException.
    Public Sub ExtractAllTo(ByVal Folder As String)
        Dim Root As String = IO.Path.GetFullPath(Folder).TrimEnd(IO.Path.DirectorySeparatorChar) & IO.Path.DirectorySeparatorChar
        For Each Entry As IO.Compression.ZipArchiveEntry In Archive.Entries
            Dim Target As String = IO.Path.GetFullPath(IO.Path.Combine(Folder, Entry.FullName))
            If Not Target.StartsWith(Root, StringComparison.Ordinal) Then Throw New IO.IOException("The entry " & Entry.FullName & " lies outside " & Folder)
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
