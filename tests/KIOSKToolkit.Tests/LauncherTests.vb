Imports System.IO
Imports System.Threading
Imports dalridex.KIOSKToolkit.KIOSKToolkit

''' <summary>
''' A launcher process started as its users start it, in a HOME of its own that the initial-setup
''' stand-in fills. Its Application and Shell are scripts that write a line to Log.
''' </summary>
Friend Class Launcher
    Implements IDisposable
    ''' <summary>
    ''' Unique per launcher; it is the HOME of the setup and launcher processes, holds the scripts
    ''' and the log, and its path is what Dispose matches to kill leftover children.
    ''' </summary>
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "launcher-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Log As String = Path.Combine(Folder, "log")
    Public ReadOnly Process As Process

    Public Sub New(args As String, ParamArray values() As String)
        Directory.CreateDirectory(Folder)
        ' Each run of the application appends "app", its working directory and its arguments, so
        ' tests count runs by log lines and check where and how it was started.
        Script("app", "echo app $PWD $*")
        Script("shell", "echo shell; exec sleep 60")
        ' Setup must finish before the launcher starts so the settings exist when it reads them;
        ' the test's values come after Application and Shell, so a pair naming either replaces it,
        ' as Application= does below.
        Start("KIOSKSetup.exe", Settings.Password & " Application=" & Folder & "/app Shell=" & Folder & "/shell " & String.Join(" ", values)).WaitForExit()
        Process = Start("dalridexKIOSKToolkitStarter.exe", args)
    End Sub

    Private Sub Script(name As String, body As String)
        ' The braces group the body so that all of its output is appended to Log.
        File.WriteAllText(Path.Combine(Folder, name), "#!/bin/sh" & vbLf & "{ " & body & "; } >> " & Log & vbLf)
        Run("chmod", "+x " & Path.Combine(Folder, name))
    End Sub

    Private Function Start(exe As String, args As String) As Process
        Dim info As New ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, exe) & " " & args)
        info.UseShellExecute = False
        ' Mono keeps the current user's registry under HOME, so setup and launcher share a
        ' settings key of their own, apart from the test's.
        info.EnvironmentVariables("HOME") = Folder
        Return Process.Start(info)
    End Function

    Friend Shared Function Run(command As String, args As String) As String
        Dim info As New ProcessStartInfo(command, args)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Dim p As Process = Process.Start(info)
        ' Standard output is read to its end before WaitForExit, so a child filling the pipe
        ' cannot block both sides.
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output.Trim()
    End Function

    Public Function Lines() As String()
        Return If(File.Exists(Log), File.ReadAllLines(Log), {})
    End Function

    ''' <summary>Waits until the log has at least count lines.</summary>
    Public Function WaitForLines(count As Integer, Optional seconds As Integer = 25) As String()
        Screens.WaitFor(Function() Lines().Length >= count, seconds)
        Return Lines()
    End Function

    ''' <summary>The launcher processes running now, a restarted one included.</summary>
    Public Shared Function Running() As String()
        ' -f matches whole command lines, which hold the exe name since launchers run under mono;
        ' no match gives empty output and so an empty array.
        Return Run("pgrep", "-f dalridexKIOSKToolkitStarter.exe").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Run("pkill", "-KILL -f dalridexKIOSKToolkitStarter.exe")
        ' Kills what the launcher left behind, such as the sleeping shell script and the explorer
        ' and taskmgr copies, all of which have Folder in their command lines.
        Run("pkill", "-KILL -f " & Folder)
        Screens.WaitFor(Function() Running().Length = 0, 5)
        Directory.Delete(Folder, True)
    End Sub
End Class

