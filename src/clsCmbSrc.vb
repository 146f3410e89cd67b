' Supplies list data and single lookup values from an OleDb database. Every method takes a fresh
' connection from clsData.DataModule.GetConnection(), runs one SELECT through an OleDbDataAdapter,
' and closes and disposes the connection in a Finally block. No state is shared between calls, so
' the methods can be called in any order. Most list methods return a DataSet holding one named
' table with Id and Nazwa columns. Towar_VAT and Kontakt_Waluta instead read one value from the
' first row and return it as a Double.
Imports System.Data
Imports System.Data.OleDb

Public Class clsCmbSrc

    Public Shared DataModule As clsCmbSrc

    ''' <summary>
    ''' When CzyBezNieaktywnych is True, only vehicles whose Poj_Nieaktywny is False are returned;
    ''' otherwise every vehicle is returned. Nazwa joins NrRej, Marka and Model with single spaces,
    ''' so a row with "X1", "M" and "N" becomes "X1 M N". The Access &amp; operator treats Null as
    ''' empty text, so a missing Model still yields a row, with a trailing space.
    ''' </summary>
    Public Function cmbSrc_Pojazdy(ByVal CzyBezNieaktywnych As Boolean) As DataSet
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()

        ' The outer Finally closes the connection even when Fill throws. The exception is not
        ' caught here, so it still reaches the caller.
        Try
            Dim SelectStmt As String
            If CzyBezNieaktywnych Then
                SelectStmt = _
                "SELECT tblPojazdy.Pojazd_Id AS Id, [Pojazd_NrRej] & ' ' & [Pojazd_Marka] & ' ' & [Pojazd_Model] AS Nazwa FROM tblPojazdy WHERE (((tblPojazdy.Poj_Nieaktywny)=False));"
            Else
                SelectStmt = _
                "SELECT tblPojazdy.Pojazd_Id as Id, [Pojazd_NrRej] & ' ' & [Pojazd_Marka] & ' ' & [Pojazd_Model] AS Nazwa FROM tblPojazdy;"
            End If
            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Dim DataSet As DataSet = New DataSet
            ' Fill opens the connection itself if it is closed. The adapter is disposed before the
            ' connection is closed, whether or not Fill succeeds.
            Try
                Cmd.Fill(DataSet, "Pojazdy")
            Finally
                Cmd.Dispose()
            End Try
            ' Assigning to the function name sets the return value. The outer Finally then runs
            ' before control returns.
            cmbSrc_Pojazdy = DataSet
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Lists only the top-level categories, those with Poziom = 0. The same rows form the first
    ''' level of cmbSrc_KategorieKosztow.
    ''' </summary>
    Public Function cmbSrc_RodzajKosztu() As DataSet
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()

        Try
            Dim SelectStmt As String
            SelectStmt = _
            "SELECT tblKategorieKosztow.IdKatKoszt AS Id, tblKategorieKosztow.NazwaKategorii AS Nazwa FROM tblKategorieKosztow WHERE (((tblKategorieKosztow.Poziom)=0));"
            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Dim DataSet As DataSet = New DataSet
            Try
                Cmd.Fill(DataSet, "RodzajKosztu")
            Finally
                Cmd.Dispose()
            End Try
            cmbSrc_RodzajKosztu = DataSet
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Same filter rule as cmbSrc_Pojazdy, applied to Kntkt_Nieaktywny. Nazwa here is the single
    ''' Kntkt_NazwaKrotka column.
    ''' </summary>
    Public Function cmbSrc_Kontakty(ByVal CzyBezNieaktywnych As Boolean) As DataSet
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()
        Try
            Dim SelectStmt As String
            If CzyBezNieaktywnych Then
                SelectStmt = _
                "SELECT tblKontakty.Kontakt_Id AS Id, tblKontakty.Kntkt_NazwaKrotka AS Nazwa FROM tblKontakty WHERE ((tblKontakty.Kntkt_Nieaktywny)=False);"
            Else
                SelectStmt = _
                "SELECT tblKontakty.Kontakt_Id AS Id, tblKontakty.Kntkt_NazwaKrotka AS Nazwa FROM tblKontakty;"
            End If

            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Dim DataSet As DataSet = New DataSet
            Try
                Cmd.Fill(DataSet, "Kontakty")
            Finally
                Cmd.Dispose()
            End Try
            cmbSrc_Kontakty = DataSet
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Always restricts rows to Kntkt_CzyFirma = True. The flag only adds the Kntkt_Nieaktywny =
    ''' False condition on top of that.
    ''' </summary>
    Public Function cmbSrc_KontaktyFirmy(ByVal CzyBezNieaktywnych As Boolean) As DataSet
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()
        Try
            Dim SelectStmt As String
            If CzyBezNieaktywnych Then
                SelectStmt = _
                "SELECT tblKontakty.Kontakt_Id AS Id, tblKontakty.Kntkt_NazwaKrotka AS Nazwa FROM tblKontakty WHERE (((tblKontakty.Kntkt_CzyFirma)=True) AND ((tblKontakty.Kntkt_Nieaktywny)=False));"
            Else
                SelectStmt = _
                "SELECT tblKontakty.Kontakt_Id AS Id, tblKontakty.Kntkt_NazwaKrotka AS Nazwa FROM tblKontakty WHERE (((tblKontakty.Kntkt_CzyFirma)=True));"
            End If

            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Dim DataSet As DataSet = New DataSet
            Try
                Cmd.Fill(DataSet, "KontaktyFirmy")
            Finally
                Cmd.Dispose()
            End Try
            cmbSrc_KontaktyFirmy = DataSet
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Same shape as cmbSrc_KontaktyFirmy, but the fixed condition is Kntkt_CzyKierowca = True.
    ''' </summary>
    Public Function cmbSrc_Kierowcy(ByVal CzyBezNieaktywnych As Boolean) As DataSet
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()
        Try
            Dim SelectStmt As String
            If CzyBezNieaktywnych Then
                SelectStmt = _
                "SELECT tblKontakty.Kontakt_Id AS Id, tblKontakty.Kntkt_NazwaKrotka AS Nazwa FROM tblKontakty WHERE (((tblKontakty.Kntkt_CzyKierowca)=True) AND ((tblKontakty.Kntkt_Nieaktywny)=False));"
            Else
                SelectStmt = _
                "SELECT tblKontakty.Kontakt_Id AS Id, tblKontakty.Kntkt_NazwaKrotka AS Nazwa FROM tblKontakty WHERE (((tblKontakty.Kntkt_CzyKierowca)=True));"
            End If
            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Dim DataSet As DataSet = New DataSet
            Try
                Cmd.Fill(DataSet, "Kierowcy")
            Finally
                Cmd.Dispose()
            End Try
            cmbSrc_Kierowcy = DataSet
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Reads the tblGrupy rows whose Kmb_Grupa is the literal 'Waluta'. cmbSrc_Kategoria("Waluta")
    ''' selects the same rows, but sorted and under a different table name.
    ''' </summary>
    Public Function cmbSrc_Waluty() As DataSet
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()
        Try
            Dim SelectStmt As String = _
            "SELECT tblGrupy.Kmb_Id AS Id, tblGrupy.Kmb_Nazwa AS Nazwa FROM tblGrupy WHERE (((tblGrupy.Kmb_Grupa)='Waluta'));"
            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Dim DataSet As DataSet = New DataSet
            Try
                Cmd.Fill(DataSet, "Waluty")
            Finally
                Cmd.Dispose()
            End Try
            cmbSrc_Waluty = DataSet
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Builds one flat list of categories up to Poziom 4, each named by its full path through
    ''' IdNadKategorii. For example, a Poziom 2 category "C" under "B", which sits under "A", gets
    ''' Nazwa "A : B : C". Each UNION branch joins as many extra copies of the table as the level
    ''' needs. An INNER JOIN drops any row whose parent chain is incomplete, and levels above 4 are
    ''' not listed. The first branch adds one row, Id 0 and Nazwa 'Brak', but only if the table has
    ''' at least one row. UNION also removes duplicate rows.
    ''' </summary>
    Public Function cmbSrc_KategorieKosztow() As DataSet
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()
        Try
            Dim SelectStmt As String
            SelectStmt = _
            "SELECT TOP 1 0 AS Id, 0 AS [Poziom], 'Brak' AS Nazwa  FROM tblKategorieKosztow " & _
            "UNION SELECT tblKategorieKosztow.IdKatKoszt AS Id, tblKategorieKosztow.Poziom, tblKategorieKosztow.NazwaKategorii AS Nazwa FROM tblKategorieKosztow WHERE (((tblKategorieKosztow.Poziom)=0)) " & _
            "UNION SELECT tblKategorieKosztow.IdKatKoszt AS Id, tblKategorieKosztow.Poziom, [tblKategorieKosztow_1].[NazwaKategorii] & ' : ' & [tblKategorieKosztow].[NazwaKategorii] AS Nazwa FROM tblKategorieKosztow AS tblKategorieKosztow_1 INNER JOIN tblKategorieKosztow ON tblKategorieKosztow_1.IdKatKoszt = tblKategorieKosztow.IdNadKategorii WHERE (((tblKategorieKosztow.Poziom)=1)) " & _
            "UNION SELECT tblKategorieKosztow.IdKatKoszt AS Id, tblKategorieKosztow.Poziom, [tblKategorieKosztow_2].[NazwaKategorii] & ' : ' & [tblKategorieKosztow_1].[NazwaKategorii] & ' : ' & [tblKategorieKosztow].[NazwaKategorii] AS Nazwa FROM tblKategorieKosztow AS tblKategorieKosztow_2 INNER JOIN (tblKategorieKosztow AS tblKategorieKosztow_1 INNER JOIN tblKategorieKosztow ON tblKategorieKosztow_1.IdKatKoszt = tblKategorieKosztow.IdNadKategorii) ON tblKategorieKosztow_2.IdKatKoszt = tblKategorieKosztow_1.IdNadKategorii WHERE (((tblKategorieKosztow.Poziom)=2))  " & _
            "UNION SELECT tblKategorieKosztow.IdKatKoszt AS Id, tblKategorieKosztow.Poziom, tblKategorieKosztow_3.NazwaKategorii & ' : ' & tblKategorieKosztow_2.NazwaKategorii & ' : ' & tblKategorieKosztow_1.NazwaKategorii & ' : ' & tblKategorieKosztow.NazwaKategorii AS Nazwa " & _
            "FROM tblKategorieKosztow AS tblKategorieKosztow_3 INNER JOIN (tblKategorieKosztow AS tblKategorieKosztow_2 INNER JOIN (tblKategorieKosztow AS tblKategorieKosztow_1 INNER JOIN tblKategorieKosztow ON tblKategorieKosztow_1.IdKatKoszt = tblKategorieKosztow.IdNadKategorii) ON tblKategorieKosztow_2.IdKatKoszt = tblKategorieKosztow_1.IdNadKategorii) ON tblKategorieKosztow_3.IdKatKoszt = tblKategorieKosztow_2.IdNadKategorii WHERE (((tblKategorieKosztow.Poziom)=3))" & _
            "UNION SELECT tblKategorieKosztow.IdKatKoszt AS Id, tblKategorieKosztow.Poziom, tblKategorieKosztow_4.NazwaKategorii & ' : ' & tblKategorieKosztow_3.NazwaKategorii & ' : ' & tblKategorieKosztow_2.NazwaKategorii & ' : ' & tblKategorieKosztow_1.NazwaKategorii & ' : ' & tblKategorieKosztow.NazwaKategorii AS Nazwa " & _
            "FROM tblKategorieKosztow AS tblKategorieKosztow_4 INNER JOIN (tblKategorieKosztow AS tblKategorieKosztow_3 INNER JOIN (tblKategorieKosztow AS tblKategorieKosztow_2 INNER JOIN (tblKategorieKosztow AS tblKategorieKosztow_1 INNER JOIN tblKategorieKosztow ON tblKategorieKosztow_1.IdKatKoszt=tblKategorieKosztow.IdNadKategorii) ON tblKategorieKosztow_2.IdKatKoszt=tblKategorieKosztow_1.IdNadKategorii) ON tblKategorieKosztow_3.IdKatKoszt=tblKategorieKosztow_2.IdNadKategorii) ON tblKategorieKosztow_4.IdKatKoszt=tblKategorieKosztow_3.IdNadKategorii WHERE (((tblKategorieKosztow.Poziom)=4));"

            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Dim DataSet As DataSet = New DataSet
            Try
                Cmd.Fill(DataSet, "KategorieKosztow")
            Finally
                Cmd.Dispose()
            End Try
            cmbSrc_KategorieKosztow = DataSet
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Any TypKosztu above 0 filters goods by joining each one to its category and matching
    ''' Poziom0Id; for example, 5 produces "Poziom0Id=5". That result carries an extra Poziom0Id
    ''' column. A value of 0 or -1, or any negative number, returns all goods with only Id and
    ''' Nazwa.
    ''' </summary>
    Public Function cmbSrc_Towary(ByVal TypKosztu As Integer) As DataSet
        'gdy TypKosztu=-1 wszystkie towary
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()
        Try
            Dim SelectStmt As String
            If TypKosztu > 0 Then
                SelectStmt = _
                   "SELECT tblTowary.Towar_Id AS Id, tblTowary.Towar_Nazwa AS Nazwa, tblKategorieKosztow.Poziom0Id " & _
                   "FROM tblKategorieKosztow INNER JOIN tblTowary ON tblKategorieKosztow.IdKatKoszt = tblTowary.Towar_Kategoria " & _
                   "WHERE (((tblKategorieKosztow.Poziom0Id)=" & TypKosztu & "));"
            Else
                SelectStmt = "SELECT tblTowary.Towar_Id AS Id, tblTowary.Towar_Nazwa AS Nazwa FROM tblTowary;"
            End If
            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Dim DataSet As DataSet = New DataSet
            Try
                Cmd.Fill(DataSet, "Towary")
            Finally
                Cmd.Dispose()
            End Try
            cmbSrc_Towary = DataSet
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The ? placeholder is positional in OleDb and is filled by the single parameter added below.
    ''' A Nothing argument is sent as empty text. Rows come back sorted by Kmb_Nazwa.
    ''' </summary>
    Public Function cmbSrc_Kategoria(ByVal NazwaGrupy As String) As Dataset
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()
        Try
            Dim SelectStmt As String
            SelectStmt = _
                "SELECT tblGrupy.Kmb_Id AS Id, tblGrupy.Kmb_Nazwa AS Nazwa FROM tblGrupy WHERE (((tblGrupy.Kmb_Grupa)=?)) ORDER BY tblGrupy.Kmb_Nazwa;"
            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Cmd.SelectCommand.Parameters.AddWithValue("?", If(NazwaGrupy, String.Empty))
            Dim DataSet As DataSet = New DataSet
            Try
                ' The table name carries the group name, so "Waluta" gives table
                ' "KategoriaWaluta". Concatenating Nothing adds nothing, which leaves the name
                ' "Kategoria".
                Cmd.Fill(DataSet, "Kategoria" & NazwaGrupy)
            Finally
                Cmd.Dispose()
            End Try
            cmbSrc_Kategoria = DataSet
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Both Id and Nazwa come from Kmb_Nazwa, so a control bound to this list holds the group text
    ''' as its value, not Kmb_Id.
    ''' </summary>
    Public Function cmbSrc_Grupy() As DataSet
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()
        Try
            Dim SelectStmt As String = _
            "SELECT tblGrupy.Kmb_Nazwa AS Id, tblGrupy.Kmb_Nazwa AS Nazwa FROM tblGrupy WHERE (((tblGrupy.Kmb_Grupa)='Grupa'));"
            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Dim DataSet As DataSet = New DataSet
            Try
                Cmd.Fill(DataSet, "Grupa")
            Finally
                Cmd.Dispose()
            End Try
            cmbSrc_Grupy = DataSet
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' When CzyBezNieaktywnych is True, the extra condition is Op_Zuzyta = False rather than a
    ''' Nieaktywny column. PojazdId is bound to the first ? as text, with Nothing sent as empty
    ''' text.
    ''' </summary>
    Public Function cmbSrc_Opony(ByVal CzyBezNieaktywnych As Boolean, ByVal PojazdId As String) As DataSet
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()

        Try
            Dim SelectStmt As String
            If CzyBezNieaktywnych Then
                SelectStmt = _
                "SELECT tblOpony.Op_Id AS Id, [Op_Producent] & ' ' & [Op_Model] AS Nazwa FROM tblOpony WHERE (((tblOpony.Op_PojazdId)=?) AND ((tblOpony.Op_Zuzyta)=False));"
            Else
                SelectStmt = _
                "SELECT tblOpony.Op_Id AS Id, [Op_Producent] & ' ' & [Op_Model] AS Nazwa FROM tblOpony WHERE ((tblOpony.Op_PojazdId)=?);"
            End If
            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Cmd.SelectCommand.Parameters.AddWithValue("?", If(PojazdId, String.Empty))
            Dim DataSet As DataSet = New DataSet
            Try
                ' If Fill throws, the exception is dropped here. The caller then receives the
                ' DataSet as it stands, which may have no "Opony" table.
                Cmd.Fill(DataSet, "Opony")
            Catch ex As Exception
            Finally
                Cmd.Dispose()
            End Try
            cmbSrc_Opony = DataSet
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns every tyre of the vehicle, whatever its Op_Zuzyta value, plus the tyre whose Op_Id
    ''' equals IdOpony. That tyre is listed even if it belongs to another vehicle. When a tyre
    ''' matches both branches, UNION lists it once.
    ''' </summary>
    Public Function cmbSrc_OponyEdit(ByVal PojazdId As String, ByVal IdOpony As String) As DataSet
        'nieaktywne można brać...
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()

        Try
            Dim SelectStmt As String = _
                "SELECT tblOpony.Op_Id AS Id, [Op_Producent] & ' ' & [Op_Model] AS Nazwa FROM tblOpony WHERE ((tblOpony.Op_PojazdId)=?) " & _
                "UNION SELECT tblOpony.Op_Id AS Id, [Op_Producent] & ' ' & [Op_Model] AS Nazwa FROM tblOpony WHERE (((tblOpony.Op_Id)=?));"

            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            ' OleDb binds parameters by position, so PojazdId must be added first and IdOpony
            ' second, matching the order of the two ? marks.
            Cmd.SelectCommand.Parameters.AddWithValue("?", If(PojazdId, String.Empty))
            Cmd.SelectCommand.Parameters.AddWithValue("?", If(IdOpony, String.Empty))
            Dim DataSet As DataSet = New DataSet
            Try
                Cmd.Fill(DataSet, "Opony")
            Catch ex As Exception
                ' A failed Fill shows the full exception text in a message box. The method then
                ' still returns the DataSet.
                MsgBox(ex.ToString)
            Finally
                Cmd.Dispose()
            End Try
            cmbSrc_OponyEdit = DataSet
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns each distinct non-null Kntk_Grupa value once, in a single column with no Id/Nazwa
    ''' pair.
    ''' </summary>
    Public Function txtSrc_KontaktGrupa() As DataSet
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()
        Try
            Dim SelectStmt As String = _
            "SELECT DISTINCT tblKontakty.Kntk_Grupa FROM tblKontakty WHERE (((tblKontakty.Kntk_Grupa) Is Not Null));"

            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Dim DataSet As DataSet = New DataSet
            Try
                Cmd.Fill(DataSet, "KontaktGrupa")
            Finally
                Cmd.Dispose()
            End Try
            txtSrc_KontaktGrupa = DataSet
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

   
    ''' <summary>
    ''' IdTowaru is written into the SQL as integer text. The VAT value is read from Item(1) because
    ''' Item(0) is the Id column. A missing product makes Rows(0) throw, and a Null VAT makes CDbl
    ''' throw. Either exception passes through the Finally to the caller.
    ''' </summary>
    Public Function Towar_VAT(ByVal IdTowaru As Integer) As Double
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()
        Try
            Dim SelectStmt As String = _
            "SELECT tblTowary.Towar_Id AS Id, tblTowary.Towar_VAT FROM tblTowary WHERE (((tblTowary.Towar_Id)=" & IdTowaru & "));"
            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Dim DataSet As DataSet = New DataSet
            Try
                Cmd.Fill(DataSet, "Towary")
            Finally
                Cmd.Dispose()
            End Try
            Towar_VAT = CDbl(DataSet.Tables(0).Rows(0).Item(1))
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Reads Kntkt_Waluta, the only selected column, for one contact as a Double. If no row
    ''' matches, or the value cannot be converted, the inner Catch absorbs the error and the
    ''' function returns 0, the default for Double.
    ''' </summary>
    Public Function Kontakt_Waluta(ByVal IdKontaktu As Integer) As Double
        Dim Conect As OleDbConnection = clsData.DataModule.GetConnection()
        Try
            Dim SelectStmt As String = _
            "SELECT tblKontakty.Kntkt_Waluta FROM tblKontakty WHERE (((tblKontakty.Kontakt_Id)=" & IdKontaktu & "));"
            Dim Cmd As OleDbDataAdapter = New OleDbDataAdapter(SelectStmt, Conect)
            Dim DataSet As DataSet = New DataSet
            Try
                Cmd.Fill(DataSet, "KontaktWaluta")
            Finally
                Cmd.Dispose()
            End Try
            Try
                Kontakt_Waluta = CDbl(DataSet.Tables(0).Rows(0).Item(0))
            Catch ex As Exception
            End Try
        Finally
            Conect.Close()
            Conect.Dispose()
        End Try
    End Function

End Class
