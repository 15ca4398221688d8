' Main registers a handler for unhandled UI-thread exceptions before running the Login form. The
' handler shows the message and stack trace, writes them to Logdatei through
' Mathetester.LogMessage, then exits.
Imports System.Threading
Module Fehlerbehandlung
    Public sError As String, Logdatei As String
    Public Sub Main()
        AddHandler Application.ThreadException, AddressOf GeneralErrorHandler
        Application.Run(Login)
    End Sub
    Private Sub GeneralErrorHandler(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        sError = "Unerwarteter Anwendungsfehler: " & vbCrLf & _
            e.Exception.Message & vbCrLf & vbCrLf & _
            "Source: " & e.Exception.StackTrace & vbCrLf & vbCrLf & _
            "Bitte kontaktieren Sie den Hersteller"
        MsgBox(sError, MsgBoxStyle.Critical, "Fehler...")
        Mathetester.LogMessage(sError, Logdatei)
        Application.Exit()

    End Sub
End Module
