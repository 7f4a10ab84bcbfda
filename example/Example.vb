''' <summary>
''' The library's example: reads (and, given VALUE, first writes) one object of the drive.
'''   Example serial PORT OBJECT [VALUE]
''' OBJECT is an ODList member name. Prints each event and each packet that the link raises.
''' </summary>
Module Example
    Private Class DriveLink
        Inherits COM_Main
        ''' <summary>Packets other than the heartbeat buffer (&amp;H2054), in order of arrival.</summary>
        Public ReadOnly Answers As New BlockingCollection(Of RX_Pkt)

        Public Sub New()
            AddHandler ConnectStatusChanged, Sub(flag) Console.WriteLine("ConnectStatusChanged " & flag)
            AddHandler DriverStatusChanged, Sub(flag, manualClose) Console.WriteLine("DriverStatusChanged " & flag & " " & manualClose)
            AddHandler TCPStatus, Sub(flag) Console.WriteLine("TCPStatus " & flag)
            AddHandler NewPktReceived, AddressOf Link_NewPktReceived
        End Sub

        Private Sub Link_NewPktReceived(Packet As RX_Pkt)
            Console.WriteLine(Packet.ToString())
            If Not (Packet.MSB = &H20 AndAlso Packet.LSB = &H54) Then Answers.Add(Packet)
        End Sub

        Protected Overrides Sub OnCOM_MSG(Message As String)
            Console.WriteLine(Message)
        End Sub
    End Class

    Function Main(args As String()) As Integer
        If args.Length < 3 OrElse args(0) <> "serial" Then
            Console.WriteLine("Example serial PORT OBJECT [VALUE]")
            Return 2
        End If
        Dim link As New DriveLink
        Try
            link.COM_Open(New COM_Main.RS232_Para With {.Boudrate = 115200, .PortName = args(1), .DataBit = 8, .ParBit = 0, .StopBit = 1})
        Catch ex As Exception
            Console.WriteLine("Refused: " & args(1) & " (" & ex.Message & ")")
            Return 1
        End Try
        Access(link, args(2), If(args.Length > 3, args(3), Nothing))
        link.COM_Close(True)
        Return 0
    End Function

    ''' <summary>Looks OBJECT up in the object dictionary, writes VALUE when given, then reads it back.</summary>
    Private Sub Access(link As DriveLink, name As String, value As String)
        Dim address As UInteger = CUInt([Enum].Parse(GetType(ODList), name))
        Dim index As Integer = address \ 256
        Dim subIndex As Integer = address Mod 256
        Dim cell As Table.CELL = Table.Instance.Index_LUT(index)
        Dim type As Table.DType = cell.DataType(subIndex)
        Console.WriteLine(name & ": " & cell.Name & " " & type.ToString())

        If value IsNot Nothing Then Request(link, index, subIndex, COM_Main.AccessFlag.Write, Encode(value, type))
        Request(link, index, subIndex, COM_Main.AccessFlag.Read, {})
    End Sub

    Private Sub Request(link As DriveLink, index As Integer, subIndex As Integer, access As COM_Main.AccessFlag, data As Byte())
        Dim frame As New List(Of Byte) From {&H3A, index >> 8, index And &HFF, subIndex, access, data.Length}
        frame.AddRange(data)
        link.SendData(frame.ToArray())
        Dim answer As COM_Main.RX_Pkt = Nothing
        If Not link.Answers.TryTake(answer, 3000) Then Console.WriteLine("No answer to " & access.ToString())
    End Sub

    ''' <summary>VALUE little-endian in the size of the DataType; a string type as ASCII.</summary>
    Private Function Encode(value As String, type As Table.DType) As Byte()
        Select Case type
            Case Table.DType.Datatype_u8, Table.DType.Datatype_i8, Table.DType.Datatype_Char
                Return BitConverter.GetBytes(CLng(value)).Take(1).ToArray()
            Case Table.DType.Datatype_u16, Table.DType.Datatype_i16
                Return BitConverter.GetBytes(CLng(value)).Take(2).ToArray()
            Case Table.DType.Datatype_u32, Table.DType.Datatype_i32
                Return BitConverter.GetBytes(CLng(value)).Take(4).ToArray()
            Case Table.DType.Datatype_float
                Return BitConverter.GetBytes(CSng(value))
            Case Else
                Return Encoding.ASCII.GetBytes(value)
        End Select
    End Function
End Module
