Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

''' <summary>
''' Runs a test the way the program runs: on a thread of its own, so that it gets fresh default
''' forms (VB keeps one set a thread), in the program's folder, on an empty TB1. Each modal window
''' that opens meanwhile is noted in Fenster and answered by Antwort.
''' </summary>
Public Class Programm
    Public Shared ReadOnly Ordner As String = Application.StartupPath
    Public ReadOnly Fenster As New List(Of String)
    Public Antwort As Func(Of Form, DialogResult) = Function(f) DialogResult.OK
    Private ReadOnly Beantwortet As New HashSet(Of Form)

    Public Sub New()
        Directory.SetCurrentDirectory(Ordner)
        File.Delete("Mathetester.mdb")
        Using con As New SqliteConnection("Data Source=Mathetester.mdb")
            con.Open()
            Using cmd As New SqliteCommand(File.ReadAllText("Mathetester.sql"), con)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Friend Shared ReadOnly Property Forms As Global.Mathetester.My.MyProject.MyForms
        Get
            Return Global.Mathetester.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Logs in through Login, as the player types it.
    ''' </summary>
    Public Shared Function Anmelden(ByVal Name As String, ByVal Passwort As String, Optional ByVal Wiederholung As String = Nothing) As Global.Mathetester.Login
        Dim l As Global.Mathetester.Login = Programm.Forms.Login
        l.Show()
        l.tbName.Text = Name
        l.tbPW.Text = Passwort
        l.btnUebernahme.PerformClick()
        If Wiederholung IsNot Nothing Then
            l.tbPWw.Text = Wiederholung
            l.btnUebernahme.PerformClick()
        End If
        Return l
    End Function

    Public Sub Run(ByVal Schritt As Action)
        Dim Fehler As Exception = Nothing
        Dim t As New Thread(Sub()
                                Dim Uhr As New System.Windows.Forms.Timer With {.Interval = 50}
                                AddHandler Uhr.Tick, AddressOf Beantworten
                                Uhr.Start()
                                Try
                                    Schritt()
                                Catch ex As Exception
                                    Fehler = ex
                                Finally
                                    Uhr.Dispose()
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(60000) Then Throw New TimeoutException("Das Programm hängt.")
        If Fehler IsNot Nothing Then Throw New Exception(Fehler.ToString(), Fehler)
    End Sub

    Private Sub Beantworten(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Beantwortet.Add(f) Then
                Fenster.Add(Text(f))
                AddHandler f.VisibleChanged, Sub() If Not f.Visible Then Beantwortet.Remove(f)
                ' Mono does not tick a timer again inside its Tick: a window that the answer opens
                ' is answered by a timer of its own.
                Using Innen As New System.Windows.Forms.Timer With {.Interval = 50}
                    AddHandler Innen.Tick, AddressOf Beantworten
                    Innen.Start()
                    f.DialogResult = Antwort(f)
                End Using
            End If
        Next
    End Sub

    ''' <summary>
    ''' A window's caption, and for a message box its message too.
    ''' </summary>
    Public Shared Function Text(ByVal f As Form) As String
        Dim Meldung = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return f.Text & If(Meldung Is Nothing, "", ": " & Meldung.GetValue(f))
    End Function

    ''' <summary>
    ''' Lets the program work through its messages and timers until Bedingung holds.
    ''' </summary>
    Public Shared Sub Warten(ByVal Bedingung As Func(Of Boolean), Optional ByVal ms As Integer = 10000)
        Dim Ende = Now.AddMilliseconds(ms)
        Do Until Bedingung()
            If Now > Ende Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Raises a control's own key event, as the keyboard does.
    ''' </summary>
    Public Shared Sub Taste(ByVal c As Control, ByVal Ereignis As String, ByVal e As EventArgs)
        c.GetType().GetMethod("On" & Ereignis, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub
End Class
