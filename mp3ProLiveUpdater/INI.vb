''' <summary>
''' Reads and writes plain INI files ([Section], key=value), matching names without regard to case.
''' </summary>
Public Class INI

    ''' <summary>
    ''' Each Read and Save reopens the file at this path, so nothing is cached between calls and
    ''' changes made by other code are picked up.
    ''' </summary>
    Private ReadOnly FilePath As String

    Public Sub New(ByVal Path As String)
        FilePath = Path
    End Sub

    Public Function Read(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As String) As String
        ' A missing file, section or key all give DefaultValue, because FindKey returns -1 when
        ' FindSection did.
        If Not IO.File.Exists(FilePath) Then Return DefaultValue
        Dim Lines As String() = IO.File.ReadAllLines(FilePath)
        Dim Index As Integer = FindKey(Lines, FindSection(Lines, Section), Key)
        If Index < 0 Then Return DefaultValue
        ' The value is everything after the first '=', trimmed, so the line "Path = C:\a=b" gives
        ' "C:\a=b".
        Return Lines(Index).Substring(Lines(Index).IndexOf("="c) + 1).Trim()
    End Function

    Public Sub Save(ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim Lines As New List(Of String)
        If IO.File.Exists(FilePath) Then Lines.AddRange(IO.File.ReadAllLines(FilePath))
        Dim Start As Integer = FindSection(Lines, Section)
        ' A missing section is appended at the end of the file together with the key, and an
        ' existing key is rewritten in place as Key=Value with the caller's spelling.
        If Start < 0 Then
            Lines.Add("[" & Section & "]")
            Lines.Add(Key & "=" & Value)
        Else
            Dim Index As Integer = FindKey(Lines, Start, Key)
            If Index >= 0 Then
                Lines(Index) = Key & "=" & Value
            Else
                ' A new key goes after the section's last non-blank line, comments included, so
                ' blank lines before the next header stay between the sections.
                Dim Last As Integer = Start
                For i As Integer = Start + 1 To Lines.Count - 1
                    If Lines(i).Trim().StartsWith("[") Then Exit For
                    If Lines(i).Trim() <> "" Then Last = i
                Next
                Lines.Insert(Last + 1, Key & "=" & Value)
            End If
        End If
        IO.File.WriteAllLines(FilePath, Lines)
    End Sub

    'The line index of the section's header, or -1.
    Private Function FindSection(ByVal Lines As IList(Of String), ByVal Section As String) As Integer
        For i As Integer = 0 To Lines.Count - 1
            Dim Line As String = Lines(i).Trim()
            ' Header names are trimmed inside the brackets and compared ignoring case, so "[ live
            ' updater ]" matches "Live Updater".
            If Line.StartsWith("[") AndAlso Line.EndsWith("]") AndAlso _
               String.Equals(Line.Substring(1, Line.Length - 2).Trim(), Section, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    'The line index of the key within the section that starts at Start, or -1.
    Private Function FindKey(ByVal Lines As IList(Of String), ByVal Start As Integer, ByVal Key As String) As Integer
        If Start < 0 Then Return -1
        For i As Integer = Start + 1 To Lines.Count - 1
            Dim Line As String = Lines(i).Trim()
            ' The scan stops at the next header, so a key of the same name in a later section is
            ' never matched.
            If Line.StartsWith("[") Then Exit For
            Dim Equals As Integer = Line.IndexOf("="c)
            ' Equals > 0 skips lines with no '=' and lines that start with it.
            If Equals > 0 AndAlso String.Equals(Line.Substring(0, Equals).Trim(), Key, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

End Class
