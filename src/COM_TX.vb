''' <summary>
''' Send side of the serial link: writes each host frame to the port that COM_Main opened.
''' </summary>
Public Class COM_TX
    Private Port As SerialPort

    Public Sub SelectMode(ByVal Mode As COM_Main.ComType, ByVal Port As SerialPort)
        Me.Port = Port
    End Sub

    Public Sub SendData(ByVal databuff() As Byte)
        Port.Write(databuff, 0, databuff.Length)
    End Sub
End Class
