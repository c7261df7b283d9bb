Imports System.IO
Imports System.Threading

''' <summary>
''' A fresh device stand-in (stubs/device.sh) on its own pseudo-terminal pair.
''' </summary>
Public Class Device
    Implements IDisposable

    Private ReadOnly script As Process
    Private ReadOnly printed As New Text.StringBuilder
    Private ReadOnly ready As New ManualResetEvent(False)

    ''' <summary>The program's end of the pair, to open with SerialPort.</summary>
    Public ReadOnly Property Port As String

    Public Shared Function Start() As Device
        Return New Device("/tmp/hat360-" & Guid.NewGuid().ToString("N").Substring(0, 12))
    End Function

    Private Sub New(link As String)
        Port = link
        Dim info As New ProcessStartInfo("bash", """" & Path.Combine(RepoRoot(), "stubs", "device.sh") & """ " & link) With {
            .UseShellExecute = False,
            .RedirectStandardOutput = True,
            .RedirectStandardError = True
        }
        ' device.sh ends by itself should this process die without Dispose.
        info.EnvironmentVariables("HAT360_OWNER_PID") = CStr(Process.GetCurrentProcess().Id)
        script = Process.Start(info)
        AddHandler script.ErrorDataReceived, Sub(sender, e) If e.Data IsNot Nothing Then Console.Error.WriteLine(e.Data)
        script.BeginErrorReadLine()
        Dim reader As New Thread(AddressOf ReadOutput) With {.IsBackground = True}
        reader.Start()
        If Not ready.WaitOne(60000) OrElse script.HasExited Then
            Dispose()
            Throw New InvalidOperationException("device stand-in did not start on " & link)
        End If
    End Sub

    ''' <summary>Lines the stand-in printed since it was ready: "write addr value", "coil addr value".</summary>
    Public ReadOnly Property Output As String
        Get
            ' A line printed just before the stand-in's last answer may still be in the pipe.
            Thread.Sleep(200)
            SyncLock printed
                Return printed.ToString()
            End SyncLock
        End Get
    End Property

    Private Sub ReadOutput()
        Do
            Dim line = script.StandardOutput.ReadLine()
            If line Is Nothing Then Exit Do
            If line = "ready" Then
                ready.Set()
            ElseIf ready.WaitOne(0) Then
                SyncLock printed
                    printed.AppendLine(line)
                End SyncLock
            End If
        Loop
        ready.Set()
    End Sub

    Friend Shared Function RepoRoot() As String
        ' CodeBase, not Location: the test runner may run a shadow copy of the assembly.
        Dim folder = Path.GetDirectoryName(New Uri(GetType(Device).Assembly.CodeBase).LocalPath)
        Do Until File.Exists(Path.Combine(folder, "stubs", "device.sh"))
            folder = Path.GetDirectoryName(folder)
        Loop
        Return folder
    End Function

    ''' <summary>Stops device.sh with SIGTERM, so that it stops socat and the stand-in too.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If Not script.HasExited Then
            Process.Start("kill", "-TERM " & script.Id).WaitForExit()
            script.WaitForExit(10000)
        End If
    End Sub
End Class
