' Handles the serial connection for the configuration form: loading saved port settings, opening
' and closing the port, splitting received text into frames, and sending device commands built
' from user input. Connecting opens _serialPort and then starts a background thread running
' ReceiveLoop, and _readLoopEnabled controls that loop. The flag is set before the thread starts
' and cleared before the port is closed, both on disconnect and on form closing. Each button
' handler checks its input first, then either sends a command through SendCommand or writes
' straight to the port with WriteAsync.
Imports System.Threading
Imports IfaceConfig.Support

Partial Public Class FrmMain
    Inherits Form

    ''' <summary>
    ''' Returns the text that follows the first marker character in rcvBuffer, and returns the text
    ''' before that marker through msg. Buffers of 20 characters or fewer are returned whole with
    ''' msg left empty. If a longer buffer has no marker, the result is "" and msg holds the entire
    ''' buffer.
    ''' </summary>
    Private Function ExtractFrame(rcvBuffer As String, ByRef msg As String) As String
        Dim BufferLength As Integer
        Dim Position As Integer
        Dim c As String

        ' msg and the result are reset first so that no earlier value leaks out on any path,
        ' including the path where no marker is found.
        BufferLength = Len(rcvBuffer)
        msg = ""
        ExtractFrame = ""

        '   > extract start of the frame
        If BufferLength > 20 Then
            ' Each character is checked in turn. Those before the first resource 4305 marker are
            ' appended to msg.
            For Position = 1 To BufferLength
                ' Mid is 1-based, so Position also serves as the 0-based index of the character
                ' just after the marker.
                c = Mid(rcvBuffer, Position, 1)
                If (c <> ResourceStrings.ReadString(4305)) Then
                    msg = msg + c
                Else
                    ' This returns everything after the marker. For example, with a length of 50
                    ' and the marker at 40, this is Substring(40), the last 10 characters.
                    ExtractFrame = rcvBuffer.Substring(Position)
                    Exit For
                End If
            Next
        Else
            ExtractFrame = rcvBuffer
        End If
    End Function

    Private Sub FrmMain_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The flag is cleared before the port is discarded and closed so the receive loop stops
        ' using the port first.
        _readLoopEnabled = False
        If _serialPort.IsOpen Then
            _serialPort.DiscardInBuffer()
            _serialPort.DiscardOutBuffer()
            Try
                _serialPort.Close()
            Catch ex As Exception
                Dim ErrMsg As String
                ' Inside the Catch block, the VB Err object holds the number and description of
                ' the exception thrown by Close.
                ErrMsg = Err.Number & ControlChars.CrLf & ControlChars.CrLf & Err.Description
                ErrorLog.LogMessage(ErrMsg)
            End Try
        End If
        ' Lets pending window messages and events run before the port object is disposed and the
        ' log is closed.
        Application.DoEvents()
        _serialPort.Dispose()
        ErrorLog.Close()
    End Sub

    Private Sub FrmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ErrorLog.Initialize(True, True)
        Dim savedBaudRate, savedPortName, portName As String

        ' The port list starts with the fixed entries "USB" and "COM", followed by the names
        ' reported by the system.
        With ComboSerialPorts
            .Items.Add("USB")
            .Items.Add("COM")
            'Populate SERIAL PORT status with values from serial port
            For Each portName In IO.Ports.SerialPort.GetPortNames
                ComboSerialPorts.Items.Add(portName)
            Next
        End With


        With ComboBaudRate
            .Items.Add("9600")
            .Items.Add("14400")
            .Items.Add("19200")
            .Items.Add("28800")
            .Items.Add("38400")
            .Items.Add("57600")
            .Items.Add("115200")
            .Text = "9600"
        End With

        ComboNewBaudrate.SelectedIndex = 5
        ComboAutoCorrectionType.SelectedIndex = 0
        ComboKeypadType.SelectedIndex = 0
        ' Saved values come from the VB application settings store under the "Devices" section. An
        ' empty string means nothing was saved yet, so the defaults "USB" and "9600" are used.
        savedPortName = GetSetting(Application.ProductName, "Devices", "PortName", "")
        If savedPortName = "" Then
            ComboSerialPorts.Text = "USB"
        Else
            ComboSerialPorts.Text = savedPortName
        End If
        savedBaudRate = GetSetting(Application.ProductName, "Devices", "PortBaud", "")
        If savedBaudRate = "" Then
            ComboBaudRate.Text = "9600"
        Else
            ComboBaudRate.Text = savedBaudRate
        End If

        ' The mutex is created unowned.
        _receivedDataMutex = New Mutex(False)
        _autoReadOnStart = True
    End Sub

    Private Sub BtnConnect_Click(sender As System.Object, e As System.EventArgs) Handles BtnConnect.Click
        ' The button caption decides whether this click connects or disconnects.
        If (BtnConnect.Text = "Connect") Then
            If (ComboSerialPorts.Text = "") Then Return
            If (ComboSerialPorts.Text = "USB") Then
                MsgBox("Please select COM port to use instead of USB", MsgBoxStyle.Information)
                Return
            End If
            If (ComboBaudRate.Text = "9600") Then
                MsgBox("Please select Baud rate to use.", MsgBoxStyle.Information)
                Return
            End If
            'COM port parameters sets
            With _serialPort
                .PortName = ComboSerialPorts.Text
                .BaudRate = ComboBaudRate.Text
                .Parity = IO.Ports.Parity.None
                .StopBits = IO.Ports.StopBits.One
                .DataBits = 8
                .ReadBufferSize = 256
                .ReceivedBytesThreshold = 1
                .Handshake = IO.Ports.Handshake.None
            End With
            Try
                ' If opening fails, the handler returns before the read loop starts, before the
                ' settings are saved and before the controls are locked.
                _serialPort.Open()
            Catch ex As Exception
                MsgBox("Open COM port failed:" & _
                       ControlChars.NewLine & _
                       " Error Number " & Err.Number & ": " & Err.Description, _
                       MsgBoxStyle.Exclamation)
                Return
            End Try
            ' The flag must be true before the thread starts, otherwise ReceiveLoop would find it
            ' false.
            _readLoopEnabled = True
            'AutoUpdate Thread started
            _readThread = New Thread(AddressOf ReceiveLoop)
            _readThread.IsBackground = True
            _readThread.Start()

            _isInitialized = True
            BaseTimer.Enabled = True
            'Set COMPort Settings
            SaveSetting(Application.ProductName, "Devices", _
            "PortName", ComboSerialPorts.Text)
            SaveSetting(Application.ProductName, "Devices", _
            "PortBaud", ComboBaudRate.Text)
            'Com port name and baud rate combo boxes set to disable
            ComboSerialPorts.Enabled = False
            ComboBaudRate.Enabled = False
            BtnConnect.Text = "Disconnect"
        Else
            ' Clears the loop flag before closing the port and disabling the device groups and
            ' timer, then restores the "Connect" caption.
            _readLoopEnabled = False
            _serialPort.Close()
            ComboSerialPorts.Enabled = True
            ComboBaudRate.Enabled = True
            BaseTimer.Enabled = False
            GroupDeviceInfo.Enabled = False
            GroupAdvancedSettings.Enabled = False
            GroupDeviceInfo.Text = "Select Port to start"
            TxtDeviceTitle.Clear()
            TxtSerialNumber.Clear()
            BtnConnect.Text = "Connect"
        End If
    End Sub

    Private Sub BtnSetSerial_Click(sender As System.Object, e As System.EventArgs) Handles BtnSetSerial.Click
        Dim txtCommand As String
        ' VB treats Nothing as an empty string in this comparison, so blank or whitespace-only
        ' input sends nothing.
        If TxtSerialNumber.Text.Trim() <> Nothing Then
            ' The trimmed serial number is placed between two resource strings and written
            ' directly to the port, without going through SendCommand.
            txtCommand = ResourceStrings.ReadString(4698) + TxtSerialNumber.Text.Trim() + ResourceStrings.ReadString(4161)
            WriteAsync(_serialPort, txtCommand)
        End If

    End Sub

    Private Sub BtnSetBaud_Click(sender As System.Object, e As System.EventArgs) Handles BtnSetBaud.Click
        If ComboNewBaudrate.Text.Trim() = Nothing Then Return

        If (Not IsNumeric(ComboNewBaudrate.Text)) Then Return

        SendCommand("frequency", ComboNewBaudrate.Text)
    End Sub

    Private Sub BtnSetFilterDepth_Click(sender As System.Object, e As System.EventArgs) Handles BtnSetFilterDepth.Click
        Dim retInt As Integer
        If (InputValidator.ValidateNumericField(TxtNewFilterDepth, ResourceStrings.ReadString(4730)) = False) Then
            Return
        Else
            retInt = InputValidator.ToIntegerWithinRange(TxtNewFilterDepth.Text)
            ' Only depths from 0 to 15 are accepted. The trimmed text is sent, not retInt.
            If (retInt > 15) Or (retInt < 0) Then
                MsgBox(ResourceStrings.ReadString(4755), MsgBoxStyle.Information)
                Exit Sub
            End If
            SendCommand("sb", TxtNewFilterDepth.Text.Trim())
        End If
    End Sub

    Private Sub BtnSetAutosaveDelay_Click(sender As System.Object, e As System.EventArgs) Handles BtnSetAutosaveDelay.Click
        If TxtAutoSaveDelay.Text.Trim() = Nothing Then Return
        If (Not IsNumeric(TxtAutoSaveDelay.Text)) Then Return

        ' The delay value is appended to a resource prefix to form the command argument.
        SendCommand(ResourceStrings.ReadString(4849), ResourceStrings.ReadString(4854) & TxtAutoSaveDelay.Text.Trim())
    End Sub

    Private Sub BtnReadAutoSaveDelay_Click(sender As System.Object, e As System.EventArgs) Handles BtnReadAutoSaveDelay.Click
        ' _parseReplies is cleared before the request goes out, so it is already false when the
        ' reply can arrive.
        _parseReplies = False
        SendCommand(ResourceStrings.ReadString(4849), ResourceStrings.ReadString(4861))
    End Sub

    Private Sub BtnSetADCReadDelay_Click(sender As System.Object, e As System.EventArgs) Handles BtnSetADCReadDelay.Click
        Dim retVal As Integer
        If (Not InputValidator.ValidateNumericField(TxtADCReadDelay, ResourceStrings.ReadString(4866))) Then Return
        retVal = InputValidator.ToIntegerWithinRange(TxtADCReadDelay.Text)
        If (retVal < 20 Or retVal > 99) Then
            MsgBox("VOP (Dec) >=20 <=99, Please check", MsgBoxStyle.Information)
        Else
            ' The accepted range of 20 to 99 is sent as exactly two uppercase hex digits. For
            ' example, 20 becomes "14" and 99 becomes "63".
            SendCommand("vop", retVal.ToString("X2"))
        End If
    End Sub

    Private Sub BtnReadSamplingInterval_Click(sender As System.Object, e As System.EventArgs) Handles BtnReadSamplingInterval.Click
        ' As with the autosave delay read, reply parsing is turned off before the request is sent.
        _parseReplies = False
        ' This sends "vop" with an empty argument.
        SendCommand("vop", "")
    End Sub


End Class
