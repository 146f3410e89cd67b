Imports System.IO
Imports AutoStatv1._0

''' <summary>
''' Statistics: each family opened from the overview's buttons, every chart button of it drawn into
''' Chart1 and its points checked against the data file; the chart-type buttons; the PNG export;
''' the families on a data file with no costs.
''' </summary>
Public Class StatisticsTests

    ' The joins the charts' queries make: fuel-ups (kind 1) with their items; costs with their
    ' fuel-up mileage, vehicle and driver; full-tank fills with their items and vehicle.
    Private Const Tank As String = " FROM tblKoszty_Head h JOIN tblKoszty_Elem e ON e.KElem_KHead_Id = h.KHead_Id WHERE h.KHead_RodzajKosztu = 1"
    Private Const Przebieg As String = ", t.Tank_OdOst_Ilkm AS v FROM tblKoszty_Head h JOIN tblTankowanie t ON t.KHead_Id = h.KHead_Id JOIN tblPojazdy p ON p.Pojazd_Id = h.KHead_PojazdId LEFT JOIN tblKontakty k ON k.Kontakt_Id = h.KHead_Kierowca"
    Private Const Pelne As String = " FROM tblKoszty_Head h JOIN tblKoszty_Elem e ON e.KElem_KHead_Id = h.KHead_Id JOIN tblPojazdy p ON p.Pojazd_Id = h.KHead_PojazdId JOIN tblTankowanie t ON t.KHead_Id = h.KHead_Id WHERE t.Tank_CzyDoPelna <> 0"

    ' X labels as the queries' Format() makes them (current culture's month names).
    Private Shared ReadOnly Mies As Func(Of Object, String) = Function(d) CDate(d).ToString("MMM") & ". " & CDate(d).Year
    Private Shared Function Fmt(f As String) As Func(Of Object, String)
        Return Function(d) CDate(d).ToString(f)
    End Function

    ''' <summary>Chart1's points, one "series|X|Y" per non-empty cell, sorted; the series names in order first.</summary>
    Private Shared Function Punkty(f As frmMain) As List(Of String)
        Dim t As DataTable = CType(f.Chart1.DataSource, DataTable)
        Dim p As New List(Of String)
        For Each s In f.Chart1.Series
            For Each r As DataRow In t.Rows
                Dim x As Object = r(s.XValueMember)
                If Not IsDBNull(r(s.YValueMembers)) Then p.Add(s.Name & "|" & If(TypeOf x Is Date, CDate(x).ToString("yyyy-MM-dd"), x.ToString()) & "|" & Math.Round(CDbl(r(s.YValueMembers)), 2))
            Next
        Next
        p.Sort()
        p.Insert(0, String.Join(",", f.Chart1.Series.Select(Function(s) s.Name)))
        Return p
    End Function

    ''' <summary>
    ''' The points expected from the data: sql gives one row per record (s series, x, v value); v is
    ''' rounded per row as Jet's Round does (to even) when rnd, then summed per series and X, or
    ''' averaged and rounded to 2 places when avg. fmt makes the X label.
    ''' </summary>
    Private Shared Function Oczekiwane(sql As String, Optional fmt As Func(Of Object, String) = Nothing, Optional rnd As Boolean = False, Optional avg As Boolean = False) As List(Of String)
        Dim g = Rows(sql).Cast(Of DataRow).Where(Function(r) Not IsDBNull(r("v"))).
            GroupBy(Function(r) r("s").ToString() & "|" & If(fmt Is Nothing, r("x").ToString(), fmt(r("x"))),
                    Function(r) If(rnd, Math.Round(CDbl(r("v"))), CDbl(r("v"))))
        Dim p As List(Of String) = g.Select(Function(a) a.Key & "|" & Math.Round(If(avg, Math.Round(a.Average(), 2), a.Sum()), 2)).ToList()
        p.Sort()
        p.Insert(0, String.Join(",", g.Select(Function(a) a.Key.Split("|"c)(0)).Distinct().OrderBy(Function(s) s)))
        Return p
    End Function

    ''' <summary>
    ''' On f (started before the expected points are read: arguments run left to right), opens family
    ''' n from the overview's buttons, then draws each of its charts and checks it.
    ''' </summary>
    Private Shared Sub Sprawdz(f As frmMain, rodzina As Integer, ParamArray wykresy As List(Of String)())
        Try
            f.PokazModul("Statystyki")
            CType(f.Controls.Find("RadioButton" & rodzina, True)(0), RadioButton).PerformClick()
            For n As Integer = 1 To wykresy.Length
                CType(f.Controls.Find("RadioButton" & n, True)(0), RadioButton).PerformClick()
                Pump(50)
                Assert.Equal(wykresy(n - 1), Punkty(f))
            Next
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub TankowanieChartsMatchTheFuelUps()
        Dim f As frmMain = StartMain(True)
        ' Fuel-up 2 gets a second item: a cost with two items counts once.
        Dim e As DataSet = clsData.DataModule.AddKosztyElem()
        e.Tables(0).Rows(0)("KElem_KHead_Id") = 2
        e.Tables(0).Rows(0)("KElem_Towar") = 10
        e.Tables(0).Rows(0)("KElem_WBrutto") = 20
        clsData.DataModule.SaveKosztyElem(e)
        Sprawdz(f, 1,
            Oczekiwane("SELECT 'Wart' AS s, date(h.KHead_DataKosztu) AS x, e.KElem_WBrutto AS v" & Tank, Mies, rnd:=True),
            Oczekiwane("SELECT p.Pojazd_NrRej AS s, date(h.KHead_DataKosztu) AS x, e.KElem_WBrutto AS v" & Tank.Replace(" WHERE", " JOIN tblPojazdy p ON p.Pojazd_Id = h.KHead_PojazdId WHERE"), Fmt("MMM- yyyy")),
            Oczekiwane("SELECT coalesce(k.Kntkt_NazwaKrotka, 'Brak kierowcy') AS s, date(h.KHead_DataKosztu) AS x, h.KHead_WartBrutto AS v FROM tblKoszty_Head h LEFT JOIN tblKontakty k ON k.Kontakt_Id = h.KHead_Kierowca WHERE h.KHead_RodzajKosztu = 1", Mies, rnd:=True),
            Oczekiwane("SELECT 'Wartość' AS s, w.Towar_Nazwa AS x, e.KElem_WBrutto AS v" & Tank.Replace(" WHERE", " JOIN tblTowary w ON w.Towar_Id = e.KElem_Towar WHERE"), rnd:=True),
            Oczekiwane("SELECT coalesce(c.NazwaKategorii, 'Brak kategorii') AS s, strftime('%Y', h.KHead_DataKosztu) AS x, h.KHead_WartBrutto AS v FROM tblKoszty_Head h LEFT JOIN tblKategorieKosztow c ON c.IdKatKoszt = h.KHead_KategoriaKosztu WHERE h.KHead_RodzajKosztu = 1"),
            Oczekiwane("SELECT strftime('%Y', h.KHead_DataKosztu) AS s, st.Kntkt_NazwaKrotka AS x, h.KHead_WartBrutto AS v FROM tblKoszty_Head h JOIN tblKontakty st ON st.Kontakt_Id = h.KHead_Kontrahent WHERE h.KHead_RodzajKosztu = 1"))
    End Sub

    <Fact>
    Public Sub SpalanieChartsMatchTheFullTankFills()
        Sprawdz(StartMain(True), 2,
            Oczekiwane("SELECT DISTINCT h.KHead_Id, p.Pojazd_NrRej AS s, date(h.KHead_DataKosztu) AS x, t.Tank_SpalaniePaliwo AS v" & Pelne),
            Oczekiwane("SELECT DISTINCT h.KHead_Id, p.Pojazd_NrRej AS s, date(h.KHead_DataKosztu) AS x, t.Tank_SpalanieKoszt AS v" & Pelne),
            Oczekiwane("SELECT p.Pojazd_NrRej AS s, date(h.KHead_DataKosztu) AS x, e.KElem_Ilosc / (t.Tank_OdOst_Ilkm / 100.0) AS v" & Pelne & " AND h.KHead_RodzajKosztu = 1", Mies, avg:=True),
            Oczekiwane("SELECT p.Pojazd_NrRej AS s, date(h.KHead_DataKosztu) AS x, e.KElem_WBrutto / (t.Tank_OdOst_Ilkm / 100.0) AS v" & Pelne & " AND h.KHead_RodzajKosztu = 1", Mies, avg:=True))
    End Sub

    <Fact>
    Public Sub KosztyChartsMatchTheCostsByKind()
        Const Koszty As String = ", h.KHead_WartBrutto AS v FROM tblKoszty_Head h JOIN tblKategorieKosztow c ON c.IdKatKoszt = h.KHead_RodzajKosztu"
        Sprawdz(StartMain(True), 3,
            Oczekiwane("SELECT 'Wartość' AS s, c.NazwaKategorii AS x" & Koszty, rnd:=True),
            Oczekiwane("SELECT 'Wartość' AS s, date(h.KHead_DataKosztu) AS x" & Koszty, Fmt("MMM .yy"), rnd:=True),
            Oczekiwane("SELECT c.NazwaKategorii AS s, strftime('%Y', h.KHead_DataKosztu) AS x" & Koszty, rnd:=True))
        ' Koszty 2 runs month by month.
        Dim f As frmMain = StartMain(True)
        Try
            f.PokazModul("Statystyki", "Koszty")
            f.RadioButton2.PerformClick()
            Dim miesiace = Rows("SELECT KHead_DataKosztu FROM tblKoszty_Head ORDER BY KHead_DataKosztu").Cast(Of DataRow).Select(Function(r) Fmt("MMM .yy")(r(0))).Distinct()
            Assert.Equal(miesiace, CType(f.Chart1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Okres"))))
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub PojazdyAndKierowcyChartsMatchTheMileage()
        Sprawdz(StartMain(True), 4,
            Oczekiwane("SELECT p.Pojazd_NrRej AS s, strftime('%Y', h.KHead_DataKosztu) AS x" & Przebieg),
            Oczekiwane("SELECT p.Pojazd_NrRej AS s, date(h.KHead_DataKosztu) AS x" & Przebieg, Fmt("MMM.yy")))
        Sprawdz(StartMain(True), 5,
            Oczekiwane("SELECT k.Kntkt_NazwaKrotka AS s, strftime('%Y', h.KHead_DataKosztu) AS x" & Przebieg & " WHERE h.KHead_RodzajKosztu = 1 AND k.Kontakt_Id IS NOT NULL"),
            Oczekiwane("SELECT k.Kntkt_NazwaKrotka AS s, date(h.KHead_DataKosztu) AS x" & Przebieg & " WHERE h.KHead_RodzajKosztu = 1 AND k.Kontakt_Id IS NOT NULL", Fmt("MMM.yy")))
    End Sub

    <Fact>
    Public Sub ChartTypeButtonsRedrawEverySeries()
        Dim f As frmMain = StartMain(True)
        Try
            f.PokazModul("Statystyki", "Tankowanie")
            f.RadioButton2.PerformClick()
            Assert.True(f.Chart1.Series.Count > 1)
            For Each b In {f.btnWykresy_Pie, f.btnWykresy_Line, f.btnWykresy_Column}
                b.PerformClick()
                Pump(50)
                Dim typ As String = b.Name.Split("_"c)(1)
                Assert.All(f.Chart1.Series, Sub(s) Assert.Equal(typ, s.ChartType.ToString()))
            Next
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub ExportWritesTheVisibleChartAsPngInTheUsersDocumentsEvenWithASlashInTheTitle()
        Dim f As frmMain = StartMain(True)
        Try
            f.Location = Point.Empty ' the export copies the chart from the screen
            f.PokazModul("Statystyki", "Spalanie")
            Pump(300)
            Dim dokumenty As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
            Dim plik As String = Path.Combine(dokumenty, f.lblTop.Text.Replace("/", "_") & ".png")
            File.Delete(plik)
            f.btnStat_ExportPNG.PerformClick()
            Using b As New Bitmap(plik)
                Assert.Equal(f.Chart1.Size, b.Size)
            End Using
            Assert.Contains("Wykres zapisany w: " & Path.Combine(dokumenty, "Statystyki - Spalanie - spalanie ciągłe ilość l_100km.png"), Messages.Single())
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub FamiliesOnAFileWithNoCostsShowEmptyCharts()
        Dim f As frmMain = StartMain(False)
        Try
            For Each rodzina In {"Tankowanie", "Spalanie", "Koszty", "Pojazdy", "Kierowcy"}
                f.PokazModul("Statystyki", rodzina)
                Pump(50)
                Assert.Equal(0, CType(f.Chart1.DataSource, DataTable).Rows.Count)
            Next
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

End Class
