''' <summary>
''' Edits one row of the "Koszty" table through text boxes and combo boxes bound to dsKosztyHead.
''' The row's line items from tblKoszty_Elem appear in ListView1, and a second dataset of
''' "Tankowanie" data is bound on its own tab. The caller must call LoadData before the form loads.
''' Load then fills the combo lists, preselecting each one from the bound text boxes, fills the list
''' and runs frmInit to set the title and tabs. Adding items, opening the Tankowanie tab or checking
''' the full-tank box first save the header and rebind the form to the reloaded row. Three shared
''' flags decide whether a save inserts, whether btnOK also saves Tankowanie, and whether Cancel may
''' close.
''' </summary>
Public Class frmKoszty

    ''' <summary>
    ''' True while the bound row has not been inserted. After any save, the form is reloaded through
    ''' LoadData with False, so later saves take the update path and KosztyHead_ZapiszNowy does
    ''' nothing.
    ''' </summary>
    Private CzyNowyRekord As Boolean

    ''' <summary>
    ''' Dataset whose "Koszty" table holds the edited row. It is replaced by a freshly read dataset
    ''' after each save.
    ''' </summary>
    Private dsKosztyHead As DataSet
    ''' <summary>
    ''' Set only by TankowanieBind_Add. btnOK saves it only when TankowanieZaladowane is True.
    ''' </summary>
    Private dsTankowanie As DataSet

    ''' <summary>
    ''' Cost type given by the caller. frmInit uses it for a new record, and Cmb_RodzajKosztu falls
    ''' back to it when the bound box is empty. It is passed on again at each reload.
    ''' </summary>
    Private RodzajKosztu As Integer

    ''' <summary>
    ''' Becomes True the first time the Tankowanie tab is opened for a header with an id. This keeps
    ''' the tab from binding twice and tells btnOK to save dsTankowanie.
    ''' </summary>
    Private TankowanieZaladowane As Boolean

    ''' <summary>
    ''' Set True on Load. It becomes False once an element is added or deleted or the Tankowanie tab
    ''' is loaded, and while it is False btnAnuluj refuses to close.
    ''' </summary>
    Private MoznaZamknac As Boolean

