' Stand-in for the maker's separate Updater.exe, which can't be had here: it fetches and installs
' nothing, it only says what it is.
Module Updater
    Sub Main()
        Microsoft.VisualBasic.MsgBox("Platzhalter für Updater.exe: hier wird kein Update geladen.", Microsoft.VisualBasic.MsgBoxStyle.Information, "Updater")
    End Sub
End Module
