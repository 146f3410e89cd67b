Imports System.Globalization
Imports System.IO
Imports AutoStatv1._0

''' <summary>
''' The file jobs (new data file, choose a data file, the path written into the program's
''' AutoStatv10.exe.config) and the data stand-in's rules that the jobs rest on, run through the
''' program's own code.
''' </summary>
Public Class DataFileTests

    ''' <summary>
    ''' The program's config lies next to its assembly as the assembly path plus ".config", and the
    ''' file tests change and restore it.
    ''' </summary>
    Private ReadOnly ExeConfig As String = GetType(frmMain).Assembly.Location & ".config"

    Private Function StoredPath() As String
        ' Single throws unless exactly one add element has the key SciezkaBazy.
        Return XDocument.Load(ExeConfig).Descendants("add").Single(Function(a) a.@key = "SciezkaBazy").@value
    End Function

    ' A blank row from clsData's Add* filled with column/value pairs and saved by its Save*.
    Private Function Add(ds As DataSet, save As Func(Of DataSet, Integer), ParamArray pairs() As Object) As Integer
        ' pairs alternates column name and value, hence the step of 2. An odd count throws on
        ' pairs(i + 1).
        For i As Integer = 0 To pairs.Length - 1 Step 2
            ds.Tables(0).Rows(0)(CStr(pairs(i))) = pairs(i + 1)
        Next
        ' The result of Save* is passed back. The tests get the new key after an insert and 0
        ' after an update.
        Return save(ds)
    End Function

    <Fact>
    Public Sub NewDemoFileFromTheWizardOpensWithItsShortcutAndIsStored()
        ' The config text is kept and written back in Finally, because the wizard stores the new
        ' path there.
        Dim saved As String = File.ReadAllText(ExeConfig)
        ' A GUID-named temp folder keeps runs apart from each other and from existing files.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "autostat-" & Guid.NewGuid().ToString("N"))
        Dim name As String = "Demo " & Path.GetFileName(folder)
        Dim desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' The desktop folder is removed afterwards only if it did not exist before the test.
        Dim hadDesktop As Boolean = Directory.Exists(desktop)
        Dim f As frmMain = StartMain(False)
        Try
            f.Plik_NowyPlikDanychToolStripMenuItem.PerformClick()
            Dim w As frm_stat_NewDB = AutoStatv1._0.My.Forms.frm_stat_NewDB
            w.chkDemo.Checked = True
            ' The first Dalej moves past the demo choice to the name page.
            w.btnDalej.PerformClick()
            ' An empty name is marked yellow and refused.
            w.txtNazwaBazy.Text = ""
            w.btnDalej.PerformClick()
            Pump()
            ' The yellow background marks the missing name, and Panel2 staying visible shows the
            ' wizard did not move on.
            Assert.Equal(Color.Yellow, w.txtNazwaBazy.BackColor)
            Assert.True(w.Panel2.Visible)
            Assert.Contains("Nie podałeś wymaganych informacji", Messages.Single())

            w.txtNazwaBazy.Text = name
            ' The folder as the wizard's folder browser leaves it.
            w.txtPath.Text = folder
            ' Two more Dalej clicks go through to creating the file.
            w.btnDalej.PerformClick()
            w.btnDalej.PerformClick()
            Pump()
            ' The path is joined with a plain backslash, the same form the assertions compare
            ' SciezkaBazy and the shortcut against.
            Dim dataFile As String = folder & "\" & name & ".stat"
            Assert.True(File.Exists(Path.Combine(folder, name & ".stat")))
            Assert.False(w.Visible)
            Assert.Equal(dataFile, Globals.SciezkaBazy)
            Assert.StartsWith(name & " - ", f.Text)
            Assert.True(f.LVStart.Items.Count > 0)
            ' The shortcut's text must hold the data file as TargetPath on a line of its own.
            Assert.Contains("TargetPath=" & dataFile & vbCrLf, File.ReadAllText(Path.Combine(desktop, name & ".lnk")))
            Assert.Equal(dataFile, StoredPath())
        Finally
            CloseAll()
            File.WriteAllText(ExeConfig, saved)
            File.Delete(Path.Combine(desktop, name & ".lnk"))
            If Not hadDesktop AndAlso Directory.Exists(desktop) Then Directory.Delete(desktop)
            If Directory.Exists(folder) Then Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub ChosenFileOpensAndIsStoredAndNoPathIsRefused()
        Dim saved As String = File.ReadAllText(ExeConfig)
        Dim chosen As String = Path.Combine(Path.GetTempPath(), "autostat-" & Guid.NewGuid().ToString("N") & ".stat")
        ' The demo data from the resources is written out, so the chosen file is a real data file.
        File.WriteAllBytes(chosen, AutoStatv1._0.My.Resources.Resources.DaneDemo)
        Dim f As frmMain = StartMain(False)
        Try
            f.Plik_WybierzPlikDanychToolStripMenuItem.PerformClick()
            Dim c As frm_Stat_SzukajBazy = AutoStatv1._0.My.Forms.frm_Stat_SzukajBazy
            c.btnOk.PerformClick()
            Pump()
            ' OK with no path is refused, and the chooser stays open.
            Assert.Contains("Wybierz plik aby kontynuować", Messages.Single())
            Assert.True(c.Visible)

            ' The path as the browse button's file dialog leaves it.
            c.txtPath.Text = chosen
            c.btnOk.PerformClick()
            Pump()
            Assert.False(c.Visible)
            Assert.Equal(chosen, Globals.SciezkaBazy)
            Assert.StartsWith(Path.GetFileNameWithoutExtension(chosen) & " - ", f.Text)
            Assert.True(f.LVStart.Items.Count > 0)
            Assert.Equal(chosen, StoredPath())

            ' "Nowy" in the chooser hands over to the wizard.
            f.Plik_WybierzPlikDanychToolStripMenuItem.PerformClick()
            AutoStatv1._0.My.Forms.frm_Stat_SzukajBazy.btnNowy.PerformClick()
            Pump()
            Assert.True(AutoStatv1._0.My.Forms.frm_stat_NewDB.Visible)
            ' The chooser is closed once it hands over to the wizard.
            Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(x) TypeOf x Is frm_Stat_SzukajBazy)
        Finally
            CloseAll()
            File.WriteAllText(ExeConfig, saved)
            File.Delete(chosen)
        End Try
    End Sub

    ' @@IDENTITY, & with Null, date minus Date(), DELETE *, TOP and the ';' before UNION.
    <Fact>
    Public Sub SavesReturnNewKeysAndTheListsFollowJet()
        Dim f As frmMain = StartMain(False)
        Try
            Dim d As clsData = clsData.DataModule
            ' In the new file the two inserts return keys 1 and 2.
            Dim fiat As Integer = Add(d.AddPojazdy(), AddressOf d.SavePojazdy, "Pojazd_NrRej", "KR 1", "Pojazd_Marka", "Fiat")
            Dim opel As Integer = Add(d.AddPojazdy(), AddressOf d.SavePojazdy, "Pojazd_NrRej", "KR 2", "Pojazd_Marka", "Opel")
            Assert.Equal({1, 2}, {fiat, opel})
            Dim ds As DataSet = d.GetPojazdy(opel)
            ds.Tables(0).Rows(0)("Pojazd_Model") = "Astra"
            ' Saving an existing row returns 0 instead of a key.
            Assert.Equal(0, d.SavePojazdy(ds))

            Dim pojazdy As DataTable = New clsCmbSrc().cmbSrc_Pojazdy(False).Tables(0)
            ' Nazwa joins registration, make and model with spaces. The Fiat has no model, so its
            ' name ends in a space.
            Assert.Equal({"KR 1 Fiat ", "KR 2 Opel Astra"}, pojazdy.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Nazwa"))))

            Add(d.AddPrzypomnienia(), AddressOf d.SavePrzypomnienia, "Przypomnij_Nazwa", "OC", "Przypomnij_IdPojazdu", fiat, "Przypomnij_Data", Date.Today.AddDays(10))
            f.Menu_Przypomnienia.PerformClick()
            ' After two clicks the list and tmpPrzypomnienia still hold one reminder each.
            f.Menu_Przypomnienia.PerformClick()
            Dim item As ListViewItem = f.ListView1.Items.Cast(Of ListViewItem)().Single()
            Assert.Equal("Fiat  KR 1", item.SubItems(2).Text)
            ' SubItems(5) holds the days left, 10 for a reminder dated ten days ahead.
            Assert.Equal("10", item.SubItems(5).Text)
            Assert.Equal(1L, Rows("SELECT Count(*) FROM tmpPrzypomnienia")(0)(0))

            ' A level-1 category under parent 2 is listed after the top-level ones as "parent :
            ' child".
            Add(d.AddKategorie(), AddressOf d.SaveKategorie, "NazwaKategorii", "Olej", "Poziom", 1, "IdNadKategorii", 2, "Poziom0Id", 2)
            Dim kategorie As DataTable = New clsCmbSrc().cmbSrc_KategorieKosztow().Tables(0)
            Assert.Equal({"Brak", "Tankowanie", "Serwisowanie", "Koszt", "Serwisowanie : Olej"}, kategorie.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Nazwa"))))
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    ' A crosstab: the row heading, then one column per pivot value in ascending order, a Null
    ' value named "<>"; months named by the current culture.
    <Fact>
    Public Sub CrosstabAndMonthNames()
        ' The culture is kept and restored in Finally, and pl-PL sets the month names for the
        ' later check.
        Dim culture As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("pl-PL")
        Dim f As frmMain = StartMain(False)
        Try
            Dim d As clsData = clsData.DataModule
            Dim km As Integer = 300
            For Each nrRej As Object In {"KR 9", DBNull.Value, "KR 1"}
                ' Three vehicles, one with a Null registration, each get one fuel-up in January
                ' 2025 with 300, 400 and 500 km.
                Dim pojazd As Integer = Add(d.AddPojazdy(), AddressOf d.SavePojazdy, "Pojazd_NrRej", nrRej)
                Dim koszt As Integer = Add(d.AddKosztyHead(), AddressOf d.SaveKosztyHead, "KHead_RodzajKosztu", 1, "KHead_PojazdId", pojazd, "KHead_DataKosztu", New Date(2025, 1, 15))
                Add(d.AddTankowanie(), AddressOf d.SaveTankowanie, "KHead_Id", koszt, "Tank_OdOst_Ilkm", km)
                km += 100
            Next
            f.Menu_Statystyka.PerformClick()
            f.RadioButton4.PerformClick()
            Dim t As DataTable = CType(f.Chart1.DataSource, DataTable)
            Assert.Equal({"Okres", "<>", "KR 1", "KR 9"}, t.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName))
            Assert.Equal("2025", t.Rows(0)("Okres"))
            ' Columns follow the pivot values in ascending order with "<>" first, and each cell
            ' holds its vehicle's km from the loop.
            Assert.Equal({400, 500, 300}, {CInt(t.Rows(0)("<>")), CInt(t.Rows(0)("KR 1")), CInt(t.Rows(0)("KR 9"))})
            ' The second button lists by month, and "sty.25" is January 2025 as pl-PL formats it.
            f.RadioButton2.PerformClick()
            t = CType(f.Chart1.DataSource, DataTable)
            Assert.Equal("sty.25", t.Rows(0)(0))
            Assert.Empty(Messages)
        Finally
            CloseAll()
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
