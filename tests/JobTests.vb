' The jobs of the program. Both buttons run End, which ends the whole process, so Start, End of file
' and Quit run the built split.exe under mono as a child process and drive it with xdotool.
' The tests share one class: they all show a window titled "Split" and run one at a time.
Public Class JobTests
    Implements IDisposable

    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private Program As Process

    Public Sub New()
        Directory.CreateDirectory(Folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Program IsNot Nothing AndAlso Not Program.HasExited Then Program.Kill()
        Directory.Delete(Folder, True)
    End Sub

    Private Sub WritePasswordFile(ByVal Text As String)
        File.WriteAllText(Path.Combine(Folder, "pwrd.txt"), Text)
    End Sub

    ' Runs xdotool, bounded by timeout; fails when it does not succeed in time.
    Private Shared Function Xdotool(ByVal Arguments As String) As String
        Dim Info As New ProcessStartInfo("timeout", "20 xdotool " & Arguments)
        Info.UseShellExecute = False
        Info.RedirectStandardOutput = True
        Using Tool As Process = Process.Start(Info)
            Dim Output As String = Tool.StandardOutput.ReadToEnd()
            Tool.WaitForExit()
            Assert.True(Tool.ExitCode = 0, "xdotool " & Arguments & " failed")
            Return Output.Trim()
        End Using
    End Function

    Private Shared Sub Click(ByVal WindowName As String)
        Dim Window As String = Xdotool("search --sync --name ""^" & WindowName & "$""").Split(ControlChars.Lf)(0)
        Xdotool("mousemove --window " & Window & " 10 10 click 1")
    End Sub

    ' Starts the built program from Folder as its users start it and waits for its window.
    Private Sub StartProgram()
        Dim Info As New ProcessStartInfo("mono", """" & GetType(split.Form1).Assembly.Location & """")
        Info.WorkingDirectory = Folder
        Info.UseShellExecute = False
        Program = Process.Start(Info)
        Xdotool("search --sync --name ""^Split$""")
    End Sub

    <Fact>
    Public Sub StartShowsTheSplitWindowAndKeepsRunning()
        WritePasswordFile("ann,pw1,active" & vbLf)
        StartProgram()
        Threading.Thread.Sleep(1000)
        Assert.False(Program.HasExited)
    End Sub

    <Fact>
    Public Sub ReadFileShowsTheNextLineAndItsFields()
        WritePasswordFile("ann,pw1,active" & vbLf & "bob,pw2,locked,extra" & vbLf & "cy,pw3" & vbLf)
        Dim Before As String = Directory.GetCurrentDirectory()
        Directory.SetCurrentDirectory(Folder)
        Try
            Using Form As New split.Form1()
                Form.Show()
                Dim Boxes As Func(Of String()) = Function() {"txtFile", "txtUser", "txtPass", "txtStatus"}.Select(Function(Name) Form.Controls(Name).Text).ToArray()
                Dim ReadFile As Button = Form.Controls("btnRead")
                ReadFile.PerformClick()
                Assert.Equal({"ann,pw1,active", "ann", "pw1", "active"}, Boxes())
                ReadFile.PerformClick()
                Assert.Equal({"bob,pw2,locked,extra", "bob", "pw2", "locked"}, Boxes())
                ' A line short of fields leaves the missing ones empty.
                ReadFile.PerformClick()
                Assert.Equal({"cy,pw3", "cy", "pw3", ""}, Boxes())
            End Using
        Finally
            ' Lets the form's X windows go, so that the other tests find only the program's own.
            Application.DoEvents()
            Directory.SetCurrentDirectory(Before)
        End Try
    End Sub

    <Fact>
    Public Sub EndOfFileShowsTheBoxThenEndsTheProgram()
        WritePasswordFile("")
        StartProgram()
        Click("Read File")
        Xdotool("search --sync --name ""^OK$""")
        Assert.False(Program.HasExited)
        Click("OK")
        ' Only that it ended by itself: Mono now and then fails in a form's finalizer on the way out.
        Assert.True(Program.WaitForExit(20000))
    End Sub

    <Fact>
    Public Sub QuitEndsTheProgram()
        WritePasswordFile("ann,pw1,active" & vbLf)
        StartProgram()
        Click("Quit")
        Assert.True(Program.WaitForExit(20000))
    End Sub
End Class
