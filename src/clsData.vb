' Moves single records between a Jet database file and DataSets, one table at a time, through a
' Get, Add and Save method for each table. A Get method fills a named DataTable with the row whose
' key equals the id. An Add method fills only the columns, by asking for key -1, and appends one
' blank row. A Save method writes the DataSet's pending changes back through commands generated
' from a plain select and returns the identity Jet generated on that connection. Each data method
' takes its own connection from GetConnection and closes and disposes it in a Finally block. Two
' helpers refill a form's combo boxes by form name and round a Decimal either half away from zero
' or by truncation.
Imports System.Math
Imports System.Data.OleDb
Imports System.IO

Public Class clsData
    ''' <summary>
    ''' Shared instance that TankowanieCzyIstnieje uses to call GetConnection instead of calling it
    ''' through Me. It must be assigned before that method runs, or the call throws
    ''' NullReferenceException.
    ''' </summary>
    Public Shared DataModule As clsData

    ''' <summary>
    ''' Returns an unopened connection to the Jet database file named by Globals.SciezkaBazy. When
    ''' the file is missing it shows a message, closes frmMain and returns Nothing. Any exception is
    ''' logged and also gives Nothing.
    ''' </summary>
    Public Function GetConnection() As OleDb.OleDbConnection
        Try
            Dim strConn As String
            Dim strDB As String
            strDB = Globals.SciezkaBazy
            ' The Jet 4.0 OLE DB provider opens .mdb files and exists only for 32-bit processes,
            ' so the host has to run as 32-bit for the connection to open.
            strConn = "Provider=Microsoft.Jet.OLEDB.4.0; " & "Data Source=" & strDB
            ' Only the file's existence is checked here. The connection is not opened, so a locked
            ' or damaged file first fails in the caller's Fill or Open.
            If File.Exists(strDB) Then
                Dim dbConn As New System.Data.OleDb.OleDbConnection(strConn)
                Return dbConn
            Else
                MessageBox.Show("Brak pliku z danymi")
                ' Closes the default instance of frmMain. Execution then reaches End Function
                ' without a Return, so the caller gets Nothing.
                frmMain.Close()
            End If
        Catch ex As Exception
            ' The shared log field is replaced with a new instance on every error before ErrHandle
            ' is called on it. The KosztyHead methods below follow the same step.
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Function

