' Runs a timed arithmetic quiz in a Windows form. On load, an XML settings file in the user's
' application-data folder sets the sound and time options. The difficulty and operator controls
' then set the number bounds and the operator list, and the sound and icon files are counted.
' btnStart begins a run. Each Enter in the answer box is checked in tbErgebnis_KeyUp, which shows
' a picture and a face, adds a row to the Auswertung lists and arms tErgebniszeigen. That timer's
' tick draws the next task, or calls Ende once the chosen number of tasks is done. On closing, the
' form logs the run count, plays an end sound and saves the settings again.
Imports System
Imports System.Media
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Xml
Imports System.IO


Public Class Mathetester
#Region "Variablen"
    ''' <summary>
    ''' Player name, shown in the window title and in log messages; Reset empties it.
    ''' </summary>
    Public Namen As String
    Public Passwort As String
    Public Rechenart As String
    Public Level As String
    Public Playerfilename As String
    Public Logzeile As String
    ''' <summary>
    ''' Number of tasks per run: 10, 20 or 30, set by the rb10, rb20 and rb30 handlers and set back
    ''' to 10 by Reset. tErgebniszeigen_Tick ends the run once the task counter passes it.
    ''' </summary>
    Public Aufgabenanzahl As Integer
    ''' <summary>
    ''' Correct answers in the current run. btnStart_Click and Reset set it to 0, and each correct
    ''' Enter in tbErgebnis_KeyUp adds 1.
    ''' </summary>
    Public Richtige As Integer
    ''' <summary>
    ''' Number of files found in the Icon\Gesicht folder at load.
    ''' </summary>
    Public Gesicht As Integer
    ''' <summary>
    ''' Set to True by tBeschiss_Tick while a process named "Calc" is running. Only Reset sets it
    ''' back to False, so one sighting marks the rest of the player's session.
    ''' </summary>
    Public Beschissen As Boolean
    ''' <summary>
    ''' Guard so that one Enter is evaluated once per task. tbErgebnis_KeyUp sets it to True. It
    ''' goes back to False when the input is rejected or when tErgebniszeigen_Tick shows the next
    ''' task.
    ''' </summary>
    Public Prüfung As Boolean

#End Region

#Region "Private Veriablen"
    Dim dad As New OleDbDataAdapter
    Dim ds, ds1 As New DataSet
    Dim t As DataTable
    Dim rc As Integer
    Dim r As DataRow
    ''' <summary>
    ''' Holds the enabled operator symbols. Rechenarten rebuilds it, and a random index from 0 up to
    ''' AnzahlRechenzeichen picks the operator for each task.
    ''' </summary>
    Dim lbRechenzeichen As New ListBox
    ''' <summary>
    ''' Copy of the chosen operator. Zufallszahl reads it to apply the subtraction and division
    ''' rules.
    ''' </summary>
    Dim Rechenzeichen As String
    ''' <summary>
    ''' Difficulty letter L, M, S or E, used as part of the Level text.
    ''' </summary>
    Dim Schwierig As String
    ''' <summary>
    ''' Start1/Start2 are inclusive lower bounds and Anzahl1/Anzahl2 exclusive upper bounds for
    ''' Random.Next, so Start1 = 9 with Anzahl1 = 100 gives 9 to 99.
    ''' </summary>
    Dim Start1 As Integer
    Dim Start2 As Integer
    Dim Zahl1 As Integer
    Dim Zahl2 As Integer
    Dim Anzahl1 As Integer
    Dim Anzahl2 As Integer
    ''' <summary>
    ''' Number of entries Rechenarten put in lbRechenzeichen; it is the exclusive upper bound of the
    ''' random operator index.
    ''' </summary>
    Dim AnzahlRechenzeichen As Integer
    Dim NrRechenzeichen As Integer
    ''' <summary>
    ''' Number of the current task. It is 1 on start, rises by 1 per answer, and is set to 0 by
    ''' Ende.
    ''' </summary>
    Dim Aufgabenzaehler As Integer
    ''' <summary>
    ''' Run clock as three decimal digits. Each tLaufzeit tick adds 1 to Laufzeitmms; ten of those
    ''' carry into Laufzeitms, and ten of those into Laufzeits.
    ''' </summary>
    Dim Laufzeitmms As Integer
    Dim Laufzeitms As Integer
    Dim Laufzeits As Integer
    ''' <summary>
    ''' Per-task clock with the same carry rule. It is set to 0 after each answer, so each row in
    ''' Auswertung.LVZeit holds one task's time.
    ''' </summary>
    Dim LaufzeitAs As Integer
    Dim LaufzeitAmms As Integer
    Dim LaufzeitAms As Integer
    Dim Laufzeit As Integer
    ''' <summary>
    ''' File counts per sound and icon folder. They are taken at load and set the upper bound when a
    ''' random file number is chosen.
    ''' </summary>
    Dim BildRichtig As Integer
    Dim BildFalsch As Integer
    Dim SoundRichtig As Integer
    Dim SoundFalsch As Integer
    Dim SoundStart As Integer
    Dim SoundEnde As Integer
    Dim Bildnummer As Integer
    Dim Soundnummer As Integer
    ''' <summary>
    ''' Runs started since the last login. It is logged on closing or on a player change, then set
    ''' to 0 on a player change.
    ''' </summary>
    Dim Spielzaehler As Integer
    Dim Richtig As Boolean
    ''' <summary>
    ''' Mirrors cbNegativ. While True, subtraction tasks are redrawn until the result is not
    ''' negative.
    ''' </summary>
    Dim Positiv As Boolean
    Dim Ergebnis As Double
    Dim ErgebnisRund As Double
    Dim EingabeRund As Double
    ''' <summary>
    ''' Read from the settings file as text, and replaced with today's date whenever XMLWriter runs.
    ''' </summary>
    Dim Letzter_Start As Object
#End Region

#Region "Programmstart FORM Load"
    Private Sub Mathetester_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Zufall As New Random
        'Vorbereitung auf den Fehler-Handler
        Logdatei = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\EventLog.log"

        ' Settings are read first, so the time labels and the Optionen sound choice are in place
        ' before the start sound is played below.
        XMLReader()

        If Letzter_Start <> Now.Date Then
        End If

        ' Fills the bounds and the operator list from the current state of the radio buttons and
        ' checkboxes, so a run can start without the user touching them.
        Schwierigkeitsgrad()
        Rechenarten()

        'Anzahl der Sounds und Icons bestimmen
        flb1.Path = System.Windows.Forms.Application.StartupPath & "\Sound\Richtig"
        SoundRichtig = flb1.Items.Count
        flb1.Path = System.Windows.Forms.Application.StartupPath & "\Sound\Falsch"
        SoundFalsch = flb1.Items.Count
        flb1.Path = System.Windows.Forms.Application.StartupPath & "\Icon\Richtig"
        BildRichtig = flb1.Items.Count
        flb1.Path = System.Windows.Forms.Application.StartupPath & "\Icon\Falsch"
        BildFalsch = flb1.Items.Count
        flb1.Path = System.Windows.Forms.Application.StartupPath & "\Sound\Start"
        SoundStart = flb1.Items.Count
        flb1.Path = System.Windows.Forms.Application.StartupPath & "\Sound\Ende"
        SoundEnde = flb1.Items.Count
        flb1.Path = System.Windows.Forms.Application.StartupPath & "\Icon\Gesicht"
        Gesicht = flb1.Items.Count

        Randomize()
        ' The upper bound of Next is exclusive, so it is one above the number of files. With 4 files
        ' the number is 1 to 4. An empty folder gives Next(1, 1), so file 1, which is missing.
        Soundnummer = Zufall.Next(1, SoundStart + 1)
        ' Start sounds are named Start1.wav, Start2.wav and so on, so the random number picks one
        ' of them.
        Playerfilename = System.Windows.Forms.Application.StartupPath & "\Sound\Start\Start" & Soundnummer & ".wav"
        Sound()
        Me.Text = "Mathetester   ©GarlaTo                                 Es spielt.. +++  " + Namen + "  +++ !!"
        ' Enter presses btnStart until a run begins; btnStart_Click clears this so that Enter in
        ' the answer box reaches tbErgebnis_KeyUp.
        AcceptButton = btnStart
    End Sub
#End Region

    Private Sub Mathetester_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Ends the whole application, including forms such as Login that are still open but
        ' hidden.
        Application.Exit()

    End Sub

    Private Sub Mathetester_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim Zufall As New Random
        Try
            If Spielzaehler > 0 Then
                LogMessage("wurden von' " & Namen & " " & Spielzaehler & " Tests gemacht !!", Logdatei)

            End If

            ' Picks a random file EndeN.wav. WaitToComplete blocks until it has played, so the
            ' sound is not cut off by the exit.
            Randomize()
            Soundnummer = Zufall.Next(1, SoundEnde + 1)
            Playerfilename = System.Windows.Forms.Application.StartupPath & "\Sound\Ende\Ende" & Soundnummer & ".wav"
            If Optionen.rb_Mit_Sound.Checked Then My.Computer.Audio.Play(Playerfilename, AudioPlayMode.WaitToComplete)

        Catch ex As Exception
            LogMessage(ex.Message, Logdatei)
        End Try

        ' Runs after the Try, so settings are saved even when the log or the sound step fails.
        XMLWriter()


    End Sub

#Region "Neu Festlegung anderer Formulare(Menüsteuerung)"
    Private Sub mnuEnde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnde.Click
        Me.Close()
    End Sub

    Private Sub mnuOptionen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptionen.Click
        Optionen.ShowDialog()
    End Sub
    Private Sub mnuNeuerSpieler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNeuerSpieler.Click
        ' Logs the finished runs for the outgoing player before the counter and the fields are
        ' cleared for the next one.
        If Spielzaehler > 0 Then
            LogMessage("wurden von' " & Namen & " " & Spielzaehler & " Tests gemacht !!", Logdatei)

        End If
        Spielzaehler = 0
        Reset()               ' Label zurücksetzen

        ' Empties Login's name list before Login is shown again, while this form stays hidden.
        Login.lbNamen.Items.Clear()

        Me.Visible = False
        Me.Refresh()
        Login.Show()

    End Sub

    Private Sub mnuBestenliste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBestenliste.Click
        Bestenliste.ShowDialog()
    End Sub

#End Region

#Region "XML Einstellungen speichern/einlesen"

    Public Sub XMLWriter()
        Dim Unicode As New Text.UnicodeEncoding
        ' XmlTextWriter creates the file or overwrites an existing one. The file is written in
        ' UTF-16, with the attributes below as the only content.
        Dim xmlDoc As New XmlTextWriter(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\Einstellungen.xml", Unicode)

        'Einrückung für den Baum 
        xmlDoc.Formatting = Formatting.Indented
        xmlDoc.Indentation = 4

        'Kopfdaten schreiben.
        xmlDoc.WriteStartDocument()
        'Ein Node zu 'Mathetester' hinzufügen
        xmlDoc.WriteStartElement("Mathetester")
        'Ein Node 'Optionen' zu Node 'Mathetester' hinzufügen
        xmlDoc.WriteStartElement("Optionen")
        'Wert 'Zeitanzeige' zu Node 'Optionen' hinzufügen
        xmlDoc.WriteAttributeString("Zeitanzeige", Optionen.rb_Mit_Zeitanzeige.Checked)
        xmlDoc.WriteEndElement()
        'Ein Node 'Sound' zu Node 'Mathetester' hinzufügen
        xmlDoc.WriteStartElement("Sound")
        'Wert 'An' zu Node 'Sound' hinzufügen'
        xmlDoc.WriteAttributeString("An", Optionen.rb_Mit_Sound.Checked)
        xmlDoc.WriteEndElement()

        'Ein Node 'Voreinsttellung' zu Node 'Mathetester' hinzufügen
        xmlDoc.WriteStartElement("Voreinstellung")
        ' The field is updated too, so it matches what was just written.
        Letzter_Start = Now.Date
        xmlDoc.WriteAttributeString("Letzter_Start", Letzter_Start)
        xmlDoc.WriteEndElement()

        'Erstelltes Dokumenet speichern und schließen.
        xmlDoc.WriteEndElement()

        ' Closing flushes the indented document to disk and releases the file so it can be read
        ' again at the next start.
        xmlDoc.Close()
    End Sub

    Public Sub XMLReader()

        'prüfen ob Datei vorhanden ist
        'dann Datei Lesen
        'sonst neue XML Datei erstellen
        Dim doc As XmlReader
        ' These keep the last element name and the last attribute name and value seen. Each
        ' written element has a single attribute, so the last attribute is that one.
        Dim Aktueller_Node, Aktueller_Attribut_Feldname, Aktueller_Attribut_Wert As Object

        If My.Computer.FileSystem.FileExists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\Einstellungen.xml") = True Then
            doc = New XmlTextReader(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\Einstellungen.xml")
            'Lesen der Einstellungsdateien und Setzen der Parameter
            Try
                ' Walks the file node by node. Each element's name and attributes are read before
                ' the three name checks below decide which setting it holds.
                With doc
                    'node für node lesen
                    Do While doc.Read()
                        'welcher nodetyp ist es ?
                        Select Case doc.NodeType
                            'es ist ein element ...
                            Case XmlNodeType.Element
                                Console.WriteLine("Es folgt ein Element vom Typ " & doc.Name)
                                ' Name des aktuellen Nodes
                                Aktueller_Node = doc.Name
                                ' Besitzt das Element Attribute ?
                                If doc.AttributeCount > 0 Then
                                    ' Alle Attribute auslesen
                                    Do While doc.MoveToNextAttribute()
                                        ' Ausgabe Tagname -> tagwert 
                                        Console.WriteLine("Feldname: " & doc.Name & " -> Feldwert: " & doc.Value)
                                        Aktueller_Attribut_Feldname = doc.Name
                                        Aktueller_Attribut_Wert = doc.Value
                                    Loop
                                End If

                                '''''' Nur wenn der Node  'Optionen' ist und das erste Attribut 'Zeitanzeige' dann schreibe die Daten in die globale Variable

                                If Aktueller_Node = "Optionen" And Aktueller_Attribut_Feldname = "Zeitanzeige" Then
                                    ' The attribute text "True" or "False" becomes a Boolean here.
                                    ' Any other text throws, and the Catch below rewrites the
                                    ' file.
                                    Optionen.rb_Mit_Zeitanzeige.Checked = Aktueller_Attribut_Wert
                                    If Optionen.rb_Mit_Zeitanzeige.Checked = True Then
                                        ' With the time shown, the time labels on this form are
                                        ' visible and Optionen gets the Zeit_On picture; otherwise
                                        ' it gets the other radio button and the Zeit_Off picture.
                                        lblZeit.Visible = True
                                        lbls.Visible = True
                                        Optionen.PictureBox2.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath & "/Icon/Optionen/Zeit_On.png")
                                    Else
                                        Optionen.rb_ohne_Zeitanzeige.Checked = True
                                        lblZeit.Visible = False
                                        lbls.Visible = False
                                        Optionen.PictureBox2.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath & "/Icon/Optionen/Zeit_Off.png")
                                    End If
                                End If

                                '''''' Nur wenn der Node  'Sound' ist und das erste Attribut 'An' dann schreibe die Daten in die globale Variable

                                If Aktueller_Node = "Sound" And Aktueller_Attribut_Feldname = "An" Then
                                    ' Same conversion as for Zeitanzeige. The opposite radio
                                    ' button and the Audio picture are set to match the stored
                                    ' value.
                                    Optionen.rb_Mit_Sound.Checked = Aktueller_Attribut_Wert
                                    If Optionen.rb_Mit_Sound.Checked = False Then
                                        Optionen.rb_ohne_Sound.Checked = True
                                        Optionen.PictureBox1.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath & "/Icon/Optionen/Audio_Off.png")
                                    Else
                                        Optionen.rb_ohne_Sound.Checked = False
                                        Optionen.PictureBox1.Image = System.Drawing.Bitmap.FromFile(System.Windows.Forms.Application.StartupPath & "/Icon/Optionen/Audio_On.png")
                                    End If
                                End If

                                '''''' Nur wenn der Node  'Voreinstellung' ist und das erste Attribut 'Letzter_Start' dann schreibe die Daten in die globale Variable

                                If Aktueller_Node = "Voreinstellung" And Aktueller_Attribut_Feldname = "Letzter_Start" Then
                                    ' Kept as the stored text.
                                    Letzter_Start = Aktueller_Attribut_Wert
                                End If

                            Case XmlNodeType.Text
                            Case XmlNodeType.Comment
                        End Select
                    Loop
                    .Close()
                End With

            Catch ex As Exception
                ' Try fehlgeschlagen, Einstellungsdatei starten 

                doc.Close()

                ' Reached on malformed XML, a value that is not a Boolean, or a picture file that
                ' fails to load. Settings applied before the failure stay, and XMLWriter saves the
                ' current control states as the new file.
                MsgBox("Eistellungsdatei defekt oder nicht vorhanden. Diese wird neu erstellt. Überprüfen Sie die Einstellungen in Optionen !!", vbInformation, "Hinweis Eistellungsdatei")

                LogMessage("Eistellungsdatei neu erstellt in " & My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\Einstellungen.xml", Logdatei)

                XMLWriter()
            End Try
        Else
            ' Einstellungsdatei nicht vorhanden, Einstellungsdatei starten 
            MsgBox("Eistellungsdatei defekt oder nicht vorhanden. Diese wird neu erstellt. Überprüfen Sie die Einstellungen in Optionen !!", vbInformation, "Hinweis Eistellungsdatei")

            LogMessage("Eistellungsdatei neu erstellt in " & My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\Einstellungen.xml", Logdatei)

            ' With no settings file, the current control states become the first saved settings.
            XMLWriter()

        End If

    End Sub

#End Region

#Region "Festlegung der Rechenart"
    Sub Rechenarten()
        ' Rebuilds the list and the Rechenart text in the fixed order + - x :, so for example cbA
        ' plus cbD gives "+:" with a count of 2.
        lbRechenzeichen.Items.Clear()
        AnzahlRechenzeichen = 0
        Rechenart = ""
        If cbA.Checked = True Then
            AnzahlRechenzeichen = 1
            Rechenart = "+"
            lbRechenzeichen.Items.Add("+")
        End If

        If cbS.Checked = True Then
            AnzahlRechenzeichen = AnzahlRechenzeichen + 1
            Rechenart = Rechenart & "-"
            lbRechenzeichen.Items.Add("-")
        End If

        If cbM.Checked = True Then
            AnzahlRechenzeichen = AnzahlRechenzeichen + 1
            Rechenart = Rechenart & "x"
            lbRechenzeichen.Items.Add("x")
        End If

        If cbD.Checked = True Then
            AnzahlRechenzeichen = AnzahlRechenzeichen + 1
            Rechenart = Rechenart & ":"
            lbRechenzeichen.Items.Add(":")
        End If

        If AnzahlRechenzeichen = 0 Then
            ' Setting cbA.Checked raises cbA_CheckedChanged, which runs this method again and sets
            ' the count to 1. An empty selection thus ends up as addition only.
            cbA.Checked = True
            lbRechenzeichen.Items.Add("+")
            Rechenart = "+"
        End If

    End Sub

#End Region

#Region "Festlegung des Schwierigkeitsgrades"

    Sub Schwierigkeitsgrad()
        ' Both starts begin at 0 and each level raises only what it needs. L gives 0-9 op 0-9, M
        ' 9-99 op 0-9, S 9-99 op 9-99, and E 99-999 op 9-99.
        Start1 = 0
        Start2 = 0
        If rbL.Checked = True Then
            Anzahl1 = 10
            Anzahl2 = 10
            Schwierig = "L"
        End If
        If rbM.Checked = True Then
            Start1 = 9
            Anzahl1 = 100
            Anzahl2 = 10
            Schwierig = "M"
        End If
        If rbS.Checked = True Then
            Start1 = 9
            Start2 = 9
            Anzahl1 = 100
            Anzahl2 = 100
            Schwierig = "S"
        End If
        If rbE.Checked = True Then
            Start1 = 99
            Start2 = 9
            Anzahl1 = 1000
            Anzahl2 = 100
            Schwierig = "E"
        End If
    End Sub

#End Region

#Region "Sound "

    Sub Sound()

        ' Nothing plays unless Optionen has sound enabled.
        If Optionen.rb_Mit_Sound.Checked = True Then

            Try
                ' Stopping first cuts off a clip still playing in the background, so the new one
                ' starts at once. A missing or bad file is logged and does not stop the quiz.
                My.Computer.Audio.Stop()
                My.Computer.Audio.Play(Playerfilename, AudioPlayMode.Background)
            Catch ex As Exception
                LogMessage(ex.Message, Logdatei)
            End Try
        End If

    End Sub

#End Region

#Region "Zufallszahl"
    Sub Zufallszahl()
        Dim Zufall As New Random
        Randomize()
        ' Next excludes its upper bound, so at level L both numbers are 0 to 9.
        Zahl1 = Zufall.Next(Start1, Anzahl1)

        Randomize()

        Zahl2 = Zufall.Next(Start2, Anzahl2)

        If Positiv = True And Rechenzeichen = "-" Then 'bei Subtraktion sicherstellen, daß kein negatives Ergebnis entsteht
            ' Both numbers are redrawn until Zahl1 is at least Zahl2. At level L, 3 - 7 is
            ' rejected and 7 - 3 kept. At level M the loop never runs, because Zahl1 is at least 9
            ' and Zahl2 at most 9.
            Do While Zahl1 < Zahl2
                Randomize()

                Zahl1 = Zufall.Next(Start1, Anzahl1)

                Randomize()

                Zahl2 = Zufall.Next(Start2, Anzahl2)

            Loop
        End If
        If Rechenzeichen = ":" Then
            ' Only levels L and M can draw 0 here, since S and E start Zahl2 at 9.
            Do While Zahl2 = 0 'sicherstellen, daß keine Division durch 0 ausgelöst wird
                Randomize()

                Zahl2 = Zufall.Next(Start2, Anzahl2)

            Loop
        End If

    End Sub
#End Region

#Region "OnlyNumeric"
    ''' <summary>
    ''' The result goes into e.Handled, so True means the key is blocked. Digits, Backspace,
    ''' comma, Enter and minus return False and get through.
    ''' </summary>
    Function OnlyNumeric(ByVal Key As String) As Boolean
        ' Key comes in as the character code in text form, and comparing it with Asc values
        ' compares the numbers. The comma allows decimal input for division, and Enter is let
        ' through so tbErgebnis_KeyUp can see it.
        If (Key >= Asc("0") And Key <= Asc("9")) Or Key = Asc(vbBack) Or Key = Asc(",") Or Key = Asc(vbCr) Or Key = Asc("-") Then
            OnlyNumeric = False
        Else
            OnlyNumeric = True
        End If
    End Function
#End Region

#Region "LogMessage"
    ''' <summary>
    ''' Protokoliert mittels StreamWriter Messages inklusive Datum.
    ''' </summary>
    ''' <param name="Message">Die Nachricht die in die Logdatei geschrieben werden soll.</param>
    ''' <param name="LogFileName">Der Logdateiname, optional. Falls nicht vergeben wird als Default das Programmverzeichnis genommen.</param>
    ''' <remarks></remarks>
    Public Sub LogMessage(ByVal Message As String, Optional ByVal LogFileName As String = "")
        Dim sw As StreamWriter

        If LogFileName.Length = 0 Then
            ' Without a file name, entries go to a file named with today's date in the program
            ' folder.
            LogFileName = System.Windows.Forms.Application.StartupPath & "\EventLog_" & Format(Now, "yyyy-MM-dd") & ".log"
        End If
        Try
            ' Datei öffnen, Anhängen.
            sw = File.AppendText(LogFileName)

            ' Datum und Zeit plus Message weggeschrieben.
            sw.WriteLine(Now)
            ' Each entry is a timestamp line followed by the message and a blank line. Errors are
            ' swallowed, so logging never throws back into callers such as the error handler.
            sw.WriteLine(Message & ControlChars.CrLf)
            ' Logdatei abschliessen.
            sw.Close()
        Catch ex As Exception
            ' Wichtig, dass die Exception nicht nochmal geworfen wird!
        End Try
    End Sub

#End Region

#Region "GeneralErrorHandler"
    ''' <summary>
    ''' Zentraler Fehlerpunkt, protokolliert gesammelte Fehlermeldungen.
    ''' </summary>
    Private Sub GeneralErrorHandler(ByVal sender As System.Object, ByVal e As System.Threading.ThreadExceptionEventArgs)

        ' GeneralErrorHandler protokoliert gesammelt Fehlermeldungen.
        LogMessage(sError, Logdatei)
    End Sub

