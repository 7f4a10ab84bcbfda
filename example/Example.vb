''' <summary>
''' The library's example: reads (and, given VALUE, first writes) one object of the drive over
''' the serial link or through a TCP bridge, or runs that bridge until Enter or end of input.
'''   Example serial PORT OBJECT [VALUE]
'''   Example server PORT TCPPORT UDPADDRESS
'''   Example client HOST TCPPORT OBJECT [VALUE]
''' OBJECT is an ODList member name. Prints each event and each packet that the link raises.
''' </summary>
Module Example
    ''' <summary>
    ''' Subclass of COM_Main that turns the link's events into console lines and two signals: Main
    ''' waits on Connected and Heartbeat, and Request takes the drive's replies from Answers in
    ''' arrival order.
    ''' </summary>
    Private Class DriveLink
        Inherits COM_Main
        ''' <summary>Packets other than the heartbeat buffer (&amp;H2054), in order of arrival.</summary>
        Public ReadOnly Answers As New BlockingCollection(Of RX_Pkt)
        ''' <summary>
        ''' Set by the first ConnectStatusChanged(True) and never reset in this class; only the
        ''' client branch of Main waits on it, for up to 3 seconds.
        ''' </summary>
        Public ReadOnly Connected As New ManualResetEvent(False)
        Public ReadOnly Heartbeat As New ManualResetEvent(False)

        Public Sub New()
            ' The handlers are attached in the constructor, so they are in place before Main opens
            ' the port or starts the TCP client or server.
            AddHandler ConnectStatusChanged, Sub(flag)
                                                 Console.WriteLine("ConnectStatusChanged " & flag)
                                                 If flag Then Connected.Set()
                                             End Sub
            AddHandler DriverStatusChanged, Sub(flag, manualClose) Console.WriteLine("DriverStatusChanged " & flag & " " & manualClose)
            AddHandler TCPStatus, Sub(flag) Console.WriteLine("TCPStatus " & flag)
            AddHandler NewPktReceived, AddressOf Link_NewPktReceived
        End Sub

        Private Sub Link_NewPktReceived(Packet As RX_Pkt)
            Console.WriteLine(Packet.ToString())
            ' &H20 and &H54 together form &H2054, so only that buffer sets Heartbeat; a packet
            ' with any other MSB/LSB pair goes to Answers.
            If Packet.MSB = &H20 AndAlso Packet.LSB = &H54 Then
                Heartbeat.Set()
            Else
                ' A reply that arrives after Request stopped waiting stays queued, and the next
                ' TryTake returns it before any newer packet.
                Answers.Add(Packet)
            End If
        End Sub

        Protected Overrides Sub OnCOM_MSG(Message As String)
            Console.WriteLine(Message)
        End Sub
    End Class

    ''' <summary>
    ''' Returns 0 when the chosen mode ran, 1 when the port, the TCP connection or the bridge
    ''' refused, and 2 with the usage lines when the mode or argument count does not fit.
    ''' </summary>
    Function Main(args As String()) As Integer
        Dim link As New DriveLink
        Dim mode As String = If(args.Length > 0, args(0), "")
        If mode = "serial" AndAlso args.Length >= 3 Then
            Try
                link.COM_Open(Para(args(1)))
            Catch ex As Exception
                Console.WriteLine("Refused: " & args(1) & " (" & ex.Message & ")")
                Return 1
            End Try
            Access(link, args(2), If(args.Length > 3, args(3), Nothing))
            link.COM_Close(True)
        ElseIf mode = "server" AndAlso args.Length >= 4 Then
            link.UDP_Address = args(3)
            link.StartTCPServer(Para(args(1)), CInt(args(2)))
            ' Blocks until Enter or end of input; ReadLine returns Nothing at end of input, which
            ' also ends the server.
            Console.ReadLine()
            link.CloseTCPServer()
        ElseIf mode = "client" AndAlso args.Length >= 4 Then
            Try
                link.StartTCPClient(args(1), CInt(args(2)))
            Catch ex As Exception
                Console.WriteLine("Refused: " & args(1) & ":" & args(2) & " (" & ex.Message & ")")
                Return 1
            End Try
            If Not link.Connected.WaitOne(3000) Then
                Console.WriteLine("Refused by the bridge")
                link.CloseTCPClient()
                Return 1
            End If
            Access(link, args(3), If(args.Length > 4, args(4), Nothing))
            If Not link.Heartbeat.WaitOne(5000) Then Console.WriteLine("No heartbeat-buffer packet")
            link.CloseTCPClient()
        Else
            Console.WriteLine("Example serial PORT OBJECT [VALUE]")
            Console.WriteLine("Example server PORT TCPPORT UDPADDRESS")
            Console.WriteLine("Example client HOST TCPPORT OBJECT [VALUE]")
            Return 2
        End If
        Return 0
    End Function

    Private Function Para(portName As String) As COM_Main.RS232_Para
        Return New COM_Main.RS232_Para With {.Boudrate = 115200, .PortName = portName, .DataBit = 8, .ParBit = 0, .StopBit = 1}
    End Function

    ''' <summary>Looks OBJECT up in the object dictionary, writes VALUE when given, then reads it back.</summary>
    Private Sub Access(link As DriveLink, name As String, value As String)
        ' Enum.Parse throws on a name that is not in ODList. Access treats the value as index *
        ' 256 + sub-index: &H325003 gives index &H3250 and sub-index 3.
        Dim address As UInteger = CUInt([Enum].Parse(GetType(ODList), name))
        Dim index As Integer = address \ 256
        Dim subIndex As Integer = address Mod 256
        Dim cell As Table.CELL = Table.Instance.Index_LUT(index)
        ' Throws when subIndex is above the cell's EntrySize, because DataType has EntrySize + 1
        ' slots.
        Dim type As Table.DType = cell.DataType(subIndex)
        Console.WriteLine(name & ": " & cell.Name & " " & type.ToString())

        If value IsNot Nothing Then Request(link, index, subIndex, COM_Main.AccessFlag.Write, Encode(value, type))
        Request(link, index, subIndex, COM_Main.AccessFlag.Read, {})
    End Sub

    Private Sub Request(link As DriveLink, index As Integer, subIndex As Integer, access As COM_Main.AccessFlag, data As Byte())
        ' Frame layout: &H3A, index high and low byte, sub-index, access flag, data length in one
        ' byte, then the data. Index &H3250 with sub-index 3 gives 3A 32 50 03 before the flag.
        Dim frame As New List(Of Byte) From {&H3A, index >> 8, index And &HFF, subIndex, access, data.Length}
        frame.AddRange(data)
        link.SendData(frame.ToArray())
        Dim answer As COM_Main.RX_Pkt = Nothing
        ' The answer is only taken off the queue; its content is printed by the packet handler and
        ' not checked here.
        If Not link.Answers.TryTake(answer, 3000) Then Console.WriteLine("No answer to " & access.ToString())
    End Sub

    ''' <summary>VALUE little-endian in the size of the DataType; a string type as ASCII.</summary>
    Private Function Encode(value As String, type As Table.DType) As Byte()
        Dim size As Integer
        Select Case type
            Case Table.DType.Datatype_u8, Table.DType.Datatype_i8, Table.DType.Datatype_Char
                size = 1
            Case Table.DType.Datatype_u16, Table.DType.Datatype_i16
                size = 2
            Case Table.DType.Datatype_u32, Table.DType.Datatype_i32
                size = 4
            Case Table.DType.Datatype_float
                Return BitConverter.GetBytes(CSng(value))
            Case Else
                Return Encoding.ASCII.GetBytes(value)
        End Select
        ' CLng parses the text and Take keeps the low size bytes: "-2" as i16 gives FE FF, and
        ' "300" as u8 keeps only &H2C.
        Return BitConverter.GetBytes(CLng(value)).Take(size).ToArray()
    End Function
End Module
