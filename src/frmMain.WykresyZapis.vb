' Builds the statistics charts on the main form from the database, saves an on-screen control as a
' PNG image, and hides the form's side and footer panels. PokazWykres2 picks one SQL query, a
' caption and a chart style from the loaded submodule name and a chart number. It fills a DataSet
' through OleDb and turns every column after the first into a series of Chart1, with the first
' column giving the X values. Crosstab queries (TRANSFORM … PIVOT) spread one value per vehicle,
' driver, category or year across columns, so the same loop draws one series per pivot value.
' ZapiszWykres reads the control's pixels straight from the screen, so the control must be shown
' and uncovered when it runs. UkryjPanele docks each listed panel to fill and hides it, leaving
' the caller to show the one it needs.
Imports System.IO
Imports System.Data
Imports System.Data.DataTable
Imports System.Data.OleDb
Imports AutoStatv1._0.clsData

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' KtoryWykres is the chart number within the submodule held in ZaladowanyPodModul. Each
    ''' (submodule, number) pair that has a query sets sSQL_Kwerenda, lblTop and the chart settings.
    ''' Any other pair leaves the query unset, and the method stops before it runs anything.
    ''' </summary>
    Private Sub PokazWykres2(ByVal KtoryWykres As Integer)
        '***********************************************************
        'Wskazanie BD
        '***********************************************************
        Dim conn As System.Data.OleDb.OleDbConnection = DataModule.GetConnection()

        '***********************************************************
        'Wskazanie zapytania
        '***********************************************************
        Dim sSQL_Kwerenda As String
        ' This holds the index of the last series to add, which is the column count minus 2. The
        ' first column is the X axis, and the loop below runs from 0.
        Dim iIloscKolumn_Dane As Integer
        ' This starts True, and nothing in this method changes it, so every series added below
        ' shows in the legend.
        Dim bLegenda_Widoczna As Boolean = True
        Dim bWykres3D As Boolean
        ' The default of 0 means AxisX.Interval falls back to 1, which labels every category. Only
        ' the two continuous-consumption charts set it to 10.
        Dim iGrupowanie As Integer

        '***********************************************************
        'Zasilenie wykresu
        '***********************************************************
        Dim da As OleDbDataAdapter
        Dim ds As New DataSet
        ' This holds the series type that the loop applies to every series. It is reset to Column
        ' for each call, and the chosen case can override it.
        Dim TypWykresu As DataVisualization.Charting.SeriesChartType

        '***********************************************************
        'Grupowanie elementów
        '***********************************************************
        With Me.Chart1
            Dim counter As Integer
            ' These defaults hold for any case that does not set its own type or 3D flag. For
            ' example, Tankowanie charts 2, 3, 5 and 6 stay as columns without 3D.
            TypWykresu = DataVisualization.Charting.SeriesChartType.Column
            bLegenda_Widoczna = True
            bWykres3D = False

            ' The submodule name must match one of these strings exactly. Otherwise no query is
            ' chosen and the empty-query message is shown.
            Select Case ZaladowanyPodModul
                Case "Tankowanie"
                    '**************************************************************
                    'Tankowanie - wartość
                    '**************************************************************
                    Select Case KtoryWykres
                        Case 1
                            ' This gives a monthly total of rounded element gross values for
                            ' headers whose KHead_RodzajKosztu is 1. The filter sits in HAVING, so
                            ' that column also has to appear in GROUP BY. Year and Month are
                            ' grouped too, so the ORDER BY can sort newest month first, which the
                            ' month-name label alone could not.
                            sSQL_Kwerenda = "SELECT Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]) AS Okres, Sum(Round([KElem_WBrutto],0)) AS Wart" & _
                                " FROM tblKoszty_Head INNER JOIN tblKoszty_Elem ON tblKoszty_Head.KHead_Id = tblKoszty_Elem.KElem_KHead_Id" & _
                                " GROUP BY Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]), tblKoszty_Head.KHead_RodzajKosztu, Year([KHead_DataKosztu]), Month([KHead_DataKosztu])" & _
                                " HAVING (((tblKoszty_Head.KHead_RodzajKosztu)=1))" & _
                                " ORDER BY Year([KHead_DataKosztu]) DESC , Month([KHead_DataKosztu]) DESC;"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - miesięcznie suma"
                            ' One line series is drawn over the month labels, because this
                            ' two-column result yields a single series.
                            TypWykresu = DataVisualization.Charting.SeriesChartType.Line
                        ' This is a crosstab with one column per registration number, so each
                        ' vehicle becomes its own column series. A vehicle with no cost in a month
                        ' gets an empty cell for that month.
                        Case 2
                            '**************************************************************
                            'Tankowanie => wartość zl na pojazd
                            '**************************************************************
                            sSQL_Kwerenda = "TRANSFORM Sum(tblKoszty_Elem.KElem_WBrutto) AS Wart" & _
                                " SELECT Format([KHead_DataKosztu],'mmm') & '- ' & Year([KHead_DataKosztu]) AS Okres" & _
                                " FROM tblPojazdy INNER JOIN (tblKoszty_Elem INNER JOIN tblKoszty_Head ON tblKoszty_Elem.KElem_KHead_Id=tblKoszty_Head.KHead_Id) ON tblPojazdy.Pojazd_Id=tblKoszty_Head.KHead_PojazdId" & _
                                " WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1))" & _
                                " GROUP BY Format([KHead_DataKosztu],'mmm') & '- ' & Year([KHead_DataKosztu]), Year([KHead_DataKosztu]), Month([KHead_DataKosztu])" & _
                                " ORDER BY Year([KHead_DataKosztu]) DESC, Month([KHead_DataKosztu]) DESC" & _
                                " PIVOT tblPojazdy.Pojazd_NrRej;"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - według pojazdów"
                        ' The cost headers are RIGHT JOINed to contacts, so a header with no
                        ' matching driver has a Null name. The IIf in PIVOT gathers those headers
                        ' under the fixed 'Brak kierowcy' column instead of a Null heading.
                        Case 3
                            '**************************************************************
                            'Tankowanie => wartość zl na kierowce
                            '**************************************************************
                            sSQL_Kwerenda = "TRANSFORM Sum(Round([KHead_WartBrutto])) AS Wartość" & _
                                " SELECT Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]) AS Okres" & _
                                " FROM tblKontakty RIGHT JOIN tblKoszty_Head ON tblKontakty.Kontakt_Id = tblKoszty_Head.KHead_Kierowca" & _
                                " WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1))" & _
                                " GROUP BY tblKoszty_Head.KHead_RodzajKosztu, Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]), Year([KHead_DataKosztu]), Month([KHead_DataKosztu])" & _
                                " ORDER BY Year([KHead_DataKosztu]) DESC , Month([KHead_DataKosztu]) DESC " & _
                                " PIVOT IIf(IsNull([Kntkt_NazwaKrotka]),'Brak kierowcy',[Kntkt_NazwaKrotka]);"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - według kierowców"

                        ' Fuel totals are summed per product name and sorted largest first. A pie
                        ' with 3D enabled is drawn, and this is the only case in the method that
                        ' sets bWykres3D.
                        Case 4
                            '**************************************************************
                            'Tankowanie => podział wartociowy według paliwa
                            '**************************************************************
                            sSQL_Kwerenda = "SELECT tblTowary.Towar_Nazwa AS Paliwo, Sum(Round([KElem_WBrutto])) AS Wartość" & _
                                " FROM (tblKontakty RIGHT JOIN tblKoszty_Head ON tblKontakty.Kontakt_Id = tblKoszty_Head.KHead_Kierowca) INNER JOIN (tblKoszty_Elem INNER JOIN tblTowary ON tblKoszty_Elem.KElem_Towar = tblTowary.Towar_Id) ON tblKoszty_Head.KHead_Id = tblKoszty_Elem.KElem_KHead_Id" & _
                                " WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1))" & _
                                " GROUP BY tblTowary.Towar_Nazwa" & _
                                " ORDER BY Sum(Round([KElem_WBrutto])) DESC;"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - według paliwa"
                            TypWykresu = DataVisualization.Charting.SeriesChartType.Pie
                            bWykres3D = True

                        ' Rows are years and columns are cost categories. The LEFT JOIN keeps
                        ' headers without a category, and the IIf places them under 'Brak
                        ' kategorii', so no row is dropped for a missing category.
                        Case 5
                            '**************************************************************
                            'Tankowanie => wartosc  w latach w PLN wg kategorii
                            '**************************************************************
                            sSQL_Kwerenda = "TRANSFORM Sum(tblKoszty_Head.KHead_WartBrutto) AS SumaOfKHead_WartBrutto" & _
                                " SELECT Year([KHead_DataKosztu]) AS Rok" & _
                                " FROM (tblKontakty RIGHT JOIN tblKoszty_Head ON tblKontakty.Kontakt_Id = tblKoszty_Head.KHead_Kierowca) LEFT JOIN tblKategorieKosztow ON tblKoszty_Head.KHead_KategoriaKosztu = tblKategorieKosztow.IdKatKoszt" & _
                                " WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1))" & _
                                " GROUP BY Year([KHead_DataKosztu])" & _
                                " ORDER BY Year([KHead_DataKosztu]) DESC " & _
                                " PIVOT IIf(IsNull([NazwaKategorii]),'Brak kategorii',[NazwaKategorii]);"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - według kategorii"

                        ' The pivot is turned around here: rows are stations, taken from the
                        ' second tblKontakty alias joined on KHead_Kontrahent, and columns are
                        ' years. As a result, each year becomes a series and stations run along
                        ' the X axis. The INNER JOIN leaves out headers with no matching
                        ' contractor.
                        Case 6
                            '**************************************************************
                            'Tankowanie - wartość zl na stację
                            '**************************************************************
                            sSQL_Kwerenda = "TRANSFORM Sum(tblKoszty_Head.KHead_WartBrutto) AS Wartość" & _
                                " SELECT tblKontakty_1.Kntkt_NazwaKrotka AS Stacja" & _
                                " FROM (tblKontakty RIGHT JOIN tblKoszty_Head ON tblKontakty.Kontakt_Id = tblKoszty_Head.KHead_Kierowca) INNER JOIN tblKontakty AS tblKontakty_1 ON tblKoszty_Head.KHead_Kontrahent = tblKontakty_1.Kontakt_Id" & _
                                " WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1))" & _
                                " GROUP BY tblKontakty_1.Kntkt_NazwaKrotka" & _
                                " ORDER BY tblKontakty_1.Kntkt_NazwaKrotka" & _
                                " PIVOT Year([KHead_DataKosztu]);"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - według stacji"


                        ' An unknown Tankowanie chart number leaves the query unset, which leads
                        ' to the message and the early exit below.
                        Case Else
                    End Select

                Case "Spalanie"
                    '**************************************************************
                    'Spalanie ciągłe
                    '**************************************************************
                    Select Case KtoryWykres
                        Case 1
                            ' This charts consumption per fill-up date for one fixed registration
                            ' string, using only full-tank fill-ups (Tank_CzyDoPelna = True).
                            ' First() takes one consumption value per date and vehicle pivot cell.
                            sSQL_Kwerenda = "TRANSFORM First(tblTankowanie.Tank_SpalaniePaliwo) AS PierwszyOfTank_SpalaniePaliwo" & _
                                " SELECT tblKoszty_Head.KHead_DataKosztu" & _
                                " FROM ((tblPojazdy INNER JOIN tblKoszty_Head ON tblPojazdy.Pojazd_Id = tblKoszty_Head.KHead_PojazdId) INNER JOIN tblKoszty_Elem ON tblKoszty_Head.KHead_Id = tblKoszty_Elem.KElem_KHead_Id) INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id" & _
                                " WHERE (((tblPojazdy.Pojazd_NrRej) Like 'XYZ 11AA') AND ((tblTankowanie.Tank_CzyDoPelna)=True))" & _
                                " GROUP BY tblTankowanie.Tank_CzyDoPelna, tblKoszty_Head.KHead_DataKosztu" & _
                                " PIVOT tblPojazdy.Pojazd_NrRej;"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - spalanie ciągłe ilość l/100km"
                            TypWykresu = DataVisualization.Charting.SeriesChartType.Line
                            ' With one point per fill-up date, the X axis gets crowded, so an
                            ' interval of 10 labels only every tenth category.
                            iGrupowanie = 10
                        Case 2
                            ' This is the same query shape as chart 1, with a different fixed
                            ' registration string and a different caption.
                            sSQL_Kwerenda = "TRANSFORM First(tblTankowanie.Tank_SpalaniePaliwo) AS PierwszyOfTank_SpalaniePaliwo" & _
                                " SELECT tblKoszty_Head.KHead_DataKosztu" & _
                                " FROM ((tblPojazdy INNER JOIN tblKoszty_Head ON tblPojazdy.Pojazd_Id = tblKoszty_Head.KHead_PojazdId) INNER JOIN tblKoszty_Elem ON tblKoszty_Head.KHead_Id = tblKoszty_Elem.KElem_KHead_Id) INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id" & _
                                " WHERE (((tblPojazdy.Pojazd_NrRej) Like 'XYZ 22BB') AND ((tblTankowanie.Tank_CzyDoPelna)=True))" & _
                                " GROUP BY tblTankowanie.Tank_CzyDoPelna, tblKoszty_Head.KHead_DataKosztu" & _
                                " PIVOT tblPojazdy.Pojazd_NrRej;"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - spalanie ciągłe wartość zł/100km"
                            TypWykresu = DataVisualization.Charting.SeriesChartType.Line
                            iGrupowanie = 10

                        ' Each full-tank fill-up gives litres per 100 km as quantity divided by
                        ' distance over 100. For example, 45 l over 600 km gives 45 / 6 = 7.5.
                        ' These values are averaged per month and vehicle and rounded to 2 places.
                        ' The months are sorted oldest first, unlike the Tankowanie charts.
                        Case 3
                            '**************************************************************
                            'Spalanie miesięczne - ilościowe na paliwo
                            '**************************************************************

                            sSQL_Kwerenda = "TRANSFORM Round(Avg([KElem_Ilosc]/([Tank_OdOst_Ilkm]/100)),2) AS Wyr1" & _
                                " SELECT Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]) AS Okres" & _
                                " FROM ((tblPojazdy INNER JOIN tblKoszty_Head ON tblPojazdy.Pojazd_Id = tblKoszty_Head.KHead_PojazdId) INNER JOIN tblKoszty_Elem ON tblKoszty_Head.KHead_Id = tblKoszty_Elem.KElem_KHead_Id) INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id" & _
                                " WHERE (((tblTankowanie.Tank_CzyDoPelna)=True) AND ((tblKoszty_Head.KHead_RodzajKosztu)=1))" & _
                                " GROUP BY Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]), Year([KHead_DataKosztu]), Month([KHead_DataKosztu])" & _
                                " ORDER BY Year([KHead_DataKosztu]), Month([KHead_DataKosztu])" & _
                                " PIVOT tblPojazdy.Pojazd_NrRej;"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - spalanie miesięczne paliwo"
                            TypWykresu = DataVisualization.Charting.SeriesChartType.Line


                        ' This uses the same per-100 km formula as chart 3, but with the element's
                        ' gross value instead of its quantity. For example, 270 over 600 km gives
                        ' 270 / 6 = 45 per 100 km.
                        Case 4
                            '**************************************************************
                            'Spalanie miesięczne - wartościowe na paliwo
                            '**************************************************************
                            sSQL_Kwerenda = "TRANSFORM Round(Avg([KElem_WBrutto]/([Tank_OdOst_Ilkm]/100)),2) AS Wyr1" & _
                                " SELECT Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]) AS Okres" & _
                                " FROM ((tblPojazdy INNER JOIN tblKoszty_Head ON tblPojazdy.Pojazd_Id = tblKoszty_Head.KHead_PojazdId) INNER JOIN tblKoszty_Elem ON tblKoszty_Head.KHead_Id = tblKoszty_Elem.KElem_KHead_Id) INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id" & _
                                " WHERE (((tblTankowanie.Tank_CzyDoPelna)=True) AND ((tblKoszty_Head.KHead_RodzajKosztu)=1))" & _
                                " GROUP BY Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]), Year([KHead_DataKosztu]), Month([KHead_DataKosztu])" & _
                                " ORDER BY Year([KHead_DataKosztu]), Month([KHead_DataKosztu])" & _
                                " PIVOT tblPojazdy.Pojazd_NrRej;"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - spalanie miesięczne wartość"
                            TypWykresu = DataVisualization.Charting.SeriesChartType.Line
                        Case Else
                    End Select

                ' In the Koszty charts, KHead_RodzajKosztu is joined to IdKatKoszt, so a header
                ' whose type has no matching category row is left out of every chart in this
                ' section.
                Case "Koszty"
                    '**************************************************************
                    'Sumarycznie na wykazie najczesciej koszt
                    '**************************************************************
                    Select Case KtoryWykres
                        Case 1
                            ' This gives total rounded gross value per category name and is drawn
                            ' as a pie.
                            sSQL_Kwerenda = "SELECT tblKategorieKosztow.NazwaKategorii AS Kotegoria, Sum(Round([KHead_WartBrutto],0)) AS Wartość" & _
                                " FROM tblKoszty_Head INNER JOIN tblKategorieKosztow ON tblKoszty_Head.KHead_RodzajKosztu = tblKategorieKosztow.IdKatKoszt" & _
                                " GROUP BY tblKategorieKosztow.NazwaKategorii;"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - sumarycznie"
                            TypWykresu = DataVisualization.Charting.SeriesChartType.Pie
                        Case 2
                            '**************************************************************
                            'Miesięczna suma
                            '**************************************************************
                            sSQL_Kwerenda = "SELECT (Format([KHead_DataKosztu],'MMM .YY')) AS Okres, Sum(Round([KHead_WartBrutto],0)) AS Wartość" & _
                                " FROM tblKoszty_Head INNER JOIN tblKategorieKosztow ON tblKoszty_Head.KHead_RodzajKosztu = tblKategorieKosztow.IdKatKoszt" & _
                                " GROUP BY (Format([KHead_DataKosztu],'MMM .YY')), (Year([KHead_DataKosztu])*12+Month([KHead_DataKosztu])-1) ORDER BY (Year([KHead_DataKosztu])*12+Month([KHead_DataKosztu])-1);"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - miesięcznie suma"
                            TypWykresu = DataVisualization.Charting.SeriesChartType.Line
                        Case 3
                            '**************************************************************
                            'Latami wg kategorii
                            '**************************************************************
                            sSQL_Kwerenda = "TRANSFORM Sum(Round([KHead_WartBrutto],0)) AS Wartość" & _
                                " SELECT (Format([KHead_DataKosztu],'YYYY')) AS Okres" & _
                                " FROM tblKoszty_Head INNER JOIN tblKategorieKosztow ON tblKoszty_Head.KHead_RodzajKosztu = tblKategorieKosztow.IdKatKoszt" & _
                                " GROUP BY (Year([KHead_DataKosztu])*12), (Format([KHead_DataKosztu],'YYYY'))" & _
                                " PIVOT tblKategorieKosztow.NazwaKategorii;"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - rocznie wg kategorii"
                            TypWykresu = DataVisualization.Charting.SeriesChartType.Column
                        ' Chart 4 sets no query, so choosing it shows the 'cannot display'
                        ' message.
                        Case 4

                    End Select

                Case "Pojazdy"
                    '**************************************************************
                    'Przebiegi lata roczne
                    '**************************************************************
                    Select Case KtoryWykres
                        Case 1
                            ' This sums Tank_OdOst_Ilkm per year, with one column per registration
                            ' number. There is no KHead_RodzajKosztu filter here, so every header
                            ' that has a tblTankowanie row counts.
                            sSQL_Kwerenda = "TRANSFORM Sum(tblTankowanie.Tank_OdOst_Ilkm) AS SumaOfTank_OdOst_Ilkm" & _
                                " SELECT (Format([KHead_DataKosztu],'YYYY')) AS Okres" & _
                                " FROM (tblKoszty_Head INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id) INNER JOIN tblPojazdy ON tblKoszty_Head.KHead_PojazdId = tblPojazdy.Pojazd_Id" & _
                                " GROUP BY (Format([KHead_DataKosztu],'YYYY')), (Year([KHead_DataKosztu]))" & _
                                " ORDER BY (Year([KHead_DataKosztu]))" & _
                                " PIVOT tblPojazdy.Pojazd_NrRej;"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - przebiegi roczne"
                            TypWykresu = DataVisualization.Charting.SeriesChartType.Column
                        Case 2
                            '**************************************************************
                            'Miesięczny przebieg wg pojazdów
                            '**************************************************************
                            sSQL_Kwerenda = "TRANSFORM Sum(tblTankowanie.Tank_OdOst_Ilkm) AS SumaOfTank_OdOst_Ilkm" & _
                                " SELECT (Format([KHead_DataKosztu],'MMM.YY')) AS Okres" & _
                                " FROM (tblKoszty_Head INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id) INNER JOIN tblPojazdy ON tblKoszty_Head.KHead_PojazdId = tblPojazdy.Pojazd_Id" & _
                                " GROUP BY (Format([KHead_DataKosztu],'MMM.YY')), (Year([KHead_DataKosztu])*12+Month([KHead_DataKosztu])-1)" & _
                                " ORDER BY (Year([KHead_DataKosztu])*12+Month([KHead_DataKosztu])-1)" & _
                                " PIVOT tblPojazdy.Pojazd_NrRej;"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - przebiegi miesięczne"
                            TypWykresu = DataVisualization.Charting.SeriesChartType.Line
                        Case Else
                    End Select

                Case "Kierowcy"
                    '**************************************************************
                    'Przebiegi lata roczne na kierowce
                    '**************************************************************
                    Select Case KtoryWykres
                        Case 1
                            ' Distance is summed per year, with one column per driver short name.
                            ' The INNER JOIN to tblKontakty drops fill-ups that have no matching
                            ' driver, unlike the Tankowanie driver chart, which keeps them.
                            sSQL_Kwerenda = "TRANSFORM Sum(tblTankowanie.Tank_OdOst_Ilkm) AS SumaOfTank_OdOst_Ilkm" & _
                                " SELECT (Format([KHead_DataKosztu],'YYYY')) AS Okres" & _
                                " FROM (tblKoszty_Head INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id=tblTankowanie.KHead_Id) INNER JOIN tblKontakty ON tblKoszty_Head.KHead_Kierowca=tblKontakty.Kontakt_Id" & _
                                " WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1))" & _
                                " GROUP BY (Format([KHead_DataKosztu],'YYYY')), (Year([KHead_DataKosztu])), tblKoszty_Head.KHead_RodzajKosztu" & _
                                " ORDER BY (Year([KHead_DataKosztu]))" & _
                                " PIVOT tblKontakty.Kntkt_NazwaKrotka;"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - przebiegi roczne"
                            TypWykresu = DataVisualization.Charting.SeriesChartType.Column
                        Case 2
                            '**************************************************************
                            'Miesięczny przebieg wg kierowców
                            '**************************************************************
                            sSQL_Kwerenda = "TRANSFORM Sum(tblTankowanie.Tank_OdOst_Ilkm) AS SumaOfTank_OdOst_Ilkm" & _
                                " SELECT (Format([KHead_DataKosztu],'MMM.YY')) AS Okres" & _
                                " FROM (tblKoszty_Head INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id) INNER JOIN tblKontakty ON tblKoszty_Head.KHead_Kierowca = tblKontakty.Kontakt_Id" & _
                                " WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1))" & _
                                " GROUP BY (Format([KHead_DataKosztu],'MMM.YY')), (Year([KHead_DataKosztu])*12+Month([KHead_DataKosztu])-1), tblKoszty_Head.KHead_RodzajKosztu" & _
                                " ORDER BY (Year([KHead_DataKosztu])*12+Month([KHead_DataKosztu])-1)" & _
                                " PIVOT tblKontakty.Kntkt_NazwaKrotka;"
                            Me.lblTop.Text = ZaladowanyModul & " - " & ZaladowanyPodModul & " - przebiegi miesięczne"
                            TypWykresu = DataVisualization.Charting.SeriesChartType.Line
                        Case Else
                    End Select

            End Select

            ' An unset String in VB equals "" under the = operator. So this check catches both an
            ' unmatched case and Koszty chart 4, and returns before the adapter runs, leaving the
            ' chart as it was.
            If sSQL_Kwerenda = "" Then
                MsgBox("Nie można wyświelić wybranego wykresu", MsgBoxStyle.Exclamation, "Informacja")
                Return
            End If

            '***********************************************************
            'Wykonanie i zasilenie wykresu
            '***********************************************************
            da = New OleDbDataAdapter(sSQL_Kwerenda, conn)
            da.Fill(ds, "Czart1")

            '***********************************************************
            'Modyfikacja wykresu
            '***********************************************************
            .Dock = DockStyle.Fill
            ' 3D is switched on only when bWykres3D is True, which only the
            ' fuel-type pie (Tankowanie chart 4) sets.
            .ChartAreas(0).Area3DStyle.Enable3D = bWykres3D
            ' A positive grouping thins the X labels. Otherwise the interval is forced to 1, so
            ' every month or category label is drawn.
            If iGrupowanie > 0 Then
                .ChartAreas(0).AxisX.Interval = iGrupowanie
            Else
                .ChartAreas(0).AxisX.Interval = 1
            End If

            ' The chart takes its point values from this bound table, through the member names
            ' each series receives in the loop.
            .DataSource = ds.Tables(0)
            ' For a plain two-column result such as Okres and Wart, this gives 2 - 2 = 0, so one
            ' series is added. A crosstab with Okres plus three vehicle columns gives 4 - 2 = 2,
            ' which adds series 0, 1 and 2.
            iIloscKolumn_Dane = ds.Tables(0).Columns.Count - 2
            For counter = 0 To iIloscKolumn_Dane
                ' Each series is named after its data column, so the legend shows the vehicle,
                ' driver, category or year that the pivot produced.
                .Series.Add(ds.Tables(0).Columns(counter + 1).ColumnName)
                ' Every series shares the first column as its X values, whether that is the
                ' period, the fuel name or the station.
                .Series(counter).XValueMember = ds.Tables(0).Columns(0).ColumnName
                .Series(counter).YValueMembers = ds.Tables(0).Columns(counter + 1).ColumnName
                .Series(counter).IsVisibleInLegend = bLegenda_Widoczna
                ' Point values are printed on every point, and the same chart type is applied to
                ' all series from this call.
                .Series(counter).IsValueShownAsLabel = True
                .Series(counter).ChartType = TypWykresu
            Next
        End With
    End Sub

    ''' <summary>
    ''' This method captures the control's client area as it currently appears on screen and writes
    ''' it to fileName as PNG.
    ''' </summary>
    Private Sub ZapiszWykres(ByVal ctrl As Control, ByVal fileName As String)

        ' take a screenshot of the control area:
        ' (1) convert location to screen coordinates
        Dim rect As Rectangle = ctrl.Bounds
        ' Bounds.Location is relative to the parent, but PointToScreen reads it as the control's
        ' own client coordinates. Subtracting Location below restores the control's own client
        ' origin on screen.
        Dim pt As Point = ctrl.PointToScreen(rect.Location)
        ' (2) create empty bitmap of right scale (screen dependent)
        Dim bmp As New Bitmap(rect.Width, rect.Height)
        ' (3) use Graphics.CopyFromScreen to copy the control area
        '     from the screen to the bitmap
        Using g As Graphics = Graphics.FromImage(bmp)
            ' If the control sits at (10,20) and its client origin is at (110,220) on screen, then
            ' pt is (120,240). Subtracting the location gives (110,220), and the copy starts there
            ' at the bitmap's top-left, taking Bounds.Size pixels.
            g.CopyFromScreen(New Point(pt.X - ctrl.Location.X, _
                                       pt.Y - ctrl.Location.Y), _
                             Point.Empty, rect.Size)
        End Using
        ' (4) save to file
        ' Mono: libgdiplus opens a file name itself, where MONO_IOMAP does not map backslashes; a
        ' managed stream is mapped.
        Using fs As IO.Stream = IO.File.Create(fileName)
            ' File.Create overwrites an existing file of the same name.
            bmp.Save(fs, Imaging.ImageFormat.Png)
        End Using
        ' The bitmap is released only after the stream has been written and closed.
        bmp.Dispose()
    End Sub

    '************************
    ' uchwyty do panel z lewej strony
    '************************
    Public Sub UkryjPanele()
        'Boki Gorny okno startowe ----------------------------------------------------------------------------
        '-----------------------------------------------------------------------------------------------------
        'ekran startowy
        Me.PanelMain_Lewy_Start.Dock = DockStyle.Fill
        ' Each panel is docked to fill before it is hidden, so whichever panel a caller later
        ' makes visible already fills its container. Every panel in this method ends up hidden,
        ' and no panel is shown here.
        Me.PanelMain_Lewy_Start.Visible = False
        Me.PanelMain_Lewy_Radio.Dock = DockStyle.Fill
        Me.PanelMain_Lewy_Radio.Visible = False
        Me.PanelMain_Prawy_Start.Dock = DockStyle.Fill
        Me.PanelMain_Prawy_Start.Visible = False

        '------------------------------------------------------------------------------------------------------
        'Wykresy
        Me.PanelMain_Prawy_LV.Dock = DockStyle.Fill
        ' This hides the chart panel along with the list panel, so the chart area only appears
        ' when a caller makes it visible again.
        Me.PanelMain_Prawy_LV.Visible = False
        Me.PanelMain_Prawy_Wykres.Dock = DockStyle.Fill
        Me.PanelMain_Prawy_Wykres.Visible = False

        'Kartoteki
        Me.PanelMain_Prawy_LV.Dock = DockStyle.Fill
        Me.PanelMain_Prawy_LV.Visible = False
        Me.PanelMain_Prawy_TreeView.Dock = DockStyle.Fill
        Me.PanelMain_Prawy_TreeView.Visible = False
        Me.PanelMain_Prawy_Kartoteki.Dock = DockStyle.Fill
        Me.PanelMain_Prawy_Kartoteki.Visible = False

        'Statystyka
        Me.PanelMain_Prawy_Statystyka.Dock = DockStyle.Fill
        ' The statistics panel is reset in the same way as the other right-hand panels.
        Me.PanelMain_Prawy_Statystyka.Visible = False

        'Koszty
        Me.PanelMain_Stopka_Start.Dock = DockStyle.Fill
        ' The footer panels start here. Each one is docked and hidden, so a single footer can be
        ' shown afterwards for the active module.
        Me.PanelMain_Stopka_Start.Visible = False

        Me.PanelMain_Stopka_Koszty.Dock = DockStyle.Fill
        Me.PanelMain_Stopka_Koszty.Visible = False


        Me.PanelMain_Stopka_Koszty.Dock = DockStyle.Fill
        Me.PanelMain_Stopka_Koszty.Visible = False

        Me.PanelMain_Stopka_Przypomnienia.Dock = DockStyle.Fill
        Me.PanelMain_Stopka_Przypomnienia.Visible = False

        '----------------------------------------------------------------------------------------------------
        'NARZEDZIA
        Me.PanelMain_Stopka_Opony.Dock = DockStyle.Fill
        ' This footer panel gets the same docking and hiding as the others.
        Me.PanelMain_Stopka_Opony.Visible = False

        'KARTOTEKI
        Me.PanelMain_Stopka_KartKategorie.Dock = DockStyle.Fill
        ' The record-file footer panels (categories, contacts, vehicles and products) are reset
        ' one after another in the same pattern.
        Me.PanelMain_Stopka_KartKategorie.Visible = False

        Me.PanelMain_Stopka_KartKontakty.Dock = DockStyle.Fill
        Me.PanelMain_Stopka_KartKontakty.Visible = False

        Me.PanelMain_Stopka_KartPojazdy.Dock = DockStyle.Fill
        Me.PanelMain_Stopka_KartPojazdy.Visible = False

        Me.PanelMain_Stopka_KartTowary.Dock = DockStyle.Fill
        Me.PanelMain_Stopka_KartTowary.Visible = False

        ' The chart footer panel is hidden last, so after this call none of the listed panels is
        ' visible.
        Me.PanelMain_Stopka_Wykresy.Dock = DockStyle.Fill
        Me.PanelMain_Stopka_Wykresy.Visible = False
    End Sub

End Class
