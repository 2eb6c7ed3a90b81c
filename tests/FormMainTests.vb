' Testerna kör FormMain som programmet gör, på en ny Poster.mdb för varje test.
Public Class FormMainTests
    Implements IDisposable

    ''' <summary>
    ''' The main form opened for each test; every helper below finds controls and menus through it.
    ''' </summary>
    Dim Form As FormMain
    ''' <summary>
    ''' Text of every message box answered through Svara, in the order it appeared, so tests can
    ''' check a single message or only the last one.
    ''' </summary>
    Dim Meddelanden As New List(Of String)

    ''' <summary>
    ''' A new instance runs for each test, so each test starts from a freshly built Poster.mdb.
    ''' Closing standard input ends the sqlite3 script, and WaitForExit makes sure the file is
    ''' complete before FormMain opens it.
    ''' </summary>
    Sub New()
        IO.File.Delete("Poster.mdb")
        Dim Sqlite As Process = Process.Start(New ProcessStartInfo("sqlite3", "Poster.mdb") With {.UseShellExecute = False, .RedirectStandardInput = True})
        Sqlite.StandardInput.Write(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Poster.sql")))
        Sqlite.StandardInput.Close()
        Sqlite.WaitForExit()
        Form = New FormMain
        Form.Show()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    ''' <summary>
    ''' Searches child controls at every depth and takes the first match; an unknown name throws on
    ''' the empty array. It returns Object, so callers reach Text and PerformClick by late binding.
    ''' </summary>
    Function Kontroll(ByVal Namn As String) As Object
        Return Form.Controls.Find(Namn, True)(0)
    End Function

    ''' <summary>
    ''' Indexes follow the menu checked in StartVisarFonsterOchMenyer: Meny(1, 0) is Post &gt; Ny,
    ''' (1, 1) is Ändra and (1, 2) is Ta bort.
    ''' </summary>
    Sub Meny(ByVal Huvud As Integer, ByVal Index As Integer)
        Form.Menu.MenuItems(Huvud).MenuItems(Index).PerformClick()
    End Sub

    ' Kör åtgärden och svarar på varje MsgBox den öppnar; texten sparas i Meddelanden
    Sub Svara(ByVal Atgard As Action, Optional ByVal Svar As DialogResult = DialogResult.OK)
        ' Atgard blocks while a modal MsgBox is open, but this Windows Forms timer still ticks
        ' inside that dialog's message loop, so the dialog can be answered from here.
        Dim Klocka As New Timer With {.Interval = 50}
        AddHandler Klocka.Tick, Sub()
                                    For Each Ruta As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If Ruta IsNot Form Then
                                            ' Every open form except the main one is taken to be a
                                            ' message box; its text is read from the non-public
                                            ' field msgbox_text, and setting DialogResult closes
                                            ' it with the chosen answer.
                                            Meddelanden.Add(Ruta.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Ruta))
                                            Ruta.DialogResult = Svar
                                        End If
                                    Next
                                End Sub
        Klocka.Start()
        Atgard()
        ' Runs only after Atgard has returned, so no tick can answer a dialog from a later step.
        Klocka.Dispose()
    End Sub

    Sub Klicka(ByVal Knapp As String, Optional ByVal Svar As DialogResult = DialogResult.OK)
        Svara(Sub() Kontroll(Knapp).PerformClick(), Svar)
    End Sub

    ''' <summary>
    ''' Opens Post &gt; Ny, fills all four fields and saves; the confirming message box is answered
    ''' with OK.
    ''' </summary>
    Sub NyPost(ByVal Fornamn As String, ByVal Efternamn As String, Optional ByVal Postadress As String = "", Optional ByVal Telefon As String = "")
        Meny(1, 0)
        Kontroll("TextBoxNyPostFornamn").Text = Fornamn
        Kontroll("TextBoxNyPostEfternamn").Text = Efternamn
        Kontroll("TextBoxNyPostPostadress").Text = Postadress
        Kontroll("TextBoxNyPostTelefon").Text = Telefon
        Klicka("ButtonSparaNyPost")
    End Sub

    Function Poster(ByVal Lista As String) As String()
        Return CType(Kontroll(Lista), ListBox).Items.Cast(Of Object).Select(Function(Rad) Rad.ToString()).ToArray()
    End Function

    <Fact>
    Sub StartVisarFonsterOchMenyer()
        Assert.Equal("Adressbok", Form.Text)
        Dim Menyer = Form.Menu.MenuItems.Cast(Of MenuItem).Select(Function(Huvud) Huvud.Text & "(" & String.Join(",", Huvud.MenuItems.Cast(Of MenuItem).Select(Function(Post) Post.Text)) & ")")
        Assert.Equal({"Arkiv(Avsluta)", "Post(Ny,Ändra,Ta bort)", "Sök()"}, Menyer)
    End Sub

    <Fact>
    Sub NySpararPerson()
        ' The apostrophe in the surname has to survive both saving and listing.
        NyPost("Anna", "O'Berg", "Lund")
        Assert.Equal({"Anna O'Berg sparades."}, Meddelanden)
        Assert.Equal("", Kontroll("TextBoxNyPostFornamn").Text)
        Meny(1, 1)
        Assert.Equal({"Anna O'Berg"}, Poster("ListBoxAndraPost"))
    End Sub

    <Fact>
    Sub NyKraverEfternamn()
        NyPost("Anna", "")
        Assert.Equal({"Du måste fylla i för- och efternamn"}, Meddelanden)
        Assert.Equal("Anna", Kontroll("TextBoxNyPostFornamn").Text)
        Meny(1, 1)
        Assert.Empty(Poster("ListBoxAndraPost"))
    End Sub

    <Fact>
    Sub AndraFyllerFaltenOchSparar()
        NyPost("Anna", "Berg", "Lund", "111")
        NyPost("Per", "Ek", "Malmö", "222")
        ' Fält som saknar värde i databasen är tomma (NULL)
        Assert.Equal("True", New ClassManipuleraPoster().SkapaAndraPost("INSERT INTO Poster(Fornamn,Efternamn) values('Karin','Lind')"))
        Meny(1, 1)
        Assert.Equal({"Anna Berg", "Per Ek", "Karin Lind"}, Poster("ListBoxAndraPost"))
        ' Choosing a row loads that person's fields into the text boxes.
        CType(Kontroll("ListBoxAndraPost"), ListBox).SelectedIndex = 1
        Assert.Equal("Malmö", Kontroll("TextBoxAndraPostPostadress").Text)
        Kontroll("TextBoxAndraPostTelefon").Text = "333"
        Klicka("ButtonAndraPost")
        Assert.Equal("Uppdaterat persondata", Meddelanden.Last())
        CType(Kontroll("ListBoxAndraPost"), ListBox).SelectedIndex = 0
        Assert.Equal("111", Kontroll("TextBoxAndraPostTelefon").Text)
        CType(Kontroll("ListBoxAndraPost"), ListBox).SelectedIndex = 1
        Assert.Equal("333", Kontroll("TextBoxAndraPostTelefon").Text)
        ' Wrapped in Svara so any message box opened while loading Karin Lind, whose Postadress
        ' and Telefon are NULL, is answered; the NULL Telefon must show as an empty box.
        Svara(Sub() CType(Kontroll("ListBoxAndraPost"), ListBox).SelectedIndex = 2)
        Assert.Equal("Uppdaterat persondata", Meddelanden.Last())
        Assert.Equal("", Kontroll("TextBoxAndraPostTelefon").Text)
    End Sub

    <Fact>
    Sub TaBortRaderarEfterJaOchLaddarOmListan()
        NyPost("Anna", "Berg")
        NyPost("Per", "Ek")
        Meny(1, 2)
        CType(Kontroll("ListBoxTaBort"), ListBox).SelectedIndex = 0
        ' Answering No leaves both rows; Yes deletes the selected row and reloads the list.
        Klicka("ButtonTaBort", DialogResult.No)
        Assert.Equal({"Anna Berg", "Per Ek"}, Poster("ListBoxTaBort"))
        Klicka("ButtonTaBort", DialogResult.Yes)
        Assert.Equal("Posten raderad", Meddelanden.Last())
        Assert.Equal({"Per Ek"}, Poster("ListBoxTaBort"))
    End Sub

    ''' <summary>
    ''' Alternativ must be one of the combo box's item texts, such as "Förnamn" or "Fritext".
    ''' </summary>
    Sub Sok(ByVal Alternativ As String, ByVal SokOrd As String)
        Kontroll("ComboBoxSokPost").SelectedItem = Alternativ
        Kontroll("TextBoxSokPost").Text = SokOrd
        Klicka("ButtonSokPost")
    End Sub

    <Fact>
    Sub SokFinnerMedVarjeValOchRaknarTraffar()
        NyPost("Åsa", "Berg", "Lund")
        NyPost("Per", "Ek", "Malmö")
        NyPost("Olle", "Ek", "Malmö")
        ' Sök has no sub-items, so the top-level item itself is clicked.
        Form.Menu.MenuItems(2).PerformClick()
        ' Lower-case "åsa" must find "Åsa"; SQLite's own case folding covers only A-Z, so this
        ' depends on the NOCASE and like functions registered for the connection.
        Sok("Förnamn", "åsa")
        Assert.Equal({"Åsa Berg"}, Poster("ListBoxSokResultat"))
        Sok("Efternamn", "Ek")
        Assert.Equal({"Per Ek", "Olle Ek"}, Poster("ListBoxSokResultat"))
        Sok("Postadress", "MALMÖ")
        Assert.Equal("Resultat (2)", Kontroll("LabelResultat").Text)
        ' "LMÖ" matches part of "Malmö", so Fritext matches inside words and ignores case.
        Sok("Fritext", "LMÖ")
        Assert.Equal({"Per Ek", "Olle Ek"}, Poster("ListBoxSokResultat"))
        Sok("Fritext", "zzz")
        ' With no hits the list holds a single placeholder row, yet the counter still shows 0.
        Assert.Equal({"Inga träffar."}, Poster("ListBoxSokResultat"))
        Assert.Equal("Resultat (0)", Kontroll("LabelResultat").Text)
    End Sub

    <Fact>
    Sub SokKraverSokord()
        Form.Menu.MenuItems(2).PerformClick()
        Sok("Förnamn", "")
        Assert.Equal({"Du har inte angett ett sökord."}, Meddelanden)
    End Sub

    <Fact>
    Sub SokValdTraffVisarDetaljer()
        NyPost("Anna", "Berg", "Lund", "046-123")
        Form.Menu.MenuItems(2).PerformClick()
        Sok("Efternamn", "berg")
        CType(Kontroll("ListBoxSokResultat"), ListBox).SelectedIndex = 0
        Assert.Equal("Lund", Kontroll("LabelSokPostPostAdress").Text)
        Assert.Equal("046-123", Kontroll("LabelSokPostTelefon").Text)
    End Sub

    <Fact>
    Sub SaknadDatabasGerMeddelande()
        ' Open refuses a missing file instead of creating it, and the message names Poster.mdb.
        IO.File.Delete("Poster.mdb")
        Svara(Sub() Meny(1, 1))
        Assert.Contains("Poster.mdb", Meddelanden.Single())
        Assert.False(IO.File.Exists("Poster.mdb"))
    End Sub

    <Fact>
    Sub AvslutaStangerProgrammet()
        ' Main runs its own message loop and does not return until the program ends. The tick
        ' stops the timer first so Avsluta is clicked once, on the newest FormMain, which Main
        ' opened after the test's own form.
        Dim Klocka As New Timer With {.Interval = 50}
        AddHandler Klocka.Tick, Sub()
                                    Klocka.Stop()
                                    Application.OpenForms.OfType(Of FormMain).Last().Menu.MenuItems(0).MenuItems(0).PerformClick()
                                End Sub
        Klocka.Start()
        FormMain.Main()
    End Sub

End Class
