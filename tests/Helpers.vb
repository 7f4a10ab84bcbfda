' The links share COM_Main.Heartbeat_T, so the tests that open one run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>A caller's link: records each event, OnCOM_MSG message and packet that COM_Main raises.</summary>
Friend Class TestLink
    Inherits COM_Main
    Public ReadOnly Packets As New BlockingCollection(Of RX_Pkt)
    Public ReadOnly Events As New BlockingCollection(Of String)

    Public Sub New()
        AddHandler ConnectStatusChanged, Sub(flag) Events.Add("Connect " & flag)
        AddHandler DriverStatusChanged, Sub(flag, manualClose) Events.Add("Driver " & flag & " " & manualClose)
        AddHandler TCPStatus, Sub(flag) Events.Add("TCP " & flag)
        AddHandler NewPktReceived, Sub(packet) Packets.Add(packet)
    End Sub

    Protected Overrides Sub OnCOM_MSG(Message As String)
        Events.Add(Message)
    End Sub

    ''' <summary>Takes events until one equals text; False after 5 s without it.</summary>
    Public Function WaitFor(text As String) As Boolean
        Dim seen As String = Nothing
        Do While Events.TryTake(seen, 5000)
            If seen = text Then Return True
        Loop
        Return False
    End Function

    Public Function NextPacket() As RX_Pkt
        Dim packet As RX_Pkt = Nothing
        Assert.True(Packets.TryTake(packet, 5000), "no packet")
        Return packet
    End Function

    Public Shared Function Para(portName As String) As RS232_Para
        Return New RS232_Para With {.Boudrate = 115200, .PortName = portName, .DataBit = 8, .ParBit = 0, .StopBit = 1}
    End Function
End Class

''' <summary>
''' A socat pty pair: PortName (/dev/ttyUSB9x) for the link, and Drive, the far end, where the test
''' does the drive's part. Needs MONO_CONFIG from stubs/cable.sh.
''' </summary>
Friend Class VirtualCable
    Implements IDisposable
    Private Shared Count As Integer = 90
    Public ReadOnly PortName As String
    Public ReadOnly Drive As SerialPort
    Private ReadOnly Socat As Process

    Public Sub New()
        Dim n As Integer = Interlocked.Increment(Count)
        PortName = "/dev/ttyUSB" & n
        Dim farEnd As String = "/tmp/GUICmd28335-drive" & n
        Socat = Process.Start("socat", "pty,raw,echo=0,link=" & PortName & " pty,raw,echo=0,link=" & farEnd)
        Dim waited As Integer = 0
        Do Until File.Exists(PortName) AndAlso File.Exists(farEnd)
            Thread.Sleep(20)
            waited += 20
            If waited > 5000 Then Throw New TimeoutException("socat")
        Loop
        Drive = New SerialPort(farEnd) With {.ReadTimeout = 5000}
        Drive.Open()
    End Sub

    Public Sub Send(ParamArray bytes As Byte())
        Drive.Write(bytes, 0, bytes.Length)
    End Sub

    Public Function Receive(count As Integer) As Byte()
        Dim bytes(count - 1) As Byte
        Dim pos As Integer = 0
        Do While pos < count
            pos += Drive.Read(bytes, pos, count - pos)
        Loop
        Return bytes
    End Function

    ''' <summary>Ends socat as a pulled cable would end the port: the links vanish.</summary>
    Public Sub Unplug()
        If Socat.HasExited Then Return
        Process.Start("kill", Socat.Id.ToString()).WaitForExit()
        Socat.WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Drive.Close()
        Unplug()
    End Sub
End Class
