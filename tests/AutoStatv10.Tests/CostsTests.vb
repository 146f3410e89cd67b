Imports System.Reflection
Imports AutoStatv1._0

''' <summary>
''' Costs: fuel-ups, service and other costs, editing a cost, the split buttons of the
''' cost forms, the checks the forms make, and the rules they rest on (item net, consumption).
''' </summary>
Public Class CostsTests

    ' A user's click on a control that has no PerformClick (tab strip, check box).
    Private Shared Sub Klik(c As Control)
        ' OnClick is protected on Control, so it is reached through reflection with NonPublic and
        ' Instance flags. Invoking it raises Click just as a user's click would, and the tab-strip
        ' and check-box handlers respond to that.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
        Pump(50)
    End Sub

    ' Runs act on the first visible form of type T once it shows (the item dialog is modal).
    Private Shared Sub GdyOtwarty(Of T As Form)(act As Action(Of T))
        ' The timer must be started before the call that shows the modal dialog. The modal loop
        ' keeps pumping messages, so Tick fires inside it and can drive the open dialog.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                ' Ticks that come before the dialog appears do nothing, and the
                                ' timer keeps polling every 50 ms.
                                If f Is Nothing Then Return
                                ' The timer is stopped before act runs, so a later tick cannot
                                ' start a second run while the dialog is still open.
                                tm.Stop()
                                Try
                                    act(f)
                                Finally
                                    ' Disposing runs whether act finished or threw, so the dialog
                                    ' never stays open and the caller waiting on it can go on.
                                    If Not f.IsDisposed Then f.Dispose()
                                End Try
                            End Sub
        tm.Start()
    End Sub

    ' Koszty module, left button n (1 fuel-up, 2 service, 3 other cost).
    Private Shared Function Koszt(m As frmMain, n As Integer) As frmKoszty
        m.Menu_Koszty.PerformClick()
        Pump()
        ' n from 1 to 3 picks the matching radio button through index n - 1. Any other n throws
        ' IndexOutOfRangeException.
        Dim rb() As RadioButton = {m.RadioButton1, m.RadioButton2, m.RadioButton3}
        rb(n - 1).PerformClick()
        Pump()
        ' The form is returned through its My.Forms default instance, and the tests drive that
        ' same object.
        Return AutoStatv1._0.My.Forms.frmKoszty
    End Function

    ' Header as a user fills it: vehicle, contractor, mileage, a date picked in the calendar.
    Private Shared Sub Naglowek(k As frmKoszty, pojazd As Integer, kontrahent As Integer, przebieg As String, data As Date)
        ' SelectedValue picks the list entry whose value equals the given id.
        k.cmbPojazd.SelectedValue = pojazd
        k.cmbKontrahent.SelectedValue = kontrahent
        k.KHead_PrzebiegTextBox.Text = przebieg
        ' The button opens the calendar picker. Single() throws unless exactly one picker is open.
        k.btnData.PerformClick()
        Pump()
        Dim c As frmCalendar_Picker = Application.OpenForms.OfType(Of frmCalendar_Picker)().Single()
        c.MonthCalendar1.SetDate(data)
        ' SetDate only moves the selection. OnDateSelected, the protected method that raises
        ' DateSelected, is invoked by reflection so the picker's date handler runs as after a
        ' user's click.
        GetType(MonthCalendar).GetMethod("OnDateSelected", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c.MonthCalendar1, {New DateRangeEventArgs(data, data)})
        Pump()
    End Sub

    ' One item through the item dialog (Dodaj, OK; Anuluj if OK refused); towar -1 leaves the product empty.
    Private Shared Sub Pozycja(k As frmKoszty, towar As Integer, ilosc As String, cenaBrutto As String)
        ' The polling timer is set up before btnDodaj is clicked, so it is already running when
        ' the modal item dialog opens.
        GdyOtwarty(Of frmKoszty_Elem)(Sub(e)
                                          ' SelectedIndex -1 clears the product so the form's
                                          ' product check can be exercised.
                                          If towar < 0 Then e.cmbTowar.SelectedIndex = -1 Else e.cmbTowar.SelectedValue = towar
                                          e.txtIlosc.Text = ilosc
                                          e.txtCbrutto.Text = cenaBrutto
                                          e.btnOK.PerformClick()
                                          ' If OK was refused, the dialog is still alive, and
                                          ' Anuluj closes it so the modal call returns.
                                          If Not e.IsDisposed Then e.btnAnuluj.PerformClick()
                                      End Sub)
        k.btnDodaj.PerformClick()
        Pump()
    End Sub

    ' Tankowanie tab, then "do pełna" ticked.
    Private Shared Sub DoPelna(k As frmKoszty)
        k.TabControl1.SelectedTab = k.Tankowanie
        Klik(k.TabControl1)
        ' The box is unticked first, so the final click always asks for a fresh tick, whatever
        ' state the tab switch left it in.
        If k.Tank_CzyDoPelnaCheckBox.Checked Then Klik(k.Tank_CzyDoPelnaCheckBox)
        Klik(k.Tank_CzyDoPelnaCheckBox)
    End Sub

    Private Shared Function Jeden(sql As String) As DataRow
        ' Single throws unless the query returns exactly one row.
        Return Rows(sql).Cast(Of DataRow)().Single()
    End Function

    <Fact>
    Public Sub AddFuelUpWithItemsAndFullTankConsumption()
        Dim m As frmMain = StartMain(True)
        Try
            ' Litres and km since the vehicle's last full tank below 104800 km, read from the file.
            Dim ost As Integer = CInt(Jeden("SELECT Max(h.KHead_Przebieg) FROM tblKoszty_Head h JOIN tblTankowanie t ON t.KHead_Id = h.KHead_Id WHERE h.KHead_PojazdId = 1 AND h.KHead_RodzajKosztu = 1 AND t.Tank_CzyDoPelna AND h.KHead_Przebieg < 104800")(0))
            Dim k As frmKoszty = Koszt(m, 1)
            Naglowek(k, 1, 1, "104800", New Date(2026, 12, 14))
            ' Two items of 40 and 2 litres at 6.15 give 42 litres, 258.3 gross and, at the
            ' product's 23% VAT, 210 net.
            Pozycja(k, 1, "40", "6.15")
            Pozycja(k, 1, "2", "6.15")
            Assert.Equal(2, k.ListView1.Items.Count)
            DoPelna(k)
            Assert.Equal(CStr(104800 - ost), k.Tank_OdOst_IlkmTextBox.Text)
            Dim id As Integer = CInt(k.KHead_IdTextBox.Text)
            k.btnOK.PerformClick()
            Pump()

            Dim h As DataRow = Jeden("SELECT KHead_RodzajKosztu, KHead_PojazdId, date(KHead_DataKosztu), KHead_Przebieg, KHead_Kontrahent, KHead_WartNetto, KHead_WartBrutto FROM tblKoszty_Head WHERE KHead_Id = " & id)
            ' Jet returns integers as Long, so they are narrowed to Integer to compare equal with
            ' the Integer literals.
            Assert.Equal({1, 1, "2026-12-14", 104800, 1, 210D, 258.3D}, h.ItemArray.Select(Function(x) CObj(If(TypeOf x Is Long, CInt(x), x))).ToArray())
            Dim t As DataRow = Jeden("SELECT Tank_OdOst_Ilkm, Tank_SpalaniePaliwo, Tank_SpalanieKoszt, Tank_CzyDoPelna FROM tblTankowanie WHERE KHead_Id = " & id)
            Assert.Equal(104800 - ost, CInt(t(0)))
            ' Consumption is litres / km × 100, rounded to two places. The cost figure uses gross
            ' 258.3 in the same way.
            Assert.Equal(Math.Round(42 / (104800 - ost) * 100, 2), CDbl(t(1)))
            Assert.Equal(Math.Round(258.3 / (104800 - ost) * 100, 2), CDbl(t(2)))
            Assert.True(CBool(t(3)))
            ' After saving, the main list shows the new cost's id.
            Assert.Contains(m.ListView1.Items.Cast(Of ListViewItem)(), Function(i) i.Text = CStr(id))
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub AddServiceAndOtherCostWithoutFuelTab()
        Dim m As frmMain = StartMain(True)
        Try
            ' Kinds 2 and 3 have no fuel tab, and after saving they have no tblTankowanie row.
            For Each rodzaj In {2, 3}
                Dim k As frmKoszty = Koszt(m, rodzaj)
                Assert.False(k.TabControl1.TabPages.Contains(k.Tankowanie))
                Naglowek(k, 2, 3, "197000", New Date(2026, 12, 1))
                k.KHead_OpisTextBox.Text = "koszt " & rodzaj
                ' Product 8 is used for service and 9 for other cost. One unit at 123 gross gives
                ' 100 net.
                Pozycja(k, If(rodzaj = 2, 8, 9), "1", "123")
                Dim id As Integer = CInt(k.KHead_IdTextBox.Text)
                k.btnOK.PerformClick()
                Pump()
                Dim h As DataRow = Jeden("SELECT KHead_RodzajKosztu, KHead_PojazdId, KHead_Opis, KHead_WartNetto, KHead_WartBrutto FROM tblKoszty_Head WHERE KHead_Id = " & id)
                ' rodzaj is boxed, so the literal is an Object array that can be compared item by
                ' item with ItemArray.
                Assert.Equal({CObj(rodzaj), 2, "koszt " & rodzaj, 100D, 123D}, h.ItemArray)
                Assert.Equal(0, CInt(Jeden("SELECT Count(*) FROM tblTankowanie WHERE KHead_Id = " & id)(0)))
            Next
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub EditCostItemsAndFuelDataKeepsTheSameCost()
        Dim m As frmMain = StartMain(True)
        Try
            ' Cost 49: a full-tank fuel-up of vehicle 1 at 104244 km with one item.
            Dim ost As Integer = CInt(Jeden("SELECT Max(h.KHead_Przebieg) FROM tblKoszty_Head h JOIN tblTankowanie t ON t.KHead_Id = h.KHead_Id WHERE h.KHead_PojazdId = 1 AND t.Tank_CzyDoPelna AND h.KHead_Przebieg < 104244")(0))
            m.Menu_Koszty.PerformClick()
            Pump()
            m.ListView1.Items.Cast(Of ListViewItem)().Single(Function(i) i.Text = "49").Selected = True
            ' With row 49 selected in the main list, the fourth button opens that cost in
            ' frmKoszty.
            m.RadioButton4.PerformClick()
            Pump()
            Dim k As frmKoszty = AutoStatv1._0.My.Forms.frmKoszty
            Assert.Equal("49", k.KHead_IdTextBox.Text)
            Assert.Equal(1, CInt(k.cmbPojazd.SelectedValue))

            ' Edit the item: the product's VAT stays, net follows gross.
            k.ListView1.Items(0).Selected = True
            k.btnEdytuj.PerformClick()
            Pump()
            Dim e As frmKoszty_Elem = Application.OpenForms.OfType(Of frmKoszty_Elem)().Single()
            ' The VAT shown is the item's product VAT, 0.23, and it is kept through the edit.
            Assert.Equal("0.23", e.txtVAT.Text)
            e.txtIlosc.Text = "40"
            e.txtCbrutto.Text = "6.15"
            e.btnOK.PerformClick()
            Pump()
            ' A second item, then deleted again.
            Pozycja(k, 1, "1", "10")
            Assert.Equal(2, k.ListView1.Items.Count)
            ' Answer is set to Yes so the delete confirmation is accepted. That prompt is the only
            ' message checked at the end.
            Answer = DialogResult.Yes
            ' SubItems(4) holds the gross price here, so this picks the item priced 10 that was
            ' just added.
            k.ListView1.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(4).Text = "10").Selected = True
            k.btnUsun.PerformClick()
            Pump()
            Assert.Equal(1, k.ListView1.Items.Count)

            DoPelna(k)
            k.KHead_OpisTextBox.Text = "poprawione"
            ' Currency 13 has to reach the head row, which shows the edit saves head fields as
            ' well as items.
            k.cmbWaluta.SelectedValue = 13
            k.btnOK.PerformClick()
            Pump()

            Assert.Equal({CObj("poprawione"), 200D, 246D, 13}, Jeden("SELECT KHead_Opis, KHead_WartNetto, KHead_WartBrutto, KHead_Waluta FROM tblKoszty_Head WHERE KHead_Id = 49").ItemArray)
            ' Only one row has the new description, so cost 49 was updated and no copy was
            ' inserted.
            Assert.Equal(1, CInt(Jeden("SELECT Count(*) FROM tblKoszty_Head WHERE KHead_Opis = 'poprawione'")(0)))
            ' 6.15 / 1.23 gives a net price of 5, and 40 litres give 200 net and 246 gross.
            Assert.Equal({CObj(5D), 40.0, 6.15D, 200D, 246D, 0.23}, Jeden("SELECT KElem_Cnetto, KElem_Ilosc, KElem_Cbrutto, KElem_WNetto, KElem_WBrutto, KElem_VAT FROM tblKoszty_Elem WHERE KElem_KHead_Id = 49").ItemArray)
            Dim t As DataRow = Jeden("SELECT Tank_OdOst_Ilkm, Tank_SpalaniePaliwo FROM tblTankowanie WHERE KHead_Id = 49")
            Assert.Equal(104244 - ost, CInt(t(0)))
            Assert.Equal(Math.Round(40 / (104244 - ost) * 100, 2), CDbl(t(1)))
            Assert.Contains("Czy napewno chcesz usnąć wybrany wpis?", Assert.Single(Messages))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub SplitButtonsOpenVehicleContractorAndProductForms()
        Dim m As frmMain = StartMain(True)
        Try
            Dim k As frmKoszty = Koszt(m, 1)
            ' A vehicle must be chosen before the split button's edit item, which opens that
            ' vehicle's card.
            k.cmbPojazd.SelectedValue = 2
            k.EdytujPojazdToolStripMenuItem.PerformClick()
            Pump()
            Assert.True(AutoStatv1._0.My.Forms.frm_Kartoteki_Pojazdy.Visible)
            k.DodajKontrahentaToolStripMenuItem.PerformClick()
            Pump()
            Assert.True(AutoStatv1._0.My.Forms.frm_Kartoteki_Kontakty.Visible)
            k.cmbKontrahent.SelectedValue = 1
            Dim towary As Boolean
            ' The product card is opened from inside the modal item dialog. Its visibility is
            ' captured in the callback while the dialog is open and asserted after the dialog
            ' returns.
            GdyOtwarty(Of frmKoszty_Elem)(Sub(e)
                                              e.DodajTowarToolStripMenuItem.PerformClick()
                                              Pump()
                                              towary = AutoStatv1._0.My.Forms.frm_Kartoteki_Towary.Visible
                                          End Sub)
            k.btnDodaj.PerformClick()
            Pump()
            Assert.True(towary)
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub CostFormsCheckWhatTheUserMissed()
        Dim m As frmMain = StartMain(True)
        Try
            Dim k As frmKoszty = Koszt(m, 1)
            ' The steps trigger the checks in turn: no vehicle, no contractor, empty product, full
            ' tank without mileage, then cancel with changed items.
            k.btnDodaj.PerformClick()
            k.cmbPojazd.SelectedValue = 1
            k.btnDodaj.PerformClick()
            k.cmbKontrahent.SelectedValue = 1
            Pozycja(k, -1, "1", "1")
            Assert.Equal(0, k.ListView1.Items.Count)
            DoPelna(k)
            ' The tick is refused because no mileage was entered.
            Assert.False(k.Tank_CzyDoPelnaCheckBox.Checked)
            ' Cancel is refused because the item data changed, and the form says to save first.
            k.btnAnuluj.PerformClick()
            Pump()
            Dim teksty = {"Najpierw wybierz pojazd", "Najpierw wybierz kontrahenta", "Wybierz towar aby zapisć", "Podaj przebieg",
                          "Dane podrzędne zostały zmienione. Należy wybrać zapisz aby zamknąć formularz"}
            ' The number and order of messages must match exactly, one per check.
            Assert.Equal(teksty.Length, Messages.Count)
            For i = 0 To teksty.Length - 1
                Assert.Contains(teksty(i), Messages(i))
            Next
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub NewEmptyFileFullTankGivesConsumptionSinceTheLastFullTankOrElseTheLastFill()
        Dim m As frmMain = StartMain(False)
        Try
            ' The empty file gets two vehicles using fuel 1 and one contractor. The fuel-ups below
            ' refer to them as vehicles 1 and 2 and contractor 1.
            Dim p As DataSet = clsData.DataModule.AddPojazdy()
            p.Tables(0).Rows(0)("Pojazd_NrRej") = "KR 1111"
            p.Tables(0).Rows(0)("Pojazd_Paliwo_Dom") = 1
            clsData.DataModule.SavePojazdy(p)
            Dim f As DataSet = clsData.DataModule.AddKontakt()
            f.Tables(0).Rows(0)("Kntkt_NazwaKrotka") = "Stacja"
            f.Tables(0).Rows(0)("Kntkt_CzyFirma") = True
            clsData.DataModule.SaveKontakt(f)

            p = clsData.DataModule.AddPojazdy()
            p.Tables(0).Rows(0)("Pojazd_NrRej") = "KR 2222"
            p.Tables(0).Rows(0)("Pojazd_Paliwo_Dom") = 1
            clsData.DataModule.SavePojazdy(p)

            ' Vehicle 2's first fill is not a full tank: its first full tank counts from that fill.
            For Each tank In {New With {.P = 1, .Km = "1000", .L = "40", .D = 1, .Pelny = True}, New With {.P = 1, .Km = "1500", .L = "35", .D = 8, .Pelny = True},
                              New With {.P = 2, .Km = "2000", .L = "40", .D = 2, .Pelny = False}, New With {.P = 2, .Km = "2600", .L = "30", .D = 9, .Pelny = True}}
                ' Each fill opens its own cost form, fills it and saves it, in rising mileage per
                ' vehicle.
                Dim k As frmKoszty = Koszt(m, 1)
                Naglowek(k, tank.P, 1, tank.Km, New Date(2026, 12, tank.D))
                Pozycja(k, 1, tank.L, "6")
                If tank.Pelny Then DoPelna(k)
                k.btnOK.PerformClick()
                Pump()
            Next
            Dim t As DataRow = Jeden("SELECT Tank_OdOst_Ilkm, Tank_SpalaniePaliwo, Tank_SpalanieKoszt FROM tblTankowanie t JOIN tblKoszty_Head h ON h.KHead_Id = t.KHead_Id WHERE h.KHead_Przebieg = 1500")
            ' Vehicle 1 drove 1500 - 1000 = 500 km. 35 l gives 7.0 per 100 km, and 35 × 6 = 210
            ' gives 42.0 per 100 km.
            Assert.Equal({CObj(500), 7.0, 42.0}, t.ItemArray)
            t = Jeden("SELECT Tank_OdOst_Ilkm, Tank_SpalaniePaliwo, Tank_SpalanieKoszt FROM tblTankowanie t JOIN tblKoszty_Head h ON h.KHead_Id = t.KHead_Id WHERE h.KHead_Przebieg = 2600")
            ' Vehicle 2 counts 600 km from its non-full fill at 2000 km. 30 l gives 5.0, and 180
            ' gives 30.0.
            Assert.Equal({CObj(600), 5.0, 30.0}, t.ItemArray)
            Assert.Equal(4, m.ListView1.Items.Count)
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub ItemNetIsGrossOverOnePlusVat()
        NewDataFile(True)
        Using e As New frmKoszty_Elem
            e.txtIlosc.Text = "3"
            e.txtCbrutto.Text = "123"
            e.txtVAT.Text = "0.23"
            ' Example: 3 × 123 = 369 gross value, 123 / 1.23 = 100 net price, and 3 × 100 = 300
            ' net value.
            e.Oblicz_WartBrutto()
            e.Oblicz_CenaNetto()
            e.Oblicz_WartNetto()
            Assert.Equal({"369", "100", "300"}, {e.txtWBrutto.Text, e.txtCnetto.Text, e.txtWNetto.Text})
        End Using
    End Sub

End Class
