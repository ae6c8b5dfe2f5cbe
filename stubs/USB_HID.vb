' Stands in for the maker's Windows-only HID wrapper (USB_HID). Each HID report (an RTU frame whose
' address byte is a sequence number) goes to the controller simulator, stubs/controller_sim.py, on
' 127.0.0.1 port My.Settings.USB端口 as one message: a 2-byte big-endian length, then the report.
' The controller's reply comes back the same way. The link is opened on the first report.

Module USB_HID

    Private Client As System.Net.Sockets.TcpClient

    ''' <summary>
    ''' Sends one report. Returns the number of bytes sent, 0 when the device cannot be reached.
    ''' </summary>
    Public Function WriteReport(ByVal data() As Byte) As Integer
        Try
            If Client Is Nothing OrElse Not Client.Connected Then
                Client = New System.Net.Sockets.TcpClient()
                Client.NoDelay = True
                Client.ReceiveTimeout = 1000
                Client.Connect("127.0.0.1", My.Settings.USB端口)
            End If

            Dim msg(data.Length + 1) As Byte
            msg(0) = data.Length >> 8
            msg(1) = data.Length And &HFF
            data.CopyTo(msg, 2)
            Client.GetStream.Write(msg, 0, msg.Length)
            Return data.Length
        Catch ex As Exception
            If Client IsNot Nothing Then Client.Close()
            Client = Nothing
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Returns True once a whole reply report has arrived and copies it into buffer (as much as
    ''' fits); False while nothing has come.
    ''' </summary>
    Public Function ReadReport(ByRef buffer() As Byte) As Boolean
        Try
            If Client Is Nothing OrElse Client.Available < 2 Then Return False

            Dim head(1) As Byte
            ReadAll(head)
            Dim report(head(0) * 256 + head(1) - 1) As Byte
            ReadAll(report)
            Array.Copy(report, buffer, Math.Min(report.Length, buffer.Length))
            Return True
        Catch ex As Exception
            Client.Close()
            Client = Nothing
            Return False
        End Try
    End Function

    Private Sub ReadAll(ByVal data() As Byte)
        Dim got As Integer = 0
        Do While got < data.Length
            Dim n As Integer = Client.GetStream.Read(data, got, data.Length - got)
            If n = 0 Then Throw New System.Net.Sockets.SocketException(10054)
            got += n
        Loop
    End Sub

End Module
