' Implements a Modbus TCP client over a raw socket, where connection results and most failures
' reach the caller through the OnReturnInfo event rather than exceptions. Connect opens the link
' asynchronously and ConnectCallback reports the outcome. Each request is framed by
' CreateReadHeader and kept in write_data, whose function code and quantity then size the expected
' response in ReadByteLen, StartByte and DataByteLen. The synchronous path needs WriteSyncData
' before ReadSyncData, which blocks until the full response arrives and returns the data bytes.
' The asynchronous path sends and posts one receive together; OnReceive later fills ReadData and
' sets ReadSuccess, which callers poll.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class ModbusTCP

#Region "Type Define"

	''' <summary>
	''' Codes passed as the last argument of OnReturnInfo; Ok_Connect is the only success code and
	''' is raised only from ConnectCallback.
	''' </summary>
	Public Enum InfoNum As Integer
		Ok_Connect = 0
		Err_IP = 1
		Err_ConTimeout = 2
		Err_ConErr = 3
		Err_SendFail = 4
		Err_ReadFail = 5
	End Enum
	''' <summary>
	''' id is 0xFF for connection and async-callback events, the function code for send and read
	''' failures, or a fixed 1, 2 or 0x21 that tells which path found the socket unconnected.
	''' </summary>
	Public Delegate Sub ReturnInfo(ByVal id As UShort, ByVal funNum As Byte, ByVal ErrorNum As Byte)
	Public Event OnReturnInfo As ReturnInfo
#End Region

#Region "Field Define"
	''' <summary>
	''' Shared, so setting Timeout on any instance changes it for all; Connect applies it in
	''' milliseconds as the send and receive timeout of the blocking Send and Receive calls.
	''' </summary>
	Private Shared _timeout As UInt16 = 1000
	Private tcpAsyCl As Socket
	Private Shared connectDone As New ManualResetEvent(False)
	Private tcpSyncBuffer() As Byte
	Private _connected As Boolean = False
	Dim _ip As String
	Dim _port As UShort = 502
	''' <summary>
	''' Last request frame; ReadSyncData reads its function code and quantity, so a write must have
	''' set it first.
	''' </summary>
	Private write_data() As Byte
	Private tcpSyncClBuffer(256) As Byte
	''' <summary>
	''' Response layout for the pending request: total bytes expected, offset of the first data
	''' byte, and data byte count, recomputed for each request.
	''' </summary>
	Private ReadByteLen As Byte = 2
	Private StartByte As Byte = 9
	Private DataByteLen As Byte = 2
	Public AsynConnecting As Boolean = False
	Public ReadData() As Byte
	Public ReadSuccess As Boolean = False

#End Region

#Region "Property"
	''' <summary>
	''' Follows Socket.Connected, which reflects the socket's last operation, so it can stay True
	''' after the peer has gone until a send or receive fails.
	''' </summary>
	Public ReadOnly Property Connected() As Boolean
		Get
			If tcpAsyCl IsNot Nothing Then
				Return tcpAsyCl.Connected
			End If
			Return False
		End Get
	End Property

	Public Property Timeout() As UInt16
		Get
			Return _timeout
		End Get

		Set
			_timeout = Value
		End Set
	End Property
#End Region

