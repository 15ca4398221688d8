''' <summary>
''' Shows the result of a finished round and maintains the best list for the current level. On load
''' it turns Mathetester's counts into a rounded percentage and stores the result through Login's
''' TB1 table adapter. It then trims the level's sorted list and looks for the row that matches this
''' player's name, percentage and time. A top-three place or the cheating flag hides the result
''' controls behind a full-size picture until Timer1 ticks once and restores them. The fields Platz
''' and InListe carry the rank found by that search to the display steps, and Load resets them,
''' along with Mathetester.Beschissen, when it finishes.
''' </summary>
Public Class Auswertung

    Dim Prozent As Double
    Dim ProzentRund As String
    Dim Logzeile As String
    ''' <summary>
    ''' Platz is set only for ranks one to three and triggers the picture screen; InListe is set for
    ''' any rank from one to ten.
    ''' </summary>
    Dim Platz, InListe As Boolean
    Dim dad As New OleDb.OleDbDataAdapter
    Dim ds As New DataSet
    Dim ds1 As New DataSet
    Dim ds2 As New DataSet
    Dim t As DataTable   'Tabelle aus Zugriff
    Dim rc As Integer   'Laufvariable (Rowcount)
    Dim Bildnummer As Integer
    Dim r As DataRow

    Private Sub Auswertung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Logdatei = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\EventLog.log"
        Me.Text = " Level " + Mathetester.Level

        Timer1.Interval = 6000

        ' With 7 right out of 9 tasks, 77.777… is rounded to 77.8 on the next line.
        Prozent = (Mathetester.Richtige / Mathetester.Aufgabenanzahl) * 100
        ' The rounded value is kept as text in the current culture's format. That same text is
        ' stored in the list and later compared against column 4 to find the player's row.
        ProzentRund = Math.Round(Prozent, 1)
        lblProzent.Text = ProzentRund
        lblName.Text = Mathetester.Namen
        ' The insert that follows stores the date as the first ten characters of its text form and
        ' the time of day cut to eight characters, so 14:03:27.1234567 becomes 14:03:27.
        lblZeit.Text = Mathetester.lblZeit.Text

        '  Ergebnisse in TB1 speichern
        Login.TB1TableAdapter.Insert(Mathetester.Namen, Strings.Left(Now.Date, 10), Strings.Left(Now.TimeOfDay.ToString, 8), ProzentRund, lblZeit.Text, Mathetester.Level, Mathetester.Passwort)

        '   Liste laden
        t = Login.TB1TableAdapter.GetDataByAlles_Sortiert_TYP(Mathetester.Level)

        '   letzten Listeneintrag überschreiben, sofern die Liste bereits 10 Einträge enthält
        If t.Rows.Count >= 11 And Not Mathetester.Beschissen Then
            ' Only one row is removed per run, so the list stays at ten only if it held at most
            ' ten before this insert. The row at index 10 is the eleventh and weakest after
            ' sorting. A cheater pushes no one out, as the cheater's entries are deleted below.
            t.Rows(10).Delete()
            ' A deleted row no longer gives its current values, so the evicted name is read from
            ' the Original version of column 1.
            LogMessage("wurde " & t.Rows(10)(1, DataRowVersion.Original) & " aus der Liste " & Mathetester.Level & " verdrängt !", Logdatei)
        End If

        ' Update sends the pending deletion to the database and accepts the changes, which removes
        ' the deleted row from t. After that, indices 0 to 9 are the remaining list.
        Login.TB1TableAdapter.Update(t)

        '                     erster Eintrag und alle 3 passen
        If t.Rows(0).Item(1) = Mathetester.Namen AndAlso t.Rows(0).Item(4) = ProzentRund AndAlso t.Rows(0).Item(5) = Mathetester.lblZeit.Text Then
            ' The rank is found by testing rows 0 to 9 in order for name (column 1), percentage
            ' text (4) and time text (5). The first match wins, so an older identical entry ranked
            ' higher would be taken as this result.
            LogMessage("wurde " & Mathetester.Namen & " in der Liste " & Mathetester.Level & " auf den 1.Platz gesetzt !", Logdatei)
            PBPlatz.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Bilder/1Platz.jpg")
            PBPokal.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Bilder/1Platz.gif")
            Mathetester.Playerfilename = Application.StartupPath + "\Sound\Plazierung.wav"
            Mathetester.Sound()
            Platz = True
            InListe = True
            '                      2 
        ElseIf t.Rows(1).Item(1) = Mathetester.Namen AndAlso t.Rows(1).Item(4) = ProzentRund AndAlso t.Rows(1).Item(5) = Mathetester.lblZeit.Text Then
            LogMessage("wurde " & Mathetester.Namen & " in der Liste " & Mathetester.Level & " auf den 2.Platz gesetzt !", Logdatei)
            PBPlatz.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Bilder/2Platz.jpg")
            PBPokal.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Bilder/2Platz.gif")
            Mathetester.Playerfilename = Application.StartupPath + "\Sound\Plazierung.wav"
            Mathetester.Sound()
            Platz = True
            InListe = True
            '                    3
        ElseIf t.Rows(2).Item(1) = Mathetester.Namen AndAlso t.Rows(2).Item(4) = ProzentRund AndAlso t.Rows(2).Item(5) = Mathetester.lblZeit.Text Then
            LogMessage("wurde " & Mathetester.Namen & " in der Liste " & Mathetester.Level & " auf den 3.Platz gesetzt !", Logdatei)
            PBPlatz.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Bilder/3Platz.jpg")
            PBPokal.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Bilder/3Platz.gif")
            Mathetester.Playerfilename = Application.StartupPath + "\Sound\Plazierung.wav"
            Mathetester.Sound()
            Platz = True
            InListe = True
            '                      4
        ElseIf t.Rows(3).Item(1) = Mathetester.Namen AndAlso t.Rows(3).Item(4) = ProzentRund AndAlso t.Rows(3).Item(5) = Mathetester.lblZeit.Text Then
            ' Places four to ten get only a message box; Platz stays False, so no picture screen
            ' follows.
            MsgBox("Gratulation 4. Platz !!", vbOKOnly + vbInformation)
            LogMessage("wurde " & Mathetester.Namen & " in der Liste " & Mathetester.Level & " auf den 4.Platz gesetzt !", Logdatei)
            InListe = True
        ElseIf t.Rows(4).Item(1) = Mathetester.Namen AndAlso t.Rows(4).Item(4) = ProzentRund AndAlso t.Rows(4).Item(5) = Mathetester.lblZeit.Text Then
            MsgBox("Gratulation 5. Platz !!", vbOKOnly + vbInformation)
            LogMessage("wurde " & Mathetester.Namen & " in der Liste " & Mathetester.Level & " auf den 5.Platz gesetzt !", Logdatei)
            InListe = True
        ElseIf t.Rows(5).Item(1) = Mathetester.Namen AndAlso t.Rows(5).Item(4) = ProzentRund AndAlso t.Rows(5).Item(5) = Mathetester.lblZeit.Text Then
            MsgBox("Gratulation 6. Platz !!", vbOKOnly + vbInformation)
            LogMessage("wurde " & Mathetester.Namen & " in der Liste " & Mathetester.Level & " auf den 6.Platz gesetzt !", Logdatei)
            InListe = True
        ElseIf t.Rows(6).Item(1) = Mathetester.Namen AndAlso t.Rows(6).Item(4) = ProzentRund AndAlso t.Rows(6).Item(5) = Mathetester.lblZeit.Text Then
            MsgBox("Gratulation 7. Platz !!", vbOKOnly + vbInformation)
            LogMessage("wurde " & Mathetester.Namen & " in der Liste " & Mathetester.Level & " auf den 7.Platz gesetzt !", Logdatei)
            InListe = True
        ElseIf t.Rows(7).Item(1) = Mathetester.Namen AndAlso t.Rows(7).Item(4) = ProzentRund AndAlso t.Rows(7).Item(5) = Mathetester.lblZeit.Text Then
            MsgBox("Gratulation 8. Platz !!", vbOKOnly + vbInformation)
            LogMessage("wurde " & Mathetester.Namen & " in der Liste " & Mathetester.Level & " auf den 8.Platz gesetzt !", Logdatei)
            InListe = True
        ElseIf t.Rows(8).Item(1) = Mathetester.Namen AndAlso t.Rows(8).Item(4) = ProzentRund AndAlso t.Rows(8).Item(5) = Mathetester.lblZeit.Text Then
            MsgBox("Gratulation 9. Platz !!", vbOKOnly + vbInformation)
            LogMessage("wurde " & Mathetester.Namen & " in der Liste " & Mathetester.Level & " auf den 9.Platz gesetzt !", Logdatei)
            InListe = True
        ElseIf t.Rows(9).Item(1) = Mathetester.Namen AndAlso t.Rows(9).Item(4) = ProzentRund AndAlso t.Rows(9).Item(5) = Mathetester.lblZeit.Text Then
            MsgBox("Gratulation 10. Platz !!", vbOKOnly + vbInformation)
            LogMessage("wurde " & Mathetester.Namen & " in der Liste " & Mathetester.Level & " auf den 10.Platz gesetzt !", Logdatei)
            InListe = True
        End If ' Rangfolge

        ' Emptying t and resetting it lets FillBy3 fill it afresh with that query's rows for the
        ' level, and those rows are what the grid shows.
        t.Clear()
        t.Reset()

        DGV.ResumeLayout()
        DGV.Refresh()

        Login.TB1TableAdapter.FillBy3(t, Mathetester.Level)

        DGV.DataSource = t

        ' Widths are set by position, so FillBy3 must return at least five columns.
        DGV.Columns(0).Width = 150
        DGV.Columns(1).Width = 50
        DGV.Columns(2).Width = 57
        DGV.Columns(3).Width = 70
        DGV.Columns(4).Width = 60
        DGV.RowHeadersWidth = 5

        DGV.DefaultCellStyle.Font = New Font("Comic Sans MS", 8, FontStyle.Regular)

        ' The first three rows are coloured yellow, silver and orange-red on black. The count
        ' checks stop shorter lists from indexing rows that are not there.
        DGV.Rows(0).DefaultCellStyle.ForeColor = Color.Yellow
        DGV.Rows(0).DefaultCellStyle.BackColor = Color.Black
        If DGV.Rows.Count > 1 Then
            DGV.Rows(1).DefaultCellStyle.ForeColor = Color.Silver
            DGV.Rows(1).DefaultCellStyle.BackColor = Color.Black
        End If
        If DGV.Rows.Count > 2 Then
            DGV.Rows(2).DefaultCellStyle.ForeColor = Color.OrangeRed
            DGV.Rows(2).DefaultCellStyle.BackColor = Color.Black
        End If
        DGV.AllowUserToAddRows = False

        If Mathetester.Beschissen Then
            PBPlatz.Image = Image.FromFile(Application.StartupPath + "/Bilder/Beschiss.jpg")
            ' The cheating picture stays up for 10 seconds instead of the usual 6.
            Timer1.Interval = 10000
        End If

        DGV.ClearSelection()

        ' The picture screen hides every result control, shows PBPlatz and starts Timer1;
        ' Timer1_Tick reverses each of these steps.
        If Platz = True Or Mathetester.Beschissen = True Then
            Timer1.Enabled = True
            LVErgebnis.Visible = False
            LVZeit.Visible = False
            LVAufgaben.Visible = False
            Label1.Visible = False
            Label2.Visible = False
            Label3.Visible = False
            Label4.Visible = False
            Label5.Visible = False
            Label6.Visible = False
            lblName.Visible = False
            lblProzent.Visible = False
            lblZeit.Visible = False
            DGV.Visible = False
            PBGesicht.Visible = False
            btnOK.Visible = False
            PBPlatz.Visible = True
            ' The trophy picture appears only for an honest top-three place.
            If Mathetester.Beschissen = False Then PBPokal.Visible = True
        End If
        ' The consolation message appears only when no rank from one to ten was found and the
        ' round was not flagged as cheating.
        If (Not Platz) And (Not InListe) And Not Mathetester.Beschissen Then MsgBox("Leider reichte diese Leistung nicht aus um in die Liste aufgenommen zu werden !! Aber trotzdem KOPF HOCH !!!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Trost")

        '  Alle Listeneinträge dieses Spielers werden wegen Betrugs gelöscht. 
        If Mathetester.Beschissen Then
            ' The deletion runs after the display steps. The query receives only the name, not the
            ' level, which matches the log text about all lists.
            Login.TB1TableAdapter.DeleteQueryBeschissen(Mathetester.Namen)
            LogMessage("wurde ' " & Mathetester.Namen & " ' aus sämtlichen Listen gelöscht !! Beschisskittel !", Logdatei)
        End If

        ' Clearing the flags here means a later Load of this form, or the next round, does not
        ' inherit this run's rank or cheating state.
        Mathetester.Beschissen = False
        Platz = False
        InListe = False
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Closing raises FormClosing, which clears the table, list views and labels.
        ds.Clear()
        Me.Close()
    End Sub
    Public Sub LogMessage(ByVal Message As String, Optional ByVal LogFileName As String = "")
        ' The default name is EventLog_ followed by the date as yyyy-MM-dd in the startup folder.
        ' Every call in this class passes Logdatei, so that default is not used here.
        If LogFileName.Length = 0 Then LogFileName = Application.StartupPath _
                                              & "\EventLog_" & Format(Now, "yyyy-MM-dd") & ".log"
        Try
            Dim tw As IO.StreamWriter
            ' AppendText creates the file if it is missing and writes at its end otherwise. Each
            ' entry is a timestamp line, the message, and a blank line from vbCrLf plus
            ' WriteLine's own newline. Any failure is caught and ignored, so the form carries on
            ' without a log entry.
            tw = System.IO.File.AppendText(LogFileName)
            tw.WriteLine(Now)
            tw.WriteLine(Message & vbCrLf)
            tw.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Because Timer1 is disabled at the end, this restore runs once per picture screen.
        LVErgebnis.Visible = True
        LVZeit.Visible = True
        LVAufgaben.Visible = True
        Label1.Visible = True
        Label2.Visible = True
        Label3.Visible = True
        Label4.Visible = True
        Label5.Visible = True
        Label6.Visible = True
        lblName.Visible = True
        lblProzent.Visible = True
        lblZeit.Visible = True
        DGV.Visible = True
        PBGesicht.Visible = True
        btnOK.Visible = True
        PBPlatz.Visible = False
        PBPokal.Visible = False
        Timer1.Enabled = False
    End Sub

    Private Sub Auswertung_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Emptying the table, lists and labels keeps stale results from appearing the next time
        ' the form is shown.
        ds.Clear()
        ds.Reset()
        t.Clear()
        t.Reset()
        LVAufgaben.Items.Clear()
        LVErgebnis.Items.Clear()
        LVZeit.Items.Clear()
        lblName.Text = ""
        lblProzent.Text = ""
        lblZeit.Text = ""
    End Sub

    Private Sub Auswertung_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' A new Random is created on each activation and seeded from the clock.
        Dim Zufall As New Random
        ' The upper bound of Next is exclusive, so it is one above Gesicht: with Gesicht = 5 the
        ' pictures 1 to 5 are chosen. Activated fires whenever the form regains focus, so the face
        ' can change then too.
        Bildnummer = Zufall.Next(1, Mathetester.Gesicht + 1)
        PBGesicht.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Icon/Gesicht/Gesicht" & Bildnummer.ToString & ".png")
    End Sub
End Class
