' PokazModul switches the main form to one named module by first clearing everything and then
' turning on only what that module needs. It hides all panels through UkryjPanele and blanks and
' hides the eight shared radio buttons. The matching Case then relabels a subset of those buttons
' as the module's actions and fills its list, tree or chart. It also shows the matching left,
' right and footer panels and sets the header image and label. The module name is kept in
' ZaladowanyModul, and for "Statystyki" the sub-module name is also kept in ZaladowanyPodModul,
' where it picks either a category menu or a chart page drawn by PokazWykres(1).
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Drawing.Drawing2D


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' NazwaModulu is matched against the Case strings with no Case Else, so an unknown name leaves
    ''' every panel and radio button hidden and keeps ZaladowanyModul and lblTop from the previous
    ''' call. NazwaPodModulu is read only under "Statystyki" and defaults to "", which selects the
    ''' statistics category menu.
    ''' </summary>
    Public Sub PokazModul(ByVal NazwaModulu As String, Optional ByVal NazwaPodModulu As String = "")
        ' Hiding all panels first means only panels switched on by the chosen Case stay visible;
        ' without it the previous module's list or footer would remain on screen underneath.
        UkryjPanele()
        ' All eight radio buttons are reset to empty, hidden text before each Case re-enables the
        ' ones it uses. For example, "Przypomnienia" turns on buttons 1 to 3, so buttons 4 to 8
        ' stay hidden even if the previous module used them.
        RadioButton1.Text = "" : RadioButton1.Visible = False
        RadioButton2.Text = "" : RadioButton2.Visible = False
        RadioButton3.Text = "" : RadioButton3.Visible = False
        RadioButton4.Text = "" : RadioButton4.Visible = False
        RadioButton5.Text = "" : RadioButton5.Visible = False
        RadioButton6.Text = "" : RadioButton6.Visible = False
        RadioButton7.Text = "" : RadioButton7.Visible = False
        RadioButton8.Text = "" : RadioButton8.Visible = False
        Select Case NazwaModulu
            ' The home page runs its three refresh routines before making its panels visible, so
            ' the left, right and footer start panels appear already filled. No radio buttons are
            ' relabelled here, so all eight stay hidden.
            Case "Strona główna"
                PrzypomnieniaAktualizuj()
                LVStart_wypelnij()
                CzartStart()
                PanelMain_Lewy_Start.Visible = True
                PanelMain_Prawy_Start.Visible = True
                PanelMain_Stopka_Start.Visible = True
                PictureBox_Top.Image = My.Resources.Menu_Start
                ' ZaladowanyModul is assigned before lblTop reads it, in this and every other
                ' top-level Case, so the header always shows the name just stored.
                ZaladowanyModul = NazwaModulu
                lblTop.Text = ZaladowanyModul

            ' The costs module exposes five actions, the most of any list-based module, using
            ' buttons 1 to 5.
            Case "Koszty"
                RadioButton1.Text = "Dodaj tankowanie" : RadioButton1.Visible = True
                RadioButton2.Text = "Dodaj serwisowanie" : RadioButton2.Visible = True
                RadioButton3.Text = "Dodaj koszt" : RadioButton3.Visible = True
                RadioButton4.Text = "Edytuj" : RadioButton4.Visible = True
                RadioButton5.Text = "Usuń" : RadioButton5.Visible = True
                PanelMain_Lewy_Radio.Visible = True
                ' LVwypelnij receives the same string that selected this Case, so the Case labels
                ' here must stay identical to the names LVwypelnij recognises.
                LVwypelnij(NazwaModulu)
                PanelMain_Prawy_LV.Visible = True
                PanelMain_Stopka_Koszty.Visible = True

                ZaladowanyModul = NazwaModulu

                PictureBox_Top.Image = My.Resources.Menu_Koszty
                lblTop.Text = ZaladowanyModul

            Case "Przypomnienia"
                RadioButton1.Text = "Dodaj przypomnienie" : RadioButton1.Visible = True
                RadioButton2.Text = "Edytuj przypomnienie" : RadioButton2.Visible = True
                RadioButton3.Text = "Usuń przypomnienie" : RadioButton3.Visible = True
                PanelMain_Lewy_Radio.Visible = True
                LVwypelnij(NazwaModulu)
                PanelMain_Prawy_LV.Visible = True
                PanelMain_Stopka_Przypomnienia.Visible = True
                PictureBox_Top.Image = My.Resources.Menu_Przypomnienia
                ZaladowanyModul = NazwaModulu
                lblTop.Text = ZaladowanyModul

            ' The tyre-change module reuses the reminders footer PanelMain_Stopka_Przypomnienia
            ' and the same header icon as "Opony".
            Case "Zmiany opon"
                RadioButton1.Text = "Dodaj zmianę opon" : RadioButton1.Visible = True
                RadioButton2.Text = "Edytuj zmianę opon" : RadioButton2.Visible = True
                RadioButton3.Text = "Usuń zmianę opon" : RadioButton3.Visible = True
                PanelMain_Lewy_Radio.Visible = True
                PictureBox_Top.Image = My.Resources.Menu_Opony48
                LVwypelnij(NazwaModulu)
                PanelMain_Prawy_LV.Visible = True
                PanelMain_Stopka_Przypomnienia.Visible = True

                ZaladowanyModul = NazwaModulu
                lblTop.Text = ZaladowanyModul

            ' The registers entry fills no list; it only shows PanelMain_Prawy_Kartoteki and seven
            ' buttons. Those buttons carry the exact names of the later Cases "Pojazdy",
            ' "Kontrahenci", "Osoby", "Towary", "Kategorie", "Opony" and "Grupy".
            Case "Kartoteki"
                RadioButton1.Text = "Pojazdy" : RadioButton1.Visible = True
                RadioButton2.Text = "Kontrahenci" : RadioButton2.Visible = True
                RadioButton3.Text = "Osoby" : RadioButton3.Visible = True
                RadioButton4.Text = "Towary" : RadioButton4.Visible = True
                RadioButton5.Text = "Kategorie" : RadioButton5.Visible = True
                RadioButton6.Text = "Opony" : RadioButton6.Visible = True
                RadioButton7.Text = "Grupy" : RadioButton7.Visible = True
                PanelMain_Lewy_Radio.Visible = True
                PanelMain_Prawy_Kartoteki.Visible = True
                PictureBox_Top.Image = My.Resources.Menu_Folder48
                ZaladowanyModul = NazwaModulu
                lblTop.Text = ZaladowanyModul

            ' "Kontrahenci" and "Osoby" both show the same footer panel,
            ' PanelMain_Stopka_KartKontakty.
            Case "Kontrahenci"
                RadioButton1.Text = "Dodaj kontrahenta" : RadioButton1.Visible = True
                RadioButton2.Text = "Edytuj kontrahenta" : RadioButton2.Visible = True
                RadioButton3.Text = "Usuń kontrahenta" : RadioButton3.Visible = True
                PanelMain_Lewy_Radio.Visible = True
                LVwypelnij(NazwaModulu)
                PanelMain_Prawy_LV.Visible = True
                PanelMain_Stopka_KartKontakty.Visible = True
                PictureBox_Top.Image = My.Resources.Kartoteki_Firmy

                ZaladowanyModul = NazwaModulu
                lblTop.Text = ZaladowanyModul

            Case "Osoby"
                RadioButton1.Text = "Dodaj osobę" : RadioButton1.Visible = True
                RadioButton2.Text = "Edytuj osobę" : RadioButton2.Visible = True
                RadioButton3.Text = "Usuń osobę" : RadioButton3.Visible = True
                PanelMain_Lewy_Radio.Visible = True

                LVwypelnij(NazwaModulu)
                PanelMain_Prawy_LV.Visible = True
                PanelMain_Stopka_KartKontakty.Visible = True
                PictureBox_Top.Image = My.Resources.Kartoteki_Osoby

                ZaladowanyModul = NazwaModulu
                lblTop.Text = ZaladowanyModul

            Case "Pojazdy"
                RadioButton1.Text = "Dodaj pojazd" : RadioButton1.Visible = True
                RadioButton2.Text = "Edytuj pojazd" : RadioButton2.Visible = True
                RadioButton3.Text = "Usuń pojazd" : RadioButton3.Visible = True
                PanelMain_Lewy_Radio.Visible = True

                LVwypelnij(NazwaModulu)
                PanelMain_Prawy_LV.Visible = True
                PanelMain_Stopka_KartPojazdy.Visible = True
                PictureBox_Top.Image = My.Resources.Kartoteki_Pojazdy
                ZaladowanyModul = NazwaModulu
                lblTop.Text = ZaladowanyModul

            Case "Towary"
                RadioButton1.Text = "Dodaj towar" : RadioButton1.Visible = True
                RadioButton2.Text = "Edytuj towar" : RadioButton2.Visible = True
                RadioButton3.Text = "Usuń towar" : RadioButton3.Visible = True

                PanelMain_Lewy_Radio.Visible = True

                LVwypelnij(NazwaModulu)
                PanelMain_Prawy_LV.Visible = True
                PanelMain_Stopka_KartTowary.Visible = True
                PictureBox_Top.Image = My.Resources.Kartoteki_Towary

                ZaladowanyModul = NazwaModulu
                lblTop.Text = ZaladowanyModul

            Case "Opony"
                RadioButton1.Text = "Dodaj oponę" : RadioButton1.Visible = True
                RadioButton2.Text = "Edytuj oponę" : RadioButton2.Visible = True
                RadioButton3.Text = "Usuń oponę" : RadioButton3.Visible = True
                PanelMain_Lewy_Radio.Visible = True
                LVwypelnij(NazwaModulu)
                PanelMain_Prawy_LV.Visible = True
                PictureBox_Top.Image = My.Resources.Menu_Opony48
                PanelMain_Stopka_Opony.Visible = True
                ZaladowanyModul = NazwaModulu
                lblTop.Text = ZaladowanyModul

            ' Categories are shown in a tree rather than a list, so this Case calls AddNodes
            ' instead of LVwypelnij and shows PanelMain_Prawy_TreeView. It reuses the start
            ' footer.
            Case "Kategorie"
                RadioButton1.Text = "Dodaj nową kategorię" : RadioButton1.Visible = True
                RadioButton2.Text = "Edytuj kategorię" : RadioButton2.Visible = True
                RadioButton3.Text = "Usuń kategorię" : RadioButton3.Visible = True
                PanelMain_Lewy_Radio.Visible = True
                AddNodes()

                PanelMain_Prawy_TreeView.Visible = True
                PictureBox_Top.Image = My.Resources.Kategorie
                PanelMain_Stopka_Start.Visible = True
                ZaladowanyModul = NazwaModulu
                lblTop.Text = ZaladowanyModul

            ' Groups use the common list panel, the start footer and the same folder icon as the
            ' registers menu.
            Case "Grupy"
                RadioButton1.Text = "Dodaj nową grupę" : RadioButton1.Visible = True
                RadioButton2.Text = "Edytuj grupę" : RadioButton2.Visible = True
                RadioButton3.Text = "Usuń grupę" : RadioButton3.Visible = True
                PanelMain_Lewy_Radio.Visible = True
                LVwypelnij(NazwaModulu)

                PanelMain_Prawy_LV.Visible = True
                PanelMain_Stopka_Start.Visible = True
                PictureBox_Top.Image = My.Resources.Menu_Folder48

                ZaladowanyModul = NazwaModulu
                lblTop.Text = ZaladowanyModul


            ' Statistics dispatches a second time on NazwaPodModulu. A sub-module name that
            ' matches none of the inner Cases leaves everything hidden and leaves both
            ' ZaladowanyModul and ZaladowanyPodModul unchanged.
            Case "Statystyki"
                Select Case NazwaPodModulu
                    ' The empty sub-module is the statistics category menu, and its five button
                    ' labels equal the inner Case names below. Storing "" in ZaladowanyPodModul
                    ' clears any chart page that was loaded before. This is the only statistics
                    ' branch that sets PictureBox_Top, so the chart pages keep whatever header
                    ' image was last set.
                    Case ""
                        RadioButton1.Text = "Tankowanie" : RadioButton1.Visible = True
                        RadioButton2.Text = "Spalanie" : RadioButton2.Visible = True
                        RadioButton3.Text = "Koszty" : RadioButton3.Visible = True
                        RadioButton4.Text = "Pojazdy" : RadioButton4.Visible = True
                        RadioButton5.Text = "Kierowcy" : RadioButton5.Visible = True
                        PictureBox_Top.Image = My.Resources.Menu_Stat
                        PanelMain_Lewy_Radio.Visible = True
                        PanelMain_Prawy_Statystyka.Visible = True
                        ZaladowanyModul = NazwaModulu
                        ZaladowanyPodModul = NazwaPodModulu
                        lblTop.Text = ZaladowanyModul

                    ' Each chart page relabels the buttons as chart variants and shows the chart
                    ' and chart footer panels. It stores both names and calls PokazWykres last,
                    ' with the same argument 1 on all five pages.
                    Case "Tankowanie"
                        RadioButton1.Text = "miesięcznie suma" : RadioButton1.Visible = True
                        RadioButton2.Text = "wg pojazdów" : RadioButton2.Visible = True
                        RadioButton3.Text = "wg kierowców" : RadioButton3.Visible = True
                        RadioButton4.Text = "wg paliwa" : RadioButton4.Visible = True
                        RadioButton5.Text = "wg kategorii" : RadioButton5.Visible = True
                        RadioButton6.Text = "wg stacji paliw" : RadioButton6.Visible = True
                        PanelMain_Lewy_Radio.Visible = True
                        PanelMain_Prawy_Wykres.Visible = True
                        PanelMain_Stopka_Wykresy.Visible = True
                        ZaladowanyModul = NazwaModulu
                        ZaladowanyPodModul = NazwaPodModulu
                        ' Tracing PokazModul("Statystyki", "Tankowanie"): ZaladowanyModul becomes
                        ' "Statystyki", ZaladowanyPodModul becomes "Tankowanie", and lblTop reads
                        ' "Statystyki - Tankowanie".
                        lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul
                        PokazWykres(1)

                    Case "Spalanie"
                        RadioButton1.Text = "ciągłe ilość" : RadioButton1.Visible = True
                        RadioButton2.Text = "ciągłe wartość" : RadioButton2.Visible = True
                        RadioButton3.Text = "miesięcznie ilość" : RadioButton3.Visible = True
                        RadioButton4.Text = "miesięcznie wartość" : RadioButton4.Visible = True
                        PanelMain_Lewy_Radio.Visible = True
                        PanelMain_Prawy_Wykres.Visible = True
                        PanelMain_Stopka_Wykresy.Visible = True
                        ZaladowanyModul = NazwaModulu
                        ZaladowanyPodModul = NazwaPodModulu
                        lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul
                        PokazWykres(1)

                    ' This inner "Koszty" is reached only with NazwaModulu "Statystyki".
                    ' PokazModul("Koszty") alone goes to the top-level costs list instead.
                    Case "Koszty"
                        RadioButton1.Text = "sumarycznie" : RadioButton1.Visible = True
                        RadioButton2.Text = "miesięcznie suma" : RadioButton2.Visible = True
                        RadioButton3.Text = "rocznie wg typu" : RadioButton3.Visible = True
                        PanelMain_Lewy_Radio.Visible = True
                        PanelMain_Prawy_Wykres.Visible = True
                        PanelMain_Stopka_Wykresy.Visible = True

                        ZaladowanyModul = NazwaModulu
                        ZaladowanyPodModul = NazwaPodModulu

                        lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul
                        PokazWykres(1)

                    ' The vehicle and driver chart pages offer the same two button labels, yearly
                    ' and monthly mileage, and differ only in the sub-module name stored and
                    ' shown.
                    Case "Pojazdy"
                        RadioButton1.Text = "przebiegi roczne" : RadioButton1.Visible = True
                        RadioButton2.Text = "przebiegi miesięczne" : RadioButton2.Visible = True
                        PanelMain_Lewy_Radio.Visible = True
                        PanelMain_Prawy_Wykres.Visible = True
                        PanelMain_Stopka_Wykresy.Visible = True

                        ZaladowanyModul = NazwaModulu
                        ZaladowanyPodModul = NazwaPodModulu

                        lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul
                        PokazWykres(1)

                    Case "Kierowcy"
                        RadioButton1.Text = "przebiegi roczne" : RadioButton1.Visible = True
                        RadioButton2.Text = "przebiegi miesięczne" : RadioButton2.Visible = True
                        PanelMain_Lewy_Radio.Visible = True
                        PanelMain_Prawy_Wykres.Visible = True
                        PanelMain_Stopka_Wykresy.Visible = True

                        ZaladowanyModul = NazwaModulu
                        ZaladowanyPodModul = NazwaPodModulu

                        lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul
                        PokazWykres(1)
                End Select

            ' "test" only records the name and sets the header label; it shows no panel and leaves
            ' all radio buttons hidden.
            Case "test"
                ZaladowanyModul = NazwaModulu
                lblTop.Text = ZaladowanyModul

        End Select

    End Sub

End Class