#Region " Ogólne "

    '' ****************************************************************************************************
    '' WYMAGANE PRZY KAŻDYM FORMULARZU - GŁÓWNA KONFIGURACJA WYGLĄDU - NIE ZMIENIAĆ
    '' ****************************************************************************************************
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim oReturn As CreateParams = MyBase.CreateParams
            ' Adds one extra class style bit to the base parameters; the Or keeps every bit that
            ' is already set.
            oReturn.ClassStyle = oReturn.ClassStyle Or &H200
            Return oReturn
        End Get
    End Property
    '' ****************************************************************************************************

    Public Sub LoadData(ByVal NowyRekord As Boolean, ByVal ds As DataSet, ByVal _RodzajKosztu As Integer)

        ' State is stored before binding because KosztyBind_Add reads CzyNowyRekord. The saves
        ' call this again with False and the reloaded dataset.
        CzyNowyRekord = NowyRekord
        dsKosztyHead = ds
        RodzajKosztu = _RodzajKosztu

        KosztyBind_Add(dsKosztyHead)
    End Sub

    ''' <summary>
    ''' Binds each header control to a column of the Koszty table through the same dataset. A text
    ''' box and combo bound to the same column therefore share one currency manager and stay in
    ''' step. Adding a second binding for an already bound property raises ArgumentException, so
    ''' KosztyBind_Cancel must run before binding again.
    ''' </summary>
    Public Sub KosztyBind_Add(ByVal ds As DataSet)

        Try
            Me.KHead_IdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Koszty.KHead_Id"))
            Me.KHead_RodzajKosztuTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Koszty.KHead_RodzajKosztu"))
            Me.Cmb_RodzajKosztu.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", ds, "Koszty.KHead_RodzajKosztu"))
            Me.KHead_PojazdIdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Koszty.KHead_PojazdId"))
            Me.cmbPojazd.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", ds, "Koszty.KHead_PojazdId"))
            ' Formatting is enabled only for the date, so its value is shown and parsed through
            ' the binding's format handling.
            Me.KHead_DataKosztuTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Koszty.KHead_DataKosztu", True))
            Me.KHead_PrzebiegTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Koszty.KHead_Przebieg", False, DataSourceUpdateMode.Never)) ' Mono: left empty it would keep the focus; saves write it
            Me.KHead_KontrahentTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Koszty.KHead_Kontrahent"))
            Me.cmbKontrahent.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", ds, "Koszty.KHead_Kontrahent"))
            Me.KHead_OpisTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Koszty.KHead_Opis"))
            Me.KHead_KategoriaKosztuTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Koszty.KHead_KategoriaKosztu"))
            Me.cmbKategoria.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", ds, "Koszty.KHead_KategoriaKosztu"))
            Me.KHead_WartNettoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Koszty.KHead_WartNetto"))
            Me.KHead_WartBruttoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Koszty.KHead_WartBrutto"))
            Me.KHead_KierowcaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Koszty.KHead_Kierowca"))
            Me.cmbKierowca.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", ds, "Koszty.KHead_Kierowca"))
            Me.KHead_NotatkaRichTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Koszty.KHead_Notatka"))
            Me.KHead_WalutaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Koszty.KHead_Waluta"))
            Me.cmbWaluta.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", ds, "Koszty.KHead_Waluta"))
            If Me.CzyNowyRekord Then
                ' A new row with a DBNull flag gets False before the Checked binding is added, so
                ' the check box starts from a Boolean. Row 0 of the first table must already
                ' exist.
                If IsDBNull(ds.Tables(0).Rows(0).Item("KHead_CzyKosztEksploatacyjny")) Then
                    ds.Tables(0).Rows(0).Item("KHead_CzyKosztEksploatacyjny") = False
                End If
            End If
            Me.KHead_CzyKosztEksploatacyjnyCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", ds, "Koszty.KHead_CzyKosztEksploatacyjny"))

        Catch ex1 As ArgumentException
            ' Any ArgumentException from the bindings is reported as another window still being
            ' open.
            Me.BringToFront()
            MsgBox("Zamknij otwarte okno aby otworzyć nowe", MsgBoxStyle.Information)
        Catch ex As Exception
            ' A new log module is created on each error before logging it.
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Removes every binding that KosztyBind_Add creates, so a reload can bind to a new dataset.
    ''' The two lists must stay in step. Tankowanie bindings are not touched here.
    ''' </summary>
    Public Sub KosztyBind_Cancel()
        'Usunięcie powiązań
        Me.KHead_IdTextBox.DataBindings.Clear()
        Me.KHead_RodzajKosztuTextBox.DataBindings.Clear()
        Me.Cmb_RodzajKosztu.DataBindings.Clear()
        Me.KHead_PojazdIdTextBox.DataBindings.Clear()
        Me.cmbPojazd.DataBindings.Clear()
        Me.KHead_DataKosztuTextBox.DataBindings.Clear()
        Me.KHead_PrzebiegTextBox.DataBindings.Clear()
        Me.KHead_KontrahentTextBox.DataBindings.Clear()
        Me.cmbKontrahent.DataBindings.Clear()
        Me.KHead_OpisTextBox.DataBindings.Clear()
        Me.KHead_KategoriaKosztuTextBox.DataBindings.Clear()
        Me.cmbKategoria.DataBindings.Clear()
        Me.KHead_WartNettoTextBox.DataBindings.Clear()
        Me.KHead_WartBruttoTextBox.DataBindings.Clear()
        Me.KHead_KierowcaTextBox.DataBindings.Clear()
        Me.cmbKierowca.DataBindings.Clear()
        Me.KHead_NotatkaRichTextBox.DataBindings.Clear()
        Me.cmbWaluta.DataBindings.Clear()
        Me.KHead_WalutaTextBox.DataBindings.Clear()

        Me.KHead_CzyKosztEksploatacyjnyCheckBox.DataBindings.Clear()
    End Sub

    ''' <summary>
    ''' Inserts the header only while it is still new, so that elements and Tankowanie rows have a
    ''' KHead_Id to refer to. The saved row is read back by the returned id and rebound, and
    ''' LoadData(False) keeps later calls from inserting again.
    ''' </summary>
    Private Sub KosztyHead_ZapiszNowy()

        If CzyNowyRekord Then

            'Kończy edycję bieżącego rekordu oraz zatwierdza zmiany. 
            ZapiszPowiazania(Me.BindingContext(dsKosztyHead, "Koszty")) ' Mono: EndCurrentEdit does not pull control values
            Me.BindingContext(dsKosztyHead, "Koszty").EndCurrentEdit()

            Dim id As Long
            ' The id returned by the insert is the key used to read the saved row back.
            id = clsData.DataModule.SaveKosztyHead(dsKosztyHead)
            ' Bindings must be cleared before LoadData rebinds, or adding them again raises
            ' ArgumentException.
            KosztyBind_Cancel()

            Dim ds As DataSet
            ds = clsData.DataModule.GetKosztyHead(id)

            LoadData(False, ds, Me.RodzajKosztu)

        End If

    End Sub

    ''' <summary>
    ''' Saves the header whether it is new or existing, then rebinds the form to the reloaded row
    ''' and leaves the form open. The full-tank check uses it so the header is stored before the
    ''' calculation runs.
    ''' </summary>
    Private Sub KosztyHead_ZapiszBezWychodzenia()

        'Kończy edycję bieżącego rekordu oraz zatwierdza zmiany. 
        ZapiszPowiazania(Me.BindingContext(dsKosztyHead, "Koszty")) ' Mono: EndCurrentEdit does not pull control values
        Me.BindingContext(dsKosztyHead, "Koszty").EndCurrentEdit()

        Dim id As Long
        id = clsData.DataModule.SaveKosztyHead(dsKosztyHead)
        ' After an UPDATE the returned id is not the cost's; the saved row keeps its own id.
        If Not CzyNowyRekord Then id = Me.KHead_IdTextBox.Text
        ' The id from the bound box is converted implicitly to Long, so the box must hold a number
        ' when this runs.
        KosztyBind_Cancel()

        Dim ds As DataSet
        ds = clsData.DataModule.GetKosztyHead(id)

        LoadData(False, ds, Me.RodzajKosztu)

    End Sub

#End Region