#Region "KosztyHead"

    ''' <summary>
    ''' Fills table "Koszty" with the header whose KHead_Id equals id. That gives one row when it
    ''' exists and an empty table with its columns when it doesn't. Errors are logged and the
    ''' function then returns Nothing. The methods in the later regions have no Catch and let
    ''' exceptions reach the caller.
    ''' </summary>
    Public Function GetKosztyHead(id As Int32) As DataSet
        Dim dbConn = GetConnection()
        Try
            ' id is an Int32 turned into text, so the SQL text can only gain digits and an
            ' optional minus sign.
            Dim strSQL As String = "Select * from tblKoszty_Head where KHead_Id =  " + id.ToString()
            ' The connection is still closed, so the adapter opens it for Fill and closes it
            ' again. The Finally then disposes it.
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet
            'wypelnij całość danych, wraz z nazwami kolumn
            dadCI.Fill(dspResults, "Koszty")
            dadCI.Dispose()
            Return dspResults
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Builds an insert-ready DataSet. The -1 key matches no row, so Fill brings only the columns
    ''' of tblKoszty_Head, and one blank row is appended. That row has RowState Added, so
    ''' SaveKosztyHead sends it as an INSERT. This relies on no record having key -1.
    ''' </summary>
    Public Function AddKosztyHead() As DataSet
        Dim dbConn = GetConnection()
        Try
            'dodanie nowej puste kategorie 
            Dim strSQL As String = "Select * from tblKoszty_Head where KHead_Id = -1"
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet()
            'wypelnij całość danych, wraz z nazwami kolumn
            dadCI.Fill(dspResults, "Koszty")
            ' NewRow only creates a detached row with the table's columns. Adding it to Rows gives
            ' it the Added state that Update looks for.
            Dim NewRow = dspResults.Tables(0).NewRow
            dspResults.Tables(0).Rows.Add(NewRow)
            dadCI.Dispose()
            Return dspResults
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try


    End Function

    ''' <summary>
    ''' Writes every pending change in ds's "Koszty" table to tblKoszty_Head. It returns the
    ''' identity Jet last generated on this connection, so after saving the blank row from
    ''' AddKosztyHead the result is the new KHead_Id. With no pending changes, or after a logged
    ''' error, the function ends without Return and yields 0.
    ''' </summary>
    Public Function SaveKosztyHead(ds As DataSet) As Integer
        Dim dbConn = GetConnection()
        ' Opening needs the object from GetConnection. When the data file is missing that is
        ' Nothing, and this call throws before the Try, so nothing is logged.
        dbConn.Open()
        Try

            ' This select is not run for data. The command builder reads its columns and key to
            ' produce the INSERT, UPDATE and DELETE commands, so updates and deletes need a
            ' primary key on the table.
            Dim strSQL As String = "Select * from tblKoszty_Head"
            Dim dadCat = New OleDbDataAdapter(strSQL, dbConn)
            ' Creating the builder is enough. It attaches itself to the adapter and supplies its
            ' commands when Update runs, even though the variable is never read.
            Dim cbRules = New OleDbCommandBuilder(dadCat)
            If ds.HasChanges Then
                ' Update finds the DataTable by the name "Koszty", the name the Get and Add
                ' methods fill. If ds has no table of that name, Update throws.
                dadCat.Update(ds, "Koszty")
                ' Marks every row of every table in ds as unchanged, so a repeated call sees
                ' HasChanges as False and returns 0.
                ds.AcceptChanges()
                ' Jet keeps @@IDENTITY per connection. That is why the connection was opened
                ' before Update: left closed, the adapter would open and close it by itself. When
                ' several rows were inserted, only the last one's key comes back.
                Dim cmd As New OleDbCommand("SELECT @@IDENTITY", dbConn)
                cmd.ExecuteNonQuery()
                ' ExecuteScalar runs the query again and returns an Object, which is converted to
                ' Integer on return.
                Return cmd.ExecuteScalar
            Else
                dadCat.Dispose()
            End If
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function
    'Tankowanie
#End Region

#Region "Tankowanie"
    ''' <summary>
    ''' Follows the Get pattern for tblKoszty_Elem under table name "KosztyElem", but without a
    ''' Catch. Any error, including a Nothing connection, propagates after the Finally blocks run.
    ''' </summary>
    Public Function GetKosztyElem(id As Int32) As DataSet
        Dim dbConn = GetConnection()
        Try
            Dim strSQL As String = "Select * from tblKoszty_Elem where KElem_Id =  " + id.ToString()
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "KosztyElem")
            Finally
                ' The inner Finally disposes the adapter even when Fill throws, before the outer
                ' Finally closes the connection.
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Fills only the columns of tblKoszty_Elem, because no KElem_Id is -1, and adds one blank
    ''' Added row for SaveKosztyElem to insert.
    ''' </summary>
    Public Function AddKosztyElem() As DataSet
        Dim dbConn = GetConnection()
        Try
            'dodanie nowej puste kategorie 
            Dim strSQL As String = "Select * from tblKoszty_Elem where KElem_Id = -1"
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet()
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "KosztyElem")
                Dim NewRow = dspResults.Tables(0).NewRow
                dspResults.Tables(0).Rows.Add(NewRow)
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Same save sequence as SaveKosztyHead for table "KosztyElem". When ds has no changes, control
    ''' leaves the If without Return and the result is 0. The adapter is disposed on both paths.
    ''' </summary>
    Public Function SaveKosztyElem(ds As DataSet) As Integer
        Dim dbConn = GetConnection()
        dbConn.Open()
        Try
            Dim strSQL As String = "Select * from tblKoszty_Elem"
            Dim dadCat = New OleDbDataAdapter(strSQL, dbConn)
            Try
                Dim cbRules = New OleDbCommandBuilder(dadCat)
                If ds.HasChanges Then
                    dadCat.Update(ds, "KosztyElem")
                    ds.AcceptChanges()
                    Dim cmd As New OleDbCommand("SELECT @@IDENTITY", dbConn)
                    cmd.ExecuteNonQuery()
                    Return cmd.ExecuteScalar
                End If
            Finally
                dadCat.Dispose()
            End Try
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    'tabela Tankowanie
    Public Function GetTankowanie(id As Int32) As DataSet
        ' Unlike the other Get methods, this one filters tblTankowanie by KHead_Id rather than its
        ' own key Tank_Id. The DataSet can therefore hold many rows: every fill-up stored under
        ' that header.
        Dim dbConn = GetConnection()
        Try
            Dim strSQL As String = "Select * from tblTankowanie where KHead_Id =  " + id.ToString()
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Tankowanie")
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The blank row comes from a schema-only fill keyed on Tank_Id = -1. Its KHead_Id stays empty
    ''' until the caller sets it.
    ''' </summary>
    Public Function AddTankowanie() As DataSet
        Dim dbConn = GetConnection()
        Try
            'dodanie nowej puste kategorie 
            Dim strSQL As String = "Select * from tblTankowanie where Tank_Id = -1"
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet()
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Tankowanie")
                Dim NewRow = dspResults.Tables(0).NewRow
                dspResults.Tables(0).Rows.Add(NewRow)
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Because GetTankowanie can load several rows, one Update here may send several commands. The
    ''' returned identity belongs only to the last row inserted.
    ''' </summary>
    Public Function SaveTankowanie(ds As DataSet) As Integer
        Dim dbConn = GetConnection()
        dbConn.Open()
        Try
            Dim strSQL As String = "Select * from tblTankowanie"
            Dim dadCat = New OleDbDataAdapter(strSQL, dbConn)
            Try
                Dim cbRules = New OleDbCommandBuilder(dadCat)

                If ds.HasChanges Then
                    dadCat.Update(ds, "Tankowanie")
                    ds.AcceptChanges()
                    Dim cmd As New OleDbCommand("SELECT @@IDENTITY", dbConn)
                    cmd.ExecuteNonQuery()
                    Return cmd.ExecuteScalar
                End If
            Finally
                dadCat.Dispose()
            End Try
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function
#End Region

#Region "Kontakty"
    ''' <summary>
    ''' Returns how many fill-ups belong to the cost header whose key equals KHeadId, compared
    ''' with KHead_Id. When there are none, the grouped query returns no row and Rows(0) throws.
    ''' That exception is swallowed, so the result is 0.
    ''' </summary>
    Function TankowanieCzyIstnieje(KHeadId As Long) As Integer
        ' Takes the connection through the shared instance rather than Me. Fill opens and closes
        ' it.
        Dim dbConn As OleDbConnection = clsData.DataModule.GetConnection
        Try
            ' GROUP BY with HAVING keeps only the group for KHeadId, so the result has one row or
            ' none. For example, three fill-ups under header 7 give one row with Ilosc 3, and the
            ' method returns 3.
            Dim strsql As String = "SELECT Count(tblTankowanie.Tank_Id) AS Ilosc FROM tblTankowanie GROUP BY tblTankowanie.KHead_Id HAVING (((tblTankowanie.KHead_Id)=" & KHeadId & "));"
            Dim dadRes As OleDbDataAdapter = New OleDbDataAdapter(strsql, dbConn)
            Dim dspResults = New DataSet
            Try
                dadRes.Fill(dspResults, "Tankowanie")
            Finally
                dadRes.Dispose()
            End Try
            Try
                Return CType(dspResults.Tables(0).Rows(0)(0), Integer)
            Catch ex As Exception

            End Try
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Fills table "Kontakty" with the row whose Kontakt_Id equals id. The table is empty but has
    ''' its columns when no row matches.
    ''' </summary>
    Public Function GetKontakt(id As Int32) As DataSet
        Dim dbConn = GetConnection()
        Try
            Dim strSQL As String = "Select * from tblKontakty where Kontakt_Id =  " + id.ToString()
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Kontakty")
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Schema-only fill on Kontakt_Id = -1 plus one blank Added row, ready for SaveKontakt.
    ''' </summary>
    Public Function AddKontakt() As DataSet
        Dim dbConn = GetConnection()
        Try
            'dodanie nowej puste kategorie 
            Dim strSQL As String = "Select * from tblKontakty where Kontakt_Id = -1"
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet()
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Kontakty")
                Dim NewRow = dspResults.Tables(0).NewRow
                dspResults.Tables(0).Rows.Add(NewRow)
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Declared As Long, but the identity passes through the Integer variable Id first. The result
    ''' therefore stays in the Integer range, and it is 0 when ds has no changes.
    ''' </summary>
    Public Function SaveKontakt(ds As DataSet) As Long
        Dim dbConn = GetConnection()
        dbConn.Open()
        Try
            Dim strSQL As String = "Select * from tblKontakty"
            Dim dadCat = New OleDbDataAdapter(strSQL, dbConn)
            Try
                Dim cbRules = New OleDbCommandBuilder(dadCat)
                If ds.HasChanges Then
                    dadCat.Update(ds, "Kontakty")
                    ds.AcceptChanges()
                    Dim cmd As New OleDbCommand("SELECT @@IDENTITY", dbConn)
                    cmd.ExecuteNonQuery()
                    ' The Object from ExecuteScalar is converted to Integer here. A value outside
                    ' that range would throw instead of being returned.
                    Dim Id As Integer = cmd.ExecuteScalar
                    Return Id
                End If
            Finally
                dadCat.Dispose()
            End Try
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function
#End Region

#Region "Przypomnienia"
    ''' <summary>
    ''' Fills table "Przypomnienia" from tblPrzypomnienia by Przypomnij_Id. That table name is the
    ''' one SavePrzypomnienia passes to Update.
    ''' </summary>
    Public Function GetPrzypomnienia(id As Int32) As DataSet
        Dim dbConn = GetConnection()
        Try
            Dim strSQL As String = "Select * from tblPrzypomnienia where Przypomnij_Id =  " + id.ToString()
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Przypomnienia")
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The -1 key matches nothing, so only the columns arrive. The appended blank row is the one
    ''' SavePrzypomnienia inserts.
    ''' </summary>
    Public Function AddPrzypomnienia() As DataSet
        Dim dbConn = GetConnection()
        Try
            'dodanie nowej puste kategorie 
            Dim strSQL As String = "Select * from tblPrzypomnienia where Przypomnij_Id = -1"
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet()
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Przypomnienia")
                Dim NewRow = dspResults.Tables(0).NewRow
                dspResults.Tables(0).Rows.Add(NewRow)
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Saves table "Przypomnienia" and returns the last identity generated on this connection, or 0
    ''' when nothing changed.
    ''' </summary>
    Public Function SavePrzypomnienia(ds As DataSet) As Integer
        Dim dbConn = GetConnection()
        dbConn.Open()
        Try
            Dim strSQL As String = "Select * from tblPrzypomnienia"
            Dim dadCat = New OleDbDataAdapter(strSQL, dbConn)
            Try
                Dim cbRules = New OleDbCommandBuilder(dadCat)
                If ds.HasChanges Then
                    dadCat.Update(ds, "Przypomnienia")
                    ds.AcceptChanges()
                    Dim cmd As New OleDbCommand("SELECT @@IDENTITY", dbConn)
                    cmd.ExecuteNonQuery()
                    Return cmd.ExecuteScalar
                End If
            Finally
                dadCat.Dispose()
            End Try
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function
#End Region

#Region "Towary"
    ''' <summary>
    ''' Fills table "Towary" from tblTowary by Towar_Id. It gives zero or one row, assuming Towar_Id
    ''' is unique.
    ''' </summary>
    Public Function GetTowary(id As Int32) As DataSet
        Dim dbConn = GetConnection()
        Try
            Dim strSQL As String = "Select * from tblTowary where Towar_Id =  " + id.ToString()
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Towary")
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns a one-row DataSet whose blank row has RowState Added, built from a schema-only fill
    ''' on Towar_Id = -1.
    ''' </summary>
    Public Function AddTowary() As DataSet
        Dim dbConn = GetConnection()
        Try
            'dodanie nowej puste kategorie 
            Dim strSQL As String = "Select * from tblTowary where Towar_Id = -1"
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet()
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Towary")
                Dim NewRow = dspResults.Tables(0).NewRow
                dspResults.Tables(0).Rows.Add(NewRow)
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Writes table "Towary" back through builder-generated commands. The identity comes from the
    ''' same open connection the Update used.
    ''' </summary>
    Public Function SaveTowary(ds As DataSet) As Integer
        Dim dbConn = GetConnection()
        dbConn.Open()
        Try
            Dim strSQL As String = "Select * from tblTowary"
            Dim dadCat = New OleDbDataAdapter(strSQL, dbConn)
            Try
                Dim cbRules = New OleDbCommandBuilder(dadCat)
                If ds.HasChanges Then
                    dadCat.Update(ds, "Towary")
                    ds.AcceptChanges()
                    Dim cmd As New OleDbCommand("SELECT @@IDENTITY", dbConn)
                    cmd.ExecuteNonQuery()
                    Return cmd.ExecuteScalar
                End If
            Finally
                dadCat.Dispose()
            End Try
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function
#End Region

#Region "Pojazdy"
    ''' <summary>
    ''' Fills table "Pojazdy" from tblPojazdy by Pojazd_Id. The caller edits that table and hands
    ''' the DataSet to SavePojazdy.
    ''' </summary>
    Public Function GetPojazdy(id As Int32) As DataSet
        Dim dbConn = GetConnection()
        Try
            Dim strSQL As String = "Select * from tblPojazdy where Pojazd_Id =  " + id.ToString()
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Pojazdy")
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Schema-only fill on Pojazd_Id = -1 plus one blank Added row. Saving it without filling
    ''' required columns makes the INSERT fail in Update.
    ''' </summary>
    Public Function AddPojazdy() As DataSet
        Dim dbConn = GetConnection()
        Try
            'dodanie nowej puste kategorie 
            Dim strSQL As String = "Select * from tblPojazdy where Pojazd_Id = -1"
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet()
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Pojazdy")
                Dim NewRow = dspResults.Tables(0).NewRow
                dspResults.Tables(0).Rows.Add(NewRow)
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Saves table "Pojazdy". When only existing rows were edited, no insert happened on this fresh
    ''' connection, so the identity query has no new key to report.
    ''' </summary>
    Public Function SavePojazdy(ds As DataSet) As Integer
        Dim dbConn = GetConnection()
        dbConn.Open()
        Try
            Dim strSQL As String = "Select * from tblPojazdy"
            Dim dadCat = New OleDbDataAdapter(strSQL, dbConn)
            Try
                Dim cbRules = New OleDbCommandBuilder(dadCat)
                If ds.HasChanges Then
                    dadCat.Update(ds, "Pojazdy")
                    ds.AcceptChanges()
                    Dim cmd As New OleDbCommand("SELECT @@IDENTITY", dbConn)
                    cmd.ExecuteNonQuery()
                    Return cmd.ExecuteScalar

                End If
            Finally
                dadCat.Dispose()
            End Try
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function
#End Region

#Region "GrupyInst"
    ''' <summary>
    ''' Fills table "Grupy" from tblGrupy, whose key column here is Kmb_Id.
    ''' </summary>
    Public Function GetGrupy(id As Int32) As DataSet
        Dim dbConn = GetConnection()
        Try
            Dim strSQL As String = "Select * from tblGrupy where Kmb_Id =  " + id.ToString()
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Grupy")
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Empty schema plus one blank Added row, keyed on Kmb_Id = -1 so that no stored row is loaded.
    ''' </summary>
    Public Function AddGrupy() As DataSet
        Dim dbConn = GetConnection()
        Try
            'dodanie nowej puste kategorie 
            Dim strSQL As String = "Select * from tblGrupy where Kmb_Id = -1"
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet()
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Grupy")
                Dim NewRow = dspResults.Tables(0).NewRow
                dspResults.Tables(0).Rows.Add(NewRow)
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Saves table "Grupy" under the same rules as the other Save methods: the names must match,
    ''' AcceptChanges follows the update, and the identity is read on this connection.
    ''' </summary>
    Public Function SaveGrupy(ds As DataSet) As Integer
        Dim dbConn = GetConnection()
        dbConn.Open()
        Try
            Dim strSQL As String = "Select * from tblGrupy"
            Dim dadCat = New OleDbDataAdapter(strSQL, dbConn)
            Try
                Dim cbRules = New OleDbCommandBuilder(dadCat)
                If ds.HasChanges Then
                    dadCat.Update(ds, "Grupy")
                    ds.AcceptChanges()
                    Dim cmd As New OleDbCommand("SELECT @@IDENTITY", dbConn)
                    cmd.ExecuteNonQuery()
                    Return cmd.ExecuteScalar
                End If
            Finally
                dadCat.Dispose()
            End Try
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function
#End Region

#Region "Opony"
    ''' <summary>
    ''' Fills table "Opony" from tblOpony by Op_Id.
    ''' </summary>
    Public Function GetOpony(id As Int32) As DataSet
        Dim dbConn = GetConnection()
        Try
            Dim strSQL As String = "Select * from tblOpony where Op_Id =  " + id.ToString()
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Opony")
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Schema-only fill on Op_Id = -1 with one blank Added row for SaveOpony.
    ''' </summary>
    Public Function AddOpony() As DataSet
        Dim dbConn = GetConnection()
        Try
            'dodanie nowej puste kategorie 
            Dim strSQL As String = "Select * from tblOpony where Op_Id = -1"
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet()
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Opony")
                Dim NewRow = dspResults.Tables(0).NewRow
                dspResults.Tables(0).Rows.Add(NewRow)
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Saves table "Opony". A missing table of that name in ds makes Update throw, and the Finally
    ''' blocks still dispose the adapter and connection.
    ''' </summary>
    Public Function SaveOpony(ds As DataSet) As Integer
        Dim dbConn = GetConnection()
        dbConn.Open()
        Try
            Dim strSQL As String = "Select * from tblOpony"
            Dim dadCat = New OleDbDataAdapter(strSQL, dbConn)
            Try
                Dim cbRules = New OleDbCommandBuilder(dadCat)
                If ds.HasChanges Then
                    dadCat.Update(ds, "Opony")
                    ds.AcceptChanges()
                    Dim cmd As New OleDbCommand("SELECT @@IDENTITY", dbConn)
                    cmd.ExecuteNonQuery()
                    Return cmd.ExecuteScalar
                End If
            Finally
                dadCat.Dispose()
            End Try
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The DataTable is named "ZmianyOpony" while the database table is tblOponaZmiany. Update uses
    ''' the DataTable name, and the builder targets the table in the select.
    ''' </summary>
    Public Function GetZmianyOpony(id As Int32) As DataSet
        Dim dbConn = GetConnection()
        Try
            Dim strSQL As String = "Select * from tblOponaZmiany where OpZmiana_Id =  " + id.ToString()
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "ZmianyOpony")
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Schema-only fill on OpZmiana_Id = -1 plus one blank Added row.
    ''' </summary>
    Public Function AddZmianyOpony() As DataSet
        Dim dbConn = GetConnection()
        Try
            'dodanie nowej puste kategorie 
            Dim strSQL As String = "Select * from tblOponaZmiany where OpZmiana_Id = -1"
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet()
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "ZmianyOpony")
                Dim NewRow = dspResults.Tables(0).NewRow
                dspResults.Tables(0).Rows.Add(NewRow)
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Saves table "ZmianyOpony" into tblOponaZmiany and returns the last identity generated on
    ''' this connection, or 0 without changes.
    ''' </summary>
    Public Function SaveZmianyOpony(ds As DataSet) As Integer
        Dim dbConn = GetConnection()
        dbConn.Open()
        Try
            Dim strSQL As String = "Select * from tblOponaZmiany"
            Dim dadCat = New OleDbDataAdapter(strSQL, dbConn)
            Try
                Dim cbRules = New OleDbCommandBuilder(dadCat)
                If ds.HasChanges Then
                    dadCat.Update(ds, "ZmianyOpony")
                    ds.AcceptChanges()
                    Dim cmd As New OleDbCommand("SELECT @@IDENTITY", dbConn)
                    cmd.ExecuteNonQuery()
                    Return cmd.ExecuteScalar
                End If
            Finally
                dadCat.Dispose()
            End Try
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function
#End Region

