''' <summary>
''' A quiz round through to Auswertung, the level's top ten and the best lists.
''' </summary>
Public Class RundeTests
    ''' <summary>
    ''' Each test gets its own instance and so a freshly created, empty TB1.
    ''' </summary>
    Private ReadOnly P As New Programm()
    Private Name, Prozent As String
    Private Aufgaben, Zeiten As Integer
    Private Eingaben, Farben As String()
    ''' <summary>
    ''' Filled by Antwort from Auswertung and read only after Run has returned.
    ''' </summary>
    Private Platzbild, Pokal, Gesicht As Boolean
    ''' <summary>
    ''' The width of the second picture after each answer, collected across the whole round.
    ''' </summary>
    Private ReadOnly Smileybreiten As New List(Of Integer)

    ''' <summary>
    ''' Notes what Auswertung shows before it is closed, since closing empties it.
    ''' </summary>
    Public Sub New()
        P.Antwort = Function(f)
                        Dim a = TryCast(f, Auswertung)
                        If a IsNot Nothing Then
                            Name = a.lblName.Text
                            Prozent = a.lblProzent.Text
                            Aufgaben = a.LVAufgaben.Items.Count
                            Zeiten = a.LVZeit.Items.Count
                            Eingaben = a.LVErgebnis.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                            ' Color.Name gives a known name such as "Yellow", and "0" for a row
                            ' whose fore color was never set.
                            Farben = a.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.DefaultCellStyle.ForeColor.Name).ToArray()
                            Platzbild = a.PBPlatz.Visible AndAlso a.PBPlatz.Image IsNot Nothing
                            Pokal = a.PBPokal.Visible
                            ' Activated is raised by hand and Gesicht is read afterwards, so an
                            ' image set while the window activates is counted.
                            Programm.Taste(a, "Activated", EventArgs.Empty)
                            Gesicht = a.PBGesicht.Image IsNot Nothing
                        End If
                        Return DialogResult.OK
                    End Function
    End Sub

    ''' <summary>
    ''' Logs in a new player and plays a round of ten tasks at level Leicht. Answer gives the text
    ''' typed for task n and its right result; the box gets it with Mono's line break for Enter.
    ''' </summary>
    Private Function Runde(ByVal Name As String, ByVal Antwort As Func(Of Integer, Double, String), Optional ByVal Division As Boolean = False) As Mathetester
        Programm.Anmelden(Name, "pw", "pw")
        Dim m As Mathetester = Programm.Forms.Mathetester
        ' Division tasks are switched on or off before the round starts.
        m.cbD.Checked = Division
        ' With a 1 ms interval each result is shown only briefly, which keeps a round short.
        m.tErgebniszeigen.Interval = 1
        m.btnStart.PerformClick()
        For n = 1 To m.Aufgabenanzahl
            Dim a = CInt(m.lblZahl1.Text), b = CInt(m.lblZahl2.Text)
            ' The expected answer: a sum for "+", otherwise the quotient rounded to one decimal; 7
            ' and 2 give 3.5.
            Dim r As Double = If(m.lblRechenzeichen.Text = "+", a + b, Math.Round(a / b, 1))
            Dim Eingabe = Antwort(n, r)
            m.tbErgebnis.Text = Eingabe & vbLf
            ' Enter's KeyUp submits the typed text.
            Programm.Taste(m.tbErgebnis, "KeyUp", New KeyEventArgs(Keys.Enter))
            Assert.True(m.PictureBox1.Visible AndAlso m.PictureBox2.Visible AndAlso m.PictureBox2.Image IsNot Nothing)
            Smileybreiten.Add(m.PictureBox2.Width)
            Threading.Thread.Sleep(20)
            ' The two labels must both be shown exactly when the typed text differs from the
            ' result as text, that is, when the answer was wrong.
            Assert.Equal(Eingabe <> r.ToString(), m.lblFalsch.Visible AndAlso m.lblRichtig.Visible)
            ' The next task is read from the labels, so each step waits until the display timer
            ' has stopped itself.
            Programm.Warten(Function() Not m.tErgebniszeigen.Enabled)
        Next
        Return m
    End Function

    Private Shared Function Falsch(ByVal Ergebnis As Double) As String
        ' Any value but the result will do: "1", or "2" when the result is 1; for 3.5 it gives
        ' "1".
        Return If(Ergebnis = 1, "2", "1")
    End Function

    <Fact>
    Public Sub Runde_mit_richtigen_und_falschen_Antworten_endet_in_der_Auswertung()
        Dim Falsche As New List(Of String)
        P.Run(Sub()
                  Runde("Clara", Function(n, r)
                                     ' Odd tasks are answered right and even ones wrong, so 5 of
                                     ' 10 give "50".
                                     If n Mod 2 = 1 Then Return r.ToString()
                                     Falsche.Add(Falsch(r))
                                     Return Falsch(r)
                                 End Function, True)
              End Sub)
        Assert.Equal("Clara", Name)
        Assert.Equal("50", Prozent)
        Assert.Equal(10, Aufgaben)
        Assert.Equal(10, Zeiten)
        ' For a wrong answer LVErgebnis shows the typed text and otherwise "Richtig", in task
        ' order.
        Assert.Equal(Falsche, Eingaben.Where(Function(e) e <> "Richtig"))
        Assert.Equal(5, Eingaben.Count(Function(e) e = "Richtig"))
        ' On an empty table Clara takes first place, so place picture, cup and face all show and
        ' her single grid row is yellow.
        Assert.True(Platzbild AndAlso Pokal AndAlso Gesicht)
        Assert.Equal({"Yellow"}, Farben)
        Dim Zeile = Programm.Forms.Login.TB1TableAdapter.GetDataBy_NamePasswort("Clara").Rows(0)
        ' Columns 1, 4, 6 and 7 are Name, Prozent, Typ and Passwort; with division on, the level
        ' is stored as "10L+:" instead of "10L+".
        Assert.Equal({"Clara", 50.0, "10L+:", "pw"}, {Zeile(1), Zeile(4), Zeile(6), Zeile(7)})
    End Sub

    <Fact>
    Public Sub Jedes_Smiley_des_Ordners_kann_gezogen_werden()
        Dim Zweites = Path.Combine(Programm.Ordner, "Icon", "Richtig", "froehlich2.gif")
        Using Bild As New Drawing.Bitmap(40, 16)
            ' A second 40 by 16 picture is added to Icon/Richtig, so the round can draw more than
            ' one picture there.
            Bild.Save(Zweites, Drawing.Imaging.ImageFormat.Gif)
        End Using
        Try
            P.Run(Sub()
                      ' With rb20 checked a round has 20 tasks, hence the 20 widths expected
                      ' below.
                      Programm.Forms.Mathetester.rb20.Checked = True
                      Runde("Nina", Function(n, r) r.ToString())
                  End Sub)
        Finally
            ' The picture is removed even if the round fails, so other tests see the folder
            ' unchanged.
            File.Delete(Zweites)
        End Try
        Assert.Equal(20, Smileybreiten.Count)
        ' Both 40 and 16 must appear among the widths, so the 20 answers did not all draw the same
        ' picture.
        Assert.Contains(40, Smileybreiten)
        Assert.Contains(16, Smileybreiten)
    End Sub

    <Fact>
    Public Sub Nur_Ziffern_Komma_Minus_und_Rücktaste_kommen_an_und_Enter_ohne_Zahl_tut_nichts()
        P.Run(Sub()
                  Programm.Anmelden("Dora", "pw", "pw")
                  Dim m As Mathetester = Programm.Forms.Mathetester
                  m.btnStart.PerformClick()
                  ' Digits, comma, minus, Backspace (8) and Enter (13) must get through, with
                  ' Handled left False.
                  For Each Zeichen In "0123456789,-" & ChrW(8) & ChrW(13)
                      Dim e As New KeyPressEventArgs(Zeichen)
                      Programm.Taste(m.tbErgebnis, "KeyPress", e)
                      Assert.False(e.Handled)
                  Next
                  ' Letters, the point, plus and space must be swallowed, with Handled set.
                  For Each Zeichen In "a.+ "
                      Dim e As New KeyPressEventArgs(Zeichen)
                      Programm.Taste(m.tbErgebnis, "KeyPress", e)
                      Assert.True(e.Handled)
                  Next
                  ' Text that is not a number is dropped on Enter: the box is cleared, no picture
                  ' shows and nothing is recorded.
                  For Each Eingabe In {"", "-", ",", "5-3"}
                      m.tbErgebnis.Text = Eingabe & vbLf
                      Programm.Taste(m.tbErgebnis, "KeyUp", New KeyEventArgs(Keys.Enter))
                      Assert.Equal("", m.tbErgebnis.Text)
                      Assert.False(m.PictureBox1.Visible)
                  Next
                  Assert.Empty(Programm.Forms.Auswertung.LVErgebnis.Items)
              End Sub)
    End Sub

    <Fact>
    Public Sub Ohne_Zeitanzeige_bleibt_die_Zeit_in_der_Runde_verborgen()
        P.Run(Sub()
                  Programm.Anmelden("Emil", "pw", "pw")
                  ' The time display is switched off before the round, so the round itself must
                  ' keep the time label hidden.
                  Programm.Forms.Optionen.rb_ohne_Zeitanzeige.Checked = True
                  Dim m As Mathetester = Programm.Forms.Mathetester
                  m.tErgebniszeigen.Interval = 1
                  m.btnStart.PerformClick()
                  m.tbErgebnis.Text = "12" & vbLf
                  Programm.Taste(m.tbErgebnis, "KeyUp", New KeyEventArgs(Keys.Enter))
                  Programm.Warten(Function() Not m.tErgebniszeigen.Enabled)
                  ' The answer still counts even with the time hidden.
                  Assert.Equal(1, Programm.Forms.Auswertung.LVErgebnis.Items.Count)
                  Assert.True(m.tbErgebnis.Visible)
                  Assert.False(m.lblZeit.Visible)
              End Sub)
    End Sub

    <Fact>
    Public Sub Plaetze_vier_bis_zehn_bekommen_eine_Meldung_und_die_Liste_behaelt_zehn()
        P.Run(Sub()
                  For i = 1 To 3
                      ' Three 100 % rows at 1.5 stay ahead of Fritz, who scores 90 % with one
                      ' wrong answer, so he comes fourth: a message but no cup.
                      Programm.Forms.Login.TB1TableAdapter.Insert("Profi" & i, "01.12.2026", "10:00:00", "100", "1,5", "10L+", "x")
                  Next
                  Runde("Fritz", Function(n, r) If(n = 1, Falsch(r), r.ToString()))
              End Sub)
        Assert.Contains(P.Fenster, Function(m) m.Contains("Gratulation 4. Platz"))
        Assert.False(Pokal)
        P.Run(Sub()
                  For i = 4 To 9
                      ' With six more 100 % rows Fritz is tenth and Gabi's 0 % would be eleventh,
                      ' so the list keeps ten rows with Fritz last and Gabi gets the consolation
                      ' message.
                      Programm.Forms.Login.TB1TableAdapter.Insert("Profi" & i, "01.12.2026", "10:00:00", "100", "1,5", "10L+", "x")
                  Next
                  Runde("Gabi", Function(n, r) Falsch(r))
                  Dim Liste = Programm.Forms.Login.TB1TableAdapter.GetDataByAlles_Sortiert_TYP("10L+")
                  Assert.Equal(10, Liste.Rows.Count)
                  Assert.Equal("Fritz", Liste.Rows(9)(1))
              End Sub)
        Assert.Contains(P.Fenster, Function(m) m.StartsWith("Trost"))
        ' In Gabi's Auswertung the first three rows are yellow, silver and orange-red, while the
        ' fourth has no color of its own, hence "0".
        Assert.Equal({"Yellow", "Silver", "OrangeRed", "0"}, Farben.Take(4))
    End Sub

    <Fact>
    Public Sub Wer_waehrend_der_Runde_Calc_laufen_hat_verliert_alle_Eintraege_und_verdraengt_niemanden()
        Dim Calc = Path.Combine(Path.GetTempPath(), "Calc")
        ' A copy of /bin/sleep named Calc keeps a process of that name running for 60 seconds
        ' during the round.
        File.Copy("/bin/sleep", Calc, True)
        Dim Prozess = Process.Start(Calc, "60")
        Try
            P.Run(Sub()
                      Programm.Forms.Login.TB1TableAdapter.Insert("Hans", "01.12.2026", "10:00:00", "90", "5", "10L+", "pw")
                      For i = 1 To 9
                          Programm.Forms.Login.TB1TableAdapter.Insert("Ehrlich" & i, "01.12.2026", "10:00:00", "0", "99", "10L+", "x")
                      Next
                      Runde("Hans", Function(n, r) r.ToString())
                      ' Although Hans answers every task right, all his rows, including the 90 %
                      ' stored before, are gone and the nine others remain.
                      Assert.Equal(0, Programm.Forms.Login.TB1TableAdapter.GetDataBy_NamePasswort("Hans").Rows.Count)
                      Assert.Equal(9, Programm.Forms.Login.TB1TableAdapter.GetDataByAlles_Sortiert_TYP("10L+").Rows.Count)
                  End Sub)
        Finally
            ' The process is killed even if the round fails, so it cannot outlive the test.
            Prozess.Kill()
        End Try
        Assert.True(Platzbild)
        Assert.False(Pokal)
        ' He still sees a place picture but no cup and no consolation message.
        Assert.DoesNotContain(P.Fenster, Function(m) m.StartsWith("Trost"))
    End Sub

    <Fact>
    Public Sub Bestenliste_zeigt_jedes_Level_einmal_und_seine_Liste_beste_zuerst()
        Dim Level As String() = Nothing, Namen As String() = Nothing
        P.Antwort = Function(f)
                        Dim b As Bestenliste = f
                        Level = b.lbLevel.Items.Cast(Of Object).Select(Function(l) l.ToString()).ToArray()
                        ' Index 1 selects the second level, and Click is raised by hand to load
                        ' its list.
                        b.lbLevel.SelectedIndex = 1
                        Programm.Taste(b.lbLevel, "Click", EventArgs.Empty)
                        ' The first cell of each row must hold the name.
                        Namen = b.DGV.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString()).ToArray()
                        Return DialogResult.OK
                    End Function
        P.Run(Sub()
                  Dim t = Programm.Forms.Login.TB1TableAdapter
                  t.Insert("Ida", "01.12.2026", "10:00:00", "80", "9,5", "20M+", "x")
                  t.Insert("Jan", "01.12.2026", "10:00:00", "90", "12", "10L+", "x")
                  t.Insert("Kai", "01.12.2026", "10:00:00", "90", "8,25", "10L+", "x")
                  t.Insert("Lea", "01.12.2026", "10:00:00", "100", "30", "10L+", "x")
                  ' Ida logs in with her stored password, so no repetition is needed.
                  Programm.Anmelden("Ida", "x")
                  Programm.Forms.Mathetester.mnuBestenliste.PerformClick()
              End Sub)
        ' Each level appears once, in sorted order, and only Ida's row belongs to "20M+".
        Assert.Equal({"10L+", "20M+"}, Level)
        Assert.Equal({"Ida"}, Namen)
    End Sub

    <Fact>
    Public Sub Neuer_Spieler_fuehrt_zum_Login_und_Ende_speichert_die_Einstellungen()
        Dim Einstellungen = Path.Combine(Global.Mathetester.My.MyProject.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "Einstellungen.xml")
        P.Run(Sub()
                  Programm.Forms.Login.TB1TableAdapter.Insert("Vera", "01.12.2026", "10:00:00", "50", "5", "10L+", "v1")
                  ' Max logs in as a new player but never finishes a round, so he has no stored
                  ' row.
                  Programm.Anmelden("Max", "pw", "pw")
                  Dim m As Mathetester = Programm.Forms.Mathetester
                  ' The new-player menu hides the quiz screen and brings Login back.
                  m.mnuNeuerSpieler.PerformClick()
                  Assert.False(m.Visible)
                  Dim l = Programm.Forms.Login
                  Assert.True(l.Visible)
                  ' Login lists only names with stored rows, so Max is missing from it.
                  Assert.Equal({"Vera"}, l.lbNamen.Items.Cast(Of Object).Select(Function(n) n.ToString()))
                  Programm.Anmelden("Vera", "zz")
                  Assert.Contains(P.Fenster, Function(f) f.Contains("Falsches Passwort"))
                  Assert.False(m.Visible)
                  Programm.Anmelden("Vera", "v1")
                  Assert.True(m.Visible)
                  Assert.Equal({"Vera", "v1"}, {m.Namen, m.Passwort})
                  Programm.Forms.Optionen.rb_ohne_Zeitanzeige.Checked = True
                  ' Deleting the file here means the file read after Run must have been written by
                  ' Ende.
                  File.Delete(Einstellungen)
                  m.mnuEnde.PerformClick()
                  Assert.True(m.IsDisposed OrElse Not m.Visible)
              End Sub)
        ' The time display was switched off before Ende, so the saved settings record it as False.
        Assert.Contains("Zeitanzeige=""False""", File.ReadAllText(Einstellungen))
    End Sub
End Class