#End Region

#Region "Reset "
    Sub Reset()
        Namen = ""
        Passwort = ""
        Laufzeits = 0
        Laufzeitms = 0
        Laufzeitmms = 0
        LaufzeitAs = 0
        LaufzeitAms = 0
        LaufzeitAmms = 0
        Richtige = 0
        lblZeit.Text = 0
        Level = ""
        ' Setting these controls raises their CheckedChanged handlers. The explicit calls to
        ' Schwierigkeitsgrad and Rechenarten below then work from the final state.
        cbA.Checked = True
        cbS.Checked = False
        cbM.Checked = False
        cbD.Checked = False
        cbNegativ.Checked = False
        rbL.Checked = True
        rbM.Checked = False
        rbS.Checked = False
        rbE.Checked = False
        rb10.Checked = True
        rb20.Checked = False
        rb30.Checked = False
        lbRechenzeichen.Items.Clear()
        lbRechenzeichen.Items.Add("+")
        Aufgabenanzahl = 10
        Schwierigkeitsgrad()
        Rechenarten()
        ' The only place that sets the Calc flag back to False.
        Beschissen = False
    End Sub
#End Region

#Region "Ende"
    Sub Ende()
        ' Stops the clock and the Calc check, and unlocks the settings groups and menus that
        ' btnStart_Click locked.
        tLaufzeit.Enabled = False
        Aufgabenzaehler = 0
        gbRechenarten.Enabled = True
        gbSchwirigkeit.Enabled = True
        gbAufgabenanzahl.Enabled = True
        btnStart.Enabled = True
        lblAufgabenzähler.Visible = False
        lblÜbers1.Visible = True
        lblÜbers2.Visible = True
        tbErgebnis.Enabled = False
        mnuNeuerSpieler.Enabled = True
        mnuBeste.Enabled = True
        mnuOpt.Enabled = True
        lblZahl1.Text = "??"
        lblZahl2.Text = "??"
        tBeschiss.Enabled = False
        ' Shown modally, with the rows that tbErgebnis_KeyUp added during the run.
        Auswertung.ShowDialog()

    End Sub
