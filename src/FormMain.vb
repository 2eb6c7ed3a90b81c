' A form for keeping a table of person records, with four group boxes (new, change, delete,
' search) stacked at one spot and switched by the menu items. Each action either builds SQL text
' and hands it to ClassManipuleraPoster.SkapaAndraPost, or lets ClassManipuleraPoster and ClassSok
' fill the form's list boxes and fields. Each visible list box is paired with a hidden list box
' whose items are used as PersonID values, so handlers copy the visible SelectedIndex to the
' hidden list before reading the ID. The helper classes report success by returning the string
' "True"; any other returned string is shown to the user as the error text.
Partial Public Class FormMain

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread; without this attribute,
    ''' clipboard and common dialogs can fail.
    ''' </summary>
    <System.STAThread()> _
    Public Shared Sub Main()
        ' Run blocks here and pumps messages until the form is closed, which then ends the
        ' program.
        System.Windows.Forms.Application.Run(New FormMain())
    End Sub

    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sätter komboboxen till det första valet
        ComboBoxSokPost.SelectedIndex = 0
        ' Placerar groupboxarna på samma plats
        GroupBoxAndraPost.Location = GroupBoxNyPost.Location
        ' Because all four boxes overlap, only Show and Hide decide which one is visible, so every
        ' menu handler must hide the other three.
        GroupBoxSokPost.Location = GroupBoxNyPost.Location
        GroupBoxTabortPost.Location = GroupBoxNyPost.Location
        ' Sätter formstorleken
        Me.Size = New Size(384, 296)
    End Sub

    ' Dubblar apostrofer så att texten kan stå i en SQL-sträng
    Private Function SqlText(ByVal text As String) As String
        ' For example, O'Neil becomes O''Neil, so the apostrophe stays inside the quoted SQL
        ' literal instead of ending it.
        Return Replace(text, "'", "''")
    End Function

    ' Ny post menyklick
    Private Sub MenuItemNyPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemNyPost.Click
        GroupBoxAndraPost.Hide()
        GroupBoxSokPost.Hide()
        GroupBoxTabortPost.Hide()
        ' Calling Hide on GroupBoxSokPost again on the next line has no further effect.
        GroupBoxNyPost.Show()
        GroupBoxSokPost.Hide()
        TextBoxNyPostFornamn.Focus()
    End Sub

    ' Ändra post menyklick
    Private Sub MenuItemAndraPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemAndraPost.Click
        GroupBoxAndraPost.Show()
        GroupBoxSokPost.Hide()
        GroupBoxTabortPost.Hide()
        GroupBoxNyPost.Hide()
        GroupBoxSokPost.Hide()

        ' A new helper instance is made in every handler, so the form keeps no database state of
        ' its own between clicks.
        Dim ManipuleraPoster As New ClassManipuleraPoster
        Dim felInfo As String

        ' The change list is reloaded each time this menu is picked, so it reflects inserts and
        ' deletes made since it was last shown.
        felInfo = ManipuleraPoster.ListaInnehall(ListBoxAndraPost, ListBoxHiddenAndraPersonID)

        If felInfo <> "True" Then
            MsgBox(felInfo)
        End If
    End Sub

    ' Ta bort post menyklick
    Private Sub MenuItemTabortPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemTabortPost.Click
        GroupBoxAndraPost.Hide()
        GroupBoxSokPost.Hide()
        GroupBoxTabortPost.Show()
        GroupBoxNyPost.Hide()
        GroupBoxSokPost.Hide()

        Dim ManipuleraPoster As New ClassManipuleraPoster
        Dim felInfo As String

        felInfo = ManipuleraPoster.ListaInnehall(ListBoxTaBort, ListBoxHiddenTaBort)

        If felInfo <> "True" Then
            MsgBox(felInfo)
        End If
    End Sub

    ' Sök post menyklick
    Private Sub MenuItemSok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSok.Click
        GroupBoxAndraPost.Hide()
        GroupBoxSokPost.Hide()
        GroupBoxTabortPost.Hide()
        GroupBoxNyPost.Hide()
        GroupBoxSokPost.Show()
    End Sub

    ' Spara ny post knapp
    Private Sub ButtonSparaNyPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSparaNyPost.Click
        ' Kontrollera att förnamn och efternamn är ifyllt
        If Not (TextBoxNyPostFornamn.Text = "") And Not (TextBoxNyPostEfternamn.Text = "") Then
            ' Only the first and last name are required; an empty optional field is stored as an
            ' empty string '' in the INSERT.
            Dim ManipuleraPoster As New ClassManipuleraPoster
            Dim felInfo, SQLquery As String

            ' Uppbyggnad av SQLQuery
            SQLquery = "INSERT INTO Poster(Fornamn,Efternamn,Adress,Email,Telefon,Mobil,Postnr,PostAdress) values('" & _
            SqlText(TextBoxNyPostFornamn.Text) & "', '" & _
            SqlText(TextBoxNyPostEfternamn.Text) & "', '" & _
            SqlText(TextBoxNyPostAdress.Text) & "','" & _
            SqlText(TextBoxNyPostEmail.Text) & "','" & _
            SqlText(TextBoxNyPostTelefon.Text) & "','" & _
            SqlText(TextBoxNyPostMobil.Text) & "','" & _
            SqlText(TextBoxNyPostPostnr.Text) & "','" & _
            SqlText(TextBoxNyPostPostadress.Text) & "')"

            ' Skicka till klass med SQLquery
            felInfo = ManipuleraPoster.SkapaAndraPost(SQLquery)

            ' Om klar
            If felInfo = "True" Then
                ' The fields are cleared only after a successful save, so after a failure the
                ' user's input stays in place for another try.
                MsgBox(TextBoxNyPostFornamn.Text & " " & TextBoxNyPostEfternamn.Text & " sparades.")

                ' Rensar formfälten
                TextBoxNyPostFornamn.Clear()
                TextBoxNyPostEfternamn.Clear()
                TextBoxNyPostAdress.Clear()
                TextBoxNyPostPostnr.Clear()
                TextBoxNyPostPostadress.Clear()
                TextBoxNyPostTelefon.Clear()
                TextBoxNyPostEmail.Clear()
                TextBoxNyPostMobil.Clear()

                ' Om fel
            Else
                MsgBox(felInfo)
            End If
        Else
            MsgBox("Du måste fylla i för- och efternamn")
        End If
    End Sub

    ' Ändra post vald i listbox
    Private Sub ListBoxAndraPost_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxAndraPost.SelectedIndexChanged
        Dim felinfo As String

        ' With no selection there is no PersonID to look up, so the handler returns before copying
        ' -1 to the hidden list.
        If ListBoxAndraPost.SelectedIndex = -1 Then Exit Sub

        ' Ger samma index till båda listboxarna
        ListBoxHiddenAndraPersonID.SelectedIndex = ListBoxAndraPost.SelectedIndex

        ' Skapar ny instans ManipuleraPoster
        Dim ManipuleraPoster As New ClassManipuleraPoster

        ' Hämtar personid från hiddenlistboxen och skickar till klassen
        felinfo = ManipuleraPoster.FyllInfo(ListBoxHiddenAndraPersonID.SelectedItem, TextBoxAndraPostFornamn, TextBoxAndraPostEfternamn, TextBoxAndraPostAdress, TextBoxAndraPostPostadress, TextBoxAndraPostPostnummer, TextBoxAndraPostEmail, TextBoxAndraPostTelefon, TextBoxAndraPostMobil)

        ' FyllInfo gets the PersonID and the eight boxes in a fixed order: first name, last name,
        ' address, postal town, postal code, email, phone and mobile.
        If felinfo <> "True" Then
            MsgBox(felinfo)
        End If
    End Sub

    ' Ändra knapp
    Private Sub ButtonAndraPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAndraPost.Click
        Dim felinfo, SqlQuery As String
        ' The WHERE clause uses the hidden list's selected item, which the SelectedIndexChanged
        ' handler keeps at the same index as this list.
        If ListBoxAndraPost.SelectedItems.Count = 1 Then
            ' Uppbyggnad av SQLQuery
            SqlQuery = "Update poster set fornamn= '" & SqlText(TextBoxAndraPostFornamn.Text) & "',efternamn= '" & SqlText(TextBoxAndraPostEfternamn.Text) & "',postnr= '" & SqlText(TextBoxAndraPostPostnummer.Text) & "',adress= '" & SqlText(TextBoxAndraPostAdress.Text) & "', postadress= '" & SqlText(TextBoxAndraPostPostadress.Text) & "',telefon= '" & SqlText(TextBoxAndraPostTelefon.Text) & "',email= '" & SqlText(TextBoxAndraPostEmail.Text) & "',mobil= '" & SqlText(TextBoxAndraPostMobil.Text) & "' WHERE PersonID = " & ListBoxHiddenAndraPersonID.SelectedItem

            ' Every column is rewritten from the text boxes, so a box left blank overwrites the
            ' stored value with ''.
            Dim ManipuleraPoster As New ClassManipuleraPoster

            ' Skicka till ManipuleraPoster
            felinfo = ManipuleraPoster.SkapaAndraPost(SqlQuery)

            ' Kontrollerar felinfo
            If felinfo = "True" Then
                MsgBox("Uppdaterat persondata")
            Else
                MsgBox(felinfo)
            End If
        Else
            MsgBox("Du måste välja någon i listan.", MsgBoxStyle.Information, "Rubrik")
        End If
    End Sub

    ''' <summary>
    ''' Without this sync the DELETE would read a stale or empty PersonID; unlike the other list
    ''' handlers, this one also copies -1 when the selection clears.
    ''' </summary>
    Private Sub ListBoxTaBort_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxTaBort.SelectedIndexChanged
        ListBoxHiddenTaBort.SelectedIndex = ListBoxTaBort.SelectedIndex
    End Sub

    ' Ta bort post knapp
    Private Sub ButtonTaBort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTaBort.Click
        ' Any answer but Yes leaves the record untouched.
        Dim ManipuleraPoster As New ClassManipuleraPoster
        ' Kontrollera tabort
        If ListBoxTaBort.SelectedIndex = -1 Then
            MsgBox("Du måste välja någon i listan.", MsgBoxStyle.Information, "Rubrik")
        ElseIf MsgBox("Vill du ta bort " & ListBoxTaBort.SelectedItem & "?", MsgBoxStyle.YesNo, "Ta bort?") = MsgBoxResult.Yes Then
            ' After the attempt the list is reloaded whether or not the delete succeeded, and the
            ' value ListaInnehall returns there is not checked.
            Dim SQLquery, felinfo As String

            ' Uppbyggnad av SQLQuery
            SQLquery = "DELETE * FROM Poster WHERE PersonID = " & ListBoxHiddenTaBort.SelectedItem

            ' Skicka Query till klass
            felinfo = ManipuleraPoster.SkapaAndraPost(SQLquery)

            ' Om "True", OK
            If felinfo = "True" Then
                MsgBox("Posten raderad")
            Else
                MsgBox(felinfo)
            End If

            ' Uppdatera listboxen
            ManipuleraPoster.ListaInnehall(ListBoxTaBort, ListBoxHiddenTaBort)
        End If
    End Sub

    ' Sök post knapp
    Private Sub ButtonSokPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSokPost.Click
        Dim felinfo As String

        ' *** Rensar labels ****
        LabelSokPostFornamn.Text = ""
        ' The labels are blanked so that details of an earlier pick do not stay next to a new
        ' result list.
        LabelSokPostEfternamn.Text = ""
        LabelSokPostAdress.Text = ""
        LabelSokPostPostAdress.Text = ""
        LabelSokPostPostnr.Text = ""
        LabelSokPostEmail.Text = ""
        LabelSokPostTelefon.Text = ""
        LabelSokPostMobil.Text = ""

        ' ClassSok is given both the visible result list and its hidden ID list, and fills them as
        ' a pair.
        Dim Sok As New ClassSok(ListBoxSokResultat, ListBoxHiddenSok)

        ' Söker på det som är valt
        felinfo = Sok.Sok(ComboBoxSokPost.SelectedItem.ToString(), TextBoxSokPost.Text)
        ' The combo box's chosen item names what to search on; Load set index 0, so SelectedItem
        ' has a value as long as the combo has items.
        If felinfo = "True" Then
            ' Ändra rubriken med antal resultat
            LabelResultat.Text = "Resultat " & "(" & ListBoxHiddenSok.Items.Count & ")"
        Else
            ' The count is taken from the hidden list, for example three hits give "Resultat (3)".
            MsgBox(felinfo)
        End If
    End Sub

    ' Lyssnar efter ändring i sökresultat listbox
    Private Sub ListBoxSokResultat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBoxSokResultat.SelectedIndexChanged
        Dim felInfo As String

        If ListBoxSokResultat.SelectedIndex = -1 Then Exit Sub

        ' This is the same pairing as in the change list, but FyllInfo is given labels instead of
        ' text boxes, in the same field order.
        ListBoxHiddenSok.SelectedIndex = ListBoxSokResultat.SelectedIndex

        ' Skapar en ny instans av klassen ManipuleraPoster
        Dim ManipuleraPoster As New ClassManipuleraPoster

        felInfo = ManipuleraPoster.FyllInfo(ListBoxHiddenSok.SelectedItem, LabelSokPostFornamn, LabelSokPostEfternamn, LabelSokPostAdress, LabelSokPostPostAdress, LabelSokPostPostnr, LabelSokPostEmail, LabelSokPostTelefon, LabelSokPostMobil)

        If felInfo <> "True" Then
            MsgBox(felInfo)
        End If
    End Sub

    ' Avsluta
    Private Sub MenuItemAvsluta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemAvsluta.Click
        ' Closing the main form ends Application.Run in Main, which exits the program.
        Me.Close()
    End Sub
End Class
