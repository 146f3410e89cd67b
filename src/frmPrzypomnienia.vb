''' <summary>
''' Lets the user add or edit one reminder row in a DataSet handed in by the caller. The caller must
''' call LoadData first: it stores the mode and DataSet and binds each field to the Przypomnienia
''' table. The Load handler then sets the title and fills the vehicle list for that mode. OK checks
''' the subject, pushes control values into the row, passes the DataSet to clsData for saving and
''' closes. Every close asks frmMain to refresh its Przypomnienia list.
''' </summary>
Public Class frmPrzypomnienia


    Private CzyNowyRekord As Boolean
    Private dsPrzypomnienia As DataSet


    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Adding CS_NOCLOSE to the window class style disables the title-bar close button, so
            ' the form is left through OK or Cancel.
            Const CS_NOCLOSE As Integer = &H200
            Dim ret As CreateParams = MyBase.CreateParams
            ret.ClassStyle = ret.ClassStyle Or CS_NOCLOSE
            Return ret
        End Get
    End Property


    Public Sub LoadData(ByVal NowyRekord As Boolean, ByVal ds As DataSet)

        CzyNowyRekord = NowyRekord
        dsPrzypomnienia = ds

        Try
            ' Binding an already bound property again raises ArgumentException, which the first
            ' Catch reports as another window still open.
            Przypomnij_IdTextBox.DataBindings.Add(New Binding("Text", ds, "Przypomnienia.Przypomnij_Id"))
            Przypomnij_NazwaTextBox.DataBindings.Add(New Binding("Text", ds, "Przypomnienia.Przypomnij_Nazwa"))
            Przypomnij_IdPojazduTextBox.DataBindings.Add(New Binding("Text", ds, "Przypomnienia.Przypomnij_IdPojazdu"))
            cmbPojazd.DataBindings.Add(New Binding("SelectedValue", ds, "Przypomnienia.Przypomnij_IdPojazdu"))
            Przypomnij_PrzebiegTextBox.DataBindings.Add(New Binding("Text", ds, "Przypomnienia.Przypomnij_Przebieg"))
            ' Mono: the picker's Text takes only its own display format, so a date binds to Value (Null shows today).
            Przypomnij_DataDateTimePicker.DataBindings.Add(New Binding("Value", ds, "Przypomnienia.Przypomnij_Data", True, DataSourceUpdateMode.OnValidation, Date.Today))
            Przypomnij_NotatkaRichTextBox.DataBindings.Add(New Binding("Text", ds, "Przypomnienia.Przypomnij_Notatka"))

            ' A DBNull here is replaced with False so the checkbox's Checked binding gets a
            ' Boolean; with no row, Rows(0) throws and the error is logged below.
            If IsDBNull(ds.Tables(0).Rows(0).Item("Przypomnij_Wykonane")) Then
                ds.Tables(0).Rows(0).Item("Przypomnij_Wykonane") = False
            End If
            Przypomnij_WykonaneCheckBox.DataBindings.Add(New Binding("Checked", ds, "Przypomnienia.Przypomnij_Wykonane"))

        Catch ex2 As ArgumentException
            Me.BringToFront()
            MsgBox("Zamknij otwarte okno aby otworzyć nowe", MsgBoxStyle.Information)
            Exit Sub
        Catch ex As Exception
            ' A new log module is created for each error before it is handled.
            clsLogFile.DataModule = New clsLogFile()
            clsLogFile.DataModule.ErrHandle(ex)
        End Try


    End Sub

    Public Sub frmInit()

        ' The mode is set by LoadData and stays False if that was never called.
        If CzyNowyRekord Then
            Me.Text = "Dodaj nowe przypomnienie"
        Else
            Me.Text = "Edytuj przypomnienie"
        End If

    End Sub


    Private Sub FillComboBoxes()
        clsCmbSrc.DataModule = New clsCmbSrc
        ' The vehicle id is read from the hidden id box so it can be selected again once the new
        ' list is loaded.
        Dim Value As String = Przypomnij_IdPojazduTextBox.Text

        With cmbPojazd
            ' The mode is passed on, so the vehicle list may differ between adding and editing.
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Pojazdy(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If Value = "" Then
                ' An empty id, as for a new reminder, selects 0.
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(Value) ' Mono: the list's Id is an Integer.
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With
    End Sub

    Private Sub frmPrzypomnienia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono: an empty box bound to a number column keeps the focus, so the hidden id boxes take none.
        Przypomnij_IdTextBox.TabStop = False : Przypomnij_IdPojazduTextBox.TabStop = False
        frmInit()
        FillComboBoxes()
    End Sub

    Private Sub btnAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnuluj.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        ' Without a subject nothing is saved and the form stays open.
        If Przypomnij_NazwaTextBox.Text = "" Then
            MsgBox("Wprowadź temat przypomnienia", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Pushes pending control values into the row; otherwise the last edited field may not
        ' reach the save.
        ' Mono: EndCurrentEdit does not pull the control values.
        ZapiszPowiazania(Me.BindingContext(dsPrzypomnienia, "Przypomnienia"))
        Me.BindingContext(dsPrzypomnienia, "Przypomnienia").EndCurrentEdit()

        clsData.DataModule.SavePrzypomnienia(dsPrzypomnienia)

        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub frmPrzypomnienia_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Errors are swallowed so the form closes even when the main list cannot be refreshed.
            My.Forms.frmMain.OdswierzListe("Przypomnienia")
        Catch ex As Exception

        End Try
    End Sub
End Class
