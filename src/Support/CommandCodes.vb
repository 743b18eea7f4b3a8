' Shared string constants for the command layer: two-digit codes named after their own values, and
' three command names that FrmMain passes to SendCommand together with a payload.
Namespace Support
Module CommandCodes

    ''' <summary>
    ''' Each name matches its value, zero-padded to two characters, so Code05 is "05", not "5".
    ''' </summary>
    Public Const Code00 As String = "00"
    Public Const Code01 As String = "01"
    Public Const Code02 As String = "02"
    Public Const Code03 As String = "03"
    Public Const Code04 As String = "04"
    Public Const Code05 As String = "05"
    Public Const Code06 As String = "06"
    Public Const Code07 As String = "07"
    Public Const Code08 As String = "08"
    Public Const Code09 As String = "09"
    Public Const Code10 As String = "10"
    Public Const Code11 As String = "11"
    Public Const Code12 As String = "12"
    Public Const Code13 As String = "13"
    Public Const Code14 As String = "14"
    Public Const Code15 As String = "15"
    Public Const Code16 As String = "16"
    Public Const Code17 As String = "17"
    Public Const Code18 As String = "18"
    Public Const Code19 As String = "19"
    Public Const Code20 As String = "20"
    Public Const Code21 As String = "21"
    Public Const Code22 As String = "22"
    Public Const Code23 As String = "23"
    Public Const Code24 As String = "24"
    Public Const Code25 As String = "25"
    Public Const Code27 As String = "27"
    Public Const Code28 As String = "28"
    Public Const Code29 As String = "29"
    ''' <summary>
    ''' FrmMain's BtnApplyAutoCorrectionType and BtnReadCalcInterval send this command;
    ''' BtnApplyKeypadType and BtnApplyCalcInterval send the two below, so their "6x" payloads
    ''' cannot be taken for ComboAutoCorrectionType's index.
    ''' </summary>
    Public Const SerialSettingCommand As String = "CMD_SRLSET"
    ''' <summary>
    ''' BtnApplyKeypadType sends this with "60" for keypad index 0 and "61" for any other index.
    ''' </summary>
    Public Const OperationModeCommand As String = "CMD_OPMODESET"
    ''' <summary>
    ''' BtnApplyCalcInterval sends this with "6" followed by a number from 0 to 255, for example
    ''' "6255".
    ''' </summary>
    Public Const BoardIdCommand As String = "CMD_BRDIDSET"

End Module
End Namespace
