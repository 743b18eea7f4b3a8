Imports System.IO

Namespace Support
''' <summary>
''' Запись ошибок в файл
''' </summary>
Module ErrorLog
    Private ErrLogWrite, AppendEnabled As Boolean
    ''' <summary>
    ''' The relative path resolves against the current working directory.
    ''' </summary>
    Private Const ErrorLogFileName As String = ".\ErrLog.txt"
    Private ErrorLogFile As FileStream
    Private ErrLogStream As StreamWriter
    ''' <summary>
    ''' Открытие файла журнала ошибок
    ''' </summary>
    ''' <param name="AppendState">Состояние открытия файла (открыть в режиме дозаписи)</param>
    ''' <param name="LogEnabled">Состояние разрешения записи ошибок</param>
    ''' <remarks>
    ''' Файл открывается в соответствующем режиме.
    ''' </remarks>
    Sub Initialize(ByVal AppendState As Boolean, ByVal LogEnabled As Boolean)
        AppendEnabled = AppendState
        ErrLogWrite = LogEnabled
        If AppendEnabled Then
            ErrorLogFile = New FileStream(ErrorLogFileName, FileMode.Append, FileAccess.Write)
            AppendEnabled = False
        Else
            ' Create truncates any existing log from an earlier run.
            ErrorLogFile = New FileStream(ErrorLogFileName, FileMode.Create, FileAccess.ReadWrite)
        End If
        ErrLogStream = New StreamWriter(ErrorLogFile)
    End Sub
    ''' <summary>
    ''' Завершение работы с файлом и запись последних данных из буфера в файл
    ''' </summary>
    Sub Close()
        ' Initialize must have run first, or ErrorLogFile is Nothing.
        Try
            ErrLogStream.Flush()
            ErrLogStream.Close()
        Catch ex As Exception

        End Try
        ErrorLogFile.Close()
    End Sub
    ''' <summary>
    ''' Запись сообщения в файл
    ''' </summary>
    ''' <param name="Message"></param>
    ''' <remarks>
    ''' Строка записывается с информацией о дате и времени записи.
    ''' </remarks>
    Sub LogMessage(ByRef Message As String)
        ' The file is still opened, and truncated if not appending, even when logging is off.
        If Not ErrLogWrite Then Exit Sub
        ' The writer is not flushed per line, so lines may reach the file only on Close. The
        ' timestamp uses the current culture's format.
        ErrLogStream.WriteLine(Now.ToString & "-" & Message)
    End Sub


End Module
End Namespace
