''' <summary>
''' The start, Login with its database, and the settings file read at the quiz screen's start.
''' </summary>
Public Class LoginTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, and the Programm constructor recreates
    ''' Mathetester.mdb from Mathetester.sql, so each test starts on an empty TB1.
    ''' </summary>
    Private ReadOnly P As New Programm()

    <Fact>
    Public Sub Main_startet_mit_Login()
        Dim Gesehen As Boolean
        P.Run(Sub()
                  ' The forms are closed only from this Tick, so the timer must run before
                  ' Fehlerbehandlung.Main is called; Gesehen ends true if any tick finds a visible
                  ' Login.
                  Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 100}
                  AddHandler Uhr.Tick, Sub()
                                           ' OpenForms is copied first because closing a form
                                           ' changes that collection while it is being walked.
                                           For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                               Gesehen = Gesehen OrElse (TypeOf f Is Login AndAlso f.Visible)
                                               f.Close()
                                           Next
                                       End Sub
                  Uhr.Start()
                  Fehlerbehandlung.Main()
                  Uhr.Dispose()
              End Sub)
        Assert.True(Gesehen)
    End Sub

    <Fact>
    Public Sub Neuer_Spieler_wiederholt_sein_Passwort()
        P.Run(Sub()
                  ' An unknown name with no repetition given must bring up the repetition box.
                  Dim l = Programm.Anmelden("Anna", "geheim")
                  Assert.True(l.tbPWw.Visible)
                  l.tbPWw.Text = "anders"
                  ' A repetition that differs gives a noted message box and keeps the quiz screen
                  ' hidden.
                  l.btnUebernahme.PerformClick()
                  Assert.Contains(P.Fenster, Function(m) m.Contains("Falsche Passwortwiederholung"))
                  Assert.False(Programm.Forms.Mathetester.Visible)
                  l.tbPWw.Text = "geheim"
                  ' With a matching repetition, Login goes away and the quiz screen opens with the
                  ' player's name in its caption.
                  l.btnUebernahme.PerformClick()
                  Assert.False(l.Visible)
                  Assert.True(Programm.Forms.Mathetester.Visible)
                  Assert.Contains("Anna", Programm.Forms.Mathetester.Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub Leerer_Name_oder_leeres_Passwort_wird_abgelehnt()
        P.Run(Sub()
                  Programm.Anmelden("", "geheim")
                  Programm.Anmelden("Anna", "")
                  ' Each refused attempt opens exactly one window, the name message first and then
                  ' the password message, while Login stays on screen.
                  Assert.Equal(2, P.Fenster.Count)
                  Assert.Contains("Namen", P.Fenster(0))
                  Assert.Contains("Passwort", P.Fenster(1))
                  Assert.True(Programm.Forms.Login.Visible)
              End Sub)
    End Sub

    <Fact>
    Public Sub Bekannter_Spieler_steht_einmal_in_der_Liste_und_braucht_sein_Passwort()
        P.Run(Sub()
                  Dim l As Login = Programm.Forms.Login
                  ' Bert has two stored rows, yet the list must show each name once, in sorted
                  ' order.
                  l.TB1TableAdapter.Insert("Bert", "01.12.2026", "10:00:00", "50", "3,5", "10L+", "pw")
                  l.TB1TableAdapter.Insert("Bert", "02.12.2026", "11:00:00", "60", "4,5", "10L+", "pw")
                  l.TB1TableAdapter.Insert("Anna", "02.12.2026", "11:00:00", "70", "4,5", "10L+", "xy")
                  l.Show()
                  Assert.Equal({"Anna", "Bert"}, l.lbNamen.Items.Cast(Of Object).Select(Function(n) n.ToString()))
                  l.lbNamen.SelectedIndex = 1
                  ' The double-click is raised by hand and copies the selected name into tbName.
                  Programm.Taste(l.lbNamen, "DoubleClick", EventArgs.Empty)
                  Assert.Equal("Bert", l.tbName.Text)
                  l.tbPW.Text = "falsch"
                  l.btnUebernahme.PerformClick()
                  ' The password that PW takes for admin tasks must not let a player in either, so
                  ' both attempts give "Falsches Passwort".
                  Programm.Anmelden("Bert", "ADMIN_PASSWORD_PLACEHOLDER")
                  Assert.Equal(2, P.Fenster.Where(Function(m) m.Contains("Falsches Passwort")).Count())
                  ' A known name never asks for the repetition.
                  Assert.False(l.tbPWw.Visible)
                  Assert.False(Programm.Forms.Mathetester.Visible)
                  Programm.Anmelden("Bert", "pw")
                  Assert.True(Programm.Forms.Mathetester.Visible)
                  ' The stored password is handed to the quiz screen as Passwort.
                  Assert.Equal("pw", Programm.Forms.Mathetester.Passwort)
              End Sub)
    End Sub

    <Fact>
    Public Sub Zweiter_Start_liest_die_Einstellungsdatei_ohne_Meldung()
        ' With the settings file gone, the first start must report it; the second run gets fresh
        ' default forms and must stay silent, so the first start has to leave a readable file
        ' behind.
        File.Delete(Path.Combine(Global.Mathetester.My.MyProject.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "Einstellungen.xml"))
        P.Run(Sub() Programm.Forms.Mathetester.Show())
        Assert.Contains(P.Fenster, Function(m) m.Contains("Eistellungsdatei"))
        P.Fenster.Clear()
        P.Run(Sub() Programm.Forms.Mathetester.Show())
        Assert.Empty(P.Fenster)
    End Sub
End Class
