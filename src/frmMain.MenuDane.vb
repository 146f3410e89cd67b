' Drives the main form's menu buttons, colour highlighting, database loading and the start-page
' reminder list. MenuRadio takes a module name and a button number and does one of four things. It
' opens an edit form loaded with a DataSet from clsData.DataModule, shows details of the current
' selection, switches the visible module through PokazModul, or draws a chart. LoadData replaces
' clsData.DataModule, sets the window title and status bar from Globals.SciezkaBazy, and shows the
' home module; WybierzPlikZDanymi sets that path from a file dialog and then calls LoadData.
' LVStart_wypelnij reads reminders through the connection from clsData.DataModule. Caught
' exceptions go to ErrHandle on a freshly created clsLogFile.DataModule.
Imports System.IO
Imports System.Runtime
Imports System.Drawing
Imports System.Data.OleDb

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Przycisk is a String but is matched against Integer cases, so VB converts it for each
    ''' comparison; "2" matches Case 2, while a non-numeric value raises InvalidCastException, which
    ''' the outer Catch hands to ErrHandle.
    ''' </summary>
    Private Sub MenuRadio(ByVal Modul As String, ByVal Przycisk As String)
        Try
            Select Case Modul

                Case "Koszty"
                    ' Buttons 1 to 3 all open frmKoszty with a fresh DataSet and pass the button
                    ' number as the third LoadData argument. The DataSet is fetched before the
                    ' button is checked, so AddKosztyHead also runs for buttons 4 and 5.
                    With frmKoszty
                        Dim Koszty As DataSet

                        Koszty = clsData.DataModule.AddKosztyHead

                        Select Case Przycisk
                            Case 1
                                .LoadData(True, Koszty, 1)
                                .Show()
                            Case 2
                                .LoadData(True, Koszty, 2)
                                .Show()
                            Case 3
                                .LoadData(True, Koszty, 3)
                                .Show()
                            Case 4
                                ' Details use the module and submodule currently loaded in the
                                ' main form, not frmKoszty.
                                PokazSzczegolyLV(Me.ZaladowanyModul, Me.ZaladowanyPodModul)

                            Case 5
                                MsgBox("Funkcja usuwająca pojawi się w późniejszej wersji")

                        End Select
                    End With

                ' For reminders, tyre changes, vehicles, goods, tyres and groups the layout is the
                ' same: button 1 opens a new-record form, button 2 shows details, and button 3
                ' only shows a message.
                Case "Przypomnienia"
                    With frmPrzypomnienia

                        Select Case Przycisk
                            Case 1
                                Dim Przypomnienia As DataSet
                                Przypomnienia = clsData.DataModule.AddPrzypomnienia
                                .LoadData(True, Przypomnienia)
                                .Show()
                            Case 2
                                PokazSzczegolyLV(Me.ZaladowanyModul, Me.ZaladowanyPodModul)
                            Case 3
                                MsgBox("Funkcja usuwająca pojawi się w późniejszej wersji")
                        End Select
                    End With

                Case "Zmiany opon"
                    Select Case Przycisk
                        Case 1
                            With frmZmianyOpony
                                Dim Opony As DataSet
                                Opony = clsData.DataModule.AddZmianyOpony
                                .LoadData(True, Opony)
                                .Show()
                            End With
                        Case 2
                            PokazSzczegolyLV(Me.ZaladowanyModul, Me.ZaladowanyPodModul)
                        Case 3
                            MsgBox("Funkcja usuwająca pojawi się w późniejszej wersji")
                    End Select

                ' Each catalog button switches the main view to that catalog with an empty
                ' submodule; that module name then selects its own branch below on the next call.
                Case "Kartoteki"
                    Select Case Przycisk
                        Case 1
                            PokazModul("Pojazdy", "")
                        Case 2
                            PokazModul("Kontrahenci", "")
                        Case 3
                            PokazModul("Osoby", "")
                        Case 4
                            PokazModul("Towary", "")
                        Case 5
                            PokazModul("Kategorie", "")
                        Case 6
                            PokazModul("Opony", "")
                        Case 7
                            PokazModul("Grupy", "")
                    End Select

                Case "Pojazdy"
                    With frm_Kartoteki_Pojazdy

                        Select Case Przycisk
                            Case 1
                                Dim Pojazdy As DataSet
                                Pojazdy = clsData.DataModule.AddPojazdy
                                .LoadData(True, Pojazdy)
                                .Show()
                            Case 2
                                PokazSzczegolyLV(Me.ZaladowanyModul, Me.ZaladowanyPodModul)
                            Case 3
                                MsgBox("W przygotowaniu")
                        End Select
                    End With

                Case "Kontrahenci"
                    ' Contractors and persons share one form and one AddKontakt DataSet; only the
                    ' pair of Boolean flags differs, (True, False) here and (False, True) for
                    ' persons.
                    With frm_Kartoteki_Kontakty
                        Select Case Przycisk
                            Case 1
                                Dim Kontakty As DataSet
                                Kontakty = clsData.DataModule.AddKontakt
                                .LoadData(True, Kontakty, True, False)
                                .Show()
                            Case 2
                                PokazSzczegolyLV(Me.ZaladowanyModul, Me.ZaladowanyPodModul)
                            Case 3
                                MsgBox("W przygotowaniu")
                        End Select
                    End With

                Case "Osoby"
                    With frm_Kartoteki_Kontakty
                        Select Case Przycisk
                            Case 1
                                Dim Kontakty As DataSet
                                Kontakty = clsData.DataModule.AddKontakt
                                .LoadData(True, Kontakty, False, True)
                                .Show()
                            Case 2
                                PokazSzczegolyLV(Me.ZaladowanyModul, Me.ZaladowanyPodModul)
                            Case 3
                                MsgBox("W przygotowaniu")
                        End Select
                    End With

                Case "Towary"
                    Select Case Przycisk
                        Case 1
                            With frm_Kartoteki_Towary
                                Dim Towary As DataSet
                                Towary = clsData.DataModule.AddTowary
                                .LoadData(True, Towary, 0)
                                .Show()
                            End With
                        Case 2
                            PokazSzczegolyLV(Me.ZaladowanyModul, Me.ZaladowanyPodModul)
                        Case 3
                            MsgBox("W przygotowaniu")
                    End Select

                Case "Opony"
                    Select Case Przycisk
                        Case 1
                            With frm_Kartoteki_Opony
                                Dim Opony As DataSet
                                Opony = clsData.DataModule.AddOpony
                                .LoadData(True, Opony)
                                .Show()
                            End With
                        Case 2
                            PokazSzczegolyLV(Me.ZaladowanyModul, Me.ZaladowanyPodModul)
                        Case 3
                            MsgBox("W przygotowaniu")
                    End Select

                Case "Kategorie"
                    Select Case Przycisk
                        Case 1
                            ' This inner Try handles the case where TreeView1 has no selected
                            ' node. SelectedNode is then Nothing, reading .Tag throws
                            ' NullReferenceException, and the user is asked to pick a category.
                            ' Because other errors are also caught here, the radio buttons below
                            ' are still reset.
                            Try
                                With frm_Kartoteki_Kategorie
                                    Dim Kategorie As DataSet
                                    Kategorie = clsData.DataModule.AddKategorie
                                    ' The level passed is one deeper than the selected node, so
                                    ' selecting a root node (Level 0) passes 1.
                                    .LoadData(True, Kategorie, TreeView1.SelectedNode.Tag, TreeView1.SelectedNode.Level + 1)
                                    .Show()
                                End With
                            Catch Err As NullReferenceException
                                MsgBox("Wybierz kategorię")
                            Catch Err As Exception
                                clsLogFile.DataModule = New clsLogFile
                                clsLogFile.DataModule.ErrHandle(Err)
                            End Try
                        Case 2
                            ' For categories, details come from the tree's double-click handler
                            ' rather than PokazSzczegolyLV.
                            TreeView1_DoubleClick(TreeView1, EventArgs.Empty)
                        Case 3
                            MsgBox("W przygotowaniu")
                    End Select

                Case "Grupy"
                    Select Case Przycisk
                        Case 1
                            With frm_Kartoteki_Grupy
                                Dim Grupy As DataSet

                                Grupy = clsData.DataModule.AddGrupy
                                ' The main form passes itself to the groups form.
                                .LoadData(True, Grupy, Me, "")
                                .Show()

                            End With

                        Case 2
                            PokazSzczegolyLV(Me.ZaladowanyModul, Me.ZaladowanyPodModul)
                        Case 3
                            MsgBox("W przygotowaniu")
                    End Select

                Case "Statystyki"
                    ' Statistics are a two-step menu keyed on the loaded submodule. With none
                    ' loaded, button 2 calls PokazModul("Statystyki", "Spalanie"); once that
                    ' submodule is loaded, pressing button 3 calls PokazWykres(3).
                    Select Case ZaladowanyPodModul
                        Case ""
                            Select Case Przycisk
                                Case 1
                                    PokazModul("Statystyki", "Tankowanie")
                                Case 2
                                    PokazModul("Statystyki", "Spalanie")
                                Case 3
                                    PokazModul("Statystyki", "Koszty")
                                Case 4
                                    PokazModul("Statystyki", "Pojazdy")
                                Case 5
                                    PokazModul("Statystyki", "Kierowcy")
                            End Select
                        Case "Tankowanie"
                            PokazWykres(Przycisk)
                        Case "Spalanie"
                            PokazWykres(Przycisk)
                        Case "Koszty"
                            PokazWykres(Przycisk)
                        Case "Pojazdy"
                            PokazWykres(Przycisk)
                        Case "Kierowcy"
                            PokazWykres(Przycisk)
                    End Select
            End Select
            ' All eight radio buttons are unchecked after every handled action, so none stays
            ' marked. If an exception escapes a branch, these lines are skipped.
            RadioButton1.Checked = False
            RadioButton2.Checked = False
            RadioButton3.Checked = False
            RadioButton4.Checked = False
            RadioButton5.Checked = False
            RadioButton6.Checked = False
            RadioButton7.Checked = False
            RadioButton8.Checked = False
        Catch Err As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(Err)
        End Try
    End Sub

    ''' <summary>
    ''' Highlighted state is a SkyBlue panel with DarkRed label text; anything else restores White
    ''' and Black.
    ''' </summary>
    Private Sub MalujPanel(ByVal Panel As Control, ByVal Label As Control, ByVal CzyMalowac As Boolean)
        If CzyMalowac = True Then
            Panel.BackColor = Color.SkyBlue
            Label.ForeColor = Color.DarkRed

        Else
            Panel.BackColor = Color.White
            Label.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Same panel colours as MalujPanel, for panels without a separate label.
    ''' </summary>
    Private Sub MalujPanel2(ByVal Panel As Control, ByVal CzyMalowac As Boolean)
        If CzyMalowac = True Then
            Panel.BackColor = Color.SkyBlue

        Else
            Panel.BackColor = Color.White
        End If
    End Sub

    Public Sub LoadData()
        Dim FormTitle As String


        ' The shared data module is recreated on every load, so every clsData.DataModule call in
        ' this file afterwards goes through this new instance.
        clsData.DataModule = New clsData

        'Przygotowanie nazwy formularza
        FormTitle = System.IO.Path.GetFileNameWithoutExtension(Globals.SciezkaBazy)
        ' With a database at C:\dane\auto.mdb and version 2.1, the title becomes "auto - "
        ' followed by the application title, "2.1" and the product name; only Major and Minor are
        ' shown.
        FormTitle = FormTitle & " - " & My.Application.Info.Title & " "
        FormTitle = FormTitle & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
        FormTitle = FormTitle & " " & My.Application.Info.ProductName
        Me.Text = FormTitle
        StatusLabel1.Text = Globals.SciezkaBazy
        PokazModul("Strona główna", "")
    End Sub

    Private Sub WybierzPlikZDanymi()
        Dim Answer As Integer
        Dim NazwaPliku As String

        ' The dialog starts at the drive root and lists .mdb and .stat files as separate filter
        ' entries.
        OpenFD.InitialDirectory = "C:\"
        OpenFD.Title = "Wybierz plik z danymi"
        OpenFD.Filter = "Baza Microsoft Access|*.mdb|Plik danych AutoStat|*.stat"

        NazwaPliku = OpenFD.FileName
        Answer = OpenFD.ShowDialog
        ' Only Cancel counts as no choice. Any other result stores the chosen file as the global
        ' database path and reloads through LoadData.
        If Answer = Windows.Forms.DialogResult.Cancel Then
            MsgBox("Nie wybrano pliku z danymi")
        Else

            NazwaPliku = OpenFD.FileName
            Globals.SciezkaBazy = NazwaPliku

            LoadData()
        End If
    End Sub

    Public Sub LVStart_wypelnij()
        Dim DaneSql As String
        Dim Value As String
        Dim i As Integer
        Dim k As Integer
        Dim listaItem As ListViewItem
        Dim Con As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim ds As New DataSet
        Dim Ci As String
        Dim dc As DataColumnCollection
        Try
            ' If GetConnection or Open throws, the Catch logs it. When Con was never assigned,
            ' Con.Close in Finally then throws NullReferenceException, which the inner Catch also
            ' passes to ErrHandle.
            Con = clsData.DataModule.GetConnection
            Con.Open()
            With Me.LVStart
                ' Clear removes both columns and items, so each call rebuilds the list from
                ' scratch instead of appending.
                .Clear()
                .View = View.Details
                .GridLines = True
                ' Vehicle text joins brand, model and plate with spaces. The WHERE on
                ' tmpPrzypomnienia.Pozostalo drops reminders with no matching tmp row, because a
                ' NULL is never below 90. Ascending order puts the smallest remaining value first.
                DaneSql = "SELECT tblPrzypomnienia.Przypomnij_Id, " +
                    "[Pojazd_Marka] & ' ' & [Pojazd_Model] & ' ' & [Pojazd_NrRej] AS Pojazd, " +
                    "tblPrzypomnienia.Przypomnij_Nazwa, " +
                    "tmpPrzypomnienia.Km AS [Pozostało km], " +
                    "tmpPrzypomnienia.Dni AS [Pozostało dni], " +
                    "tmpPrzypomnienia.Pozostalo " +
                    "FROM (tblPrzypomnienia " +
                    "LEFT JOIN tmpPrzypomnienia ON tblPrzypomnienia.Przypomnij_Id = tmpPrzypomnienia.Id) " +
                    "LEFT JOIN tblPojazdy ON tblPrzypomnienia.Przypomnij_IdPojazdu = tblPojazdy.Pojazd_Id " +
                    "WHERE(((tmpPrzypomnienia.Pozostalo) < 90))" +
                    "ORDER BY tmpPrzypomnienia.Pozostalo;"

                'nagłówki kolumn
                .Columns.Add("Id", 0, HorizontalAlignment.Right)
                ' The Id column has width 0, so it stays hidden while holding each item's text.
                .Columns.Add("Pojazd", 200, HorizontalAlignment.Left)
                .Columns.Add("Temat", 200, HorizontalAlignment.Left)
                .Columns.Add("Pozostalo km", 90, HorizontalAlignment.Left)
                .Columns.Add("Pozostalo dni", 90, HorizontalAlignment.Left)

                da = New OleDbDataAdapter(DaneSql, Con)
                ' The table is named after the SQL text, but it is read back by index 0.
                da.Fill(ds, DaneSql)
                dc = ds.Tables(0).Columns
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' Column 0 (Id) becomes the item text and columns 1 onward become subitems.
                    ' Six columns are selected but only five headers exist, so the last column,
                    ' Pozostalo, is added as a subitem without a header.
                    Value = ds.Tables(0).Rows(i)(0)
                    listaItem = .Items.Add(Value)

                    For k = 1 To ds.Tables(0).Columns.Count - 1
                        ' A NULL value, for example a missing Km, is shown as an empty cell rather
                        ' than failing the conversion to String.
                        If IsDBNull(ds.Tables(0).Rows(i).Item(dc(k).ColumnName)) = False Then
                            Ci = ds.Tables(0).Rows(i).Item(dc(k).ColumnName)
                        Else
                            Ci = ""
                        End If
                        listaItem.SubItems.Add(Ci)
                        listaItem.ImageIndex = 0
                    Next
                Next
            End With
        Catch Err As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(Err)
        Finally
            Try
                ' Finally runs after both success and failure, so the connection is closed and
                ' disposed either way, and its own errors are logged separately.
                Con.Close()
                Con.Dispose()
            Catch err As Exception
                clsLogFile.DataModule = New clsLogFile
                clsLogFile.DataModule.ErrHandle(err)
            End Try
        End Try
    End Sub

End Class
