''' <summary>The TCP bridge server and the TCP client, on loopback.</summary>
Public Class BridgeTests
    Private Const TcpPort As Integer = 47310

    Private Shared Function Handshake(port As Integer, ByRef client As TcpClient) As Byte()
        client = New TcpClient("127.0.0.1", port)
        ' Seven bytes, the length the assertions below expect a handshake packet to have; the loop
        ' keeps reading because one Read may return fewer bytes than asked.
        Dim bytes(6) As Byte
        Dim pos As Integer = 0
        client.GetStream().ReadTimeout = 5000
        Do While pos < bytes.Length
            pos += client.GetStream().Read(bytes, pos, bytes.Length - pos)
        Loop
        Return bytes
    End Function

    <Fact>
    Public Sub BridgeCarriesFramesAndPacketsBetweenClientAndDrive()
        Using cable As New VirtualCable
            Dim server As New TestLink With {.UDP_Address = "127.0.0.1"}
            ' Holding TcpPort + 2 with another listener makes the first start meet a port in use,
            ' and any exception from it is swallowed; the test only requires that a later start on
            ' a free port still works.
            Dim busy As New TcpListener(IPAddress.Any, TcpPort + 2)
            busy.Start()
            Try
                server.StartTCPServer(TestLink.Para(cable.PortName), TcpPort + 2)
            Catch ex As Exception
            End Try
            busy.Stop()
            server.StartTCPServer(TestLink.Para(cable.PortName), TcpPort)
            Assert.True(server.WaitFor("TCP True"))

            Dim client As New TestLink
            client.StartTCPClient("127.0.0.1", TcpPort)
            Assert.True(client.WaitFor("Connect True"))

            ' Write (access 2) to index &H607C, sub-index 0, with Len 4 and four data bytes: 6 + 4
            ' = 10 bytes in all.
            Dim frame As Byte() = {&H3A, &H60, &H7C, &H0, &H2, &H4, &HD2, &H4, &H0, &H0}
            client.SendData(frame)
            Assert.Equal(frame, cable.Receive(frame.Length))
            Thread.Sleep(300)
            ' After 300 ms nothing more has reached the drive end, so the bridge passed the frame
            ' on exactly once.
            Assert.Equal(0, cable.Drive.BytesToRead)

            ' WriteOK reply in the drive's layout: access 8 followed by a two-byte little-endian
            ' length of 0 and no data.
            cable.Send(&H3A, &H60, &H7C, &H0, &H8, &H0, &H0)
            Dim answer As COM_Main.RX_Pkt = client.NextPacket()
            Assert.Equal({CByte(&H60), CByte(&H7C), CByte(&H8)}, {answer.MSB, answer.LSB, CByte(answer.Access)})
            ' Heartbeat in the same layout: index &H2054, ReadOK (4), length 4, and counter 1
            ' stored little-endian, so Data(0) is 1.
            cable.Send(&H3A, &H20, &H54, &H0, &H4, &H4, &H0, &H1, &H0, &H0, &H0)
            Dim heartbeat As COM_Main.RX_Pkt = client.NextPacket()
            Assert.Equal({CByte(&H20), CByte(&H54), CByte(1)}, {heartbeat.MSB, heartbeat.LSB, heartbeat.Data(0)})

            Dim second As TcpClient = Nothing
            ' While the first client holds the bridge, a second connection is answered with the
            ' ConnectError packet.
            Assert.Equal(New COM_Main.RX_Pkt(COM_Main.ComState.ConnectError).GetBytes(), Handshake(TcpPort, second))
            second.Close()

            client.CloseTCPClient()
            Assert.True(client.WaitFor("Connect False"))
            Thread.Sleep(300)
            Dim third As TcpClient = Nothing
            ' Once the first client has closed, a new connection receives the Connect packet.
            Assert.Equal(New COM_Main.RX_Pkt(COM_Main.ComState.Connect).GetBytes(), Handshake(TcpPort, third))

            server.CloseTCPServer()
            Assert.True(server.WaitFor("TCP False"))
            Assert.Equal(COM_Main.ComState.Disconnect, server.COM_State)
            third.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RefusedClientWaitsIdleUntilClosed()
        Dim bridge As New TcpListener(IPAddress.Loopback, TcpPort + 4)
        bridge.Start()
        Dim client As New TestLink
        client.StartTCPClient("127.0.0.1", TcpPort + 4)
        Using accepted As TcpClient = bridge.AcceptTcpClient()
            Dim refusal As Byte() = New COM_Main.RX_Pkt(COM_Main.ComState.ConnectError).GetBytes()
            accepted.GetStream().Write(refusal, 0, refusal.Length)
            Thread.Sleep(500)
            ' The 500 ms sleep before this lets the refusal arrive; over the next second the
            ' refused client may use at most 500 ms of CPU, so it must not spin while idle.
            Dim cpu As TimeSpan = Process.GetCurrentProcess().TotalProcessorTime
            Thread.Sleep(1000)
            Assert.InRange((Process.GetCurrentProcess().TotalProcessorTime - cpu).TotalMilliseconds, 0, 500)
        End Using
        client.CloseTCPClient()
        bridge.Stop()
    End Sub
End Class
