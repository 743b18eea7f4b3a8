''' <summary>
''' Checks two InputValidator helpers and ErrorLog's create, append and off modes. The numeric-field
''' theory counts the message boxes the validator raises by closing every open form on a timer. The
''' log test points the current directory at a fresh temporary folder, so the log file it writes is
''' the only file there. It then restores the old directory and deletes the folder.
''' </summary>
Public Class SupportTests

    ' Runs the validator while a Windows Forms timer closes every open form, so a message box
    ' the validator shows is counted and dismissed instead of waiting for a click.
    <Theory>
    <InlineData("   ", False, 1)>
    <InlineData("12a", False, 1)>
    <InlineData("42", True, 0)>
    Public Sub ValidateNumericFieldPassesOnlyNumericText(text As String, passed As Boolean, boxes As Integer)
        Dim field As New TextBox With {.Text = text}
        Dim closed As Integer = 0
        Dim closer As New Timer With {.Interval = 300}
        AddHandler closer.Tick, Sub()
                                    ' Closing a form removes it from Application.OpenForms, so the
                                    ' loop walks a copy to avoid changing the collection it
                                    ' enumerates.
                                    For Each box As Form In New ArrayList(Application.OpenForms)
                                        box.Close()
                                        closed += 1
                                    Next
                                End Sub
        closer.Start()
        Try
            Assert.Equal(passed, InputValidator.ValidateNumericField(field, "Value"))
        Finally
            ' Disposing the timer stops it, so it cannot close forms in later tests.
            closer.Dispose()
        End Try
        Assert.Equal(boxes, closed)
    End Sub

    <Fact>
    Public Sub GetAfterMarkerSplitsAtTheFirstCr()
        Dim prefix As String = Nothing
        Assert.Equal("AB" & vbCr & "C", InputValidator.GetAfterMarker("OK" & vbCr & "AB" & vbCr & "C"))
        Assert.Equal("", InputValidator.GetAfterMarker("OK"))
        ' With the ByRef overload, text before the first Cr is returned and the rest goes into
        ' prefix; with no Cr it returns "ERR" and sets prefix to "".
        Assert.Equal("OK", InputValidator.GetAfterMarker("OK" & vbCr & "12", prefix))
        Assert.Equal("12", prefix)
        Assert.Equal("ERR", InputValidator.GetAfterMarker("OK", prefix))
        Assert.Equal("", prefix)
    End Sub

    <Fact>
    Public Sub ErrorLogAppendsOrCreatesAndKeepsQuietWhenOff()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim previous As String = Environment.CurrentDirectory
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        Try
            Dim read = Function() File.ReadAllText(Directory.GetFiles(folder).Single())
            ErrorLog.Initialize(False, True)
            ErrorLog.LogMessage("first")
            ErrorLog.Close()
            ErrorLog.Initialize(True, True)
            ErrorLog.LogMessage("second")
            ErrorLog.Close()
            Assert.Contains("-first", read())
            Assert.Contains("-second", read())

            ' A False second argument turns logging off, so the file keeps only earlier lines.
            ErrorLog.Initialize(True, False)
            ErrorLog.LogMessage("quiet")
            ErrorLog.Close()
            Assert.DoesNotContain("quiet", read())

            ' A False first argument starts the file over, dropping "first" and "second".
            ErrorLog.Initialize(False, True)
            ErrorLog.LogMessage("third")
            ErrorLog.Close()
            Assert.DoesNotContain("first", read())
            Assert.Contains("-third", read())
        Finally
            Environment.CurrentDirectory = previous
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