#Region " Tankowanie "

    ''' <summary>
    ''' Keeps the dataset for btnOK and binds the Tankowanie tab's controls to the "Tankowanie"
    ''' table. Row 0 must exist. There is no matching unbind, and TabControl1_Click calls this at
    ''' most once per form because of TankowanieZaladowane.
    ''' </summary>
    Public Sub TankowanieBind_Add(ByVal ds As DataSet)

        Me.dsTankowanie = ds

        Try
            Me.Tank_IdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Tankowanie.Tank_Id"))
            Me.KHead_IdTank.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Tankowanie.KHead_Id"))
            Me.Tank_OdOst_IlkmTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Tankowanie.Tank_OdOst_Ilkm"))
            Me.Tank_SpalaniePaliwoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Tankowanie.Tank_SpalaniePaliwo"))
            Me.Tank_SpalanieKosztTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Tankowanie.Tank_SpalanieKoszt"))
            ' A DBNull full-tank flag is replaced with False before the Checked binding is added.
            If IsDBNull(ds.Tables(0).Rows(0).Item("Tank_CzyDoPelna")) Then
                ds.Tables(0).Rows(0).Item("Tank_CzyDoPelna") = False
            End If
            Me.Tank_CzyDoPelnaCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", ds, "Tankowanie.Tank_CzyDoPelna"))
            'Podrząd
            Me.Tank_OponyTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Tankowanie.Tank_Opony"))
            Me.cmbOpony.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", ds, "Tankowanie.Tank_Opony"))
            Me.Tank_StylJazdyTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Tankowanie.Tank_StylJazdy"))
            Me.cmbStylJazdy.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", ds, "Tankowanie.Tank_StylJazdy"))
            Me.Tank_KompSpalanieTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Tankowanie.Tank_KompSpalanie", False, DataSourceUpdateMode.Never)) ' Mono: left empty it would keep the focus; saves write it
            Me.Tank_KompCzasJazdyGodzTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Tankowanie.Tank_KompCzasJazdyGodz"))
            Me.Tank_KompCzasJazdyMinTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Tankowanie.Tank_KompCzasJazdyMin"))
            Me.Tank_KompSredPredkTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Tankowanie.Tank_KompSredPredk", False, DataSourceUpdateMode.Never)) ' Mono: left empty it would keep the focus; saves write it
        Catch ex1 As ArgumentException
            Me.BringToFront()
            MsgBox("Zamknij otwarte okno aby otworzyć nowe", MsgBoxStyle.Information)
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try

    End Sub

#End Region

#Region " FormInit "

    ''' <summary>
    ''' Sets the window title and removes the Tankowanie tab for types 2 and 3. Any other value
    ''' leaves the title and tabs unchanged. A new record uses TypKosztu, but an existing one reads
    ''' the bound KHead_RodzajKosztu text, so LoadData must have bound it first.
    ''' </summary>
    Public Sub frmInit(ByVal TypKosztu As Integer)

        If CzyNowyRekord Then

            Select Case TypKosztu
                Case 1
                    Me.Text = "Dodaj nowe tankowanie"
                Case 2
                    Me.Text = "Dodaj nowe serwisowanie"
                    'Usunięcie tankowania
                    Me.TabControl1.TabPages.Remove(Me.Tankowanie)
                Case 3
                    Me.Text = "Dodaj nowy koszt"
                    'Usunięcie tankowania
                    Me.TabControl1.TabPages.Remove(Me.Tankowanie)
            End Select

            'Pozostałe ustawienia - niewymagane
            Me.KHead_WartBruttoTextBox.Text = 0
            ' A new record starts both values at 0. txtWBrutto joins the gross value with
            ' cmbWaluta's display text, which FillComboBoxes has already set.
            Me.KHead_WartNettoTextBox.Text = 0
            Me.txtWBrutto.Text = Me.KHead_WartBruttoTextBox.Text & " " & Me.cmbWaluta.Text

        Else 'Edytuj istniejący wpis

            ' Case 1 compares the text with a number by implicit conversion, and the other cases
            ' compare strings. Either way, the text "1" matches Case 1 and the tab stays.
            Select Case Me.KHead_RodzajKosztuTextBox.Text
                Case 1
                    Me.Text = "Edytuj tankowanie"
                Case "2"
                    Me.Text = "Edytuj serwisowanie"
                    'Usunięcie tankowania
                    Me.TabControl1.TabPages.Remove(Me.Tankowanie)
                Case "3"
                    Me.Text = "Edytuj koszt"
                    'Usunięcie tankowania
                    Me.TabControl1.TabPages.Remove(Me.Tankowanie)
            End Select
            Me.txtWBrutto.Text = Me.KHead_WartBruttoTextBox.Text & " " & Me.cmbWaluta.Text


        End If

    End Sub

