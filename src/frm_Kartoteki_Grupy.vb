''' <summary>
''' Dialog for adding or editing one group row in the Grupy table of a DataSet supplied by the
''' caller. LoadData must run before the form is shown: it stores the add/edit flag, the DataSet,
''' the form whose combos need refreshing and an optional preselected group, and binds three
''' controls to Grupy columns. The Load handler reads that state to set the title and fill the
''' category combo. OK commits the current edit and saves through clsData; any close refreshes the
''' main list and the caller's combos.
''' </summary>
Public Class frm_Kartoteki_Grupy
    Private CzyNowyRekord As Boolean

    Private dsGrupy As DataSet
    Private frmToRefresh As System.Windows.Forms.Form
    Private WybranaGrupa As String

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' Starts from the base form's parameters and ORs one extra bit into the window class
            ' style.
            Dim cpParams As CreateParams = MyBase.CreateParams
            cpParams.ClassStyle = cpParams.ClassStyle Or &H200
            Return cpParams
        End Get
    End Property

    Public Sub LoadData(ByVal NowyRekord As Boolean,
                        ByVal ds As DataSet,
                        ByVal frm As System.Windows.Forms.Form,
                        Optional ByVal Grupa As String = "")

        ' Load, OK and FormClosing read these fields later, so they are set before binding is
        ' attempted.
        CzyNowyRekord = NowyRekord
        dsGrupy = ds
        frmToRefresh = frm
        WybranaGrupa = Grupa

        Try
            ' Binding the same control property twice throws ArgumentException, which the next
            ' handler reports as an already open window before leaving.
            Kmb_IdTextBox.DataBindings.Add(New Binding("Text", ds, "Grupy.Kmb_Id"))
            Kmb_GrupaComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Grupy.Kmb_Grupa"))
            Kmb_NazwaTextBox.DataBindings.Add(New Binding("Text", ds, "Grupy.Kmb_Nazwa"))
        Catch ex1 As ArgumentException
            MsgBox("Zamknij otwarte okno aby otworzyć nowe", MsgBoxStyle.Information)
            Exit Sub
        Catch ex As Exception
            ' Any other error is logged through a new clsLogFile instance.
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub

    Sub frmInit()
        If CzyNowyRekord = True Then
            Me.Text = "Dodaj grupę"
        Else
            Me.Text = "Edytuj grupę"
        End If
        Exit Sub
    End Sub

    Sub FillComboBoxes()
        With Kmb_GrupaComboBox
            Dim gId As String
            ' With no preselected group, the first row's Kmb_Grupa is used; for example Grupa ""
            ' and a row value "5" give "5".
            gId = IIf(WybranaGrupa = "", dsGrupy.Tables(0).Rows(0)("Kmb_Grupa").ToString, WybranaGrupa)
            clsCmbSrc.DataModule = New clsCmbSrc
            .DataSource = clsCmbSrc.DataModule.cmbSrc_Grupy.Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"
            ' An empty id sets SelectedValue to 0 instead.
            If gId = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = gId
            End If
            .AutoCompleteMode = AutoCompleteMode.Suggest
            .AutoCompleteSource = AutoCompleteSource.ListItems
        End With
    End Sub

    Private Sub frm_Kartoteki_Grupy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        frmInit()
        FillComboBoxes()
    End Sub

    Private Sub frm_Kartoteki_Grupy_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Errors while refreshing are ignored so that closing still completes.
        Try
            frmMain.OdswierzListe("Grupy")
            clsData.DataModule.OdswierzCombo(frmToRefresh)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnAnuluj_Click(sender As Object, e As EventArgs) Handles btnAnuluj.Click
        ' Close raises FormClosing, which refreshes the lists before Dispose runs.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' An empty category blocks the save and leaves the dialog open.
        If Kmb_GrupaComboBox.SelectedValue = "" Then
            MsgBox("Aby zapiszać grupę wybierz kategorię.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Commits the pending edit of the current Grupy row into the DataSet; without it the
        ' values just typed stay in the edit buffer and are not saved.
        ' Mono: EndCurrentEdit does not pull the controls' values.
        ZapiszPowiazania(Me.BindingContext(dsGrupy, "Grupy"))
        Me.BindingContext(dsGrupy, "Grupy").EndCurrentEdit()
        ' The whole DataSet is passed to be saved once the edit has been committed.
        clsData.DataModule.SaveGrupy(dsGrupy)
        Me.Close()
        Me.Dispose()
    End Sub
End Class
