Imports System.IO.Compression

''' <summary>
''' Every test builds its own Wizard and drives the form only through ClickButton, so the n-th click
''' on btnNext runs step n; tests that reach Step 2 start the server first.
''' </summary>
Public Class WizardTests

    <Fact>
    Public Sub Step1ReadsTheSettingsAndOffersCheckNow()
        Using W As New Wizard()
            W.ClickButton(W.Form.btnNext)
            Assert.Equal("Step 1 of 3 complete", W.Form.lblStatus.Text)
            Assert.Equal("Check Now!", W.Form.btnNext.Text)
            Assert.True(W.Form.btnNext.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Step1StopsWhileTheProgramRuns()
        Using W As New Wizard()
            ' Copying /bin/sleep under the program's file name makes a process with that name run
            ' while step 1 executes.
            Dim Program As String = Path.Combine(W.AppFolder, "m.p3 Pro")
            File.Copy("/bin/sleep", Program)
            Using Running As Process = Process.Start(Program, "30")
                Try
                    W.ClickButton(W.Form.btnNext)
                Finally
                    ' Killing in Finally ensures the 30-second sleep ends even if the click
                    ' throws; the label text set during the click is asserted afterwards.
                    Running.Kill()
                End Try
            End Using
            Assert.Equal("Exit m.p3 Pro before updating", W.Form.lblStatus.Text)
            Assert.Equal("Close", W.Form.btnCancel.Text)
        End Using
    End Sub

    ''' <summary>
    ''' The second case changes the number of version components, from three in 1.9.9 to two in 2.0.
    ''' </summary>
    <Theory>
    <InlineData("1.0.0", "1.0.1")>
    <InlineData("1.9.9", "2.0")>
    Public Sub Step2OffersTheDownloadOfANewerVersion(ByVal Beta As String, ByVal Newest As String)
        Using W As New Wizard(Beta)
            ' Only the first line of Update.pro is written, holding the newest version.
            File.WriteAllText(Path.Combine(W.Root, "Update.pro"), Newest & vbCrLf)
            W.StartServer()
            W.ClickButton(W.Form.btnNext)
            W.ClickButton(W.Form.btnNext)
            Assert.Equal("Updates available! Version: " & Newest, W.Form.lblStatus.Text)
            Assert.Equal("Download!", W.Form.btnNext.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Step2SaysThereAreNoUpdatesForTheVersionInMainPro()
        ' Main.pro and the server report the same version, 1.0.1, so no update is offered.
        Using W As New Wizard("1.0.1")
            File.WriteAllText(Path.Combine(W.Root, "Update.pro"), "1.0.1" & vbCrLf)
            W.StartServer()
            W.ClickButton(W.Form.btnNext)
            W.ClickButton(W.Form.btnNext)
            Assert.Equal("Current version up to date.", W.Form.lblStatus.Text)
            Assert.Equal("Close", W.Form.btnCancel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Step2ShowsTheLoginErrorForAWrongPassword()
        Using W As New Wizard()
            ' The server only accepts a password different from the fixture's Password constant,
            ' so the login in step 2 is expected to fail.
            W.StartServer("another password")
            W.ClickButton(W.Form.btnNext)
            W.ClickButton(W.Form.btnNext)
            Assert.Equal("Unable to connect to server", W.Form.lblStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Step2ShowsTheDownloadErrorWhenUpdateProIsMissing()
        ' Root is left empty, so the server has no Update.pro to send.
        Using W As New Wizard()
            W.StartServer()
            W.ClickButton(W.Form.btnNext)
            W.ClickButton(W.Form.btnNext)
            Assert.Equal("Unable to retrieve updates", W.Form.lblStatus.Text)
            Assert.Equal("Close", W.Form.btnCancel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Step3DownloadsExtractsAndRewritesMainPro()
        Using W As New Wizard()
            ' The 20000-byte file lets the test check that the full length arrives and that the
            ' two byte counters agree afterwards.
            File.WriteAllText(Path.Combine(W.Root, "readme.txt"), New String("x"c, 20000))
            Using Zip As ZipArchive = ZipFile.Open(Path.Combine(W.Root, "pack.zip"), ZipArchiveMode.Create)
                Using Writer As New StreamWriter(Zip.CreateEntry("skins/blue.txt").Open())
                    Writer.Write("blue")
                End Using
            End Using
            ' The Update.pro lines are the version, a line beginning with // that is expected to
            ' be ignored, then name|folder|three flags entries; pack.zip, whose second flag is 1,
            ' is expected to be unpacked into AppFolder.
            File.WriteAllLines(Path.Combine(W.Root, "Update.pro"), New String() {"1.0.1", "// skipped", "readme.txt|" & W.AppFolder & "|1|0|0", "pack.zip|" & W.AppFolder & "|0|1|0"})
            W.StartServer()
            ' The three clicks run settings, version check and download in turn.
            For i As Integer = 1 To 3
                W.ClickButton(W.Form.btnNext)
            Next
            Assert.Equal("All updates installed successfully!", W.Form.lblStatus.Text)
            Assert.Equal(20000, File.ReadAllText(Path.Combine(W.AppFolder, "readme.txt")).Length)
            Assert.Equal("blue", File.ReadAllText(Path.Combine(W.AppFolder, "skins", "blue.txt")))
            Assert.Equal(frmMain.AllBytes, frmMain.TotalBytes)
            Dim Settings As New INI(Path.Combine(W.AppFolder, "Config", "Main.pro"))
            Assert.Equal("Dave", Settings.Read("Configuration Settings", "User", ""))
            ' Location, written as /old by the fixture, is expected to read back as an empty
            ' string rather than the "unset" default.
            Assert.Equal("", Settings.Read("Configuration Settings", "Location", "unset"))
            Assert.True(W.Form.btnLaunch.Visible)
        End Using
    End Sub

    ''' <summary>
    ''' Both lines target AppFolder/Config, so a ../ in the file name or zip entry, if followed,
    ''' would land in AppFolder; for example, AppFolder/Config plus ../escaped.txt gives
    ''' AppFolder/escaped.txt.
    ''' </summary>
    <Theory>
    <InlineData("../escaped.txt|{0}/Config|1|0|0", "escaped.txt")>
    <InlineData("pack.zip|{0}/Config|1|1|0", "outside.txt")>
    Public Sub Step3KeepsEachFileInsideItsFolder(ByVal Line As String, ByVal Escaped As String)
        Using W As New Wizard()
            File.WriteAllText(Path.Combine(W.Root, "escaped.txt"), "x")
            Using Zip As ZipArchive = ZipFile.Open(Path.Combine(W.Root, "pack.zip"), ZipArchiveMode.Create)
                Using Writer As New StreamWriter(Zip.CreateEntry("../outside.txt").Open())
                    Writer.Write("x")
                End Using
            End Using
            ' {0} in the case's line is replaced by AppFolder before writing.
            File.WriteAllLines(Path.Combine(W.Root, "Update.pro"), New String() {"1.0.1", String.Format(Line, W.AppFolder)})
            W.StartServer()
            For i As Integer = 1 To 3
                W.ClickButton(W.Form.btnNext)
            Next
            Assert.Equal("Unable to download updates", W.Form.lblStatus.Text)
            Assert.False(File.Exists(Path.Combine(W.AppFolder, Escaped)))
        End Using
    End Sub

    <Fact>
    Public Sub CancelAsksWithFrmCloseNoStaysAndYesQuits()
        Using W As New Wizard()
            ' The first frmClose dialog is answered No and the second Yes.
            Dim Answers As New Queue(Of Boolean)(New Boolean() {False, True})
            Dim Answer As New Timer With {.Interval = 100}
            ' On each tick the handler looks for an open frmClose and clicks exactly one button
            ' per dialog found, dequeuing one answer.
            AddHandler Answer.Tick, Sub()
                                        For Each Open As Form In Application.OpenForms
                                            Dim Dialog As frmClose = TryCast(Open, frmClose)
                                            If Dialog IsNot Nothing Then
                                                W.ClickButton(If(Answers.Dequeue(), Dialog.btnYes, Dialog.btnNo))
                                                Exit For
                                            End If
                                        Next
                                    End Sub
            Answer.Start()
            W.ClickButton(W.Form.btnCancel)
            ' One answer left means exactly one dialog was answered, and after No the main form
            ' stays visible.
            Assert.Equal(1, Answers.Count)
            Assert.True(W.Form.Visible)
            W.ClickButton(W.Form.btnCancel)
            ' The timer is stopped before the final asserts, so no later tick can touch another
            ' dialog.
            Answer.Stop()
            Assert.Equal(0, Answers.Count)
            Assert.False(W.Form.Visible)
        End Using
    End Sub

End Class
