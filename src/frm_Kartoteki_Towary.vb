''' <summary>
''' Edits one product row of the Towary table in a DataSet handed in by the caller, either as a new
''' record or an existing one. LoadData must run before the form loads: it stores the new-record
''' flag, the DataSet and the category Id, and binds the controls to the Towary row. On Load,
''' FillComboBoxes fills the unit, group and category lists from lookup sources and selects the
''' row's current values, and frmInit then sets the title and defaults for a new record. OK checks
''' the name and category, commits the edit and saves the DataSet. Closing refreshes the main
''' product list and the combo boxes of some other open forms.
''' </summary>
Public Class frm_Kartoteki_Towary
    Private CzyNowyRekord As Boolean
    Private dsTowary As DataSet
    Private Kategoria As Long

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Adds bit &H200 to the window class style taken from the base form and keeps every
            ' other style bit.
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    Public Sub LoadData(ByVal NowyRekord As Boolean, ByVal ds As DataSet, ByVal IdKategorii As Long)
        CzyNowyRekord = NowyRekord
        dsTowary = ds
        Kategoria = IdKategorii

        Try

            ' The "Towary.column" paths tie each control to the current position of Towary in this
            ' form's BindingContext, which is the same position btnOk_Click commits.
            Towar_IdTextBox.DataBindings.Add(New Binding("Text", ds, "Towary.Towar_Id"))
            Towar_NazwaTextBox.DataBindings.Add(New Binding("Text", ds, "Towary.Towar_Nazwa"))
            cmbGrupa.DataBindings.Add(New Binding("SelectedValue", ds, "Towary.Towar_Grupa"))
            cmbRodzajKosztu.DataBindings.Add(New Binding("SelectedValue", ds, "Towary.Towar_Kategoria"))
            cmbTowar_jm.DataBindings.Add(New Binding("SelectedValue", ds, "Towary.Towar_jm"))
            Towar_VATTextBox.DataBindings.Add(New Binding("Text", ds, "Towary.Towar_VAT"))
        Catch ex As ArgumentException
            BringToFront()
            MsgBox("Zamknij otwarte okno aby otworzyć nowe", MsgBoxStyle.Information)
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try


    End Sub
    ''' <summary>
    ''' Load calls this after FillComboBoxes, so the preset category and VAT rate here override
    ''' whatever FillComboBoxes picked from the row.
    ''' </summary>
    Public Sub frmInit()
        If CzyNowyRekord Then
            Me.Text = "Dodaj towar"
            ' A category of zero or less leaves the selection taken from the row.
            If Kategoria > 0 Then
                ' Mono: CInt, the list's Id type.
                cmbRodzajKosztu.SelectedValue = CInt(Kategoria)
            End If
            Towar_VATTextBox.Text = 0.23

        Else
            Me.Text = "Edytuj towar"

        End If
        
    End Sub


    ''' <summary>
    ''' Reads row 0 of the DataSet's first table, so that table must hold at least one row, or
    ''' Rows.Item(0) throws.
    ''' </summary>
    Public Sub FillComboBoxes()
        ' Mono: SelectedValue selects only a value of the list's own type (Int32), hence CInt below.
        clsCmbSrc.DataModule = New clsCmbSrc
        With cmbTowar_jm 'Ustawienie obiektow ComboBoxu, dla danej kolumny 
            ' DBNull (a new product) becomes "", so the second unit of the list is the default.
            Dim lID As String = IIf(IsDBNull(dsTowary.Tables(0).Rows.Item(0).Item("Towar_jm")) = True, "", dsTowary.Tables(0).Rows.Item(0).Item("Towar_jm"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kategoria("Jednostka miary").Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If lID = "" Then
                ' Index 1 needs the unit list to hold at least two items.
                .SelectedIndex = 1
            Else
                .SelectedValue = CInt(lID)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With cmbGrupa
            ' A DBNull group yields 0, which becomes the string "0", not "", so it takes the Else
            ' branch below and CInt("0") selects 0; the If branch runs only for an empty string
            ' value.
            Dim lID As String = IIf(IsDBNull(dsTowary.Tables(0).Rows.Item(0).Item("Towar_Grupa")) = True, 0, dsTowary.Tables(0).Rows.Item(0).Item("Towar_Grupa"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kategoria("Grupa towaru").Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If lID = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(lID)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With cmbRodzajKosztu 'Ustawienie obiektow ComboBoxu, dla danej kolumny 
            ' Same conversion as for the group: a DBNull category ends up as SelectedValue 0, the
            ' value that btnOk_Click rejects.
            Dim lID As String = IIf(IsDBNull(dsTowary.Tables(0).Rows.Item(0).Item("Towar_Kategoria")) = True, 0, dsTowary.Tables(0).Rows.Item(0).Item("Towar_Kategoria"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_KategorieKosztow().Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If lID = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(lID)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With
    End Sub

    Private Sub frm_Kartoteki_Towary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        frmInit()
    End Sub

    Private Sub frm_Kartoteki_Towary_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            frmMain.OdswierzListe("Towary")
            Dim op As Form
            ' Each open form is compared with the default instances, so only forms already open
            ' get their lists refilled, for example to show a product just added.
            For Each op In My.Application.OpenForms

                If op Is My.Forms.m_frmKoszty_Elem Then
                    frmKoszty_Elem.FillComboBoxes()
                End If
                If op Is My.Forms.m_frm_Kartoteki_Pojazdy Then
                    frm_Kartoteki_Pojazdy.FillComboBoxes()
                End If
            Next

        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub


    Private Sub btnAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnuluj.Click
        Me.Close()
        Dispose()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If Towar_NazwaTextBox.Text = "" Then
            MsgBox("Aby zapisać musisz podać nazwę towaru", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' A category value of 0, including the DBNull default set by FillComboBoxes, blocks the
        ' save.
        If cmbRodzajKosztu.SelectedValue = 0 Then
            MsgBox("Aby zapisać musisz Wybrać kategorię", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Pushes the values still pending in the bound controls into the current row, so the save
        ' sees the last edit.
        ' Mono: EndCurrentEdit does not pull the controls' values.
        ZapiszPowiazania(Me.BindingContext(dsTowary, "Towary"))
        Me.BindingContext(dsTowary, "Towary").EndCurrentEdit()

        ' The save gets the whole DataSet, so it runs only after the edit above has been committed
        ' to the row.
        clsData.DataModule.SaveTowary(dsTowary)
        Me.Close()
        Dispose()
    End Sub

    Private Sub btnWybierzKat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWybierzKat.Click
        With cmbRodzajKosztu
            .DropDownStyle = ComboBoxStyle.Simple


            Dim frm As New frmTreeKat_Picker
            frm.StartPosition = FormStartPosition.Manual
            frm.FormBorderStyle = Windows.Forms.FormBorderStyle.None

            ' The picker opens borderless, directly under the category combo box and as wide as
            ' it, at screen coordinates converted from the form's client area.
            frm.Location = Me.PointToScreen(New Point(.Location.X, .Location.Y + .Height))
            frm.Width = cmbRodzajKosztu.Width
            ' The picker gets the combo box itself and the stored category, so the choice it makes
            ' can reach cmbRodzajKosztu.
            frm.frmInit(cmbRodzajKosztu, Kategoria, False)
            frm.Show()

        End With
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the VAT box; the comparisons below convert Text to a number
    ''' implicitly, so a rate such as 0.5 already in range stays unchanged.
    ''' </summary>
    Private Sub Towar_VATTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Towar_VATTextBox.Leave
        ' An empty or non-numeric rate becomes the default 0.23.
        If Not IsNumeric(Towar_VATTextBox.Text) Then Towar_VATTextBox.Text = 0.23
        ' A rate typed as a percent becomes a fraction, e.g. 23 becomes 0.23.
        If Towar_VATTextBox.Text > 1 Then Towar_VATTextBox.Text = Towar_VATTextBox.Text / 100

        ' This is checked after the division above, so a rate still over 100%, e.g. 150 (1.5),
        ' becomes 1.
        If Towar_VATTextBox.Text > 1 Then Towar_VATTextBox.Text = 1

    End Sub
End Class
