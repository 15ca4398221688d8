Imports System
Imports System.IO
Imports System.Math
Imports System.Data.OleDb
Public Class Login
    Public con As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=Mathetester.mdb;Persist Security Info=True;Jet OLEDB:Database Password=ADMIN_PASSWORD_PLACEHOLDER")
    Dim dad As New OleDbDataAdapter
    Dim ds As New DataSet
    Dim t As DataTable
    Dim rc As Integer
    Dim r As DataRow
    Dim Gefunden As Boolean
    Dim Neu As Boolean
    ''' <summary>
    ''' Runs on both Activated and VisibleChanged; the Visible check skips the VisibleChanged that
    ''' fires when Eingabeprüfung hides the form. Each showing resets Gefunden and Neu so a new
    ''' login starts clean, and rebuilds the name list.
    ''' </summary>
    Private Sub Login_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated, MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        Dim n As String = ""
        Gefunden = False
        Neu = False
        lbNamen.Items.Clear()
        t = TB1TableAdapter.GetDataBy1
        For x As Integer = 0 To t.Rows.Count - 1
            ' A name is skipped only when it equals the previous row's name (column 1), so
            ' duplicates are removed only when they are adjacent: rows A, A, B, A list as A, B, A.
            If n <> t.Rows(x).Item(1) Then
                lbNamen.Items.Add(t.Rows(x).Item(1))
            End If
            n = t.Rows(x).Item(1)
        Next
        tbName.Clear()
        tbName.Focus()
    End Sub

    Private Sub lbNamen_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbNamen.DoubleClick
        tbName.Text = lbNamen.Text
        tbPW.Focus()
    End Sub

    ''' <summary>
    ''' Enter with a name typed moves on to the password. Enter with an empty name clicks the
    ''' button, whose check then shows the missing-name message.
    ''' </summary>
    Private Sub tbName_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbName.KeyUp
        If e.KeyCode = Keys.Enter Then
            If tbName.Text <> "" Then
                tbPW.Focus()
            Else
                btnUebernahme.PerformClick()
            End If
        End If

    End Sub

    Private Sub tbPW_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbPW.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnUebernahme.PerformClick()
        End If
    End Sub

    Private Sub tbPWw_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbPWw.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnUebernahme.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Validates the input, then decides between an existing user and a new one. A name with no
    ''' matching rows is treated as new and needs a second button press with a matching password
    ''' repeat before Eingabeprüfung runs.
    ''' </summary>
    Private Sub btnUebernahme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUebernahme.Click
        If tbName.Text <> "" Then
            If tbPW.Text = "" Then
                MsgBox("Bitte zuerst ein Passwort eingeben !", vbInformation)
                tbPW.Focus()
                Exit Sub
            End If
        Else
            MsgBox("Bitte zuerst einen Namen eingeben !", vbInformation)
            tbName.Clear()
            tbName.Focus()
            Exit Sub
        End If
        If tbPW.Text = "" Then
            MsgBox("Bitte zuerst einen Passwort eingeben !", vbInformation)
            tbPW.Focus()
            Exit Sub
        Else
            ' No rows for this name marks a new user. The first press only reveals the repeat
            ' field, and later presses compare the two password boxes.
            t = TB1TableAdapter.GetDataBy_NamePasswort(tbName.Text)
            If t.Rows.Count = 0 Then
                If tbPWw.Visible Then
                    If tbPWw.Text <> "" Then
                        If tbPW.Text = tbPWw.Text Then
                            Eingabeprüfung()
                        Else
                            tbPWw.Clear()
                            tbPWw.Focus()
                            MsgBox("Falsche Passwortwiederholung eingeben !", vbInformation)
                            Exit Sub
                        End If
                    Else
                        tbPWw.Clear()
                        tbPWw.Focus()
                        MsgBox("Falsche Passwortwiederholung eingeben !", vbInformation)
                        Exit Sub
                    End If
                Else
                    ' Enlarges the form and moves the button to make room for the repeat field.
                    ' Eingabeprüfung restores these sizes (267, 175, 185) after a successful
                    ' login.
                    Me.Height = 345
                    btnUebernahme.Location = New Point(11, 260)
                    lbNamen.Height = 251
                    Me.Label3.Visible = True
                    tbPWw.Visible = True
                    tbPWw.Focus()
                    Exit Sub
                End If
            End If
        End If
        Eingabeprüfung()
    End Sub
    ''' <summary>
    ''' Queries the name again and sets Neu when there are no rows. Otherwise it sets Gefunden when
    ''' a row's name (column 1) and password (column 7) both equal the typed text as strings. Either
    ''' flag hides this form and shows Mathetester.
    ''' </summary>
    Public Sub Eingabeprüfung()
        t = TB1TableAdapter.GetDataBy_NamePasswort(tbName.Text)
        ' Both flags are false on every call until a login succeeds, because only Login_Activated
        ' resets them. The typed name and password are therefore copied to Mathetester on each
        ' attempt, including failed ones.
        If Not Gefunden And Not Neu Then
            Mathetester.Namen = tbName.Text
            Mathetester.Passwort = tbPW.Text
        End If
        If t.Rows.Count = 0 Then
            Neu = True
        Else
            For x As Integer = 0 To t.Rows.Count - 1
                If t.Rows(x).Item(1).ToString = tbName.Text Then
                    If t.Rows(x).Item(7).ToString = tbPW.Text Then
                        Gefunden = True
                    End If
                End If
            Next

        End If
        ' Clears the boxes and collapses the layout before hiding. When the form is shown again,
        ' it reopens in its short, name-only state.
        If Gefunden Or Neu Then
            tbName.Clear()
            tbPW.Clear()
            tbPWw.Clear()
            Me.Label3.Visible = False
            tbPWw.Visible = False
            Me.Height = 267
            lbNamen.Height = 175
            btnUebernahme.Location = New Point(11, 185)
            tbName.Focus()
            Me.Hide()
            Mathetester.Show()
        Else
            MsgBox("Falsches Passwort eingeben !", vbInformation)
            tbPW.Clear()
            tbPW.Focus()
        End If
    End Sub

    ''' <summary>
    ''' At startup, replaces Updater.exe with a downloaded DL_Updater.exe if one exists and removes
    ''' the Update folder with all its contents. The copy overwrites the target and runs before the
    ''' delete, so the download is deleted only after the copy succeeds.
    ''' </summary>
    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Updater teil 
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\DL_Updater.exe") = True Then
            Dim UpdaterVorhanden As String = Application.StartupPath & "\DL_Updater.exe"
            File.Copy(UpdaterVorhanden, Application.StartupPath & "\Updater.exe", True)
            MsgBox("Neue Updater.exe übernommen !")
            File.Delete(UpdaterVorhanden)
        End If
        If My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\Update") = True Then
            My.Computer.FileSystem.DeleteDirectory(Application.StartupPath & "\Update", FileIO.DeleteDirectoryOption.DeleteAllContents)
        End If
    End Sub
End Class
