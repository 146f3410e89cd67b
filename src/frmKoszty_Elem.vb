''' <summary>
''' Edits one row of the KosztyElem table, which is a cost line item under a parent cost record, and
''' saves it. The caller must call LoadData with the DataSet, the new-record flag, the parent id and
''' the cost type before the form is shown. On Load the form sets its defaults, fills the product
''' list and takes the product's VAT rate. Leaving a price, quantity or VAT box recomputes the
''' dependent amounts. OK commits the bound row, saves it through clsData and closes the form. The
''' product buttons open the product card form, either for a new product or for the selected one.
''' </summary>
Public Class frmKoszty_Elem

    ''' <summary>
    ''' This DataSet is shared by the control bindings, the BindingContext used in btnOK_Click and
    ''' SaveKosztyElem.
    ''' </summary>
    Dim dsKosztyElem As Data.DataSet
    Dim CzyNowyRekord As Boolean
    Dim KosztHeadId As Long         'Id rekordu nadrzędnego Head
    ''' <summary>
    ''' Passed to cmbSrc_Towary to filter the product list, and to a new product form.
    ''' </summary>
    Dim TypKosztu As Integer

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    Public Sub LoadData(ds As Data.DataSet, NowyRekord As Boolean, _KosztHeadId As Long, _TypKosztu As Integer)
        dsKosztyElem = ds
        CzyNowyRekord = NowyRekord
        KosztHeadId = _KosztHeadId
        TypKosztu = _TypKosztu
        Try
            ' If this instance has already been bound, adding a binding to the same property again
            ' throws ArgumentException, which the first Catch turns into a message.
            KElem_IdTextBox.DataBindings.Add(New Binding("Text", ds, "KosztyElem.KElem_Id"))
            KHead_IdTextBox.DataBindings.Add(New Binding("Text", ds, "KosztyElem.KElem_KHead_Id"))
            txtTowar.DataBindings.Add(New Binding("Text", ds, "KosztyElem.KElem_Towar"))
            ' The text box and the combo both bind to KElem_Towar. FillComboBoxes relies on this
            ' to read the stored product id back from txtTowar.
            cmbTowar.DataBindings.Add(New Binding("SelectedValue", ds, "KosztyElem.KElem_Towar"))
            txtCnetto.DataBindings.Add(New Binding("Text", ds, "KosztyElem.KElem_Cnetto"))
            txtIlosc.DataBindings.Add(New Binding("Text", ds, "KosztyElem.KElem_Ilosc"))
            txtCbrutto.DataBindings.Add(New Binding("Text", ds, "KosztyElem.KElem_Cbrutto"))
            txtWNetto.DataBindings.Add(New Binding("Text", ds, "KosztyElem.KElem_WNetto"))
            txtWBrutto.DataBindings.Add(New Binding("Text", ds, "KosztyElem.KElem_WBrutto"))
            txtVAT.DataBindings.Add(New Binding("Text", ds, "KosztyElem.KElem_VAT"))
        Catch ex As ArgumentException
            BringToFront()
            MsgBox("Zamknij otwarte okno aby otworzyć nowe", MsgBoxStyle.Information)
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub

    Public Sub FillComboBoxes()
        clsCmbSrc.DataModule = New clsCmbSrc
        With cmbTowar
            ' The stored id is read before DataSource is assigned, so it can still be used to
            ' re-select the product after the list is rebound.
            Dim str As String = txtTowar.Text
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Towary(TypKosztu).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If str = "" Then
                ' An empty id means no product. The value 0 is what btnTowar_Click treats as
                ' "create a new product".
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(str) ' Mono: the list's Id is Integer
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With
    End Sub

    Public Sub frmInit()
        If CzyNowyRekord Then
            Me.Text = "Dodaj nowy element kosztu"
            KHead_IdTextBox.Text = KosztHeadId
            ' These zeros give every amount box numeric text, so the Decimal conversions in the
            ' Oblicz methods do not fail on a fresh row.
            txtIlosc.Text = 0
            txtCbrutto.Text = 0
            txtWBrutto.Text = 0
            txtVAT.Text = 0
            txtCnetto.Text = 0
            txtWNetto.Text = 0
        Else
            Me.Text = "Edytuj element kosztu"
        End If
    End Sub

    Public Sub Oblicz_CenaNetto()
        Try
            ' The implicit String-to-Decimal conversions throw on empty or non-numeric text. The
            ' Catch block reports this in a message box and leaves the target box unchanged.
            Dim cenaBrutto As Decimal = txtCbrutto.Text
            Dim VAT As Decimal = txtVAT.Text
            ' VAT is a fraction. For example, gross 123 with VAT 0.23 gives 123 / 1.23 = 100.
            Dim cenaNetto As Decimal = cenaBrutto / (1 + VAT)
            txtCnetto.Text = clsData.DataModule.RoundUD(cenaNetto, 2, True)
        Catch ex As Exception
            MsgBox(ex.Message, , "Netto")
        End Try
    End Sub

    Public Sub Oblicz_CenaBrutto()
        Try
            Dim cenaNetto As Decimal = txtCnetto.Text
            Dim VAT As Decimal = txtVAT.Text
            ' This is the inverse of Oblicz_CenaNetto. For example, net 100 with VAT 0.23 gives
            ' 100 * 1.23 = 123.
            Dim cenaBrutto As Decimal = cenaNetto * (1 + VAT)
            txtCbrutto.Text = clsData.DataModule.RoundUD(cenaBrutto, 2, True)
        Catch ex As Exception
            MsgBox(ex.Message, , "Netto")
        End Try
    End Sub

    Public Sub Oblicz_WartBrutto()
        Try
            Dim cenaBrutto As Decimal = txtCbrutto.Text
            Dim ilosc As Decimal = txtIlosc.Text
            ' For example, gross 12.30 with quantity 3 gives 36.90. The result passes through
            ' RoundUD before it is displayed.
            txtWBrutto.Text = clsData.DataModule.RoundUD(cenaBrutto * ilosc, 2, True)
        Catch ex As Exception
            MsgBox(ex.Message, , "Brutto")
        End Try
    End Sub

    Public Sub Oblicz_WartNetto()
        Try
            Dim cenaNetto As Decimal = txtCnetto.Text
            Dim ilosc As Decimal = txtIlosc.Text
            txtWNetto.Text = clsData.DataModule.RoundUD(cenaNetto * ilosc, 2, True)
        Catch ex As Exception
            MsgBox(ex.Message, , "Netto")
        End Try
    End Sub


    Private Sub frmKoszty_Elem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frmInit()
        FillComboBoxes()
        ' This runs after FillComboBoxes so that SelectedValue already holds the bound product id.
        cmbTowar_SelectedIndexChanged(cmbTowar, EventArgs.Empty) ' Mono: binding the list left the VAT at 0; take the product's
    End Sub

    Private Sub txtIlosc_Leave(sender As Object, e As EventArgs) Handles txtIlosc.Leave
        ' The gross unit price is the base value here. The gross total is computed from it first,
        ' then the net price, and the net total uses that freshly computed net price.
        Oblicz_WartBrutto()
        Oblicz_CenaNetto()
        Oblicz_WartNetto()
    End Sub

    Private Sub txtCbrutto_Leave(sender As Object, e As EventArgs) Handles txtCbrutto.Leave
        Oblicz_WartBrutto()
        Oblicz_CenaNetto()
        Oblicz_WartNetto()
    End Sub

    Private Sub txtWBrutto_Leave(sender As Object, e As EventArgs) Handles txtWBrutto.Leave
        ' The gross total is recomputed from price times quantity, so a value typed by hand is
        ' overwritten.
        Oblicz_WartBrutto()
    End Sub

    Private Sub txtVAT_Leave(sender As Object, e As EventArgs) Handles txtVAT.Leave
        Oblicz_CenaNetto()
        Oblicz_WartNetto()
    End Sub

    Private Sub txtCnetto_Leave(sender As Object, e As EventArgs) Handles txtCnetto.Leave
        ' Here the net price is the base value, so the net total and the gross price are derived
        ' from it. The gross total then uses the new gross price.
        Oblicz_WartNetto()
        Oblicz_CenaBrutto()
        Oblicz_WartBrutto()
    End Sub

    Private Sub txtWNetto_Leave(sender As Object, e As EventArgs) Handles txtWNetto.Leave
        Oblicz_WartNetto()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' The amounts are recomputed once more, because clicking OK may not raise Leave on the box
        ' being edited.
        Oblicz_WartBrutto()
        Oblicz_CenaNetto()
        Oblicz_WartNetto()
        If cmbTowar.Text = "" Then
            MsgBox("Wybierz towar aby zapisć", MsgBoxStyle.Information)
            Exit Sub
        Else
            ZapiszPowiazania(Me.BindingContext(dsKosztyElem, "KosztyElem")) ' Mono: EndCurrentEdit does not pull control values
            ' This commits the current row to the DataSet before SaveKosztyElem persists it.
            Me.BindingContext(dsKosztyElem, "KosztyElem").EndCurrentEdit()
            clsData.DataModule.SaveKosztyElem(dsKosztyElem)
            Me.DialogResult = DialogResult.OK ' Mono: only this ends ShowDialog with the other forms enabled again
            Me.Close()
            Me.Dispose() ' the default instance must not keep its bindings for the next item
        End If
    End Sub

    Private Sub btnAnuluj_Click(sender As Object, e As EventArgs) Handles btnAnuluj.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmbTowar_Leave(sender As Object, e As EventArgs) Handles cmbTowar.Leave

    End Sub

    Private Sub btnTowar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTowar.Click
        'Dodawnie lub Edytowanie towaru
        Dim frmTowar As frm_Kartoteki_Towary = frm_Kartoteki_Towary
        ' The selected id comes from the combo's Id column. A value of 0 means no product is
        ' selected.
        Dim IdTow As Long = cmbTowar.SelectedValue

        If IdTow = 0 Then 'Brak wybranego towaru, tworzymy nowy rekord
            Dim dspozycja As Data.DataSet = clsData.DataModule.AddTowary()
            ' The cost type is passed on only for a new product. Editing an existing product
            ' passes 0.
            frmTowar.LoadData(True, dspozycja, TypKosztu)
        Else 'Otworzyć wybrany towar i umożliwić jego edycję
            Dim dspozycja As Data.DataSet = clsData.DataModule.GetTowary(IdTow)
            frmTowar.LoadData(False, dspozycja, 0)
        End If
        frmTowar.Show()
    End Sub

    Private Sub DodajTowarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DodajTowarToolStripMenuItem.Click
        'Dodawnie nowego towaru
        Dim frmTowar As frm_Kartoteki_Towary = frm_Kartoteki_Towary
        Dim dspozycja As Data.DataSet = clsData.DataModule.AddTowary()
        frmTowar.LoadData(True, dspozycja, TypKosztu)
        frmTowar.Show()
    End Sub

    Private Sub EdytujTowarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EdytujTowarToolStripMenuItem.Click
        'Edytowanie towaru
        Dim frmTowar As frm_Kartoteki_Towary = frm_Kartoteki_Towary
        ' A value of 0 or less means nothing is selected, so the Else branch shows a warning
        ' instead of opening the form.
        Dim IdTow As Long = cmbTowar.SelectedValue
        Dim dspozycja As Data.DataSet = clsData.DataModule.GetTowary(IdTow)
        If IdTow > 0 Then
            frmTowar.LoadData(False, dspozycja, 0)
            frmTowar.Show()
        Else
            MsgBox("Wybierz towar aby go edytować", MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub cmbTowar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTowar.SelectedIndexChanged
        Try
            ' Converting to Integer throws InvalidCastException while SelectedValue holds
            ' something other than an id, for example a DataRowView during binding before
            ' ValueMember is set. In that case the VAT is reset to 0.
            Dim IdTowar As Integer = cmbTowar.SelectedValue
            If IdTowar > 0 Then
                ' The product's VAT replaces the current rate. The amounts are then rederived,
                ' with the gross price kept and the net values recomputed.
                txtVAT.Text = clsCmbSrc.DataModule.Towar_VAT(cmbTowar.SelectedValue)
                Oblicz_WartBrutto()
                Oblicz_CenaNetto()
                Oblicz_WartNetto()
            End If

        Catch ex As System.InvalidCastException
            txtVAT.Text = 0
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try

    End Sub


End Class
