' The program's windows and message boxes share one display, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each job started as a user starts it: mono with the built PowershellRunner.exe, in a folder of
''' the test's own, with the PowerShell tool on PATH and a display.
''' </summary>
Public Class JobTests
    Private ReadOnly Folder As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName

    Public Sub New()
        IO.File.WriteAllText(IO.Path.Combine(Folder, "job.ps1"), "param([string]$Name, [int]$Count, [switch]$Loud)" & vbLf & """$Name|$Count|$Loud"" | Set-Content out.txt")
        IO.File.Copy(IO.Path.Combine(Folder, "job.ps1"), IO.Path.Combine(Folder, "my job.ps1"))
        IO.File.WriteAllText(IO.Path.Combine(Folder, "throws.ps1"), "throw 'script failed'")
    End Sub

    ''' <summary>
    ''' Runs the program; when WindowName is given, waits for a window of that name and presses
    ''' Enter until the program exits. Returns the exit code.
    ''' </summary>
    Private Function RunProgram(ByVal Arguments As String, Optional ByVal WindowName As String = Nothing) As Integer
        Dim Exe As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PowershellRunner.exe")
        Using Program As Process = Process.Start(New ProcessStartInfo("mono", """" & Exe & """ " & Arguments) With {.UseShellExecute = False, .WorkingDirectory = Folder})
            If WindowName IsNot Nothing Then
                Using Search As Process = Process.Start("xdotool", "search --sync --onlyvisible --name """ & WindowName & """")
                    Assert.True(Search.WaitForExit(60000), "no window " & WindowName)
                End Using
                ' A key pressed before the window takes the focus is lost, so press until it closes.
                For Press As Integer = 1 To 30
                    Process.Start("xdotool", "key Return").WaitForExit()
                    If Program.WaitForExit(1000) Then Exit For
                Next
            End If
            If Not Program.WaitForExit(60000) Then
                Program.Kill()
                Program.WaitForExit()
            End If
            Return Program.ExitCode
        End Using
    End Function

    <Fact>
    Public Sub RunsScriptWithItsParameters()
        Assert.Equal(0, RunProgram("./job.ps1 -Name ""a b"" -Count 3 -Loud"))
        Assert.Equal("a b|3|True", IO.File.ReadAllText(IO.Path.Combine(Folder, "out.txt")).Trim())
        Assert.Equal(0, RunProgram("""./my job.ps1"" -Name ""Bob's files"""))
        Assert.Equal("Bob's files|0|False", IO.File.ReadAllText(IO.Path.Combine(Folder, "out.txt")).Trim())
    End Sub

    <Fact>
    Public Sub RunsScriptGivenAsOneScriptData()
        Assert.Equal(0, RunProgram("""./job.ps1 -Name 'a b' -Count 3"""))
        Assert.Equal("a b|3|False", IO.File.ReadAllText(IO.Path.Combine(Folder, "out.txt")).Trim())
    End Sub

    <Fact>
    Public Sub ReportsFailingScriptInMessageBox()
        Assert.Equal(1, RunProgram("./throws.ps1", "^OK$"))
        Assert.Equal(1, RunProgram("./missing.ps1 -Count 3", "^OK$"))
    End Sub

    <Fact>
    Public Sub ReportsUnknownSwitchInMessageBox()
        Assert.Equal(1, RunProgram("-Foo", "^OK$"))
    End Sub

    <Fact>
    Public Sub OpensHelpAndAboutInAnyCase()
        Assert.Equal(0, RunProgram("", "Syntax:"))
        Assert.Equal(0, RunProgram("-hELP", "Syntax:"))
        Assert.Equal(0, RunProgram("-ABOUT", "^About PowershellRunner$"))
    End Sub
End Class
