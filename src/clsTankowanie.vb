' Works out fuel use and cost per 100 km for a vehicle from cost records in an OLE DB database,
' and shows the results in frmKoszty. fObliczSpalanie calls WartOdOstTank. That method finds a
' starting odometer reading through OStPelneTank, then sums fuel and distance since that reading
' into the private Tank_OdOst fields, which fObliczSpalanie reads afterwards, so it must run
' first. TankowanieBierzace fills a separate set of fields for one cost header. Each query is
' built by joining the argument values into the SQL text.
Imports System.Data.OleDb
Imports System.Windows.Forms.SaveFileDialog
Public Class clsTankowanie
    ''' <summary>
    ''' A shared instance slot that this class never assigns.
    ''' </summary>
    Public Shared DataModule As clsTankowanie

    ''' <summary>
    ''' Every method overwrites this SQL text before use, and each Fill also uses it as the DataSet
    ''' table name.
    ''' </summary>
    Private SQLstr As String

    ''' <summary>
    ''' Totals for the single cost header read by TankowanieBierzace.
    ''' </summary>
    Private Tank_Bierz_Il As Double
    Private Tank_Bierz_WNetto As Double
    Private Tank_Bierz_WBrutto As Double
    ''' <summary>
    ''' Totals since the starting reading; WartOdOstTank resets and refills them, and
    ''' fObliczSpalanie reads them.
    ''' </summary>
    Private Tank_OdOst_Il As Double
    Private Tank_OdOst_WNetto As Double
    Private Tank_OdOst_WBrutto As Double
    Private Tank_OdOst_Ilkm As Long

    ''' <summary>
    ''' Fills the consumption boxes for one vehicle up to its current odometer reading, showing 0
    ''' when no data or no distance is found.
    ''' </summary>
    Public Sub fObliczSpalanie(ByVal PojazdId As Integer, ByVal PrzebiegBierzacy As Long)
        ' The sum that WartOdOstTank returns only tests whether anything was found, and the call
        ' also fills the fields used below.
        If WartOdOstTank(PrzebiegBierzacy, PojazdId) > 0 Then
            ' A zero distance would divide by zero, so both boxes get 0 and the distance box keeps
            ' its previous text.
            If Tank_OdOst_Ilkm = 0 Then
                frmKoszty.Tank_SpalaniePaliwoTextBox.Text = 0
                frmKoszty.Tank_SpalanieKosztTextBox.Text = 0
            Else
                ' For example, 48 litres over 600 km gives 48 / 600 * 100 = 8.00 per 100 km,
                ' rounded to 2 places by RoundUD.
                frmKoszty.Tank_SpalaniePaliwoTextBox.Text = clsData.DataModule.RoundUD(CDec(Tank_OdOst_Il / Tank_OdOst_Ilkm * 100), 2, True)
                frmKoszty.Tank_SpalanieKosztTextBox.Text = clsData.DataModule.RoundUD(CDec(Tank_OdOst_WBrutto / Tank_OdOst_Ilkm * 100), 2, True)
                frmKoszty.Tank_OdOst_IlkmTextBox.Text = Tank_OdOst_Ilkm
            End If
        Else
            frmKoszty.Tank_SpalaniePaliwoTextBox.Text = 0
            frmKoszty.Tank_SpalanieKosztTextBox.Text = 0
        End If

    End Sub

    ''' <summary>
    ''' Reads the first grouped row for one header, so it expects at least one element row, and with
    ''' several goods it keeps only the first group.
    ''' </summary>
    Public Sub TankowanieBierzace(ByVal KHeadId As Integer)
        Dim DBcon As OleDbConnection = clsData.DataModule.GetConnection
        Dim FixDA As OleDbDataAdapter
        Dim FixDS As New DataSet


        ' Grouping by header and goods gives one row per distinct Towar, and HAVING keeps only
        ' this header.
        SQLstr = "SELECT tblKoszty_Elem.KElem_KHead_Id AS Id, tblKoszty_Elem.KElem_Towar AS Towar, Sum(tblKoszty_Elem.KElem_Ilosc) AS Il, Sum(tblKoszty_Elem.KElem_WNetto) AS WNetto, Sum(tblKoszty_Elem.KElem_WBrutto) AS WBrutto FROM tblKoszty_Elem GROUP BY tblKoszty_Elem.KElem_KHead_Id, tblKoszty_Elem.KElem_Towar HAVING (((tblKoszty_Elem.KElem_KHead_Id)=" & KHeadId & "));"

        FixDA = New OleDbDataAdapter(SQLstr, DBcon)
        FixDA.Fill(FixDS, SQLstr)

        Tank_Bierz_Il = FixDS.Tables(0).Rows(0).Item("Il")
        Tank_Bierz_WNetto = FixDS.Tables(0).Rows(0).Item("WNetto")
        Tank_Bierz_WBrutto = FixDS.Tables(0).Rows(0).Item("WBrutto")

        DBcon.Close()
        DBcon.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the odometer reading of the vehicle's latest refuelling (cost kind 1) below the
    ''' current reading, limited to full tanks when DoPelna is True. With no match it returns the
    ''' current reading; on an error it logs it and returns the default 0.
    ''' </summary>
    Public Function OStPelneTank(ByVal PrzebiegBierzacy As Long, ByVal PojazdId As Integer, ByVal DoPelna As Boolean) As Long
        Dim DBcon As OleDbConnection = clsData.DataModule.GetConnection
        Dim DS As New DataSet

        Dim DA As OleDbDataAdapter

        Try
            SQLstr = "SELECT TOP 1 tblKoszty_Head.KHead_Id, tblKoszty_Head.KHead_RodzajKosztu, tblKoszty_Head.KHead_PojazdId, tblKoszty_Head.KHead_Przebieg AS Przebieg, tblTankowanie.Tank_CzyDoPelna FROM tblKoszty_Head LEFT JOIN tblTankowanie ON tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id WHERE (((tblKoszty_Head.KHead_Przebieg)<" & PrzebiegBierzacy & ") AND ((tblKoszty_Head.KHead_RodzajKosztu)=1) AND ((tblKoszty_Head.KHead_PojazdId)=" & PojazdId & ") "
            ' Both branches close the outer WHERE parenthesis; the True flag is written into the
            ' SQL as the text True.
            If DoPelna = True Then
                SQLstr = SQLstr & "AND ((tblTankowanie.Tank_CzyDoPelna)= " & DoPelna & ")) ORDER BY tblKoszty_Head.KHead_Przebieg DESC;"
            Else
                SQLstr = SQLstr & ") ORDER BY tblKoszty_Head.KHead_Przebieg DESC;"
            End If

            DA = New OleDbDataAdapter(SQLstr, DBcon)
            DA.Fill(DS, SQLstr)

            ' TOP 1 with a descending order keeps the nearest earlier reading: from 11800 and
            ' 12100 below 12400, it gives 12100.
            If DS.Tables(0).Rows.Count > 0 Then
                Return DS.Tables(0).Rows(0).Item("Przebieg")
            Else
                Return PrzebiegBierzacy
            End If
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
            Exit Function
        Finally
            DBcon.Close()
            DA.Dispose()
        End Try

    End Function

    Public Function WartOdOstTank(ByVal PrzebiegBierzacy As Long, ByVal PojazdId As Integer) As Double
        Dim DBcon As OleDbConnection = clsData.DataModule.GetConnection
        Dim FixDA, FixDA_Ilkm As OleDbDataAdapter
        Dim FixDS, FixDS_Ilkm As New DataSet
        Dim PrzebiegOSt As Long

        Tank_OdOst_Il = 0
        Tank_OdOst_WNetto = 0
        Tank_OdOst_WBrutto = 0
        Tank_OdOst_Ilkm = 0

        PrzebiegOSt = OStPelneTank(PrzebiegBierzacy, PojazdId, True)
        ' With no earlier full tank (the lookup gives the current reading back) or after a logged
        ' error (0), the latest refuelling, full or not, is the start.
        If PrzebiegOSt = 0 Or PrzebiegOSt = PrzebiegBierzacy Then PrzebiegOSt = OStPelneTank(PrzebiegBierzacy, PojazdId, False)


        ' Strict > leaves out the fuel bought at the starting reading but counts the fuel at the
        ' current one. Only the vehicle's default fuel (Pojazd_Paliwo_Dom) is summed. For example,
        ' with a start of 11800 and 20 l at 12100 plus 28 l at 12400, the total is 48 l.
        SQLstr = "SELECT tblKoszty_Head.KHead_RodzajKosztu, tblKoszty_Head.KHead_PojazdId, tblKoszty_Elem.KElem_Towar, Sum(tblKoszty_Elem.KElem_Ilosc) AS Il, Sum(tblKoszty_Elem.KElem_WNetto) AS WNetto, Sum(tblKoszty_Elem.KElem_WBrutto) AS WBrutto, Max([KHead_Przebieg])-Min([KHead_Przebieg]) AS Ilkm FROM tblKoszty_Elem RIGHT JOIN tblKoszty_Head ON tblKoszty_Elem.KElem_KHead_Id = tblKoszty_Head.KHead_Id WHERE (((tblKoszty_Head.KHead_Przebieg) > " & PrzebiegOSt & " And (tblKoszty_Head.KHead_Przebieg) <= " & PrzebiegBierzacy & ")) GROUP BY tblKoszty_Head.KHead_RodzajKosztu, tblKoszty_Head.KHead_PojazdId, tblKoszty_Elem.KElem_Towar HAVING (((tblKoszty_Head.KHead_RodzajKosztu)=1) AND ((tblKoszty_Head.KHead_PojazdId)=" & PojazdId & ") AND ((tblKoszty_Elem.KElem_Towar)= " & fPojazdSzczeg(PojazdId, "Pojazd_Paliwo_Dom") & ")); "
        FixDA = New OleDbDataAdapter(SQLstr, DBcon)
        FixDA.Fill(FixDS, SQLstr)
        ' With no matching row the totals stay 0, and a null sum from the RIGHT JOIN also becomes
        ' 0.
        If FixDS.Tables(0).Rows.Count > 0 Then
            Tank_OdOst_Il = IIf(IsDBNull(FixDS.Tables(0).Rows(0).Item("Il")), 0, FixDS.Tables(0).Rows(0).Item("Il"))
            Tank_OdOst_WNetto = IIf(IsDBNull(FixDS.Tables(0).Rows(0).Item("WNetto")), 0, FixDS.Tables(0).Rows(0).Item("WNetto"))
            Tank_OdOst_WBrutto = IIf(IsDBNull(FixDS.Tables(0).Rows(0).Item("WBrutto")), 0, FixDS.Tables(0).Rows(0).Item("WBrutto"))
        End If

        ' Here >= includes the starting reading, so the distance covers the whole span of this
        ' vehicle's refuellings, for example 12400 - 11800 = 600 km.
        SQLstr = "SELECT Max([KHead_Przebieg])-Min([KHead_Przebieg]) AS Ilkm FROM tblKoszty_Elem RIGHT JOIN tblKoszty_Head ON tblKoszty_Elem.KElem_KHead_Id = tblKoszty_Head.KHead_Id WHERE (((tblKoszty_Head.KHead_Przebieg)>=" & PrzebiegOSt & " And (tblKoszty_Head.KHead_Przebieg)<=" & PrzebiegBierzacy & ") AND ((tblKoszty_Head.KHead_RodzajKosztu)=1) AND ((tblKoszty_Head.KHead_PojazdId)=" & PojazdId & ")); "
        FixDA_Ilkm = New OleDbDataAdapter(SQLstr, DBcon)
        FixDA_Ilkm.Fill(FixDS_Ilkm, SQLstr)
        ' An aggregate without GROUP BY gives one row, null when nothing matches, which becomes 0;
        ' the lookup by name finds Ilkm despite the different case.
        Tank_OdOst_Ilkm = IIf(IsDBNull(FixDS_Ilkm.Tables(0).Rows(0).Item("ilKm")), 0, FixDS_Ilkm.Tables(0).Rows(0).Item("ilKm"))

        Return Tank_OdOst_Il + Tank_OdOst_WNetto + Tank_OdOst_WBrutto + Tank_OdOst_Ilkm
    End Function

    ''' <summary>
    ''' Returns the named column of the vehicle's tblPojazdy row as an Integer, or 0 when it is
    ''' null; fldName is put straight into the SQL, and a row for the vehicle is expected to exist.
    ''' </summary>
    Public Function fPojazdSzczeg(ByVal IdPojazdu As Integer, ByVal fldName As String) As Integer

        Dim DBcon As OleDbConnection = clsData.DataModule.GetConnection
        Dim FixDA As OleDbDataAdapter
        Dim FixDS As New DataSet

        SQLstr = "SELECT tblPojazdy." & fldName & " FROM tblPojazdy WHERE (((tblPojazdy.Pojazd_Id)= " & IdPojazdu & ")); "
        FixDA = New OleDbDataAdapter(SQLstr, DBcon)
        FixDA.Fill(FixDS, SQLstr)

        If Not IsDBNull(FixDS.Tables(0).Rows(0).Item(fldName)) Then
            Return FixDS.Tables(0).Rows(0).Item(fldName)
        Else
            Return 0
        End If

    End Function
End Class
