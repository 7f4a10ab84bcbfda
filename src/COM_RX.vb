''' <summary>
''' Receive side of the serial link: a thread reads the port and raises NewPkt once for each whole
''' frame from the drive (&amp;H3A, then the RX_Pkt layout). Bytes before &amp;H3A are skipped and a
''' frame split over several reads is joined.
''' </summary>
Public Class COM_RX
    Public Event NewPkt(ByVal Packet As COM_Main.RX_Pkt)
    Private Const Frame_Head As Byte = &H3A
    Private Port As SerialPort
    Private RX_Thread As Thread
    Private Quit_Flag As Boolean = False
    Private buffer As New List(Of Byte)

    '启动接收线程
    Public Sub SelectMode(ByVal Mode As COM_Main.ComType, ByVal Port As SerialPort)
        Me.Port = Port
        RX_Thread = New Thread(AddressOf Receiving)
        RX_Thread.IsBackground = True
        RX_Thread.Start()
    End Sub

    '停止接收线程; 在接收线程自己的事件处理中调用时不等待
    Public Sub Quit()
        Quit_Flag = True
        If Not IsNothing(RX_Thread) AndAlso Thread.CurrentThread IsNot RX_Thread Then
            RX_Thread.Join()
        End If
    End Sub

    Private Sub Receiving()
        Dim data(4095) As Byte
        Do Until Quit_Flag
            Try
                Dim count As Integer = Port.BytesToRead
                If count > 0 Then
                    count = Port.Read(data, 0, Math.Min(count, data.Length))
                    buffer.AddRange(data.Take(count))
                    Parse()
                Else
                    Thread.Sleep(10)
                End If
            Catch ex As Exception
                Thread.Sleep(10)
            End Try
        Loop
    End Sub

    Private Sub Parse()
        Do Until Quit_Flag
            Dim start As Integer = buffer.IndexOf(Frame_Head)
            If start < 0 Then
                buffer.Clear()
                Return
            End If
            buffer.RemoveRange(0, start)
            If buffer.Count < 7 Then Return
            Dim frameLen As Integer = 7 + buffer(5) + buffer(6) * 256
            If buffer.Count < frameLen Then Return
            Dim packet As New COM_Main.RX_Pkt(buffer.GetRange(1, frameLen - 1).ToArray())
            buffer.RemoveRange(0, frameLen)
            RaiseEvent NewPkt(packet)
        Loop
    End Sub
End Class
