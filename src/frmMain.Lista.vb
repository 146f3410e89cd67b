' Fills the form's ListView1 with one of several record listings, chosen by a module name string.
' LVwypelnij opens a connection from clsData.DataModule and resets the list. It then picks a
' Jet/Access SQL query (IIf, & concatenation, DateDiff) with a matching set of column headers,
' loads the result into a DataSet through an OleDbDataAdapter, and copies each row into a
' ListViewItem. Exceptions go to a newly created clsLogFile, and the connection is closed in
' Finally.
Imports System.Data.OleDb
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Modul selects the listing by exact, case-sensitive match against the Case strings. Each
    ''' query returns its record key as the first column, and that key becomes the item text under a
    ''' zero-width "Id" header. Headers map to query columns only by position, so any change to a
    ''' SELECT list must be matched in the Columns.Add calls of the same case.
    ''' </summary>
    Public Sub LVwypelnij(ByVal Modul As String)
        Dim DBCon As OleDbConnection
        Dim DS As New DataSet
        Dim DA As OleDbDataAdapter
        Dim Columns As DataColumnCollection
        Dim I, X As Integer

        Try
            ' The connection is opened here and closed and disposed in Finally, whether or not the
            ' fill succeeds.
            DBCon = clsData.DataModule.GetConnection()
            DBCon.Open()

            With ListView1
                ' Clear removes both items and columns, so each call rebuilds its headers from
                ' scratch; without it, headers from the previous module would pile up in front of
                ' the new ones.
                .Clear()
                .View = View.Details
                .GridLines = True
            End With

            ' Sql is set by the chosen case, Pole holds each cell's text and LWart the item text.
            Dim Sql, Pole, LWart As String

            Select Modul
                Case "Koszty"
                    ' tblKontakty is joined twice, once for the contractor and once, aliased
                    ' tblKontakty_1, for the driver. The outer RIGHT JOIN keeps every cost row
                    ' even when it has no driver. Rows run newest date first, then highest mileage
                    ' first.
                    Sql = "SELECT tblKoszty_Head.KHead_Id, tblKategorieKosztow.NazwaKategorii AS Kategoria, [Pojazd_Marka] & ' ' & [Pojazd_Model] & ' ' & [Pojazd_NrRej] AS Pojazd, tblKoszty_Head.KHead_DataKosztu AS Data, tblKoszty_Head.KHead_Przebieg AS Przebieg, tblKoszty_Head.KHead_WartBrutto AS Wartość, tblKontakty.Kntkt_NazwaKrotka AS Kontrahent, tblKoszty_Head.KHead_Opis AS Opis, tblKontakty_1.Kntkt_NazwaKrotka AS Kierowca FROM tblKontakty AS tblKontakty_1 RIGHT JOIN (((tblKoszty_Head LEFT JOIN tblPojazdy ON tblKoszty_Head.KHead_PojazdId = tblPojazdy.Pojazd_Id) LEFT JOIN tblKategorieKosztow ON tblKoszty_Head.KHead_RodzajKosztu = tblKategorieKosztow.IdKatKoszt) LEFT JOIN tblKontakty ON tblKoszty_Head.KHead_Kontrahent = tblKontakty.Kontakt_Id) ON tblKontakty_1.Kontakt_Id = tblKoszty_Head.KHead_Kierowca ORDER BY tblKoszty_Head.KHead_DataKosztu DESC , tblKoszty_Head.KHead_Przebieg DESC;"

                    With ListView1
                        ' Width 0 hides the key column while its value stays in each item's Text.
                        .Columns.Add("Id", 0, HorizontalAlignment.Right)
                        .Columns.Add("Kategoria", 100, HorizontalAlignment.Left)
                        .Columns.Add("Pojazd", 200, HorizontalAlignment.Left)
                        .Columns.Add("Data", 80, HorizontalAlignment.Right)
                        .Columns.Add("Przebieg", 80, HorizontalAlignment.Right)
                        .Columns.Add("Wartość", 80, HorizontalAlignment.Right)
                        .Columns.Add("Kontrahent", 200, HorizontalAlignment.Left)
                        .Columns.Add("Opis", 250, HorizontalAlignment.Left)
                        .Columns.Add("Kierowca", 250, HorizontalAlignment.Left)
                    End With

                Case "Przypomnienia"
                    ' PrzypomnieniaAktualizuj runs before the query because the query left-joins
                    ' tmpPrzypomnienia for the Km, Dni and Pozostalo values.
                    PrzypomnieniaAktualizuj()
                    ' Sorting on the status text puts 'Do załatwienia' before 'Zakończone', so
                    ' open reminders come first, each group ordered by Pozostalo. Pozostalo is a
                    ' seventh selected column but only six headers are added, so its subitem has
                    ' no visible column.
                    Sql = "SELECT tblPrzypomnienia.Przypomnij_Id, IIf([Przypomnij_Wykonane],'Zakończone','Do załatwienia') AS Wykonane, [Pojazd_Marka] & ' ' & [Pojazd_Model] & ' ' & [Pojazd_NrRej] AS Pojazd, tblPrzypomnienia.Przypomnij_Nazwa, tmpPrzypomnienia.Km AS [Pozostało km], tmpPrzypomnienia.Dni AS [Pozostało dni], tmpPrzypomnienia.Pozostalo FROM (tblPrzypomnienia LEFT JOIN tmpPrzypomnienia ON tblPrzypomnienia.Przypomnij_Id = tmpPrzypomnienia.Id) LEFT JOIN tblPojazdy ON tblPrzypomnienia.Przypomnij_IdPojazdu = tblPojazdy.Pojazd_Id ORDER BY IIf([Przypomnij_Wykonane],'Zakończone','Do załatwienia'), tmpPrzypomnienia.Pozostalo;"

                    With ListView1
                        .Columns.Add("Id", 0, HorizontalAlignment.Right)
                        .Columns.Add("Status", 100, HorizontalAlignment.Left)
                        .Columns.Add("Pojazd", 200, HorizontalAlignment.Left)
                        .Columns.Add("Temat", 200, HorizontalAlignment.Left)
                        .Columns.Add("Pozostało km", 90, HorizontalAlignment.Right)
                        .Columns.Add("Pozostało dni", 90, HorizontalAlignment.Right)
                    End With

                Case "Zmiany opon"
                    ' The tyre text joins size parts, e.g. width 205, profile 55 and diameter 16
                    ' give "205/55/R16" after producer and model. The tyre shown is the one
                    ' referenced by OpZmana_OpZdejmowana.
                    Sql = "SELECT tblOponaZmiany.OpZmiana_Id AS Id, [Pojazd_Marka] & ' ' & [Pojazd_Model] & ' ' & [Pojazd_NrRej] AS Pojazd, [Op_Producent] & ' ' & [Op_Model] & ' ' & [Op_RozmiarSzer] & '/' & [Op_RozmiarProfil] & '/R' & [Op_RozmiarSrednica] AS Opona, tblOponaZmiany.OpZmiana_Data AS [Data zmiany],tblOponaZmiany.OpZmiana_StanLicznika AS [Stan licznika], tblOponaZmiany.OpZmiana_IlDni AS [Il dni], tblOponaZmiany.OpZmiana_IlKm AS [Il km] FROM (tblOponaZmiany LEFT JOIN tblPojazdy ON tblOponaZmiany.OpPojazdId = tblPojazdy.Pojazd_Id) LEFT JOIN tblOpony ON tblOponaZmiany.OpZmana_OpZdejmowana = tblOpony.Op_Id ORDER BY tblOponaZmiany.OpZmiana_Data DESC , tblOponaZmiany.OpZmiana_StanLicznika DESC;"

                    With ListView1
                        .Columns.Add("Id", 0, HorizontalAlignment.Right)
                        .Columns.Add("Pojazd", 200, HorizontalAlignment.Left)
                        .Columns.Add("Opona", 240, HorizontalAlignment.Left)
                        .Columns.Add("Data zdjęcia", 80, HorizontalAlignment.Right)
                        .Columns.Add("Stan licznika", 80, HorizontalAlignment.Right)
                        .Columns.Add("Il dni uż.", 80, HorizontalAlignment.Right)
                        .Columns.Add("Il km uż.", 80, HorizontalAlignment.Right)
                    End With

                Case "Opony"
                    ' For a tyre that is not worn, PozostaloKm is Op_LimitKm minus
                    ' Op_PrzejechaneKm when the limit is above zero, e.g. 40000 − 32500 = 7500;
                    ' otherwise it is blank. PozostaloDni is the day count from now to
                    ' Op_LimitData under the same rule. 'Aktywna' sorts before 'Nie aktywna'. The
                    ' RIGHT JOIN keeps tyres that have no vehicle.
                    Sql = "SELECT tblOpony.Op_Id, IIf([Op_Zuzyta],'Nie aktywna','Aktywna') AS Status, [Pojazd_Marka] & ' ' & [Pojazd_Model] & ' ' & [Pojazd_NrRej] AS Pojazd, [Op_Producent] & ' ' & [Op_Model] & ' ' & [Op_RozmiarSzer] & '/' & [Op_RozmiarProfil] & '/R' & [Op_RozmiarSrednica] AS Opona, tblOpony.Op_PrzejechaneKm AS [Il km], tblOpony.Op_IlDniUzytkowania AS [Il dni], IIf([Op_Zuzyta],'',IIf([Op_LimitKm]>0,[Op_LimitKm]-[Op_PrzejechaneKm],'')) AS PozostaloKm, IIf([Op_Zuzyta],'',IIf([Op_LimitData]>0,DateDiff('d',Now(),[Op_LimitData]),'')) AS PozostaloDni FROM tblPojazdy RIGHT JOIN tblOpony ON tblPojazdy.Pojazd_Id = tblOpony.Op_PojazdId ORDER BY IIf([Op_Zuzyta],'Nie aktywna','Aktywna'), [Pojazd_Marka] & ' ' & [Pojazd_Model] & ' ' & [Pojazd_NrRej], tblPojazdy.Poj_Nieaktywny DESC"

                    With ListView1
                        .Columns.Add("Id", 0, HorizontalAlignment.Right)
                        .Columns.Add("Status", 120, HorizontalAlignment.Left)
                        .Columns.Add("Pojazd", 250, HorizontalAlignment.Left)
                        .Columns.Add("Opona", 250, HorizontalAlignment.Left)
                        .Columns.Add("Il.km", 120, HorizontalAlignment.Right)
                        .Columns.Add("Il.dni", 120, HorizontalAlignment.Right)
                        .Columns.Add("Pozostało km", 120, HorizontalAlignment.Right)
                        .Columns.Add("Pozostało dni", 120, HorizontalAlignment.Right)
                    End With

                Case "Pojazdy"
                    ' tblGrupy supplies two lookups here: the vehicle kind, and the body type
                    ' through the alias tblGrupy_1. Unlike the other listings, the registration
                    ' number comes first in the vehicle text. 'Aktywny' sorts before 'Nieaktywny'.
                    Sql = "SELECT tblPojazdy.Pojazd_Id, IIf([Poj_Nieaktywny],'Nieaktywny','Aktywny') AS Status, [Pojazd_NrRej] & ' ' & [Pojazd_Marka] & ' ' & [Pojazd_Model] AS Pojazd, tblGrupy.Kmb_Nazwa AS [Rodzaj pojazdu], tblPojazdy.Pojazd_RokProdukcji AS [Rok prod], tblGrupy_1.Kmb_Nazwa AS [Typ nadwozia], tblPojazdy.Poj_NadwozieKolor AS Kolor FROM (tblPojazdy LEFT JOIN tblGrupy ON tblPojazdy.Poj_RodzajPoj = tblGrupy.Kmb_Id) LEFT JOIN tblGrupy AS tblGrupy_1 ON tblPojazdy.Poj_NadwozieTyp = tblGrupy_1.Kmb_Id ORDER BY IIf([Poj_Nieaktywny],'Nieaktywny','Aktywny');"

                    With ListView1
                        .Columns.Add("Id", 0, HorizontalAlignment.Right)
                        .Columns.Add("Status", 100, HorizontalAlignment.Left)
                        .Columns.Add("Pojazd", 200, HorizontalAlignment.Left)
                        .Columns.Add("Rodzaj pojazdu", 130, HorizontalAlignment.Left)
                        .Columns.Add("Rok prod.", 70, HorizontalAlignment.Right)
                        .Columns.Add("Typ nadwozia", 150, HorizontalAlignment.Left)
                        .Columns.Add("Kolor", 150, HorizontalAlignment.Left)
                    End With

                Case "Kontrahenci"
                    ' Same columns as "Osoby"; only the filter differs, here Kntkt_CzyFirma.
                    Sql = "SELECT tblKontakty.Kontakt_Id AS Id, tblKontakty.Kntk_Grupa AS Grupa, tblKontakty.Kntkt_NazwaKrotka AS Nazwa, tblKontakty.Kntk_Miejscowosc AS Miejscowość, tblKontakty.Kntkt_Wojewodztwo AS Województwo, tblKontakty.Kntkt_Tel AS Telefon, tblKontakty.Kntkt_Kom AS Komórka FROM tblKontakty WHERE (((tblKontakty.Kntkt_CzyFirma)=True));"

                    With ListView1
                        .Columns.Add("Id", 0, HorizontalAlignment.Right)
                        .Columns.Add("Grupa", 130, HorizontalAlignment.Left)
                        .Columns.Add("Nazwa", 300, HorizontalAlignment.Left)
                        .Columns.Add("Miejscowość", 130, HorizontalAlignment.Left)
                        .Columns.Add("Województwo", 130, HorizontalAlignment.Left)
                        .Columns.Add("Telefon", 130, HorizontalAlignment.Left)
                        .Columns.Add("Komórka", 130, HorizontalAlignment.Left)
                    End With

                Case "Osoby"
                    ' Filters on Kntkt_CzyOsoba; a contact flagged as both firm and person appears
                    ' in both listings.
                    Sql = "SELECT tblKontakty.Kontakt_Id AS Id, tblKontakty.Kntk_Grupa AS Grupa, tblKontakty.Kntkt_NazwaKrotka AS Nazwa, tblKontakty.Kntk_Miejscowosc AS Miejscowość, tblKontakty.Kntkt_Wojewodztwo AS Województwo, tblKontakty.Kntkt_Tel AS Telefon, tblKontakty.Kntkt_Kom AS Komórka FROM tblKontakty WHERE (((tblKontakty.Kntkt_CzyOsoba)=True));"

                    With ListView1
                        .Columns.Add("Id", 0, HorizontalAlignment.Right)
                        .Columns.Add("Grupa", 130, HorizontalAlignment.Left)
                        .Columns.Add("Nazwa", 300, HorizontalAlignment.Left)
                        .Columns.Add("Miejscowość", 130, HorizontalAlignment.Left)
                        .Columns.Add("Województwo", 130, HorizontalAlignment.Left)
                        .Columns.Add("Telefon", 130, HorizontalAlignment.Left)
                        .Columns.Add("Komórka", 130, HorizontalAlignment.Left)
                    End With

                Case "Towary"
                    ' tblGrupy is joined twice, for the goods group and, as tblGrupy_1, for the
                    ' unit. The outer RIGHT JOIN keeps goods that have no cost category.
                    Sql = "SELECT tblTowary.Towar_Id AS Id, tblTowary.Towar_Nazwa AS Nazwa, tblGrupy_1.Kmb_Nazwa AS Jm, tblKategorieKosztow.NazwaKategorii AS [Kategoria kosztów], tblGrupy.Kmb_Nazwa AS Grupa FROM tblKategorieKosztow RIGHT JOIN ((tblTowary LEFT JOIN tblGrupy ON tblTowary.Towar_Grupa = tblGrupy.Kmb_Id) LEFT JOIN tblGrupy AS tblGrupy_1 ON tblTowary.Towar_jm = tblGrupy_1.Kmb_Id) ON tblKategorieKosztow.IdKatKoszt = tblTowary.Towar_Kategoria ORDER BY tblTowary.Towar_Nazwa, tblKategorieKosztow.NazwaKategorii DESC , tblGrupy.Kmb_Nazwa;"

                    With ListView1
                        .Columns.Add("Id", 0, HorizontalAlignment.Right)
                        .Columns.Add("Nazwa", 350, HorizontalAlignment.Left)
                        .Columns.Add("J.m.", 50, HorizontalAlignment.Left)
                        .Columns.Add("Kategoria", 130, HorizontalAlignment.Left)
                        .Columns.Add("Grupa", 130, HorizontalAlignment.Left)
                    End With

                Case "Grupy"
                    ' Not Like with no wildcard acts as an inequality, so only rows whose
                    ' Kmb_Grupa is exactly 'Grupa' are left out.
                    Sql = "SELECT tblGrupy.Kmb_Id, tblGrupy.Kmb_Grupa, tblGrupy.Kmb_Nazwa FROM tblGrupy WHERE (((tblGrupy.Kmb_Grupa) Not Like 'Grupa')) ORDER BY tblGrupy.Kmb_Grupa, tblGrupy.Kmb_Nazwa;"

                    With ListView1
                        .Columns.Add("Id", 0, HorizontalAlignment.Right)
                        .Columns.Add("Grupa", 250, HorizontalAlignment.Left)
                        .Columns.Add("Nazwa", 330, HorizontalAlignment.Left)
                    End With

            End Select

            DA = New OleDbDataAdapter(Sql, DBCon)
            ' The SQL text doubles as the DataSet table name. DS is new on each call, so Tables(0)
            ' is always the table just filled.
            DA.Fill(DS, Sql)
            Columns = DS.Tables(0).Columns

            For I = 0 To DS.Tables(0).Rows.Count - 1

                ' The key is converted implicitly to String, which works only because the project
                ' compiles without Option Strict.
                LWart = DS.Tables(0).Rows(I).Item(0)
                Dim LI As ListViewItem = ListView1.Items.Add(LWart)

                ' The loop starts at 1 because column 0 has already become the item text. DBNull
                ' is replaced by "" because assigning DBNull to a String throws.
                For X = 1 To DS.Tables(0).Columns.Count - 1
                    If IsDBNull(DS.Tables(0).Rows(I).Item(Columns(X).ColumnName)) = False Then
                        Pole = DS.Tables(0).Rows(I).Item(Columns(X).ColumnName)
                    Else
                        Pole = ""
                    End If
                    LI.SubItems.Add(Pole)
                    ' Each item gets image 0 from the ListView's image list, if one is assigned.
                    LI.ImageIndex = 0
                Next
            Next

        Catch ex As Exception
            ' The exception is logged and not rethrown, so a failure mid-fill leaves the new
            ' headers and any rows already added.
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        Finally
            ' Closing has its own Try so that an error here is logged instead of escaping Finally.
            Try
                DBCon.Close()
                DBCon.Dispose()
            Catch ex As Exception
                clsLogFile.DataModule = New clsLogFile
                clsLogFile.DataModule.ErrHandle(ex)
            End Try
        End Try
    End Sub

End Class