#Region "Kategorie kosztów"
    ''' <summary>
    ''' Fills table "Kategorie" from tblKategorieKosztow by IdKatKoszt.
    ''' </summary>
    Public Function GetKategorie(id As Int32) As DataSet
        Dim dbConn = GetConnection()
        Try
            Dim strSQL As String = "Select * from tblKategorieKosztow where IdKatKoszt =  " + id.ToString()
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Kategorie")
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Schema-only fill on IdKatKoszt = -1 plus one blank Added row.
    ''' </summary>
    Public Function AddKategorie() As DataSet
        Dim dbConn = GetConnection()
        Try
            'dodanie nowej puste kategorie 
            Dim strSQL As String = "Select * from tblKategorieKosztow where IdKatKoszt = -1"
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet()
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Kategorie")
                Dim NewRow = dspResults.Tables(0).NewRow
                dspResults.Tables(0).Rows.Add(NewRow)
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Saves table "Kategorie". AcceptChanges runs only after Update succeeds; if Update throws, ds
    ''' keeps its pending changes for another attempt.
    ''' </summary>
    Public Function SaveKategorie(ds As DataSet) As Integer
        Dim dbConn = GetConnection()
        dbConn.Open()
        Try
            Dim strSQL As String = "Select * from tblKategorieKosztow"
            Dim dadCat = New OleDbDataAdapter(strSQL, dbConn)
            Try
                Dim cbRules = New OleDbCommandBuilder(dadCat)
                If ds.HasChanges Then
                    dadCat.Update(ds, "Kategorie")
                    ds.AcceptChanges()
                    Dim cmd As New OleDbCommand("SELECT @@IDENTITY", dbConn)
                    cmd.ExecuteNonQuery()
                    Return cmd.ExecuteScalar
                End If
            Finally
                dadCat.Dispose()
            End Try
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function
#End Region

