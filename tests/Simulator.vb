''' <summary>
''' The controller simulator, stubs/controller_sim.py, started once for all tests from the state
''' file and stopped at the end with the program's forms. Dump reads what it wrote back (changed
''' registers and coils); Write sets a register through the program's own link.
''' </summary>
Public Class Simulator
    Implements IDisposable

    Private ReadOnly Proc As Process
    Public ReadOnly DumpFile As String = Path.GetTempFileName()
    Public ReadOnly Log As New Text.StringBuilder

    Public Shared ReadOnly Root As String = FindRoot()

    Private Shared Function FindRoot() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(d, "stubs", "controller_sim.py"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        End While
        Return d
    End Function

    Public Sub New()
        Dim stateFile As String = Path.Combine(Root, "stubs", "controller_state.json")
        File.Delete(DumpFile)
        Proc = Process.Start(New ProcessStartInfo("python3", String.Format("""{0}"" ""{1}"" --dump ""{2}""", Path.Combine(Root, "stubs", "controller_sim.py"), stateFile, DumpFile)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        AddHandler Proc.OutputDataReceived, Sub(o, e) Log.AppendLine(e.Data)
        Proc.BeginOutputReadLine()
        Dim t As Integer = 0
        While Not File.Exists("/dev/ttyUSB0") And t < 100
            Thread.Sleep(50)
            t += 1
        End While
        Thread.Sleep(200)
    End Sub

    Public Sub Write(ByVal register As UInt16, ByVal value As UInt16)
        ' The shell's poll is held meanwhile, as its own timer holds itself while it talks.
        Dim poll As Windows.Forms.Timer = NorleNix.My.MyProject.Forms.FrmMain.TmrMain
        poll.Stop()
        Define.ComStyle = 0
        Assert.True(Common.ReadWriteData(1, 6, register, value, 0), Log.ToString())
        poll.Start()
    End Sub

    Public Function Dump() As String
        Return If(File.Exists(DumpFile), File.ReadAllText(DumpFile), "")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Concat(Ui.Answered).ToList()
            f.Dispose()
        Next
        Process.Start("kill", "-TERM " & Proc.Id).WaitForExit()
        Proc.WaitForExit(5000)
        ' Mono's timer thread wakes to clear the timers that the last reads and the update check
        ' dropped when the next of them falls due, within 5 s (the longest timeout the program sets).
        ' The runner's domain unload aborts that thread, and an abort while it sorts its list ends
        ' the runner without results (CI once hung there), so the end waits past them.
        Thread.Sleep(6000)
    End Sub
End Class