#End Region

#Region "Bildfestlegung L(eicht),M(ittel),S(chwer),E(xtrem) "
    Private Sub rbL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbL.CheckedChanged
        ' ImageIndex 1 is the picture for checked and 0 for unchecked. Switching levels raises the
        ' handler of both buttons, and the last call to Schwierigkeitsgrad sees the final state.
        If rbL.Checked = True Then
            rbL.ImageIndex = 1
        Else
            rbL.ImageIndex = 0
        End If
        Schwierigkeitsgrad()
    End Sub

    Private Sub rbM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbM.CheckedChanged
        If rbM.Checked = True Then
            rbM.ImageIndex = 1
        Else
            rbM.ImageIndex = 0
        End If
        Schwierigkeitsgrad()
    End Sub

    Private Sub rbS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbS.CheckedChanged
        If rbS.Checked = True Then
            rbS.ImageIndex = 1
        Else
            rbS.ImageIndex = 0
        End If
        Schwierigkeitsgrad()
    End Sub

    Private Sub rbE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbE.CheckedChanged
        If rbE.Checked = True Then
            rbE.ImageIndex = 1
        Else
            rbE.ImageIndex = 0
        End If
        Schwierigkeitsgrad()
    End Sub
#End Region

#Region "Aufgabenanzahl 10,20 oder 30"
    Private Sub rb10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb10.CheckedChanged
        ' Only the newly checked button sets Aufgabenanzahl, so the unchecking event of the old
        ' one leaves it alone.
        If rb10.Checked = True Then
            rb10.ImageIndex = 1
            Aufgabenanzahl = 10
        Else
            rb10.ImageIndex = 0
        End If
    End Sub

    Private Sub rb20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb20.CheckedChanged
        If rb20.Checked = True Then
            rb20.ImageIndex = 1
            Aufgabenanzahl = 20
        Else
            rb20.ImageIndex = 0
        End If
    End Sub

    Private Sub rb30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb30.CheckedChanged
        If rb30.Checked = True Then
            rb30.ImageIndex = 1
            Aufgabenanzahl = 30
        Else
            rb30.ImageIndex = 0
        End If
    End Sub
