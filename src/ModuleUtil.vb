''' <summary>
''' Helpers of the link: work on the thread pool, and debug lines to a file or to the debug
''' output. The debug helpers never throw into their caller.
''' </summary>
Public Module ModuleUtil
    Private ReadOnly FileLock As New Object

    Public Sub QueueWork(ByVal work As WaitCallback, ByVal state As Object)
        ThreadPool.QueueUserWorkItem(work, state)
    End Sub

    ''' <summary>Writes the message, with x after it when given, as one line to fileName.</summary>
    Public Sub FDBG(ByVal message As String, ByVal fileName As String, ByVal append As Boolean, ByVal timeStamp As Boolean, ByVal x As Object)
        Try
            SyncLock FileLock
                Using writer As New StreamWriter(fileName, append)
                    writer.WriteLine(DebugLine(message, x, timeStamp))
                End Using
            End SyncLock
        Catch
        End Try
    End Sub

    ''' <summary>Writes the message, with x after it when given, to the debug output.</summary>
    Public Sub DBG(ByVal message As String, ByVal x As Object, ByVal timeStamp As Boolean)
        Try
            Debug.WriteLine(DebugLine(message, x, timeStamp))
        Catch
        End Try
    End Sub

    Private Function DebugLine(ByVal message As String, ByVal x As Object, ByVal timeStamp As Boolean) As String
        Dim line As String = message
        If Not IsNothing(x) Then line = line & " " & x.ToString()
        If timeStamp Then line = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss.fff") & " " & line
        Return line
    End Function
End Module
