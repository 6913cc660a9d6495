''' <summary>
''' xUnit checks for the INI reader and writer and for two clsMain helpers. Each IniTests instance
''' uses its own uniquely named temporary file and deletes it at the end. The tests cover defaults
''' for a missing file, section or key, lookup that ignores case, and where Save places new and
''' replaced keys.
''' </summary>
Public Class IniTests

    Private ReadOnly FilePath As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".pro")

    <Fact>
    Public Sub ReadGivesTheDefaultForAMissingFileSectionOrKey()
        Dim Ini As New INI(FilePath)
        Assert.Equal("none", Ini.Read("Configuration Settings", "User", "none"))
        File.WriteAllText(FilePath, "[Other]" & vbCrLf & "User=Dave" & vbCrLf & "[Configuration Settings]" & vbCrLf & "Beta=1.2.0" & vbCrLf)
        ' User exists only under [Other], so the lookup in this section falls back to the default.
        Assert.Equal("none", Ini.Read("Configuration Settings", "User", "none"))
        Assert.Equal("none", Ini.Read("Missing", "Beta", "none"))
        Assert.Equal("1.2.0", Ini.Read("configuration settings", "BETA", "none"))
        File.Delete(FilePath)
    End Sub

    <Fact>
    Public Sub SaveCreatesReplacesAndKeepsTheOtherLines()
        Dim Ini As New INI(FilePath)
        Ini.Save("Live Updater", "Path", "/opt/app")
        File.AppendAllText(FilePath, "; a comment" & vbCrLf & "[Next]" & vbCrLf & "Key=1" & vbCrLf)
        Ini.Save("live updater", "Server", "updater")
        Ini.Save("Live Updater", "PATH", "/opt/other")
        Ini.Save("Next", "Key", "2")
        ' Server lands after the comment line, the last non-blank line before [Next], and PATH
        ' replaces Path with the caller's spelling.
        Assert.Equal(New String() {"[Live Updater]", "PATH=/opt/other", "; a comment", "Server=updater", "[Next]", "Key=2"}, File.ReadAllLines(FilePath))
        File.Delete(FilePath)
    End Sub

End Class

Public Class MainModuleTests

    <Fact>
    Public Sub LoadAryLstFillsTheListWithTheFileLines()
        Dim FilePath As String = Path.GetTempFileName()
        File.WriteAllText(FilePath, "1.2.0" & vbCrLf & "a.dll|/tmp|1|0|0" & vbCrLf & "//comment")
        Dim List As New ArrayList From {"old"}
        LoadAryLst(List, FilePath)
        ' "old" is gone because LoadAryLst clears the list, and comment lines are kept as they
        ' are.
        Assert.Equal(New Object() {"1.2.0", "a.dll|/tmp|1|0|0", "//comment"}, List.ToArray())
        File.Delete(FilePath)
    End Sub

    <Fact>
    Public Sub GetPercentScalesAndGivesZeroForMaxZero()
        Assert.Equal(0, GetPercent(5, 0, 100))
        ' 1 / 4 * 192 = 48.
        Assert.Equal(48, GetPercent(1, 4, 192))
    End Sub

End Class
