' Serves as the program's entry point: it reads the command-line arguments without the executable
' path and treats an empty list as -Help. An -About or -Help switch shows a modal dialog and exits
' with code 0. Otherwise the arguments are joined into one script line and run in a new PowerShell
' runspace. Any exception is shown in a message box and the program exits with code 1, as the help
' text states.
Option Explicit On

Imports PowershellRunner.IconTools
Namespace PowershellRunner
Module MainModule

    ''' <summary>
    ''' In the format, {0} is the assembly name that prefixes the syntax line and each sample
    ''' starting ".exe". {1} is a double line feed between paragraphs, and {11} is a single CrLf
    ''' between the last two samples.
    ''' </summary>
    Private ReadOnly Property HelpText As String
        Get
            ' Format refers to these entries by index, so adding or reordering entries means
            ' renumbering the placeholders.
            Dim CmdSyntax() As String = {"The { } enclose distinct parameter options. The values enclosed within a < > pair are optional parameters, those enclosed in [ ] are required, and finally the vertical bar | is used to separate exclusive options. In the absence of any parameters -Help is assumed. ", _
                                         "The ScriptData parameter consists of the Script Path and Parameters. If ScriptData includes spaces enclose it in double quotes. If the Script Parameters contain spaces enclose them in single quotes to form a single ScriptData parameter. Beginning in V3.2 all command line arguments are passed as script parameters, The single parameter option remains for backward compatibility.", _
                                         "You may use the -About and - Help switches to display an About box of program information or a Help Window showing command - line syntax, respectively.", _
                                         "The program will set an exit code of 0(Normal) or 1(Error Detected) upon completion. Many error conditions will result in a message box display with a description of the error.", _
                                         "The following is a sample command-line:", _
                                         ".exe ""MovieLauncher.ps1 -Dir '\\Media1\Public\Shared Videos\Movies\'""", _
                                         "V3.2 & Above:", _
                                         ".exe MovieLauncher.ps1 -Dir ""\\Media1\Public\Shared Videos\Movies\""", _
                                         ".exe AudioPlayer.ps1 -PlayList .\Playlist.apl -Loop -Auto- -R -Vol 25"}

            Return String.Format("{0} Syntax:{1}{0}{2}{1}{3}{1}{4}{1}{5}{1}{6}{1}{7}{1}{0}{8}{1}{9}{1}{0}{10}{11}{0}{12}",
                                 AssemblyName, vbLf & vbLf, _
                                 ".exe {<-About | -Help>} | {[ScriptData]}", _
                                 CmdSyntax(0), CmdSyntax(1), CmdSyntax(2), CmdSyntax(3), CmdSyntax(4), CmdSyntax(5), CmdSyntax(6), CmdSyntax(7), vbCrLf, CmdSyntax(8))
        End Get
    End Property

    ''' <summary>
    ''' Uses the name from an AssemblyName custom attribute if one is present and not empty.
    ''' Otherwise it falls back to the CodeBase file name without its extension; for example,
    ''' ".../PowershellRunner.exe" gives "PowershellRunner".
    ''' </summary>
    Public ReadOnly Property AssemblyName As String
        Get
            Dim Attributes() As Object = System.Reflection.Assembly.GetExecutingAssembly.GetCustomAttributes(GetType(System.Reflection.AssemblyName), False)
            If Attributes.Length > 0 Then
                Dim Attribute As System.Reflection.AssemblyName = CType(Attributes(0), System.Reflection.AssemblyName)
                If Not Attribute.Name = "" Then Return Attribute.Name
            End If
            Return System.IO.Path.GetFileNameWithoutExtension(System.Reflection.Assembly.GetExecutingAssembly.CodeBase)
        End Get
    End Property

    Public Sub Main()
        Dim CommandLineList As New List(Of String)
        Dim CommandLineSwitchesList() As String = {"-About", "-Help"}
        Try
            ' Passing True removes the executable path, so item 0 is the first user argument.
            GetCommandLineArgsAsList(CommandLineList, True)
            'Automatically assume -Help if no parameters...
            If CommandLineList.Count = 0 Then CommandLineList.Add("-Help")
            'Handle Switches
            If CommandLineList(0).StartsWith("-") Then
                ' Lowercasing and then title-casing normalises the case: " -HELP" becomes "-Help",
                ' which matches the array. A value that matches no entry gives index -1 and falls
                ' to Case Else.
                Dim Parameter As String = System.Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(CommandLineList(0).ToLower.Trim)
                Select Case Array.IndexOf(CommandLineSwitchesList, Parameter)
                    Case 0 'About
                        Dim FrmAbout As New FrmAbout With _
                           {.ShowInTaskbar = False,
                           .StartPosition = FormStartPosition.CenterScreen}
                        ' Main supplies the larger 64x64 icon for the picture box before showing
                        ' the form.
                        FrmAbout.PicIcon.Image = CvtIconToImage(GetEmbeddedIcon("PowershellRunner.PowerShell-Wizard.ico", New System.Drawing.Size(64, 64)), 0, 0)

                        FrmAbout.ShowDialog()
                        ' Exiting here stops the code from going on to run the switch text as a
                        ' script.
                        Environment.Exit(0)
                    Case 1 'Help
                        Dim HelpWindow As New FrmHelp With _
                            {.HelpText = MainModule.HelpText,
                            .StartPosition = FormStartPosition.CenterScreen,
                            .ShowInTaskbar = False}
                        HelpWindow.ShowDialog()
                        Environment.Exit(0)
                    Case Else
                        ' The Catch below receives this exception, shows its message and exits
                        ' with code 1.
                        Throw New System.ApplicationException(String.Format("Unknown Switch: [{0}] Detected!", Parameter))
                End Select
            End If

            'ConvertList to String....
            Dim CLine As String = ConvertArgsListToString(CommandLineList)
            'Invoke Powershell Instance

            Dim RunSpace As System.Management.Automation.Runspaces.Runspace = System.Management.Automation.Runspaces.RunspaceFactory.CreateRunspace
            ' The runspace must be open before a pipeline can be created on it. The whole line is
            ' added as one script, so the first token is the script and the rest are its
            ' parameters.
            RunSpace.Open()
            Dim Pipeline As System.Management.Automation.Runspaces.Pipeline = RunSpace.CreatePipeline
            Pipeline.Commands.AddScript(CLine)
            ' The returned objects are discarded; any exception thrown by Invoke goes to the Catch
            ' and produces exit code 1.
            Pipeline.Invoke()
            RunSpace.Close()
            Environment.Exit(0)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Environment.Exit(1)
        End Try
    End Sub
End Module
End Namespace