#End Region

#Region "Bildfestlegung Rechenart(Addition,Subtraktion,Multiplikation,Division) "
    Private Sub cbA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbA.CheckedChanged

        If cbA.Checked = True Then
            cbA.ImageIndex = 1
        Else
            cbA.ImageIndex = 0
        End If
        Rechenarten()
    End Sub

    Private Sub cbS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbS.CheckedChanged
        ' Without subtraction, the "only positive" option is unchecked and disabled, and Positiv
        ' is set to False directly.
        If cbS.Checked = True Then
            cbS.ImageIndex = 1
            cbNegativ.Enabled = True
        Else
            cbS.ImageIndex = 0
            cbNegativ.Checked = False
            cbNegativ.Enabled = False
            Positiv = False
        End If
        Rechenarten()
    End Sub

    Private Sub cbNegativ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbNegativ.CheckedChanged
        If cbNegativ.Checked = True Then
            Positiv = True
        Else
            Positiv = False
        End If
    End Sub

    Private Sub cbM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbM.CheckedChanged
        If cbM.Checked = True Then
            cbM.ImageIndex = 1
        Else
            cbM.ImageIndex = 0
        End If
        Rechenarten()
    End Sub

    Private Sub cbD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbD.CheckedChanged
        If cbD.Checked = True Then
            cbD.ImageIndex = 1
        Else
            cbD.ImageIndex = 0
        End If
        Rechenarten()
    End Sub
