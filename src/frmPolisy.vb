''' <summary>
''' Edits one row of the "Polisy" table in a caller-supplied DataSet, which is an insurance policy
''' tied to a vehicle, with its insurer, agent, dates and the OC, AC and NNW cover sections. The
''' caller must call LoadData first, which binds every control to the row and stores the mode and
''' vehicle id. The Load event then runs FillComboBoxes and frmInit, and both read those stored
''' fields. OK writes the bound values back into the row and hands the DataSet to clsData for
''' saving. Closing the form by any route refreshes the policy list on the vehicle records form.
''' </summary>
Public Class frmPolisy
    Dim CzyNowyRekord As Boolean
    Dim dsPolisy As DataSet
    Dim Pojazd As Long

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Takes the base parameters and ORs in one extra class-style bit, so the existing
            ' style bits are kept.
            Dim x As CreateParams = MyBase.CreateParams
            x.ClassStyle = x.ClassStyle Or &H200
            Return x
        End Get
    End Property

    ''' <summary>
    ''' The bindings address the table as "Polisy" by name, while the null checks below read
    ''' Tables(0).Rows(0), so the Polisy table must be the first table and must have at least one
    ''' row. An ArgumentException, such as the one from binding the same control property twice,
    ''' shows the message to close the open window. Any other error goes to the log.
    ''' </summary>
    Public Sub LoadData(ByVal NowyRekord As Boolean, ByVal ds As DataSet, ByVal PojazdId As Long)
        CzyNowyRekord = NowyRekord
        dsPolisy = ds
        Pojazd = PojazdId

        Try
            Polisa_IdTextBox.DataBindings.Add(New Binding("Text", ds, "Polisy.Polisa_Id"))
            Pojazd_IdComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Polisy.Pojazd_Id"))
            Polisa_UbezpieczycielComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Polisy.Polisa_Ubezpieczyciel"))
            Polisa_AgentComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Polisy.Polisa_Agent"))
            Polisa_NumerTextBox.DataBindings.Add(New Binding("Text", ds, "Polisy.Polisa_Numer"))
            ' Formatting is enabled on the three date bindings so that the date values are
            ' converted to and from text in the boxes.
            Polisa_DataZawarciaTextBox.DataBindings.Add(New Binding("Text", ds, "Polisy.Polisa_DataZawarcia", True))
            Polisa_WaznaOdTextBox.DataBindings.Add(New Binding("Text", ds, "Polisy.Polisa_WaznaOd", True))
            Polisa_WaznaDoTextBox.DataBindings.Add(New Binding("Text", ds, "Polisy.Polisa_WaznaDo", True))
            Polisa_UwagiRichTextBox.DataBindings.Add(New Binding("Text", ds, "Polisy.Polisa_Uwagi"))

            ' A DBNull flag is set to False before binding so that the Checked binding gets a
            ' Boolean. The same is done for AC and NNW.
            If IsDBNull(ds.Tables(0).Rows(0)("Polisa_OC")) Then
                ds.Tables(0).Rows(0)("Polisa_OC") = False
            End If
            Polisa_OCCheckBox.DataBindings.Add(New Binding("Checked", ds, "Polisy.Polisa_OC"))
            Polisa_OC_StawkaTextBox.DataBindings.Add(New Binding("Text", ds, "Polisy.Polisa_OC_Stawka"))
            Polisa_OC_ZnizkaTextBox.DataBindings.Add(New Binding("Text", ds, "Polisy.Polisa_OC_Znizka"))

            If IsDBNull(ds.Tables(0).Rows(0)("Polisa_AC")) Then
                ds.Tables(0).Rows(0)("Polisa_AC") = False
            End If
            Polisa_ACCheckBox.DataBindings.Add(New Binding("Checked", ds, "Polisy.Polisa_AC"))
            Polisa_AC_StawkaTextBox.DataBindings.Add(New Binding("Text", ds, "Polisy.Polisa_AC_Stawka"))
            Polisa_AC_ZnizkaTextBox.DataBindings.Add(New Binding("Text", ds, "Polisy.Polisa_AC_Znizka"))

            If IsDBNull(ds.Tables(0).Rows(0)("Polisa_NNW")) Then
                ds.Tables(0).Rows(0)("Polisa_NNW") = False
            End If
            Polisa_NNWCheckBox.DataBindings.Add(New Binding("Checked", ds, "Polisy.Polisa_NNW"))
            Polisa_NNW_StawkaTextBox.DataBindings.Add(New Binding("Text", ds, "Polisy.Polisa_NNW_Stawka"))
            Polisa_NNW_ZnizkaTextBox.DataBindings.Add(New Binding("Text", ds, "Polisy.Polisa_NNW_Znizka"))

        Catch ex As ArgumentException
            MsgBox("Zamknij otwarte okno aby otworzyć nowe", MsgBoxStyle.Information)
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub

    Public Sub frmInit()
        ' A new policy cannot be saved without a vehicle, which btnOk_Click checks.
        If CzyNowyRekord Then
            Me.Text = "Dodaj polisę"
            ' A new policy belongs to the vehicle passed to LoadData, so the choice is fixed and
            ' locked.
            ' Mono: CInt, the list's Id type.
            Pojazd_IdComboBox.SelectedValue = CInt(Pojazd)
            Pojazd_IdComboBox.Enabled = False
        Else
            Me.Text = "Edytuj polisę"
        End If
    End Sub

    Public Sub FillComboBoxes()
        ' Mono: SelectedValue selects only a value of the list's own type (Int32), hence CInt below.
        clsCmbSrc.DataModule = New clsCmbSrc
        Dim cmbValue As String

        With Pojazd_IdComboBox
            ' IIf maps DBNull to 0, so cmbValue becomes "0". A stored id of 17 becomes "17" and
            ' CInt then selects 17. The data source and ValueMember are set before SelectedValue
            ' so the value can match a list item.
            cmbValue = IIf(IsDBNull(dsPolisy.Tables(0).Rows(0)("Pojazd_Id")), 0, dsPolisy.Tables(0).Rows(0)("Pojazd_Id"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Pojazdy(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"

            ' This branch is only reached when the column holds an empty string, because a null
            ' has already become "0".
            If cmbValue = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(cmbValue)
            End If

            ' The vehicle box uses the Simple style. The two contact boxes below instead use
            ' suggest-style autocomplete over their items.
            .DropDownStyle = ComboBoxStyle.Simple
        End With

        With Polisa_UbezpieczycielComboBox
            cmbValue = IIf(IsDBNull(dsPolisy.Tables(0).Rows(0)("Polisa_Ubezpieczyciel")), 0, dsPolisy.Tables(0).Rows(0)("Polisa_Ubezpieczyciel"))
            ' The insurer and agent lists come from the same source method, called separately, so
            ' each combo gets its own table.
            .DataSource = clsCmbSrc.DataModule.cmbSrc_KontaktyFirmy(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"

            If cmbValue = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(cmbValue)
            End If

            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

        With Polisa_AgentComboBox
            cmbValue = IIf(IsDBNull(dsPolisy.Tables(0).Rows(0)("Polisa_Agent")), 0, dsPolisy.Tables(0).Rows(0)("Polisa_Agent"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_KontaktyFirmy(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"

            If cmbValue = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(cmbValue)
            End If

            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

    End Sub

    ''' <summary>
    ''' Opens a borderless, non-modal calendar just below the given text box. Control.Location is
    ''' relative to the box's parent, so the popup lands correctly only when the parent's client
    ''' origin matches the form's. frmInit passes the box to the picker.
    ''' </summary>
    Private Sub PokazKalendarz(ByVal ctl As TextBox)
        With New frmCalendar_Picker
            .StartPosition = FormStartPosition.Manual
            .FormBorderStyle = Windows.Forms.FormBorderStyle.None
            .Location = Me.PointToScreen(New Point(ctl.Location.X, ctl.Location.Y + ctl.Height))
            .frmInit(ctl)
            .Show()
        End With
    End Sub

    Private Sub frmPolisy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo lists must be filled before frmInit sets the vehicle's SelectedValue, or there
        ' would be no item to select.
        FillComboBoxes()
        frmInit()
    End Sub

    Private Sub frmPolisy_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' This runs on every close, both OK and Cancel, so the vehicle form's policy list is
            ' reloaded after a save. Errors are logged rather than shown.
            My.Forms.frm_Kartoteki_Pojazdy.LVPolisy()
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try

    End Sub

    Private Sub btnAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnuluj.Click
        ' The form closes without calling EndCurrentEdit or SavePolisy, so nothing is sent to
        ' clsData.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' An empty Text means no vehicle is shown, and the save is refused.
        If Pojazd_IdComboBox.Text = "" Then
            MsgBox("Aby zapisać musisz wybrać pojazd", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' This pushes edits still held in the bound controls into the row, so the field edited
        ' last is not lost from the save.
        ' Mono: EndCurrentEdit does not pull the controls' values.
        ZapiszPowiazania(Me.BindingContext(dsPolisy, "Polisy"))
        Me.BindingContext.Item(dsPolisy, "Polisy").EndCurrentEdit()
        ' The form is closed only after SavePolisy returns.
        clsData.DataModule.SavePolisy(dsPolisy)

        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnDataZawarcia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataZawarcia.Click
        PokazKalendarz(Polisa_DataZawarciaTextBox)
    End Sub

    Private Sub btnWaznaOd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWaznaOd.Click
        PokazKalendarz(Polisa_WaznaOdTextBox)
    End Sub

    Private Sub btnWaznaDo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWaznaDo.Click
        PokazKalendarz(Polisa_WaznaDoTextBox)
    End Sub

End Class
