Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Xunit

''' <summary>
''' Runs a fresh copy of BackupAndRestore's build folder under Mono (MONO_IOMAP=all, HOME, and so
''' My Documents, in a temp folder) on the X display the runner has, and answers its windows with
''' xdotool.
''' </summary>
Friend NotInheritable Class AppRun
    Implements IDisposable

    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "bar-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Home As String = Path.Combine(Dir, "home")
    Public ReadOnly App As String = Path.Combine(Dir, "app")
    Public ReadOnly Db As String = Path.Combine(Dir, "Shop.accdb")
    Private proc As Process

    Public Sub New()
        If String.IsNullOrEmpty(Environment.GetEnvironmentVariable("DISPLAY")) Then Throw New InvalidOperationException("No X display: run the tests under xvfb-run -a.")
        Directory.CreateDirectory(Home)
        Directory.CreateDirectory(App)
        Dim built As String = GetType(AppRun).Assembly.GetCustomAttributes(Of AssemblyMetadataAttribute)().First(Function(a) a.Key = "AppFolder").Value
        For Each f As String In Directory.GetFiles(built)
            File.Copy(f, Path.Combine(App, Path.GetFileName(f)))
        Next
        File.WriteAllText(Db, "live database")
    End Sub

    Public Sub Start(ParamArray args() As String)
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(App, "BackupAndRestore.exe") & """ " & String.Join(" ", args.Select(Function(a) """" & a & """"))) With {.UseShellExecute = False}
        psi.EnvironmentVariables("HOME") = Home
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        proc = Process.Start(psi)
    End Sub

    Public Function ExitCode() As Integer
        Assert.True(proc.WaitForExit(30000), "BackupAndRestore.exe did not end")
        Return proc.ExitCode
    End Function

    Public ReadOnly Property Running As Boolean
        Get
            Return Not proc.HasExited
        End Get
    End Property

    ''' <summary>The lines the main-executable stand-in wrote, after waiting a while for them.</summary>
    Public Function MainAppLog() As String()
        Dim log As String = Path.Combine(App, "DorraviaERP.log")
        For i As Integer = 1 To 100
            If File.Exists(log) Then Return File.ReadAllLines(log)
            Thread.Sleep(200)
        Next
        Return New String() {}
    End Function

    ''' <summary>Waits until a window (or control) named name is shown; returns every window's name then.</summary>
    Public Function WaitForWindow(ByVal name As String) As String()
        For i As Integer = 1 To 150
            Dim names As String() = Xdo("search", "--onlyvisible", "--name", ".", "getwindowname", "%@")
            If names.Contains(name) Then Return names
            Thread.Sleep(200)
        Next
        Throw New TimeoutException("No window named " & name)
    End Function

    ''' <summary>Focuses the top-level window named title, types text into it if given, and presses key.</summary>
    Public Sub Answer(ByVal title As String, Optional ByVal text As String = Nothing, Optional ByVal key As String = "Return")
        WaitForWindow(title)
        Thread.Sleep(500)
        Dim id As String = Xdo("search", "--maxdepth", "1", "--onlyvisible", "--name", "^" & title & "$")(0)
        Xdo("windowfocus", "--sync", id)
        If text IsNot Nothing Then Xdo("type", "--delay", "10", text)
        Xdo("key", key)
    End Sub

    ''' <summary>X, Y, WIDTH and HEIGHT of the first window named name.</summary>
    Public Function Bounds(ByVal name As String) As Dictionary(Of String, Integer)
        Dim shell As String() = Xdo("search", "--onlyvisible", "--name", "^" & name & "$", "getwindowgeometry", "--shell", "%1")
        Return shell.Select(Function(l) l.Split("="c)).Where(Function(p) p(0) <> "WINDOW" AndAlso p(0) <> "SCREEN").ToDictionary(Function(p) p(0), Function(p) CInt(p(1)))
    End Function

    Private Shared Function Xdo(ParamArray args() As String) As String()
        Dim psi As New ProcessStartInfo("xdotool", String.Join(" ", args.Select(Function(a) """" & a & """"))) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using p As Process = Process.Start(psi)
            Dim output As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return output.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If proc IsNot Nothing AndAlso Not proc.HasExited Then proc.Kill()
        Directory.Delete(Dir, True)
    End Sub
End Class
