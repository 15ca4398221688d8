Imports System.Data.OleDb

''' <summary>
''' Holds the table TB1 of Mathetester.mdb: ID (key), Name, Datum, Uhrzeit, Prozent, Zeit, Typ, Passwort.
''' </summary>
Public Class MathetesterDataSet
    Inherits DataSet

    ''' <summary>
    ''' Only an empty table named TB1 is added here; it gets the columns listed above only when an
    ''' adapter fills it.
    ''' </summary>
    Public Sub New()
        Tables.Add("TB1")
    End Sub
End Class

Namespace MathetesterDataSetTableAdapters

    ''' <summary>
    ''' The queries on TB1, through the same database as Login.con.
    ''' </summary>
    Public Class TB1TableAdapter
        Public Property ClearBeforeFill As Boolean

        ''' <summary>
        ''' Each value is added in argument order and binds to the next "?" in SelectStr by
        ''' position, so Werte must match the placeholders in count and order; every adapter runs on
        ''' the shared Login.con.
        ''' </summary>
        Private Function Adapter(ByVal SelectStr As String, ByVal ParamArray Werte() As Object) As OleDbDataAdapter
            Dim dad As New OleDbDataAdapter(SelectStr, Login.con)
            For Each Wert As Object In Werte
                dad.SelectCommand.Parameters.AddWithValue("?", Wert)
            Next
            Return dad
        End Function

        Private Function Abfrage(ByVal SelectStr As String, ByVal ParamArray Werte() As Object) As DataTable
            Dim t As New DataTable("TB1")
            ' A new table is filled on each call, so rows from an earlier query never carry over
            ' and ClearBeforeFill plays no part here.
            Adapter(SelectStr, Werte).Fill(t)
            Return t
        End Function

        Public Function GetDataBy1() As DataTable
            Return Abfrage("SELECT * FROM TB1 ORDER BY Name")
        End Function

        Public Function GetDataBy_NamePasswort(ByVal Name As String) As DataTable
            ' Matches on Name alone, so a player with several stored results gets one row for each
            ' of them.
            Return Abfrage("SELECT * FROM TB1 WHERE Name = ?", Name)
        End Function

        ''' <summary>
        ''' The level's rows best first: ties on percentage go to the shorter time, then by name.
        ''' </summary>
        Public Function GetDataByAlles_Sortiert_TYP(ByVal Typ As String) As DataTable
            ' For example, 100 % in 30, 90 % in 8.25 and 90 % in 12 come out in that order.
            Return Abfrage("SELECT * FROM TB1 WHERE Typ = ? ORDER BY Prozent DESC, Zeit, Name", Typ)
        End Function

        Public Function GetDataByTypSelect() As DataTable
            Return Abfrage("SELECT * FROM TB1 ORDER BY Typ")
        End Function

        Public Function FillBy3(ByVal dataTable As DataTable, ByVal Typ As String) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            ' Gives only five columns, Name first, and returns the number of rows added; without
            ' ClearBeforeFill they are appended to what dataTable already holds.
            Return Adapter("SELECT Name, Prozent, Zeit, Datum, Uhrzeit FROM TB1 WHERE Typ = ? ORDER BY Prozent DESC, Zeit, Name", Typ).Fill(dataTable)
        End Function

        ''' <summary>
        ''' Writes the changed and deleted rows of a table read from TB1 with all its columns.
        ''' </summary>
        Public Function Update(ByVal dataTable As DataTable) As Integer
            Dim dad As OleDbDataAdapter = Adapter("SELECT * FROM TB1")
            ' cb is never used by name, but building it over the SELECT * adapter lets Update
            ' derive its INSERT, UPDATE and DELETE commands from TB1's full column list; without
            ' it, any added, changed or deleted row would make Update fail.
            Dim cb As New OleDbCommandBuilder(dad)
            Return dad.Update(dataTable)
        End Function

        Public Function Insert(ByVal Name As String, ByVal Datum As String, ByVal Uhrzeit As String, ByVal Prozent As Double, ByVal Zeit As Double, ByVal Typ As String, ByVal Passwort As String) As Integer
            ' With ID as the key, no row matches, so t starts empty with TB1's columns and the row
            ' added below is the only new row Update sees.
            Dim t As DataTable = Abfrage("SELECT * FROM TB1 WHERE ID IS NULL")
            ' Values go by position in TB1's column order; ID gets no value here.
            t.Rows.Add(Nothing, Name, Datum, Uhrzeit, Prozent, Zeit, Typ, Passwort)
            Return Update(t)
        End Function

        Public Function DeleteQueryBeschissen(ByVal Name As String) As Integer
            Dim t As DataTable = GetDataBy_NamePasswort(Name)
            For Each r As DataRow In t.Rows
                ' Delete only marks these freshly filled, unchanged rows, so the loop can keep
                ' walking t.Rows; Update then removes every stored row of that name, at all
                ' levels.
                r.Delete()
            Next
            Return Update(t)
        End Function
    End Class

    Public Class TableAdapterManager
        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
        End Enum

        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property TB1TableAdapter As TB1TableAdapter
        Public Property UpdateOrder As UpdateOrderOption
    End Class

End Namespace