''' <summary>Booting the launcher and the commands it takes from the kiosk application.</summary>
Public Class LauncherTests
    Private ReadOnly tool As New KIOSKTool

    <Fact>
    Public Sub BootsIntoKioskModeAndRestartsTheApplication()
        Using l As New Launcher("", "Applicationarg=--kiosk")
            Dim lines As String() = l.WaitForLines(2)
            ' Two equal lines mean the application ran, ended and was started again with the same
            ' argument, from the folder holding its script.
            Assert.Equal({"app " & l.Folder & " --kiosk", "app " & l.Folder & " --kiosk"}, lines.Take(2))
            Assert.False(l.Process.HasExited)
        End Using
    End Sub

    <Theory>
    <InlineData("")>
    <InlineData("Shell=/bin/true")>
    Public Sub BootsIntoWindowsModeThroughTheShell(shell As String)
        ' /bin/true has ended before the launcher kills its cmd.
        Using l As New Launcher("", "Lunch=0", shell)
            ' With Lunch=0 the launcher goes to the shell and ends by itself with code 0 instead
            ' of running the application; only the default shell script logs, /bin/true writes
            ' nothing.
            Assert.True(l.Process.WaitForExit(25000))
            Assert.Equal(0, l.Process.ExitCode)
            If shell = "" Then Assert.Equal({"shell"}, l.WaitForLines(1))
        End Using
    End Sub

    <Fact>
    Public Sub SwitchDBootsIntoKioskModeWhateverLunch()
        Using l As New Launcher("/d", "Lunch=0")
            ' Applicationarg keeps its empty default here, so the line is just the folder.
            Assert.Equal("app " & l.Folder, l.WaitForLines(1).First())
            Assert.DoesNotContain("shell", l.Lines())
        End Using
    End Sub

    <Fact>
    Public Sub KioskModeOffPausesTheRestartsAndOnResumesThem()
        Using l As New Launcher("")
            l.WaitForLines(1)
            Assert.True(tool.SetKIOSKmode(False))
            Dim paused As Integer = l.Lines().Length
            Thread.Sleep(12000)
            ' One more line is allowed for a run that was already under way when restarts paused.
            Assert.InRange(l.Lines().Length, paused, paused + 1)
            paused = l.Lines().Length
            Assert.True(tool.SetKIOSKmode(True))
            ' Resuming must bring at least two more runs, so restarts continue rather than a
            ' single start.
            Assert.True(l.WaitForLines(paused + 2).Length >= paused + 2)
            Assert.False(l.Process.HasExited)
        End Using
    End Sub

    <Fact>
    Public Sub RestartBringsUpANewLauncherAndShutdownEndsItWithTheShell()
        ' AProcessWD=0 keeps the first application from being restarted, so the second log line
        ' can only come from the new launcher that restartAP brings up.
        Using l As New Launcher("", "AProcessWD=0")
            l.WaitForLines(1)
            Assert.True(tool.restartAP())
            Assert.True(l.Process.WaitForExit(10000))
            Assert.Equal(2, l.WaitForLines(2).Length)
            Assert.Single(Launcher.Running())
            Screens.WaitFor(Function() False, 2)
            Assert.True(tool.ShutdownAP())
            Assert.True(Screens.WaitFor(Function() Launcher.Running().Length = 0, 10))
            ' Shutdown starts the shell, whose line is the third; with no launcher left, switching
            ' kiosk mode afterwards fails.
            Assert.Equal("shell", l.WaitForLines(3).Last())
            Assert.False(tool.SetKIOSKmode(True))
        End Using
    End Sub

    <Fact>
    Public Sub SystemWatchdogEndsExplorerAndTaskManagerUntilPaused()
        Using l As New Launcher("", "SProcessWD=1", "AProcessWD=0")
            l.WaitForLines(1)
            For Each name As String In {"explorer", "taskmgr"}
                ' Copies of sleep named explorer and taskmgr stand for the processes the system
                ' watchdog ends.
                File.Copy("/bin/sleep", Path.Combine(l.Folder, name))
            Next
            Dim shell As Func(Of Process()) = Function() {Process.Start(Path.Combine(l.Folder, "explorer"), "60"), Process.Start(Path.Combine(l.Folder, "taskmgr"), "60")}
            Dim started As Process() = shell()
            Assert.True(Screens.WaitFor(Function() started.All(Function(p) p.HasExited), 5))
            ' Kiosk mode off pauses the system watchdog too, so fresh copies survive the following
            ' three seconds.
            Assert.True(tool.SetKIOSKmode(False))
            Thread.Sleep(1000)
            started = shell()
            Thread.Sleep(3000)
            Assert.False(started.Any(Function(p) p.HasExited))
        End Using
    End Sub

    <Fact>
    Public Sub ApplicationThatCannotStartShowsAnErrorThenRestarts()
        Using l As New Launcher("", "Application=")
            Dim dialog As String = ""
            Assert.True(Screens.WaitFor(Function()
                                            dialog = Launcher.Run("xdotool", "search --name ""KIOSK Luncher""")
                                            Return dialog <> ""
                                        End Function, 25))
            Assert.False(l.Process.HasExited)
            Assert.True(Screens.WaitFor(Function()
                                            ' Return is sent to the first window xdotool found,
                                            ' retried until the launcher process ends, each try
                                            ' waiting two seconds; afterwards exactly one
                                            ' launcher, its replacement, must run.
                                            Launcher.Run("xdotool", "windowfocus --sync " & dialog.Split(CChar(vbLf))(0) & " key Return")
                                            Return l.Process.WaitForExit(2000)
                                        End Function, 15))
            Assert.True(Screens.WaitFor(Function() Launcher.Running().Length = 1, 10))
        End Using
    End Sub
End Class
