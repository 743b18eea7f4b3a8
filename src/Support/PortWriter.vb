Namespace Support
''' <summary>
''' Carries one write to the serial port onto the thread that FrmMain.WriteAsync starts.
''' </summary>
Friend Class PortWriter
    Public Port As System.IO.Ports.SerialPort
    Public Text As String

    ''' <summary>
    ''' Writes hold the port's lock, so two commands sent at once never interleave on the wire;
    ''' which of them goes first is still up to their threads.
    ''' </summary>
    Public Sub WriteText()
        SyncLock Port
            Port.Write(Text)
        End SyncLock
    End Sub
End Class
End Namespace
