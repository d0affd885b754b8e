Imports System.IO
Imports System.Threading
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Tests how the program starts. The first test opens the main window in this process and checks
''' its labels, clock and menus. The other tests run the program, or this test assembly, as a
''' separate process under mono through RunProcess, and check its exit code or its standard output.
''' Those runs cover the update check at start, the login window's exit button and the user that the
''' login remembers between runs.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartOpensMainWindowWithVersionClockAndLogin()
        Ui.Start()
        ' The clock text is read first and read again 1.5 seconds later, so the check fails unless
        ' the clock updated in between.
        Dim before = Ui.Run(Function() Ui.Forms.frmGlavna.MDVreme.Text)
        Thread.Sleep(1500)
        Ui.Run(Sub()
                   Dim glavna = Ui.Forms.frmGlavna
                   Assert.Equal("WelnoZo v." & WelnoZo.My.MySettings.Default.ProgramVerzija, glavna.MDVerzija.Text)
                   Assert.NotEqual(before, glavna.MDVreme.Text)
                   Assert.True(Date.TryParse(glavna.MDVreme.Text, New Date))
                   Assert.True(Ui.Forms.frmVlez.Visible)
                   ' Before a login, the login window is a child of the main window and both menus
                   ' are disabled.
                   Assert.Same(glavna, Ui.Forms.frmVlez.MdiParent)
                   Assert.False(glavna.MGInfinity.Enabled)
                   Assert.False(glavna.MGSifrarnici.Enabled)
               End Sub)
        ' An update server that answers with an error still leads to the login window.
        Assert.Equal(0, RunProcess("mono", "WelnoZo.Tests.exe http://127.0.0.1:8766/Nema.txt", Ui.Folder).Code)
    End Sub

    ''' <summary>
    ''' Runs a program to its end and gives its exit code and standard output; XDG_DATA_HOME, when
    ''' given, keeps the user settings of that run apart from other runs.
    ''' </summary>
    Private Shared Function RunProcess(program As String, arguments As String, folder As String, Optional userData As String = Nothing) As (Code As Integer, Output As String)
        Dim info As New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = folder}
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        If userData IsNot Nothing Then info.EnvironmentVariables("XDG_DATA_HOME") = userData
        Using process = Diagnostics.Process.Start(info)
            ' Output is read while the process runs, so a full output pipe cannot block it; a run
            ' longer than 60 seconds fails the test.
            Dim output = process.StandardOutput.ReadToEndAsync()
            Assert.True(process.WaitForExit(60000), "the program did not end")
            Return (process.ExitCode, output.Result)
        End Using
    End Function

    <Fact>
    Public Sub UpdateFileWithoutTheVersionStartsTheUpdaterAndEnds()
        ' The build folder is copied to a fresh temporary folder, so the config can be rewritten
        ' without touching the one other tests use.
        Dim folder = Path.Combine(Path.GetTempPath(), "welnozo-update-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        For Each file In Directory.GetFiles(Ui.Folder)
            IO.File.Copy(file, Path.Combine(folder, Path.GetFileName(file)))
        Next
        Dim config = Path.Combine(folder, "WelnoZo.exe.config")
        Dim original = IO.File.ReadAllText(config)
        ' The file holds "1.0.0": an older version, and one that is only its beginning.
        For Each version In {"0.9.9", "1.0"}
            ' Each pass changes the stored version, moves the update server to the port the test
            ' uses and makes the updater script path absolute under Root.
            IO.File.WriteAllText(config, original.
                Replace("<value>1.0.0</value>", "<value>" & version & "</value>").
                Replace("http://127.0.0.1:8765/", "http://127.0.0.1:8766/").
                Replace("stubs/Update/Update.sh", Path.Combine(Ui.Root, "stubs/Update/Update.sh")))
            Dim result = RunProcess("mono", "WelnoZo.exe", folder)
            ' Either version makes the program run the updater script, which prints this line.
            Assert.Contains("updater stand-in ran", result.Output)
        Next
    End Sub

    <Fact>
    Public Sub LoginExitButtonEndsTheProgram()
        Dim result = RunProcess("mono", "WelnoZo.Tests.exe", Ui.Folder)
        Assert.Equal(0, result.Code)
    End Sub

    <Fact>
    Public Sub RememberedUserFillsTheNextStartsLoginUntilUnchecked()
        ' A fresh settings folder keeps the remembered user of these runs apart from any other
        ' run.
        Dim userData = Path.Combine(Path.GetTempPath(), "welnozo-settings-" & Guid.NewGuid().ToString("N"))
        RunProcess("mono", "WelnoZo.Tests.exe test tajna True", Ui.Folder, userData)
        ' After a login with remember set, the next start prints the filled user and the checked
        ' box, here "test True".
        Assert.Equal("test True", RunProcess("mono", "WelnoZo.Tests.exe", Ui.Folder, userData).Output.TrimEnd())
        RunProcess("mono", "WelnoZo.Tests.exe test tajna False", Ui.Folder, userData)
        ' After a login with remember cleared, the user is no longer filled, so only " False" is
        ' printed.
        Assert.Equal(" False", RunProcess("mono", "WelnoZo.Tests.exe", Ui.Folder, userData).Output.TrimEnd())
    End Sub
End Class