#End Region

#Region "Prüfung der Ergebnis"

#Region "Aufgabe mit Bild (Smilie Traurig oder Froehlich)"
    ''' <summary>
    ''' Fires once after an answer, since it disables itself below. It brings back the question
    ''' view, draws the next task and restarts the clock.
    ''' </summary>
    Private Sub tErgebniszeigen_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tErgebniszeigen.Tick

        Dim Zufall As New Random
        tbErgebnis.Clear()
        gbRechenarten.Visible = True
        gbSchwirigkeit.Visible = True
        gbAufgabenanzahl.Visible = True
        lblZahl1.Visible = True
        lblZahl2.Visible = True
        lblRechenzeichen.Visible = True
        ' The time labels come back only if Optionen has the time display enabled.
        If Optionen.rb_Mit_Zeitanzeige.Checked Then
            lblZeit.Visible = True
            lbls.Visible = True
        End If
        lblIst.Visible = True
        tbErgebnis.Visible = True
        btnStart.Visible = True
        PictureBox2.Visible = False
        lblRichtig.Visible = False
        lblFalsch.Visible = False
        tErgebniszeigen.Enabled = False
        tLaufzeit.Enabled = True
        PictureBox1.Visible = False
        ' Next excludes its upper bound, so the index runs from 0 to AnzahlRechenzeichen - 1.
        lblRechenzeichen.Text = lbRechenzeichen.Items(Zufall.Next(0, AnzahlRechenzeichen))


        Rechenzeichen = lblRechenzeichen.Text

        Zufallszahl()

        lblZahl1.Text = Zahl1
        lblZahl2.Text = Zahl2
        lblAufgabenzähler.Text = " Aufgabe Nr. " & Aufgabenzaehler.ToString
        lblAufgabenzähler.Visible = True
        tbErgebnis.Focus()
        Prüfung = False
        ' After the last answer the counter is one past the task count. With 10 tasks, the 10th
        ' answer makes it 11 and Ende runs, replacing the task just drawn with "??".
        If Aufgabenzaehler >= Aufgabenanzahl + 1 Then

            Ende()


        End If

    End Sub
