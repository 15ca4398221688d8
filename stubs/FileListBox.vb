' Stand-in for the VB6 compatibility library's FileListBox, which can't be had here: a list box of
' the names of the files in Path that match Pattern.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Class FileListBox
        Inherits System.Windows.Forms.ListBox

        Private Ordner As String
        Public Property Pattern As String = "*.*"

        Public Property Path As String
            Get
                Return Ordner
            End Get
            Set(ByVal value As String)
                Ordner = value
                Items.Clear()
                For Each Datei As String In System.IO.Directory.GetFiles(value, Pattern)
                    Items.Add(System.IO.Path.GetFileName(Datei))
                Next
            End Set
        End Property
    End Class

End Namespace
