Imports AutoStatv1._0

Public Class CataloguesTests

    ' Selects the row whose id (the item text) is given and presses "Edytuj".
    Private Sub EditRow(f As frmMain, id As Object)
        For Each it As ListViewItem In f.ListView1.Items
            ' Every item's Selected is set, not only the match's, so a row left selected by an
            ' earlier step is cleared; CStr lets a Long id from the database compare with the
            ' item's text.
            it.Selected = (it.Text = CStr(id))
        Next
        f.RadioButton2.PerformClick()
        Pump()
    End Sub

    ''' <summary>
    ''' Adds a vehicle through the main form's first radio button, then reopens it for editing, adds
    ''' one document and one policy through their own forms and saves, checking the stored rows
    ''' after each save.
    ''' </summary>
    <Fact>
    Public Sub VehicleIsAddedWithADocumentAndAPolicy()
        Dim f As frmMain = StartMain(False)
        Try
            f.PokazModul("Pojazdy")
            f.RadioButton1.PerformClick()
            Pump()
            Dim p As frm_Kartoteki_Pojazdy = AutoStatv1._0.My.Forms.frm_Kartoteki_Pojazdy
            p.Pojazd_NrRejTextBox.Text = "KR 1234X"
            p.Pojazd_MarkaTextBox.Text = "Fiat"
            p.Poj_RodzajPojComboBox.SelectedValue = 26
            p.Pojazd_Paliwo_DomComboBox.SelectedIndex = 0
            p.btnOK.PerformClick()
            Pump()
            ' Indexing the first row fails if the save stored nothing, so this line also checks
            ' that a row exists.
            Dim r As DataRow = Rows("SELECT * FROM tblPojazdy WHERE Pojazd_NrRej='KR 1234X'")(0)
            Assert.Equal("Fiat", r("Pojazd_Marka"))
            ' CLng on both sides: the OleDb stub's Read types a column Int32 when all its values
            ' fit and Int64 otherwise, so comparing as Long holds either way, e.g. 26 read as
            ' Integer still equals 26L.
            Assert.Equal(26L, CLng(r("Poj_RodzajPoj")))
            Dim id As Long = r("Pojazd_Id")

            EditRow(f, id)
            ' Read again from My.Forms: if the add form was disposed when it closed, the default
            ' instance is a new one made for the edit.
            p = AutoStatv1._0.My.Forms.frm_Kartoteki_Pojazdy
            ' The stored 26 must come back into the combo on edit, seen here by its display text.
            Assert.Equal("Samochód dostawczy", p.Poj_RodzajPojComboBox.Text)
            p.TabControl1.SelectedTab = p.Dokumenty
            p.btnDokDodaj.PerformClick()
            Pump()
            Dim d As frm_Kartoteki_PojazdyDok = AutoStatv1._0.My.Forms.frm_Kartoteki_PojazdyDok
            d.DokSeriaNrTextBox.Text = "AB 123"
            d.DokRodzajComboBox.SelectedIndex = 0
            d.btnOK.PerformClick()
            Pump()
            Assert.Equal(1, p.ListView1.Items.Count)
            p.TabControl1.SelectedTab = p.Polisy
            p.btnPolisaDodaj.PerformClick()
            Pump()
            Dim pol As frmPolisy = AutoStatv1._0.My.Forms.frmPolisy
            pol.Polisa_NumerTextBox.Text = "PL-77"
            pol.btnOK.PerformClick()
            Pump()
            Assert.Equal(1, p.ListView2.Items.Count)
            p.btnOK.PerformClick()
            Pump()
            Assert.Equal("AB 123", Rows("SELECT DokSeriaNr FROM tblPojazdyDok WHERE DokPojazdId=" & id)(0)(0))
            Assert.Equal("PL-77", Rows("SELECT Polisa_Numer FROM tblPolisy WHERE Pojazd_Id=" & id)(0)(0))
            Assert.Equal(26L, CLng(Rows("SELECT Poj_RodzajPoj FROM tblPojazdy WHERE Pojazd_Id=" & id)(0)(0)))
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a firm from one module and a person from another through the same contact form,
    ''' checking that the module decides which flags are stored, and edits each.
    ''' </summary>
    <Fact>
    Public Sub FirmAndPersonAreAddedAndEdited()
        Dim f As frmMain = StartMain(False)
        Try
            f.PokazModul("Kontrahenci")
            f.RadioButton1.PerformClick()
            Pump()
            Dim k As frm_Kartoteki_Kontakty = AutoStatv1._0.My.Forms.frm_Kartoteki_Kontakty
            k.Kntkt_NazwaKrotkaTextBox.Text = "Serwis X"
            k.cmbWaluta.SelectedValue = 13
            k.btnOK.PerformClick()
            Pump()
            Dim r As DataRow = Rows("SELECT * FROM tblKontakty WHERE Kntkt_NazwaKrotka='Serwis X'")(0)
            Assert.True(CBool(r("Kntkt_CzyFirma")))
            Assert.Equal(13L, CLng(r("Kntkt_Waluta")))

            EditRow(f, r("Kontakt_Id"))
            k = AutoStatv1._0.My.Forms.frm_Kartoteki_Kontakty
            ' Assert.Equal compares as Object here, so the combo's value must be an Integer 13; a
            ' Long 13 would not be equal.
            Assert.Equal(13, k.cmbWaluta.SelectedValue)
            k.Kntkt_TelTextBox.Text = "12 345 67 89"
            k.btnOK.PerformClick()
            Pump()
            r = Rows("SELECT * FROM tblKontakty WHERE Kontakt_Id=" & r("Kontakt_Id"))(0)
            Assert.Equal("12 345 67 89", r("Kntkt_Tel"))
            Assert.Equal(13L, CLng(r("Kntkt_Waluta")))

            f.PokazModul("Osoby")
            f.RadioButton1.PerformClick()
            Pump()
            k = AutoStatv1._0.My.Forms.frm_Kartoteki_Kontakty
            k.Kntkt_NazwaKrotkaTextBox.Text = "Ewa Lis"
            k.Kntkt_CzyKierowcaCheckBox.Checked = True
            k.cmbWaluta.SelectedValue = 12
            k.btnOK.PerformClick()
            Pump()
            r = Rows("SELECT * FROM tblKontakty WHERE Kntkt_NazwaKrotka='Ewa Lis'")(0)
            Assert.True(CBool(r("Kntkt_CzyOsoba")) And CBool(r("Kntkt_CzyKierowca")) And Not CBool(r("Kntkt_CzyFirma")))

            EditRow(f, r("Kontakt_Id"))
            k = AutoStatv1._0.My.Forms.frm_Kartoteki_Kontakty
            k.TabControl1.SelectedTab = k.Dokumenty
            ' The date is typed as the current culture's short date, as a user would, so the form
            ' must parse it in that culture.
            k.Kntkt_PrJ_DataWaznTextBox.Text = New DateTime(2031, 1, 31).ToShortDateString()
            k.btnOK.PerformClick()
            Pump()
            ' The OleDb stub opens the file with DateTimeFormat=JulianDay, so the value is stored
            ' as a Julian day number and SQLite's date() turns it into the ISO text 2031-01-31
            ' whatever the culture.
            Assert.Equal("2031-01-31", Rows("SELECT date(Kntkt_PrJ_DataWazn) FROM tblKontakty WHERE Kontakt_Id=" & r("Kontakt_Id"))(0)(0))
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a product with unit, group and cost type chosen by id, then edits its VAT rate through
    ''' the text box's leave check.
    ''' </summary>
    <Fact>
    Public Sub ProductIsAddedAndEdited()
        Dim f As frmMain = StartMain(False)
        Try
            f.PokazModul("Towary")
            f.RadioButton1.PerformClick()
            Pump()
            Dim t As frm_Kartoteki_Towary = AutoStatv1._0.My.Forms.frm_Kartoteki_Towary
            t.Towar_NazwaTextBox.Text = "Płyn chłodniczy"
            t.cmbTowar_jm.SelectedValue = 14
            t.cmbGrupa.SelectedValue = 19
            t.cmbRodzajKosztu.SelectedValue = 2
            t.btnOk.PerformClick()
            Pump()
            Dim r As DataRow = Rows("SELECT * FROM tblTowary WHERE Towar_Nazwa='Płyn chłodniczy'")(0)
            Assert.Equal({14L, 19L, 2L}, {CLng(r("Towar_jm")), CLng(r("Towar_Grupa")), CLng(r("Towar_Kategoria"))})
            ' No rate was typed, so 0.23 is the default the form stored; compared to 6 decimal
            ' places because the value is a Double.
            Assert.Equal(0.23, CDbl(r("Towar_VAT")), 6)

            EditRow(f, r("Towar_Id"))
            t = AutoStatv1._0.My.Forms.frm_Kartoteki_Towary
            Assert.Equal(2, t.cmbRodzajKosztu.SelectedValue)
            ' Leaving the VAT box: a non-numeric rate becomes the default.
            t.Towar_VATTextBox.Text = "abc"
            ' OnLeave is Protected and a real Leave needs focus to move, so it is invoked by
            ' reflection on Control; it raises the box's Leave event, as leaving the box would.
            GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(t.Towar_VATTextBox, {EventArgs.Empty})
            Assert.Equal((0.23).ToString(), t.Towar_VATTextBox.Text)
            t.Towar_VATTextBox.Text = (0.08).ToString()
            t.btnOk.PerformClick()
            Pump()
            r = Rows("SELECT * FROM tblTowary WHERE Towar_Id=" & r("Towar_Id"))(0)
            Assert.Equal(0.08, CDbl(r("Towar_VAT")), 6)
            Assert.Equal(14L, CLng(r("Towar_jm")))
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    ''' <summary>
    ''' First throws when no node has that text, so a call whose result is unused, as at the end of
    ''' the category test, checks that the node exists.
    ''' </summary>
    Private Function Node(nodes As TreeNodeCollection, name As String) As TreeNode
        Return nodes.Cast(Of TreeNode).First(Function(n) n.Text = name)
    End Function

    <Fact>
    Public Sub CategoryIsAddedUnderTheSelectedNodeAndEdited()
        Dim f As frmMain = StartMain(False)
        Try
            f.PokazModul("Kategorie")
            f.TreeView1.SelectedNode = Node(f.TreeView1.Nodes, "Serwisowanie")
            f.RadioButton1.PerformClick()
            Pump()
            Dim c As frm_Kartoteki_Kategorie = AutoStatv1._0.My.Forms.frm_Kartoteki_Kategorie
            c.NazwaKategoriiTextBox.Text = "Opony"
            c.btnOk.PerformClick()
            Pump()
            ' Opony is looked up in the main tree after the save, so the tree must have been
            ' rebuilt to show the new node.
            f.TreeView1.SelectedNode = Node(Node(f.TreeView1.Nodes, "Serwisowanie").Nodes, "Opony")
            f.RadioButton1.PerformClick()
            Pump()
            c = AutoStatv1._0.My.Forms.frm_Kartoteki_Kategorie
            c.NazwaKategoriiTextBox.Text = "Zimowe"
            c.btnOk.PerformClick()
            Pump()
            Dim r As DataRow = Rows("SELECT * FROM tblKategorieKosztow WHERE NazwaKategorii='Zimowe'")(0)
            Assert.Equal({2L, 2L}, {CLng(r("Poziom")), CLng(r("Poziom0Id"))})
            Dim opony As TreeNode = Node(Node(f.TreeView1.Nodes, "Serwisowanie").Nodes, "Opony")
            ' The node's Tag holds the row id, so the new row's IdNadKategorii must equal the Tag
            ' of the node selected when it was added.
            Assert.Equal(CLng(opony.Tag), CLng(r("IdNadKategorii")))

            f.TreeView1.SelectedNode = Node(opony.Nodes, "Zimowe")
            f.RadioButton2.PerformClick()
            Pump()
            c = AutoStatv1._0.My.Forms.frm_Kartoteki_Kategorie
            c.NazwaKategoriiTextBox.Text = "Opony zimowe"
            c.btnOk.PerformClick()
            Pump()
            Assert.Equal("Opony zimowe", Rows("SELECT NazwaKategorii FROM tblKategorieKosztow WHERE IdKatKoszt=" & r("IdKatKoszt"))(0)(0))
            ' Nothing is asserted: Node throws unless the tree now shows the renamed node under
            ' the same two parents.
            Node(Node(Node(f.TreeView1.Nodes, "Serwisowanie").Nodes, "Opony").Nodes, "Opony zimowe")
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    ''' <summary>
    ''' Adds a value to one group, renames it, then adds another through the vehicle form's button
    ''' and checks that the body-type combo offers both.
    ''' </summary>
    <Fact>
    Public Sub LookupValueIsAddedEditedAndOfferedByTheVehicleForm()
        Dim f As frmMain = StartMain(False)
        Try
            f.PokazModul("Grupy")
            f.RadioButton1.PerformClick()
            Pump()
            Dim g As frm_Kartoteki_Grupy = AutoStatv1._0.My.Forms.frm_Kartoteki_Grupy
            g.Kmb_GrupaComboBox.SelectedValue = "Typ nadwozia"
            g.Kmb_NazwaTextBox.Text = "Coupe"
            g.btnOK.PerformClick()
            Pump()
            Dim id As Object = Rows("SELECT Kmb_Id FROM tblGrupy WHERE Kmb_Grupa='Typ nadwozia' AND Kmb_Nazwa='Coupe'")(0)(0)

            EditRow(f, id)
            g = AutoStatv1._0.My.Forms.frm_Kartoteki_Grupy
            Assert.Equal("Typ nadwozia", g.Kmb_GrupaComboBox.SelectedValue)
            g.Kmb_NazwaTextBox.Text = "Coupé"
            g.btnOK.PerformClick()
            Pump()
            Assert.Equal("Coupé", Rows("SELECT Kmb_Nazwa FROM tblGrupy WHERE Kmb_Grupa='Typ nadwozia' AND Kmb_Id=" & id)(0)(0))

            ' The vehicle form's "..." beside the body type adds a value there and its combo offers it.
            f.PokazModul("Pojazdy")
            f.RadioButton1.PerformClick()
            Pump()
            Dim p As frm_Kartoteki_Pojazdy = AutoStatv1._0.My.Forms.frm_Kartoteki_Pojazdy
            p.Poj_NadwozieTypComboBox.SelectedIndex = -1
            p.Button2.PerformClick()
            Pump()
            g = AutoStatv1._0.My.Forms.frm_Kartoteki_Grupy
            ' Only the name is set in the form Button2 opened, so the group of the new value is
            ' whatever that form starts with.
            g.Kmb_NazwaTextBox.Text = "Kabriolet"
            g.btnOK.PerformClick()
            Pump()
            ' The combo's DataSource is read after the add; both the renamed and the new value
            ' must be in its Nazwa column, so the list was reloaded.
            Dim names = CType(p.Poj_NadwozieTypComboBox.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(x) CStr(x("Nazwa"))).ToList()
            Assert.Contains("Coupé", names)
            Assert.Contains("Kabriolet", names)
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    ''' <summary>
    ''' Tries each catalogue's add form with a required field left empty and checks both the refusal
    ''' texts and that no row was written.
    ''' </summary>
    <Fact>
    Public Sub EachFormRefusesItsMissingFieldAndSavesNothing()
        Dim f As frmMain = StartMain(False)
        Try
            f.PokazModul("Pojazdy")
            f.RadioButton1.PerformClick()
            Pump()
            AutoStatv1._0.My.Forms.frm_Kartoteki_Pojazdy.btnOK.PerformClick()
            f.PokazModul("Kontrahenci")
            f.RadioButton1.PerformClick()
            Pump()
            AutoStatv1._0.My.Forms.frm_Kartoteki_Kontakty.btnOK.PerformClick()
            f.PokazModul("Towary")
            f.RadioButton1.PerformClick()
            Pump()
            AutoStatv1._0.My.Forms.frm_Kartoteki_Towary.Towar_NazwaTextBox.Text = "Bez kategorii"
            AutoStatv1._0.My.Forms.frm_Kartoteki_Towary.btnOk.PerformClick()
            f.PokazModul("Grupy")
            f.RadioButton1.PerformClick()
            Pump()
            AutoStatv1._0.My.Forms.frm_Kartoteki_Grupy.btnOK.PerformClick()
            f.PokazModul("Kategorie")
            ' With no node selected the Kategorie module refuses already at RadioButton1, which is
            ' why no form's btnOK is clicked for it.
            f.TreeView1.SelectedNode = Nothing
            f.RadioButton1.PerformClick()
            Pump()
            Assert.Equal({"Aby zapisać wypełnij zaznaczone pola", "Aby zapisać kontakt podaj nazwę krótką",
                          "Aby zapisać musisz Wybrać kategorię", "Aby zapiszać grupę wybierz kategorię.", "Wybierz kategorię"}, Messages)
            ' One query sums four counts that must all be zero; tblPojazdy and tblKontakty are
            ' counted whole, so the test relies on them being empty after StartMain(False).
            Assert.Equal(0L, CLng(Rows("SELECT (SELECT count(*) FROM tblPojazdy) + (SELECT count(*) FROM tblKontakty) + (SELECT count(*) FROM tblTowary WHERE Towar_Nazwa='Bez kategorii') + (SELECT count(*) FROM tblGrupy WHERE Kmb_Grupa IS NULL)")(0)(0)))
        Finally
            CloseAll()
        End Try
    End Sub

End Class
