' Edits one contact row of the "Kontakty" table in a DataSet that the caller supplies, by binding
' the form's controls straight to that row's columns. LoadData must run before the form is shown,
' because the Load handler then runs frmInit and FillComboBoxes, and both read values the bindings
' have already filled in. The CheckedChanged handlers keep the company, person, driver and
' fuel-station flags consistent with each other. OK checks the short name and the currency,
' commits the bound values, saves through clsData.DataModule.SaveKontakt and closes. Closing,
' whether saved or cancelled, refreshes the contact lists in frmMain.
Imports System
Imports System.Data
Public Class frm_Kartoteki_Kontakty
    ''' <summary>
    ''' Chooses between the "add" and "edit" titles and tab layout in frmInit; set only by LoadData.
    ''' </summary>
    Private CzyNowyRekord As Boolean
    ''' <summary>
    ''' The DataSet given to LoadData, kept so btnOK can commit its bindings and pass it to
    ''' SaveKontakt.
    ''' </summary>
    Private dsKontakty As System.Data.DataSet
    Private firma As Boolean
    Private osoba As Boolean
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Keeps every class style bit inherited from the base form and ORs one more into it.
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Binds each control to a column of the "Kontakty" table in ds. All direct null checks read
    ''' ds.Tables(0).Rows(0), so the table must be first in ds and hold at least one row, and that
    ''' first row is the one being edited. Calling this twice on the same form makes
    ''' DataBindings.Add throw ArgumentException, which is handled below. Bindings added before any
    ''' exception stay in place.
    ''' </summary>
    Public Sub LoadData(ByVal NowyRekord As Boolean, ByVal ds As DataSet, ByVal CzyFirma As Boolean, ByVal CzyOsoba As Boolean)
        CzyNowyRekord = NowyRekord
        dsKontakty = ds
        firma = CzyFirma
        osoba = CzyOsoba
        Try
            Me.Kontakt_IdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kontakt_Id"))
            Me.Kntk_GrupaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntk_Grupa"))
            ' Each flag column is given a Boolean before its CheckBox is bound, so the Checked
            ' binding never receives DBNull. Company and person take the caller's flags; driver,
            ' fuel station and inactive default to False.
            If IsDBNull(ds.Tables(0).Rows(0).Item("Kntkt_CzyFirma")) = True Then ds.Tables(0).Rows(0).Item("Kntkt_CzyFirma") = CzyFirma
            Me.Kntkt_CzyFirmaCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", ds, "Kontakty.Kntkt_CzyFirma"))
            If IsDBNull(ds.Tables(0).Rows(0).Item("Kntkt_CzyOsoba")) = True Then ds.Tables(0).Rows(0).Item("Kntkt_CzyOsoba") = CzyOsoba
            Me.Kntkt_CzyOsobaCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", ds, "Kontakty.Kntkt_CzyOsoba"))
            If IsDBNull(ds.Tables(0).Rows(0).Item("Kntkt_CzyKierowca")) = True Then ds.Tables(0).Rows(0).Item("Kntkt_CzyKierowca") = False
            Me.Kntkt_CzyKierowcaCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", ds, "Kontakty.Kntkt_CzyKierowca"))
            If IsDBNull(ds.Tables(0).Rows(0).Item("Kntkt_CzyStacjaBenz")) = True Then ds.Tables(0).Rows(0).Item("Kntkt_CzyStacjaBenz") = False
            Me.Kntkt_CzyStacjaBenzCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", ds, "Kontakty.Kntkt_CzyStacjaBenz"))
            Me.Kntkt_NazwaKrotkaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_NazwaKrotka"))
            Me.Kntkt_NazwaPelnaRichTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_NazwaPelna"))
            Me.Kntkt_UlicaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_Ulica"))
            Me.Kntkt_KodPocztowyTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_KodPocztowy"))
            Me.Kntk_MiejscowoscTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntk_Miejscowosc"))
            Me.Kntkt_WojewodztwoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_Wojewodztwo"))
            Me.Kntkt_KrajTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_Kraj"))
            Me.Kntkt_NIPTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_NIP"))
            Me.Kntkt_TelTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_Tel"))
            Me.Kntkt_Tel2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_Tel2"))
            Me.Kntkt_EmailTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_Email"))
            Me.Kntkt_WWWTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_WWW"))
            Me.Kntkt_KomTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_Kom"))
            Me.Kntkt_Kom2TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_Kom2"))
            Me.Kntkt_NotatkiRichTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_Notatki"))
            Me.Kntkt_WalutaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_Waluta"))
            ' The currency column is bound twice: as text here and as the combo's SelectedValue.
            ' FillComboBoxes reads the text box to learn the stored id before the combo gets its
            ' list.
            Me.cmbWaluta.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", ds, "Kontakty.Kntkt_Waluta"))
            Me.Kntkt_PESELTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PESEL"))
            Me.Kntkt_PrJ_NrSeriaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_NrSeria"))
            ' Bindings created with True have formatting enabled, so the date and category columns
            ' are converted to and from display text.
            Me.Kntkt_PrJ_DataWydaniaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_DataWydania", True))
            Me.Kntkt_PrJ_DataWaznTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_DataWazn", True))
            Me.Kntkt_PrJ_WydanyPrzezTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_WydanyPrzez"))
            Me.Kntkt_PrJ_Kat_A1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_A1", True))
            Me.Kntkt_PrJ_Kat_ATextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_A", True))
            Me.Kntkt_PrJ_Kat_B1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_B1", True))
            Me.Kntkt_PrJ_Kat_BTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_B", True))
            Me.Kntkt_PrJ_Kat_C1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_C1", True))
            Me.Kntkt_PrJ_Kat_CTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_C", True))
            Me.Kntkt_PrJ_Kat_D1TextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_D1", True))
            Me.Kntkt_PrJ_Kat_DTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_D", True))
            Me.Kntkt_PrJ_Kat_BETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_BE", True))
            Me.Kntkt_PrJ_Kat_C1ETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_C1E", True))
            Me.Kntkt_PrJ_Kat_CETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_CE", True))
            Me.Kntkt_PrJ_Kat_D1ETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_D1E", True))
            Me.Kntkt_PrJ_Kat_DETextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_DE", True))
            Me.Kntkt_PrJ_Kat_TTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_PrJ_Kat_T", True))
            Me.Kntkt_DO_NrSeriaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_DO_NrSeria"))
            Me.Kntkt_DO_WydanyPrzezTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_DO_WydanyPrzez"))
            Me.Kntkt_DO_DataWydaniaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_DO_DataWydania", True))
            Me.Kntkt_DO_DataWaznosciTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "Kontakty.Kntkt_DO_DataWaznosci", True))
            If IsDBNull(ds.Tables(0).Rows(0).Item("Kntkt_Nieaktywny")) = True Then ds.Tables(0).Rows(0).Item("Kntkt_Nieaktywny") = False
            Me.Kntkt_NieaktywnyCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", ds, "Kontakty.Kntkt_Nieaktywny"))
        Catch ex As ArgumentException
            Me.BringToFront()
            MsgBox("Zamknij otwarte okno aby otworzyć nowe", MsgBoxStyle.Information)
        Catch ex As Exception
            ' Any other failure is logged through a fresh clsLogFile instance, and the form stays
            ' open with whatever bindings succeeded.
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Loads the currency list into cmbWaluta and selects the stored currency. This relies on
    ''' LoadData having filled Kntkt_WalutaTextBox beforehand.
    ''' </summary>
    Public Sub FillComboBoxes()
        ' Mono: SelectedValue selects only a value of the list's own type (Int32), hence CInt below.
        Dim WalutaId As String
        clsCmbSrc.DataModule = New clsCmbSrc
        With Me.cmbWaluta
            ' The id is captured before DataSource is assigned, because assigning the list can
            ' move the bound SelectedValue and, with it, the column.
            WalutaId = Me.Kntkt_WalutaTextBox.Text
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Waluty().Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If WalutaId = "" Then
                ' An empty currency (for example a new row whose Kntkt_Waluta is null, so the text
                ' is "") selects 0. btnOK treats 0 as "no currency chosen" and refuses to save.
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(WalutaId)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With
    End Sub
    ''' <summary>
    ''' inicjuje formularz
    ''' </summary>
    ''' <remarks>na wejściu nic</remarks>
    Public Sub frmInit()
        ' For a new record the Dokumenty tab is always removed. When editing, it stays only if the
        ' bound person checkbox is checked. The title and the hidden checkbox depend on the firma
        ' field, not on the osoba field.
        If CzyNowyRekord = True Then
            If firma = True Then
                Me.Text = "Dodaj nowego kontrahenta"
                ' A company hides the driver checkbox, and a person hides the fuel-station
                ' checkbox.
                Me.Kntkt_CzyKierowcaCheckBox.Visible = False
                Me.TabControl1.TabPages.Remove(Dokumenty)
            Else
                Me.Text = "Dodaj nową osobę"
                Me.Kntkt_CzyStacjaBenzCheckBox.Visible = False
                Me.TabControl1.TabPages.Remove(Dokumenty)
            End If
        Else
            If Me.firma = True Then
                Me.Text = "Edytuj kontrahenta"
                Me.Kntkt_CzyKierowcaCheckBox.Visible = False
            Else
                Me.Text = "Edytuj osobę"
                Me.Kntkt_CzyStacjaBenzCheckBox.Visible = False
            End If
            ' Reads the checkbox rather than the osoba field, so it reflects the stored row value
            ' that LoadData bound.
            If Me.Kntkt_CzyOsobaCheckBox.Checked = False Then
                Me.TabControl1.TabPages.Remove(Dokumenty)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Obsługa kalendarza
    ''' </summary>
    Private Sub PokazKalendarz(ByVal ctl As TextBox)
        ' Opens a borderless, modeless date picker just below the target text box and hands it
        ' that box to fill.
        Dim co_Kalendarz As New frmCalendar_Picker
        co_Kalendarz.StartPosition = FormStartPosition.Manual
        co_Kalendarz.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ' Client coordinates are built by adding the box's position to its parent's and
        ' grandparent's positions, which assumes the box sits two containers deep, plus an 8 px
        ' and a 6 px offset. For example, a box at (10,20) with height 20, parent at (4,22) and
        ' grandparent at (12,50) gives (34,118), which PointToScreen converts to screen
        ' coordinates.
        co_Kalendarz.Location = Me.PointToScreen(New Point(ctl.Location.X + ctl.Parent.Location.X + ctl.Parent.Parent.Location.X + 8, ctl.Location.Y + ctl.Height + ctl.Parent.Location.Y + ctl.Parent.Parent.Location.Y + 6))
        co_Kalendarz.frmInit(ctl)
        co_Kalendarz.Show()
    End Sub

    Private Sub frm_Kartoteki_Kontakty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' frmInit runs first so the tab layout and title are set before the currency list is
        ' loaded.
        Me.frmInit()
        Me.FillComboBoxes()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Me.Kntkt_NazwaKrotkaTextBox.Text = "" Then
            MsgBox("Aby zapisać kontakt podaj nazwę krótką", MsgBoxStyle.Exclamation)
        ElseIf Me.cmbWaluta.SelectedValue = 0 Then
            MsgBox("Aby zapisać kontakt wybierz walutę", MsgBoxStyle.Exclamation)
        Else
            ' Pushes the edit still pending in the focused control into the DataRow. Without it
            ' the last typed field would not reach SaveKontakt. The key (dsKontakty, "Kontakty")
            ' must match the data source and table used by the bindings.
            ' Mono: EndCurrentEdit does not pull the controls' values.
            ZapiszPowiazania(Me.BindingContext(Me.dsKontakty, "Kontakty"))
            Me.BindingContext(Me.dsKontakty, "Kontakty").EndCurrentEdit()
            ' Close raises FormClosing, which refreshes the lists after the save. Dispose follows
            ' so the form instance is not reused with its existing bindings.
            clsData.DataModule.SaveKontakt(Me.dsKontakty)
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Bound edits already typed into the row are not rolled back here; the form is simply closed
    ''' without saving.
    ''' </summary>
    Private Sub btnAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnuluj.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Checking company clears person and driver. Unchecking any flag changes nothing else.
    ''' </summary>
    Private Sub Kntkt_CzyFirmaCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kntkt_CzyFirmaCheckBox.CheckedChanged
        If Me.Kntkt_CzyFirmaCheckBox.Checked = True Then
            Me.Kntkt_CzyOsobaCheckBox.Checked = False
            Me.Kntkt_CzyKierowcaCheckBox.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' A fuel station is always a company. Setting company to True also fires the company handler,
    ''' which clears person and driver again.
    ''' </summary>
    Private Sub Kntkt_CzyStacjaBenzCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kntkt_CzyStacjaBenzCheckBox.CheckedChanged
        If Me.Kntkt_CzyStacjaBenzCheckBox.Checked = True Then
            Me.Kntkt_CzyOsobaCheckBox.Checked = False
            Me.Kntkt_CzyKierowcaCheckBox.Checked = False
            Me.Kntkt_CzyFirmaCheckBox.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Person and company are mutually exclusive once checked, and a person cannot be a fuel
    ''' station.
    ''' </summary>
    Private Sub Kntkt_CzyOsobaCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kntkt_CzyOsobaCheckBox.CheckedChanged
        If Me.Kntkt_CzyOsobaCheckBox.Checked = True Then
            Me.Kntkt_CzyFirmaCheckBox.Checked = False
            Me.Kntkt_CzyStacjaBenzCheckBox.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' A driver is always a person. Setting person to True fires the person handler, which already
    ''' clears company and fuel station, so the next two lines find those boxes cleared.
    ''' </summary>
    Private Sub Kntkt_CzyKierowcaCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kntkt_CzyKierowcaCheckBox.CheckedChanged
        If Me.Kntkt_CzyKierowcaCheckBox.Checked = True Then
            Me.Kntkt_CzyOsobaCheckBox.Checked = True
            Me.Kntkt_CzyFirmaCheckBox.Checked = False
            Me.Kntkt_CzyStacjaBenzCheckBox.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every close, whether from OK or Cancel. It refreshes both contact lists in frmMain
    ''' so an added or edited contact appears there.
    ''' </summary>
    Private Sub frm_Kartoteki_Kontakty_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            frmMain.OdswierzListe("Osoby")
            frmMain.OdswierzListe("Kontrahenci")
            ' frmKoszty's combo boxes are refilled only when the form held in My.Forms.m_frmKoszty
            ' is among the open forms.
            For Each frm As Form In My.Application.OpenForms
                If frm Is My.Forms.m_frmKoszty Then
                    frmKoszty.FillComboBoxes()
                End If
            Next frm
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Each date button opens the picker for its matching text box. The picker writes into that
    ''' box, and the box's binding carries the value into the row.
    ''' </summary>
    Private Sub btnDO_DataWydania_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO_DataWydania.Click
        PokazKalendarz(Me.Kntkt_DO_DataWydaniaTextBox)
    End Sub

    Private Sub btnDO_DataWaznosci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO_DataWaznosci.Click
        PokazKalendarz(Me.Kntkt_DO_DataWaznosciTextBox)
    End Sub

    Private Sub btnPrJ_DataWydania_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrJ_DataWydania.Click
        PokazKalendarz(Me.Kntkt_PrJ_DataWydaniaTextBox)
    End Sub

    Private Sub btnPrJ_DataWaznosci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrJ_DataWaznosci.Click
        PokazKalendarz(Me.Kntkt_PrJ_DataWaznTextBox)
    End Sub

    ''' <summary>
    ''' The driving-licence category buttons follow the same pattern, one text box per category
    ''' column bound in LoadData.
    ''' </summary>
    Private Sub btnKat_A_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_A.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_ATextBox)
    End Sub

    Private Sub btnKat_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_B.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_BTextBox)
    End Sub
    Private Sub btnKat_C_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_C.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_CTextBox)
    End Sub
    Private Sub btnKat_D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_D.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_DTextBox)
    End Sub
    Private Sub btnKat_BE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_BE.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_BETextBox)
    End Sub
    Private Sub btnKat_CE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_CE.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_CETextBox)
    End Sub
    Private Sub btnKat_DE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_DE.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_DETextBox)
    End Sub
    Private Sub btnKat_T_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_T.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_TTextBox)
    End Sub
    Private Sub btnKat_A1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_A1.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_A1TextBox)
    End Sub
    Private Sub btnKat_B1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_B1.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_B1TextBox)
    End Sub
    Private Sub btnKat_C1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_C1.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_C1TextBox)
    End Sub
    Private Sub btnKat_D1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_D1.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_D1TextBox)
    End Sub
    Private Sub btnKat_C1E_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_C1E.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_C1ETextBox)
    End Sub
    ''' <summary>
    ''' Last category button; like the others, it only opens the picker for its own text box.
    ''' </summary>
    Private Sub btnKat_D1E_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKat_D1E.Click
        PokazKalendarz(Me.Kntkt_PrJ_Kat_D1ETextBox)
    End Sub
End Class
