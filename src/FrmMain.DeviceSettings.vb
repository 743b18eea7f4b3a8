' Device-settings button handlers build payloads from the form's combo and text boxes and pass
' them, with a command name from CommandCodes, to SendCommand. The apply handlers send "6" plus a
' value, and the read handler sends an empty payload after setting _parseReplies.
Imports System.IO.Ports
Imports IfaceConfig.Support

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Delegate Sub SetTextCallback(ByVal text As String)

    Private Sub BtnApplyAutoCorrectionType_Click(sender As Object, e As EventArgs) Handles BtnApplyAutoCorrectionType.Click

        ' Index 0 sends nothing; index 3 sends "63", and index 10 sends "610".
        If ComboAutoCorrectionType.SelectedIndex > 0 Then
            Dim IndexText As String = ComboAutoCorrectionType.SelectedIndex.ToString()
            SendCommand(SerialSettingCommand, String.Format("6{0}", IndexText))
        End If
    End Sub

    Private Sub BtnApplyKeypadType_Click(sender As Object, e As EventArgs) Handles BtnApplyKeypadType.Click
        ' Any other index, including -1 when nothing is selected, sends "61".
        If ComboKeypadType.SelectedIndex = 0 Then
            SendCommand(OperationModeCommand, "60")
        Else
            SendCommand(OperationModeCommand, "61")
        End If
    End Sub

    Private Sub BtnApplyCalcInterval_Click(sender As Object, e As EventArgs) Handles BtnApplyCalcInterval.Click
        If IsNumeric(TxtCalculationInterval.Text) Then
            ' CInt rounds fractions, so "12.6" becomes 13, and a value too large for Integer
            ' gets the invalid-ID message.
            Dim MdlIdtxt As Integer = InputValidator.ToIntegerWithinRange(TxtCalculationInterval.Text)
            ' Only 0 to 255 pass, so "42" sends "642", while "300" shows the message and sends
            ' nothing.
            If MdlIdtxt > 255 Or MdlIdtxt < 0 Then
                MsgBox("Неверный ID", MsgBoxStyle.Exclamation, ObjectHolder.Value)
                Return
            End If
            SendCommand(BoardIdCommand, String.Format("6{0}", MdlIdtxt.ToString))
        End If
    End Sub

    Private Sub BtnReadCalcInterval_Click(sender As Object, e As EventArgs) Handles BtnReadCalcInterval.Click
        _parseReplies = True
        SendCommand(SerialSettingCommand, "")
    End Sub
End Class
