''' <summary>
''' Starts stubs/controller_sim.py from a copy of the state file with some registers changed, and
''' stops it. Dump reads what the simulator wrote back (changed registers and coils).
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

    Public Sub New(ParamArray regs() As Integer)
        Dim state As String = File.ReadAllText(Path.Combine(Root, "stubs", "controller_state.json"))
        For k As Integer = 0 To regs.Length - 1 Step 2
            Dim key As String = """" & regs(k) & """: "
            If state.Contains(key) Then
                state = Text.RegularExpressions.Regex.Replace(state, key & "\d+", key & regs(k + 1))
            Else
                state = state.Replace("""registers"": {", """registers"": {" & key & regs(k + 1) & ", ")
            End If
        Next
        Dim stateFile As String = Path.GetTempFileName()
        File.WriteAllText(stateFile, state)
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

    Public Function Dump() As String
        Return If(File.Exists(DumpFile), File.ReadAllText(DumpFile), "")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Process.Start("kill", "-TERM " & Proc.Id).WaitForExit()
        Proc.WaitForExit(5000)
    End Sub
End Class
