Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Metody"

#Region "Metody - PRZYPOMNIENIA"
    ''' <summary>
    ''' Rebuilds tmpPrzypomnienia from scratch. It writes one row per reminder whose
    ''' Przypomnij_Wykonane is False, with estimates of how much is left before the reminder falls
    ''' due, measured against that vehicle's cost history in tblKoszty_Head.
    ''' </summary>
    Private Sub PrzypomnieniaAktualizuj()

        Try
            Dim cmd As OleDb.OleDbCommand
            Dim sql As String

            Dim conn As OleDb.OleDbConnection = clsData.DataModule.GetConnection()
            conn.Open()

            'USUWANIE TMP

            sql = "DELETE * FROM tmpPrzypomnienia"
            ' The table is emptied first so every run starts from nothing. Without this, rows from
            ' the previous run would stay next to the new ones, including reminders marked done
            ' since then. DELETE * is the Jet/Access form of the statement.
            cmd = New OleDb.OleDbCommand(sql, conn)
            cmd.ExecuteNonQuery()

            'WSTAWIANIE
            sql = "INSERT INTO tmpPrzypomnienia ( Id, Km, Dni, SrednioKmNaDz, KmNaDni, Pozostalo ) SELECT tblPrzypomnienia.Przypomnij_Id AS Id, [Przypomnij_Przebieg]-(SELECT Max(tblKoszty_Head.KHead_Przebieg) AS MaksimumOfKHead_Przebieg " & _
            " FROM(tblKoszty_Head) " & _
            "GROUP BY tblKoszty_Head.KHead_PojazdId " & _
            "HAVING (tblKoszty_Head.KHead_PojazdId = tblPrzypomnienia.Przypomnij_IdPojazdu)) AS Km, [Przypomnij_Data]-Date() AS Dni, (SELECT (Max([KHead_Przebieg])-Min([KHead_Przebieg]))/(Max([KHead_DataKosztu])-Min([KHead_DataKosztu])) AS sr " & _
            "FROM(tblKoszty_Head) " & _
            "GROUP BY tblKoszty_Head.KHead_PojazdId " & _
            "HAVING (tblPrzypomnienia.Przypomnij_IdPojazdu = tblKoszty_Head.KHead_PojazdId AND Max([KHead_DataKosztu])>Min([KHead_DataKosztu]) AND Max([KHead_Przebieg])>Min([KHead_Przebieg]))) AS SrednioKmNaDz, IIf([Przypomnij_Przebieg]-(SELECT Max(tblKoszty_Head.KHead_Przebieg) AS MaksimumOfKHead_Przebieg " & _
            "            FROM(tblKoszty_Head)GROUP BY tblKoszty_Head.KHead_PojazdId HAVING (tblKoszty_Head.KHead_PojazdId = tblPrzypomnienia.Przypomnij_IdPojazdu))>0,([Przypomnij_Przebieg]-(SELECT Max(tblKoszty_Head.KHead_Przebieg) AS MaksimumOfKHead_Przebieg " & _
            " FROM(tblKoszty_Head) " & _
            "GROUP BY tblKoszty_Head.KHead_PojazdId " & _
            "HAVING (tblKoszty_Head.KHead_PojazdId = tblPrzypomnienia.Przypomnij_IdPojazdu)))/((SELECT (Max([KHead_Przebieg])-Min([KHead_Przebieg]))/(Max([KHead_DataKosztu])-Min([KHead_DataKosztu])) AS sr " & _
            "FROM(tblKoszty_Head) " & _
            "GROUP BY tblKoszty_Head.KHead_PojazdId " & _
            "HAVING (tblPrzypomnienia.Przypomnij_IdPojazdu = tblKoszty_Head.KHead_PojazdId AND Max([KHead_DataKosztu])>Min([KHead_DataKosztu]) AND Max([KHead_Przebieg])>Min([KHead_Przebieg])))),0) AS KmNaDni, IIf(IIf([Przypomnij_Przebieg]-(SELECT Max(tblKoszty_Head.KHead_Przebieg) AS MaksimumOfKHead_Przebieg " & _
            "FROM(tblKoszty_Head) " & _
            "GROUP BY tblKoszty_Head.KHead_PojazdId " & _
            " HAVING (tblKoszty_Head.KHead_PojazdId = tblPrzypomnienia.Przypomnij_IdPojazdu))>0,([Przypomnij_Przebieg]-(SELECT Max(tblKoszty_Head.KHead_Przebieg) AS MaksimumOfKHead_Przebieg " & _
            " FROM(tblKoszty_Head) " & _
            "GROUP BY tblKoszty_Head.KHead_PojazdId " & _
            " HAVING (tblKoszty_Head.KHead_PojazdId = tblPrzypomnienia.Przypomnij_IdPojazdu)))/((SELECT (Max([KHead_Przebieg])-Min([KHead_Przebieg]))/(Max([KHead_DataKosztu])-Min([KHead_DataKosztu])) AS sr " & _
            "FROM(tblKoszty_Head) " & _
            "GROUP BY tblKoszty_Head.KHead_PojazdId " & _
            "HAVING (tblPrzypomnienia.Przypomnij_IdPojazdu = tblKoszty_Head.KHead_PojazdId AND Max([KHead_DataKosztu])>Min([KHead_DataKosztu]) AND Max([KHead_Przebieg])>Min([KHead_Przebieg])))),0)<=[Przypomnij_Data]-Date(),IIf(IIf([Przypomnij_Przebieg]-(SELECT Max(tblKoszty_Head.KHead_Przebieg) AS MaksimumOfKHead_Przebieg " & _
            " FROM(tblKoszty_Head) " & _
            "GROUP BY tblKoszty_Head.KHead_PojazdId " & _
            " HAVING (tblKoszty_Head.KHead_PojazdId = tblPrzypomnienia.Przypomnij_IdPojazdu))>0,([Przypomnij_Przebieg]-(SELECT Max(tblKoszty_Head.KHead_Przebieg) AS MaksimumOfKHead_Przebieg " & _
            " FROM(tblKoszty_Head) " & _
            "GROUP BY tblKoszty_Head.KHead_PojazdId " & _
            " HAVING (tblKoszty_Head.KHead_PojazdId = tblPrzypomnienia.Przypomnij_IdPojazdu)))/((SELECT (Max([KHead_Przebieg])-Min([KHead_Przebieg]))/(Max([KHead_DataKosztu])-Min([KHead_DataKosztu])) AS sr " & _
            "FROM(tblKoszty_Head) " & _
            "GROUP BY tblKoszty_Head.KHead_PojazdId " & _
            "HAVING (tblPrzypomnienia.Przypomnij_IdPojazdu = tblKoszty_Head.KHead_PojazdId AND Max([KHead_DataKosztu])>Min([KHead_DataKosztu]) AND Max([KHead_Przebieg])>Min([KHead_Przebieg])))),0)=0,IIf([Przypomnij_Przebieg]-(SELECT Max(tblKoszty_Head.KHead_Przebieg) AS MaksimumOfKHead_Przebieg FROM(tblKoszty_Head) GROUP BY tblKoszty_Head.KHead_PojazdId HAVING (tblKoszty_Head.KHead_PojazdId = tblPrzypomnienia.Przypomnij_IdPojazdu))<=0,0,[Przypomnij_Data]-Date()), ([Przypomnij_Przebieg]-(SELECT Max(tblKoszty_Head.KHead_Przebieg) AS MaksimumOfKHead_Przebieg " & _
            " FROM(tblKoszty_Head) " & _
            "GROUP BY tblKoszty_Head.KHead_PojazdId " & _
            " HAVING (tblKoszty_Head.KHead_PojazdId = tblPrzypomnienia.Przypomnij_IdPojazdu)))/((SELECT (Max([KHead_Przebieg])-Min([KHead_Przebieg]))/(Max([KHead_DataKosztu])-Min([KHead_DataKosztu])) AS sr " & _
            "FROM(tblKoszty_Head) " & _
            "GROUP BY tblKoszty_Head.KHead_PojazdId " & _
            "HAVING (tblPrzypomnienia.Przypomnij_IdPojazdu = tblKoszty_Head.KHead_PojazdId AND Max([KHead_DataKosztu])>Min([KHead_DataKosztu]) AND Max([KHead_Przebieg])>Min([KHead_Przebieg])))) ),[Przypomnij_Data]-Date()) AS Pozostalo " & _
            "FROM tblPrzypomnienia LEFT JOIN tblPojazdy ON tblPrzypomnienia.Przypomnij_IdPojazdu = tblPojazdy.Pojazd_Id " & _
            "WHERE (((tblPrzypomnienia.Przypomnij_Wykonane)=False));"
            ' Each correlated subquery is grouped by vehicle and filtered to the reminder's
            ' vehicle, so it gives figures for that vehicle only. Km is the target mileage minus
            ' the highest mileage recorded, e.g. 15600 - 15000 = 600. Dni is the target date minus
            ' today, in days. SrednioKmNaDz is the mileage spread divided by the date spread, e.g.
            ' (15000 - 12000) / 100 days = 30 km per day; it is Null (no rate) while either spread
            ' is 0, such as for a vehicle with one cost. KmNaDni turns the remaining distance
            ' into days at that rate, 600 / 30 = 20, and is 0 once the target mileage is reached
            ' or passed. Pozostalo keeps the sooner deadline: with Dni = 45 and KmNaDni = 20 it is
            ' 20. It is 0 (due) once the target mileage is reached, and Dni when KmNaDni is larger
            ' than Dni, has no rate, or the reminder has no target mileage.
            cmd = New OleDb.OleDbCommand(sql, conn)
            cmd.ExecuteNonQuery()

            conn.Close()
            conn.Dispose()
        Catch ex As ArgumentOutOfRangeException
            MsgBox("Wybierz koszt który chcesz usunąć")
        Catch ex As Exception
            ' Other failures go to the log handler and are not rethrown, so the caller carries on.
            ' If the insert fails after the delete has run, the temporary table is left empty.
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub

#End Region

#End Region

End Class
