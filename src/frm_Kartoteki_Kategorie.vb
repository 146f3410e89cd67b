' Shows one category row of a shared DataSet in a dialog for adding a subcategory or editing an
' existing one. The caller passes the DataSet, the new/edit flag, an id and a level to LoadData,
' which binds the hidden and visible controls to the Kategorie table. The Load handler then fills
' the parent combo and sets the title and defaults. On OK the level and name are checked,
' SzukajPoziom0 writes the chosen parent's level-0 ancestor id into a bound text box, and the row
' is pushed and saved through clsData. Closing the form by any path makes the main form rebuild
' its nodes.
Imports System.Data.OleDb

Public Class frm_Kartoteki_Kategorie
    ''' <summary>
    ''' Takes the base form's creation parameters and ORs one extra bit into the window class style,
    ''' so the bit is applied each time the window handle is created.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Set only by LoadData; True makes frmInit prepare the form for adding, False for editing.
    ''' </summary>
    Private CzyNowyRekord As Boolean
    Private dsKat As DataSet
    ''' <summary>
    ''' For a new record, the id frmInit preselects as parent in the combo; it is narrowed to
    ''' Integer there, so it must fit Int32.
    ''' </summary>
    Private IdKategorii As Long
    ''' <summary>
    ''' For a new record, the level frmInit writes into the bound PoziomTextBox; btnOk refuses
    ''' anything above 4.
    ''' </summary>
    Private Poziom As Integer
    ''' <summary>
    ''' This must be called before the form loads, because Load reads dsKat in FillComboBoxes.
    ''' </summary>
    Public Sub LoadData(ByVal NowyRekord As Boolean, ByVal ds As DataSet, ByVal IdKat As Long, ByVal PoziomKat As Integer)
        CzyNowyRekord = NowyRekord
        dsKat = ds
        IdKategorii = IdKat
        Poziom = PoziomKat
        Try
            'Bindujemy Id, Poziom pod textboxem - ukryte
            IdKatKosztTextBox.DataBindings.Add(New Binding("Text", ds, "Kategorie.IdKatKoszt"))
            PoziomTextBox.DataBindings.Add(New Binding("Text", ds, "Kategorie.Poziom"))
            'Bindujemy dane by byly widoczne na Formatce
            IdNadKategoriiComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Kategorie.IdNadKategorii"))
            NazwaKategoriiTextBox.DataBindings.Add(New Binding("Text", ds, "Kategorie.NazwaKategorii"))

            'dod.pole dla i w sqlu nadkategoria0 (ID kategorii poziomu0)
            Poziom0IdTextBox.DataBindings.Add(New Binding("Text", ds, "Kategorie.Poziom0Id"))
        Catch ae As ArgumentException
            MsgBox("Zamknij otwarte okno aby otworzyć nowe", MsgBoxStyle.Information)
        Catch ex As Exception
            ' Other failures go to a freshly created clsLogFile module, and no binding after the
            ' failing one is added.
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub
    Public Sub frmInit()
        If CzyNowyRekord = True Then
            Me.Text = "Dodaj kategorię"
            'IdKategorii - to Id ktore przachowalem i z niego robie Defaulta
            ' Mono: CInt, the list's Id type.
            IdNadKategoriiComboBox.SelectedValue = CInt(IdKategorii)
            ' Overwrites the bound level of the current row; it reaches the row only when the
            ' binding is pushed in btnOk.
            PoziomTextBox.Text = Poziom

            NazwaKategoriiTextBox.Select()
        Else
            Me.Text = "Edytuj kategorię"
            ' Editing keeps the parent fixed, so the picker that would change it is disabled.
            btnWybierzKat.Enabled = False
        End If

    End Sub
    Public Sub FillComboBoxes()
        ' Mono: SelectedValue selects only a value of the list's own type (Int32), hence CInt below.
        clsCmbSrc.DataModule = New clsCmbSrc

        With IdNadKategoriiComboBox
            ' Reads the parent id from the first row of the first table, so the DataSet needs at
            ' least one row; DBNull becomes 0, so a top-level category selects the list item with
            ' Id 0 if there is one.
            Dim strIdNadKategorii As String = CStr(IIf(IsDBNull(dsKat.Tables(0).Rows(0).Item("IdNadKategorii")), 0, dsKat.Tables(0).Rows(0).Item("IdNadKategorii")))
            ' DataSource, ValueMember and DisplayMember are all set before any SelectedValue
            ' assignment, since a value can only be matched once the list and its value column are
            ' known.
            .DataSource = clsCmbSrc.DataModule.cmbSrc_KategorieKosztow.Tables(0)
            .ValueMember = "Id"
            .DisplayMember = "Nazwa"

            ' Only an empty string value reaches this branch, because DBNull was already mapped to
            ' "0" above.
            If strIdNadKategorii = "" Then
                .SelectedValue = 0
            Else
                .SelectedValue = CInt(strIdNadKategorii)
            End If
            .DropDownStyle = ComboBoxStyle.Simple
        End With

    End Sub
    ''' <summary>
    ''' Finds the level-0 ancestor of category Id, given that Id sits at level Poziom, and writes
    ''' that ancestor's id into the bound Poziom0IdTextBox; each case self-joins the table once per
    ''' step up the chain and returns the topmost copy's IdKatKoszt as Poziom0Id.
    ''' </summary>
    Public Sub SzukajPoziom0(ByVal Id As Long, ByVal Poziom As Long)
        Dim sql As String = Nothing
        Dim Connection As OleDbConnection
        Dim Adapter As OleDbDataAdapter
        Dim DsKategoria As New DataSet
        Connection = clsData.DataModule.GetConnection

        Select Case Poziom
            ' A level-0 category is its own root, so its own id is returned as Poziom0Id.
            Case 0
                sql = "SELECT tblKategorieKosztow.IdKatKoszt AS Id, tblKategorieKosztow.Poziom, tblKategorieKosztow.NazwaKategorii AS Nazwa, " & _
                        "tblKategorieKosztow.IdKatKoszt AS Poziom0Id FROM tblKategorieKosztow " & _
                        "WHERE (((tblKategorieKosztow.IdKatKoszt)=" & Id & ") AND ((tblKategorieKosztow.Poziom)=0));"
            Case 1
                sql = "SELECT tblKategorieKosztow.IdKatKoszt AS Id, tblKategorieKosztow.Poziom, tblKategorieKosztow_1.NazwaKategorii & ' : ' & tblKategorieKosztow.NazwaKategorii AS Nazwa, " & _
                        "tblKategorieKosztow_1.IdKatKoszt AS Poziom0Id " & _
                        "FROM tblKategorieKosztow AS tblKategorieKosztow_1 INNER JOIN tblKategorieKosztow ON tblKategorieKosztow_1.IdKatKoszt = tblKategorieKosztow.IdNadKategorii " & _
                        "WHERE (((tblKategorieKosztow.IdKatKoszt)=" & Id & ") AND ((tblKategorieKosztow.Poziom)=1));"
            ' Example: Id 17 at level 2 joins 17 to its parent (_1) and that parent's parent (_2);
            ' for the chain 17 → 9 → 3, Poziom0Id is 3 and Nazwa is the three names joined with '
            ' : '.
            Case 2
                sql = "SELECT tblKategorieKosztow.IdKatKoszt AS Id, tblKategorieKosztow.Poziom, tblKategorieKosztow_2.NazwaKategorii & ' : ' & tblKategorieKosztow_1.NazwaKategorii & ' : ' & tblKategorieKosztow.NazwaKategorii AS Nazwa, " & _
                        "tblKategorieKosztow_2.IdKatKoszt AS Poziom0Id " & _
                        "FROM tblKategorieKosztow AS tblKategorieKosztow_2 INNER JOIN (tblKategorieKosztow AS tblKategorieKosztow_1 INNER JOIN tblKategorieKosztow ON tblKategorieKosztow_1.IdKatKoszt = tblKategorieKosztow.IdNadKategorii) ON tblKategorieKosztow_2.IdKatKoszt = tblKategorieKosztow_1.IdNadKategorii " & _
                        "WHERE (((tblKategorieKosztow.IdKatKoszt)=" & Id & ") AND ((tblKategorieKosztow.Poziom)=2));"
            Case 3
                sql = "SELECT tblKategorieKosztow.IdKatKoszt AS Id, tblKategorieKosztow.Poziom, tblKategorieKosztow_3.NazwaKategorii & ' : ' & tblKategorieKosztow_2.NazwaKategorii & ' : ' & tblKategorieKosztow_1.NazwaKategorii & ' : ' & tblKategorieKosztow.NazwaKategorii AS Nazwa, " & _
                        "tblKategorieKosztow_3.IdKatKoszt AS Poziom0Id " & _
                        "FROM tblKategorieKosztow AS tblKategorieKosztow_3 INNER JOIN (tblKategorieKosztow AS tblKategorieKosztow_2 INNER JOIN (tblKategorieKosztow AS tblKategorieKosztow_1 INNER JOIN tblKategorieKosztow ON tblKategorieKosztow_1.IdKatKoszt = tblKategorieKosztow.IdNadKategorii) ON tblKategorieKosztow_2.IdKatKoszt = tblKategorieKosztow_1.IdNadKategorii) ON tblKategorieKosztow_3.IdKatKoszt = tblKategorieKosztow_2.IdNadKategorii " & _
                        "WHERE (((tblKategorieKosztow.IdKatKoszt)=" & Id & ") AND ((tblKategorieKosztow.Poziom)=3));"
            Case 4
                sql = "SELECT tblKategorieKosztow.IdKatKoszt AS Id, tblKategorieKosztow.Poziom, tblKategorieKosztow_4.NazwaKategorii & ' : ' & tblKategorieKosztow_3.NazwaKategorii & ' : ' & tblKategorieKosztow_2.NazwaKategorii & ' : ' & tblKategorieKosztow_1.NazwaKategorii & ' : ' & tblKategorieKosztow.NazwaKategorii AS Nazwa, " & _
                        "tblKategorieKosztow_4.IdKatKoszt AS Poziom0Id " & _
                        "FROM tblKategorieKosztow AS tblKategorieKosztow_4 INNER JOIN (tblKategorieKosztow AS tblKategorieKosztow_3 INNER JOIN (tblKategorieKosztow AS tblKategorieKosztow_2 INNER JOIN (tblKategorieKosztow AS tblKategorieKosztow_1 INNER JOIN tblKategorieKosztow ON tblKategorieKosztow_1.IdKatKoszt = tblKategorieKosztow.IdNadKategorii) ON tblKategorieKosztow_2.IdKatKoszt = tblKategorieKosztow_1.IdNadKategorii) ON tblKategorieKosztow_3.IdKatKoszt = tblKategorieKosztow_2.IdNadKategorii) ON tblKategorieKosztow_4.IdKatKoszt = tblKategorieKosztow_3.IdNadKategorii " & _
                        "WHERE (((tblKategorieKosztow.IdKatKoszt)=" & Id & ") AND ((tblKategorieKosztow.Poziom)=4));"
            Case Else

        End Select
        Adapter = New OleDbDataAdapter(sql, Connection)
        ' The SQL text doubles as the table name; Tables(0) is that table because DsKategoria
        ' starts empty.
        Adapter.Fill(DsKategoria, sql)
        ' Because each WHERE also filters on the level, an Id whose stored level differs from
        ' Poziom yields no row, and Poziom0Id becomes 0.
        If DsKategoria.Tables(0).Rows.Count > 0 Then
            Poziom0IdTextBox.Text = DsKategoria.Tables(0).Rows(0).Item("Poziom0Id")
        Else
            Poziom0IdTextBox.Text = 0
        End If

    End Sub
    ''' <summary>
    ''' FillComboBoxes must run first, because frmInit sets SelectedValue, and that needs the
    ''' combo's ValueMember already set.
    ''' </summary>
    Private Sub frm_Kartoteki_Kategorie_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        frmInit()
    End Sub


    Private Sub btnAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnuluj.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The text is converted to a number for the comparison, so a level of 5 or more (a parent
        ' at level 4) is refused before anything is queried or saved.
        If PoziomTextBox.Text > 4 Then
            MsgBox("W tej kategorii nie możesz dodać pod kategorii")
            Exit Sub
        ElseIf String.IsNullOrEmpty(NazwaKategoriiTextBox.Text) Then
            MsgBox("Podaj nazwę kategorii")
            Exit Sub
        End If

        ' The parent sits one level above the row being saved, hence the level minus one; for a
        ' new row at level 3 the lookup runs the level-2 case.
        SzukajPoziom0(CLng(IdNadKategoriiComboBox.SelectedValue), CLng(PoziomTextBox.Text - 1))

        ' This must run after SzukajPoziom0. Only then does the Poziom0Id just written to the
        ' bound text box reach the row before SaveKategorie.
        ' Mono: EndCurrentEdit does not pull the controls' values.
        ZapiszPowiazania(Me.BindingContext(dsKat, "Kategorie"))
        ' Closes the pending edit on the current Kategorie row before the whole DataSet is handed
        ' to SaveKategorie.
        Me.BindingContext(dsKat, "Kategorie").EndCurrentEdit()
        clsData.DataModule.SaveKategorie(dsKat)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnWybierzKat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWybierzKat.Click
        With IdNadKategoriiComboBox
            Dim frmPicker As New frmTreeKat_Picker
            frmPicker.StartPosition = System.Windows.Forms.FormStartPosition.Manual
            frmPicker.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            ' Places the borderless picker right under the combo at the same width; the combo's
            ' location is converted from the form's client coordinates to screen coordinates.
            frmPicker.Location = Me.PointToScreen(New Point(.Location.X, .Location.Y + .Height))
            frmPicker.Width = .Width
            frmPicker.frmInit(IdNadKategoriiComboBox, 0, True)

            ' Shown modeless, so this handler returns at once and the form stays usable while the
            ' picker is open.
            frmPicker.Show()
        End With
    End Sub

    ''' <summary>
    ''' Runs on every close, including Cancel and after saving, so the main form reloads its nodes
    ''' whether or not anything changed.
    ''' </summary>
    Private Sub frm_Kartoteki_Kategorie_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Odświeżenie danych
        My.Forms.frmMain.AddNodes()
    End Sub

End Class
