''' <summary>
''' FTP client on System.Net: one control connection, and a passive data connection for each
''' download. File names are relative to RemotePath (empty: the login folder).
''' </summary>
Public Class clsFTP

    ''' <summary>
    ''' Login reads all of these settings, so set them before calling it. RemotePath is used only
    ''' for the CWD sent after login.
    ''' </summary>
    Public RemoteHost As String
    Public RemotePath As String = ""
    Public RemoteUser As String
    Public RemotePassword As String
    Public RemotePort As Integer = 21

    Private Connection As Net.Sockets.TcpClient
    Private Reader As IO.StreamReader
    Private Writer As IO.StreamWriter
    ''' <summary>
    ''' This is the latest reply line read by ReadReply. GetFileSize and OpenDataConnection parse
    ''' it, and failures quote it, so it must be read right after its command.
    ''' </summary>
    Private LastReply As String

    'Connects and logs in. False when the server cannot be reached or refuses the user or password.
    Public Function Login() As Boolean
        ' Any earlier session is ended first, so calling Login again does not leave a socket open.
        CloseConnection()
        Try
            Connection = New Net.Sockets.TcpClient(RemoteHost, RemotePort)
        Catch ex As Net.Sockets.SocketException
            Return False
        End Try
        Reader = New IO.StreamReader(Connection.GetStream(), Text.Encoding.ASCII)
        Writer = New IO.StreamWriter(Connection.GetStream(), Text.Encoding.ASCII)
        Writer.NewLine = vbCrLf : Writer.AutoFlush = True
        ' Each command is sent only if the previous code matched: 220 is the greeting, 331 asks
        ' for a password and 230 means logged in. A server that answers USER with 230 makes the
        ' code skip PASS.
        Dim Code As Integer = ReadReply()
        If Code = 220 Then Code = Command("USER " & RemoteUser)
        If Code = 331 Then Code = Command("PASS " & RemotePassword)
        If Code <> 230 Then
            CloseConnection()
            Return False
        End If
        ' A refused CWD throws from Expect rather than returning False.
        If RemotePath <> "" Then Expect(Command("CWD " & RemotePath), 250)
        Return True
    End Function

    Public Sub SetBinaryMode(ByVal Mode As Boolean)
        Expect(Command(If(Mode, "TYPE I", "TYPE A")), 200)
    End Sub

    Public Function GetFileSize(ByVal FileName As String) As Integer
        Expect(Command("SIZE " & FileName), 213)
        ' A reply such as "213 1048576" gives 1048576. The size is the text after the three-digit
        ' code and its space.
        Return CInt(LastReply.Substring(4).Trim())
    End Function

    'Downloads the file to LocalPath, reporting the bytes received to frmMain.GlobalForm.
    Public Sub DownloadFile(ByVal FileName As String, ByVal LocalPath As String)
        ' The data connection is opened before RETR, because the server gives its address and port
        ' in the PASV reply.
        Dim Data As Net.Sockets.TcpClient = OpenDataConnection()
        Try
            Dim Code As Integer = Command("RETR " & FileName)
            If Code <> 125 AndAlso Code <> 150 Then Throw New IO.IOException(LastReply)
            ' The counter is reset and the progress bar is shown before any data arrives. After
            ' that, each chunk adds to the shared counter and tells the form.
            frmMain.TotalBytes = 0
            frmMain.GlobalForm.StartDownload()
            Using Source As IO.Stream = Data.GetStream(), Target As New IO.FileStream(LocalPath, IO.FileMode.Create)
                Dim Buffer(8191) As Byte
                Dim Count As Integer = Source.Read(Buffer, 0, Buffer.Length)
                Do While Count > 0
                    Target.Write(Buffer, 0, Count)
                    frmMain.TotalBytes += Count
                    frmMain.GlobalForm.BytesChanged()
                    Count = Source.Read(Buffer, 0, Buffer.Length)
                Loop
            End Using
        Finally
            ' Closing in Finally also runs when RETR is refused, so no data connection stays open
            ' after a failure.
            Data.Close()
        End Try
        ' The transfer-complete reply is read only after the data stream has ended, and either 226
        ' or 250 is accepted.
        Expect(ReadReply(), 226, 250)
        frmMain.GlobalForm.DownloadComplete()
    End Sub

    Public Sub CloseConnection()
        If Connection Is Nothing Then Exit Sub
        ' QUIT is best effort: an error on a dead connection is ignored so the socket still gets
        ' closed.
        Try
            Writer.WriteLine("QUIT")
            ReadReply()
        Catch
        End Try
        Connection.Close()
        Connection = Nothing
    End Sub

    Private Function OpenDataConnection() As Net.Sockets.TcpClient
        Expect(Command("PASV"), 227)
        ' The reply holds h1,h2,h3,h4,p1,p2. The first four numbers are joined with dots as the
        ' host, and for example p1=19, p2=137 give port 19*256+137 = 5001.
        Dim Address As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(LastReply, "(\d+),(\d+),(\d+),(\d+),(\d+),(\d+)")
        If Not Address.Success Then Throw New IO.IOException(LastReply)
        Dim Host As String = String.Join(".", Address.Groups(1).Value, Address.Groups(2).Value, Address.Groups(3).Value, Address.Groups(4).Value)
        Return New Net.Sockets.TcpClient(Host, CInt(Address.Groups(5).Value) * 256 + CInt(Address.Groups(6).Value))
    End Function

    Private Function Command(ByVal Line As String) As Integer
        Writer.WriteLine(Line)
        Return ReadReply()
    End Function

    'Reads one reply, multi-line ones whole, and returns its code.
    Private Function ReadReply() As Integer
        Dim Line As String = Reader.ReadLine()
        ' A multi-line reply starts with a code and '-'. Lines are skipped until one starts with
        ' the same code and a space, and that final line's code is returned.
        If Line IsNot Nothing AndAlso Line.Length > 3 AndAlso Line(3) = "-"c Then
            Dim Last As String = Line.Substring(0, 3) & " "
            Do
                Line = Reader.ReadLine()
            Loop Until Line Is Nothing OrElse Line.StartsWith(Last)
        End If
        ' End of stream, or a line too short to hold a code, reaches every caller as an
        ' IOException.
        If Line Is Nothing OrElse Line.Length < 3 Then Throw New IO.IOException("The FTP server closed the connection.")
        LastReply = Line
        Return CInt(Line.Substring(0, 3))
    End Function

    Private Sub Expect(ByVal Code As Integer, ByVal ParamArray Codes As Integer())
        ' The reply text becomes the exception message, so failures carry what the server said.
        If Array.IndexOf(Codes, Code) < 0 Then Throw New IO.IOException(LastReply)
    End Sub

End Class
