''' <summary>
''' Adds or edits one tyre change, using the first row of the ZmianyOpony table in a DataSet that
''' the caller passes to LoadData; LoadData must run before the form is shown. On Load, frmInit
''' fills the vehicle list, then the removed-tyre and fitted-tyre lists, picking the new-record or
''' edit variant from CzyNowyRekord. Leaving the date or odometer box, and pressing OK, works out
''' the km and days since the removed tyre was last fitted, from tblOponaZmiany. OK then commits the
''' row, saves it through clsData, and writes the removed tyre's summed days and km into tblOpony.
''' Every close asks frmMain to refresh its "Zmiany opon" list.
''' </summary>
Public Class frmZmianyOpony

    ''' <summary>
    ''' Picks the mode: the window title, which source fills the tyre lists, and what a vehicle
    ''' change reloads.
    ''' </summary>
    Private CzyNowyRekord As Boolean
    Private dsZmianyOpony As DataSet

    ''' <summary>
    ''' Set only when PrzebiegOponyOdOstZamiany finds a matching earlier change, so after a lookup
    ''' with no match it keeps the last value found.
    ''' </summary>
    Private PoprzedniPrzebieg As Long
    Private PoprzedniaData As Date
    ''' <summary>
    ''' Starts False. In new-record mode the first vehicle change sets it, so the vehicle list is
    ''' refilled at most once.
    ''' </summary>
    Private CzyPojZaladowane As Boolean

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' The Win32 CS_NOCLOSE class style disables the title-bar close button, so the form is
            ' left through OK or Cancel.
            Const CS_NOCLOSE As Integer = &H200
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or CS_NOCLOSE
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Must run before the form is shown, because Load calls frmInit, which reads dsZmianyOpony.
    ''' The ZmianyOpony table needs at least one row, since Rows(0) is read everywhere.
    ''' </summary>
    Public Sub LoadData(ByVal NowyRekord As Boolean, _
                        ByVal ds As DataSet)
        CzyNowyRekord = NowyRekord
        dsZmianyOpony = ds
        Try
            ' WinForms throws ArgumentException when a control property is bound a second time. A
            ' repeated LoadData on the same instance lands in the first catch, which brings this
            ' window forward.
            Me.OpZmiana_IdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "ZmianyOpony.OpZmiana_Id"))
            Me.OpPojazdIdComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", ds, "ZmianyOpony.OpPojazdId"))
            Me.OpZmana_OpZdejmowanaComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", ds, "ZmianyOpony.OpZmana_OpZdejmowana"))
            ' Formatting is enabled only for the date, so the stored date is shown through the
            ' binding's formatting. The other boxes show raw values.
            Me.OpZmiana_DataTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "ZmianyOpony.OpZmiana_Data", True))
            Me.OpZmiana_IlDniTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "ZmianyOpony.OpZmiana_IlDni", False, DataSourceUpdateMode.Never)) ' Mono: left empty it would keep the focus; saves write it
            Me.OpZmiana_StanLicznikaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "ZmianyOpony.OpZmiana_StanLicznika", False, DataSourceUpdateMode.Never)) ' Mono: left empty it would keep the focus; saves write it
            Me.OpZmiana_IlKmTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", ds, "ZmianyOpony.OpZmiana_IlKm", False, DataSourceUpdateMode.Never)) ' Mono: left empty it would keep the focus; saves write it
            Me.OpZmiana_OpZalozonaComboBox.DataBindings.Add(New System.Windows.Forms.Binding("SelectedValue", ds, "ZmianyOpony.OpZmiana_OpZalozona"))
        Catch ex As ArgumentException
            Me.BringToFront()
            MsgBox("Zamknij otwarte okno aby otworzyć nowe", MsgBoxStyle.Information)
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub

    Public Sub frmInit()
        If CzyNowyRekord Then
            Me.Text = "Dodaj zmianę opon"
            FillComboBoxes()
            FillComboboxesOpony()
        Else
            Me.Text = "Edytuj zmianę opon"
            FillComboBoxes()
            FillComboboxesOponyEdit()
        End If
    End Sub

    Public Sub FillComboBoxes()
        Dim PoprzedniaWartosc As String
        clsCmbSrc.DataModule = New clsCmbSrc
        With OpPojazdIdComboBox
            ' IIf evaluates both branches. A DBNull id becomes 0, so this holds "0", not "", and
            ' the Else branch sets SelectedValue to CInt("0") = 0. The stored id is read before
            ' the new list replaces the selection.
            PoprzedniaWartosc = IIf(IsDBNull(dsZmianyOpony.Tables(0).Rows(0).Item("OpPojazdId")) = True, 0, dsZmianyOpony.Tables(0).Rows(0).Item("OpPojazdId"))
            ' The mode flag is passed on, so the vehicle source can return a different list for
            ' new and edited records.
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Pojazdy(CzyNowyRekord).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If PoprzedniaWartosc = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(PoprzedniaWartosc) ' Mono: the list's Id is an Integer.
            End If

            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With
    End Sub

    Public Sub FillComboboxesOpony()
        Dim PoprzedniaWartosc As String
        clsCmbSrc.DataModule = New clsCmbSrc

        ' With no vehicle chosen SelectedValue is Nothing, which VB treats as equal to "". The
        ' tyre lists are then requested for vehicle "0".
        Dim OpPojazdId As String = OpPojazdIdComboBox.SelectedValue
        If OpPojazdId = "" Then OpPojazdId = "0"

        With OpZmana_OpZdejmowanaComboBox
            PoprzedniaWartosc = IIf(IsDBNull(dsZmianyOpony.Tables(0).Rows(0).Item("OpZmana_OpZdejmowana")) = True, 0, dsZmianyOpony.Tables(0).Rows(0).Item("OpZmana_OpZdejmowana"))
            ' Each combo gets its own table from a separate call. Binding both to one DataTable
            ' would make them share a currency manager, so they would move their selection
            ' together.
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Opony(CzyNowyRekord, OpPojazdId).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If PoprzedniaWartosc = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(PoprzedniaWartosc) ' Mono: the list's Id is an Integer.
            End If

            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With
        With OpZmiana_OpZalozonaComboBox
            PoprzedniaWartosc = IIf(IsDBNull(dsZmianyOpony.Tables(0).Rows(0).Item("OpZmiana_OpZalozona")) = True, 0, dsZmianyOpony.Tables(0).Rows(0).Item("OpZmiana_OpZalozona"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Opony(CzyNowyRekord, OpPojazdId).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If PoprzedniaWartosc = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(PoprzedniaWartosc) ' Mono: the list's Id is an Integer.
            End If

            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

    End Sub

    Public Sub FillComboboxesOponyEdit()
        Dim PoprzedniaWartosc As String
        clsCmbSrc.DataModule = New clsCmbSrc

        ' In edit mode the lists are built for the chosen vehicle and the current tyre, so the
        ' saved selection can be shown.
        Dim OpPojazdId As String = OpPojazdIdComboBox.SelectedValue

        With OpZmana_OpZdejmowanaComboBox
            PoprzedniaWartosc = IIf(IsDBNull(dsZmianyOpony.Tables(0).Rows(0).Item("OpZmana_OpZdejmowana")) = True, 0, dsZmianyOpony.Tables(0).Rows(0).Item("OpZmana_OpZdejmowana"))
            ' Both the vehicle id and the stored tyre id go to the source, so the list can include
            ' the tyre already saved. Unlike FillComboboxesOpony, an empty vehicle id is passed on
            ' as is.
            .DataSource = clsCmbSrc.DataModule.cmbSrc_OponyEdit(OpPojazdId, PoprzedniaWartosc).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If PoprzedniaWartosc = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(PoprzedniaWartosc) ' Mono: the list's Id is an Integer.
            End If

            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With
        With OpZmiana_OpZalozonaComboBox
            PoprzedniaWartosc = IIf(IsDBNull(dsZmianyOpony.Tables(0).Rows(0).Item("OpZmiana_OpZalozona")) = True, 0, dsZmianyOpony.Tables(0).Rows(0).Item("OpZmiana_OpZalozona"))
            .DataSource = clsCmbSrc.DataModule.cmbSrc_OponyEdit(OpPojazdId, PoprzedniaWartosc).Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            If PoprzedniaWartosc = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(PoprzedniaWartosc) ' Mono: the list's Id is an Integer.
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With

    End Sub

    ''' <summary>
    ''' Finds the latest change where the removed tyre was fitted at an odometer reading no higher
    ''' than the current one. Example: 52300 now and 48000 then gives 4300 km. A date 8 days after
    ''' that fitting gives 8 days.
    ''' </summary>
    Private Sub PrzebiegOponyOdOstZamiany()
        ' The connection is not opened here. OleDbDataAdapter.Fill opens a closed connection and
        ' closes it again itself.
        Dim Conn As OleDb.OleDbConnection = clsData.DataModule.GetConnection
        Dim OponaZdejmowana As String = OpZmana_OpZdejmowanaComboBox.SelectedValue
        ' Runs only with a removed tyre, a date and a numeric odometer reading. Otherwise the km
        ' and days boxes keep whatever they hold.
        If OponaZdejmowana <> "" And OpZmiana_DataTextBox.Text <> "" And _
            IsNumeric(OpZmiana_StanLicznikaTextBox.Text) Then
            Try
                ' Looks for changes where the tyre now being removed was the one fitted, at an
                ' odometer reading no higher than the current one. The highest such reading wins.
                Dim SQLString As String = "SELECT TOP 1 tblOponaZmiany.OpZmiana_Id, " & _
                                          "tblOponaZmiany.OpZmiana_Data, " & _
                                          "tblOponaZmiany.OpZmiana_StanLicznika " & _
                               "FROM tblOponaZmiany " & _
                               "WHERE  (((tblOponaZmiany.OpZmiana_StanLicznika)<=?) " & _
                               "AND ((tblOponaZmiany.OpZmiana_OpZalozona)=?)) " & _
                               "ORDER BY tblOponaZmiany.OpZmiana_StanLicznika DESC;"
                Dim da As New OleDb.OleDbDataAdapter(SQLString, Conn)
                ' OleDb matches "?" parameters by position, so the odometer must come first and
                ' the tyre id second.
                da.SelectCommand.Parameters.AddWithValue("?", Me.OpZmiana_StanLicznikaTextBox.Text)
                da.SelectCommand.Parameters.AddWithValue("?", OponaZdejmowana)
                Dim ds As New DataSet
                Try
                    da.Fill(ds, "PrzebiegOpony")
                Catch exc As Exception
                    MsgBox(exc.Message)
                    ' Nothing was read, so the km and days stay as they are.
                    Exit Sub
                Finally
                    da.Dispose()
                End Try
                If ds.Tables(0).Rows.Count > 0 Then
                    ' Columns come back in SELECT order: 0 is the change id, 1 its date, 2 its
                    ' odometer reading.
                    PoprzedniaData = ds.Tables(0).Rows(0).Item(1)
                    PoprzedniPrzebieg = ds.Tables(0).Rows(0).Item(2)
                    Me.OpZmiana_IlKmTextBox.Text = CDbl(Me.OpZmiana_StanLicznikaTextBox.Text) - PoprzedniPrzebieg
                    ' DateDiff with "d" counts day boundaries between the earlier fitting date and
                    ' the date typed in the box.
                    Me.OpZmiana_IlDniTextBox.Text = DateDiff("d", PoprzedniaData, Me.OpZmiana_DataTextBox.Text)
                Else
                    ' With no earlier fitting of this tyre, both values are written as 0.
                    Me.OpZmiana_IlKmTextBox.Text = 0
                    Me.OpZmiana_IlDniTextBox.Text = 0
                End If
            Finally
                Conn.Close()
                Conn.Dispose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Sums OpZmiana_IlDni and OpZmiana_IlKm over every change that removed this tyre, and stores
    ''' the totals on its tblOpony row. btnOK_Click calls it after SaveZmianyOpony, so the saved row
    ''' can count in the sums.
    ''' </summary>
    Private Sub AktualizujPrzebiegOpony()
        Dim Conn As OleDb.OleDbConnection = clsData.DataModule.GetConnection
        Dim OponaZdejmowana As String = OpZmana_OpZdejmowanaComboBox.SelectedValue
        ' Opened explicitly because ExecuteNonQuery needs an open connection. Fill leaves an
        ' already open connection open for the update.
        Conn.Open()
        Try
            If OponaZdejmowana <> "" And OpZmiana_DataTextBox.Text <> "" And _
            OpZmiana_StanLicznikaTextBox.Text <> "" Then
                Dim SQLstring_Sel_Oponas As String
                SQLstring_Sel_Oponas = "SELECT tblOponaZmiany.OpZmana_OpZdejmowana AS Id, " & _
                                            "Sum(tblOponaZmiany.OpZmiana_IlDni) AS SumaDni, " & _
                                            "Sum(tblOponaZmiany.OpZmiana_IlKm) AS SumaKm " & _
                                       "FROM tblOponaZmiany " & _
                                       "GROUP BY tblOponaZmiany.OpZmana_OpZdejmowana " & _
                                       "HAVING (((tblOponaZmiany.OpZmana_OpZdejmowana)=?));"
                Dim da As New OleDb.OleDbDataAdapter(SQLstring_Sel_Oponas, Conn)
                da.SelectCommand.Parameters.AddWithValue("?", OponaZdejmowana)
                Dim ds As DataSet = New DataSet
                ' Fill sits outside the inner Try, so a failing select is not caught in this
                ' method. The Finally still closes the connection.
                da.Fill(ds, "OponyPrzebieg")
                da.Dispose()
                Try
                    Dim SQlString_Update_Opona_PrzebiegDni As String
                    SQlString_Update_Opona_PrzebiegDni = "UPDATE tblOpony SET tblOpony.Op_IlDniUzytkowania = ?" & _
                                                         ", tblOpony.Op_PrzejechaneKm = ?" & _
                                                         " WHERE (((tblOpony.Op_Id)=?));"
                    Dim com As New OleDb.OleDbCommand(SQlString_Update_Opona_PrzebiegDni, Conn)
                    ' If no change has removed this tyre, Rows(0) throws, the catch shows the
                    ' message, and tblOpony is not updated.
                    com.Parameters.AddWithValue("?", ds.Tables(0).Rows(0).Item(1))
                    com.Parameters.AddWithValue("?", ds.Tables(0).Rows(0).Item(2))
                    ' Parameters follow the UPDATE's "?" order: days, then km, then the tyre id
                    ' taken from the grouped row.
                    com.Parameters.AddWithValue("?", ds.Tables(0).Rows(0).Item(0))
                    com.ExecuteNonQuery()
                Catch exc As Exception
                    MsgBox(exc.Message)
                End Try
            End If
        Finally
            Conn.Close()
            Conn.Dispose()
        End Try
    End Sub

    Private Sub frmZmianyOpony_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        frmInit()
    End Sub

    Private Sub frmZmianyOpony_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' Runs on every close, Cancel included, so the main list is refreshed even when
            ' nothing was saved.
            frmMain.OdswierzListe("Zmiany opon")
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnuluj.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim PojId As String = OpPojazdIdComboBox.SelectedValue
        ' An unselected vehicle yields Nothing, which compares equal to "", so nothing is saved
        ' and only the message appears.
        If PojId <> "" Then
            ' Recomputed here so km and days are current even if the user never left the date or
            ' odometer box.
            PrzebiegOponyOdOstZamiany()
            ' Mono: EndCurrentEdit does not pull the control values (the km and days above are set
            ' by code).
            ZapiszPowiazania(Me.BindingContext(dsZmianyOpony, "ZmianyOpony"))
            ' Ends the pending edit on the row before the DataSet is handed to SaveZmianyOpony.
            Me.BindingContext(dsZmianyOpony, "ZmianyOpony").EndCurrentEdit()
            clsData.DataModule.SaveZmianyOpony(dsZmianyOpony)
            ' Runs after the save. The summed totals come from tblOponaZmiany, not from the form.
            AktualizujPrzebiegOpony()
            Me.Close()
            Me.Dispose()
        Else
            MsgBox("Aby zapisać zmianę opon wybierz pojazd", MsgBoxStyle.Information, "Informacja")
        End If

    End Sub

    Private Sub OpZmiana_DataTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpZmiana_DataTextBox.Leave
        PrzebiegOponyOdOstZamiany()
    End Sub

    Private Sub OpZmiana_StanLicznikaTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpZmiana_StanLicznikaTextBox.Leave
        PrzebiegOponyOdOstZamiany()
    End Sub

    Private Sub OpPojazdIdComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpPojazdIdComboBox.SelectedValueChanged
        ' In new-record mode the tyre lists follow the chosen vehicle through FillComboboxesOpony
        ' on every change. In edit mode FillComboboxesOponyEdit rebuilds them around the stored
        ' tyres.
        If CzyNowyRekord = True Then
            If CzyPojZaladowane = False Then
                CzyPojZaladowane = True ' Mono: set first, FillComboBoxes raises this event again.
                FillComboBoxes()
            End If

            FillComboboxesOpony()
        Else
            FillComboboxesOponyEdit()
        End If

    End Sub
End Class
