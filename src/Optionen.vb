Option Explicit On
Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data.OleDb
Imports System.Security.Principal

Public Class Optionen
    ''' <summary>
    ''' Each database handler replaces this adapter with a new one bound to Login.con before
    ''' filling, so no SQL from an earlier call carries over.
    ''' </summary>
    Dim dad As New OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Cleared before every password fill, so the "PW" table holds only the rows from the current
    ''' query.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Used only by the delete handler, under the table name "Del".
    ''' </summary>
    Dim ds1 As New DataSet
    Dim t As DataTable
    Dim Passwort As String
    ''' <summary>
    ''' The identity is captured when the form instance is created; Optionen_Load splits its Name
    ''' into a machine part and a user part.
    ''' </summary>
    Dim User As New WindowsPrincipal(WindowsIdentity.GetCurrent())
    Dim BenutzerName As String
    Dim RechnerName As String


    '____________________________________________________________________________________________
    '                                Passwort Database Schreiben                                
    '____________________________________________________________________________________________
    '                                                                                           
    Sub PWDB_schreiben()
        Try
            ' OleDb binds parameters by position, so the single AddWithValue fills the one "?"
            ' whatever its name.
            dad = New OleDb.OleDbDataAdapter("Select ID,Passwort from TB1 WHERE Name = ?", Login.con)
            ' A Nothing name becomes an empty string, so the parameter always carries a value.
            dad.SelectCommand.Parameters.AddWithValue("?", If(Mathetester.Namen, ""))
            ' Without this, repeated password changes would stack rows from earlier fills into the
            ' same "PW" table.
            ds.Clear()
            dad.Fill(ds, "PW")
            ' Tables(0) is "PW", because ds only ever receives that one table.
            t = ds.Tables(0)
            ' The builder derives the UPDATE from the SELECT; ID is selected alongside Passwort so
            ' it has a key column for the UPDATE's WHERE clause.
            Dim cb = New OleDb.OleDbCommandBuilder(dad)
            If t.Rows.Count > 0 Then
                ' Every row carrying the name gets the new password, so duplicate names change
                ' together; index 1 is Passwort by the select order.
                For i As Integer = 0 To t.Rows.Count - 1
                    t.Rows(i)(1) = tb_Passwortwiederholung.Text
                Next
                ' Update sends only the modified rows back to the database.
                dad.Update(ds, "PW")
                ' The cached password is updated only after the write succeeds, so
                ' btn_OK_PW_Click's next old-password check compares against the new value.
                Mathetester.Passwort = tb_Passwortwiederholung.Text
                MsgBox("Neues Passwort übernommen !")
                LogMessage("Neues Passwort übernommen", Logdatei)
            Else
                ' With zero matching rows nothing is written and Mathetester.Passwort keeps its
                ' old value.
                MsgBox("Es ist noch kein Datensatz mit diesem Namen vorhanden ! Passwort kann nicht geändert werden ! ", MsgBoxStyle.Critical, "PW-Fehler")
                LogMessage("Neues Ppasswort wurde nicht übernommen weil noch kein Datensatz mit diesem Namen", Logdatei)
            End If
        Catch ex As Exception
            ' Any database error is only shown; if Update throws, the cached password stays
            ' unchanged because its assignment comes after Update.
            MsgBox(ex.Message)
        End Try
    End Sub
    '____________________________________________________________________________________________
    '                                            Ende                                       
    '____________________________________________________________________________________________
    '                              
    Private Sub tb_altes_Passwort_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tb_altes_Passwort.KeyUp
        ' Enter moves the focus in order: old password, new password, repetition, then the OK
        ' click.
        If e.KeyCode = Keys.Enter Then
            tb_neues_Passwort.Focus()
        End If
    End Sub

    Private Sub tb_neues_Passwort_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tb_neues_Passwort.KeyUp
        If e.KeyCode = Keys.Enter Then
            tb_Passwortwiederholung.Focus()
        End If
    End Sub
    Private Sub tb_Passwortwiederholung_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tb_Passwortwiederholung.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' PerformClick runs exactly the same checks as a mouse click on OK.
            btn_OK_PW.PerformClick()
        End If
    End Sub
    Private Sub btn_OK_PW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OK_PW.Click
        ' The old password is compared with the cached Mathetester.Passwort, not with the
        ' database. The repetition is checked only afterwards, e.g. correct old password, new
        ' "abc" and repetition "abd" gives the repetition error and writes nothing.
        If Mathetester.Passwort = tb_altes_Passwort.Text Then
            If tb_neues_Passwort.Text = tb_Passwortwiederholung.Text Then
                PWDB_schreiben()
            Else
                MsgBox("Wiederholung neues Passwort falsch !")
                LogMessage("Wiederholung neues Passwort falsch", Logdatei)
            End If
        Else
            MsgBox("Falsches altes Passwort !")
            LogMessage("Falsches Passwort eingegeben", Logdatei)
        End If
        ' All three boxes are cleared after every outcome, success or either error, so no entered
        ' password stays visible.
        tb_altes_Passwort.Text = ""
        tb_neues_Passwort.Text = ""
        tb_Passwortwiederholung.Text = ""
    End Sub

    ''' <summary>
    ''' Cancel only clears the inputs; nothing is written or logged.
    ''' </summary>
    Private Sub btn_Abbruch_PW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Abbruch_PW.Click
        tb_altes_Passwort.Text = ""
        tb_neues_Passwort.Text = ""
        tb_Passwortwiederholung.Text = ""
    End Sub
    Private Sub btn_Zurück_PW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub
    '____________________________________________________________________________________________
    '                              Log Datei Schreiben                                
    '____________________________________________________________________________________________
    '                                                                                           
    Sub LogMessage(ByVal Message As String, Optional ByVal LogFileName As String = "")
        ' Wenn kein Dateiname uebergeben wird, legen wir eine taegliche Logdatei an
        If LogFileName.Length = 0 Then
            ' With no name given, the log goes to one file per calendar day in the startup
            ' directory, named from the current date in yyyy-MM-dd form.
            LogFileName = Application.StartupPath & "\EventLog_" & Format(Now(), "yyyy-MM-dd") & ".log"
        End If

        ' Errors such as a locked file or a missing directory are swallowed, so logging never
        ' interrupts the calling handler.
        Try
            ' An die Logdatei anhaengen
            Dim writer As StreamWriter = File.AppendText(LogFileName)

            ' Alles zusammenhaengend schreiben
            writer.WriteLine(Now())
            ' The extra vbCrLf makes each entry three lines: timestamp, message, blank line.
            writer.WriteLine(Message & vbCrLf)

            ' Wir machen das bei jedem Eintrag
            ' Nicht laenger als bis zum naechsten Eintrg offenhalten
            writer.Close()
        Catch ex As Exception
            ' Alles ignorieren
        End Try
    End Sub
    '____________________________________________________________________________________________
    '                                         Ende                                          
    '____________________________________________________________________________________________
    '                                                                                          
    Private Sub btn_Log_öffnen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Log_öffnen.Click
        ' The action goes ahead only if PW.PWOK is True after the modal ShowDialog returns; the
        ' same gate comes before saving, exporting, importing and deleting.
        PW.PWAbfragetext = "Passwort"
        PW.ShowDialog()
        If PW.PWOK = True Then
            ' The entry is written before the file is opened, so it is logged even if starting the
            ' viewer fails.
            LogMessage("Logdatei geöffnet", Logdatei)
            Dim Log As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "/EventLog.log"
            Try
                ' Process.Start with a data file path opens it through the shell's file
                ' association.
                Process.Start(Log)
            Catch ex As System.ComponentModel.Win32Exception
                ' Mono finds xdg-open for a data file but does not start it ("Access denied"), so
                ' the file is handed to xdg-open itself.
                Process.Start("xdg-open", """" & Log & """")
            End Try
        End If
    End Sub

    Private Sub btn_Log_speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Log_speichern.Click
        PW.PWAbfragetext = "Passwort"
        PW.ShowDialog()
        If PW.PWOK = True Then
            ' The default name has no extension; the filter offers *.log.
            Dim speichern As New SaveFileDialog()
            speichern.FileName = "Mathetester-Logdatei"
            speichern.Filter = "Logdatei|*.log"
            If speichern.ShowDialog = DialogResult.OK Then
                LogMessage("Logdatei exportiert nach " & (speichern.FileName), Logdatei)
                ' Overwrite is True, so an existing target file is replaced without asking.
                System.IO.File.Copy(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\EventLog.log", speichern.FileName, True)
            End If
        End If
    End Sub

    Private Sub btn_DB_exportieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DB_exportieren.Click
        PW.PWAbfragetext = "Passwort"
        PW.ShowDialog()
        If PW.PWOK = True Then
            Dim exportieren As New SaveFileDialog()
            exportieren.FileName = "Mathetester"
            exportieren.Filter = "Datenbank|*.mdb"
            If exportieren.ShowDialog = DialogResult.OK Then
                LogMessage("Datenbank exportiert nach " & (exportieren.FileName), Logdatei)
                ' The working database is copied from the startup directory; an existing target is
                ' overwritten.
                System.IO.File.Copy(Application.StartupPath & "\Mathetester.mdb", exportieren.FileName, True)
                MsgBox("Datenbank erfolgreich exportiert!", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub btn_DB_importieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_DB_importieren.Click
        PW.PWAbfragetext = "Passwort"
        PW.ShowDialog()
        If PW.PWOK = True Then
            Dim importieren As New OpenFileDialog()
            importieren.Filter = "Datenbank|*.mdb"
            If importieren.ShowDialog = DialogResult.OK Then
                LogMessage("Datenbank importiert von " & (importieren.FileName), Logdatei)
                ' The chosen file overwrites the working Mathetester.mdb in the startup directory.
                System.IO.File.Copy(importieren.FileName, Application.StartupPath & "\Mathetester.mdb", True)
                MsgBox("Datenbank erfolgreich importiert!", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub rb_Mit_Sound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Mit_Sound.Click
        LogMessage("Sound angeschaltet", Logdatei)
        ' The old image is disposed before it is replaced, because Image.FromFile keeps its file
        ' locked and holds resources until disposal.
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Icon/Optionen/Audio_On.png")
    End Sub

    Private Sub rb_ohne_Sound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_ohne_Sound.Click
        LogMessage("Sound abgeschaltet", Logdatei)
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        PictureBox1.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Icon/Optionen/Audio_Off.png")
    End Sub

    Private Sub rb_Mit_Zeitanzeige_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_Mit_Zeitanzeige.Click
        ' The time labels on the Mathetester form are switched directly, so the change shows at
        ' once.
        Mathetester.lblZeit.Visible = True
        Mathetester.lbls.Visible = True
        LogMessage("Zeitanzeige angeschaltet", Logdatei)
        If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
        ' Same dispose-then-load order as for the sound icon.
        PictureBox2.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Icon/Optionen/Zeit_On.png")
    End Sub

    Private Sub rb_ohne_Zeitanzeige_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb_ohne_Zeitanzeige.Click
        Mathetester.lblZeit.Visible = False
        Mathetester.lbls.Visible = False
        LogMessage("Zeitanzeige abgeschaltet", Logdatei)
        If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
        PictureBox2.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Icon/Optionen/Zeit_Off.png")
    End Sub


    Private Sub Optionen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim LogdateiInfo As FileInfo
        ' Size is bytes divided by 1000, e.g. 2500 bytes shows 2.5; a missing file shows "0".
        If File.Exists(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\EventLog.log") = True Then
            LogdateiInfo = My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\EventLog.log")
            Label7.Text = LogdateiInfo.Length / 1000
        Else
            Label7.Text = "0"
        End If
        Label12.Text = My.Application.Info.Copyright
        Label13.Text = My.Application.Info.AssemblyName & " Version: " & My.Application.Info.Version.ToString
        Dim NameUndBenutzer As String = User.Identity.Name
        BenutzerName = NameUndBenutzer.Substring(NameUndBenutzer.IndexOf("\") + 1)
        ' Under Mono the name has no "MACHINE\" part.
        RechnerName = If(NameUndBenutzer.Contains("\"), NameUndBenutzer.Substring(0, NameUndBenutzer.IndexOf("\")), My.Computer.Name)
        ' When there is no backslash, the machine name comes from My.Computer.Name instead.
        Label14.Text = RechnerName
        Label15.Text = BenutzerName
    End Sub
    Private Sub btnDatenbanklöschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatenbanklöschen.Click
        PW.PWAbfragetext = "Passwort"
        PW.ShowDialog()
        If PW.PWOK = True Then
            ' vbDefaultButton2 makes No the default button, so pressing Enter does not confirm the
            ' deletion.
            If MsgBox("Wollen Sie wirklich die komplette Datenbank löschen ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + vbDefaultButton2, "Löschen") = MsgBoxResult.Yes Then
                ' With Select * and a command builder, the adapter can generate a DELETE for each
                ' row.
                dad = New OleDb.OleDbDataAdapter("Select * from TB1", Login.con)
                Dim cb = New OleDb.OleDbCommandBuilder(dad)
                dad.Fill(ds1, "Del")
                t = ds1.Tables(0)
                ' Delete only marks a fetched row as Deleted without removing it from Rows, so the
                ' forward loop over indexes stays valid; Update then sends the DELETE statements.
                For i As Integer = 0 To t.Rows.Count - 1
                    t.Rows(i).Delete()
                Next
                dad.Update(ds1, "Del")
                LogMessage("wurde die Datenbank gelöscht !", Logdatei)
            End If
        End If
    End Sub
    Private Sub Optionen_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        ' Double-clicking the form enables the delete button; FormClosing disables it again, so it
        ' stays enabled only until the form closes.
        btnDatenbanklöschen.Enabled = True
    End Sub

    Private Sub btn_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Update.Click
        ' The updater is started and logged before Application.Exit ends this program.
        Process.Start(Application.StartupPath & "/Updater.exe")
        LogMessage("Manueller Update gestartet", Logdatei)
        Application.Exit()
    End Sub

    Private Sub Optionen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        btnDatenbanklöschen.Enabled = False
    End Sub

    ''' <summary>
    ''' One handler serves four back buttons, including btn_Zurück_PW, and closes the form.
    ''' </summary>
    Private Sub btnEAZurueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIZurück.Click, btnEAZurueck.Click, btn_Zurück_PW.Click, btnOZurück.Click
        Me.Close()
    End Sub

End Class
