' Sends log entries into a Windows Forms text box, one line per entry with the level in brackets
' in front. Each entry is reported as enabled, whatever its level, and no scope object is created.
' Each write runs through the control's Invoke, so a caller on a background thread waits until the
' control's thread has appended the text.
Imports Microsoft.Extensions.Logging
Imports Ksef.Invoices.Services.Downloader

Public Class TextBoxLogger
    Implements ILogger(Of IKsefInvoicesDownloader)

    Private _textBoxControl As TextBox

    Public Sub New(textBoxControl As TextBox)
        _textBoxControl = textBoxControl
    End Sub

    Public Sub Log(Of TState)(logLevel As LogLevel, eventId As EventId, state As TState, exception As Exception, formatter As Func(Of TState, Exception, String)) Implements ILogger.Log
        _textBoxControl.Invoke(Sub()
                                   ' For LogLevel.Warning and a formatted message "done", this
                                   ' appends "[Warning] done" followed by a newline.
                                   _textBoxControl.AppendText(String.Format("[{0}] {1}{2}", logLevel, formatter.Invoke(state, exception), Environment.NewLine))
                               End Sub)
    End Sub

    Public Function IsEnabled(logLevel As LogLevel) As Boolean Implements ILogger.IsEnabled
        Return True
    End Function

    Public Function BeginScope(Of TState)(state As TState) As IDisposable Implements ILogger.BeginScope
        Return Nothing
    End Function
End Class
