Imports System.Reflection

''' <summary>
''' Runs the updater as it is joined: Config.pro beside the program, the application folder with
''' Config\Main.pro in a temporary folder, and a local pyftpdlib server on port 21 serving Root.
''' </summary>
Public Class Wizard
    Implements IDisposable

    Public Const User As String = "updater"
    Public Const Password As String = "YOUR_FTP_PASSWORD"
    ''' <summary>
    ''' A fresh GUID in format N (32 hex digits, no dashes) gives each fixture its own folder, so
    ''' tests never share files, and Dispose removes the whole tree with one recursive delete.
    ''' </summary>
    Public ReadOnly AppFolder As String = Path.Combine(Path.GetTempPath(), "updater-" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' The served folder sits inside AppFolder, so the same recursive delete in Dispose also clears
    ''' whatever a test put on the server.
    ''' </summary>
    Public ReadOnly Root As String = Path.Combine(AppFolder, "server")
    Public ReadOnly Form As frmMain
    ''' <summary>
    ''' This stays Nothing unless StartServer runs, which is why Dispose checks it before killing.
    ''' </summary>
    Private Server As Process

    ''' <summary>
    ''' Beta becomes the Beta entry of Main.pro, the installed version that the Step 2 tests compare
    ''' with the first line of the served Update.pro.
    ''' </summary>
    Public Sub New(Optional ByVal Beta As String = "1.0.0")
        Directory.CreateDirectory(Path.Combine(AppFolder, "Config"))
        Directory.CreateDirectory(Root)
        ' Config.pro goes to the shared startup folder rather than AppFolder, so two fixtures
        ' alive at once would overwrite each other's file.
        File.WriteAllText(Path.Combine(Application.StartupPath, "Config.pro"), "[Live Updater]" & vbCrLf & "Server=" & User & vbCrLf & "Path=" & AppFolder & vbCrLf)
        File.WriteAllText(Path.Combine(AppFolder, "Config", "Main.pro"), "[Configuration Settings]" & vbCrLf & "User=Dave" & vbCrLf & "Beta=" & Beta & vbCrLf & "Style=Blue" & vbCrLf & "Location=/old" & vbCrLf)
        Form = frmMain.GlobalForm
        Form.Show()
    End Sub

    Public Sub StartServer(Optional ByVal ServerPassword As String = Password)
        ' Standard error is redirected and drained asynchronously by BeginErrorReadLine, so the
        ' server's log output cannot fill the pipe and stall it.
        Server = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -p 21 -u " & User & " -P " & ServerPassword & " -d """ & Root & """") With {.UseShellExecute = False, .RedirectStandardError = True})
        Server.BeginErrorReadLine()
        ' Polls by opening a TCP connection every 100 ms until one succeeds; after 10 seconds,
        ' roughly 100 attempts, the last SocketException is rethrown.
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        Do
            Try
                Using Probe As New Net.Sockets.TcpClient("127.0.0.1", 21)
                    Exit Do
                End Using
            Catch ex As Net.Sockets.SocketException
                If Watch.ElapsedMilliseconds > 10000 Then Throw
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Public Sub ClickButton(ByVal Button As Control)
        ' OnClick is protected on Control, so it is reached by reflection; it runs the Click
        ' handlers synchronously on the calling thread, with no mouse input and no need for the
        ' control to have focus.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Button, New Object() {EventArgs.Empty})
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Server IsNot Nothing Then
            ' The server is killed and awaited before anything else, so port 21 is free for the
            ' next test.
            Server.Kill()
            Server.WaitForExit()
        End If
        Form.Dispose()
        ' Config.pro lives outside AppFolder, so it needs its own delete.
        File.Delete(Path.Combine(Application.StartupPath, "Config.pro"))
        Directory.Delete(AppFolder, True)
    End Sub

End Class