#End Region

    ''' <summary>
    ''' Fills each lookup combo from clsCmbSrc and preselects it from the hidden text box bound to
    ''' the same column. That box is read before DataSource is set, because a new list changes the
    ''' selection. An empty box selects 0, except the cost type, which falls back to RodzajKosztu.
    ''' </summary>
    Public Sub FillComboBoxes()
        ' A new combo source module is created on every call.
        clsCmbSrc.DataModule = New clsCmbSrc()

        Dim tmpVal As String

        With Me.cmbPojazd
            tmpVal = KHead_PojazdIdTextBox.Text
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Pojazdy(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If tmpVal = "" Then
                .SelectedValue = 0
            Else
                ' For example, a bound text of "7" selects the list row whose Id is 7.
                .SelectedValue = CInt(tmpVal) ' Mono: the list's Id is Integer
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Me.cmbKontrahent
            tmpVal = KHead_KontrahentTextBox.Text
            .DataSource = clsCmbSrc.DataModule.cmbSrc_KontaktyFirmy(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If tmpVal = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(tmpVal) ' Mono: the list's Id is Integer
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Me.Cmb_RodzajKosztu
            tmpVal = KHead_RodzajKosztuTextBox.Text
            .DataSource = clsCmbSrc.DataModule.cmbSrc_RodzajKosztu.Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If tmpVal = "" Then
                .SelectedValue = Me.RodzajKosztu
            Else
                .SelectedValue = CInt(tmpVal) ' Mono: the list's Id is Integer
            End If
        End With

        With Me.cmbKierowca
            tmpVal = KHead_KierowcaTextBox.Text
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kierowcy(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If tmpVal = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(tmpVal) ' Mono: the list's Id is Integer
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Me.cmbKategoria
            tmpVal = KHead_KategoriaKosztuTextBox.Text
            .DataSource = clsCmbSrc.DataModule.cmbSrc_KategorieKosztow.Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If tmpVal = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(tmpVal) ' Mono: the list's Id is Integer
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Me.cmbWaluta
            tmpVal = KHead_WalutaTextBox.Text
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Waluty.Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If tmpVal = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(tmpVal) ' Mono: the list's Id is Integer
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Me.cmbOpony
            tmpVal = Me.Tank_OponyTextBox.Text
            ' Tyres and driving style come from one lookup source, picked by a category name.
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kategoria("Typ opony").Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If tmpVal = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(tmpVal) ' Mono: the list's Id is Integer
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Me.cmbStylJazdy
            tmpVal = Me.Tank_StylJazdyTextBox.Text
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kategoria("Styl jazdy").Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If tmpVal = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(tmpVal) ' Mono: the list's Id is Integer
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

    End Sub


    ''' <summary>
    ''' Rebuilds ListView1 from the tblKoszty_Elem rows of the current header, joined to tblTowary
    ''' and tblGrupy for the name and unit. Nothing is listed while the header has no id. The
    ''' zero-width first column holds KElem_Id, which edit and delete read back from
    ''' SelectedItems(0).Text.
    ''' </summary>
    Public Sub LvWypelnij()

        Dim cnLocal As OleDb.OleDbConnection = clsData.DataModule.GetConnection

        Dim daLocal As OleDb.OleDbDataAdapter

        Dim colLocal As DataColumnCollection

        Dim dsLocal As DataSet = New DataSet

        Try

            Dim IdHead As String

            Dim stSql As String

            Dim minX As Integer
            Dim maxX As Integer

            Dim lstLI As ListViewItem

            Dim tmpId As String
            Dim tmpVal As String

            Dim minY As Integer
            Dim maxY As Integer


            cnLocal.Open()

            'Field names and Key
            With Me.ListView1
                ' Clear removes columns as well as items, so the columns are added again on every
                ' refresh.
                .Clear()
                .View = View.Details
                .GridLines = True
                .Columns.Add("Id", 0, HorizontalAlignment.Right)
                .Columns.Add("Nazwa", 190, HorizontalAlignment.Left)
                .Columns.Add("Ilość", 90, HorizontalAlignment.Right)
                .Columns.Add("C.bruto", 70, HorizontalAlignment.Right)
                .Columns.Add("W.brutto", 70, HorizontalAlignment.Right)
                'Wybór rekordu powiązanego
                IdHead = Me.KHead_IdTextBox.Text
                If Not IdHead = "" Then
                    ' The RIGHT JOIN keeps elements that have no matching product, and their name
                    ' then shows empty. OleDb matches the ? by position, so the name given to
                    ' AddWithValue is only a label.
                    stSql = "SELECT tblKoszty_Elem.KElem_Id, tblTowary.Towar_Nazwa AS Nazwa, [KElem_Ilosc] & ' ' & [Kmb_Nazwa] AS Ilość, tblKoszty_Elem.KElem_Cbrutto AS [Cena brutto], tblKoszty_Elem.KElem_WBrutto AS [Wart brutto] FROM (tblTowary RIGHT JOIN tblKoszty_Elem ON tblTowary.Towar_Id = tblKoszty_Elem.KElem_Towar) LEFT JOIN tblGrupy ON tblTowary.Towar_jm = tblGrupy.Kmb_Id WHERE (((tblKoszty_Elem.KElem_KHead_Id)=?));"
                    daLocal = New OleDb.OleDbDataAdapter(stSql, cnLocal)
                    daLocal.SelectCommand.Parameters.AddWithValue("@KHeadId", CInt(IdHead))
                    ' The table is named after the SQL text but is read back by index 0.
                    daLocal.Fill(dsLocal, stSql)
                    colLocal = dsLocal.Tables(0).Columns

                    minY = 0
                    maxY = dsLocal.Tables(0).Rows.Count - 1

                    ' With no rows maxY is -1, so the loop does not run.
                    For minY = minY To maxY
                        tmpId = dsLocal.Tables(0).Rows(minY).Item(0)
                        lstLI = ListView1.Items.Add(tmpId)
                        With lstLI
                            ' Columns 1 onward become subitems in order, matching the four visible
                            ' headers. A DBNull value becomes an empty string.
                            minX = 1
                            maxX = dsLocal.Tables(0).Columns.Count - 1
                            For minX = minX To maxX
                                If Not IsDBNull(dsLocal.Tables(0).Rows(minY).Item(colLocal(minX).ColumnName)) Then
                                    tmpVal = dsLocal.Tables(0).Rows(minY).Item(colLocal(minX).ColumnName)
                                Else
                                    tmpVal = ""
                                End If
                                .SubItems.Add(tmpVal)
                                .ImageIndex = 0
                            Next

                        End With
                    Next
                End If
            End With

        Catch ex As Exception
            MsgBox(ex.Message, , "Load")
        Finally
            ' The connection is closed and disposed even after an error, which is shown only as a
            ' message box.
            cnLocal.Close()
            cnLocal.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Sums the net and gross values of the header's elements into the bound header boxes, so the
    ''' totals follow the elements. With no elements both become 0. It runs on Activated and after a
    ''' delete.
    ''' </summary>
    Public Sub OdswierzWartosc()

        Dim cnLocal As OleDb.OleDbConnection = clsData.DataModule.GetConnection

        Dim daLocal As OleDb.OleDbDataAdapter

        Dim dsLocal As DataSet = New DataSet

        cnLocal.Open()

        Try

            ' Exit Sub inside Try still runs Finally, so the connection opened above is closed.
            If Me.KHead_IdTextBox.Text = "" Then
                Exit Sub
            End If

            ' HAVING on the id returns one row when the header has elements and none when it has
            ' none.
            Dim stSql As String = "SELECT tblKoszty_Elem.KElem_KHead_Id AS Id, Sum(tblKoszty_Elem.KElem_WNetto) AS WNetto, Sum(tblKoszty_Elem.KElem_WBrutto) AS WBruto FROM(tblKoszty_Elem) GROUP BY tblKoszty_Elem.KElem_KHead_Id HAVING (((tblKoszty_Elem.KElem_KHead_Id)= ?));"

            daLocal = New OleDb.OleDbDataAdapter(stSql, cnLocal)
            daLocal.SelectCommand.Parameters.AddWithValue("@KHeadId", CInt(Me.KHead_IdTextBox.Text))

            daLocal.Fill(dsLocal, stSql)

            If dsLocal.Tables(0).Rows.Count > 0 Then
                ' Items 1 and 2 are the two sums; item 0 is the header id.
                Me.KHead_WartNettoTextBox.Text = dsLocal.Tables(0).Rows(0).Item(1)
                Me.KHead_WartBruttoTextBox.Text = dsLocal.Tables(0).Rows(0).Item(2)
                Me.txtWBrutto.Text = Me.KHead_WartBruttoTextBox.Text & " " & Me.cmbWaluta.Text
            Else
                Me.KHead_WartNettoTextBox.Text = 0
                Me.KHead_WartBruttoTextBox.Text = 0
                Me.txtWBrutto.Text = Me.KHead_WartBruttoTextBox.Text & " " & Me.cmbWaluta.Text
            End If

        Catch ex As Exception
            clsLogFile.DataModule.ErrHandle(ex)
        Finally
            cnLocal.Close()
            cnLocal.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Opens frmKoszty_Elem for the selected element without blocking this form. Its Disposed event
    ''' runs frmKoszty_Activated, which refreshes the list and totals. With no selection,
    ''' SelectedItems(0) raises ArgumentOutOfRangeException, which becomes a prompt to pick an
    ''' element.
    ''' </summary>
    Private Sub KosztyElem_Edit()
        Try
            ' The first list column holds KElem_Id, converted here to Integer.
            Dim Id As Integer = Me.ListView1.SelectedItems(0).Text

            With frmKoszty_Elem
                Dim ds As DataSet
                ds = clsData.DataModule.GetKosztyElem(Id)
                .LoadData(ds, False, Me.KHead_IdTextBox.Text, Me.KHead_RodzajKosztuTextBox.Text)
                AddHandler .Disposed, AddressOf frmKoszty_Activated ' Mono: no Activated without a window manager
                .Show()
            End With
        Catch ex1 As ArgumentOutOfRangeException
            MsgBox("Wybierz koszt który chcesz edytować")
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves a new header first so the element has a KHead_Id to attach to. It then opens the
    ''' element form modally with a fresh element dataset, the header id and the selected cost type.
    ''' </summary>
    Private Sub KosztyElem_Add()

        KosztyHead_ZapiszNowy()

        With frmKoszty_Elem
            Dim ds As DataSet
            ds = clsData.DataModule.AddKosztyElem
            .LoadData(ds, True, Me.KHead_IdTextBox.Text, Me.Cmb_RodzajKosztu.SelectedValue)
            AddHandler .Disposed, AddressOf frmKoszty_Activated ' Mono: no Activated without a window manager
            .ShowDialog()
        End With

    End Sub

    ''' <summary>
    ''' Shows a borderless calendar picker just below ctl. The offsets of ctl, its parent and its
    ''' grandparent are added, so ctl is expected to sit two containers below the form. For example,
    ''' ctl at (10,20) with height 20, parent at (5,5) and grandparent at (100,50) gives the point
    ''' (115,95) before screen conversion.
    ''' </summary>
    Private Sub PokazKalendarz(ByVal ctl As TextBox)

        Dim frm1 As New frmCalendar_Picker

        frm1.StartPosition = FormStartPosition.Manual
        frm1.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        frm1.Location = Me.PointToScreen(New Point(ctl.Location.X + ctl.Parent.Location.X + ctl.Parent.Parent.Location.X, _
                                        ctl.Location.Y + ctl.Height + ctl.Parent.Location.Y + ctl.Parent.Parent.Location.Y))

        frm1.frmInit(ctl)
        frm1.Show()
    End Sub

    Private Sub Tank_CzyDoPelnaCheckBox_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tank_CzyDoPelnaCheckBox.Click

        ' A CheckBox toggles Checked before raising Click, so this tests the new state.
        If Me.Tank_CzyDoPelnaCheckBox.Checked = True Then
            ' CheckBox jest zaznaczony

            If Me.KHead_PrzebiegTextBox.Text = "" Then
                Me.Tank_CzyDoPelnaCheckBox.Checked = False
                MsgBox("Podaj przebieg", MsgBoxStyle.Exclamation)
            Else
                ' 0 is the value FillComboBoxes selects when no vehicle is stored.
                If Me.cmbPojazd.SelectedValue = 0 Then
                    Me.Tank_CzyDoPelnaCheckBox.Checked = False
                    MsgBox("Wybierz pojazd", MsgBoxStyle.Exclamation)
                Else
                    If String.IsNullOrEmpty(Me.KHead_DataKosztuTextBox.Text) Then
                        Me.Tank_CzyDoPelnaCheckBox.Checked = False
                        MsgBox("Podaj datę tankowania", MsgBoxStyle.Exclamation)
                    Else
                        ' The header is saved and rebound before the calculation for this vehicle
                        ' and mileage.
                        KosztyHead_ZapiszBezWychodzenia()

                        clsTankowanie.DataModule = New clsTankowanie()
                        clsTankowanie.DataModule.fObliczSpalanie(Me.cmbPojazd.SelectedValue, Me.KHead_PrzebiegTextBox.Text)

                        LblStatOdswierz()
                    End If

                End If
            End If


        Else
            ' CheckBox nie jest zaznaczony

            Me.Tank_SpalaniePaliwoTextBox.Text = 0
            ' Unchecking zeroes the distance and both consumption boxes, and the labels are
            ' rebuilt from the zeros.
            Me.Tank_SpalanieKosztTextBox.Text = 0
            Me.Tank_OdOst_IlkmTextBox.Text = 0

            LblStatOdswierz()
        End If

    End Sub

    Private Sub Tank_KompSredPredkTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tank_KompSredPredkTextBox.Leave
        ' Leaving the average-speed box recomputes the driving time from the distance and the
        ' speed.
        AktualizujCzasJazdy()
    End Sub

    ''' <summary>
    ''' Only copies the current box texts into the four summary labels and computes nothing, so it
    ''' must run after those boxes change.
    ''' </summary>
    Public Sub LblStatOdswierz()
        Me.lblTankStat1.Text = Me.Tank_OdOst_IlkmTextBox.Text & " km od ostatniego tankowania"
        Me.lblTankStat2.Text = "Średnie zużycie paliwa " & Me.Tank_SpalaniePaliwoTextBox.Text & " l/100km"
        Me.lblTankStat3.Text = "Koszt przejazdu " & Me.Tank_SpalanieKosztTextBox.Text & " zł/100km"
        Me.lblTankStat4.Text = "Czas jazdy " & Me.Tank_KompCzasJazdyGodzTextBox.Text & " godz., " & Me.Tank_KompCzasJazdyMinTextBox.Text & " min."
    End Sub

    Public Sub AktualizujCzasJazdy()
        ' Driving time is only recalculated for a full-tank fill. When the speed box is clear or
        ' not a number, the hours and minutes become 0.
        If Tank_CzyDoPelnaCheckBox.Checked Then
            If IsNumeric(Me.Tank_KompSredPredkTextBox.Text) Then
                If Not Me.Tank_OdOst_IlkmTextBox.Text = "" Then
                    Dim Godziny, Minuty As Integer
                    Dim Czas As Double

                    ' Hours of driving are distance divided by average speed. For example, 250 km
                    ' at 60 km/h gives Czas = 4.1667, so Godziny = 4 and Minuty = 0.1667 * 60 = 10
                    ' minutes.
                    Czas = CDbl(Me.Tank_OdOst_IlkmTextBox.Text) / CDbl(Me.Tank_KompSredPredkTextBox.Text)
                    ' Fix drops the fraction, so only whole hours are kept here, and the remainder
                    ' goes to minutes.
                    Godziny = Fix(Czas)
                    Minuty = CInt(clsData.DataModule.RoundUD((Czas - Godziny) * 60, 0, True))

                    Me.Tank_KompCzasJazdyGodzTextBox.Text = Godziny
                    Me.Tank_KompCzasJazdyMinTextBox.Text = Minuty

                    LblStatOdswierz()
                Else

                    ' Without a distance, both time boxes are set to 0 and the labels are not
                    ' refreshed.
                    Me.Tank_KompCzasJazdyGodzTextBox.Text = 0
                    Me.Tank_KompCzasJazdyMinTextBox.Text = 0

                End If


            Else

                Me.Tank_KompCzasJazdyGodzTextBox.Text = 0
                Me.Tank_KompCzasJazdyMinTextBox.Text = 0

            End If
        End If
    End Sub

    ''' <summary>
    ''' Binds the existing Tankowanie row of this header. The header is saved first if it is new,
    ''' and the id is read from the box after that save.
    ''' </summary>
    Private Sub PokazTankowanie()

        Dim ds As DataSet

        KosztyHead_ZapiszNowy()

        Dim IdHead As Long
        IdHead = Me.KHead_IdTextBox.Text

        ds = clsData.DataModule.GetTankowanie(IdHead)


        TankowanieBind_Add(ds)

    End Sub

    ''' <summary>
    ''' Binds a fresh Tankowanie dataset and links it to this header by copying the header id into
    ''' KHead_IdTank. The header is saved first if it is new, so the id exists.
    ''' </summary>
    Private Sub DodajTankowanie()

        KosztyHead_ZapiszNowy()

        Dim ds As DataSet

        ds = clsData.DataModule.AddTankowanie

        TankowanieBind_Add(ds)

        Me.KHead_IdTank.Text = Me.KHead_IdTextBox.Text

    End Sub

    Private Sub frmKoszty_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The combos are filled before frmInit because it reads cmbWaluta.Text. Both depend on the
        ' bindings made by LoadData.
        Call FillComboBoxes()

        Call LvWypelnij()

        frmInit(Me.RodzajKosztu)

        TankowanieZaladowane = False
        MoznaZamknac = True

    End Sub

    ''' <summary>
    ''' Every close asks the main form to refresh its "Koszty" list. Any error there is ignored, so
    ''' the form still closes.
    ''' </summary>
    Private Sub frmKoszty_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            frmMain.OdswierzListe("Koszty")
        Catch ex As Exception
            'Błąd krytyczny właściwy dla tego formularza
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the element list and totals. Element forms also call this from their Disposed
    ''' event.
    ''' </summary>
    Private Sub frmKoszty_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Call LvWypelnij()
        OdswierzWartosc()
    End Sub

    Private Sub btnData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnData.Click

        PokazKalendarz(Me.KHead_DataKosztuTextBox)

    End Sub

    Private Sub btnDodaj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDodaj.Click
        ' Adding an element needs both a vehicle and a contractor to be selected. Once an element
        ' is added, MoznaZamknac is cleared and Cancel stops closing.
        If Me.cmbPojazd.SelectedValue Is Nothing Then
            MsgBox("Najpierw wybierz pojazd", MsgBoxStyle.OkOnly, "Wybierz pojazd")
            Exit Sub
        Else
            If Me.cmbKontrahent.SelectedValue Is Nothing Then
                MsgBox("Najpierw wybierz kontrahenta", MsgBoxStyle.OkOnly, "Wybierz kontrahenta")
                Exit Sub
            Else
                KosztyElem_Add()
                MoznaZamknac = False
            End If

        End If

    End Sub

    Private Sub btnEdytuj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdytuj.Click
        KosztyElem_Edit()
    End Sub

    ''' <summary>
    ''' Deletes the selected element by KElem_Id after a Yes answer. The list and totals are
    ''' refreshed whether or not anything was deleted. With no selection, the out-of-range handler
    ''' asks for one.
    ''' </summary>
    Private Sub UsunKosztElem()

        Try
            Dim Item As String
            Item = Me.ListView1.SelectedItems(0).Text

            Dim result As Integer
            result = MsgBox("Czy napewno chcesz usnąć wybrany wpis?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)


            If result = MsgBoxResult.Yes Then

                Dim stSql As String
                Dim cnLocal As OleDb.OleDbConnection = clsData.DataModule.GetConnection

                cnLocal.Open()
                ' DELETE * is Access SQL, and the ? takes the id by position.
                stSql = "DELETE * FROM tblKoszty_Elem WHERE (((tblKoszty_Elem.KElem_Id)=?));"
                Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand(stSql, cnLocal)
                cmd.Parameters.AddWithValue("@KElemId", CInt(Item))
                cmd.ExecuteNonQuery()

                cnLocal.Close()
                cnLocal.Dispose()
                ' A delete changes the elements, so Cancel is blocked from here on.
                MoznaZamknac = False

            End If

            'Odświerzenie listview
            Call LvWypelnij()
            'Odswieżenie wartości z pozycji
            OdswierzWartosc()

        Catch ex1 As ArgumentOutOfRangeException
            MsgBox("Wybierz koszt który chcesz usunąć")
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try

    End Sub

    Private Sub btnUsun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUsun.Click
        UsunKosztElem()
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        KosztyElem_Edit()
    End Sub

    Private Sub btnAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnuluj.Click

        ' Cancel closes without saving the header only while MoznaZamknac is True. Otherwise the
        ' user is told to use save.
        If MoznaZamknac = False Then
            MsgBox("Dane podrzędne zostały zmienione. Należy wybrać zapisz aby zamknąć formularz")
            Exit Sub
        Else
            Me.Close()
            Me.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Saves the header, and the Tankowanie row only once its tab has been loaded, then closes.
    ''' Closing raises FormClosing, which refreshes the main list.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'Koszty Head
        ZapiszPowiazania(Me.BindingContext(dsKosztyHead, "Koszty")) ' Mono: EndCurrentEdit does not pull control values
        Me.BindingContext(dsKosztyHead, "Koszty").EndCurrentEdit()
        clsData.DataModule.SaveKosztyHead(dsKosztyHead)

        'Tankowanie
        If Me.TankowanieZaladowane = True Then
            ZapiszPowiazania(Me.BindingContext(Me.dsTankowanie, "Tankowanie")) ' Mono: as above
            Me.BindingContext(Me.dsTankowanie, "Tankowanie").EndCurrentEdit()
            clsData.DataModule.SaveTankowanie(Me.dsTankowanie)
        End If

        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The first click on the Tankowanie tab for a header with an id binds either the existing
    ''' Tankowanie row or a new one, and marks it loaded. Later clicks do nothing. A header without
    ''' an id loads nothing.
    ''' </summary>
    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.Click
        If Me.TabControl1.SelectedTab.Name = "Tankowanie" Then
            If Not Me.KHead_IdTextBox.Text = "" Then
                If Me.TankowanieZaladowane = False Then
                    Dim IdHead As Long
                    Dim IdTank As Integer
                    IdHead = KHead_IdTextBox.Text
                    ' A positive result is treated as an existing Tankowanie row for this header.
                    IdTank = clsData.DataModule.TankowanieCzyIstnieje(IdHead)

                    If IdTank > 0 Then
                        PokazTankowanie()
                        LblStatOdswierz()
                        TankowanieZaladowane = True
                    Else
                        DodajTankowanie()
                        TankowanieZaladowane = True
                    End If
                    ' Once Tankowanie data is open, Cancel is blocked and btnOK must be used.
                    MoznaZamknac = False
                End If
            End If
        End If
    End Sub


    Private Sub cmbKontrahent_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKontrahent.Leave

        ' Leaving the contractor combo takes the currency stored for that contractor. It then
        ' rewrites txtWBrutto with the new currency name.
        Me.cmbWaluta.SelectedValue = CInt(clsCmbSrc.DataModule.Kontakt_Waluta(Me.cmbKontrahent.SelectedValue)) ' Mono: the list's Id is Integer
        Me.txtWBrutto.Text = Me.KHead_WartBruttoTextBox.Text & " " & Me.cmbWaluta.Text

    End Sub

    ''' <summary>
    ''' Switches cmbKategoria to Simple style and opens a borderless tree picker just below it at
    ''' the same width. The picker is filtered by the selected cost type.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        With Me.cmbKategoria
            .DropDownStyle = ComboBoxStyle.Simple

            Dim frm1 As New frmTreeKat_Picker

            frm1.StartPosition = FormStartPosition.Manual
            frm1.FormBorderStyle = Windows.Forms.FormBorderStyle.None

            frm1.Location = Me.PointToScreen(New Point(.Location.X + 10, _
                                            .Location.Y + .Height + 26))

            frm1.Width = .Width

            frm1.frmInit(Me.cmbKategoria, Me.Cmb_RodzajKosztu.SelectedValue, False)
            frm1.Show()

        End With

    End Sub

    Private Sub btnPojazd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPojazd.Click

        Dim ds As DataSet

        With frm_Kartoteki_Pojazdy

            Dim Cancel As Boolean
            Dim Id As Long

            Id = Me.cmbPojazd.SelectedValue

            ' With no vehicle selected (value 0), a new vehicle record is opened and LoadData gets
            ' True. Otherwise the selected vehicle is loaded and LoadData gets False.
            If Id = 0 Then
                Cancel = True
                ds = clsData.DataModule.AddPojazdy
            Else
                Cancel = False
                ds = clsData.DataModule.GetPojazdy(Id)
            End If

            .LoadData(Cancel, ds)
            .Show()
        End With

    End Sub

    Private Sub DodajPojazdToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DodajPojazdToolStripMenuItem.Click

        Dim ds As DataSet

        With frm_Kartoteki_Pojazdy
            Dim Cancel As Boolean

            ' This item always opens the vehicle card on a new record.
            Cancel = True
            ds = clsData.DataModule.AddPojazdy()

            .LoadData(Cancel, ds)
            .Show()

        End With

    End Sub

    Private Sub EdytujPojazdToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EdytujPojazdToolStripMenuItem.Click

        Dim ds As DataSet

        With frm_Kartoteki_Pojazdy
            Dim Id As Long
            Id = Me.cmbPojazd.SelectedValue

            ' The vehicle is read before the id check, so this also happens for 0. The card opens
            ' only for a positive id.
            ds = clsData.DataModule.GetPojazdy(Id)

            If Id > 0 Then
                .LoadData(False, ds)
                .Show()
            Else
                MsgBox("Musisz wybrać pojazd aby go edytować", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End With

    End Sub

    Private Sub btnKontrahent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKontrahent.Click

        Dim ds As DataSet

        With frm_Kartoteki_Kontakty
            Dim Cancel As Boolean
            Dim Id As Object
            Dim Nazwa As String
            Dim IsKontakt As Boolean

            Id = Me.cmbKontrahent.SelectedValue
            Nazwa = Me.cmbKontrahent.Text

            ' An empty combo text opens a new contact, and any other text loads the selected one.
            ' Both branches pass IsKontakt True and its negation as the last two arguments.
            If Nazwa = "" Then
                Cancel = True
                ds = clsData.DataModule.AddKontakt
                IsKontakt = True
                .LoadData(Cancel, ds, IsKontakt, Not IsKontakt)
            Else
                Cancel = False
                ds = clsData.DataModule.GetKontakt(Id)
                IsKontakt = True
                .LoadData(Cancel, ds, IsKontakt, Not IsKontakt)
            End If


            .Show()
        End With
    End Sub

    Private Sub DodajKontrahentaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DodajKontrahentaToolStripMenuItem.Click

        Dim ds As DataSet

        With frm_Kartoteki_Kontakty

            Dim Cancel As Boolean
            Dim IsKontakt As Boolean

            ' This item always opens the contact card on a new record, with the same last two
            ' arguments as btnKontrahent.
            Cancel = True

            ds = clsData.DataModule.AddKontakt()

            IsKontakt = True

            .LoadData(Cancel, ds, IsKontakt, Not IsKontakt)
            .Show()

        End With
    End Sub

    Private Sub EdytujKontrahentaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EdytujKontrahentaToolStripMenuItem.Click
        Dim ds As DataSet

        With frm_Kartoteki_Kontakty
            Dim Id As Long
            Dim IsKontakt As Boolean

            Id = Me.cmbKontrahent.SelectedValue

            ' The contact is read before the id check, and the card opens only for a positive id.
            ds = clsData.DataModule.GetKontakt(Id)

            If Id > 0 Then
                IsKontakt = True

                .LoadData(False, ds, IsKontakt, Not IsKontakt)
                .Show()
            Else
                MsgBox("Musisz wybrać kontrahenta aby go edytować", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End With
    End Sub


End Class
