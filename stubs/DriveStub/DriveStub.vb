''' <summary>
''' Stand-in for the servo drive (a TMS320F28335 device that these machines lack). It opens the
''' far end of the virtual cable (stubs/cable.sh) and answers each host frame
''' (&amp;H3A, MSB, LSB, SubIndex, Access, Len, Data(Len)) with &amp;H3A and an RX_Pkt layout:
''' Write stores the data under (index, sub-index) and answers WriteOK; Read answers ReadOK with
''' the stored data, or ODNotExist for an object never written. Once a second it sends the
''' heartbeat buffer (index &amp;H2054, ReadOK, a 4-byte counter).
''' Run: mono DriveStub.exe /tmp/drive
''' </summary>
Module DriveStub
    Private Port As SerialPort
    Private ReadOnly Store As New Dictionary(Of Integer, Byte())
    Private Counter As UInteger = 0
    Private Heartbeat As Timer

    Sub Main(args As String())
        Port = New SerialPort(args(0))
        Port.Open()
        Console.WriteLine("Drive stand-in on " & args(0))
        Heartbeat = New Timer(AddressOf SendHeartbeat, Nothing, 1000, 1000)
        Dim buffer As New List(Of Byte)
        Dim data(4095) As Byte
        Do
            Dim count As Integer = Port.BytesToRead
            If count = 0 Then
                Thread.Sleep(10)
                Continue Do
            End If
            count = Port.Read(data, 0, Math.Min(count, data.Length))
            buffer.AddRange(data.Take(count))
            Do
                Dim start As Integer = buffer.IndexOf(&H3A)
                If start < 0 Then buffer.Clear()
                If start > 0 Then buffer.RemoveRange(0, start)
                If buffer.Count < 6 OrElse buffer.Count < 6 + buffer(5) Then Exit Do
                Dim frame As Byte() = buffer.GetRange(0, 6 + buffer(5)).ToArray()
                buffer.RemoveRange(0, frame.Length)
                Answer(frame)
            Loop
        Loop
    End Sub

    Private Sub Answer(frame As Byte())
        Dim key As Integer = (frame(1) << 16) Or (frame(2) << 8) Or frame(3)
        Dim value As Byte() = frame.Skip(6).ToArray()
        Select Case frame(4)
            Case 2 'Write
                Store(key) = value
                Send(frame(1), frame(2), frame(3), 8, {})
            Case 1 'Read
                If Store.TryGetValue(key, value) Then
                    Send(frame(1), frame(2), frame(3), 4, value)
                Else
                    Send(frame(1), frame(2), frame(3), &H30, {})
                End If
        End Select
    End Sub

    Private Sub SendHeartbeat(state As Object)
        Counter += 1UI
        Send(&H20, &H54, 0, 4, BitConverter.GetBytes(Counter))
    End Sub

    Private Sub Send(msb As Byte, lsb As Byte, subIndex As Byte, access As Byte, data As Byte())
        Dim packet As New List(Of Byte) From {&H3A, msb, lsb, subIndex, access}
        packet.AddRange(BitConverter.GetBytes(CUShort(data.Length)))
        packet.AddRange(data)
        SyncLock Port
            Port.Write(packet.ToArray(), 0, packet.Count)
        End SyncLock
    End Sub
End Module
