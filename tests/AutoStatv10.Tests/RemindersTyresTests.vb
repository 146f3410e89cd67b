Imports AutoStatv1._0

Public Class RemindersTyresTests

    ''' <summary>
    ''' Finds the list item whose Text equals the id and returns the text of each of its columns,
    ''' the id being column 0. First throws when no item has that id.
    ''' </summary>
    Private Shared Function Row(f As frmMain, id As String) As String()
        Return f.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = id).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray()
    End Function

    ''' <summary>
    ''' Selects the row, then presses RadioButton2, which opens that row's record in its edit form.
    ''' Pump lets the form load its values before the caller reads them.
    ''' </summary>
    Private Shared Sub Edit(f As frmMain, id As String)
        f.ListView1.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = id).Selected = True
        f.RadioButton2.PerformClick()
        Pump()
    End Sub

    <Fact>
    Public Sub RemindersListShowsKmAndDaysLeftFromTheVehiclesCosts()
        Dim f As frmMain = StartMain(True)
        Try
            ' Vehicle 4 with a single cost (no km-per-day rate yet), and reminders 7 (vehicle 4, at
            ' 6000 km in 40 days) and 8 (vehicle 1, whose 100000 km have passed, in 200 days).
            Dim p As DataSet = clsData.DataModule.AddPojazdy()
            p.Tables(0).Rows(0)("Pojazd_NrRej") = "KR 1111"
            clsData.DataModule.SavePojazdy(p)
            Dim k As DataSet = clsData.DataModule.AddKosztyHead()
            k.Tables(0).Rows(0)("KHead_RodzajKosztu") = 3
            k.Tables(0).Rows(0)("KHead_PojazdId") = 4
            k.Tables(0).Rows(0)("KHead_DataKosztu") = Date.Today
            k.Tables(0).Rows(0)("KHead_Przebieg") = 5000
            clsData.DataModule.SaveKosztyHead(k)
            ' Each array holds a vehicle id, the due odometer and the number of days from today
            ' until the due date.
            For Each r In {({4, 6000, 40}), ({1, 100000, 200})}
                Dim d As DataSet = clsData.DataModule.AddPrzypomnienia()
                d.Tables(0).Rows(0)("Przypomnij_Nazwa") = "Serwis"
                d.Tables(0).Rows(0)("Przypomnij_IdPojazdu") = r(0)
                d.Tables(0).Rows(0)("Przypomnij_Przebieg") = r(1)
                d.Tables(0).Rows(0)("Przypomnij_Data") = Date.Today.AddDays(r(2))
                clsData.DataModule.SavePrzypomnienia(d)
            Next
            ' Opening the reminders module builds the list from the saved reminders and the
            ' vehicles' costs.
            f.Menu_Przypomnienia.PerformClick()
            ' 7 is left its 40 days; 8 is due at once and comes first.
            Assert.Equal({"1000", "40"}, Row(f, "7").Skip(4).Take(2))
            ' The table backing the list keeps days left in Pozostalo. Reminder 8 holds 0 there,
            ' even though its date is 200 days ahead.
            Assert.Equal({"40", "0"}, Rows("select Pozostalo from tmpPrzypomnienia where Id in (7, 8) order by Id").Cast(Of DataRow).Select(Function(r) CStr(r(0))))
            ' The list is ordered so that the reminder due at once is in the top row.
            Assert.Equal("8", f.ListView1.Items(0).Text)
            ' Reminder 1 (vehicle 1, due at 105600 km): the highest odometer among vehicle 1's costs is 104244.
            ' Reminder 5 (vehicle 2, due at 208900 km): vehicle 2's highest is 196919.
            For Each c In {({"1", "1356"}), ({"5", "11981"})}
                ' date() keeps only the day, so the day difference matches the whole days the list
                ' shows.
                Dim due As Date = CDate(Rows("select date(Przypomnij_Data) from tblPrzypomnienia where Przypomnij_Id = " & c(0))(0)(0))
                Dim r As String() = Row(f, c(0))
                Assert.Equal("Do załatwienia", r(1))
                Assert.Equal(c(1), r(4))
                Assert.Equal(CStr((due - Date.Today).Days), r(5))
            Next
            ' Finished reminders come last, with nothing left to count.
            Assert.Equal({"6", "Zakończone"}, f.ListView1.Items.Cast(Of ListViewItem)().Last().SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(2).Select(Function(s) s.Text))
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub AddAndEditAReminder()
        Dim f As frmMain = StartMain(True)
        Try
            f.Menu_Przypomnienia.PerformClick()
            f.RadioButton1.PerformClick()
            Pump()
            ' The add button opened the form's default instance, so My.Forms returns that same
            ' window.
            Dim p As frmPrzypomnienia = AutoStatv1._0.My.Forms.frmPrzypomnienia
            p.btnOk.PerformClick()
            ' An empty subject stops the save and shows this message. The row count that follows
            ' confirms nothing was written.
            Assert.Equal({"Wprowadź temat przypomnienia"}, Messages)
            Assert.Equal(6, Rows("select * from tblPrzypomnienia").Count)
            p.cmbPojazd.SelectedValue = 2
            p.Przypomnij_NazwaTextBox.Text = "Wymiana rozrządu"
            p.Przypomnij_PrzebiegTextBox.Text = "200000"
            p.Przypomnij_DataDateTimePicker.Value = Date.Today.AddDays(77)
            p.btnOk.PerformClick()
            Pump()
            Dim r As DataRow = Rows("select Przypomnij_Nazwa, Przypomnij_IdPojazdu, Przypomnij_Przebieg, Przypomnij_Data, Przypomnij_Wykonane from tblPrzypomnienia where Przypomnij_Id = 7")(0)
            ' The new reminder takes id 7 after the six already in the file. An unchecked done box
            ' is stored as False.
            Assert.Equal({"Wymiana rozrządu", "2", "200000", CStr(Date.Today.AddDays(77)), "False"}, r.ItemArray.Select(Function(v) CStr(v)))
            ' 200000 less vehicle 2's highest odometer 196919.
            Assert.Equal({"Volkswagen Passat KR 7CF38", "Wymiana rozrządu", "3081", "77"}, Row(f, "7").Skip(2).Take(4))

            Edit(f, "7")
            ' The form is read again after Edit, so the checks act on the window the edit opened.
            p = AutoStatv1._0.My.Forms.frmPrzypomnienia
            Assert.Equal(2, p.cmbPojazd.SelectedValue)
            Assert.Equal(Date.Today.AddDays(77), p.Przypomnij_DataDateTimePicker.Value)
            p.cmbPojazd.SelectedValue = 3
            p.Przypomnij_WykonaneCheckBox.Checked = True
            p.btnOk.PerformClick()
            Pump()
            ' Only the vehicle and the done flag change. The due km of 200000 stays as it was.
            r = Rows("select Przypomnij_IdPojazdu, Przypomnij_Przebieg, Przypomnij_Wykonane from tblPrzypomnienia where Przypomnij_Id = 7")(0)
            Assert.Equal({"3", "200000", "True"}, r.ItemArray.Select(Function(v) CStr(v)))
            ' Column 1 is the status, which turns to finished once the done box is saved.
            Assert.Equal("Zakończone", Row(f, "7")(1))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub AddAndEditATyre()
        Dim f As frmMain = StartMain(True)
        Try
            ' Opens the registers module. RadioButton6 switches it to tyres, and RadioButton1
            ' opens a new tyre form.
            f.Menu_Kartoteki.PerformClick()
            f.RadioButton6.PerformClick()
            f.RadioButton1.PerformClick()
            Pump()
            Dim o As frm_Kartoteki_Opony = AutoStatv1._0.My.Forms.frm_Kartoteki_Opony
            o.Op_PojazdIdComboBox.SelectedValue = 3
            o.Op_SezonComboBox.SelectedValue = 36
            o.Op_ProducentTextBox.Text = "Nokian"
            o.Op_ModelTextBox.Text = "WR"
            o.Op_RozmiarSzerTextBox.Text = "215"
            ' The limits sit on the Dodatkowe tab. It is selected and pumped before its boxes are
            ' filled.
            o.TabControl1.SelectedTab = o.Dodatkowe
            Pump()
            o.Op_LimitKmTextBox.Text = "45000"
            o.Op_PrzejechaneKmTextBox.Text = "1000"
            ' The limit date is typed as text in year-month-day form.
            o.Op_LimitDataTextBox.Text = Date.Today.AddDays(1500).ToString("yyyy-MM-dd")
            o.btnOK.PerformClick()
            Pump()
            Dim r As DataRow = Rows("select Op_PojazdId, Op_Sezon, Op_Producent, Op_RozmiarSzer, Op_LimitKm, Op_LimitData from tblOpony where Op_Id = 4")(0)
            Assert.Equal({"3", "36", "Nokian", "215", "45000", CStr(Date.Today.AddDays(1500))}, r.ItemArray.Select(Function(v) CStr(v)))
            ' Km left is the 45000 limit less the 1000 driven, which is 44000. Days left is 1500.
            ' The name column joins producer, model and width.
            Assert.Equal({"Aktywna", "Dacia Duster KWI 52HT", "Nokian WR 215//R", "1000", "", "44000", "1500"}, Row(f, "4").Skip(1))

            Edit(f, "4")
            o = AutoStatv1._0.My.Forms.frm_Kartoteki_Opony
            ' Editing restores the saved vehicle and season.
            Assert.Equal({3, 36}, {o.Op_PojazdIdComboBox.SelectedValue, o.Op_SezonComboBox.SelectedValue})
            o.TabControl1.SelectedTab = o.Dodatkowe
            Pump()
            o.Op_ZuzytaCheckBox.Checked = True
            o.btnOK.PerformClick()
            Pump()
            ' SQLite's || joins the worn flag, vehicle and season into one string. Marking the
            ' tyre worn keeps the vehicle and season.
            Assert.Equal("1|3|36", CStr(Rows("select Op_Zuzyta || '|' || Op_PojazdId || '|' || Op_Sezon from tblOpony where Op_Id = 4")(0)(0)))
            ' A worn tyre is shown as not active, and its km-left and days-left columns are blank.
            Assert.Equal({"Nie aktywna", "", ""}, Row(f, "4").Skip(1).Take(1).Concat(Row(f, "4").Skip(6)))
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    ''' <summary>
    ''' When vehicle is Nothing, the vehicle combo is left unset. When off is 0 or less, no removed
    ''' tyre is chosen, as for a first fitting. The form is returned so a caller can cancel it when
    ''' the save is refused.
    ''' </summary>
    Private Shared Function TyreChange(f As frmMain, vehicle As Object, off As Integer, [on] As Integer, day As String, km As String) As frmZmianyOpony
        f.RadioButton1.PerformClick()
        Pump()
        Dim z As frmZmianyOpony = AutoStatv1._0.My.Forms.frmZmianyOpony
        If vehicle IsNot Nothing Then z.OpPojazdIdComboBox.SelectedValue = vehicle
        ' SelectedIndex −1 clears any preselected tyre, so the change records no removed tyre.
        If off > 0 Then z.OpZmana_OpZdejmowanaComboBox.SelectedValue = off Else z.OpZmana_OpZdejmowanaComboBox.SelectedIndex = -1
        z.OpZmiana_OpZalozonaComboBox.SelectedValue = [on]
        z.OpZmiana_DataTextBox.Text = day
        z.OpZmiana_StanLicznikaTextBox.Text = km
        z.btnOK.PerformClick()
        Pump()
        Return z
    End Function

    ''' <summary>
    ''' The columns are vehicle, removed tyre, day, odometer, days used, km used and fitted tyre.
    ''' Callers append the change id.
    ''' </summary>
    Private Const ChangeSql As String = "select OpPojazdId, OpZmana_OpZdejmowana, date(OpZmiana_Data), OpZmiana_StanLicznika, OpZmiana_IlDni, OpZmiana_IlKm, OpZmiana_OpZalozona from tblOponaZmiany where OpZmiana_Id = "

    <Fact>
    Public Sub AddAndEditATyreChangeCountsTheRemovedTyresDaysAndKm()
        Dim f As frmMain = StartMain(True)
        Try
            f.Menu_ZmianyOpon.PerformClick()
            ' Without a vehicle nothing is saved.
            Dim z As frmZmianyOpony = TyreChange(f, Nothing, 0, 0, "2027-04-10", "108000")
            Assert.Equal({"Aby zapisać zmianę opon wybierz pojazd"}, Messages)
            Assert.Equal(2, Rows("select * from tblOponaZmiany").Count)
            z.btnAnuluj.PerformClick()
            ' Tyre 2 went on at change 2 (2026-11-05, 103242 km) and comes off now.
            TyreChange(f, 1, 2, 1, "2027-04-10", "108000")
            ' From 2026-11-05 to 2027-04-10 is 25 + 31 + 31 + 28 + 31 + 10 = 156 days. The km are
            ' 108000 − 103242 = 4758.
            Assert.Equal({"1", "2", "2027-04-10", "108000", "156", "4758", "1"}, Rows(ChangeSql & "3")(0).ItemArray.Select(Function(v) CStr(v)))
            ' A worn tyre of vehicle 1 (tyre 4) is not offered for a new change.
            Dim o As DataSet = clsData.DataModule.AddOpony()
            o.Tables(0).Rows(0)("Op_PojazdId") = 1
            o.Tables(0).Rows(0)("Op_Producent") = "Dębica"
            o.Tables(0).Rows(0)("Op_Zuzyta") = True
            clsData.DataModule.SaveOpony(o)
            f.RadioButton1.PerformClick()
            Pump()
            z = AutoStatv1._0.My.Forms.frmZmianyOpony
            z.OpPojazdIdComboBox.SelectedValue = 1
            For Each c In {z.OpZmana_OpZdejmowanaComboBox, z.OpZmiana_OpZalozonaComboBox}
                ' Both tyre combos list only tyres 1 and 2 for vehicle 1.
                Assert.Equal({1, 2}, CType(c.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CInt(r("Id"))))
            Next
            z.btnAnuluj.PerformClick()

            ' Tyre 2's stored totals now carry this change's 4758 km and 156 days.
            Assert.Equal("4758|156", CStr(Rows("select Op_PrzejechaneKm || '|' || Op_IlDniUzytkowania from tblOpony where Op_Id = 2")(0)(0)))
            ' From column 3 the list shows the date as MM/dd/yyyy, then the odometer, days and km
            ' of the change.
            Assert.Equal({"04/10/2027", "108000", "156", "4758"}, Row(f, "3").Skip(3))

            ' Editing shows the saved choices; a new odometer reading recounts tyre 1's use from change 1 (93890 km).
            Edit(f, "2")
            z = AutoStatv1._0.My.Forms.frmZmianyOpony
            ' The order is vehicle, removed tyre and fitted tyre, as saved for change 2.
            Assert.Equal({1, 1, 2}, {z.OpPojazdIdComboBox.SelectedValue, z.OpZmana_OpZdejmowanaComboBox.SelectedValue, z.OpZmiana_OpZalozonaComboBox.SelectedValue})
            z.OpZmiana_StanLicznikaTextBox.Text = "103342"
            z.btnOK.PerformClick()
            Pump()
            ' The date is unchanged, so the days stay at 211. The km become 103342 − 93890 = 9452.
            Assert.Equal({"1", "1", "2026-11-05", "103342", "211", "9452", "2"}, Rows(ChangeSql & "2")(0).ItemArray.Select(Function(v) CStr(v)))
            ' Tyre 1's totals now equal the recounted change 2, not its earlier reading plus the
            ' new one.
            Assert.Equal("9452|211", CStr(Rows("select Op_PrzejechaneKm || '|' || Op_IlDniUzytkowania from tblOpony where Op_Id = 1")(0)(0)))

            ' Tyre 1, fitted twice (changes 1 and 3), comes off again: counted from its latest fitting at change 3.
            TyreChange(f, 1, 1, 2, "2027-04-20", "108500")
            ' Counted from change 3: 10 days from 2027-04-10 to 2027-04-20, and 108500 − 108000 =
            ' 500 km.
            Assert.Equal({"1", "1", "2027-04-20", "108500", "10", "500", "2"}, Rows(ChangeSql & "4")(0).ItemArray.Select(Function(v) CStr(v)))
            ' The totals grow by this change's use: 9452 + 500 = 9952 km and 211 + 10 = 221 days.
            Assert.Equal("9952|221", CStr(Rows("select Op_PrzejechaneKm || '|' || Op_IlDniUzytkowania from tblOpony where Op_Id = 1")(0)(0)))
            ' Messages is not cleared within the test, so the single entry is the refused save
            ' from the start.
            Assert.Single(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub RemindersTyresAndChangesWorkOnANewEmptyFile()
        ' The empty data file holds no vehicles, costs or tyres, so each record below takes id 1
        ' or 2.
        Dim f As frmMain = StartMain(False)
        Try
            Dim ds As DataSet = clsData.DataModule.AddPojazdy()
            ds.Tables(0).Rows(0)("Pojazd_NrRej") = "WA 12345"
            ds.Tables(0).Rows(0)("Pojazd_Marka") = "Fiat"
            ds.Tables(0).Rows(0)("Pojazd_Model") = "Panda"
            ds.Tables(0).Rows(0)("Poj_Nieaktywny") = False
            clsData.DataModule.SavePojazdy(ds)
            f.Menu_Przypomnienia.PerformClick()
            f.RadioButton1.PerformClick()
            Pump()
            Dim p As frmPrzypomnienia = AutoStatv1._0.My.Forms.frmPrzypomnienia
            p.cmbPojazd.SelectedValue = 1
            p.Przypomnij_NazwaTextBox.Text = "Przegląd"
            p.Przypomnij_DataDateTimePicker.Value = Date.Today.AddDays(30)
            p.btnOk.PerformClick()
            Pump()
            ' No costs yet: no km left, the days alone.
            Assert.Equal({"Fiat Panda WA 12345", "Przegląd", "", "30", "30"}, Row(f, "1").Skip(2))

            f.Menu_Kartoteki.PerformClick()
            f.RadioButton6.PerformClick()
            For Each m As String In {"Letnia", "Zimowa"}
                f.RadioButton1.PerformClick()
                Pump()
                Dim o As frm_Kartoteki_Opony = AutoStatv1._0.My.Forms.frm_Kartoteki_Opony
                o.Op_PojazdIdComboBox.SelectedValue = 1
                o.Op_ProducentTextBox.Text = "Dębica"
                o.Op_ModelTextBox.Text = m
                o.btnOK.PerformClick()
                Pump()
            Next
            ' Each pass opens a new tyre form, so both tyres are listed.
            Assert.Equal(2, f.ListView1.Items.Count)

            f.Menu_ZmianyOpon.PerformClick()
            ' The first fitting removes nothing. Tyre 1 goes on at 1000 km.
            TyreChange(f, 1, 0, 1, "2026-04-01", "1000")
            TyreChange(f, 1, 1, 2, "2026-11-01", "9000")
            ' From 2026-04-01 to 2026-11-01 is 214 days. The km are 9000 − 1000 = 8000.
            Assert.Equal({"1", "1", "2026-11-01", "9000", "214", "8000", "2"}, Rows(ChangeSql & "2")(0).ItemArray.Select(Function(v) CStr(v)))
            Assert.Equal("8000|214", CStr(Rows("select Op_PrzejechaneKm || '|' || Op_IlDniUzytkowania from tblOpony where Op_Id = 1")(0)(0)))
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

End Class
