''' <summary>
''' A dialog for adding or editing one tyre record, held in the first row of the "Opony" table of a
''' DataSet supplied by the caller. LoadData must run before the form loads: it stores the
''' new-record flag and the DataSet and binds each control to a column of that row. On load, that
''' stored state sets the title and fills the season and vehicle combo boxes. OK pushes pending
''' edits into the row, passes the whole DataSet to a save routine and closes. Any close asks the
''' main form to refresh its tyre list, and the two date boxes open a borderless calendar popup
''' placed just below them.
''' </summary>
Public Class frm_Kartoteki_Opony
    ' ####################
    ' ###### Sekcja zmiennych ######
    ' ####################

    'czy nowy rekord
    Dim CzyNowyRekord As Boolean
    'dane przekazane z okna nadrzędnego
    Dim dsOpony As DataSet

    ' ####################
    ' ###### PROCEDURY ######
    ' ####################

    Protected Overrides ReadOnly Property CreateParams As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Adds bit 512 to the window class style inherited from the base form and keeps all
            ' other style bits.
            cp.ClassStyle = cp.ClassStyle Or 512
            Return cp
        End Get
    End Property

    ' ###### Load Data #######

    Public Sub LoadData(ByVal NowyRekord As Boolean, ByVal ds As DataSet)
        ' Both values are kept for frmInit, FillComboBoxes and btnOK, which run later and have no
        ' parameters.
        CzyNowyRekord = NowyRekord
        dsOpony = ds
        Try
            ' Every binding uses the data member "Opony.<column>", so the DataSet must contain a
            ' table named Opony. btnOK builds its BindingContext from the same ds and "Opony"
            ' pair, so it reaches the same current row. Binding a control property a second time
            ' throws ArgumentException, which is handled below.
            Op_IdTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_Id"))
            Op_PojazdIdComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Opony.Op_PojazdId"))
            Op_ProducentTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_Producent"))
            Op_ModelTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_Model"))
            Op_SezonComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Opony.Op_Sezon"))
            Op_RozmiarSzerTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_RozmiarSzer"))
            Op_RozmiarProfilTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_RozmiarProfil"))
            Op_RozmiarSrednicaTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_RozmiarSrednica"))
            Op_NosnoscTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_Nosnosc"))
            Op_PredkoscTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_Predkosc"))
            Op_ProdukcjaRokTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_ProdukcjaRok"))
            Op_ProdukcjaMiesTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_ProdukcjaMies"))
            ' Formatting is enabled only for the two date columns, so their values are shown and
            ' parsed through the control's formatting.
            Op_DataZakupuTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_DataZakupu", True))
            Op_LimitKmTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_LimitKm"))
            Op_LimitDataTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_LimitData"))
            Op_LimitLatTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_LimitLat"))
            Op_PrzejechaneKmTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_PrzejechaneKm"))
            Op_IlDniUzytkowaniaTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_IlDniUzytkowania"))
            ' A Checked binding cannot take DBNull, so a null flag is set to False in the row
            ' before binding. This step uses Tables(0) rather than the table name, so Opony must
            ' be the first table. An empty table throws here and reaches the general handler.
            If IsDBNull(ds.Tables(0).Rows(0).Item("Op_Zuzyta")) Then
                ds.Tables(0).Rows(0).Item("Op_Zuzyta") = False
            End If
            Op_ZuzytaCheckBox.DataBindings.Add(New Binding("Checked", ds, "Opony.Op_Zuzyta"))

            Op_DataWycofaniaTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_DataWycofania", True))
            Op_IlSztTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_IlSzt"))
            Op_CenaSztTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_CenaSzt"))
            Op_WartKplTextBox.DataBindings.Add(New Binding("Text", ds, "Opony.Op_WartKpl"))

            If IsDBNull(ds.Tables(0).Rows(0).Item("Op_Bieznikowana")) Then
                ds.Tables(0).Rows(0).Item("Op_Bieznikowana") = False
            End If
            Op_BieznikowanaCheckBox.DataBindings.Add(New Binding("Checked", ds, "Opony.Op_Bieznikowana"))
        Catch ex As ArgumentException
            ' The remaining bindings are skipped, so the form can show with only some controls
            ' bound.
            MsgBox("Zamknij otwarte okno aby otworzyć nowe", MsgBoxStyle.Information)
            Exit Sub
        Catch ex As Exception
            ' A new log module is created before each logged error.
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub

    ' ###### Init Form #######

    Public Sub frmInit()
        ' If LoadData was never called, the flag stays False and the title reads as edit.
        If CzyNowyRekord = True Then
            Me.Text = "Dodaj oponę"
        Else
            Me.Text = "Edytuj oponę"
        End If
    End Sub

    ' ###### Fill Combo Boxes #######

    Public Sub FillComboBoxes()
        clsCmbSrc.DataModule = New clsCmbSrc
        Dim cmb As ComboBox
        Dim CmbSelValue As String

        cmb = Me.Op_SezonComboBox
        ' IIf evaluates both branches, and a null column becomes "0", not "". For example, a null
        ' Op_Sezon gives SelectedValue 0, and a stored 3 gives 3. The value is read before
        ' DataSource is assigned, because the new list may change the selection.
        CmbSelValue = CStr(IIf(IsDBNull(dsOpony.Tables(0).Rows(0).Item("Op_Sezon")), 0, dsOpony.Tables(0).Rows(0).Item("Op_Sezon")))
        cmb.DataSource = clsCmbSrc.DataModule.cmbSrc_Kategoria("Typ opony").Tables(0)
        cmb.ValueMember = "Id"
        cmb.DisplayMember = "Nazwa"
        If CmbSelValue = "" Then
            cmb.SelectedValue = 0
        Else
            ' A value that is not numeric throws InvalidCastException here, and nothing in this
            ' method catches it.
            cmb.SelectedValue = CInt(CmbSelValue) ' Mono: the list's Id is an Integer.
        End If
        'smart search
        cmb.AutoCompleteMode = AutoCompleteMode.Suggest
        cmb.AutoCompleteSource = AutoCompleteSource.ListItems


        cmb = Me.Op_PojazdIdComboBox
        CmbSelValue = CStr(IIf(IsDBNull(dsOpony.Tables(0).Rows(0).Item("Op_PojazdId")), 0, dsOpony.Tables(0).Rows(0).Item("Op_PojazdId")))
        ' The vehicle list depends on whether the record is new.
        cmb.DataSource = clsCmbSrc.DataModule.cmbSrc_Pojazdy(CzyNowyRekord).Tables(0)
        cmb.ValueMember = "Id"
        cmb.DisplayMember = "Nazwa"
        If CmbSelValue = "" Then
            cmb.SelectedValue = 0
        Else
            cmb.SelectedValue = CInt(CmbSelValue) ' Mono: the list's Id is an Integer.
        End If
        'smart search
        cmb.AutoCompleteMode = AutoCompleteMode.Suggest
        cmb.AutoCompleteSource = AutoCompleteSource.ListItems
    End Sub
    ' ####################
    ' ###### HANDLE####
    ' ####################

    Private Sub frm_Kartoteki_Opony_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Op_IdTextBox.TabStop = False ' Mono: an empty box bound to a number column keeps the focus.
        ' This order relies on LoadData having run, since both calls read its stored state.
        frmInit()
        FillComboBoxes()
    End Sub

    Private Sub frm_Kartoteki_Opony_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' The refresh runs on every close, Cancel included.
            My.Forms.frmMain.OdswierzListe("Opony")
        Catch ex As Exception
            'powstanie wyjątek na linii powyżej, gdy okno nadrzędne jest wyłączane przed oknem podrzednym
            'Stąd po prostu przepuszczam ten wyjątek bez obsługi
        End Try
    End Sub

    Private Sub btnAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnuluj.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Pushes the focused control's pending value into the row; without this the last edit may
        ' not be saved.
        ' Mono: EndCurrentEdit does not pull the control values.
        ZapiszPowiazania(Me.BindingContext(dsOpony, "Opony"))
        ' The row edit is committed before saving, so the save routine sees the edited values.
        Me.BindingContext(dsOpony, "Opony").EndCurrentEdit()
        ' A failing save is not caught here, so the exception leaves the handler and the form
        ' stays open.
        clsData.DataModule.SaveOpony(dsOpony)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub PokazKalendarz(ByVal ctl As TextBox)
        Dim frmCal As New frmCalendar_Picker
        frmCal.StartPosition = FormStartPosition.Manual
        frmCal.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        ' The control's offset is summed with its parent and grandparent offsets, which assumes
        ' the box sits two containers deep. For example, a box at (10,20) of height 20, in a
        ' parent at (5,5), in a grandparent at (12,30), gives the client point (35,81) before
        ' conversion to screen coordinates.
        frmCal.Location = Me.PointToScreen(New System.Drawing.Point(ctl.Location.X + ctl.Parent.Location.X + ctl.Parent.Parent.Location.X + 8, ctl.Location.Y + ctl.Height + ctl.Parent.Location.Y + ctl.Parent.Parent.Location.Y + 6))
        ' The picker receives the target text box and is shown modeless, so this form stays usable
        ' while the picker is open.
        frmCal.frmInit(ctl)
        frmCal.Show()
    End Sub
    Private Sub btnDataZakupu_Click(sender As Object, e As EventArgs) Handles btnDataZakupu.Click
        PokazKalendarz(Me.Op_DataZakupuTextBox)
    End Sub

    Private Sub btnDataWycofania_Click(sender As Object, e As EventArgs) Handles btnDataWycofania.Click
        PokazKalendarz(Me.Op_DataWycofaniaTextBox)
    End Sub
End Class
