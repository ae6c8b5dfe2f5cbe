''' <summary>
''' Job 6: connecting and reading the controller over each link, through Common.OpenCom and
''' Common.ReadWriteData as FrmMain's timer does.
''' </summary>
<Collection("Simulator")>
Public Class LinkTests

    Private ReadOnly sim As Simulator

    Public Sub New(ByVal sim As Simulator)
        Me.sim = sim
    End Sub

    ''' <summary>
    ''' Both Define.ComStyle and APC.Common.ComStyle are set so the two agree. For TCP, OpenCom may
    ''' return before the socket connects, so this waits up to 50 × 20 ms = 1 s. It then reads two
    ''' registers from 217 and expects 715 in the first.
    ''' </summary>
    Private Shared Function ReadModel(ByVal style As Byte, ByVal name As String) As Boolean
        Define.ComStyle = style
        APC.Common.ComStyle = style
        SysSetting.ComName = name
        APC.Common.Com_Err = False
        If Not Common.OpenCom() Then Return False
        Dim t As Integer = 0
        ' Only style 2 waits here; USB and serial go straight to the read.
        While style = 2 AndAlso Not APC.Common.TCPClient.Connected AndAlso t < 50
            Thread.Sleep(20)
            t += 1
        End While
        Return Common.ReadWriteData(1, 3, 217, 2, 0) AndAlso Define.InData(0) = 715
    End Function

    <Fact>
    Public Sub ReadsTheModelOverUsbSerialAndTcp()
        Assert.True(ReadModel(0, "USB"), "USB")
        APC.Common.COM.BaudRate = 9600
        Assert.True(ReadModel(1, "/dev/ttyUSB0"), "serial")
        Assert.True(ReadModel(2, "TCP/IP"), "TCP/IP")
    End Sub
End Class
