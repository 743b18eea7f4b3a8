Namespace Support
''' <summary>
''' Carries one write to the serial port onto the thread that FrmMain.WriteAsync starts.
''' </summary>
Friend Class PortWriter
    Public Port As System.IO.Ports.SerialPort
    Public Text As String

    Public Sub WriteText()
        Port.Write(Text)
    End Sub
End Class
End Namespace