#End Region

#Region "tLaufzeit_Tick"
    Private Sub tLaufzeit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tLaufzeit.Tick

        ' Each tick carries into the next digit at 10. After 123 ticks the digits are 1, 2 and 3,
        ' shown as "1,23".
        Laufzeitmms = Laufzeitmms + 1
        If Laufzeitmms = 10 Then
            Laufzeitms = Laufzeitms + 1
            Laufzeitmms = 0
        End If
        If Laufzeitms = 10 Then
            Laufzeits = Laufzeits + 1
            Laufzeitms = 0
        End If

        lblZeit.Text = Laufzeits & "," & Laufzeitms & Laufzeitmms
        Laufzeit = Laufzeits & "," & Laufzeitms & Laufzeitmms

        ' The per-task clock counts the same ticks but is set to 0 after each answer.
        LaufzeitAmms = LaufzeitAmms + 1
        If LaufzeitAmms = 10 Then
            LaufzeitAms = LaufzeitAms + 1
            LaufzeitAmms = 0
        End If
        If LaufzeitAms = 10 Then
            LaufzeitAs = LaufzeitAs + 1
            LaufzeitAms = 0
        End If
    End Sub

#End Region

    Private Sub tBeschiss_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tBeschiss.Tick
        ' Checked on every tick while a run is going; the flag stays set after the process is
        ' gone.
        If Process.GetProcessesByName("Calc").Length <> 0 Then Beschissen = True

    End Sub

