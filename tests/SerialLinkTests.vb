''' <summary>The serial link and its supervision, over a socat pair.</summary>
Public Class SerialLinkTests
    <Fact>
    Public Sub LinkSendsFramesAndRaisesPacketsAndEvents()
        Using cable As New VirtualCable
            Dim link As New TestLink
            link.COM_Open(TestLink.Para(cable.PortName))
            ' The drive has sent nothing yet, so opening the port alone raises
            ' ConnectStatusChanged(True).
            Assert.True(link.WaitFor("Connect True"))

            Dim frame As Byte() = {&H3A, &H60, &H7C, &H0, &H2, &H4, &HD2, &H4, &H0, &H0}
            link.SendData(frame)
            ' SendData writes the frame unchanged, and the far end reads exactly its bytes.
            Assert.Equal(frame, cable.Receive(frame.Length))

            ' 0x3A starts a received frame. MSB, LSB, SubIndex, access, a two-byte little-endian
            ' length (4) and the data follow it.
            cable.Send(&H3A, &H60, &H7C, &H0, &H4, &H4, &H0, &HD2, &H4, &H0, &H0)
            Dim packet As COM_Main.RX_Pkt = link.NextPacket()
            Assert.Equal({CByte(&H60), CByte(&H7C), CByte(0)}, {packet.MSB, packet.LSB, packet.SubIndex})
            Assert.Equal(COM_Main.AccessFlag.ReadOK, packet.Access)
            Assert.Equal({CByte(&HD2), CByte(&H4), CByte(0), CByte(0)}, packet.Data)
            ' The first packet from the drive turns the driver status on, with manualClose False.
            Assert.True(link.WaitFor("Driver True False"))

            ' Closing with True is reported as a manual close in DriverStatusChanged before the
            ' connection drops.
            link.COM_Close(True)
            Assert.True(link.WaitFor("Driver False True"))
            Assert.True(link.WaitFor("Connect False"))
        End Using
    End Sub

    <Fact>
    Public Sub ReceiverSkipsNoiseJoinsSplitFramesAndSeparatesJoinedOnes()
        Using cable As New VirtualCable
            Dim link As New TestLink
            link.COM_Open(TestLink.Para(cable.PortName))
            ' 0x55 0x00 is noise before the 0x3A start byte. This write ends the first frame after
            ' its SubIndex, and the pause makes its rest arrive in a later read, followed by a
            ' complete zero-length frame.
            cable.Send(&H55, &H0, &H3A, &H20, &H54, &H0)
            Thread.Sleep(200)
            cable.Send(&H4, &H1, &H0, &H7, &H3A, &H60, &H64, &H0, &H30, &H0, &H0)

            Dim first As COM_Main.RX_Pkt = link.NextPacket()
            Assert.Equal({CByte(&H20), CByte(&H54), CByte(&H4)}, {first.MSB, first.LSB, CByte(first.Access)})
            Assert.Equal({CByte(7)}, first.Data)
            Dim second As COM_Main.RX_Pkt = link.NextPacket()
            Assert.Equal({CByte(&H60), CByte(&H64), CByte(&H30)}, {second.MSB, second.LSB, CByte(second.Access)})
            Assert.Empty(second.Data)
            ' Only the two frames may be raised, so the noise yields no packet.
            Assert.Equal(0, link.Packets.Count)
            link.COM_Close(True)
        End Using
    End Sub

    <Fact>
    Public Sub PortNameThatDoesNotExistIsRefused()
        Dim link As New TestLink
        ' VirtualCable numbers start at 91, so ttyUSB89 never exists and COM_Open must throw.
        Assert.ThrowsAny(Of Exception)(Sub() link.COM_Open(TestLink.Para("/dev/ttyUSB89")))
    End Sub

    <Fact>
    Public Sub SupervisionClosesTheLinkWhenTheCableVanishesOrTheDriveFallsSilent()
        Using cable As New VirtualCable
            Dim link As New TestLink
            link.COM_Open(TestLink.Para(cable.PortName))
            ' Killing socat removes the port. Supervision then reports the driver off with
            ' manualClose False, and OnCOM_MSG reports the port name followed by " disconnect".
            cable.Unplug()
            Assert.True(link.WaitFor("Driver False False"))
            Assert.True(link.WaitFor(cable.PortName & " disconnect"))
            ' SendData on the closed link must return without throwing.
            link.SendData({&H3A, &H60, &H7C, &H0, &H1, &H0})
        End Using

        Using cable As New VirtualCable
            Dim link As New TestLink
            link.COM_Open(TestLink.Para(cable.PortName))
            ' A short heartbeat period while the drive stays silent makes supervision close the
            ' link without a manual close.
            COM_Main.Heartbeat_T = 50
            Assert.True(link.WaitFor("Driver False False"))
            Assert.True(link.WaitFor("Connect False"))
        End Using
    End Sub
End Class
