''' <summary>
''' Runs the program's window loop from a test and answers its message boxes the way a user
''' would, keeping their texts.
''' </summary>
Public Class Ui
    Implements IDisposable

    Private WithEvents Clicker As New Windows.Forms.Timer With {.Interval = 100}
    Public ReadOnly Answer As DialogResult
    Public ReadOnly Texts As New List(Of String)
    ''' <summary>Message boxes Mono leaves undisposed; disposed with the other forms at the end.</summary>
    Public Shared ReadOnly Answered As New List(Of Form)
    ''' <summary>Typed into the login dialog, one each time it asks; Cancel when none is left.</summary>
    Public ReadOnly Passwords As New Queue(Of String)

    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.OK)
        Me.Answer = answer
        Clicker.Start()
    End Sub

    Private Sub Clicker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clicker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Texts.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f) & " " & f.Text)
                f.DialogResult = Answer
                Answered.Add(f)
                Exit Sub
            End If
        Next
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If TypeOf f Is InPW AndAlso f.Visible Then
                ' Clicked after this tick returns, so a message box the click opens is answered too.
                Dim dlg As InPW = CType(f, InPW)
                If Passwords.Count = 0 Then
                    dlg.BeginInvoke(New MethodInvoker(AddressOf dlg.Button2.PerformClick))
                Else
                    dlg.TextBox1.Text = Passwords.Dequeue()
                    dlg.BeginInvoke(New MethodInvoker(AddressOf dlg.Button1.PerformClick))
                End If
                Exit Sub
            End If
        Next
    End Sub

    Public Shared Sub Pump(ByVal seconds As Double, Optional ByVal until As Func(Of Boolean) = Nothing)
        Dim t As Date = Now.AddSeconds(seconds)
        While Now < t AndAlso (until Is Nothing OrElse Not until())
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>The shell as the start leaves it: settings read, FrmMain shown.</summary>
    Public Shared Function Main(Optional ByVal model As String = "APC715", Optional ByVal language As Byte = 0) As FrmMain
        Common.ReadConfig()
        SysSetting.ModName = model
        SysSetting.ComName = "USB"
        Define.ComStyle = 0
        APC.Common.ComStyle = 0
        SysSetting.Language = language
        FirstConnect = True
        APC.Common.Com_Err = False
        APC.Common.ComData_Err = False
        Dim f As FrmMain = NorleNix.My.MyProject.Forms.FrmMain
        f.Show()
        ' A test waits for the status bar to show the connection anew.
        f.ToolStripStatusLabel2.Text = ""
        Return f
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Clicker.Stop()
    End Sub
End Class

''' <summary>
''' All tests share the program's default forms and the simulator's fixed links, so they run one
''' after another with one simulator.
''' </summary>
<CollectionDefinition("Simulator")>
Public Class SimulatorCollection
    Implements ICollectionFixture(Of Simulator)
End Class
