' Holds one OleDb connection to Poster.mdb, which callers open, hand to a command through
' ReturneraKoppling, then close.
Imports System.Data.OleDb
Public Class ClassConnection

    Dim Koppling As New OleDbConnection("Provider=Microsoft.jet.OLEDB.4.0;Data source=Poster.mdb")
    Public ReadOnly Property ReturneraKoppling()
        Get
            Return Koppling
        End Get
    End Property

    Public Sub open()
        Koppling.Open()
    End Sub

    Public Sub close()
        Koppling.Close()
    End Sub

End Class
