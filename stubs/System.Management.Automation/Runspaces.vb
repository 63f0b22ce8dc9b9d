' Stand-in for Windows PowerShell's engine (System.Management.Automation), which Mono lacks.
' It holds only the members that MainModule calls, and hands each script to pwsh, the
' PowerShell dotnet tool found on PATH.
Imports System.Collections.ObjectModel

Namespace System.Management.Automation.Runspaces
    Public Class RunspaceFactory
        Public Shared Function CreateRunspace() As Runspace
            Return New Runspace
        End Function
    End Class

    Public Class Runspace
        Public Sub Open()
        End Sub

        Public Function CreatePipeline() As Pipeline
            Return New Pipeline
        End Function

        Public Sub Close()
        End Sub
    End Class

    Public Class CommandCollection
        Friend ReadOnly Scripts As New List(Of String)

        Public Sub AddScript(ByVal ScriptContents As String)
            Scripts.Add(ScriptContents)
        End Sub
    End Class

    Public Class Pipeline
        Public ReadOnly Property Commands As New CommandCollection

        ''' <summary>
        ''' Runs the added script text in pwsh in the current folder and returns the lines it
        ''' wrote. Throws with pwsh's error text when pwsh exits non-zero.
        ''' </summary>
        Public Function Invoke() As Collection(Of String)
            Dim Script As String = String.Join(vbLf, Commands.Scripts)
            Dim StartInfo As New ProcessStartInfo("pwsh", "-NoProfile -NonInteractive -OutputFormat Text -EncodedCommand " &
                                                  Convert.ToBase64String(Text.Encoding.Unicode.GetBytes(Script))) With {
                .UseShellExecute = False, .CreateNoWindow = True,
                .RedirectStandardOutput = True, .RedirectStandardError = True,
                .WorkingDirectory = Environment.CurrentDirectory}
            StartInfo.EnvironmentVariables("NO_COLOR") = "1"
            Using Pwsh As Process = Process.Start(StartInfo)
                Dim ErrorText As Task(Of String) = Pwsh.StandardError.ReadToEndAsync()
                Dim Output As String = Pwsh.StandardOutput.ReadToEnd()
                Pwsh.WaitForExit()
                If Pwsh.ExitCode <> 0 Then Throw New Exception(ErrorText.Result.Trim())
                Return New Collection(Of String)(Output.Replace(vbCr, "").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries))
            End Using
        End Function
    End Class
End Namespace
