Imports System.Data
Imports System.Data.OleDb

Public Class ClassManipuleraPoster

    ''' <summary>
    ''' Runs the statement as given and returns "True" on success or the exception message.
    ''' </summary>
    Function SkapaAndraPost(ByVal sql As String)

        ' Each call creates its own ClassConnection, and every path through the method closes it
        ' again, both after success and inside the Catch.
        Dim Kopia As New ClassConnection

        Dim Command As New OleDbCommand

        Try
            Kopia.open()
            Command.Connection = Kopia.ReturneraKoppling
            ' The text runs exactly as passed, so the caller must build the whole statement,
            ' including any quoting of values.
            Command.CommandText = sql
            Command.CommandType = CommandType.Text
            Command.ExecuteNonQuery()
            Kopia.close()
            ' The result is the string "True" and not a Boolean, so callers must compare against
            ' that text to tell success from an error message.
            Return "True"
        Catch ex As Exception
            Kopia.close()
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Keeps both lists in step, so item i of Personlista belongs to the PersonID at index i of
    ''' IDLista.
    ''' </summary>
    Function ListaInnehall(ByRef Personlista As ListBox, ByRef IDLista As ListBox)
        Dim Kopia As New ClassConnection
        Dim Command As New OleDbCommand

        Try
            ' The lists are cleared before the query runs, so a failure leaves them empty or
            ' holding only the rows read before the error.
            Personlista.Items.Clear()
            IDLista.Items.Clear()
            Kopia.open()
            Command.Connection = Kopia.ReturneraKoppling
            Command.CommandText = "SELECT PersonID, Fornamn, Efternamn FROM Poster"
            Command.CommandType = CommandType.Text
            Dim Reader As OleDbDataReader = Command.ExecuteReader
            While Reader.Read = True
                ' A row with Fornamn "Anna" and Efternamn "Berg" shows as "Anna Berg".
                Personlista.Items.Add(Reader.Item("Fornamn") & " " & Reader.Item("Efternamn"))
                ' The ID is added straight after its name, which keeps both lists the same length
                ' and aligned by index.
                IDLista.Items.Add(Reader.Item("PersonID"))
            End While
            Reader.Close()
            Kopia.close()

            Return "True"
        Catch ex As Exception
            Kopia.close()
            Return ex.Message
        End Try

    End Function

    ''' <summary>
    ''' The ByRef Object parameters are used late-bound through .Text, so any control with a Text
    ''' property can be passed in.
    ''' </summary>
    Function FyllInfo(ByVal PersonID As Integer, ByRef fornamn As Object, _
    ByRef Efternamn As Object, _
    ByRef Adress As Object, ByRef postadress As Object, ByRef postnr As Object, ByRef email As Object, ByRef telefon As Object, _
    ByRef mobil As Object)


        Dim Kopia As New ClassConnection
        Dim Command As New OleDbCommand
        Try
            Kopia.open()
            Command.Connection = Kopia.ReturneraKoppling
            ' PersonID is an Integer, so it is inserted as a bare number; 42 gives "SELECT * FROM
            ' Poster where PersonID = 42".
            Command.CommandText = "SELECT * FROM Poster where PersonID = " & PersonID
            Command.CommandType = CommandType.Text

            Dim Reader As OleDbDataReader = Command.ExecuteReader

            ' The result of Read is not checked, so an unknown ID makes the next line throw and
            ' returns that message.
            Reader.Read()
            ' ToString turns a DBNull column into an empty string, so blank database fields clear
            ' the matching control.
            fornamn.Text = Reader.Item("Fornamn").ToString()
            Efternamn.Text = Reader.Item("Efternamn").ToString()
            postnr.Text = Reader.Item("postnr").ToString()
            postadress.Text = Reader.Item("postadress").ToString()
            email.Text = Reader.Item("email").ToString()
            telefon.Text = Reader.Item("telefon").ToString()
            mobil.Text = Reader.Item("mobil").ToString()
            Adress.Text = Reader.Item("adress").ToString()
            Reader.Close()
            Kopia.close()
            Return "True"
        Catch ex As Exception
            Kopia.close()
            Return ex.Message
        End Try

    End Function


End Class
