Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' The start runs as the program itself: Module1.main ends the process with End, so each test
''' starts Manager.exe in a folder of its own on this display and looks for its windows with
''' xdotool.
''' </summary>
Public Class StartTests

    Private ReadOnly bin As String = AppDomain.CurrentDomain.BaseDirectory

    Private Function StartIn(ByVal dir As String, ByVal withLibraries As Boolean) As Process
        CloseWindows()
        If withLibraries Then
            For Each dll In {"nsoftware.System.dll", "nsoftware.IPWorks.dll"}
                File.Copy(Path.Combine(bin, dll), Path.Combine(dir, dll))
            Next
        End If
        Dim psi As New ProcessStartInfo("mono", Path.Combine(bin, "Manager.exe")) With {.WorkingDirectory = dir, .UseShellExecute = False}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(psi)
    End Function

    ''' <summary>xdotool's exit code for a search of visible windows, waiting up to 20 seconds.</summary>
    Private Function Xdo(ByVal args As String) As Integer
        Dim p = Process.Start(New ProcessStartInfo("timeout", "20 xdotool " & args) With {.UseShellExecute = False})
        p.WaitForExit()
        Return p.ExitCode
    End Function

    Private Function MainWindowOpens(ByVal p As Process) As Boolean
        Dim found = Xdo("search --sync --onlyvisible --name ""^Dalneto PAT System Data Manager$""") = 0
        p.Kill()
        p.WaitForExit()
        Return found
    End Function

    <Fact>
    Public Sub NonClientStartOpensMainWindow()
        Assert.True(MainWindowOpens(StartIn(NewDataFolder(), True)))
    End Sub

    <Fact>
    Public Sub StartWithMissingFileShowsMessageAndEnds()
        Dim dir = NewDataFolder()
        File.Delete(Path.Combine(dir, "PDM1.mdb"))
        Dim p = StartIn(dir, True)
        ' The splash closes after about three seconds and the message takes its place; answering
        ' it (Return) ends the program without a main window.
        For i = 1 To 20
            If p.WaitForExit(1000) Then Exit For
            Xdo("key Return")
        Next
        Assert.True(p.HasExited)
    End Sub

    <Fact>
    Public Sub ClientStartUsesSavedDatabaseFolder()
        Dim key = "Software\Dalneto\Data Manager\Settings"
        Dim dataDir = NewDataFolder()
        Registry.LocalMachine.CreateSubKey(key).SetValue("Client", "True")
        Registry.CurrentUser.CreateSubKey(key).SetValue("Database Location", dataDir)
        Try
            Dim programDir = Path.Combine(Path.GetTempPath(), Guid.NewGuid.ToString("N"))
            Directory.CreateDirectory(programDir)
            Assert.True(MainWindowOpens(StartIn(programDir, True)))
        Finally
            Registry.LocalMachine.CreateSubKey(key).DeleteValue("Client")
            Registry.CurrentUser.CreateSubKey(key).DeleteValue("Database Location")
        End Try
    End Sub
End Class
