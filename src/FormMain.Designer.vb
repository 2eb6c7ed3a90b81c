Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItemArkiv As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAvsluta As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemPost As System.Windows.Forms.MenuItem
    Friend WithEvents GroupBoxNyPost As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItemArkiv = New System.Windows.Forms.MenuItem
        Me.MenuItemAvsluta = New System.Windows.Forms.MenuItem
        Me.MenuItemPost = New System.Windows.Forms.MenuItem
        Me.MenuItemNyPost = New System.Windows.Forms.MenuItem
        Me.MenuItemAndraPost = New System.Windows.Forms.MenuItem
        Me.MenuItemTabortPost = New System.Windows.Forms.MenuItem
        Me.MenuItemSok = New System.Windows.Forms.MenuItem
        Me.GroupBoxNyPost = New System.Windows.Forms.GroupBox
        Me.ButtonSparaNyPost = New System.Windows.Forms.Button
        Me.TextBoxNyPostEmail = New System.Windows.Forms.TextBox
        Me.TextBoxNyPostPostadress = New System.Windows.Forms.TextBox
        Me.TextBoxNyPostPostnr = New System.Windows.Forms.TextBox
        Me.TextBoxNyPostMobil = New System.Windows.Forms.TextBox
        Me.TextBoxNyPostTelefon = New System.Windows.Forms.TextBox
        Me.TextBoxNyPostAdress = New System.Windows.Forms.TextBox
        Me.TextBoxNyPostEfternamn = New System.Windows.Forms.TextBox
        Me.TextBoxNyPostFornamn = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBoxTabortPost = New System.Windows.Forms.GroupBox
        Me.ListBoxHiddenTaBort = New System.Windows.Forms.ListBox
        Me.ButtonTaBort = New System.Windows.Forms.Button
        Me.ListBoxTaBort = New System.Windows.Forms.ListBox
        Me.GroupBoxAndraPost = New System.Windows.Forms.GroupBox
        Me.ListBoxHiddenAndraPersonID = New System.Windows.Forms.ListBox
        Me.ListBoxAndraPost = New System.Windows.Forms.ListBox
        Me.ButtonAndraPost = New System.Windows.Forms.Button
        Me.TextBoxAndraPostEmail = New System.Windows.Forms.TextBox
        Me.TextBoxAndraPostPostadress = New System.Windows.Forms.TextBox
        Me.TextBoxAndraPostPostnummer = New System.Windows.Forms.TextBox
        Me.TextBoxAndraPostMobil = New System.Windows.Forms.TextBox
        Me.TextBoxAndraPostTelefon = New System.Windows.Forms.TextBox
        Me.TextBoxAndraPostAdress = New System.Windows.Forms.TextBox
        Me.TextBoxAndraPostEfternamn = New System.Windows.Forms.TextBox
        Me.TextBoxAndraPostFornamn = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBoxSokPost = New System.Windows.Forms.GroupBox
        Me.ListBoxHiddenSok = New System.Windows.Forms.ListBox
        Me.LabelResultat = New System.Windows.Forms.Label
        Me.LabelSokPostPostAdress = New System.Windows.Forms.Label
        Me.LabelSokPostTelefon = New System.Windows.Forms.Label
        Me.LabelSokPostMobil = New System.Windows.Forms.Label
        Me.LabelSokPostEmail = New System.Windows.Forms.Label
        Me.LabelSokPostPostnr = New System.Windows.Forms.Label
        Me.LabelSokPostAdress = New System.Windows.Forms.Label
        Me.LabelSokPostEfternamn = New System.Windows.Forms.Label
        Me.LabelSokPostFornamn = New System.Windows.Forms.Label
        Me.ListBoxSokResultat = New System.Windows.Forms.ListBox
        Me.TextBoxSokPost = New System.Windows.Forms.TextBox
        Me.ComboBoxSokPost = New System.Windows.Forms.ComboBox
        Me.ButtonSokPost = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.GroupBoxNyPost.SuspendLayout()
        Me.GroupBoxTabortPost.SuspendLayout()
        Me.GroupBoxAndraPost.SuspendLayout()
        Me.GroupBoxSokPost.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemArkiv, Me.MenuItemPost, Me.MenuItemSok})
        '
        'MenuItemArkiv
        '
        Me.MenuItemArkiv.Index = 0
        Me.MenuItemArkiv.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemAvsluta})
        Me.MenuItemArkiv.Text = "Arkiv"
        '
        'MenuItemAvsluta
        '
        Me.MenuItemAvsluta.Index = 0
        Me.MenuItemAvsluta.Text = "Avsluta"
        '
        'MenuItemPost
        '
        Me.MenuItemPost.Index = 1
        Me.MenuItemPost.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemNyPost, Me.MenuItemAndraPost, Me.MenuItemTabortPost})
        Me.MenuItemPost.Text = "Post"
        '
        'MenuItemNyPost
        '
        Me.MenuItemNyPost.Index = 0
        Me.MenuItemNyPost.Text = "Ny"
        '
        'MenuItemAndraPost
        '
        Me.MenuItemAndraPost.Index = 1
        Me.MenuItemAndraPost.Text = "Ändra"
        '
        'MenuItemTabortPost
        '
        Me.MenuItemTabortPost.Index = 2
        Me.MenuItemTabortPost.Text = "Ta bort"
        '
        'MenuItemSok
        '
        Me.MenuItemSok.Index = 2
        Me.MenuItemSok.Text = "Sök"
        '
        'GroupBoxNyPost
        '
        Me.GroupBoxNyPost.Controls.AddRange(New System.Windows.Forms.Control() {Me.ButtonSparaNyPost, Me.TextBoxNyPostEmail, Me.TextBoxNyPostPostadress, Me.TextBoxNyPostPostnr, Me.TextBoxNyPostMobil, Me.TextBoxNyPostTelefon, Me.TextBoxNyPostAdress, Me.TextBoxNyPostEfternamn, Me.TextBoxNyPostFornamn, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8})
        Me.GroupBoxNyPost.Location = New System.Drawing.Point(8, 8)
        Me.GroupBoxNyPost.Name = "GroupBoxNyPost"
        Me.GroupBoxNyPost.Size = New System.Drawing.Size(336, 200)
        Me.GroupBoxNyPost.TabIndex = 0
        Me.GroupBoxNyPost.TabStop = False
        Me.GroupBoxNyPost.Text = "Ny post"
        Me.GroupBoxNyPost.Visible = False
        '
        'ButtonSparaNyPost
        '
        Me.ButtonSparaNyPost.BackColor = System.Drawing.Color.Black
        Me.ButtonSparaNyPost.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSparaNyPost.ForeColor = System.Drawing.Color.White
        Me.ButtonSparaNyPost.Location = New System.Drawing.Point(245, 158)
        Me.ButtonSparaNyPost.Name = "ButtonSparaNyPost"
        Me.ButtonSparaNyPost.TabIndex = 8
        Me.ButtonSparaNyPost.Text = "Spara ny"
        '
        'TextBoxNyPostEmail
        '
        Me.TextBoxNyPostEmail.Location = New System.Drawing.Point(128, 160)
        Me.TextBoxNyPostEmail.Name = "TextBoxNyPostEmail"
        Me.TextBoxNyPostEmail.TabIndex = 7
        Me.TextBoxNyPostEmail.Text = ""
        '
        'TextBoxNyPostPostadress
        '
        Me.TextBoxNyPostPostadress.Location = New System.Drawing.Point(128, 40)
        Me.TextBoxNyPostPostadress.Name = "TextBoxNyPostPostadress"
        Me.TextBoxNyPostPostadress.TabIndex = 4
        Me.TextBoxNyPostPostadress.Text = ""
        '
        'TextBoxNyPostPostnr
        '
        Me.TextBoxNyPostPostnr.Location = New System.Drawing.Point(16, 160)
        Me.TextBoxNyPostPostnr.Name = "TextBoxNyPostPostnr"
        Me.TextBoxNyPostPostnr.TabIndex = 3
        Me.TextBoxNyPostPostnr.Text = ""
        '
        'TextBoxNyPostMobil
        '
        Me.TextBoxNyPostMobil.Location = New System.Drawing.Point(128, 120)
        Me.TextBoxNyPostMobil.Name = "TextBoxNyPostMobil"
        Me.TextBoxNyPostMobil.TabIndex = 6
        Me.TextBoxNyPostMobil.Text = ""
        '
        'TextBoxNyPostTelefon
        '
        Me.TextBoxNyPostTelefon.Location = New System.Drawing.Point(128, 80)
        Me.TextBoxNyPostTelefon.Name = "TextBoxNyPostTelefon"
        Me.TextBoxNyPostTelefon.TabIndex = 5
        Me.TextBoxNyPostTelefon.Text = ""
        '
        'TextBoxNyPostAdress
        '
        Me.TextBoxNyPostAdress.Location = New System.Drawing.Point(16, 117)
        Me.TextBoxNyPostAdress.Name = "TextBoxNyPostAdress"
        Me.TextBoxNyPostAdress.TabIndex = 2
        Me.TextBoxNyPostAdress.Text = ""
        '
        'TextBoxNyPostEfternamn
        '
        Me.TextBoxNyPostEfternamn.Location = New System.Drawing.Point(16, 80)
        Me.TextBoxNyPostEfternamn.Name = "TextBoxNyPostEfternamn"
        Me.TextBoxNyPostEfternamn.TabIndex = 1
        Me.TextBoxNyPostEfternamn.Text = ""
        '
        'TextBoxNyPostFornamn
        '
        Me.TextBoxNyPostFornamn.Location = New System.Drawing.Point(16, 40)
        Me.TextBoxNyPostFornamn.Name = "TextBoxNyPostFornamn"
        Me.TextBoxNyPostFornamn.TabIndex = 0
        Me.TextBoxNyPostFornamn.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Förnamn"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Efternamn"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Address"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(128, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Telefonnummer"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(128, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Mobilnummer"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Postnummer"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(128, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Postadress"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(128, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Email"
        '
        'GroupBoxTabortPost
        '
        Me.GroupBoxTabortPost.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListBoxHiddenTaBort, Me.ButtonTaBort, Me.ListBoxTaBort})
        Me.GroupBoxTabortPost.Location = New System.Drawing.Point(8, 248)
        Me.GroupBoxTabortPost.Name = "GroupBoxTabortPost"
        Me.GroupBoxTabortPost.Size = New System.Drawing.Size(360, 224)
        Me.GroupBoxTabortPost.TabIndex = 1
        Me.GroupBoxTabortPost.TabStop = False
        Me.GroupBoxTabortPost.Text = "Ta bort post"
        Me.GroupBoxTabortPost.Visible = False
        '
        'ListBoxHiddenTaBort
        '
        Me.ListBoxHiddenTaBort.Location = New System.Drawing.Point(136, 16)
        Me.ListBoxHiddenTaBort.Name = "ListBoxHiddenTaBort"
        Me.ListBoxHiddenTaBort.Size = New System.Drawing.Size(16, 69)
        Me.ListBoxHiddenTaBort.TabIndex = 18
        Me.ListBoxHiddenTaBort.Visible = False
        '
        'ButtonTaBort
        '
        Me.ButtonTaBort.BackColor = System.Drawing.Color.Black
        Me.ButtonTaBort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTaBort.ForeColor = System.Drawing.Color.White
        Me.ButtonTaBort.Location = New System.Drawing.Point(136, 88)
        Me.ButtonTaBort.Name = "ButtonTaBort"
        Me.ButtonTaBort.TabIndex = 1
        Me.ButtonTaBort.Text = "Ta bort"
        '
        'ListBoxTaBort
        '
        Me.ListBoxTaBort.Location = New System.Drawing.Point(8, 16)
        Me.ListBoxTaBort.Name = "ListBoxTaBort"
        Me.ListBoxTaBort.Size = New System.Drawing.Size(120, 160)
        Me.ListBoxTaBort.TabIndex = 0
        '
        'GroupBoxAndraPost
        '
        Me.GroupBoxAndraPost.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListBoxHiddenAndraPersonID, Me.ListBoxAndraPost, Me.ButtonAndraPost, Me.TextBoxAndraPostEmail, Me.TextBoxAndraPostPostadress, Me.TextBoxAndraPostPostnummer, Me.TextBoxAndraPostMobil, Me.TextBoxAndraPostTelefon, Me.TextBoxAndraPostAdress, Me.TextBoxAndraPostEfternamn, Me.TextBoxAndraPostFornamn, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16})
        Me.GroupBoxAndraPost.Location = New System.Drawing.Point(368, 8)
        Me.GroupBoxAndraPost.Name = "GroupBoxAndraPost"
        Me.GroupBoxAndraPost.Size = New System.Drawing.Size(360, 224)
        Me.GroupBoxAndraPost.TabIndex = 0
        Me.GroupBoxAndraPost.TabStop = False
        Me.GroupBoxAndraPost.Text = "Ändra post"
        Me.GroupBoxAndraPost.Visible = False
        '
        'ListBoxHiddenAndraPersonID
        '
        Me.ListBoxHiddenAndraPersonID.Location = New System.Drawing.Point(336, 152)
        Me.ListBoxHiddenAndraPersonID.Name = "ListBoxHiddenAndraPersonID"
        Me.ListBoxHiddenAndraPersonID.Size = New System.Drawing.Size(16, 69)
        Me.ListBoxHiddenAndraPersonID.TabIndex = 17
        Me.ListBoxHiddenAndraPersonID.Visible = False
        '
        'ListBoxAndraPost
        '
        Me.ListBoxAndraPost.Location = New System.Drawing.Point(237, 40)
        Me.ListBoxAndraPost.Name = "ListBoxAndraPost"
        Me.ListBoxAndraPost.Size = New System.Drawing.Size(107, 121)
        Me.ListBoxAndraPost.TabIndex = 0
        '
        'ButtonAndraPost
        '
        Me.ButtonAndraPost.BackColor = System.Drawing.Color.Black
        Me.ButtonAndraPost.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAndraPost.ForeColor = System.Drawing.Color.White
        Me.ButtonAndraPost.Location = New System.Drawing.Point(248, 168)
        Me.ButtonAndraPost.Name = "ButtonAndraPost"
        Me.ButtonAndraPost.TabIndex = 9
        Me.ButtonAndraPost.Text = "Ändra"
        '
        'TextBoxAndraPostEmail
        '
        Me.TextBoxAndraPostEmail.Location = New System.Drawing.Point(128, 160)
        Me.TextBoxAndraPostEmail.Name = "TextBoxAndraPostEmail"
        Me.TextBoxAndraPostEmail.TabIndex = 8
        Me.TextBoxAndraPostEmail.Text = ""
        '
        'TextBoxAndraPostPostadress
        '
        Me.TextBoxAndraPostPostadress.Location = New System.Drawing.Point(128, 40)
        Me.TextBoxAndraPostPostadress.Name = "TextBoxAndraPostPostadress"
        Me.TextBoxAndraPostPostadress.TabIndex = 5
        Me.TextBoxAndraPostPostadress.Text = ""
        '
        'TextBoxAndraPostPostnummer
        '
        Me.TextBoxAndraPostPostnummer.Location = New System.Drawing.Point(16, 160)
        Me.TextBoxAndraPostPostnummer.Name = "TextBoxAndraPostPostnummer"
        Me.TextBoxAndraPostPostnummer.TabIndex = 4
        Me.TextBoxAndraPostPostnummer.Text = ""
        '
        'TextBoxAndraPostMobil
        '
        Me.TextBoxAndraPostMobil.Location = New System.Drawing.Point(128, 120)
        Me.TextBoxAndraPostMobil.Name = "TextBoxAndraPostMobil"
        Me.TextBoxAndraPostMobil.TabIndex = 7
        Me.TextBoxAndraPostMobil.Text = ""
        '
        'TextBoxAndraPostTelefon
        '
        Me.TextBoxAndraPostTelefon.Location = New System.Drawing.Point(128, 80)
        Me.TextBoxAndraPostTelefon.Name = "TextBoxAndraPostTelefon"
        Me.TextBoxAndraPostTelefon.TabIndex = 6
        Me.TextBoxAndraPostTelefon.Text = ""
        '
        'TextBoxAndraPostAdress
        '
        Me.TextBoxAndraPostAdress.Location = New System.Drawing.Point(16, 117)
        Me.TextBoxAndraPostAdress.Name = "TextBoxAndraPostAdress"
        Me.TextBoxAndraPostAdress.TabIndex = 3
        Me.TextBoxAndraPostAdress.Text = ""
        '
        'TextBoxAndraPostEfternamn
        '
        Me.TextBoxAndraPostEfternamn.Location = New System.Drawing.Point(16, 80)
        Me.TextBoxAndraPostEfternamn.Name = "TextBoxAndraPostEfternamn"
        Me.TextBoxAndraPostEfternamn.TabIndex = 2
        Me.TextBoxAndraPostEfternamn.Text = ""
        '
        'TextBoxAndraPostFornamn
        '
        Me.TextBoxAndraPostFornamn.Location = New System.Drawing.Point(16, 40)
        Me.TextBoxAndraPostFornamn.Name = "TextBoxAndraPostFornamn"
        Me.TextBoxAndraPostFornamn.TabIndex = 1
        Me.TextBoxAndraPostFornamn.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Förnamn"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Efternamn"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Address"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(128, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Telefonnummer"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(128, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Mobilnummer"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Postnummer"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(128, 24)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "Postadress"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(128, 144)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Email"
        '
        'GroupBoxSokPost
        '
        Me.GroupBoxSokPost.Controls.AddRange(New System.Windows.Forms.Control() {Me.ListBoxHiddenSok, Me.LabelResultat, Me.LabelSokPostPostAdress, Me.LabelSokPostTelefon, Me.LabelSokPostMobil, Me.LabelSokPostEmail, Me.LabelSokPostPostnr, Me.LabelSokPostAdress, Me.LabelSokPostEfternamn, Me.LabelSokPostFornamn, Me.ListBoxSokResultat, Me.TextBoxSokPost, Me.ComboBoxSokPost, Me.ButtonSokPost, Me.Label18, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32})
        Me.GroupBoxSokPost.Location = New System.Drawing.Point(376, 248)
        Me.GroupBoxSokPost.Name = "GroupBoxSokPost"
        Me.GroupBoxSokPost.Size = New System.Drawing.Size(360, 224)
        Me.GroupBoxSokPost.TabIndex = 3
        Me.GroupBoxSokPost.TabStop = False
        Me.GroupBoxSokPost.Text = "Sök post"
        Me.GroupBoxSokPost.Visible = False
        '
        'ListBoxHiddenSok
        '
        Me.ListBoxHiddenSok.Location = New System.Drawing.Point(172, 78)
        Me.ListBoxHiddenSok.Name = "ListBoxHiddenSok"
        Me.ListBoxHiddenSok.Size = New System.Drawing.Size(16, 69)
        Me.ListBoxHiddenSok.TabIndex = 26
        Me.ListBoxHiddenSok.Visible = False
        '
        'LabelResultat
        '
        Me.LabelResultat.Location = New System.Drawing.Point(16, 56)
        Me.LabelResultat.Name = "LabelResultat"
        Me.LabelResultat.TabIndex = 25
        Me.LabelResultat.Text = "Sökresultat"
        '
        'LabelSokPostPostAdress
        '
        Me.LabelSokPostPostAdress.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LabelSokPostPostAdress.Location = New System.Drawing.Point(248, 72)
        Me.LabelSokPostPostAdress.Name = "LabelSokPostPostAdress"
        Me.LabelSokPostPostAdress.TabIndex = 13
        '
        'LabelSokPostTelefon
        '
        Me.LabelSokPostTelefon.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LabelSokPostTelefon.Location = New System.Drawing.Point(248, 112)
        Me.LabelSokPostTelefon.Name = "LabelSokPostTelefon"
        Me.LabelSokPostTelefon.TabIndex = 12
        '
        'LabelSokPostMobil
        '
        Me.LabelSokPostMobil.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LabelSokPostMobil.Location = New System.Drawing.Point(248, 152)
        Me.LabelSokPostMobil.Name = "LabelSokPostMobil"
        Me.LabelSokPostMobil.TabIndex = 11
        '
        'LabelSokPostEmail
        '
        Me.LabelSokPostEmail.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LabelSokPostEmail.Location = New System.Drawing.Point(248, 192)
        Me.LabelSokPostEmail.Name = "LabelSokPostEmail"
        Me.LabelSokPostEmail.TabIndex = 10
        '
        'LabelSokPostPostnr
        '
        Me.LabelSokPostPostnr.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LabelSokPostPostnr.Location = New System.Drawing.Point(136, 192)
        Me.LabelSokPostPostnr.Name = "LabelSokPostPostnr"
        Me.LabelSokPostPostnr.TabIndex = 9
        '
        'LabelSokPostAdress
        '
        Me.LabelSokPostAdress.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LabelSokPostAdress.Location = New System.Drawing.Point(136, 152)
        Me.LabelSokPostAdress.Name = "LabelSokPostAdress"
        Me.LabelSokPostAdress.TabIndex = 8
        '
        'LabelSokPostEfternamn
        '
        Me.LabelSokPostEfternamn.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LabelSokPostEfternamn.Location = New System.Drawing.Point(136, 112)
        Me.LabelSokPostEfternamn.Name = "LabelSokPostEfternamn"
        Me.LabelSokPostEfternamn.TabIndex = 7
        '
        'LabelSokPostFornamn
        '
        Me.LabelSokPostFornamn.BackColor = System.Drawing.Color.LightSkyBlue
        Me.LabelSokPostFornamn.Location = New System.Drawing.Point(136, 72)
        Me.LabelSokPostFornamn.Name = "LabelSokPostFornamn"
        Me.LabelSokPostFornamn.TabIndex = 5
        '
        'ListBoxSokResultat
        '
        Me.ListBoxSokResultat.Enabled = False
        Me.ListBoxSokResultat.Location = New System.Drawing.Point(8, 80)
        Me.ListBoxSokResultat.Name = "ListBoxSokResultat"
        Me.ListBoxSokResultat.Size = New System.Drawing.Size(120, 121)
        Me.ListBoxSokResultat.TabIndex = 3
        '
        'TextBoxSokPost
        '
        Me.TextBoxSokPost.Location = New System.Drawing.Point(144, 24)
        Me.TextBoxSokPost.Name = "TextBoxSokPost"
        Me.TextBoxSokPost.Size = New System.Drawing.Size(112, 20)
        Me.TextBoxSokPost.TabIndex = 1
        Me.TextBoxSokPost.Text = ""
        '
        'ComboBoxSokPost
        '
        Me.ComboBoxSokPost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSokPost.Items.AddRange(New Object() {"Förnamn", "Efternamn", "Postadress", "Fritext"})
        Me.ComboBoxSokPost.Location = New System.Drawing.Point(16, 24)
        Me.ComboBoxSokPost.Name = "ComboBoxSokPost"
        Me.ComboBoxSokPost.Size = New System.Drawing.Size(112, 21)
        Me.ComboBoxSokPost.TabIndex = 0
        '
        'ButtonSokPost
        '
        Me.ButtonSokPost.BackColor = System.Drawing.Color.Black
        Me.ButtonSokPost.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSokPost.ForeColor = System.Drawing.Color.White
        Me.ButtonSokPost.Location = New System.Drawing.Point(272, 24)
        Me.ButtonSokPost.Name = "ButtonSokPost"
        Me.ButtonSokPost.TabIndex = 2
        Me.ButtonSokPost.Text = "Sök"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(136, 56)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 17
        Me.Label18.Text = "Förnamn"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(136, 96)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 18
        Me.Label26.Text = "Efternamn"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(136, 136)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "Address"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(248, 96)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "Telefonnummer"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(248, 136)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 21
        Me.Label29.Text = "Mobilnummer"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(136, 176)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 22
        Me.Label30.Text = "Postnummer"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(248, 56)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 23
        Me.Label31.Text = "Postadress"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(248, 176)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 24
        Me.Label32.Text = "Email"
        '
        'FormMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(752, 473)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBoxSokPost, Me.GroupBoxAndraPost, Me.GroupBoxTabortPost, Me.GroupBoxNyPost})
        Me.Menu = Me.MainMenu1
        Me.Name = "FormMain"
        Me.Text = "Adressbok"
        Me.GroupBoxNyPost.ResumeLayout(False)
        Me.GroupBoxTabortPost.ResumeLayout(False)
        Me.GroupBoxAndraPost.ResumeLayout(False)
        Me.GroupBoxSokPost.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
    Friend WithEvents TextBoxNyPostFornamn As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNyPostEfternamn As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNyPostAdress As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNyPostTelefon As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNyPostMobil As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNyPostPostnr As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNyPostPostadress As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNyPostEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelResultat As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ButtonSparaNyPost As System.Windows.Forms.Button
    Friend WithEvents GroupBoxTabortPost As System.Windows.Forms.GroupBox
    Friend WithEvents ListBoxHiddenSok As System.Windows.Forms.ListBox
    Friend WithEvents GroupBoxAndraPost As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonAndraPost As System.Windows.Forms.Button
    Friend WithEvents TextBoxAndraPostEmail As System.Windows.Forms.TextBox
    Friend WithEvents ListBoxHiddenTaBort As System.Windows.Forms.ListBox
    Friend WithEvents TextBoxAndraPostPostadress As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAndraPostPostnummer As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAndraPostMobil As System.Windows.Forms.TextBox
    Friend WithEvents ListBoxHiddenAndraPersonID As System.Windows.Forms.ListBox
    Friend WithEvents TextBoxAndraPostTelefon As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAndraPostAdress As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxAndraPostEfternamn As System.Windows.Forms.TextBox
    Friend WithEvents MenuItemSok As System.Windows.Forms.MenuItem
    Friend WithEvents TextBoxAndraPostFornamn As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MenuItemTabortPost As System.Windows.Forms.MenuItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MenuItemAndraPost As System.Windows.Forms.MenuItem
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents MenuItemNyPost As System.Windows.Forms.MenuItem
    Friend WithEvents ListBoxAndraPost As System.Windows.Forms.ListBox
    Friend WithEvents ListBoxTaBort As System.Windows.Forms.ListBox
    Friend WithEvents ButtonTaBort As System.Windows.Forms.Button
    Friend WithEvents LabelSokPostPostAdress As System.Windows.Forms.Label
    Friend WithEvents GroupBoxSokPost As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents LabelSokPostTelefon As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents LabelSokPostMobil As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents ButtonSokPost As System.Windows.Forms.Button
    Friend WithEvents LabelSokPostEmail As System.Windows.Forms.Label
    Friend WithEvents ComboBoxSokPost As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxSokPost As System.Windows.Forms.TextBox
    Friend WithEvents ListBoxSokResultat As System.Windows.Forms.ListBox
    Friend WithEvents LabelSokPostPostnr As System.Windows.Forms.Label
    Friend WithEvents LabelSokPostFornamn As System.Windows.Forms.Label
    Friend WithEvents LabelSokPostEfternamn As System.Windows.Forms.Label
    Friend WithEvents LabelSokPostAdress As System.Windows.Forms.Label
End Class
