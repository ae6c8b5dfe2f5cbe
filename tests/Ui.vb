''' <summary>
''' Runs the program's window loop from a test and answers its message boxes the way a user
''' would, keeping their texts.
''' </summary>
Public Class Ui
    Implements IDisposable

    Private WithEvents Clicker As New Windows.Forms.Timer With {.Interval = 100}
    Public ReadOnly Answer As DialogResult
    Public ReadOnly Texts As New List(Of String)

    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.OK)
        Me.Answer = answer
        Clicker.Start()
    End Sub

    Private Sub Clicker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clicker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Texts.Add(String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)) & " " & f.Text)
                f.DialogResult = Answer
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
        SysSetting.Language = language
        FirstConnect = True
        Dim f As FrmMain = NorleNix.My.MyProject.Forms.FrmMain
        f.Show()
        Return f
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Clicker.Stop()
    End Sub
End Class
