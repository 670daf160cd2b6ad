''' <summary>
''' Runs the built MagicDockLauncher.exe under Mono, on the display that the test command's
''' xvfb-run gives, in a new folder that holds only the named files of the build output (out/).
''' </summary>
Public Class LauncherTests
    Private Shared ReadOnly BuildFolder As String = FindBuildFolder()

    Private Shared Function FindBuildFolder() As String
        Dim folder = AppContext.BaseDirectory
        Do Until File.Exists(Path.Combine(folder, "out", "MagicDockLauncher.exe"))
            folder = Path.GetDirectoryName(folder.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return Path.Combine(folder, "out")
    End Function

    ''' <summary>
    ''' Starts the launcher in a new folder holding the given files and, where an "Error" box is
    ''' expected, presses its OK; returns whether that box was found, the exit code and the output.
    ''' </summary>
    Private Shared Function RunLauncher(pressErrorOk As Boolean, ParamArray files As String()) As (ErrorShown As Boolean, ExitCode As Integer, Output As String, Folder As String)
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        For Each name In files
            File.Copy(Path.Combine(BuildFolder, name), Path.Combine(folder, name))
        Next
        Dim info As New ProcessStartInfo("mono", Path.Combine(BuildFolder, "MagicDockLauncher.exe")) With {
            .WorkingDirectory = folder, .RedirectStandardOutput = True, .UseShellExecute = False}
        Dim errorShown = False
        Using launcher = Process.Start(info)
            Dim output = launcher.StandardOutput.ReadToEndAsync()
            If pressErrorOk Then
                Using xdotool = Process.Start("xdotool", "search --sync --name ^Error$ key --window %1 Return")
                    errorShown = xdotool.WaitForExit(30000) AndAlso xdotool.ExitCode = 0
                    If Not xdotool.HasExited Then xdotool.Kill()
                End Using
            End If
            If Not launcher.WaitForExit(30000) Then launcher.Kill()
            launcher.WaitForExit()
            Directory.Delete(folder, True)
            Return (errorShown, launcher.ExitCode, output.Result, folder)
        End Using
    End Function

    <Fact>
    Sub LaunchStartsDockFromWorkingFolderAndEnds()
        Dim run = RunLauncher(False, "mgck_dck.exe", "itemlist.conf")
        Assert.Contains("mgck_dck started in " & run.Folder, run.Output)
        Assert.Equal(0, run.ExitCode)
    End Sub

    <Theory>
    <InlineData("itemlist.conf")>
    <InlineData("mgck_dck.exe")>
    Sub MissingFileShowsErrorAndDockIsNotStarted(presentFile As String)
        Dim run = RunLauncher(True, presentFile)
        Assert.True(run.ErrorShown)
        Assert.DoesNotContain("mgck_dck started", run.Output)
        Assert.Equal(0, run.ExitCode)
    End Sub
End Class
