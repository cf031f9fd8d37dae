Imports System.Threading

' Runs the built Graaf.exe as a user does, on an archive made in a fresh folder, and drives its
' window with xdotool on the test's display.
Public Class WindowTests
    Implements IDisposable

    Private ReadOnly folder As String = "/tmp/graaf" + Guid.NewGuid().ToString("N")
    Private ReadOnly output As String = folder + "/pack"
    Private program As Process

    Private Function Xdo(arguments As String) As String
        Dim info As New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using run = Process.Start(info)
            Dim text = run.StandardOutput.ReadToEnd()
            run.WaitForExit()
            Return text.Trim()
        End Using
    End Function

    ' Focuses the first window named name, waiting for it to open, and gives its id.
    Private Function Focus(name As String) As String
        Dim deadline = DateTime.Now.AddSeconds(30)
        Dim window = ""
        Do While window = "" AndAlso DateTime.Now < deadline
            Thread.Sleep(250)
            window = Xdo("search --onlyvisible --name ^" + name + "$").Split(ControlChars.Lf)(0)
        Loop
        Assert.NotEqual("", window)
        Xdo("windowfocus --sync " + window)
        Return window
    End Function

    ' Writes the archive with its permission file in permissionFolder, starts Graaf on it and
    ' focuses the GRAAF window, the user name box first.
    Private Function Start(permissionFolder As String) As String
        TestArchive.Write(folder, permissionFolder, "a.txt", "one", "empty.txt", "", "docs\b.txt", "two", "..\outside.txt", "out")
        Dim here = Path.GetDirectoryName(GetType(WindowTests).Assembly.Location)
        Dim info As New ProcessStartInfo("mono", Path.Combine(here, "Graaf.exe") + " " + folder + "/pack.graaf") With {.UseShellExecute = False}
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        info.EnvironmentVariables("PATH") = Path.GetFullPath(here + "/../../../../stubs") + ":" + info.EnvironmentVariables("PATH")
        program = Process.Start(info)
        Return Focus("GRAAF")
    End Function

    Private Sub TypeLogin(Optional keysBeforeOK As String = "")
        Xdo("type " + User)
        Xdo("key Tab")
        Xdo("type '" + Password + "'")
        Xdo("key " + keysBeforeOK + " Return")
    End Sub

    Private Sub AssertUnpacked()
        Assert.True(program.WaitForExit(30000))
        Assert.Equal("one", File.ReadAllText(output + "/a.txt"))
        Assert.Equal("two", File.ReadAllText(output + "/docs/b.txt"))
        Assert.False(File.Exists(output + "/empty.txt"))
        Assert.Equal("out", File.ReadAllText(output + "/UnnamedFile[3].txt"))
        Assert.False(File.Exists(folder + "/outside.txt"))
    End Sub

    <Fact>
    Sub UnlockUnpacksBesideTheArchive()
        Start(folder)
        TypeLogin()
        AssertUnpacked()
    End Sub

    <Fact>
    Sub OnGoModeOpensOnGoAndWritesNoEntry()
        Start(folder)
        TypeLogin("Tab Tab Tab Tab Tab space")
        Focus("OnGo")
        Assert.False(program.HasExited)
        Assert.False(File.Exists(output + "/a.txt"))
    End Sub

    ' Starts Graaf with the permission file in permissionFolder, opens Select, gives the file
    ' dialog its xdotool commands, then unlocks.
    Private Sub UnlockThroughSelect(permissionFolder As String, ParamArray dialogCommands As String())
        Dim window = Start(permissionFolder)
        Xdo("key Tab Tab Tab Tab Tab space")
        Focus("Open")
        For Each dialogCommand In dialogCommands
            Xdo(dialogCommand)
        Next
        Thread.Sleep(1000)
        Xdo("mousemove --window " + window + " 250 80 click 1")
        TypeLogin()
        AssertUnpacked()
    End Sub

    <Fact>
    Sub SelectTakesAPermissionFileFromAnotherFolder()
        UnlockThroughSelect(folder + "/keys", "type " + folder + "/keys/pack.permission", "key Return")
    End Sub

    <Fact>
    Sub CancellingSelectKeepsThePermissionFileFound()
        UnlockThroughSelect(folder, "key Escape")
    End Sub

    ' OK with no user name and password, then with a truncated archive: each failure is shown in a
    ' message box (its button is named OK, GRAAF's &OK) and the window stays, opening nothing.
    <Fact>
    Sub FailuresAreShownAndTheWindowStays()
        Dim window = Start(folder)
        Dim archive = File.ReadAllBytes(folder + "/pack.graaf")
        File.WriteAllBytes(folder + "/pack.graaf", archive.Take(archive.Length - 1).ToArray())
        Xdo("key Return")
        Focus("OK")
        Xdo("key Return")
        Focus("GRAAF")
        Xdo("mousemove --window " + window + " 250 80 click 1")
        TypeLogin()
        Focus("OK")
        Xdo("key Return")
        Assert.False(program.HasExited)
        Assert.Empty(Directory.GetFileSystemEntries(output))
    End Sub

    <Fact>
    Sub CancelEndsTheProgramAndUnpacksNothing()
        Start(folder)
        Xdo("key Escape")
        Assert.True(program.WaitForExit(30000))
        Assert.False(Directory.Exists(output))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If program IsNot Nothing AndAlso Not program.HasExited Then program.Kill()
        Directory.Delete(folder, True)
    End Sub
End Class
