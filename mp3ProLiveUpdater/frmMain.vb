''' <summary>
''' A three-step update wizard driven by btnNext_Click and iStep. Step 0 checks that the main
''' program is not running and reads its settings. Step 1 logs in over FTP, fetches Update.pro and
''' compares versions. Step 2 downloads, extracts and registers the listed files and then writes the
''' settings back; 20 marks the end. The FTP client reports each chunk through the Shared GlobalForm
''' instance and the Shared TotalBytes and AllBytes counters, which BytesChanged shows on the second
''' progress bar. All work runs on the UI thread, with Wait and DoEvents keeping the window alive,
''' and the Caption and Dragger handlers move and resize the form with the mouse.
''' </summary>
Public Class frmMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Public Functions/Subs/Classes/Variables/Etc. "

    ''' <summary>
    ''' Returns one shared form, creating it on first use and again after the old one was disposed.
    ''' Main runs this instance and clsFTP reports progress to it, so both reach the same window.
    ''' </summary>
    Public Shared Property GlobalForm() As frmMain
        Get
            If m_GlobalForm Is Nothing Then
                m_GlobalForm = New frmMain
            End If
            If m_GlobalForm.IsDisposed = True Then
                m_GlobalForm = New frmMain
            End If
            Return m_GlobalForm
        End Get
        Set(ByVal Value As frmMain)
            m_GlobalForm = Value
        End Set
    End Property

#End Region

#Region " Private Functions/Subs/Classes/Variables/Etc. "

    Private Shared m_GlobalForm As frmMain

    ''' <summary>
    ''' These are the mouse positions, relative to Caption or Dragger, where the left button went
    ''' down. The MouseMove handlers measure each drag from them.
    ''' </summary>
    Private MoveStart, ResizeStart As Point

    ''' <summary>
    ''' One FTP session lasts across steps 1 and 2, so the login from step 1 is reused for every
    ''' file download in step 2.
    ''' </summary>
    Dim FTP As New clsFTP
    ''' <summary>
    ''' Wizard state read by btnNext_Click and btnCancel_Click: 0, 1 and 2 are the next step to run,
    ''' and 20 means finished or failed.
    ''' </summary>
    Dim iStep As Integer
    ''' <summary>
    ''' These are read from Main.pro in step 0, get defaults for empty values, and are written back
    ''' only after the last step succeeds.
    ''' </summary>
    Dim User, Beta, Loads, Style, Playlist, Home As String

    ''' <summary>
    ''' These are Shared so clsFTP can update them without a form reference. TotalBytes counts bytes
    ''' received for the current file, and AllBytes is that file's size, set from GetFileSize in the
    ''' last step.
    ''' </summary>
    Public Shared TotalBytes As Integer
    Public Shared AllBytes As Integer

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Double buffering with all painting done in WM_PAINT keeps the custom-drawn frame from
        ' flickering. ResizeRedraw repaints the whole form on each resize so the outline follows
        ' the new edges.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.ResizeRedraw, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        Me.SetStyle(ControlStyles.UserPaint, True)
        Me.UpdateStyles()
        ' Config.pro next to the updater gives the FTP user name (key Server) and the install
        ' folder. AppPath falls back to a fixed folder when that key is missing.
        Dim CfgIni As New INI(Application.StartupPath & "\Config.pro")
        With FTP
            .RemoteHost = "updates.example"
            .RemotePath = ""
            .RemoteUser = CfgIni.Read("Live Updater", "Server", "")
            .RemotePassword = "YOUR_FTP_PASSWORD"
            .RemotePort = 21
        End With
        AppPath = CfgIni.Read("Live Updater", "Path", "C:\Program Files\m.p3 Professional Edition")
        ' Each control is moved into imgGlobe so its transparent background shows the picture
        ' instead of the form. Subtracting imgGlobe's position turns form coordinates into picture
        ' coordinates: a label at (120,40) over a picture at (10,30) becomes (110,10) and stays on
        ' the same spot on screen.
        lblTitle.Parent = imgGlobe : lblTitle.BackColor = Color.Transparent
        lblTitle.Left -= imgGlobe.Left : lblTitle.Top -= imgGlobe.Top
        lblDesc.Parent = imgGlobe : lblDesc.BackColor = Color.Transparent
        lblDesc.Left -= imgGlobe.Left : lblDesc.Top -= imgGlobe.Top
        lblStatus.Parent = imgGlobe : lblStatus.BackColor = Color.Transparent
        lblStatus.Left -= imgGlobe.Left : lblStatus.Top -= imgGlobe.Top
        lblProgress.Parent = imgGlobe : lblProgress.BackColor = Color.Transparent
        lblProgress.Left -= imgGlobe.Left : lblProgress.Top -= imgGlobe.Top
        Progress1.Parent = imgGlobe : Progress1.BackColor = Color.Transparent
        Progress1.Left -= imgGlobe.Left : Progress1.Top -= imgGlobe.Top
        Progress2.Parent = imgGlobe : Progress2.BackColor = Color.Transparent
        Progress2.Left -= imgGlobe.Left : Progress2.Top -= imgGlobe.Top
    End Sub

    Private Sub frmMain_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            With e.Graphics
                ' The -1 keeps the right and bottom lines inside the form, and errors while
                ' painting are ignored by the empty Catch.
                .DrawRectangle(Pens.Gray, New Rectangle(0, 0, Me.Width - 1, Me.Height - 1))
            End With
        Catch
        End Try
    End Sub

    Private Sub Caption_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Caption.Paint
        Try
            Dim G As Graphics = e.Graphics
            G.SmoothingMode = Drawing2D.SmoothingMode.HighSpeed
            G.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
            ' The gradient runs from dark gray on the left to Caption's back color across the
            ' form's full width.
            Dim R As New Rectangle(0, 0, Me.Width, Caption.Height)
            Using Fill As New Drawing2D.LinearGradientBrush(R, Color.DarkGray, Caption.BackColor, Drawing2D.LinearGradientMode.Horizontal)
                G.FillRectangle(Fill, R)
            End Using
            R = New Rectangle(0, 0, Me.Width - 1, Caption.Height - 1)
            G.DrawRectangle(Pens.Gray, R)
            G.DrawImage(ImageList1.Images(0), 4, 4)
            ' The title is drawn in gray at (22,4), (22,6), (22,7), (21,5) and (23,5), then in
            ' white at (22,5) on top, which gives white text with a darker outline and a shadow
            ' below.
            G.DrawString("m.p3 Pro Live Updater 4.0 - Evdavo", Me.Font, Brushes.DimGray, 22, 4)
            G.DrawString("m.p3 Pro Live Updater 4.0 - Evdavo", Me.Font, Brushes.DimGray, 22, 6)
            G.DrawString("m.p3 Pro Live Updater 4.0 - Evdavo", Me.Font, Brushes.Gray, 22, 7)
            G.DrawString("m.p3 Pro Live Updater 4.0 - Evdavo", Me.Font, Brushes.DimGray, 21, 5)
            G.DrawString("m.p3 Pro Live Updater 4.0 - Evdavo", Me.Font, Brushes.DimGray, 23, 5)
            G.DrawString("m.p3 Pro Live Updater 4.0 - Evdavo", Me.Font, Brushes.White, 22, 5)
        Catch
        End Try
    End Sub

    Private Sub Caption_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Caption.MouseDown
        ' The point is stored in Caption coordinates. Because Caption moves with the form,
        ' pressing at X=50 and moving to X=60 shifts the form 10 pixels right, and the next event
        ' reads X=50 again.
        MoveStart = New Point(e.X, e.Y)
    End Sub

    Private Sub Caption_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Caption.MouseMove
        If e.Button = MouseButtons.Left Then
            Dim X As Integer = Me.Left + (e.X - MoveStart.X)
            Dim Y As Integer = Me.Top + (e.Y - MoveStart.Y)
            Me.Location = New Point(X, Y)
        End If
    End Sub

    Private Sub Dragger_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Dragger.Paint
        Try
            Dim DragPen As Pen = Pens.Silver
            With e.Graphics
                ' Three pairs of parallel diagonals from bottom-left to top-right, spaced 4 pixels
                ' apart, draw a grip pattern.
                .DrawLine(DragPen, 2, Dragger.Height - 3, Dragger.Width - 3, 2)
                .DrawLine(DragPen, 2, Dragger.Height - 4, Dragger.Width - 4, 2)
                .DrawLine(DragPen, 6, Dragger.Height - 3, Dragger.Width - 3, 6)
                .DrawLine(DragPen, 6, Dragger.Height - 4, Dragger.Width - 4, 6)
                .DrawLine(DragPen, 10, Dragger.Height - 3, Dragger.Width - 3, 10)
                .DrawLine(DragPen, 10, Dragger.Height - 4, Dragger.Width - 4, 10)
            End With
        Catch
        End Try
    End Sub

    Private Sub Dragger_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Dragger.MouseDown
        ResizeStart = New Point(e.X, e.Y)
    End Sub

    Private Sub Dragger_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Dragger.MouseMove
        If e.Button = MouseButtons.Left Then
            ' Width and height grow by the cursor's distance from the press point. For example,
            ' pressing at (5,5) and moving to (25,15) adds 20 to the width and 10 to the height.
            Dim W As Integer = Me.Width + (e.X - ResizeStart.X)
            Dim H As Integer = Me.Height + (e.Y - ResizeStart.Y)
            Me.Size = New Size(W, H)
        End If
    End Sub

    ''' <summary>
    ''' These are the lines of Update.pro. Item 0 is the newest version, each later line reads
    ''' name|folder|download flag|unzip flag|register flag, and any line containing // is skipped.
    ''' </summary>
    Dim UpdateList As New ArrayList
    ''' <summary>
    ''' This is the main program's install folder from Config.pro. Main.pro, the launched executable
    ''' and the release notes are all found under it.
    ''' </summary>
    Dim AppPath As String

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Main.pro under AppPath\Config holds the main program's own settings, separate from the
        ' updater's Config.pro.
        Dim CfgIni As New INI(AppPath & "\Config\Main.pro")
        ' Each click runs one step. It either moves iStep forward and re-enables the buttons, or
        ' sets 20 and turns Cancel into a Close or Finish button.
        Select Case iStep
            Case 0 'welcome screen, begin process 1
                ' Both buttons are disabled before any DoEvents or Wait call, because those
                ' process queued clicks and could otherwise run this handler again in the middle
                ' of a step.
                btnNext.Enabled = False : btnCancel.Enabled = False
                lblTitle.Text = "m.p3 Pro Live Update (Step 1 of 3)"
                lblDesc.Text = "Live Update is performing the required actions to insure a successful update."
                lblStatus.Text = "Checking processes for m.p3 Pro.exe..." : Progress1.Value = 1
                System.Windows.Forms.Application.DoEvents()
                ' When no process has that name the array is empty, so Procs(0) throws and the
                ' empty Catch lets the step continue. A running instance ends the wizard instead.
                Dim Procs As Process() = Process.GetProcessesByName("m.p3 Pro")
                Try
                    If Procs(0).Id > 0 Then
                        lblTitle.Text = "m.p3 Pro Live Update (Step 1 failed!)" : lblTitle.ForeColor = Color.Red
                        lblDesc.Text = "m.p3 Pro is currently running on your system. Please exit m.p3 and run Live Update again."
                        lblStatus.Text = "Exit m.p3 Pro before updating" : Progress1.Value = Progress1.Max : Progress1.BackColor3 = Color.Red
                        iStep = 20 : btnCancel.Text = "Close" : btnCancel.Enabled = True : Exit Sub 'exit with error
                    End If
                Catch
                End Try
                lblStatus.Text = "Gathering configuration settings..." : Progress1.Value = 2
                Wait(1000)
                System.Windows.Forms.Application.DoEvents()
                ' Missing keys come back empty and get defaults below. Beta "1.0.0" means any
                ' listed version above 1.0.0 counts as an update.
                User = CfgIni.Read("Configuration Settings", "User", "") : Beta = CfgIni.Read("Configuration Settings", "Beta", "")
                Loads = CfgIni.Read("Configuration Settings", "Load", "")
                Style = CfgIni.Read("Configuration Settings", "Style", "")
                Playlist = CfgIni.Read("Configuration Settings", "Playlist", "")
                Home = CfgIni.Read("Configuration Settings", "Home", "")
                If User = "" Then User = "New User"
                If Beta = "" Then Beta = "1.0.0"
                If Style = "" Then Style = "Default"
                lblTitle.Text = "m.p3 Pro Live Update (Step 1 complete!)"
                lblDesc.Text = "Click the Check Now button below to search the internet for available updates."
                lblStatus.Text = "Step 1 of 3 complete" : Progress1.Value = 3 : iStep = 1
                btnNext.Text = "Check Now!"
                btnNext.Enabled = True : btnCancel.Enabled = True
                Exit Sub 'process complete
            Case 1 'connect to FTP server and download available updates
                btnNext.Enabled = False : btnCancel.Enabled = False
                lblTitle.Text = "m.p3 Pro Live Update (Step 2 of 3)"
                lblDesc.Text = "Live Update is performing the required actions to insure a successful update."
                lblStatus.Text = "Connecting to FTP server..." : Progress1.Value = 0
                System.Windows.Forms.Application.DoEvents()
                Try
                    ' Login returns False for an unreachable server or refused credentials. A
                    ' refused CWD inside it, and later FTP errors, throw into the Catch blocks
                    ' below.
                    If FTP.Login = True Then
                        lblStatus.Text = "Checking for available updates..." : Progress1.Value = 1
                        System.Windows.Forms.Application.DoEvents()
                        FTP.SetBinaryMode(True)
                        Try
                            Dim path As String = Application.StartupPath & "\Update.pro"
                            If IO.File.Exists(path) = True Then
                                IO.File.Delete(path)
                            End If
                            FTP.DownloadFile("Update.pro", path)
                            lblStatus.Text = "Reading file data..." : Progress1.Value = 2
                            Wait(1000)
                            System.Windows.Forms.Application.DoEvents()
                            LoadAryLst(UpdateList, path)
                            ' Version compares component by component, so 1.10.0 is greater than
                            ' 1.9.0, which a string comparison would get wrong. A first line that
                            ' is not a version throws and ends in the failure branch below.
                            If New Version(UpdateList.Item(0)) > New Version(Beta) Then
                                'more recent version available!!
                                Beep()
                                lblTitle.Text = "m.p3 Pro Live Update (Step 2 complete!)"
                                lblDesc.Text = "Updates are available for m.p3 Pro! Click the Download button to continue."
                                lblStatus.Text = "Updates available! Version: " & UpdateList.Item(0)
                                Progress1.Value = 3 : iStep = 2 'process complete
                                btnNext.Text = "Download!"
                                btnNext.Enabled = True : btnCancel.Enabled = True
                                Exit Sub
                            Else
                                lblTitle.Text = "m.p3 Pro Live Update (No updates found)"
                                lblDesc.Text = "You have the most recent version of m.p3 Pro available (" & UpdateList.Item(0) & "), no updates could be found. Please try again later."
                                lblStatus.Text = "Current version up to date." : Progress1.Value = 3
                                ' The session is closed here because no files will be downloaded.
                                iStep = 20 : btnCancel.Text = "Close" : btnCancel.Enabled = True : FTP.CloseConnection()
                                Exit Sub
                            End If
                        Catch
                            lblTitle.Text = "m.p3 Pro Live Update (Step 2 failed!)" : lblTitle.ForeColor = Color.Red
                            lblDesc.Text = "Live Update was unable to retrieve updates. Check your internet settings or try again later."
                            lblStatus.Text = "Unable to retrieve updates" : Progress1.Value = Progress1.Max : Progress1.BackColor3 = Color.Red
                            ' DownloadComplete hides the byte progress bar that DownloadFile may
                            ' have shown before it failed.
                            iStep = 20 : DownloadComplete() : btnCancel.Text = "Close" : btnCancel.Enabled = True : FTP.CloseConnection()
                        End Try
                    Else
                        lblTitle.Text = "m.p3 Pro Live Update (Step 2 failed!)" : lblTitle.ForeColor = Color.Red
                        lblDesc.Text = "Live Update was unable to connect to the server. Check your internet settings or try again later."
                        lblStatus.Text = "Unable to connect to server" : Progress1.Value = Progress1.Max : Progress1.BackColor3 = Color.Red
                        iStep = 20 : DownloadComplete() : btnCancel.Text = "Close" : btnCancel.Enabled = True : FTP.CloseConnection()
                    End If
                Catch
                    ' This catch is reached by exceptions from Login or SetBinaryMode, such as a
                    ' refused CWD or TYPE reply.
                    lblTitle.Text = "m.p3 Pro Live Update (Step 2 failed!)" : lblTitle.ForeColor = Color.Red
                    lblDesc.Text = "Live Update was unable to retrieve updates. Check your internet settings or try again later."
                    lblStatus.Text = "Unable to retrieve updates" : Progress1.Value = Progress1.Max : Progress1.BackColor3 = Color.Red
                    iStep = 20 : DownloadComplete() : btnCancel.Text = "Close" : btnCancel.Enabled = True : FTP.CloseConnection()
                End Try
            Case 2 'download updates
                ' btnNext is hidden for the rest of the run, leaving only Cancel and, after
                ' success, Notes and Launch.
                btnNext.Enabled = False : btnCancel.Enabled = False : btnNext.Visible = False
                lblTitle.Text = "m.p3 Pro Live Update (Step 3 of 3)"
                lblDesc.Text = "Live Update is downloading the required updates. Please wait, this may take a few minutes."
                lblStatus.Text = "Parsing file data..." : Progress1.Value = 0
                System.Windows.Forms.Application.DoEvents()
                Try
                    ' The loop starts at 1 because item 0 is the version line.
                    For i As Integer = 1 To UpdateList.Count - 1
                        If InStr(UpdateList.Item(i), "//") = 0 Then
                            Dim Fields As String() = Split(UpdateList.Item(i), "|")
                            If Fields(0).IndexOfAny("\/:*?""<>".ToCharArray()) >= 0 Then Throw New IO.IOException("Not a plain file name: " & Fields(0)) 'keeps the file inside its folder
                            ' A download flag other than "0" always fetches the file. A flag of
                            ' "0" fetches it only when it is missing from its folder.
                            If Fields(2) <> "0" OrElse IO.File.Exists(Fields(1) & "\" & Fields(0)) = False Then 'file gets downloaded
                                ' AllBytes must be set before DownloadFile starts, because
                                ' BytesChanged compares TotalBytes against it for every chunk.
                                AllBytes = FTP.GetFileSize(Fields(0))
                                lblStatus.Text = "Downloading file " & i & " of " & UpdateList.Count - 1 & ": " & Fields(0) & " (" & Format(AllBytes / 1024, "###,###,##0") & " KB)..."
                                ' Value is the line index, so skipped lines make it jump; with
                                ' four entries and entry 2 skipped, it goes from 1 to 3.
                                Progress1.Max = UpdateList.Count - 1 : Progress1.Value = i
                                System.Windows.Forms.Application.DoEvents()
                                FTP.DownloadFile(Fields(0), Fields(1) & "\" & Fields(0))
                                Wait(1000)
                                ' Fields 3 and 4 are read only for lines whose file was
                                ' downloaded, and such a line with fewer than five fields throws
                                ' and fails the step.
                                If Fields(3) = "1" Then 'uncompress
                                    lblStatus.Text = "Extracting compressed files..."
                                    System.Windows.Forms.Application.DoEvents()
                                    ' The downloaded archive is extracted into the folder it was
                                    ' saved to. Close runs in Finally so the archive is released
                                    ' even when extraction fails.
                                    Dim zip As New DWDZip.DWDZipFile
                                    zip.FilePath = Fields(1) & "\" & Fields(0)
                                    zip.Open(False)
                                    Try
                                        zip.ExtractAllTo(Fields(1))
                                    Finally
                                        zip.Close()
                                    End Try
                                End If
                                If Fields(4) = "1" Then 'register
                                    lblStatus.Text = "Registering components..."
                                    System.Windows.Forms.Application.DoEvents()
                                    ' regsvr32 /s registers the file of that name from the
                                    ' system32 folder without message boxes. Process.Start returns
                                    ' at once, so only the following one-second Wait separates it
                                    ' from the next step.
                                    Process.Start(New ProcessStartInfo("C:\WINDOWS\system32\regsvr32", "/s ""C:\WINDOWS\system32\" & Fields(0) & """") With {.WindowStyle = ProcessWindowStyle.Minimized})
                                    Wait(1000)
                                End If
                                System.Windows.Forms.Application.DoEvents()
                                lblStatus.Text = "File(s) installed successfully!"
                                Wait(1000)
                            End If
                        End If
                    Next
                    'save new changes to config file
                    CfgIni.Save("Configuration Settings", "User", User) : CfgIni.Save("Configuration Settings", "Load", Loads)
                    ' These saves run only after every listed file succeeded. Each Save rewrites
                    ' Main.pro, adding the section when it is missing, and Location is written as
                    ' an empty value.
                    CfgIni.Save("Configuration Settings", "Style", Style) : CfgIni.Save("Configuration Settings", "Playlist", Playlist)
                    CfgIni.Save("Configuration Settings", "Home", Home) : CfgIni.Save("Configuration Settings", "Location", "")
                    'success!
                    lblTitle.Text = "m.p3 Pro Live Update (Step 3 complete!)" : lblTitle.ForeColor = Color.Green
                    lblDesc.Text = "Live Update has downloaded and installed all required files successfully."
                    ' iStep 20 makes the Finish button exit without asking.
                    lblStatus.Text = "All updates installed successfully!" : Progress1.Value = Progress1.Max : Progress1.BackColor3 = Color.LimeGreen : iStep = 20
                    btnNotes.Visible = True : btnLaunch.Visible = True : btnCancel.Text = "Finish" : btnCancel.Enabled = True
                    FTP.CloseConnection()
                Catch
                    ' Any exception from the loop ends here, such as a bad list line or a failed
                    ' extraction. Files already installed stay in place and the settings are not
                    ' saved.
                    lblTitle.Text = "m.p3 Pro Live Update (Step 3 failed!)" : lblTitle.ForeColor = Color.Red
                    lblDesc.Text = "Live Update was unable to download the updates. Check your internet settings or try again later."
                    lblStatus.Text = "Unable to download updates" : Progress1.Value = Progress1.Max : Progress1.BackColor3 = Color.Red
                    iStep = 20 : btnCancel.Text = "Close" : btnCancel.Enabled = True : FTP.CloseConnection()
                End Try
        End Select
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Select Case iStep
            Case 0, 1, 2
                ' The wizard exits only when frmClose returns Yes; any other result, No included,
                ' keeps it open.
                If New frmClose().ShowDialog(Me) = DialogResult.Yes Then System.Windows.Forms.Application.Exit()
            Case 20
                System.Windows.Forms.Application.Exit()
        End Select
    End Sub

    Private Sub btnLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLaunch.Click
        Dim pi As New ProcessStartInfo()
        ' ErrorDialog works only with UseShellExecute set, and it shows the system's error dialog
        ' when the executable cannot be started.
        pi.ErrorDialog = True
        pi.FileName = AppPath & "\m.p3 Pro.exe"
        pi.UseShellExecute = True
        pi.WindowStyle = ProcessWindowStyle.Normal
        pi.WorkingDirectory = AppPath
        Process.Start(pi)
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub btnNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNotes.Click
        Process.Start(AppPath & "\Release.htm")
    End Sub

    ''' <summary>
    ''' clsFTP calls this after every chunk. For example, 512000 of 1024000 bytes reads "500 KB /
    ''' 1,000 KB - 50%". Once TotalBytes reaches AllBytes the label switches to the verifying
    ''' message.
    ''' </summary>
    Public Sub BytesChanged()
        If TotalBytes >= AllBytes Then
            lblProgress.Text = "Verifying data..."
        Else
            lblProgress.Text = Format(TotalBytes / 1024, "###,###,##0") & " KB / " & Format(AllBytes / 1024, "###,###,##0") & " KB - " & GetPercent(TotalBytes, AllBytes, 100) & "%"
            ' Max is set before Value so that the new value is compared against the current file's
            ' size.
            Progress2.Max = AllBytes
            Try
                ' If setting Value throws, the bar is set to AllBytes, which shows it full.
                Progress2.Value = TotalBytes
            Catch
                Progress2.Value = AllBytes
            End Try
        End If
    End Sub

    Public Sub StartDownload()
        ' clsFTP calls this after the server accepts RETR and before the first byte is read.
        lblProgress.Visible = True : Progress2.Visible = True
    End Sub

    Public Sub DownloadComplete()
        ' The step 2 failure branches also call this, to hide a bar left visible by an interrupted
        ' download.
        lblProgress.Visible = False : Progress2.Value = 0 : Progress2.Visible = False
    End Sub

#End Region

End Class