#Region "Dokumenty Pojazdu"
    ''' <summary>
    ''' Fills table "PojazdyDok" from tblPojazdyDok by DokId.
    ''' </summary>
    Public Function GetPojazdyDok(id As Int32) As DataSet
        Dim dbConn = GetConnection()
        Try
            Dim strSQL As String = "Select * from tblPojazdyDok where DokId =  " + id.ToString()
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "PojazdyDok")
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Schema-only fill on DokId = -1 plus one blank Added row for SavePojazdyDok.
    ''' </summary>
    Public Function AddPojazdyDok() As DataSet
        Dim dbConn = GetConnection()
        Try
            'dodanie nowej puste kategorie 
            Dim strSQL As String = "Select * from tblPojazdyDok where DokId = -1"
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet()
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "PojazdyDok")
                Dim NewRow = dspResults.Tables(0).NewRow
                dspResults.Tables(0).Rows.Add(NewRow)
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Saves table "PojazdyDok" with builder-generated commands and returns the identity of the
    ''' last insert on this connection.
    ''' </summary>
    Public Function SavePojazdyDok(ds As DataSet) As Integer
        Dim dbConn = GetConnection()
        dbConn.Open()
        Try
            Dim strSQL As String = "Select * from tblPojazdyDok"
            Dim dadCat = New OleDbDataAdapter(strSQL, dbConn)
            Try
                Dim cbRules = New OleDbCommandBuilder(dadCat)
                If ds.HasChanges Then
                    dadCat.Update(ds, "PojazdyDok")
                    ds.AcceptChanges()
                    Dim cmd As New OleDbCommand("SELECT @@IDENTITY", dbConn)
                    cmd.ExecuteNonQuery()
                    Return cmd.ExecuteScalar
                End If
            Finally
                dadCat.Dispose()
            End Try
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function
#End Region

