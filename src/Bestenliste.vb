' Fills a list box with the values of the seventh column of a table from Login's TB1TableAdapter.
' Selecting an entry queries TB1 over Login.con for that Typ and shows the rows in the grid, with
' the first three rows highlighted. ds1 holds the grid data and is emptied before each query and
' on closing.
Imports System.Data
Imports System.Data.OleDb
Public Class Bestenliste
    Dim dad As New OleDbDataAdapter
    Dim ds As New DataSet
    Dim ds1 As New DataSet
    Dim t As DataTable
    Dim rc As Integer
    Dim r As DataRow

    Private Sub Bestenliste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbLevel.Items.Clear()
        t = Login.TB1TableAdapter.GetDataByTypSelect()
        Dim tx As String

        For i = 0 To t.Rows.Count - 1

            ' A value is added only when it differs from the previous row, so repeats vanish only
            ' when equal values are adjacent, e.g. A,A,B,A lists A,B,A.
            If tx <> t.Rows(i).Item(6) Then
                lbLevel.Items.Add(t.Rows(i).Item(6))
            End If
            tx = CStr(t.Rows(i).Item(6))
        Next
        ds.Clear()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub lbLevel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbLevel.Click
        ' Fill adds rows to the existing "Liste" table, so without clearing, an earlier level's
        ' rows would stay.
        ds1.Clear()
        Dim SelectStr As String
        SelectStr = "select Name,Prozent,Zeit,Datum,Uhrzeit from TB1 Where Typ = ?" & _
                    " ORDER BY Prozent DESC,Zeit,Name"
        dad = New OleDbDataAdapter(SelectStr, Login.con)
        ' OleDb binds ? placeholders by position, so this single value fills Typ.
        dad.SelectCommand.Parameters.AddWithValue("?", lbLevel.Text)
        Dim cb As New OleDbCommandBuilder(dad)
        dad.Fill(ds1, "Liste")
        DGV.DataSource = ds1.Tables(0)
        ' Column indexes follow the SELECT list: Name, Prozent, Zeit, Datum, Uhrzeit.
        DGV.Columns.Item(0).Width = 150
        DGV.Columns.Item(1).Width = 50
        DGV.Columns.Item(2).Width = 57
        DGV.Columns.Item(3).Width = 70
        DGV.Columns.Item(4).Width = 60
        DGV.RowHeadersWidth = 5
        DGV.DefaultCellStyle.Font = New Font("Comic Sans MS", 8, FontStyle.Regular)
        ' The count checks style only existing rows; with two results, only two are colored.
        If DGV.Rows.Count > 0 Then
            DGV.Rows(0).DefaultCellStyle.ForeColor = Color.Yellow
            DGV.Rows(0).DefaultCellStyle.BackColor = Color.Black
        End If
        If DGV.Rows.Count > 1 Then
            DGV.Rows(1).DefaultCellStyle.ForeColor = Color.Silver
            DGV.Rows(1).DefaultCellStyle.BackColor = Color.Black
        End If
        If DGV.Rows.Count > 2 Then
            DGV.Rows(2).DefaultCellStyle.ForeColor = Color.OrangeRed
            DGV.Rows(2).DefaultCellStyle.BackColor = Color.Black
        End If
        DGV.AllowUserToAddRows = False
    End Sub

    Private Sub Bestenliste_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ds1.Clear()
        DGV.DataSource = ds1

    End Sub
End Class
