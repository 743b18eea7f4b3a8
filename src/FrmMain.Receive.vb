' Reads text from a serial port on a loop, gathers it in a shared buffer, cuts off each frame that
' ends at a marker string and hands the frame to a UI handler chosen by its leading characters.
' ReceiveLoop is the only writer of _receivedData, and it holds _receivedDataMutex whenever it
' touches the buffer. Each handler is reached through Invoke, so HandleConnected, ProcessMessage
' and AppendLog change controls on the form's own thread while the loop waits. ProcessMessage
' reads a numeric field at a fixed place in the frame to pick which text box gets the value, and
' logs any frame it cannot place.
Imports System.IO.Ports
Imports System.Threading
Imports IfaceConfig.Support
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Application.Exit ends the whole application, not only this form.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Every handler is called through Invoke, so this loop must not run on the UI thread, or
    ''' Invoke would wait on the thread it blocks.
    ''' </summary>
    Private Sub ReceiveLoop()
        Dim RxBuffer As String = ""
        ' Runs until _readLoopEnabled is cleared, either from outside or by a failed port read
        ' below.
        While _readLoopEnabled
            Try
                ' Reads only when more bytes are waiting than a stored threshold; otherwise this
                ' round adds an empty string.
                If _serialPort.BytesToRead > EmbeddedData.ReadInt32(2076) Then RxBuffer = _serialPort.ReadExisting() Else RxBuffer = ""
            Catch
                ' A failed read decides whether the loop goes on from a stored flag, and the round
                ' continues with no new text.
                _readLoopEnabled = EmbeddedData.ReadInt32(2080) <> 0
                RxBuffer = ""
            End Try
            ' Each path below releases the mutex exactly once before it sleeps or continues, so
            ' the buffer is never left locked.
            _receivedDataMutex.WaitOne()
            _receivedData = _receivedData & RxBuffer

            ' Until the buffer reaches a stored minimum length, the loop sleeps and reads again.
            If (_receivedData.Length < EmbeddedData.ReadInt32(2084)) Then
                _receivedDataMutex.ReleaseMutex()
                System.Threading.Thread.Sleep(EmbeddedData.ReadInt32(2088))
                Continue While
            End If
            Dim indexEOT As Short
            ' IndexOf gives -1 when the marker is absent, which is then checked against a stored
            ' lower bound.
            indexEOT = CShort(_receivedData.IndexOf(ResourceStrings.ReadString(4161)))
            If indexEOT < EmbeddedData.ReadInt32(2092) Then
                _receivedDataMutex.ReleaseMutex()
                System.Threading.Thread.Sleep(EmbeddedData.ReadInt32(2212))
                Continue While
            End If
            Dim sbEOT As String
            Try
                ' Both cuts are measured from indexEOT with stored offsets. If either is out of
                ' range, _receivedData is not reassigned, so the text stays in the buffer for the
                ' next round.
                sbEOT = _receivedData.Substring(EmbeddedData.ReadInt32(2096), indexEOT + EmbeddedData.ReadInt32(2100))
                _receivedData = _receivedData.Substring(indexEOT + EmbeddedData.ReadInt32(2104), _receivedData.Length - indexEOT - EmbeddedData.ReadInt32(2108))
            Catch exSubString As Exception

                _receivedDataMutex.ReleaseMutex()
                Continue While
            End Try
            _receivedDataMutex.ReleaseMutex()
            ' Frames shorter than a stored minimum are dropped after the lock has been released.
            If sbEOT.Length < EmbeddedData.ReadInt32(2112) Then
                Continue While
            End If

            Dim setTextDlg As SetTextCallback
            Dim args As Object()
            ' Compares a fixed slice of the frame with a resource string. A stored flag picks
            ' CompareMethod.Text, which ignores case, or Binary, which does not.
            If StrComp(sbEOT.Substring(EmbeddedData.ReadInt32(2116), EmbeddedData.ReadInt32(2120)), ResourceStrings.ReadString(4164), If(EmbeddedData.ReadInt32(2124) <> 0, CompareMethod.Text, CompareMethod.Binary)) = EmbeddedData.ReadInt32(2128) Then

                ' HandleConnected gets the frame with its leading characters cut off, as set by
                ' stored offsets.
                setTextDlg = AddressOf HandleConnected
                args = ObjectArrayFactory.CreateObjectArray(EmbeddedData.ReadInt32(2132))
                args(EmbeddedData.ReadInt32(2136)) = sbEOT.Substring(EmbeddedData.ReadInt32(2140), sbEOT.Length - EmbeddedData.ReadInt32(2144))
                Invoke(setTextDlg, args)

            ElseIf StrComp(sbEOT.Substring(EmbeddedData.ReadInt32(2148), EmbeddedData.ReadInt32(2152)), ResourceStrings.ReadString(4179), If(EmbeddedData.ReadInt32(2156) <> 0, CompareMethod.Text, CompareMethod.Binary)) = EmbeddedData.ReadInt32(2160) Then

            ElseIf StrComp(sbEOT.Substring(EmbeddedData.ReadInt32(2164), EmbeddedData.ReadInt32(2168)), ResourceStrings.ReadString(4188), If(EmbeddedData.ReadInt32(2172) <> 0, CompareMethod.Text, CompareMethod.Binary)) = EmbeddedData.ReadInt32(2176) Then
                setTextDlg = AddressOf ProcessMessage
                args = ObjectArrayFactory.CreateObjectArray(EmbeddedData.ReadInt32(2180))
                args(EmbeddedData.ReadInt32(2184)) = sbEOT
                Invoke(setTextDlg, args)

            ElseIf StrComp(sbEOT.Substring(EmbeddedData.ReadInt32(2188), EmbeddedData.ReadInt32(2192)), ResourceStrings.ReadString(4197), If(EmbeddedData.ReadInt32(2196) <> 0, CompareMethod.Text, CompareMethod.Binary)) = EmbeddedData.ReadInt32(2200) Then

            Else
                ' A frame that matches no known prefix is written to the log as it is.
                setTextDlg = AddressOf AppendLog
                args = ObjectArrayFactory.CreateObjectArray(EmbeddedData.ReadInt32(2204))
                args(EmbeddedData.ReadInt32(2208)) = sbEOT
                Invoke(setTextDlg, args)
            End If

        End While

    End Sub


    ''' <summary>
    ''' Runs on the UI thread through Invoke and writes controls directly.
    ''' </summary>
    Private Sub ProcessMessage(ByVal textReceived As String)


        Dim pos As Short
        Dim val As Integer
        Dim msg, srdata As String

        msg = ""
        srdata = ""
        textReceived = textReceived.Trim
        ' Parses frames only while _parseReplies is set. Otherwise the raw text is logged.
        If _parseReplies Then

            ' A frame too short for its fields, or whose leading field is not a number, is logged
            ' unparsed instead of throwing back into the receive thread.
            Try
                pos = CShort(textReceived.Substring(EmbeddedData.ReadInt32(2216), EmbeddedData.ReadInt32(2220)))

                srdata = textReceived.Substring(EmbeddedData.ReadInt32(2224), textReceived.Length - EmbeddedData.ReadInt32(2228))
            Catch ex As Exception
                AppendLog(textReceived)
                Return
            End Try
            ' Cases are counted from a stored base. For example, a pos one above the base reaches
            ' Case 1. Cases with empty bodies take the frame without showing it.
            Select Case pos - EmbeddedData.ReadInt32(2232)


                Case 0


                Case 1
                    ' srdata is replaced by what ExtractFrame returns, and that remainder is the
                    ' value put in the text boxes below.
                    srdata = ExtractFrame(srdata, msg)
                    ' msg is read after ExtractFrame has run; when it is not a number the frame is
                    ' logged, as an unknown value is.
                    Try
                        val = CInt(msg)
                    Catch ex As Exception
                        AppendLog(textReceived)
                        Exit Select
                    End Try


                    ' Uses the same base-relative numbering as the outer Select. Case 10 and
                    ' unknown values are logged instead of shown.
                    Select Case val - EmbeddedData.ReadInt32(2236)

                        Case 0


                        Case 1


                        Case 2
                            TxtMsmtCaptureDelay.Text = srdata


                        Case 3
                            TxtRelayOnTime.Text = srdata


                        Case 4
                            TxtSupportedPgmCount.Text = srdata


                        Case 5
                            TxtADCChannel1.Text = srdata


                        Case 6
                            TxtADCChannel2.Text = srdata


                        Case 7


                        Case 8


                        Case 9


                        Case 10
                            AppendLog(textReceived)


                        Case 11
                            TxtAutoSaveDelay.Text = srdata


                        Case 12
                            TxtCalculationInterval.Text = srdata


                        Case Else
                            AppendLog(textReceived)

                    End Select

                Case 2
                    ' Writes the frame to the log between two resource strings, not into a
                    ' control.
                    AppendLog(ResourceStrings.ReadString(4206) & textReceived & ResourceStrings.ReadString(4245))


                Case 3
                    AppendLog(ResourceStrings.ReadString(4248) & textReceived & ResourceStrings.ReadString(4245))


                Case 6
                    TxtADCReadDelay.Text = srdata


                Case 22
                    TxtNewFilterDepth.Text = srdata


                Case Else
                    AppendLog(textReceived)

            End Select

            ' Resets _parseReplies from a stored setting after each parsed frame, which can switch
            ' parsing off for the frames that follow.
            _parseReplies = EmbeddedData.ReadInt32(2240) <> 0
        Else
            AppendLog(textReceived)

        End If

    End Sub

    Private Sub AppendLog(ByVal text As String)
        ' Trims each entry and ends it with a resource-string terminator before appending it.
        RTBStatus.AppendText(text.Trim & ResourceStrings.ReadString(4285))

    End Sub

    ''' <summary>
    ''' Switches the form to its connected state first, then splits the frame into a device title
    ''' and a serial number.
    ''' </summary>
    Private Sub HandleConnected(ByVal textReceived As String)


        Dim deviceTitle As String
        deviceTitle = ""
        _isInitialized = EmbeddedData.ReadInt32(2244) <> 0
        BaseTimer.Enabled = EmbeddedData.ReadInt32(2248) <> 0
        AppendLog(textReceived)
        GroupDeviceInfo.Enabled = EmbeddedData.ReadInt32(2252) <> 0
        GroupAdvancedSettings.Enabled = EmbeddedData.ReadInt32(2256) <> 0
        ' ExtractFrame fills deviceTitle through its argument. The remainder it returns becomes
        ' both the serial number and the suffix of the group caption.
        textReceived = ExtractFrame(textReceived, deviceTitle)
        TxtDeviceTitle.Text = deviceTitle
        GroupDeviceInfo.Text = ResourceStrings.ReadString(4290) & textReceived
        TxtSerialNumber.Text = textReceived

    End Sub

End Class
