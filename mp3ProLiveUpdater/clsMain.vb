''' <summary>
''' Startup and shared helpers: Main shows the single frmMain.GlobalForm instance, and the other
''' members compute a scaled percentage, pause while keeping the window responsive, and replace a
''' list's contents with a file's lines.
''' </summary>
Public Module clsMain

    Public Sub Main()
        Application.EnableVisualStyles()
        Application.Run(frmMain.GlobalForm)
    End Sub

    Public Function GetPercent(ByVal Value As Double, ByVal Max As Double, ByVal Scale As Integer) As Integer
        ' A zero Max gives 0 instead of a division that yields infinity or NaN.
        If Max = 0 Then Return 0
        ' Int truncates toward negative infinity before CInt, so 1 of 3 at scale 100 gives 33, not
        ' 33.33 rounded.
        Return CInt(Int(Value / Max * Scale))
    End Function

    Public Sub Wait(ByVal Milliseconds As Integer)
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        ' DoEvents inside the loop keeps the form painting and handling events during the pause,
        ' and the 10 ms sleep keeps the loop from spinning the CPU.
        Do While Watch.ElapsedMilliseconds < Milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Public Sub LoadAryLst(ByVal List As ArrayList, ByVal Path As String)
        ' The list is cleared first, so earlier contents never mix with the new file's lines.
        List.Clear()
        List.AddRange(IO.File.ReadAllLines(Path))
    End Sub

End Module
