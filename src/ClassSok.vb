' Searches the Poster table by first name, surname, postal address, or free text across eight
' columns. It fills two caller-owned list boxes in parallel: one gets "first last" display names,
' the other gets the matching PersonId at the same index. Sok returns "True" on success, or a
' message string for empty input or an exception.
Imports System.Data
Imports System.Data.OleDb

Public Class ClassSok

    Dim mResultatLista As New ListBox
    Dim mPersonIDLista As New ListBox

    ''' <summary>
    ''' Keeps the caller's list boxes, so Sok writes straight into the form's controls.
    ''' </summary>
    Sub New(ByRef ResultatLista As ListBox, ByRef PersonIDLista As ListBox)

        mResultatLista = ResultatLista
        mPersonIDLista = PersonIDLista

    End Sub

    Function Sok(ByVal Alternativ As String, ByVal SokOrd As String)

        If SokOrd = "" Then
            Return "Du har inte angett ett sökord."
        End If


        mResultatLista.Items.Clear()
        mPersonIDLista.Items.Clear()
        Dim Kopia As New ClassConnection
        Dim Command As New OleDbCommand

        ' Alternativ must match one of the four labels below for the WHERE clause to be completed.
        Dim Sql As String = "SELECT PersonId,Fornamn, Efternamn from Poster where "

        Select Case Alternativ
            Case "Förnamn"
                Sql &= "fornamn = ?"
                Command.Parameters.AddWithValue("?", SokOrd)
            Case "Efternamn"
                Sql &= "Efternamn = ?"
                Command.Parameters.AddWithValue("?", SokOrd)
            Case "Postadress"
                Sql &= "PostAdress = ?"
                Command.Parameters.AddWithValue("?", SokOrd)
            ' OleDb binds ? placeholders by position, so the eight wildcard parameters line up
            ' with the eight LIKE terms; for example, SokOrd "ann" becomes "%ann%" for each.
            Case "Fritext"
                Sql &= "fornamn like ? or efternamn like ? or Adress like ? or postadress like ? or postnr like ? or telefon like ? or mobil like ? or email like ?"
                For i As Integer = 1 To 8
                    Command.Parameters.AddWithValue("?", "%" & SokOrd & "%")
                Next
        End Select

        Try
            ' Enabled doubles as a found-any-row flag: it stays False unless the loop reads at
            ' least one row, and if it stays False, the "Inga träffar." entry is added.
            mResultatLista.Enabled = False
            Kopia.open()

            Command.Connection = Kopia.ReturneraKoppling
            Command.CommandText = Sql
            Command.CommandType = CommandType.Text
            Dim Reader As OleDbDataReader = Command.ExecuteReader
            While Reader.Read = True
                mResultatLista.Enabled = True
                mResultatLista.Items.Add(Reader.Item("fornamn") & " " & Reader.Item("efternamn"))
                mPersonIDLista.Items.Add(Reader.Item("personid"))
            End While

            If mResultatLista.Enabled = False Then
                mResultatLista.Items.Add("Inga träffar.")
            End If

            Reader.Close()
            Kopia.close()
            Return "True"
        Catch ex As Exception
            Kopia.close()
            Return ex.Message
        End Try


    End Function
End Class