#End Region

#Region "btnStart_Click"
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click

        Dim Zufall As New Random
        ' Without this, Enter in the answer box would press btnStart again instead of reaching
        ' tbErgebnis_KeyUp.
        AcceptButton = Nothing
        Spielzaehler = Spielzaehler + 1
        If Positiv = True Then
            ' Level combines the count, the difficulty letter and the operators, for example
            ' "20S+-", or "20S+- nur Positiv".
            Level = Aufgabenanzahl & Schwierig & Rechenart & " nur Positiv"
        Else
            Level = Aufgabenanzahl & Schwierig & Rechenart

        End If

        ' The first task is drawn here directly; later tasks are drawn by tErgebniszeigen_Tick.
        Aufgabenzaehler = 1
        lblAufgabenzähler.Text = " Aufgabe Nr. " & Aufgabenzaehler
        lblAufgabenzähler.Visible = True
        lblÜbers1.Visible = False
        lblÜbers2.Visible = False
        lblRechenzeichen.Text = lbRechenzeichen.Items(Zufall.Next(0, AnzahlRechenzeichen))
        Rechenzeichen = lblRechenzeichen.Text
        Zufallszahl()
        lblZahl1.Text = Zahl1
        lblZahl2.Text = Zahl2
        ' Settings and menus are locked for the run, and Ende unlocks them.
        gbRechenarten.Enabled = False
        gbSchwirigkeit.Enabled = False
        gbAufgabenanzahl.Enabled = False
        btnStart.Enabled = False
        tbErgebnis.Enabled = True
        tbErgebnis.Focus()
        ' Both clocks start from zero for a new run.
        Laufzeits = 0
        Laufzeitms = 0
        Laufzeitmms = 0
        LaufzeitAs = 0
        LaufzeitAms = 0
        LaufzeitAmms = 0
        tLaufzeit.Enabled = True
        tBeschiss.Enabled = True
        mnuNeuerSpieler.Enabled = False
        mnuOpt.Enabled = False
        mnuBeste.Enabled = False
        Richtige = 0

    End Sub
#End Region

#Region "tbErgebnis_KeyPress "
    Private Sub tbErgebnis_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbErgebnis.KeyPress
        ' OnlyNumeric returns True for keys to block, and e.Handled = True drops the key.
        e.Handled = OnlyNumeric(Asc(e.KeyChar))


    End Sub
#End Region