#Region "Method"
	Public Sub New(ByVal ip As String, ByVal port As UShort)
		_ip = ip
		_port = port
	End Sub

	''' <summary>
	''' Connect the  Modbus tcp server
	''' </summary>
	Public Function Connect() As Boolean
		Try
			Dim ip_tmp As System.Net.IPAddress = Nothing
			If Not IPAddress.TryParse(_ip, ip_tmp) Then
				CallReturnInfo(&Hff, &Hff, InfoNum.Err_IP)
				Return False
			End If

			' Any earlier socket is closed so a reconnect starts from a fresh one.
			If tcpAsyCl IsNot Nothing Then tcpAsyCl.Close()
			tcpAsyCl = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
			tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.SendTimeout, _timeout)
			tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, _timeout)
			Dim endPoint As New IPEndPoint(ip_tmp, _port)
			AsynConnecting = True
			' Connect does not report success in its return value; the outcome arrives through
			' OnReturnInfo from ConnectCallback.
			tcpAsyCl.BeginConnect(endPoint, _
			New AsyncCallback(AddressOf ConnectCallback), tcpAsyCl)
		Catch ex As Exception
			_connected = False
			Return False
		End Try
	End Function

	''' <summary>
	''' Runs on a thread-pool thread, so OnReturnInfo handlers that touch forms must marshal to
	''' the UI thread.
	''' </summary>
	Private Sub ConnectCallback(ByVal ar As IAsyncResult)
		AsynConnecting = False
		Dim ConSocket As Socket = CType(ar.AsyncState, Socket)
		' Connected is checked before EndConnect, so a failed attempt takes the else branch, where
		' the EndConnect exception is swallowed.
		If (ConSocket.Connected) Then
			CallReturnInfo(&Hff, &Hff, InfoNum.Ok_Connect)
			ConSocket.EndConnect(ar)
		Else
			CallReturnInfo(&H1, &Hff, InfoNum.Err_ConErr)
			Try
				If ConSocket IsNot Nothing Then
					ConSocket.EndConnect(ar)
				End If

			Catch ex As Exception
			End Try
		End If
	End Sub

	''' <summary>
	''' Send the return info
	''' </summary>
	Protected Overridable Sub CallReturnInfo(ByVal id As UShort, ByVal funNum As Byte, ByVal InfoNum As Byte)
		RaiseEvent OnReturnInfo(id, funNum, InfoNum)
	End Sub

	''' <summary>
	''' Create the read header
	''' </summary>
	''' <param name="startAddress">Start Address</param>
	''' <param name="length">Data Length</param>
	''' <param name="FunNum">Function Num</param>
	Private Function CreateReadHeader(ByVal id As UInt16, ByVal startAddress As UInt16, ByVal length As UInt16, ByVal FunNum As Byte) As Byte()
		' Bytes 0-1 transaction id, 2-3 protocol id 0, 4-5 count of following bytes (6: unit id
		' plus five PDU bytes), 6 unit id 0, 7 function code, 8-11 start address and quantity
		' big-endian. For id 3, start 0x0010, length 4 it yields 00 03 00 00 00 06 00 03 00 10 00
		' 04. For function codes 5 and 6, bytes 10-11 carry the value to write, so callers pass it
		' as length.
		Dim buffer(11) As Byte
		buffer(0) = CByte(id >> 8)
		buffer(1) = CByte(id And &Hff)
		buffer(2) = 0
		buffer(3) = 0
		buffer(4) = 0
		Dim len As UInt16 = 6
		buffer(5) = CByte(len And &Hff)
		buffer(6) = 0
		buffer(7) = FunNum
		buffer(8) = CByte(startAddress >> 8)
		buffer(9) = CByte(startAddress And &Hff)
		buffer(10) = CByte(length >> 8)
		buffer(11) = CByte(length And &Hff)
		Return buffer
	End Function

	''' <summary>
	''' Write data
	''' </summary>
	''' <param name="startAddress">Start Address</param>
	''' <param name="length">Data Length</param>
	''' <param name="FunNum">Function Num</param>
	Public Function WriteSyncData(ByVal startAddress As UInt16, ByVal length As UInt16, ByVal FunNum As Byte) As Boolean
		If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected = True Then
			' The function code doubles as the transaction id.
			write_data = CreateReadHeader(FunNum, startAddress, length, FunNum)
			Try
				tcpAsyCl.Send(write_data, write_data.Length, SocketFlags.None)
				Return True
			Catch ex As Exception
				CallReturnInfo(FunNum, FunNum, InfoNum.Err_SendFail)
				Return False
			End Try
		Else
			_connected = False
			CallReturnInfo(&H2, FunNum, InfoNum.Err_ConErr)
			Return False
		End If
	End Function

	''' <summary>
	''' Read data
	''' </summary>
	''' <param name="inData">Read  data</param>
	Public Function ReadSyncData(ByRef inData As Byte()) As Boolean
		' Code 3 and the default expect 9 header bytes (7 MBAP, function, byte count) plus 2 per
		' register, using only the low quantity byte; quantity 4 gives 17 bytes with 8 data bytes
		' at offset 9, and the total must fit a Byte, so up to 123 registers. Codes 5 and 6 expect
		' the 12-byte echo and return its last 2 bytes.
		Select Case write_data(7)
			Case &H3
				ReadByteLen = CType(write_data(11) * 2 + 9, Byte)
				StartByte = 9
				DataByteLen = CByte(write_data(11) * 2)
			Case &H6
				ReadByteLen = &HC
				StartByte = &HA
				DataByteLen = 2
			Case &H5
				ReadByteLen = &HC
				StartByte = &HA
				DataByteLen = 2
			Case &H1, &H2
				' Coils and inputs pack 8 per byte, rounded up: quantity 10 gives (10+7)\8 = 2
				' data bytes and an 11-byte response.
				DataByteLen = CByte((CInt(write_data(10)) * 256 + write_data(11) + 7) \ 8)
				ReadByteLen = CByte(DataByteLen + 9)
				StartByte = 9
			Case Else
				ReadByteLen = CType(write_data(11) * 2 + 9, Byte)
				StartByte = 9
				DataByteLen = CByte(write_data(11) * 2)
		End Select

		If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected = True Then

			Try
				tcpSyncClBuffer = New Byte(ReadByteLen - 1) {}
				Dim got As Integer = 0
				' Receive may return part of the frame, so it loops until the buffer is full. Zero
				' bytes means the peer closed; once byte 7 has arrived, its high bit marks a
				' Modbus exception response, which is reported instead of waited on.
				While got < tcpSyncClBuffer.Length
					Dim n As Integer = tcpAsyCl.Receive(tcpSyncClBuffer, got, tcpSyncClBuffer.Length - got, SocketFlags.None)
					If n = 0 OrElse (got + n > 7 AndAlso (tcpSyncClBuffer(7) And &H80) <> 0) Then
						CallReturnInfo(write_data(7), write_data(7), InfoNum.Err_ReadFail)
						Return False
					End If
					got += n
				End While
				' Only the data bytes are returned; the header and byte count are dropped.
				inData = New Byte(DataByteLen - 1) {}
				Array.Copy(tcpSyncClBuffer, StartByte, inData, 0, inData.Length)
				Return True
			Catch ex As Exception
				CallReturnInfo(write_data(7), write_data(7), InfoNum.Err_ReadFail)
				Return False
			End Try

		Else
			_connected = False
			CallReturnInfo(&H21, write_data(7), InfoNum.Err_ConErr)
			Return False
		End If
	End Function

	''' <summary>
	''' Write asyncrosize data
	''' </summary>
	''' <param name="startAddress">start address</param>
	''' <param name="length">len</param>
	''' <param name="FunNum">function code</param>
	''' <param name="rtuFrame">the same request as an RTU frame; the TCP header is built from the other arguments</param>
	Public Sub WriteAsyncData(ByVal startAddress As UInt16, ByVal length As UInt16, ByVal FunNum As Byte, Optional ByVal rtuFrame() As Byte = Nothing)
		' Cleared first so a caller polling ReadSuccess cannot see the previous request's result.
		' When the socket is not connected the method returns without raising any event.
		ReadSuccess = False
		If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected = True Then
			write_data = CreateReadHeader(FunNum, startAddress, length, FunNum)
			Try
				tcpAsyCl.BeginSend(write_data, 0, write_data.Length, SocketFlags.None, New AsyncCallback(AddressOf OnSend), tcpAsyCl)

				' Same sizing as in ReadSyncData; it must finish before BeginReceive, which
				' receives into the buffer sized here.
				Select Case write_data(7)
					Case &H3
						ReadByteLen = CType(write_data(11) * 2 + 9, Byte)
						StartByte = 9
						DataByteLen = CByte(write_data(11) * 2)
					Case &H6
						ReadByteLen = &HC
						StartByte = &HA
						DataByteLen = 2
					Case &H5
						ReadByteLen = &HC
						StartByte = &HA
						DataByteLen = 2
					Case &H1, &H2
						DataByteLen = CByte((CInt(write_data(10)) * 256 + write_data(11) + 7) \ 8)
						ReadByteLen = CByte(DataByteLen + 9)
						StartByte = 9
					Case Else
						ReadByteLen = CType(write_data(11) * 2 + 9, Byte)
						StartByte = 9
						DataByteLen = CByte(write_data(11) * 2)
				End Select

				ReDim tcpSyncClBuffer(ReadByteLen - 1)


				tcpAsyCl.BeginReceive(tcpSyncClBuffer, 0, tcpSyncClBuffer.Length, SocketFlags.None, New AsyncCallback(AddressOf OnReceive), tcpAsyCl)
			Catch ex As Exception
				CallReturnInfo(FunNum, FunNum, InfoNum.Err_SendFail)
				' A send failure on a dropped link starts a fresh Connect, whose result again
				' arrives only through OnReturnInfo.
				If tcpAsyCl.Connected = False Then
					Connect()
				End If
			End Try
		End If

	End Sub

	''' <summary>
	''' On send the request frame
	''' </summary>
	''' <param name="result"></param>
	Private Sub OnSend(ByVal result As IAsyncResult)
		' An incomplete result or an EndSend error raises Err_SendFail; the receive already posted
		' by WriteAsyncData stays pending either way.
		If Not result.IsCompleted Then
			CallReturnInfo(&Hff, &Hff, InfoNum.Err_SendFail)
		End If
		Try
			Dim sock As Socket = CType(result.AsyncState, Socket)
			sock.EndSend(result)
		Catch ex As Exception
			CallReturnInfo(&Hff, &Hff, InfoNum.Err_SendFail)
		End Try
	End Sub

	''' <summary>
	''' On receive client  response frame
	''' </summary>
	''' <param name="result"></param>
	Private Sub OnReceive(ByVal result As IAsyncResult)
		' n stays 0 when EndReceive throws, so that case falls into the failure branch.
		Dim n As Integer = 0
		Try
			Dim sock As Socket = CType(result.AsyncState, Socket)
			n = sock.EndReceive(result)
		Catch ex As Exception
		End Try
		' One receive must deliver the whole response; any shorter read, such as a split segment
		' or an exception frame, reports Err_ReadFail and leaves ReadSuccess False.
		If Not result.IsCompleted OrElse n < tcpSyncClBuffer.Length Then
			ReadSuccess = False
			CallReturnInfo(&Hff, &Hff, InfoNum.Err_ReadFail)
		Else
			ReDim ReadData(DataByteLen - 1)
			Array.Copy(tcpSyncClBuffer, StartByte, ReadData, 0, ReadData.Length)
			ReadSuccess = True
		End If
	End Sub

	''' <summary>
	''' Disconnect the server
	''' </summary>
	Public Sub DisConnect()
		Dispose()
	End Sub

	''' <summary>
	''' Dispose the resource
	''' </summary>
	Protected Sub Dispose()
		' Shutdown is tried only while connected and its errors ignored; the socket is then closed
		' and dropped, so later writes find Nothing and treat the link as unconnected.
		If tcpAsyCl IsNot Nothing Then
			If tcpAsyCl.Connected Then
				Try
					tcpAsyCl.Shutdown(SocketShutdown.Both)
				Catch ex As Exception
				End Try
			End If
			tcpAsyCl.Close()
			tcpAsyCl = Nothing
		End If

	End Sub
#End Region
End Class