#Region "Polisy"
    ''' <summary>
    ''' Fills table "Polisy" from tblPolisy by Polisa_Id.
    ''' </summary>
    Public Function GetPolisy(id As Int32) As DataSet
        Dim dbConn = GetConnection()
        Try
            Dim strSQL As String = "Select * from tblPolisy where Polisa_Id =  " + id.ToString()
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Polisy")
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Schema-only fill on Polisa_Id = -1 plus one blank Added row.
    ''' </summary>
    Public Function AddPolisy() As DataSet
        Dim dbConn = GetConnection()
        Try
            'dodanie nowej puste kategorie 
            Dim strSQL As String = "Select * from tblPolisy where Polisa_Id = -1"
            Dim dadCI As New OleDbDataAdapter(strSQL, dbConn)
            Dim dspResults As New DataSet()
            'wypelnij całość danych, wraz z nazwami kolumn
            Try
                dadCI.Fill(dspResults, "Polisy")
                Dim NewRow = dspResults.Tables(0).NewRow
                dspResults.Tables(0).Rows.Add(NewRow)
            Finally
                dadCI.Dispose()
            End Try
            Return dspResults
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Saves table "Polisy". Like every Save method here, it returns 0 when ds has no changes.
    ''' </summary>
    Public Function SavePolisy(ds As DataSet) As Integer
        Dim dbConn = GetConnection()
        dbConn.Open()
        Try
            Dim strSQL As String = "Select * from tblPolisy"
            Dim dadCat = New OleDbDataAdapter(strSQL, dbConn)
            Try
                Dim cbRules = New OleDbCommandBuilder(dadCat)
                If ds.HasChanges Then
                    dadCat.Update(ds, "Polisy")
                    ds.AcceptChanges()
                    Dim cmd As New OleDbCommand("SELECT @@IDENTITY", dbConn)
                    cmd.ExecuteNonQuery()
                    Return cmd.ExecuteScalar
                End If
            Finally
                dadCat.Dispose()
            End Try
        Finally
            dbConn.Close()
            dbConn.Dispose()
        End Try
    End Function
#End Region


    Public Sub OdswierzCombo(frm As Form)
        ' Matches on the form's Name and calls FillComboBoxes on that form class's default
        ' instance, not on frm itself. A name that matches no Case does nothing.
        Select Case frm.Name
            Case "frm_Kartoteki_Grupy"
                frm_Kartoteki_Grupy.FillComboBoxes()
            Case "frm_Kartoteki_Kontakty"
                frm_Kartoteki_Kontakty.FillComboBoxes()
            Case "frm_Kartoteki_Opony"
                frm_Kartoteki_Opony.FillComboBoxes()
            Case "frm_Kartoteki_Pojazdy"
                frm_Kartoteki_Pojazdy.FillComboBoxes()
            Case "frm_Kartoteki_Towary"
                frm_Kartoteki_Towary.FillComboBoxes()
            Case "frmKoszty"
                frmKoszty.FillComboBoxes()
        End Select
    End Sub
    ''' <summary>
    ''' Rounds numD to places decimals. With UorD True it rounds half away from zero, and with False
    ''' it truncates toward zero. Only the first digit past places decides the result. For example,
    ''' 2.3449 rounded to 2 places gives 2.34, because the 9 is dropped first.
    ''' </summary>
    Function RoundUD(numD As Decimal, places As Integer, UorD As Boolean) As Decimal
        Dim mult As Decimal

        Try
            ' The ^ operator yields a Double that is converted to Decimal. mult keeps one digit
            ' more than wanted: places 2 gives 1000, and places -2 gives 0.1, which rounds to
            ' hundreds.
            mult = 10 ^ (places + 1)
            ' For numD 2.345 and places 2 this gives 2345. A product outside the Decimal range
            ' throws and reaches the Catch.
            RoundUD = Math.Truncate(mult * (numD))
            If UorD = True Then
                ' Adding 5 carries into the kept digit only when the extra digit is 5 or more.
                ' A negative amount carries away from zero too.
                RoundUD += 5 * Math.Sign(numD)
            End If
            ' Drops the extra digit. Rounding 2345 becomes 2350 and then stays 2350, while
            ' truncating gives 2340. For -2.345, -2345 - 5 = -2350.
            RoundUD = Math.Truncate(RoundUD / 10) * 10
            ' Scales back: 2350 / 1000 = 2.35 and 2340 / 1000 = 2.34. For 150 with places -2, 15 +
            ' 5 = 20 gives 20 / 0.1 = 200.
            RoundUD = RoundUD / mult
        Catch ex As Exception
            ' Stops in an attached debugger. The function then returns whatever RoundUD held when
            ' the error occurred, which is 0 if the first assignment never finished.
            Debugger.Break()
        End Try


    End Function
End Class
