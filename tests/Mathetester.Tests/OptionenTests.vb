''' <summary>
''' The options screen: its settings, the password change and the admin tasks behind PW.
''' </summary>
Public Class OptionenTests
    Private ReadOnly P As New Programm()
    ''' <summary>
    ''' The steps run on the open options screen; each call of Optionen sets them before its run.
    ''' </summary>
    Private Aufgabe As Action(Of Optionen)
    ''' <summary>
    ''' The text typed into PW; tests change it to check that a wrong password stops an admin task.
    ''' </summary>
    Private Passwort As String = "ADMIN_PASSWORD_PLACEHOLDER"
    ''' <summary>
    ''' The path typed into the next file dialog; a test may change it between two clicks because it
    ''' is read only when the dialog shows.
    ''' </summary>
    Private Datei As String

    ''' <summary>
    ''' Runs Aufgabe on the open options screen, types Passwort into PW, Datei into a file dialog
    ''' and answers Yes to the question before the database is deleted.
    ''' </summary>
    Public Sub New()
        ' Programm's timer calls this for each modal window and sets its DialogResult from the
        ' return value; the steps run inside that call, so the options screen stays open while
        ' they work.
        P.Antwort = Function(f)
                        If TypeOf f Is Optionen Then Aufgabe(f)
                        If TypeOf f Is PW Then
                            DirectCast(f, PW).tbPW.Text = Passwort
                            ' PW sets PWOK and closes itself on OK, so the value returned below
                            ' lands on a form that is already closing.
                            DirectCast(f, PW).btnOK.PerformClick()
                        End If
                        If f.GetType().Name = "DialogForm" Then
                            ' The exact type check skips controls derived from ComboBox, so only a
                            ' plain ComboBox, the last one, gets the file name before the dialog's
                            ' accept button is pressed.
                            f.Controls.OfType(Of ComboBox).Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = Datei
                            DirectCast(f.AcceptButton, Button).PerformClick()
                        End If
                        ' Only a window captioned "Löschen" is answered Yes; every other window
                        ' gets OK.
                        Return If(f.Text = "Löschen", DialogResult.Yes, DialogResult.OK)
                    End Function
    End Sub

    Private Sub Optionen(ByVal Name As String, ByVal Schritt As Action(Of Optionen), Optional ByVal Ende As Boolean = False)
        Aufgabe = Schritt
        P.Run(Sub()
                  ' The password and its repetition are both "pw", so a new name is created and a
                  ' known one is logged in with "pw".
                  Programm.Anmelden(Name, "pw", "pw")
                  ' The menu opens the options screen modally, so Aufgabe runs during this click.
                  Programm.Forms.Mathetester.mnuOptionen.PerformClick()
                  ' Ende closes the program after the options screen, which the restart test needs
                  ' so that the settings get written.
                  If Ende Then Programm.Forms.Mathetester.mnuEnde.PerformClick()
              End Sub)
    End Sub

    <Fact>
    Public Sub Optionen_zeigen_Logdatei_Version_Rechner_und_Benutzer()
        Dim Texte As String() = Nothing
        ' The label texts are copied inside the steps because every form is disposed when Run
        ' ends.
        Optionen("Olga", Sub(o) Texte = {o.Label7.Text, o.Label12.Text, o.Label13.Text, o.Label14.Text, o.Label15.Text})
        Assert.True(Double.Parse(Texte(0)) > 0)
        Assert.Equal("©GarlaTo", Texte(1))
        Assert.Equal("Mathetester Version: 1.0.0.0", Texte(2))
        ' The last two labels must show this machine's name and the user's name.
        Assert.Equal({Environment.MachineName, Environment.UserName}, Texte.Skip(3))
    End Sub

    <Fact>
    Public Sub Ton_und_Zeitanzeige_wechseln_ihr_Symbol_und_gelten_nach_dem_Neustart()
        Optionen("Olga", Sub(o)
                             Dim Zeit = o.PictureBox2.Image, Ton = o.PictureBox1.Image
                             o.rb_ohne_Zeitanzeige.PerformClick()
                             o.rb_ohne_Sound.PerformClick()
                             Assert.False(Programm.Forms.Mathetester.lblZeit.Visible)
                             ' NotSame checks that a new image object was set, not merely that the
                             ' control was drawn again.
                             Assert.NotSame(Zeit, o.PictureBox2.Image)
                             Assert.NotSame(Ton, o.PictureBox1.Image)
                             Zeit = o.PictureBox2.Image
                             o.rb_Mit_Zeitanzeige.PerformClick()
                             Assert.True(Programm.Forms.Mathetester.lblZeit.Visible)
                             Assert.NotSame(Zeit, o.PictureBox2.Image)
                             ' The run ends with the time display off, so the restart below can
                             ' check that this choice was kept.
                             o.rb_ohne_Zeitanzeige.PerformClick()
                         End Sub, True)
        ' A new thread gets fresh default forms, so anything still set here must come from the
        ' settings saved by Ende.
        P.Run(Sub()
                  Programm.Forms.Mathetester.Show()
                  Assert.True(Programm.Forms.Optionen.rb_ohne_Zeitanzeige.Checked)
                  Assert.True(Programm.Forms.Optionen.rb_ohne_Sound.Checked)
                  Assert.False(Programm.Forms.Mathetester.lblZeit.Visible)
              End Sub)
    End Sub

    <Fact>
    Public Sub Passwort_aendern_braucht_das_alte_und_die_gleiche_Wiederholung()
        ' Paul's row is stored first, so the password change below has a row to write to.
        P.Run(Sub() Programm.Forms.Login.TB1TableAdapter.Insert("Paul", "01.12.2026", "10:00:00", "50", "5", "10L+", "pw"))
        Optionen("Paul", Sub(o)
                             o.tcOptionen.SelectedTab = o.TabPage2
                             ' The first attempt has a wrong old password and the second a
                             ' mismatched repetition; both must be refused.
                             For Each Eingabe In {({"falsch", "neu", "neu"}), ({"pw", "neu", "anders"})}
                                 o.tb_altes_Passwort.Text = Eingabe(0)
                                 o.tb_neues_Passwort.Text = Eingabe(1)
                                 o.tb_Passwortwiederholung.Text = Eingabe(2)
                                 o.btn_OK_PW.PerformClick()
                             Next
                             o.tb_altes_Passwort.Text = "pw"
                             o.tb_neues_Passwort.Text = "neu"
                             o.btn_Abbruch_PW.PerformClick()
                             ' Abbruch must clear both password fields.
                             Assert.Equal("", o.tb_altes_Passwort.Text & o.tb_neues_Passwort.Text)
                             o.tb_altes_Passwort.Text = "pw"
                             o.tb_altes_Passwort.Focus()
                             ' Enter in the old password field moves the focus on to the new one.
                             Programm.Taste(o.tb_altes_Passwort, "KeyUp", New KeyEventArgs(Keys.Enter))
                             Assert.True(o.tb_neues_Passwort.Focused)
                             o.tb_neues_Passwort.Text = "neu"
                             o.tb_Passwortwiederholung.Text = "neu"
                             ' Enter in the repetition field commits the change just as OK does.
                             Programm.Taste(o.tb_Passwortwiederholung, "KeyUp", New KeyEventArgs(Keys.Enter))
                         End Sub)
        ' Each noted text is "caption: message", so the part after ": " is the message; the order
        ' shows both refusals came before the success.
        Assert.Equal({"Falsches altes Passwort !", "Wiederholung neues Passwort falsch !", "Neues Passwort übernommen !"},
                     P.Fenster.Where(Function(m) m.Contains("Passwort")).Select(Function(m) m.Substring(m.IndexOf(": ") + 2)))
        P.Run(Sub()
                  ' Column 7 is Passwort in TB1's column order, so the new password has been
                  ' written to Paul's stored row.
                  Assert.Equal("neu", Programm.Forms.Login.TB1TableAdapter.GetDataBy_NamePasswort("Paul").Rows(0)(7))
                  Programm.Anmelden("Paul", "neu")
                  Assert.True(Programm.Forms.Mathetester.Visible)
              End Sub)
    End Sub

    <Fact>
    Public Sub Admintaetigkeiten_nur_mit_dem_Passwort()
        ' A fresh folder for each run keeps the exported files and the viewer's copy apart from
        ' earlier runs.
        Dim Ablage = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "Ablage" & Guid.NewGuid().ToString("N"))).FullName
        Dim Tabelle = Function() Programm.Forms.Login.TB1TableAdapter.GetDataBy1().Rows.Count
        ' A viewer for the log's file type, as a desktop has one; it keeps a copy of what it shows.
        Dim Geoeffnet = Path.Combine(Ablage, "geöffnet")
        Dim Anwendungen = Directory.CreateDirectory(Path.Combine(Ablage, "applications")).FullName
        File.WriteAllText(Path.Combine(Anwendungen, "Anzeige.desktop"), "[Desktop Entry]" & vbLf & "Type=Application" & vbLf & "Name=Anzeige" & vbLf & "Exec=cp %f " & Geoeffnet & vbLf)
        File.WriteAllText(Path.Combine(Anwendungen, "mimeapps.list"), "[Default Applications]" & vbLf & "text/x-log=Anzeige.desktop" & vbLf)
        ' XDG_DATA_HOME makes the desktop's file-type lookup read the two files just written, so
        ' opening a .log file runs Anzeige, whose cp copies the file to Geoeffnet.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Ablage)
        Passwort = "falsch"
        Datei = Path.Combine(Ablage, "Export.mdb")
        Optionen("Rita", Sub(o)
                             o.tcOptionen.SelectedTab = o.TabPage3
                             o.btn_DB_exportieren.PerformClick()
                         End Sub)
        ' A wrong password in PW must stop the export before any file is written.
        Assert.False(File.Exists(Datei))
        Passwort = "ADMIN_PASSWORD_PLACEHOLDER"
        Optionen("Rita", Sub(o)
                             ' One row is stored before the export, so the import below has
                             ' exactly one row to bring back.
                             Programm.Forms.Login.TB1TableAdapter.Insert("Rita", "01.12.2026", "10:00:00", "50", "5", "10L+", "pw")
                             o.tcOptionen.SelectedTab = o.TabPage3
                             o.btn_DB_exportieren.PerformClick()
                             ' The file dialog for the log reads Datei only when it opens, so
                             ' switching the path between the two clicks sends each file to its
                             ' own place.
                             Datei = Path.Combine(Ablage, "Log.log")
                             o.btn_Log_speichern.PerformClick()
                             o.btn_Log_öffnen.PerformClick()
                             o.tcOptionen.SelectedTab = o.TabPage1
                             Programm.Taste(o, "DoubleClick", EventArgs.Empty)
                             o.btnDatenbanklöschen.PerformClick()
                             ' The delete question is answered Yes by its "Löschen" caption, after
                             ' which TB1 must be empty.
                             Assert.Equal(0, Tabelle())
                             Datei = Path.Combine(Ablage, "Export.mdb")
                             o.tcOptionen.SelectedTab = o.TabPage3
                             o.btn_DB_importieren.PerformClick()
                             ' Importing the earlier export restores its single row, taking the
                             ' count from 0 back to 1.
                             Assert.Equal(1, Tabelle())
                         End Sub)
        ' The saved log already records its own export.
        Assert.Contains("Logdatei exportiert", File.ReadAllText(Path.Combine(Ablage, "Log.log")))
        ' The viewer runs as a separate process, so the test pumps messages for up to ten seconds
        ' until its copy appears.
        Programm.Warten(Function() File.Exists(Geoeffnet))
        Assert.Contains("Logdatei geöffnet", File.ReadAllText(Geoeffnet))
    End Sub

    <Fact>
    Public Sub Update_startet_den_Updater_und_beendet_das_Programm()
        ' Finds running programs by the process name mono-sgen whose command line, read from
        ' /proc, names Updater.exe; this works only where /proc exists.
        Dim Updater = Function() Process.GetProcessesByName("mono-sgen").Where(Function(p) File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("Updater.exe")).ToList()
        Dim Beendet As Boolean
        Optionen("Udo", Sub(o)
                            o.tcOptionen.SelectedTab = o.TabPage4
                            o.btn_Update.PerformClick()
                            ' Read inside the click: no open form left means the update closed the
                            ' whole program, options screen included.
                            Beendet = Application.OpenForms.Count = 0
                        End Sub)
        Programm.Warten(Function() Updater().Any())
        ' Updater shows a message box and would otherwise keep running after the test.
        Updater().ForEach(Sub(p) p.Kill())
        Assert.True(Beendet)
    End Sub
End Class
