' Loads the lookup lists and the documents list for one vehicle record on this form.
' FillComboBoxes binds each lookup combo box to a table from clsCmbSrc.DataModule and selects the
' id stored in the first row of dsPojazdy, so that dataset must already hold the record before it
' runs. LVDokumenty reads the document rows whose vehicle id matches Pojazd_IdTextBox, using a
' connection from clsData.DataModule, and writes them into ListView1. LVDokumenty logs its errors
' through clsLogFile.DataModule instead of passing them on, while FillComboBoxes lets any
' exception reach its caller.
Partial Public Class frm_Kartoteki_Pojazdy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every block repeats one pattern: read the stored id from row 0 of dsPojazdy, bind the list
    ''' with Id as value and Nazwa as text, then select the id. An empty dsPojazdy table makes
    ''' Rows(0) throw before anything is bound, and a change to the pattern should be made in all
    ''' thirteen blocks.
    ''' </summary>
    Public Sub FillComboBoxes()
        ' Mono: SelectedValue selects only a value of the list's own type (Int32), hence CInt below.
        ' DataModule is reached through the class name, so this replaces the instance for every
        ' caller that uses it.
        clsCmbSrc.DataModule = New clsCmbSrc

        With Poj_RodzajPojComboBox
            ' IIf evaluates both branches and returns Object, and a DBNull field yields Integer 0,
            ' which becomes the string "0" on assignment, not "". So a null id goes through the
            ' Else branch: "0" gives CInt 0, and a stored 7 gives "7" and then 7.
            Dim Tmp As String = IIf(IsDBNull(dsPojazdy.Tables(0).Rows(0).Item("Poj_RodzajPoj")) = True, 0, dsPojazdy.Tables(0).Rows(0).Item("Poj_RodzajPoj"))
            ' SelectedValue is looked up in the ValueMember column of the bound list, so
            ' DataSource and ValueMember must be set before the id is selected.
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kategoria("Rodzaj pojazdu").Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            ' Only a field holding an empty string reaches this branch, and a text that is neither
            ' empty nor numeric makes CInt throw in the Else branch.
            If Tmp = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Tmp)
            End If
            ' Suggest mode with ListItems offers the Nazwa texts already in the box as the user
            ' types and adds no entries.
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Pojazd_StatusComboBox
            Dim Tmp As String = IIf(IsDBNull(dsPojazdy.Tables(0).Rows(0).Item("Pojazd_Status")) = True, 0, dsPojazdy.Tables(0).Rows(0).Item("Pojazd_Status"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kategoria("Status pojazdu").Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If Tmp = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Tmp)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Pojazd_Kierowca_DomComboBox
            Dim Tmp As String = IIf(IsDBNull(dsPojazdy.Tables(0).Rows(0).Item("Pojazd_Kierowca_Dom")) = True, 0, dsPojazdy.Tables(0).Rows(0).Item("Pojazd_Kierowca_Dom"))
            ' Unlike the category lists, the driver list depends on CzyNowyRekord, passed
            ' unchanged to cmbSrc_Kierowcy; the same flag goes to every cmbSrc_Kontakty call
            ' below.
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kierowcy(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If Tmp = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Tmp)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Pojazd_Paliwo_DomComboBox
            Dim Tmp As String = IIf(IsDBNull(dsPojazdy.Tables(0).Rows(0).Item("Pojazd_Paliwo_Dom")) = True, 0, dsPojazdy.Tables(0).Rows(0).Item("Pojazd_Paliwo_Dom"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Towary(1).Tables(0)       '<---paliwa
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If Tmp = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Tmp)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Poj_NadwozieTypComboBox
            Dim Tmp As String = IIf(IsDBNull(dsPojazdy.Tables(0).Rows(0).Item("Poj_NadwozieTyp")) = True, 0, dsPojazdy.Tables(0).Rows(0).Item("Poj_NadwozieTyp"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kategoria("Typ nadwozia").Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If Tmp = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Tmp)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Poj_SkrzyniaBiegowTypComboBox
            Dim Tmp As String = IIf(IsDBNull(dsPojazdy.Tables(0).Rows(0).Item("Poj_SkrzyniaBiegowTyp")) = True, 0, dsPojazdy.Tables(0).Rows(0).Item("Poj_SkrzyniaBiegowTyp"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kategoria("Typ skrzyni biegów").Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If Tmp = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Tmp)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Pojazd_RodzajPaliwaComboBox
            Dim Tmp As String = IIf(IsDBNull(dsPojazdy.Tables(0).Rows(0).Item("Pojazd_RodzajPaliwa")) = True, 0, dsPojazdy.Tables(0).Rows(0).Item("Pojazd_RodzajPaliwa"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kategoria("Rodzaj paliwa").Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If Tmp = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Tmp)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Poj_Sprzedajacy1ComboBox
            Dim Tmp As String = IIf(IsDBNull(dsPojazdy.Tables(0).Rows(0).Item("Poj_Sprzedajacy1")) = True, 0, dsPojazdy.Tables(0).Rows(0).Item("Poj_Sprzedajacy1"))
            ' The six contact boxes each take their table from a separate call. Binding several
            ' combo boxes on one form to the same table object would make them share a
            ' CurrencyManager, so selecting in one would move the others.
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kontakty(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If Tmp = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Tmp)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Poj_Sprzedajacy2ComboBox
            Dim Tmp As String = IIf(IsDBNull(dsPojazdy.Tables(0).Rows(0).Item("Poj_Sprzedajacy2")) = True, 0, dsPojazdy.Tables(0).Rows(0).Item("Poj_Sprzedajacy2"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kontakty(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If Tmp = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Tmp)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Poj_Wlasciciel1ComboBox
            Dim Tmp As String = IIf(IsDBNull(dsPojazdy.Tables(0).Rows(0).Item("Poj_Wlasciciel1")) = True, 0, dsPojazdy.Tables(0).Rows(0).Item("Poj_Wlasciciel1"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kontakty(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If Tmp = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Tmp)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Poj_Wlasciciel2ComboBox
            Dim Tmp As String = IIf(IsDBNull(dsPojazdy.Tables(0).Rows(0).Item("Poj_Wlasciciel2")) = True, 0, dsPojazdy.Tables(0).Rows(0).Item("Poj_Wlasciciel2"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kontakty(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If Tmp = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Tmp)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Poj_Kupujacy1ComboBox
            Dim Tmp As String = IIf(IsDBNull(dsPojazdy.Tables(0).Rows(0).Item("Poj_Kupujacy1")) = True, 0, dsPojazdy.Tables(0).Rows(0).Item("Poj_Kupujacy1"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kontakty(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If Tmp = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Tmp)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Poj_Kupujacy2ComboBox
            Dim Tmp As String = IIf(IsDBNull(dsPojazdy.Tables(0).Rows(0).Item("Poj_Kupujacy2")) = True, 0, dsPojazdy.Tables(0).Rows(0).Item("Poj_Kupujacy2"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kontakty(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If Tmp = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Tmp)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With
    End Sub
    ''' <summary>
    ''' Rebuilds ListView1 from scratch on each call: first the columns, then one row per document
    ''' of the vehicle whose id is in Pojazd_IdTextBox. Any failure is logged and swallowed, leaving
    ''' the list as far as it got.
    ''' </summary>
    Public Sub LVDokumenty()
        Dim ds As New DataSet
        Dim conn As OleDb.OleDbConnection, da As OleDb.OleDbDataAdapter
        Dim ColumnCollection As System.Data.DataColumnCollection
        Dim iTmp_R As Integer, iTmp_C As Integer  'iteratory rekordów i kolumn w datatable
        Dim strTmp_PojazdId As String              'id pojazdu
        Dim sqlExpr As String                       'wyrażenie sql
        Dim Lvitem As ListViewItem                  'pozycja listview
        Dim sTmp_RecId As String                    'id dokumentu
        Dim sTmp_FieldVal As String                 'wartosc z pola datatable
        Try

            conn = clsData.DataModule.GetConnection           'utworzenie połączenia
            conn.Open()                          'nawiązanie połączenia

            With ListView1
                ' Clear removes the columns as well as the items, so the five headers are added
                ' again on every call.
                .Clear()
                .View = View.Details
                .GridLines = True

                strTmp_PojazdId = Pojazd_IdTextBox.Text 'zapamiętanie id pojazdu
                ' The ? is an OleDb positional placeholder. The name given to AddWithValue is not
                ' used for matching, so parameters must be added in the order the placeholders
                ' appear.
                sqlExpr = "SELECT tblPojazdyDok.DokId, tblGrupy.Kmb_Nazwa, tblPojazdyDok.DokSeriaNr, tblPojazdyDok.DokDataWyd, tblPojazdyDok.DokDataWazn, tblPojazdyDok.DokPojazdId FROM tblPojazdyDok LEFT JOIN tblGrupy ON tblPojazdyDok.DokRodzaj = tblGrupy.Kmb_Id WHERE (((tblPojazdyDok.DokPojazdId)=?));"
                ' Width 0 hides the Id column, while the document id stays as each item's Text.
                .Columns.Add("Id", 0, HorizontalAlignment.Right)
                .Columns.Add("Rodzaj", 215, HorizontalAlignment.Left)
                .Columns.Add("Seria i nr", 250, HorizontalAlignment.Left)
                .Columns.Add("Data wydania", 90, HorizontalAlignment.Right)
                .Columns.Add("Data ważności", 90, HorizontalAlignment.Right)

                ' With an empty id text no query runs and the list shows only headers. CInt on a
                ' non-numeric id throws and is logged by the Catch below.
                If strTmp_PojazdId <> "" Then
                    da = New OleDb.OleDbDataAdapter(sqlExpr, conn)
                    da.SelectCommand.Parameters.AddWithValue("@DokPojazdId", CInt(strTmp_PojazdId))
                    ' Fill names the new table after the SQL text. Because ds starts empty, that
                    ' table is also Tables(0), which the loop reads.
                    da.Fill(ds, sqlExpr)
                    ColumnCollection = ds.Tables(0).Columns

                    ' Each row's first column, DokId, becomes the item text. With the six selected
                    ' columns, the inner loop adds five subitems, from Kmb_Nazwa through
                    ' DokPojazdId; the last has no header, so Details view does not show it.
                    For iTmp_R = 0 To ds.Tables(0).Rows.Count - 1
                        sTmp_RecId = ds.Tables(0).Rows(iTmp_R).Item(0)
                        Lvitem = .Items.Add(sTmp_RecId)
                        With Lvitem
                            For iTmp_C = 1 To ds.Tables(0).Columns.Count - 1
                                If IsDBNull(ds.Tables(0).Rows(iTmp_R).Item(ColumnCollection(iTmp_C).ColumnName)) = False Then
                                    ' Dates reach the string through implicit conversion and are
                                    ' formatted by the current culture. A null from the LEFT JOIN,
                                    ' such as a document whose kind has no tblGrupy match, shows
                                    ' as empty.
                                    sTmp_FieldVal = ds.Tables(0).Rows(iTmp_R).Item(ColumnCollection(iTmp_C).ColumnName)
                                Else
                                    sTmp_FieldVal = ""
                                End If
                                .SubItems.Add(sTmp_FieldVal)
                                ' ImageIndex is a property of the item, so setting it for each
                                ' subitem just leaves it at 0; the image shows only when ListView1
                                ' has a SmallImageList.
                                .ImageIndex = 0
                            Next
                        End With
                    Next
                End If
            End With
        Catch ex As Exception
            ' A new clsLogFile instance is assigned to the class-level DataModule before logging,
            ' which replaces it for other callers as well.
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        Finally
            ' The inner Try is needed because conn is still Nothing if GetConnection failed, so
            ' Close would raise a NullReferenceException. That error is logged too instead of
            ' escaping the Finally.
            Try
                conn.Close()
                conn.Dispose()
            Catch ex As Exception
                clsLogFile.DataModule = New clsLogFile
                clsLogFile.DataModule.ErrHandle(ex)
            End Try
        End Try
    End Sub
End Class
