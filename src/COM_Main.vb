Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Threading.Thread
Imports System.IO.Ports
Imports System.IO
Imports System.Text

''' <summary>
''' Runs one device link at a time in one of three modes: a serial port, a TCP server that opens the
''' serial port and relays it to one TCP client, or a TCP client. COM_Type selects the path that
''' SendData, closing and the status events take. In server mode, frames from the client go to the
''' serial sender, and serial packets go back over TCP, or by UDP for one header pattern. In client
''' mode, one thread reads TCP frames and another reads UDP datagrams, and both feed
''' OnNewPktReceived. A 200 ms timer sends client heartbeats, checks that the serial port still
''' exists, and counts Heartbeat_T toward a timeout that received packets reset.
''' </summary>
Public Class COM_Main
    ''' <summary>
    ''' Serial settings passed to COM_Open. ParBit and StopBit are indexes into the tables in
    ''' RS232_Para_Set, not enum values.
    ''' </summary>
    Public Structure RS232_Para
        Public Boudrate As Integer
        Public PortName As String
        Public DataBit As Integer
        Public ParBit As Integer
        Public StopBit As Integer
    End Structure
    Public DebugMsg_Flag As Boolean = False
    ''' <summary>Where StartTCPServer sends the heartbeat-buffer packets by UDP (port tcpPort + 1).</summary>
    Public UDP_Address As String = "192.168.3.255"
    ''' <summary>
    ''' Becomes Connect when the serial port opens, when the client gets a status frame of 1, or on
    ''' the first received packet. UdpReceiving reads only while it is Connect.
    ''' </summary>
    Public COM_State As ComState = ComState.Disconnect
    ''' <summary>
    ''' Stays False until the first packet after opening arrives. Every close clears it, so the next
    ''' packet raises DriverStatusChanged(True) again.
    ''' </summary>
    Public driverStatusFlag As Boolean = False

    Protected COM_Type As ComType = ComType.None
    ''' <summary>
    ''' Decides whether Detect_Driver runs on each tick. Nothing here sets it to False.
    ''' </summary>
    Private Heart_Flag As Boolean = True
    Private Const Timer_Interval As Integer = 200
    ''' <summary>
    ''' Number of ticks without a received packet before Detect_Driver closes the link. At 200 ms
    ''' per tick, 60 ticks is about 12 seconds.
    ''' </summary>
    Private Const HeartBeat_Timeout As Integer = 60
    ''' <summary>
    ''' Shared, so every COM_Main instance counts and resets the same tick counter.
    ''' </summary>
    Public Shared Heartbeat_T As Integer = 0
    Private TX As COM_TX
    ''' <summary>
    ''' Milliseconds of silence from the TCP client after which the server session ends.
    ''' </summary>
    Private Const CLIENT_TIMEOUT As Integer = 4000
    Private mTcpServer As TcpListener = Nothing
    Private mTcpClient As TcpClient = Nothing
    Private mProcessThread As Thread = Nothing
    Private clientReceiveThread As Thread = Nothing
    Private clientStream As NetworkStream = Nothing
    Private udp As UdpClient = Nothing
    Private groupEP As IPEndPoint = Nothing
    ''' <summary>
    ''' Milliseconds since the client last wrote to the server. Each tick adds 200 and SendData
    ''' resets it to 0.
    ''' </summary>
    Private clientHBCnt As Integer
    Enum ComType
        None
        RS232
        TCP_Server
        TCP_Client
    End Enum

    Enum AccessFlag As Byte
        Read = &H1
        Write = &H2
        ReadOK = &H4
        WriteOK = &H8
        ReadSegment = &H5
        WriteSegment = &HA
        GenericError = &H10
        ODNotExist = &H30
        SubIndexError = &H50
        Permission = &H70
        PermissionDeviceState = &H90
        ParamValue = &HB0
        ParamLength = &HD0
        NoDataAvailable = &HF0
    End Enum

    Enum ComState As Byte
        Disconnect = 0
        Connect = 1
        ConnectError = 2
    End Enum

    ''' <summary>
    ''' One frame: four header bytes, a 16-bit length in BitConverter byte order, then that many
    ''' data bytes.
    ''' </summary>
    Structure RX_Pkt
        Public MSB As Byte
        Public LSB As Byte
        Public SubIndex As Byte
        Public Access As AccessFlag
        Public DataLength As UShort
        Public Data As Byte()

        ''' <summary>
        ''' Builds the status frame that the server sends on accept: header 40 00 00, ReadOK, and
        ''' one data byte holding the ComState, so the client reads Data(0) as the server's state.
        ''' </summary>
        Public Sub New(comStatus As ComState)
            MSB = &H40
            LSB = &H0
            SubIndex = &H0
            Access = AccessFlag.ReadOK
            DataLength = 1
            ReDim Data(0)
            Data(0) = comStatus
        End Sub

        ''' <summary>
        ''' The buffer must hold at least 6 + DataLength bytes. A length of 0 gives an empty Data
        ''' array, and bytes past the frame are ignored.
        ''' </summary>
        Public Sub New(buffer As Byte())
            MSB = buffer(0)
            LSB = buffer(1)
            SubIndex = buffer(2)
            Access = buffer(3)
            DataLength = BitConverter.ToUInt16(buffer, 4)
            ReDim Data(DataLength - 1)
            Array.Copy(buffer, 6, Data, 0, DataLength)
        End Sub

        Public Overrides Function ToString() As String
            Dim res As String = ""

            res = res & "MSB:" & Hex(MSB) & " "
            res = res & "LSB:" & Hex(LSB) & " "
            res = res & "SubIndex:" & Hex(SubIndex) & Environment.NewLine
            res = res & "AccessFlag:" & System.Enum.GetName(GetType(AccessFlag), Access) & " "
            res = res & "DataLength:" & DataLength.ToString() & Environment.NewLine
            res = res & "Data:"

            For Each b In Data
                res = res & b.ToString("X02") & " "
            Next

            Return res
        End Function

        ''' <summary>
        ''' Reverses the byte-array constructor. On a little-endian machine, the status frame for
        ''' Connect becomes 40 00 00 04 01 00 01.
        ''' </summary>
        Public Function GetBytes() As Byte()
            Dim list As New List(Of Byte)
            list.Add(MSB)
            list.Add(LSB)
            list.Add(SubIndex)
            list.Add(Access)
            list.AddRange(BitConverter.GetBytes(DataLength))
            list.AddRange(Data)
            Return list.ToArray
        End Function
    End Structure
    Public RS232_Para_buf As RS232_Para

    Public Event ConnectStatusChanged(ByVal Flag As Boolean)
    Public Event DriverStatusChanged(ByVal Flag As Boolean, ByVal manualClose As Boolean)
    Protected Event NewPktReceived(ByVal Packet As COM_Main.RX_Pkt)
    Public Event TCPStatus(ByVal flag As Boolean)
    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread, so the tick logic runs alongside
    ''' the receive threads.
    ''' </summary>
    Private WithEvents timer1 As New System.Timers.Timer With {.Interval = Timer_Interval}

    Private WithEvents RX As COM_RX
    Private WithEvents SerialPort1 As SerialPort             '声明一个串口类 

    ''' <summary>
    ''' Open COM port
    ''' </summary>
    Public Sub COM_Open(Param As RS232_Para)
        If String.IsNullOrEmpty(Param.PortName) Then
        End If
        ' A missing port shows a message box and throws, which makes StartTCPServer return. Later
        ' open failures are caught below and reported only through OnCOM_MSG, with COM_State set
        ' to ConnectError.
        If Not SerialPort.GetPortNames().Contains(Param.PortName) Then
            MsgBox("Non-existing port name: " & Param.PortName)
            Throw New Exception()
        End If

        If IsNothing(SerialPort1) Then
            SerialPort1 = New System.IO.Ports.SerialPort()
        End If

        ' If the port is already open, all state is left unchanged.
        If SerialPort1.IsOpen Then
            OnCOM_MSG(SerialPort1.PortName & " Already Connect")
            Exit Sub
        End If
        Try
            RS232_Para_Set(Param)
            SerialPort1.Open()
            ' Discards bytes buffered before this session so RX starts on a fresh stream.
            SerialPort1.DiscardInBuffer()
            COM_State = IIf(SerialPort1.IsOpen, ComState.Connect, ComState.Disconnect)
            ' An existing mode is kept. When StartTCPServer calls this, COM_Type is None, so TX
            ' and RX are created in RS232 mode and the type becomes TCP_Server only afterward.
            If COM_Type = ComType.None Then
                COM_Type = ComType.RS232
            End If
            ' Raised only after COM_Type is set, because OnConnectStatusChanged fires only in
            ' RS232 or TCP_Client mode.
            OnConnectStatusChanged(True)

            Initial_Thread(COM_Type)
        Catch ex As UnauthorizedAccessException
            COM_Type = ComType.None
            COM_State = ComState.ConnectError
            OnCOM_MSG(Param.PortName & " is already open by other program")
        Catch ex As Exception
            COM_Type = ComType.None
            COM_State = ComState.ConnectError
            OnCOM_MSG("Open " & Param.PortName & " errror")
        End Try
    End Sub
    Public Sub COM_Close(Optional manualCloase As Boolean = False, Optional msg As String = "")
        ' Server mode also owns the serial port, so both modes go through RS232_Close. Client mode
        ' is torn down by CloseTCPClient instead.
        Select Case COM_Type
            Case ComType.RS232, ComType.TCP_Server
                RS232_Close(msg, manualCloase)
            Case Else

        End Select
        COM_Type = ComType.None
    End Sub

    Public Sub StartTCPServer(param As RS232_Para, port As Integer)
        ' Only one link at a time, so any active mode makes this a no-op.
        If COM_Type <> ComType.None Then
            Return
        End If

        Try
            COM_Open(param)
        Catch ex As Exception
            Return
        End Try

        Try
            mTcpServer = New TcpListener(IPAddress.Any, port)
            udp = New UdpClient
            ' The UDP sender is unbound, and its packets go to UDP_Address on the port after the
            ' TCP port.
            groupEP = New IPEndPoint(IPAddress.Parse(UDP_Address), port + 1)
            mTcpServer.Start()
        Catch ex As Exception
            ' If the listener fails, the serial port that was just opened is closed too.
            COM_Close(True)
            MsgBox("Unable to start server.")
            Return
        End Try
        COM_Type = ComType.TCP_Server

        ' serverHandling blocks in AcceptTcpClient, so it runs on its own background thread.
        mProcessThread = New Thread(AddressOf serverHandling)
        mProcessThread.IsBackground = True
        mProcessThread.Start()

        RaiseEvent TCPStatus(True)
    End Sub
    Public Sub CloseTCPServer()
        If COM_Type = ComType.TCP_Server Then
            udp.Close()
            udp = Nothing

            If Not IsNothing(mTcpClient) Then
                mTcpClient.Close()
                mTcpClient = Nothing
            End If
            ' Stopping the listener makes the blocked AcceptTcpClient throw, which ends
            ' serverHandling. The Join below relies on this order.
            mTcpServer.Stop()
            mTcpServer = Nothing
            RaiseEvent TCPStatus(False)
            mProcessThread.Join()
            mProcessThread = Nothing
            COM_Close(True)
        End If
    End Sub
    Public Sub StartTCPClient(ip As String, port As Integer)
        If COM_Type <> ComType.None Then
            Return
        End If
        Try
            mTcpClient = New TcpClient(ip, port)
            ' The client binds the UDP port after the TCP port so it can receive what the server
            ' sends there.
            udp = New UdpClient(port + 1)
            groupEP = New IPEndPoint(IPAddress.Any, port + 1)
            Heartbeat_T = 0
            '初始化worker线程
            Dim udpThread As New Thread(AddressOf UdpReceiving)
            ' This thread is not a background thread. It ends when udp becomes Nothing or when
            ' Receive throws after udp is closed.
            udpThread.Start()
            timer1.Start()
        Catch ex As Exception
            If Not IsNothing(mTcpClient) Then
                mTcpClient.Close()
                mTcpClient = Nothing
            End If
            MsgBox("Connecting to server failed.")
            Return
        End Try

        Try
            clientStream = mTcpClient.GetStream()
            clientReceiveThread = New Thread(AddressOf clientReceiving)
            clientReceiveThread.IsBackground = True
            clientReceiveThread.Start()
        Catch ex As Exception
            clientStream.Close()
            clientStream = Nothing
            clientReceiveThread.Abort()
            clientReceiveThread = Nothing
            OnCOM_MSG("Creating receiving thread failed.")
            Return
        End Try

        ' Set last, so SendData and the heartbeat treat the link as a client only once the stream
        ' and the receive thread exist.
        COM_Type = ComType.TCP_Client
        RaiseEvent TCPStatus(True)
    End Sub
    Public Sub CloseTCPClient()
        If COM_Type = ComType.TCP_Client Then
            timer1.Stop()

            If Not IsNothing(udp) Then
                udp.Close()
                udp = Nothing
            End If

            If Not IsNothing(clientStream) Then
                Try
                    ' Sent before closing. A failed send is reported, and the teardown continues.
                    Dim data As Byte() = {&H3A, &H40, &H0, &H0, &H1, &H2, &H0, &H0}
                    clientStream.Write(data, 0, data.Length)
                Catch ex As Exception
                    OnCOM_MSG("Send out closing request failed")
                End Try

                clientStream.Close()
                clientStream = Nothing
            End If

            If Not IsNothing(mTcpClient) Then
                mTcpClient.Close()
                mTcpClient = Nothing
            End If

            ' The events are raised directly. DriverStatusChanged reports a manual close, and
            ' COM_Type is reset only after the connect and driver events.
            COM_State = ComState.Disconnect
            RaiseEvent ConnectStatusChanged(False)

            driverStatusFlag = False
            RaiseEvent DriverStatusChanged(False, True)

            COM_Type = ComType.None
            RaiseEvent TCPStatus(False)
        End If
    End Sub
    Private Sub serverHandling()
        '新增异步连接  
        Do While True
            Try
                ' Blocks until a client connects. Once CloseTCPServer stops the listener, this
                ' throws and the loop ends.
                Dim client As TcpClient = mTcpServer.AcceptTcpClient()
                ' Only one client is served. While one is held, a newcomer gets a ConnectError
                ' status frame and is closed.
                If IsNothing(mTcpClient) Then
                    mTcpClient = client
                Else
                    Dim stream As NetworkStream = client.GetStream()
                    Dim msg As New RX_Pkt(ComState.ConnectError)
                    Dim data As Byte() = msg.GetBytes
                    stream.Write(data, 0, data.Length)
                    stream.Close()
                    Continue Do
                End If
            Catch ex As Exception
                Return
            End Try

            ' Each accepted client runs its session on a queued work item, so this loop can go
            ' back to accepting.
            ModuleUtil.QueueWork(New WaitCallback(
                Sub(args As Object)
                    Dim buffer(4095) As Byte
                    Dim pos As Integer = 0
                    Dim tmo As Integer = 0
                    ' The session uses the shared mTcpClient field and ends as soon as that field
                    ' becomes Nothing.
                    Dim stream As NetworkStream = mTcpClient.GetStream()

                    Try
                        '发送自己的状态
                        Dim msg As New RX_Pkt(COM_State)
                        Dim data As Byte() = msg.GetBytes
                        stream.Write(data, 0, data.Length)
                    Catch
                        If (Not IsNothing(mTcpClient)) Then
                            mTcpClient.Close()
                            mTcpClient = Nothing
                            Return
                        End If
                    End Try

                    While (Not IsNothing(mTcpClient)) AndAlso mTcpClient.Connected

                        If mTcpClient.Available > 0 Then
                            tmo = 0
                            ' Appends to the bytes not yet used. pos counts the valid bytes at the
                            ' start of buffer.
                            pos = pos + stream.Read(buffer, pos, buffer.Length - pos)

                            Do While pos >= 6
                                '获取帧长度
                                Dim frameLen As Integer = 6 + buffer(5)

                                If frameLen <= pos Then
                                    '截取帧
                                    If buffer(1) = &H40 AndAlso buffer(2) = &H0 Then
                                        If buffer(6) = 0 Then
                                            '客户端关闭连接
                                            pos = 0
                                            Array.Clear(buffer, 0, buffer.Length)
                                            Exit While
                                        End If
                                    Else
                                        '发数据
                                        Dim frameData As Byte() = buffer.Take(frameLen).ToArray
                                        ' Every other complete frame goes unchanged to the serial
                                        ' port through SendData.
                                        SendData(frameData)
                                    End If

                                    ' Moves the remaining bytes to the front. With pos 10 and an
                                    ' 8-byte frame, 2 bytes move to index 0 and pos becomes 2.
                                    Array.Copy(buffer, frameLen, buffer, 0, buffer.Length - frameLen)
                                    pos -= frameLen
                                Else
                                    Exit Do
                                End If
                            Loop
                        Else
                            ' Polls every 50 ms. tmo resets whenever data arrives, so more than
                            ' 4000 ms without a byte ends the session.
                            Thread.Sleep(50)
                            tmo += 50
                            If tmo > CLIENT_TIMEOUT Then
                                OnCOM_MSG("Client heart beat error.")
                                Exit While
                            End If
                        End If
                    End While

                    ' Clearing mTcpClient lets serverHandling accept the next client.
                    stream.Close()
                    If Not IsNothing(mTcpClient) Then
                        mTcpClient.Close()
                        mTcpClient = Nothing
                    End If
                End Sub), Nothing)
        Loop
    End Sub

    Private Sub clientReceiving()
        Const BUFFER_LEN As Integer = 4096
        Dim buffer(BUFFER_LEN - 1) As Byte
        Dim pos As Integer = 0

        Do While True
            Try
                If clientStream.DataAvailable Then
                    pos += clientStream.Read(buffer, pos, buffer.Length - pos)

                    If pos >= 6 Then
                        Do
                            ' The client reads the full 16-bit length at index 4. On a
                            ' little-endian machine, bytes 04 00 there give a 10-byte frame.
                            Dim frameLen As Integer = BitConverter.ToUInt16(buffer, 4) + 6

                            If frameLen <= pos Then
                                '有完整的帧
                                Dim packet As RX_Pkt = New RX_Pkt(buffer.Take(frameLen).ToArray)
                                If packet.MSB = &H40 AndAlso packet.LSB = &H0 Then
                                    ' Handles status frames from the server. A value of 1
                                    ' (Connect) means the server's serial link is up. Any other
                                    ' value, such as the ConnectError sent to a second client,
                                    ' closes this client.
                                    Select Case packet.Data(0)
                                        Case 1
                                            '握手包返回
                                            COM_State = packet.Data(0)
                                            OnConnectStatusChanged(COM_State <> ComState.Disconnect)
                                        Case Else
                                            MsgBox("Connecting to server failed.")
                                            CloseTCPClient()
                                    End Select
                                Else
                                    ' Any other frame is handled like a serial packet and resets
                                    ' Heartbeat_T.
                                    OnNewPktReceived(packet)
                                End If

                                Array.Copy(buffer, frameLen, buffer, 0, buffer.Length - frameLen)
                                pos -= frameLen
                            Else
                                Exit Do
                            End If
                        Loop While pos >= 6
                    End If
                End If
            Catch e As Exception
                ' Any read error, including the stream closed by CloseTCPClient, ends this thread.
                OnCOM_MSG("clientReceiving exception.")
                Return
            End Try
        Loop
    End Sub

    Public Sub SendData(ByVal databuff() As Byte)
        Select Case COM_Type
            Case ComType.RS232, ComType.TCP_Server
                '串口已关闭
                If IsNothing(TX) Then Return
                ' Serializes senders, because the server session thread and outside callers can
                ' send at the same time.
                SyncLock TX
                    TX.SendData(databuff)
                    Thread.Sleep(1)
                End SyncLock
            Case ComType.TCP_Client
                Try
                    If clientStream.CanWrite Then
                        clientStream.Write(databuff, 0, databuff.Length)
                    End If
                    ' Any send counts as client traffic, so the timer's heartbeat only fills gaps
                    ' of 2 seconds.
                    clientHBCnt = 0
                Catch ex As Exception
                    Call OnCOM_MSG(ex.StackTrace)
                End Try
            Case Else
        End Select
    End Sub


    Protected Overridable Sub OnCOM_MSG(ByVal Message As String)
        ModuleUtil.FDBG(Message, "D:\dbg.out", True, True, Nothing)

    End Sub

    Protected Overridable Sub OnNewPktReceived(ByVal Packet As COM_Main.RX_Pkt) Handles RX.NewPkt

        ' The first packet after opening marks the device as present and raises both status events
        ' once.
        If driverStatusFlag = False Then

            driverStatusFlag = True
            COM_State = ComState.Connect
            OnConnectStatusChanged(True)
            OnDriverStatusChanged(driverStatusFlag, False)
        End If

        ' Only RS232 and client modes reset the timeout counter. In server mode, Detect_Driver
        ' does nothing when the timeout is reached.
        Select Case COM_Type
            Case ComType.RS232, ComType.TCP_Client
                Heartbeat_T = 0
            Case ComType.TCP_Server
                If Not IsNothing(mTcpClient) AndAlso mTcpClient.Connected Then
                    Try
                        Dim bytes As Byte() = Packet.GetBytes()

                        ' Packets starting with bytes 20 54 go to the UDP endpoint when it exists.
                        ' All other packets go to the TCP client.
                        If bytes(0) = &H20 AndAlso bytes(1) = &H54 AndAlso Not IsNothing(udp) Then
                            udp.Send(bytes, bytes.Length, groupEP)
                        Else
                            Dim send As NetworkStream = mTcpClient.GetStream()
                            send.Write(bytes, 0, bytes.Length)
                        End If
                    Catch e As Exception
                        ModuleUtil.DBG("stream exception", Nothing, True)
                    End Try
                End If
        End Select

        ' Subscribers get every packet in every mode, after any relaying.
        RaiseEvent NewPktReceived(Packet)
    End Sub

    ''' <summary>
    ''' In server mode no connect events are raised, so opening and closing the serial port there is
    ''' not reported to subscribers.
    ''' </summary>
    Protected Overridable Sub OnConnectStatusChanged(ByVal flag As Boolean)
        If COM_Type = ComType.RS232 OrElse COM_Type = ComType.TCP_Client Then
            RaiseEvent ConnectStatusChanged(flag)
        End If
    End Sub

    Protected Overridable Sub OnDriverStatusChanged(ByRef flag As Boolean, ByVal manualClose As Boolean)
        If COM_Type = ComType.RS232 OrElse COM_Type = ComType.TCP_Client Then
            RaiseEvent DriverStatusChanged(flag, manualClose)
        End If
    End Sub

    '新建TX/RX线程
    Private Sub Initial_Thread(ByVal Mode As ComType)
        ' TX and RX are rebuilt on every open. Through WithEvents, RX's NewPkt event calls
        ' OnNewPktReceived.
        TX = New COM_TX
        TX.SelectMode(Mode, SerialPort1)
        RX = New COM_RX
        RX.SelectMode(Mode, SerialPort1)

        ' Resets the count so a value left from an earlier link cannot close the new one at once.
        Heartbeat_T = 0
        timer1.Start()
    End Sub

    Private Sub RS232_Para_Set(ByVal RSPbuf As RS232_Para)
        ' ParBit 0–4 selects None, Odd, Even, Mark or Space. StopBit 0–3 selects None, One,
        ' OnePointFive or Two. An index outside these throws, is reported, and is rethrown to
        ' COM_Open.
        Dim ParityList() As Parity = {Parity.None, Parity.Odd, Parity.Even, Parity.Mark, Parity.Space}
        Dim Stopbit() As StopBits = {StopBits.None, StopBits.One, StopBits.OnePointFive, StopBits.Two}
        Try
            SerialPort1.BaudRate = RSPbuf.Boudrate
            SerialPort1.PortName = RSPbuf.PortName
            SerialPort1.DataBits = RSPbuf.DataBit
            SerialPort1.Parity = ParityList(RSPbuf.ParBit)
            SerialPort1.StopBits = Stopbit(RSPbuf.StopBit)
        Catch ex As Exception
            OnCOM_MSG("Set RS232 Parameter ERROR")
            Throw
        End Try
    End Sub

    Private Sub RS232_Close(ByVal Message As String, manualClose As Boolean)
        ' The timer stops first, so no tick runs Detect_COM or Detect_Driver on a half-closed
        ' port.
        timer1.Stop()
        If Not IsNothing(RX) Then
            RX.Quit()
            RX = Nothing
        End If

        If Not IsNothing(TX) Then
            TX = Nothing
        End If

        driverStatusFlag = False

        ' Raised before the port closes, and only in RS232 or client mode.
        OnDriverStatusChanged(driverStatusFlag, manualClose)

        Try
            SerialPort1.DiscardOutBuffer()
            SerialPort1.Close()

            COM_State = ComState.Disconnect
        Catch ex As Exception
            OnCOM_MSG("SerialPort Close exception")
        Finally
            ' Finally always disposes and clears SerialPort1, so the next COM_Open creates a new
            ' SerialPort.
            If Not SerialPort1 Is Nothing Then
                SerialPort1.Dispose()
            End If
            SerialPort1 = Nothing

            OnConnectStatusChanged(False)
            If Not Message = "" Then
                OnCOM_MSG(Message)
            End If
        End Try
    End Sub

    Private Sub timer1_Elapsed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timer1.Elapsed
        If COM_Type = ComType.TCP_Client Then
            '发送心跳
            clientHBCnt += timer1.Interval
            ' The counter reaches 2000 after 10 ticks of 200 ms with no send in between.
            If clientHBCnt = 2000 Then
                clientHBCnt = 0

                Try
                    Dim buf As Byte() = {&H3A, &H40, &H0, &H0, &H1, &H2, &H1, &H1}
                    clientStream.Write(buf, 0, buf.Length)
                Catch ex As Exception
                    '断开了？
                End Try

            End If
        End If

        ' Runs in every mode, but Detect_COM acts only on a connected serial port.
        Detect_COM()

        If Heart_Flag = True Then
            Detect_Driver()
        End If

    End Sub

    Private Sub Detect_COM()

        If COM_State = ComState.Connect Then
            Select Case COM_Type
                Case ComType.RS232
                    '检查串口是否存在
                    If Not SerialPort.GetPortNames().Contains(SerialPort1.PortName) Then
                        RS232_Close(SerialPort1.PortName & " disconnect", False)
                    End If
                Case ComType.TCP_Client

            End Select


        End If

    End Sub

    Private Sub Detect_Driver()
        ' Counts one per tick and closes the link at exactly 60. In server mode nothing resets the
        ' counter, so it stays at 60.
        If Heartbeat_T = HeartBeat_Timeout Then
            Select Case COM_Type
                Case ComType.RS232
                    RS232_Close("", False)
                Case ComType.TCP_Server

                Case ComType.TCP_Client
                    CloseTCPClient()
            End Select
        Else
            Heartbeat_T += 1
        End If
    End Sub

    Private Sub UdpReceiving()
        Dim buffer(4095) As Byte

        While True
            ' Datagrams are read only while the link is connected. Until then the thread sleeps,
            ' and it returns once udp is cleared.
            If COM_State <> COM_Main.ComState.Connect Then
                '客户端已关闭
                If IsNothing(udp) Then Return
                Thread.Sleep(50)
            Else
                Try
                    ' Blocks until a datagram arrives. Closing udp in CloseTCPClient makes this
                    ' throw, which ends the thread.
                    Dim datagram As Byte() = udp.Receive(groupEP)
                    ' Each datagram is parsed as one whole frame and then handled like a TCP
                    ' packet, which also resets Heartbeat_T.
                    Dim p As RX_Pkt = New RX_Pkt(datagram)

                    OnNewPktReceived(p)
                Catch ex As Exception
                    ModuleUtil.DBG("udp exception", Nothing, True)
                    Return

                End Try

            End If
        End While
    End Sub

End Class
