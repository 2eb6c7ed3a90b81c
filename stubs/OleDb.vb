' Stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), which Mono's System.Data.OleDb
' does not implement. It holds only the members that ClassConnection, ClassManipuleraPoster and
' ClassSok call, and hands the work on to SQLite through Mono.Data.Sqlite: the file that the
' connection string names as "Data source" is a SQLite database made from src/Poster.sql.
Imports Mono.Data.Sqlite
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend Sqlite As SqliteConnection
        Private Fil As String

        Public Sub New(ByVal connectionString As String)
            Dim Delar As New Common.DbConnectionStringBuilder
            Delar.ConnectionString = connectionString
            Fil = Delar("Data source")
        End Sub

        ' Som Jet: relativ sökväg mot aktuell katalog, och en fil som saknas skapas inte
        Public Sub Open()
            Dim Sokvag As String = IO.Path.GetFullPath(Fil)
            If Not IO.File.Exists(Sokvag) Then
                Throw New IO.FileNotFoundException("Could not find file '" & Sokvag & "'.")
            End If
            Sqlite = New SqliteConnection("Data Source=" & Sokvag)
            Sqlite.Open()
        End Sub

        ' Som OleDb: att stänga en koppling som inte är öppen gör ingenting
        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub
    End Class

    ' Jet jämför text utan hänsyn till skiftläge även för å, ä och ö; SQLite:s NOCASE och LIKE
    ' gör det bara för A-Z, så båda byts ut här (Mono.Data.Sqlite tar in dem genom attributet)
    <SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
    Friend Class Skiftlage
        Inherits SqliteFunction

        Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
            Return String.Compare(param1, param2, StringComparison.CurrentCultureIgnoreCase)
        End Function
    End Class

    ' "värde LIKE mönster" anropar like(mönster, värde); % och _ är jokertecken
    <SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class Monster
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If TypeOf args(1) Is DBNull Then Return DBNull.Value
            Dim Uttryck As String = "^" & Regex.Escape(args(0)).Replace("%", ".*").Replace("_", ".") & "$"
            Return Regex.IsMatch(args(1), Uttryck, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend Varden As New Collections.Generic.List(Of Object)

        ' OleDb binder "?" efter ordningen de läggs till i; namnet används inte
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Varden.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Connection As OleDbConnection
        Public CommandText As String
        Public CommandType As CommandType
        Public Parameters As New OleDbParameterCollection

        Private Function SqliteCommand() As SqliteCommand
            ' Jet tar "DELETE * FROM", SQLite bara "DELETE FROM"
            Dim Sql As String = Regex.Replace(CommandText, "^\s*DELETE\s+\*", "DELETE", RegexOptions.IgnoreCase)
            Dim Kommando As New SqliteCommand(Sql, Connection.Sqlite)
            For Each Varde As Object In Parameters.Varden
                Kommando.Parameters.Add(New SqliteParameter With {.Value = Varde})
            Next
            Return Kommando
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return SqliteCommand().ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(SqliteCommand().ExecuteReader())
        End Function
    End Class

    Public Class OleDbDataReader
        Private Sqlite As SqliteDataReader
        Private Rad As Boolean

        Friend Sub New(ByVal Reader As SqliteDataReader)
            Sqlite = Reader
        End Sub

        Public Function Read() As Boolean
            Rad = Sqlite.Read()
            Return Rad
        End Function

        ' Som OleDb: utan aktuell rad finns inget att läsa
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                If Not Rad Then Throw New InvalidOperationException("No data exists for the row/column.")
                Return Sqlite(name)
            End Get
        End Property

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

End Namespace
