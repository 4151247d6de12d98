Imports System.Diagnostics
Imports System.Threading

''' <summary>
''' Runs the mixer's stand-in (stubs/A9000Sim) for a test: socat makes a pty pair in a fresh folder,
''' one end linked as COM1 there, the stand-in on the other end, and the folder becomes the working
''' folder, where the program opens "COM1". Mono opens a pty only with stubs/bin/ptyshim.so in
''' LD_PRELOAD, so the tests run with it. Dispose closes the program's port and stops both.
''' </summary>
Public Class SimHarness
    Implements IDisposable

    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "a9ksim-" & Guid.NewGuid().ToString("N"))
    ''' <summary>The stand-in's image file; scene n, speaker EQ and firmware go to .scene{n}, .speq, .fw beside it.</summary>
    Public ReadOnly Image As String = Path.Combine(Dir, "image.bin")
    Private ReadOnly m_Log As New List(Of String)
    Private ReadOnly m_Procs As New List(Of Process)
    Private ReadOnly m_OldDir As String = Environment.CurrentDirectory

    Public Sub New(Optional seed As Byte() = Nothing, Optional baud As Integer = 115200, Optional level As Integer = 46)
        Assert.True(If(Environment.GetEnvironmentVariable("LD_PRELOAD"), "").Contains("ptyshim"), "run the tests with LD_PRELOAD=stubs/bin/ptyshim.so")
        Directory.CreateDirectory(Dir)
        If seed IsNot Nothing Then File.WriteAllBytes(Image, seed)
        Start("socat", $"pty,raw,echo=0,link={Dir}/COM1 pty,raw,echo=0,link={Dir}/A9000DEV")
        Dim limit = DateTime.Now.AddSeconds(10)
        While Not File.Exists(Path.Combine(Dir, "A9000DEV")) AndAlso DateTime.Now < limit
            Thread.Sleep(50)
        End While
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        While Not Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim exe = Path.Combine(root, "stubs", "A9000Sim", "bin", "Debug", "net48", "A9000Sim.exe")
        Start("mono", $"""{exe}"" ""{Dir}/A9000DEV"" --image ""{Image}"" --baud {baud} --level {level}")
        If Not WaitLog("ready on") Then
            Dispose()
            Assert.Fail("the stand-in did not start: " & String.Join(" / ", Log()))
        End If
        Environment.CurrentDirectory = Dir
    End Sub

    Private Sub Start(file As String, args As String)
        Dim p As New Process With {.StartInfo = New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True}}
        Dim add As DataReceivedEventHandler = Sub(s, e)
                                                  If e.Data Is Nothing Then Return
                                                  SyncLock m_Log
                                                      m_Log.Add(e.Data)
                                                  End SyncLock
                                              End Sub
        AddHandler p.ErrorDataReceived, add
        AddHandler p.OutputDataReceived, add
        p.Start()
        p.BeginErrorReadLine()
        p.BeginOutputReadLine()
        m_Procs.Add(p)
    End Sub

    ''' <summary>The stand-in's log so far: one line per frame ("RX ..." from the program, "TX ..." to it) or stored file.</summary>
    Public Function Log() As String()
        SyncLock m_Log
            Return m_Log.ToArray()
        End SyncLock
    End Function

    Public Function WaitLog(text As String, Optional seconds As Integer = 30) As Boolean
        Dim limit = DateTime.Now.AddSeconds(seconds)
        While DateTime.Now < limit
            If Log().Any(Function(l) l.Contains(text)) Then Return True
            Thread.Sleep(50)
        End While
        Return False
    End Function

    ''' <summary>Reads [slot BE16][length BE16][data] records, the image file format of the program and the stand-in.</summary>
    Public Shared Function Records(d As Byte()) As List(Of Byte())
        Dim r As New List(Of Byte()), p = 0
        While p + 4 <= d.Length
            Dim n = d(p + 2) * 256 + d(p + 3)
            r.Add(d.Skip(p + 4).Take(n).ToArray())
            p += 4 + n
        End While
        Return r
    End Function

    ''' <summary>Queues the action on the UI thread and returns, for handlers that open a modal dialog.</summary>
    Public Shared Sub Later(action As Action)
        Ui.Run(Sub() SynchronizationContext.Current.Post(Sub(s) action(), Nothing))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Run(Sub() CloseCommPort())
        Environment.CurrentDirectory = m_OldDir
        For Each p In m_Procs
            Try
                If Not p.HasExited Then p.Kill()
                p.WaitForExit(5000)
            Catch ex As Exception
            End Try
        Next
        Try
            Directory.Delete(Dir, True)
        Catch ex As Exception
        End Try
    End Sub

End Class
