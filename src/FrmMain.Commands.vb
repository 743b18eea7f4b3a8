' Turns button clicks on the main form into text commands for a serial device, and handles a few
' local actions such as clearing the status box, emptying the measurement grid and exporting it to
' a CSV file. Every device command passes through SendCommand, which assembles the command text.
' It then goes to WriteAsync, which hands the text to a PortWriter on a new thread when the port
' is open. Read handlers set _parseReplies before sending. Set handlers range-check their input
' and show a message box instead of sending when the check fails. A key-press handler on the title
' box collects typed characters and can reveal the advanced settings group.
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports IfaceConfig.Support

Partial Public Class FrmMain
    Inherits Form


    ''' <summary>
    ''' Builds the outgoing text from a fixed prefix and the command name, then a terminator. When a
    ''' value is given, a separator and the value go between the name and the terminator. That
    ''' separator string also separates cells in the CSV export. Callers that pass "" explicitly get
    ''' the same text as callers that omit Val.
    ''' </summary>
    Private Sub SendCommand(CMD As String, Optional Val As String = "")
        Dim Buffer As String = ResourceStrings.ReadString(4984)
        If StrComp(Val, "", If(EmbeddedData.ReadInt32(2512) <> 0, CompareMethod.Text, CompareMethod.Binary)) = EmbeddedData.ReadInt32(2516) Then
            Buffer = String.Concat(Buffer, CMD, ResourceStrings.ReadString(4993))
        Else
            ' The five parts are placed at indexes read from stored data and joined in index
            ' order, so their order in the sent text follows those indexes, not the order of the
            ' assignments below.
            Dim Str() As String = StringArrayFactory.CreateStringArray(EmbeddedData.ReadInt32(2520))
            Str(EmbeddedData.ReadInt32(2524)) = Buffer
            Str(EmbeddedData.ReadInt32(2528)) = CMD
            Str(EmbeddedData.ReadInt32(2532)) = ResourceStrings.ReadString(4305)
            Str(EmbeddedData.ReadInt32(2536)) = Val
            Str(EmbeddedData.ReadInt32(2540)) = ResourceStrings.ReadString(4993)
            Buffer = String.Concat(Str)
        End If
        ' The finished text always goes to the form's own _serialPort, whichever handler called.
        WriteAsync(_serialPort, Buffer)
    End Sub

    '###########################################################
    Public Sub WriteAsync(ByRef PortObj As SerialPort, ByRef Data2Write As String)
        ' Each call gets its own PortWriter holding the port and text, so two sends never share a
        ' writer object.
        Dim taskObject As PortWriter = New PortWriter
        ' pass in any objects that are required for the background
        ' thread to operate here
        taskObject.Port = PortObj
        taskObject.Text = Data2Write

        ' assign the Sub that will run the in the background thread
        If PortObj.IsOpen Then
            ' When the port is closed, no thread starts and the text is discarded without any
            ' message to the caller.
            Dim taskThread = New Threading.Thread(AddressOf taskObject.WriteText)
            ' The background flag comes from stored data; when it is set, a pending write does not
            ' keep the process running after the last foreground thread ends.
            taskThread.IsBackground = EmbeddedData.ReadInt32(2544) <> 0
            taskThread.Start()
        End If

    End Sub

    Private Sub BtnClearStatus_Click(sender As Object, e As EventArgs) Handles BtnClearStatus.Click
        RTBStatus.Clear()
    End Sub

    Private Sub BtnHideAdvancedSettings_Click(sender As Object, e As EventArgs) Handles BtnHideAdvancedSettings.Click
        GroupAdvancedSettings.Visible = EmbeddedData.ReadInt32(2548) <> 0
    End Sub

    Private Sub TxtDeviceTitle_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDeviceTitle.KeyPress

        ' One particular key ends a typed word. The collected text is lowercased and compared with
        ' a stored word, and the advanced group's visibility is set only when the match and
        ' InputValidator.ShowErrors both hold.
        If StrComp(CStr(e.KeyChar), ResourceStrings.ReadString(4161), If(EmbeddedData.ReadInt32(2552) <> 0, CompareMethod.Text, CompareMethod.Binary)) = EmbeddedData.ReadInt32(2556) Then
            If StrComp(_inputBuffer.ToLower, ResourceStrings.ReadString(4998), If(EmbeddedData.ReadInt32(2560) <> 0, CompareMethod.Text, CompareMethod.Binary)) = EmbeddedData.ReadInt32(2564) And InputValidator.ShowErrors Then
                GroupAdvancedSettings.Visible = EmbeddedData.ReadInt32(2568) <> 0
            End If
            ' The buffer is emptied on that key whether or not the word matched, so each attempt
            ' starts fresh.
            _inputBuffer = ""
        ElseIf If(StrComp(CStr(e.KeyChar), ResourceStrings.ReadString(5021), If(EmbeddedData.ReadInt32(2572) <> 0, CompareMethod.Text, CompareMethod.Binary)) < EmbeddedData.ReadInt32(2576), 1, 0) = EmbeddedData.ReadInt32(2580) And If(StrComp(CStr(e.KeyChar), ResourceStrings.ReadString(5024), If(EmbeddedData.ReadInt32(2584) <> 0, CompareMethod.Text, CompareMethod.Binary)) > EmbeddedData.ReadInt32(2588), 1, 0) = EmbeddedData.ReadInt32(2592) Then
            _inputBuffer = String.Concat(_inputBuffer, CStr(e.KeyChar))
        End If


    End Sub

    Private Sub BtnRTCEnable_Click(sender As Object, e As EventArgs) Handles BtnRTCEnable.Click
        SendCommand(ResourceStrings.ReadString(4849), ResourceStrings.ReadString(5027))
    End Sub

    Private Sub BtnRTCDisable_Click(sender As Object, e As EventArgs) Handles BtnRTCDisable.Click
        SendCommand(ResourceStrings.ReadString(4849), ResourceStrings.ReadString(5036))
    End Sub

    Private Sub BtnReadFilterDepth_Click(sender As Object, e As EventArgs) Handles BtnReadFilterDepth.Click
        ' The flag is set before SendCommand starts the write thread, so it already holds its new
        ' value when the command leaves.
        _parseReplies = EmbeddedData.ReadInt32(2596) <> 0
        SendCommand(ResourceStrings.ReadString(4844), "")
    End Sub

    Private Sub BtnLoadDefaults_Click(sender As Object, e As EventArgs) Handles BtnLoadDefaults.Click
        SendCommand(ResourceStrings.ReadString(5045), "")
    End Sub

    Private Sub BtnApplyMsmtCaptureDelay_Click(sender As Object, e As EventArgs) Handles BtnApplyMsmtCaptureDelay.Click
        Dim Val As Integer
        ' Validation runs first, so the conversion below only sees text the validator accepted.
        If Not InputValidator.ValidateNumericField(TxtMsmtCaptureDelay, ResourceStrings.ReadString(5050)) Then
            Exit Sub
        End If
        ' The converted number serves only the range check below.
        Val = InputValidator.ToIntegerWithinRange(TxtMsmtCaptureDelay.Text)
        ' Both bounds come from stored data; out-of-range input shows a message and sends nothing.
        If Val > EmbeddedData.ReadInt32(2600) Or Val < EmbeddedData.ReadInt32(2604) Then
            MsgBox(ResourceStrings.ReadString(5101), CType(EmbeddedData.ReadInt32(2608), MsgBoxStyle), ObjectHolder.Value)
            Exit Sub
        End If
        ' The field's text is sent as typed, not Val, so the device gets exactly the characters
        ' that passed validation.
        SendCommand(ResourceStrings.ReadString(4849), String.Concat(ResourceStrings.ReadString(5233), TxtMsmtCaptureDelay.Text))
    End Sub

    Private Sub BtnReadMsmtCaptureDelay_Click(sender As Object, e As EventArgs) Handles BtnReadMsmtCaptureDelay.Click
        _parseReplies = EmbeddedData.ReadInt32(2612) <> 0
        SendCommand(ResourceStrings.ReadString(4849), ResourceStrings.ReadString(4725))
    End Sub

    Private Sub BtnApplyRelayOperationTime_Click(sender As Object, e As EventArgs) Handles BtnApplyRelayOperationTime.Click
        Dim Val As Integer
        If Not InputValidator.ValidateNumericField(TxtRelayOnTime, ResourceStrings.ReadString(5240)) Then
            Exit Sub
        End If
        Val = InputValidator.ToIntegerWithinRange(TxtRelayOnTime.Text)
        If Val > EmbeddedData.ReadInt32(2616) Or Val < EmbeddedData.ReadInt32(2620) Then
            MsgBox(ResourceStrings.ReadString(5267), CType(EmbeddedData.ReadInt32(2624), MsgBoxStyle), ObjectHolder.Value)
            Exit Sub
        End If
        ' As with the capture delay, the raw text follows a stored prefix. Most settings here
        ' share one command name and differ only in that value prefix.
        SendCommand(ResourceStrings.ReadString(4849), String.Concat(ResourceStrings.ReadString(5443), TxtRelayOnTime.Text))
    End Sub

    Private Sub BtnReadRelayOperationTime_Click(sender As Object, e As EventArgs) Handles BtnReadRelayOperationTime.Click
        _parseReplies = EmbeddedData.ReadInt32(2628) <> 0
        SendCommand(ResourceStrings.ReadString(4849), ResourceStrings.ReadString(5045))
    End Sub

    Private Sub BaseTimer_Tick(sender As Object, e As EventArgs) Handles BaseTimer.Tick
        ' Each tick resends this command until _isInitialized becomes true; the tick itself never
        ' sets the flag.
        If Not _isInitialized Then
            SendCommand(ResourceStrings.ReadString(5450), "")
        End If
    End Sub

    Private Sub BtnSetADCChannel1_Click(sender As Object, e As EventArgs) Handles BtnSetADCChannel1.Click
        ' Text that IsNumeric rejects is ignored without a message, unlike the apply handlers
        ' above.
        If IsNumeric(TxtADCChannel1.Text) Then
            ' Text such as "1e20" passes IsNumeric and gets the range message.
            Dim Val As Integer = InputValidator.ToIntegerWithinRange(TxtADCChannel1.Text)
            If Val < EmbeddedData.ReadInt32(2632) Or Val > EmbeddedData.ReadInt32(2636) Then
                MsgBox(ResourceStrings.ReadString(5455), CType(EmbeddedData.ReadInt32(2640), MsgBoxStyle), ObjectHolder.Value)
                Exit Sub
            End If
            ' Unlike the apply handlers, the converted Val is sent, formatted with a stored format
            ' string, so the device receives the formatted number rather than the typed text.
            SendCommand(ResourceStrings.ReadString(4849), String.Concat(ResourceStrings.ReadString(5522), Val.ToString(ResourceStrings.ReadString(4979))))
        End If
    End Sub

    Private Sub BtnReadADCChannel1_Click(sender As Object, e As EventArgs) Handles BtnReadADCChannel1.Click
        _parseReplies = EmbeddedData.ReadInt32(2644) <> 0
        SendCommand(ResourceStrings.ReadString(4849), ResourceStrings.ReadString(5529))
    End Sub

    Private Sub BtnSetADCChannel2_Click(sender As Object, e As EventArgs) Handles BtnSetADCChannel2.Click
        If IsNumeric(TxtADCChannel2.Text) Then
            Dim Val As Integer = InputValidator.ToIntegerWithinRange(TxtADCChannel2.Text)
            If Val < EmbeddedData.ReadInt32(2648) Or Val > EmbeddedData.ReadInt32(2652) Then
                MsgBox(ResourceStrings.ReadString(5455), CType(EmbeddedData.ReadInt32(2656), MsgBoxStyle), ObjectHolder.Value)
                Exit Sub
            End If
            ' Channel 2 shares channel 1's range message but uses its own value prefix.
            SendCommand(ResourceStrings.ReadString(4849), String.Concat(ResourceStrings.ReadString(5534), Val.ToString(ResourceStrings.ReadString(4979))))
        End If
    End Sub

    Private Sub BtnReadADCChannel2_Click(sender As Object, e As EventArgs) Handles BtnReadADCChannel2.Click
        _parseReplies = EmbeddedData.ReadInt32(2660) <> 0
        SendCommand(ResourceStrings.ReadString(4849), ResourceStrings.ReadString(4974))
    End Sub

    Private Sub BtnReadSupportedProgramCount_Click(sender As Object, e As EventArgs) Handles BtnReadSupportedProgramCount.Click
        _parseReplies = EmbeddedData.ReadInt32(2664) <> 0
        SendCommand(ResourceStrings.ReadString(4849), ResourceStrings.ReadString(5541))
    End Sub

    Private Sub BtnSetSupportedProgramCount_Click(sender As Object, e As EventArgs) Handles BtnSetSupportedProgramCount.Click
        If IsNumeric(TxtSupportedPgmCount.Text) Then
            Dim Val As Integer = InputValidator.ToIntegerWithinRange(TxtSupportedPgmCount.Text)
            If Val < EmbeddedData.ReadInt32(2668) Or Val > EmbeddedData.ReadInt32(2672) Then
                MsgBox(ResourceStrings.ReadString(5546), CType(EmbeddedData.ReadInt32(2676), MsgBoxStyle), ObjectHolder.Value)
                Exit Sub
            End If
            ' Same pattern as the ADC channels: a numeric check, a range check with bounds from
            ' stored data, then the formatted Val behind its own prefix.
            SendCommand(ResourceStrings.ReadString(4849), String.Concat(ResourceStrings.ReadString(5619), Val.ToString(ResourceStrings.ReadString(4979))))
        End If
    End Sub

    Private Sub BtnUpdateDateTime_Click(sender As Object, e As EventArgs) Handles BtnUpdateDateTime.Click
        ' The current local time, formatted with a stored pattern, is sent as the value.
        SendCommand(ResourceStrings.ReadString(5626), Now.ToString(ResourceStrings.ReadString(5631)))
    End Sub

    Private Sub BtnGetStoredMeasurements_Click(sender As Object, e As EventArgs) Handles BtnGetStoredMeasurements.Click
        ' The grid's row count is reset before the request goes out.
        GridMeasuredData.RowCount = EmbeddedData.ReadInt32(2680)
        SendCommand(ResourceStrings.ReadString(5541), "")
    End Sub


    Private Sub BtnExportToCSV_Click(sender As Object, e As EventArgs) Handles BtnExportToCSV.Click
        ' Export is skipped without a message when the grid holds fewer rows than a stored
        ' minimum.
        If GridMeasuredData.RowCount < EmbeddedData.ReadInt32(2684) Then
            Exit Sub
        End If
        Dim SaveDialog As New SaveFileDialog()
        Dim RowText As String
        With SaveDialog
            .Filter = ResourceStrings.ReadString(5660)
            .Title = ResourceStrings.ReadString(5717)
            .DefaultExt = ResourceStrings.ReadString(5770)
        End With
        If SaveDialog.ShowDialog() = EmbeddedData.ReadInt32(2688) Then
            ' File mode and access come from stored data; the path is the one chosen in the
            ' dialog.
            Dim FileStream As New System.IO.FileStream(SaveDialog.FileName, CType(EmbeddedData.ReadInt32(2692), FileMode), CType(EmbeddedData.ReadInt32(2696), FileAccess))
            Dim StreamWriter As New System.IO.StreamWriter(FileStream)
            For i = EmbeddedData.ReadInt32(2700) To GridMeasuredData.RowCount - EmbeddedData.ReadInt32(2704) Step EmbeddedData.ReadInt32(2720)
                RowText = ""
                ' Each cell is preceded by the separator, so every line begins with the separator
                ' rather than ending with it.
                For I2 = EmbeddedData.ReadInt32(2708) To GridMeasuredData.ColumnCount - EmbeddedData.ReadInt32(2712) Step EmbeddedData.ReadInt32(2716)
                    Dim CellValue = GridMeasuredData.Item(I2, i).Value
                    ' An empty cell is written as an empty value after its separator, so the columns
                    ' of the text file line up with the grid.
                    If IsNothing(CellValue) Then
                        CellValue = ""
                    End If
                    RowText = String.Concat(RowText, ResourceStrings.ReadString(4305), CellValue.ToString)
                Next
                ' A stored terminator string is appended before WriteLine adds its own line break.
                RowText = String.Concat(RowText, ResourceStrings.ReadString(4285))
                StreamWriter.WriteLine(RowText)
            Next
            ' Closing the writer first flushes its buffered text into the file stream before that
            ' stream is closed.
            StreamWriter.Close()
            FileStream.Close()
            MsgBox(ResourceStrings.ReadString(5777), CType(EmbeddedData.ReadInt32(2724), MsgBoxStyle), ObjectHolder.Value)
        End If
    End Sub

    Private Sub BtnClearGridRows_Click(sender As Object, e As EventArgs) Handles BtnClearGridRows.Click
        ' Setting RowCount drops any grid rows beyond the stored count.
        GridMeasuredData.RowCount = EmbeddedData.ReadInt32(2728)
    End Sub

    Private Sub BtnApplyAutoCorrectionChannel_Click(sender As Object, e As EventArgs) Handles BtnApplyAutoCorrectionChannel.Click
        ' SelectedIndex is -1 when nothing is chosen; the stored lower bound decides whether that
        ' case returns early.
        Dim Val As Integer = ComboAutoCorrectionChannel.SelectedIndex
        If Val < EmbeddedData.ReadInt32(2732) Then
            Exit Sub
        End If
        ' The item's position, not its text, is sent, so reordering the combo's items changes the
        ' channel number the device receives.
        SendCommand(ResourceStrings.ReadString(4849), String.Concat(ResourceStrings.ReadString(5812), Val.ToString(ResourceStrings.ReadString(4979))))
    End Sub

    Private Sub BtnDeleteStoredMeasurements_Click(sender As Object, e As EventArgs) Handles BtnDeleteStoredMeasurements.Click
        ' Sent with no value, so SendCommand builds the short form of the text.
        SendCommand(ResourceStrings.ReadString(5819), "")
    End Sub
End Class