#Region "tbErgebnis_KeyUp"
    Private Sub tbErgebnis_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbErgebnis.KeyUp
        If Prüfung = False Then
            If e.KeyCode = Keys.Enter Then
                Prüfung = True
                ' Enter has already put a line break into the multiline box by the time KeyUp
                ' fires: two characters on Windows, one under Mono. A text no longer than the
                ' break means nothing was typed. For example, "7" plus the break is checked, while
                ' the break alone is cleared, and so is a text that is no number, such as "-".
                Dim Umbruch As Integer = tbErgebnis.TextLength - tbErgebnis.Text.TrimEnd(vbCr, vbLf).Length
                If tbErgebnis.TextLength <= Umbruch OrElse Not IsNumeric(tbErgebnis.Text) Then
                    tbErgebnis.Clear()
                    tbErgebnis.Focus()
                    Prüfung = False
                    Exit Sub
                End If
                Richtig = False
                ' For +, - and x the typed text must equal the exact result, for example 6 x 7
                ' needs 42.
                If lblRechenzeichen.Text = "+" Then
                    Ergebnis = Zahl1 + Zahl2
                    If Ergebnis = tbErgebnis.Text Then Richtig = True

                End If
                If lblRechenzeichen.Text = "-" Then
                    Ergebnis = Zahl1 - Zahl2
                    If Ergebnis = tbErgebnis.Text Then Richtig = True
                End If
                If lblRechenzeichen.Text = "x" Then
                    Ergebnis = Zahl1 * Zahl2
                    If Ergebnis = tbErgebnis.Text Then Richtig = True
                End If
                If lblRechenzeichen.Text = ":" Then
                    ' Division need not come out even, so both sides are rounded to one decimal.
                    ' For 7 : 3 = 2.333…, both 2,3 and 2,33 round to 2.3 and count as right in a
                    ' culture that uses a decimal comma.
                    Ergebnis = Zahl1 / Zahl2
                    ErgebnisRund = Math.Round(Ergebnis, 1)
                    EingabeRund = Math.Round(CDbl(tbErgebnis.Text), 1)
                    If ErgebnisRund = EingabeRund Then Richtig = True
                End If
                ' The old picture is disposed before a new one is loaded, which frees the bitmap
                ' and its file.
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                If Richtig = True Then
                    PictureBox1.Image = Bitmap.FromFile(System.Windows.Forms.Application.StartupPath & "/Bilder/Richtig.jpg")
                Else
                    PictureBox1.Image = Bitmap.FromFile(System.Windows.Forms.Application.StartupPath & "/Bilder/Falsch.jpg")
                End If
                ' For division, the labels show the rounded values that were compared.
                If Not lblRechenzeichen.Text = ":" Then
                    lblFalsch.Text = "niO = " & tbErgebnis.Text
                    lblRichtig.Text = "i.O. = " & Ergebnis.ToString
                Else
                    lblFalsch.Text = "niO = " & EingabeRund.ToString
                    lblRichtig.Text = "i.O. = " & ErgebnisRund.ToString

                End If
                Dim Zufall As New Random
                Dim Altes As Image = PictureBox2.Image
                If Richtig = True Then
                    ' Next excludes its upper bound, so a folder with 3 files gives 1 to 3, as in
                    ' Richtig1.wav or froehlich1.gif.
                    Soundnummer = Zufall.Next(1, SoundRichtig + 1)
                    Playerfilename = System.Windows.Forms.Application.StartupPath & "\Sound\Richtig\Richtig" + Soundnummer.ToString + ".wav"
                    Bildnummer = Zufall.Next(1, BildRichtig + 1)
                    PictureBox2.Image = Bitmap.FromFile(System.Windows.Forms.Application.StartupPath & "/Icon/Richtig/froehlich" + Bildnummer.ToString + ".gif")
                    Richtige = Richtige + 1

                Else
                    Soundnummer = Zufall.Next(1, SoundFalsch + 1)
                    Playerfilename = System.Windows.Forms.Application.StartupPath & "\Sound\Falsch\falsch" + Soundnummer.ToString + ".wav"
                    Bildnummer = Zufall.Next(1, BildFalsch + 1)
                    PictureBox2.Image = Bitmap.FromFile(System.Windows.Forms.Application.StartupPath & "/Icon/Falsch/traurig" + Bildnummer.ToString + ".gif")
                End If
                ' The last answer's face is let go once the new one stands, as it may still be animated.
                If Altes IsNot Nothing Then Altes.Dispose()

                ' The question view is hidden and the result view shown until tErgebniszeigen_Tick
                ' switches back.
                gbRechenarten.Visible = False
                gbSchwirigkeit.Visible = False
                gbAufgabenanzahl.Visible = False
                lblZahl1.Visible = False
                lblZahl2.Visible = False
                lblRechenzeichen.Visible = False
                lblIst.Visible = False
                tbErgebnis.Visible = False
                btnStart.Visible = False
                lblZeit.Visible = False
                lbls.Visible = False
                lblAufgabenzähler.Visible = False
                PictureBox1.Visible = True

                ' Centres the face picture across the form's width and keeps its height.
                PictureBox2.Location = New Drawing.Point((Me.Width / 2) - (PictureBox2.Width / 2), PictureBox2.Location.Y)
                PictureBox2.Visible = True
                ' The right and the typed result are shown only after a wrong answer.
                If Richtig = False Then
                    lblRichtig.Visible = True
                    lblFalsch.Visible = True
                End If
                ' The clock stops while the result is shown, so that time is not counted. Enabling
                ' tErgebniszeigen starts the pause before the next task.
                tLaufzeit.Enabled = False
                Aufgabenzaehler = Aufgabenzaehler + 1
                tErgebniszeigen.Enabled = True
                If lblRechenzeichen.Text = ":" Then
                    ' Each answer adds one row to each of LVAufgaben, LVErgebnis and LVZeit,
                    ' keeping the three lists in step for Auswertung.
                    Auswertung.LVAufgaben.Items.Add(Zahl1.ToString & lblRechenzeichen.Text & Zahl2.ToString & "=" & ErgebnisRund.ToString)

                    If Richtig = True Then
                        With Auswertung.LVErgebnis.Items.Add("Richtig")
                            .ForeColor = Color.LimeGreen
                        End With
                    Else
                        With Auswertung.LVErgebnis.Items.Add(EingabeRund.ToString)
                            .ForeColor = Color.Red
                        End With
                    End If
                Else
                    Auswertung.LVAufgaben.Items.Add(Zahl1.ToString & lblRechenzeichen.Text & Zahl2.ToString & "=" & Ergebnis.ToString)
                    If Richtig = True Then
                        With Auswertung.LVErgebnis.Items.Add("Richtig")
                            .ForeColor = Color.LimeGreen
                        End With
                    Else

                        ' Cuts the line break that Enter left at the end, so the
                        ' list shows only the typed answer.
                        With Auswertung.LVErgebnis.Items.Add(Strings.Left(tbErgebnis.Text, tbErgebnis.TextLength - Umbruch))
                            .ForeColor = Color.Red
                        End With

                    End If
                End If
                ' Records this task's time from the per-task clock, for example "2,47 s", then
                ' sets that clock to 0 for the next task.
                Auswertung.LVZeit.Items.Add(LaufzeitAs & "," & LaufzeitAms & LaufzeitAmms & " s")
                LaufzeitAs = 0 'Neue Startzeit
                LaufzeitAms = 0
                LaufzeitAmms = 0
                ' Plays the right or wrong sound chosen above, if sound is on.
                Sound()

            End If
        End If

    End Sub
#End Region

End Class
