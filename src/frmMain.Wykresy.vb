' Draws a statistics chart on the main form for whichever sub-module is loaded. PokazWykres picks
' an Access SQL query, often a TRANSFORM…PIVOT crosstab, from the sub-module name in
' ZaladowanyPodModul and the requested chart number, and sets the header label, chart type, 3D
' flag and X-axis label interval. It then fills a fresh DataSet through OleDb and binds its first
' table to Chart1. The first column supplies the X values and every later column becomes its own
' series. ZaladowanyModul and ZaladowanyPodModul must be set before the call, since they drive
' both the query choice and the header text.
Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

#Region "Deklaracje"

#End Region

#Region "StatFunc"

	'Funckja wyświetlania wykresów
	Private Sub PokazWykres(KtoryWykres As Integer)

		' Stays unassigned when no case matches, for example an unknown sub-module, an
		' out-of-range chart number or the empty Koszty case 4; VB's string = treats that Nothing
		' as equal to "", so the error branch runs.
		Dim SQL_Data As String
		' X-axis label step; as an Integer it starts at 0, which the code later maps to an
		' interval of 1, and only the two continuous Spalanie charts set it.
		Dim K As Integer

		' Handed to the data adapter below, which runs the chosen query on it.
		Dim Cnct As OleDbConnection = clsData.DataModule.GetConnection
		Dim DA As OleDbDataAdapter
		' A new DataSet on each call, so Tables(0) below is always the table filled by this call
		' and never a leftover from an earlier chart.
		Dim DS As New DataSet
		Dim I, ColRy As Integer
		' Only ever set to True here and applied to every series, so legends always show.
		Dim CzyLegenda As Boolean
		Dim TypWykresu As SeriesChartType
		Dim Czy3D As Boolean


		'Ustawia podstwowy sposób prezentacji wykresu
		' These defaults apply to every chart unless the chosen case overrides them.
		TypWykresu = SeriesChartType.Column
		CzyLegenda = True
		Czy3D = False


		'Wyświetlania zależnie od wybranego modułu
		Select Case ZaladowanyPodModul

			'//MODUŁ KOSZTÓW
			Case "Tankowanie"

				' Each case sets the query, the header text and any chart-type override; numbers
				' without a case leave SQL_Data unset.
				Select Case KtoryWykres
					Case 1
						' Monthly total of fuel-cost lines for cost type 1; the HAVING filter
						' works because KHead_RodzajKosztu is also in the GROUP BY, and the sort
						' puts the newest month first.
						SQL_Data = "SELECT Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]) AS Okres, Sum(Round([KElem_WBrutto],0)) AS Wart FROM tblKoszty_Head INNER JOIN tblKoszty_Elem ON tblKoszty_Head.KHead_Id = tblKoszty_Elem.KElem_KHead_Id GROUP BY Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]), tblKoszty_Head.KHead_RodzajKosztu, Year([KHead_DataKosztu]), Month([KHead_DataKosztu]) HAVING (((tblKoszty_Head.KHead_RodzajKosztu)=1)) ORDER BY Year([KHead_DataKosztu]) DESC , Month([KHead_DataKosztu]) DESC;"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - miesięcznie suma"
						' Two columns (Okres, Wart) give a single line series.
						TypWykresu = SeriesChartType.Line


					Case 2
						' Crosstab with one column per vehicle registration, so each vehicle
						' becomes its own series against the month label.
						SQL_Data = "TRANSFORM Sum(tblKoszty_Elem.KElem_WBrutto) AS Wart SELECT Format([KHead_DataKosztu],'mmm') & '- ' & Year([KHead_DataKosztu]) AS Okres FROM tblPojazdy INNER JOIN (tblKoszty_Elem INNER JOIN tblKoszty_Head ON tblKoszty_Elem.KElem_KHead_Id=tblKoszty_Head.KHead_Id) ON tblPojazdy.Pojazd_Id=tblKoszty_Head.KHead_PojazdId WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1)) GROUP BY Format([KHead_DataKosztu],'mmm') & '- ' & Year([KHead_DataKosztu]), Year([KHead_DataKosztu]), Month([KHead_DataKosztu]) ORDER BY Year([KHead_DataKosztu]) DESC, Month([KHead_DataKosztu]) DESC PIVOT tblPojazdy.Pojazd_NrRej;"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - według pojazdów"

					Case 3
						' RIGHT JOIN keeps costs with no matching driver; the IIf puts them all
						' under one 'Brak kierowcy' column, so they form one series instead of a
						' null-named column.
						SQL_Data = "TRANSFORM Sum(Round([KHead_WartBrutto])) AS Wartość SELECT Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]) AS Okres FROM tblKontakty RIGHT JOIN tblKoszty_Head ON tblKontakty.Kontakt_Id = tblKoszty_Head.KHead_Kierowca WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1)) GROUP BY tblKoszty_Head.KHead_RodzajKosztu, Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]), Year([KHead_DataKosztu]), Month([KHead_DataKosztu]) ORDER BY Year([KHead_DataKosztu]) DESC , Month([KHead_DataKosztu]) DESC  PIVOT IIf(IsNull([Kntkt_NazwaKrotka]),'Brak kierowcy',[Kntkt_NazwaKrotka]);"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - według kierowców"
					Case 4
						' Plain two-column result (fuel name, value) sorted by value descending,
						' which suits the pie set below.
						SQL_Data = "SELECT tblTowary.Towar_Nazwa AS Paliwo, Sum(Round([KElem_WBrutto])) AS Wartość FROM (tblKontakty RIGHT JOIN tblKoszty_Head ON tblKontakty.Kontakt_Id = tblKoszty_Head.KHead_Kierowca) INNER JOIN (tblKoszty_Elem INNER JOIN tblTowary ON tblKoszty_Elem.KElem_Towar = tblTowary.Towar_Id) ON tblKoszty_Head.KHead_Id = tblKoszty_Elem.KElem_KHead_Id WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1)) GROUP BY tblTowary.Towar_Nazwa ORDER BY Sum(Round([KElem_WBrutto])) DESC;"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - według paliwa"
						' Only this case turns on 3D; the others keep the False default, so
						' switching back from this chart resets the area.
						TypWykresu = SeriesChartType.Pie
						Czy3D = True

					Case 5
						' Rows are years; LEFT JOIN plus IIf gathers uncategorised costs into a
						' 'Brak kierowcy'-style 'Brak kategorii' column.
						SQL_Data = "TRANSFORM Sum(tblKoszty_Head.KHead_WartBrutto) AS SumaOfKHead_WartBrutto SELECT Year([KHead_DataKosztu]) AS Rok FROM (tblKontakty RIGHT JOIN tblKoszty_Head ON tblKontakty.Kontakt_Id = tblKoszty_Head.KHead_Kierowca) LEFT JOIN tblKategorieKosztow ON tblKoszty_Head.KHead_KategoriaKosztu = tblKategorieKosztow.IdKatKoszt WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1)) GROUP BY Year([KHead_DataKosztu]) ORDER BY Year([KHead_DataKosztu]) DESC  PIVOT IIf(IsNull([NazwaKategorii]),'Brak kategorii',[NazwaKategorii]);"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - według kategorii"
					Case 6
						' Here the roles flip: rows are stations (the counterparty contact, joined
						' through a second alias of tblKontakty) and columns are years.
						SQL_Data = "TRANSFORM Sum(tblKoszty_Head.KHead_WartBrutto) AS Wartość SELECT tblKontakty_1.Kntkt_NazwaKrotka AS Stacja FROM (tblKontakty RIGHT JOIN tblKoszty_Head ON tblKontakty.Kontakt_Id = tblKoszty_Head.KHead_Kierowca) INNER JOIN tblKontakty AS tblKontakty_1 ON tblKoszty_Head.KHead_Kontrahent = tblKontakty_1.Kontakt_Id WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1)) GROUP BY tblKontakty_1.Kntkt_NazwaKrotka ORDER BY tblKontakty_1.Kntkt_NazwaKrotka PIVOT Year([KHead_DataKosztu]);"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - według stacji"

				End Select


			Case "Spalanie"

				Select Case KtoryWykres
					Case 1
						' Only full-tank refuels; X is the raw cost date, not a month, and First()
						' takes one stored consumption value per date and vehicle, so there is one
						' point per refuel.
						SQL_Data = "TRANSFORM First(tblTankowanie.Tank_SpalaniePaliwo) AS PierwszyOfTank_SpalaniePaliwo SELECT tblKoszty_Head.KHead_DataKosztu FROM ((tblPojazdy INNER JOIN tblKoszty_Head ON tblPojazdy.Pojazd_Id = tblKoszty_Head.KHead_PojazdId) INNER JOIN tblKoszty_Elem ON tblKoszty_Head.KHead_Id = tblKoszty_Elem.KElem_KHead_Id) INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id WHERE (((tblTankowanie.Tank_CzyDoPelna)=True)) GROUP BY tblTankowanie.Tank_CzyDoPelna, tblKoszty_Head.KHead_DataKosztu PIVOT tblPojazdy.Pojazd_NrRej;"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - spalanie ciągłe ilość l/100km"
						TypWykresu = SeriesChartType.Line
						' Per-date X values give many points, so only every 10th category is
						' labelled.
						K = 10

					Case 2
						SQL_Data = "TRANSFORM First(tblTankowanie.Tank_SpalanieKoszt) AS PierwszyOfTank_SpalanieKoszt SELECT tblKoszty_Head.KHead_DataKosztu FROM ((tblPojazdy INNER JOIN tblKoszty_Head ON tblPojazdy.Pojazd_Id = tblKoszty_Head.KHead_PojazdId) INNER JOIN tblKoszty_Elem ON tblKoszty_Head.KHead_Id = tblKoszty_Elem.KElem_KHead_Id) INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id WHERE (((tblTankowanie.Tank_CzyDoPelna)=True)) GROUP BY tblTankowanie.Tank_CzyDoPelna, tblKoszty_Head.KHead_DataKosztu PIVOT tblPojazdy.Pojazd_NrRej;"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - spalanie ciągłe wartość zł/100km"
						TypWykresu = SeriesChartType.Line
						K = 10

					Case 3
						' Litres per 100 km as quantity divided by hundreds of kilometres since
						' the last refuel, e.g. 45 l over 600 km gives 45/6 = 7.5, averaged per
						' month and vehicle and rounded to 2 places; oldest month first.
						SQL_Data = "TRANSFORM Round(Avg([KElem_Ilosc]/([Tank_OdOst_Ilkm]/100)),2) AS Wyr1 SELECT Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]) AS Okres FROM ((tblPojazdy INNER JOIN tblKoszty_Head ON tblPojazdy.Pojazd_Id = tblKoszty_Head.KHead_PojazdId) INNER JOIN tblKoszty_Elem ON tblKoszty_Head.KHead_Id = tblKoszty_Elem.KElem_KHead_Id) INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id WHERE (((tblTankowanie.Tank_CzyDoPelna)=True) AND ((tblKoszty_Head.KHead_RodzajKosztu)=1)) GROUP BY Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]), Year([KHead_DataKosztu]), Month([KHead_DataKosztu]) ORDER BY Year([KHead_DataKosztu]), Month([KHead_DataKosztu]) PIVOT tblPojazdy.Pojazd_NrRej;"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - spalanie miesięczne paliwo"
						TypWykresu = SeriesChartType.Line

					Case 4

						' Same as case 3 but with the gross value, giving cost per 100 km; 300
						' over 600 km gives 50.
						SQL_Data = "TRANSFORM Round(Avg([KElem_WBrutto]/([Tank_OdOst_Ilkm]/100)),2) AS Wyr1 SELECT Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]) AS Okres FROM ((tblPojazdy INNER JOIN tblKoszty_Head ON tblPojazdy.Pojazd_Id = tblKoszty_Head.KHead_PojazdId) INNER JOIN tblKoszty_Elem ON tblKoszty_Head.KHead_Id = tblKoszty_Elem.KElem_KHead_Id) INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id WHERE (((tblTankowanie.Tank_CzyDoPelna)=True) AND ((tblKoszty_Head.KHead_RodzajKosztu)=1)) GROUP BY Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]), Year([KHead_DataKosztu]), Month([KHead_DataKosztu]) ORDER BY Year([KHead_DataKosztu]), Month([KHead_DataKosztu]) PIVOT tblPojazdy.Pojazd_NrRej;"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - spalanie miesięczne wartość"
						TypWykresu = SeriesChartType.Line

				End Select


			'//MODUŁ KOSZTÓW
			Case "Koszty"

				Select Case KtoryWykres
					Case 1
						' Totals per category name for a pie; Round(…,0) drops the fractional part
						' before summing.
						SQL_Data = "SELECT tblKategorieKosztow.NazwaKategorii AS Kotegoria, Sum(Round([KHead_WartBrutto],0)) AS Wartość FROM tblKoszty_Head INNER JOIN tblKategorieKosztow ON tblKoszty_Head.KHead_RodzajKosztu = tblKategorieKosztow.IdKatKoszt GROUP BY tblKategorieKosztow.NazwaKategorii;"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - sumarycznie"
						TypWykresu = SeriesChartType.Pie
					Case 2
						' Sorting on Year*12+Month-1 gives a month index that keeps calendar order
						' regardless of the text label; March 2023 gives 2023*12+2 = 24278, just
						' after February's 24277.
						SQL_Data = "SELECT (Format([KHead_DataKosztu],'MMM .YY')) AS Okres, Sum(Round([KHead_WartBrutto],0)) AS Wartość FROM tblKoszty_Head INNER JOIN tblKategorieKosztow ON tblKoszty_Head.KHead_RodzajKosztu = tblKategorieKosztow.IdKatKoszt GROUP BY (Format([KHead_DataKosztu],'MMM .YY')), (Year([KHead_DataKosztu])*12+Month([KHead_DataKosztu])-1) ORDER BY (Year([KHead_DataKosztu])*12+Month([KHead_DataKosztu])-1);"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - miesięcznie suma"
						TypWykresu = SeriesChartType.Line
					Case 3
						' One row per year and one column per category name, shown as grouped
						' columns.
						SQL_Data = "TRANSFORM Sum(Round([KHead_WartBrutto],0)) AS Wartość SELECT (Format([KHead_DataKosztu],'YYYY')) AS Okres FROM tblKoszty_Head INNER JOIN tblKategorieKosztow ON tblKoszty_Head.KHead_RodzajKosztu = tblKategorieKosztow.IdKatKoszt GROUP BY (Year([KHead_DataKosztu])*12), (Format([KHead_DataKosztu],'YYYY')) PIVOT tblKategorieKosztow.NazwaKategorii;"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - rocznie wg kategorii"
						TypWykresu = SeriesChartType.Column
					' No query is assigned, so this choice falls through to the message branch and
					' lblTop keeps its previous text.
					Case 4

				End Select


			'//MODUŁ POJAZDÓW
			Case "Pojazdy"

				Select Case KtoryWykres
					Case 1
						' Sum of kilometres driven since the previous refuel, one row per year and
						' one column per vehicle.
						SQL_Data = "TRANSFORM Sum(tblTankowanie.Tank_OdOst_Ilkm) AS SumaOfTank_OdOst_Ilkm SELECT (Format([KHead_DataKosztu],'YYYY')) AS Okres FROM (tblKoszty_Head INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id) INNER JOIN tblPojazdy ON tblKoszty_Head.KHead_PojazdId = tblPojazdy.Pojazd_Id GROUP BY (Format([KHead_DataKosztu],'YYYY')), (Year([KHead_DataKosztu])) ORDER BY (Year([KHead_DataKosztu])) PIVOT tblPojazdy.Pojazd_NrRej;"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - przebiegi roczne"
						TypWykresu = SeriesChartType.Column

					Case 2
						' Monthly variant, ordered by the same Year*12+Month-1 index so months
						' stay chronological across years.
						SQL_Data = "TRANSFORM Sum(tblTankowanie.Tank_OdOst_Ilkm) AS SumaOfTank_OdOst_Ilkm SELECT (Format([KHead_DataKosztu],'MMM.YY')) AS Okres FROM (tblKoszty_Head INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id) INNER JOIN tblPojazdy ON tblKoszty_Head.KHead_PojazdId = tblPojazdy.Pojazd_Id GROUP BY (Format([KHead_DataKosztu],'MMM.YY')), (Year([KHead_DataKosztu])*12+Month([KHead_DataKosztu])-1) ORDER BY (Year([KHead_DataKosztu])*12+Month([KHead_DataKosztu])-1) PIVOT tblPojazdy.Pojazd_NrRej;"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - przebiegi miesięczne"
						TypWykresu = SeriesChartType.Line

				End Select


			'//MODUŁ KIEROWCÓW
			Case "Kierowcy"

				Select Case KtoryWykres
					Case 1
						' Yearly kilometres per driver, limited to cost type 1, with drivers as
						' pivot columns.
						SQL_Data = "TRANSFORM Sum(tblTankowanie.Tank_OdOst_Ilkm) AS SumaOfTank_OdOst_Ilkm SELECT (Format([KHead_DataKosztu],'YYYY')) AS Okres FROM (tblKoszty_Head INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id=tblTankowanie.KHead_Id) INNER JOIN tblKontakty ON tblKoszty_Head.KHead_Kierowca=tblKontakty.Kontakt_Id WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1)) GROUP BY (Format([KHead_DataKosztu],'YYYY')), (Year([KHead_DataKosztu])), tblKoszty_Head.KHead_RodzajKosztu ORDER BY (Year([KHead_DataKosztu])) PIVOT tblKontakty.Kntkt_NazwaKrotka;"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - przebiegi roczne"
						TypWykresu = SeriesChartType.Column

					Case 2
						' Monthly kilometres per driver, using the month index for chronological
						' order.
						SQL_Data = "TRANSFORM Sum(tblTankowanie.Tank_OdOst_Ilkm) AS SumaOfTank_OdOst_Ilkm SELECT (Format([KHead_DataKosztu],'MMM.YY')) AS Okres FROM (tblKoszty_Head INNER JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id) INNER JOIN tblKontakty ON tblKoszty_Head.KHead_Kierowca = tblKontakty.Kontakt_Id WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1)) GROUP BY (Format([KHead_DataKosztu],'MMM.YY')), (Year([KHead_DataKosztu])*12+Month([KHead_DataKosztu])-1), tblKoszty_Head.KHead_RodzajKosztu ORDER BY (Year([KHead_DataKosztu])*12+Month([KHead_DataKosztu])-1) PIVOT tblKontakty.Kntkt_NazwaKrotka;"
						lblTop.Text = ZaladowanyModul + " - " + ZaladowanyPodModul + " - przebiegi miesięczne"
						TypWykresu = SeriesChartType.Line
				End Select


		End Select

		' Clearing the series here stops the previous chart from staying on screen under the error
		' message.
		If SQL_Data = "" Then
			Chart1.Series.Clear()
			MsgBox("Nie można wyświelić wybranego wykresu", MsgBoxStyle.Exclamation, "Informacja")
		Else
			' The SQL is fixed text chosen above, so nothing user-typed reaches it.
			DA = New OleDbDataAdapter(SQL_Data, Cnct)
			DA.Fill(DS, "Czart1")
			' Series must be emptied before adding so that Series(I) in the loop points at the
			' series just added.
			Chart1.Series.Clear()

			Chart1.Dock = DockStyle.Fill
			' Set on every call, so a 3D flag from an earlier chart does not carry over.
			Chart1.ChartAreas(0).Area3DStyle.Enable3D = Czy3D

			' K = 0 means no case asked for a step, so every X category gets a label.
			If K > 0 Then
				Chart1.ChartAreas(0).AxisX.Interval = K
			Else
				Chart1.ChartAreas(0).AxisX.Interval = 1
			End If

			' The series below refer to columns of this table by name.
			Chart1.DataSource = DS.Tables(0)

			' Upper loop bound: one series per column after the first; a table of Okres plus three
			' vehicle columns has Count = 4, so ColRy = 2 and series 0–2 take columns 1–3. A
			' one-column result gives -1 and no series.
			ColRy = DS.Tables(0).Columns.Count - 2

			For I = 0 To ColRy
				Chart1.Series.Add(DS.Tables(0).Columns(I + 1).ColumnName)
				' Every series shares column 0 (period, date, fuel, station or year) as its X
				' values.
				Chart1.Series(I).XValueMember = DS.Tables(0).Columns(0).ColumnName
				Chart1.Series(I).YValueMembers = DS.Tables(0).Columns(I + 1).ColumnName
				Chart1.Series(I).IsVisibleInLegend = CzyLegenda
				' Labels every data point with its value.
				Chart1.Series(I).IsValueShownAsLabel = True

				' The type chosen above is applied to each series, so a pivot with several columns
				' gets several lines, columns or pies of the same type.
				Chart1.Series(I).ChartType = TypWykresu

			Next

		End If

	End Sub

#End Region

End Class
