''' <summary>
''' Edits one vehicle document row, from table PojazdyDok of a DataSet that the caller supplies.
''' LoadData must run before the form is shown, because it stores the dataset, the new-record flag
''' and the vehicle Id, and binds the controls. On Load the combo lists are filled and the row's
''' values are selected, and then frmInit sets the title. OK validates, commits and saves through
''' clsData, and every close calls LVDokumenty on the vehicle form.
''' </summary>
Public Class frm_Kartoteki_PojazdyDok
    Private CzyNowyRekord As Boolean
    Private dsDok As DataSet
    Private Pojazd As Long

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property
    ''' <summary>
    ''' Adding a second binding to a property that is already bound throws ArgumentException. A
    ''' second call on the same form instance therefore ends in the message box instead of
    ''' rebinding, and any other error is logged. The date bindings enable formatting, so dates are
    ''' converted to and from text.
    ''' </summary>
    Public Sub LoadData(ByVal NowyRekord As Boolean, ByVal ds As DataSet, ByVal PojazdId As Long)
        CzyNowyRekord = NowyRekord
        dsDok = ds
        Pojazd = PojazdId
        Try
            Me.DokIdTextBox.DataBindings.Add(New Binding("Text", ds, "PojazdyDok.DokId"))
            Me.DokPojazdIdComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "PojazdyDok.DokPojazdId"))
            Me.DokRodzajComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "PojazdyDok.DokRodzaj"))
            Me.DokSeriaNrTextBox.DataBindings.Add(New Binding("Text", ds, "PojazdyDok.DokSeriaNr"))
            Me.DokOrganWydajRichTextBox.DataBindings.Add(New Binding("Text", ds, "PojazdyDok.DokOrganWydaj"))
            Me.DokDataWydTextBox.DataBindings.Add(New Binding("Text", ds, "PojazdyDok.DokDataWyd", True))
            Me.DokDataWaznTextBox.DataBindings.Add(New Binding("Text", ds, "PojazdyDok.DokDataWazn", True))
        Catch MyArgumentException As ArgumentException
            MsgBox("Zamknij otwarte okno aby otworzyć nowe", MsgBoxStyle.Information)
        Catch MyException As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(MyException)
        End Try
    End Sub
    Public Sub frmInit()
        If CzyNowyRekord = True Then
            Me.Text = "Dodaj dokument pojazdu"
            ' A new document always belongs to the vehicle passed to LoadData, so the choice is
            ' locked.
            ' Mono: CInt, the list's Id type.
            Me.DokPojazdIdComboBox.SelectedValue = CInt(Pojazd)
            Me.DokPojazdIdComboBox.Enabled = False
        Else
            Me.Text = "Edytuj dokument pojazdu"
        End If
    End Sub
    Public Sub FillComboBoxes()
        ' Mono: SelectedValue selects only a value of the list's own type (Int32), hence CInt below.
        clsCmbSrc.DataModule = New clsCmbSrc
        With Me.DokPojazdIdComboBox
            ' Reads the first row of the first table, so dsDok must hold at least one row. DBNull
            ' becomes 0, which gives "0", and CInt then selects 0. A stored 12 gives "12" and
            ' selects Id 12.
            Dim SelectedValue As String = IIf(IsDBNull(dsDok.Tables(0).Rows(0).Item("DokPojazdId")) = True, 0, dsDok.Tables(0).Rows(0).Item("DokPojazdId"))
            ' The vehicle list depends on the new-record flag. DataSource and ValueMember are set
            ' before SelectedValue so that the value can find its item.
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Pojazdy(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If SelectedValue = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(SelectedValue)
            End If
            .DropDownStyle = ComboBoxStyle.Simple
        End With
        With Me.DokRodzajComboBox
            Dim SelectedValue As String = IIf(IsDBNull(dsDok.Tables(0).Rows(0).Item("DokRodzaj")) = True, 0, dsDok.Tables(0).Rows(0).Item("DokRodzaj"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Kategoria("Dokument pojazdu").Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If SelectedValue = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(SelectedValue)
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With
    End Sub
    ''' <summary>
    ''' Opens the picker as a borderless, non-modal window just below ctl. The control's position is
    ''' converted to screen coordinates, and frmInit gives the picker its target box.
    ''' </summary>
    Private Sub PokazKalendarz(ByVal ctl As TextBox)
        Dim frmCal As New frmCalendar_Picker
        frmCal.StartPosition = FormStartPosition.Manual
        frmCal.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frmCal.Location = Me.PointToScreen(New Point(ctl.Location.X, ctl.Location.Y + ctl.Height))
        frmCal.frmInit(ctl)
        frmCal.Show()
    End Sub
    Private Sub frm_Kartoteki_PojazdyDok_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order matters because frmInit sets the vehicle's SelectedValue, which needs the list
        ' that FillComboBoxes binds.
        FillComboBoxes()
        frmInit()
    End Sub
    Private Sub frm_Kartoteki_PojazdyDok_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Runs on every close, whether from OK or Cancel. A failure in LVDokumenty is logged
            ' and does not stop the close.
            frm_Kartoteki_Pojazdy.LVDokumenty()
        Catch MyException As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(MyException)
        End Try
    End Sub
    Private Sub btnAnuluj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnuluj.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only an empty number blocks saving. The box is tinted and the form stays open with
        ' nothing committed.
        If DokSeriaNrTextBox.Text = "" Then
            DokSeriaNrTextBox.BackColor = Color.Bisque
            MsgBox("Aby zapisać musisz podać numer dokumentu", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Commits the pending edit into the row, or the last edited field would not be saved.
        ' Mono: EndCurrentEdit does not pull the controls' values.
        ZapiszPowiazania(Me.BindingContext(dsDok, "PojazdyDok"))
        Me.BindingContext(dsDok, "PojazdyDok").EndCurrentEdit()
        ' Passes the whole dsDok to the save, not just the current row.
        clsData.DataModule.SavePojazdyDok(dsDok)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnWaznyOd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWaznyOd.Click
        PokazKalendarz(DokDataWydTextBox)
    End Sub

    Private Sub btnWaznyDo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWaznyDo.Click
        PokazKalendarz(DokDataWaznTextBox)
    End Sub
End Class
