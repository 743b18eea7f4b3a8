Namespace Support
Module InputValidator
    Public ShowErrors As Boolean

    ''' <summary>
    ''' Returns True when the field passes the check (numeric), False when it is blank or not
    ''' numeric; on failure focus returns to the field.
    ''' </summary>
    Public Function ValidateNumericField(ByRef Field As TextBox, ErrorMessage As String) As Boolean
        ' Nothing compares equal to an empty string here, so whitespace-only text counts as
        ' missing.
        If Field.Text.Trim = Nothing Then
            MsgBox("Отсутствует " & ErrorMessage, _
                  MsgBoxStyle.Exclamation, ObjectHolder.Value)
            Field.Focus()
            Return False
        ElseIf IsNumeric(Field.Text) = False Then
            MsgBox(ErrorMessage & " не число", _
                  MsgBoxStyle.Exclamation, ObjectHolder.Value)
            Field.Focus()
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Converts text that IsNumeric accepts as CInt does, but a value beyond the Integer range
    ''' gives Integer.MinValue or Integer.MaxValue instead of an OverflowException, so the
    ''' caller's range check turns it down.
    ''' </summary>
    Public Function ToIntegerWithinRange(ByVal Text As String) As Integer
        Return CInt(Math.Min(Math.Max(CDbl(Text), Integer.MinValue), Integer.MaxValue))
    End Function

    ''' <summary>
    ''' Returns the text after the first CR, or "" if there is none; "OK" &amp; Cr &amp; "AB" gives
    ''' "AB".
    ''' </summary>
    Public Function GetAfterMarker(ByVal Response As String) As String
        Dim Pos As Integer = Response.IndexOf(ControlChars.Cr)
        If Pos < 0 Then Return ""
        Return Response.Substring(Pos + 1, Response.Length - Pos - 1)
    End Function
    ''' <summary>
    ''' Returns the text before the first CR and puts the rest in Rest; "OK" &amp; Cr &amp; "12"
    ''' returns "OK" with Rest "12".
    ''' </summary>
    Public Function GetAfterMarker(ByVal Response As String, ByRef Rest As String) As String
        Dim Pos As Integer = Response.IndexOf(ControlChars.Cr)
        If Pos < 0 Then
            Rest = ""
            Return "ERR"
        End If
        Rest = Response.Substring(Pos + 1, Response.Length - Pos - 1)
        Return Response.Substring(0, Pos)
    End Function
End Module
End Namespace
