' Builds the cost-category tree, opens a detail form for the selected list row, and draws a
' monthly per-vehicle cost chart on the main form. AddNodes clears TreeView1 and loads the
' top-level categories. It then passes each node down a fixed chain, addrow to addrow2 to addrow3
' to addrow4, where each step queries the children of its node's Tag. PokazSzczegolyLV takes the
' record id from the first selected ListView item and routes it by module name to a loader and a
' form. Czart fills Chart1 from a Jet crosstab query (TRANSFORM ... PIVOT).
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Tworzenie drzewa"
    ''' <summary>
    ''' Rebuilds the whole tree from scratch. Roots are the Poziom=0 rows, added in whatever order
    ''' the provider returns, since that query has no ORDER BY.
    ''' </summary>
    Public Sub AddNodes()
        Dim conPath As OleDb.OleDbConnection
        conPath = clsData.DataModule.GetConnection

        Dim dap As OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        'Drzewo grup
        With Me.TreeView1
            .BeginUpdate()
            .SelectedNode = Nothing
            .Nodes.Clear()
            .EndUpdate()

            ' This connection stays open while the whole subtree is built. Each addrow level opens
            ' its own, so up to five connections are open at once at the deepest point.
            conPath.Open()
            Dim sqls As String = "SELECT * FROM tblKategorieKosztow WHERE Poziom=0;"
            dap = New OleDb.OleDbDataAdapter(sqls, conPath)
            ' The SQL text itself becomes the DataTable name; ds holds only this table, so
            ' Tables(0) below reads it.
            dap.Fill(ds, sqls)

            'Drzewo kategorii
            Dim dss As New DataSet
            Dim sql As String = "SELECT * FROM tblKategorieKosztow WHERE IdNadKategorii=1;"
            Dim dap2 As OleDb.OleDbDataAdapter
            dap2 = New OleDb.OleDbDataAdapter(sql, conPath)
            dap.Fill(dss, sql)

            Dim dt = ds.Tables(0)
            Dim dra As DataRow
            For Each dra In dt.Rows()
                Dim tn As New TreeNode(dra.Item("NazwaKategorii"))
                TreeView1.Nodes.Add(tn)
                ' Item(0) is the first column of SELECT *, so the table's column order decides the
                ' key. It must be set before addrow runs, because addrow reads Tag as the
                ' IdNadKategorii parameter.
                tn.Tag = dra.Item(0)
                tn.Expand()
                addrow(tn)
            Next

            conPath.Close()
            conPath.Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Adds the first level below a root, sorted alphabetically by NazwaKategorii, and hands each
    ''' child to addrow2.
    ''' </summary>
    Private Sub addrow(ByVal node As TreeNode)

        Dim conPath As OleDb.OleDbConnection
        conPath = clsData.DataModule.GetConnection


        Dim dap As OleDb.OleDbDataAdapter

        Dim ds As New DataSet
        Dim sql As String = "SELECT * FROM tblKategorieKosztow WHERE IdNadKategorii=?" _
        & " ORDER BY tblKategorieKosztow.NazwaKategorii;"

        conPath.Open()

        dap = New OleDb.OleDbDataAdapter(sql, conPath)
        ' OleDb binds parameters by position to each "?", so the "@IdNadKategorii" name is only a
        ' label; what matters is one parameter per placeholder.
        dap.SelectCommand.Parameters.AddWithValue("@IdNadKategorii", node.Tag)
        dap.Fill(ds, "test")
        Dim dt = ds.Tables(0)
        Dim dra As DataRow
        For Each dra In dt.Rows()
            Dim tn As TreeNode = node.Nodes.Add(dra.Item("NazwaKategorii"))
            tn.Tag = dra.Item(0)
            ' Nodes added by addrow and addrow2 are expanded; those added by addrow3 and addrow4
            ' stay collapsed.
            tn.Expand()
            addrow2(tn)
        Next

        conPath.Close()
        conPath.Dispose()

    End Sub

    ''' <summary>
    ''' Same query one level deeper: children of a first-level node, each passed on to addrow3.
    ''' </summary>
    Private Sub addrow2(ByVal node As TreeNode)
        Dim conPath As OleDb.OleDbConnection
        conPath = clsData.DataModule.GetConnection


        Dim dap As OleDb.OleDbDataAdapter

        Dim ds As New DataSet
        Dim sql As String = "SELECT * FROM tblKategorieKosztow WHERE IdNadKategorii=?" _
        & " ORDER BY tblKategorieKosztow.NazwaKategorii;"

        conPath.Open()

        dap = New OleDb.OleDbDataAdapter(sql, conPath)
        dap.SelectCommand.Parameters.AddWithValue("@IdNadKategorii", node.Tag)
        dap.Fill(ds, "test")
        Dim dt = ds.Tables(0)
        Dim dra As DataRow
        For Each dra In dt.Rows()
            Dim tn As TreeNode = node.Nodes.Add(dra.Item("NazwaKategorii"))
            tn.Tag = dra.Item(0)
            tn.Expand()
            addrow3(tn)
        Next

        conPath.Close()
        conPath.Dispose()

    End Sub
    ''' <summary>
    ''' Third level below a root; its nodes are not expanded before being passed to addrow4.
    ''' </summary>
    Private Sub addrow3(ByVal node As TreeNode)
        Dim conPath As OleDb.OleDbConnection
        conPath = clsData.DataModule.GetConnection

        Dim dap As OleDb.OleDbDataAdapter

        Dim ds As New DataSet
        Dim sql As String = "SELECT * FROM tblKategorieKosztow WHERE IdNadKategorii=?" _
        & " ORDER BY tblKategorieKosztow.NazwaKategorii;"

        conPath.Open()

        dap = New OleDb.OleDbDataAdapter(sql, conPath)
        dap.SelectCommand.Parameters.AddWithValue("@IdNadKategorii", node.Tag)
        dap.Fill(ds, "test")
        Dim dt = ds.Tables(0)
        Dim dra As DataRow
        For Each dra In dt.Rows()
            Dim tn As TreeNode = node.Nodes.Add(dra.Item("NazwaKategorii"))
            tn.Tag = dra.Item(0)
            addrow4(tn)
        Next

        conPath.Close()
        conPath.Dispose()
    End Sub
    ''' <summary>
    ''' Adds the fourth level below a root and calls nothing further, so categories nested deeper
    ''' than that never appear in the tree.
    ''' </summary>
    Private Sub addrow4(ByVal node As TreeNode)
        Dim conPath As OleDb.OleDbConnection
        conPath = clsData.DataModule.GetConnection

        Dim dap As OleDb.OleDbDataAdapter

        Dim ds As New DataSet
        Dim sql As String = "SELECT * FROM tblKategorieKosztow WHERE IdNadKategorii=?" _
        & " ORDER BY tblKategorieKosztow.NazwaKategorii;"

        conPath.Open()

        dap = New OleDb.OleDbDataAdapter(sql, conPath)
        dap.SelectCommand.Parameters.AddWithValue("@IdNadKategorii", node.Tag)
        dap.Fill(ds, "test")
        Dim dt = ds.Tables(0)
        Dim dra As DataRow
        For Each dra In dt.Rows()
            Dim tn As TreeNode = node.Nodes.Add(dra.Item("NazwaKategorii"))
            tn.Tag = dra.Item(0)
        Next

        conPath.Close()
        conPath.Dispose()
    End Sub
#End Region

#Region "ListView"
    ''' <summary>
    ''' Reloads the list only when the given module is the one currently shown; any other module
    ''' name makes this call do nothing.
    ''' </summary>
    Sub OdswierzListe(ByVal Modul As String)
        If Modul = Me.ZaladowanyModul Then
            LVwypelnij(Me.ZaladowanyModul)
        End If
    End Sub

    Sub PokazSzczegolyLV(ByVal Modul As String, ByVal PodModul As String)
        Try
            ' With no selection, SelectedItems(0) throws ArgumentOutOfRangeException, which is
            ' answered by the prompt below. Text that can't convert to Long lands in the general
            ' handler instead.
            Dim lId As Long = ListView1.SelectedItems(0).Text

            ' A Modul value not listed in these cases falls through, and nothing opens.
            Select Case Modul

                Case "Koszty"
                    ' A form's type name used as a value is its VB default instance, so repeated
                    ' calls reuse one form object rather than creating new ones.
                    Dim fm_frmKoszty As frmKoszty = frmKoszty
                    Dim ds As DataSet = clsData.DataModule.GetKosztyHead(lId)
                    fm_frmKoszty.LoadData(False, ds, 0)
                    fm_frmKoszty.Show()

                Case "Przypomnienia"
                    Dim fm_frmPrzypomnienia As frmPrzypomnienia = frmPrzypomnienia
                    Dim ds As DataSet = clsData.DataModule.GetPrzypomnienia(lId)
                    fm_frmPrzypomnienia.LoadData(False, ds)
                    fm_frmPrzypomnienia.Show()

                Case "Zmiany opon"
                    Dim fm_frmZmianyOpony As frmZmianyOpony = frmZmianyOpony
                    Dim ds As DataSet = clsData.DataModule.GetZmianyOpony(lId)
                    fm_frmZmianyOpony.LoadData(False, ds)
                    fm_frmZmianyOpony.Show()

                Case "Pojazdy"
                    Dim fm_frm_Kartoteki_Pojazdy As frm_Kartoteki_Pojazdy = frm_Kartoteki_Pojazdy
                    Dim ds As DataSet = clsData.DataModule.GetPojazdy(lId)
                    fm_frm_Kartoteki_Pojazdy.LoadData(False, ds)
                    fm_frm_Kartoteki_Pojazdy.Show()

                ' Kontrahenci and Osoby load the same record through GetKontakt into the same
                ' form. They differ only in the last two flags passed to LoadData.
                Case "Kontrahenci"
                    Dim fm_frm_Kartoteki_Kontakty As frm_Kartoteki_Kontakty = frm_Kartoteki_Kontakty
                    Dim ds As DataSet = clsData.DataModule.GetKontakt(lId)
                    fm_frm_Kartoteki_Kontakty.LoadData(False, ds, True, False)
                    fm_frm_Kartoteki_Kontakty.Show()

                Case "Osoby"
                    Dim fm_frm_Kartoteki_Kontakty As frm_Kartoteki_Kontakty = frm_Kartoteki_Kontakty
                    Dim ds As DataSet = clsData.DataModule.GetKontakt(lId)
                    fm_frm_Kartoteki_Kontakty.LoadData(False, ds, False, True)
                    fm_frm_Kartoteki_Kontakty.Show()

                Case "Towary"
                    Dim fm_frm_Kartoteki_Towary As frm_Kartoteki_Towary = frm_Kartoteki_Towary
                    Dim ds As DataSet = clsData.DataModule.GetTowary(lId)
                    fm_frm_Kartoteki_Towary.LoadData(False, ds, 0)
                    fm_frm_Kartoteki_Towary.Show()

                Case "Opony"
                    Dim fm_frm_Kartoteki_Opony As frm_Kartoteki_Opony = frm_Kartoteki_Opony
                    Dim ds As DataSet = clsData.DataModule.GetOpony(lId)
                    fm_frm_Kartoteki_Opony.LoadData(False, ds)
                    fm_frm_Kartoteki_Opony.Show()

                Case "Grupy"
                    Dim fm_frm_Kartoteki_Grupy As frm_Kartoteki_Grupy = frm_Kartoteki_Grupy
                    Dim ds As DataSet = clsData.DataModule.GetGrupy(lId)
                    fm_frm_Kartoteki_Grupy.LoadData(False, ds, Me, "")
                    fm_frm_Kartoteki_Grupy.Show()



            End Select

        Catch ex As ArgumentOutOfRangeException
            MsgBox("Wybierz rekord, który chcesz edytować", MsgBoxStyle.Exclamation)

        Catch ex As Exception
            ' Errors other than a missing selection are logged by storing a new clsLogFile in
            ' clsLogFile.DataModule and calling ErrHandle on it.
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub
#End Region

#Region "Czart"
    ''' <summary>
    ''' Charts gross cost sums for cost type 1 as bars, with one row per month and one series per
    ''' vehicle registration.
    ''' </summary>
    Private Sub Czart()
        Dim conPath As OleDb.OleDbConnection
        conPath = clsData.DataModule.GetConnection

        ' Rows group by year and month number, so they sort chronologically rather than by label.
        ' Okres is the month abbreviation, "- " and the year. PIVOT turns every Pojazd_NrRej value
        ' into its own column after Okres.
        Dim sqlc As String = "TRANSFORM Sum(tblKoszty_Elem.KElem_WBrutto) AS Wart " & _
                            "SELECT Format([KHead_DataKosztu],'mmm') & '- ' & Year([KHead_DataKosztu]) AS Okres " & _
                            "FROM tblPojazdy INNER JOIN (tblKoszty_Elem RIGHT JOIN (tblKoszty_Head LEFT JOIN tblTankowanie ON " & _
                            "tblKoszty_Head.KHead_Id = tblTankowanie.KHead_Id) ON tblKoszty_Elem.KElem_KHead_Id = tblKoszty_Head.KHead_Id) " & _
                            "ON tblPojazdy.Pojazd_Id = tblKoszty_Head.KHead_PojazdId WHERE (((tblKoszty_Head.KHead_RodzajKosztu)=1)) " & _
                            "GROUP BY tblKoszty_Head.KHead_RodzajKosztu, Format([KHead_DataKosztu],'mmm') & '- ' & Year([KHead_DataKosztu]), " & _
                            "Year([KHead_DataKosztu]), Month([KHead_DataKosztu]) ORDER BY Year([KHead_DataKosztu]), Month([KHead_DataKosztu]) PIVOT tblPojazdy.Pojazd_NrRej;"

        ' The connection is closed here, so Fill opens it for the query and closes it afterwards.
        Dim dapc As New OleDb.OleDbDataAdapter(sqlc, conPath)
        Dim dsc = New DataSet
        dapc.Fill(dsc, "Czart1")

        Dim ca As New DataVisualization.Charting.ChartArea
        Dim leg As New DataVisualization.Charting.Legend
        With Chart1
            ' Series1 and ChartArea1 are looked up by name, so Chart1 must already contain them
            ' when this runs.
            With .Series("Series1")

                ca.Name = "ChartArea1"
                leg.Name = "Legend1"
                Chart1.Name = "Chart1"
                .ChartArea = "ChartArea1"
                .Legend = "Legend1"

                .Name = "Series1"

            End With
            .TabIndex = 0
            .Text = "Chart1"
            .Dock = DockStyle.Fill

            .Series("Series1").IsValueShownAsLabel = True
            .Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Bar
            .Series("Series1").IsVisibleInLegend = True
            .ChartAreas("ChartArea1").Area3DStyle.Enable3D = True
            .Text = "ddd"
            ' One series per PIVOT column, that is per registration with type-1 costs: Series1
            ' takes the first, each further one gets a series of its own.
            For i As Integer = 1 To dsc.Tables("Czart1").Columns.Count - 1
                ' Example: columns Okres, A and B give Count 3. At i=1 Series1 (index 0) binds to
                ' A; at i=2 a series named B is added at index 1, which is i-1. This arithmetic
                ' holds only if Series1 is the chart's only series on entry.
                If i > 1 Then .Series.Add(dsc.Tables("Czart1").Columns(i).ColumnName)
                .Series(i - 1).XValueMember = "Okres"
                .Series(i - 1).YValueMembers = dsc.Tables("Czart1").Columns(i).ColumnName
                .Series(i - 1).ChartType = DataVisualization.Charting.SeriesChartType.Bar
            Next
            ' The source is set after every series has named its X and Y columns; the chart binds
            ' to those columns by name.
            .DataSource = dsc.Tables("Czart1")
            ' Applies only to Series1, the first vehicle. For example, 1234 shows as "1,234"
            ' (group separator per culture), -50 as "(50)", and 0 as "Zero".
            .Series("Series1").LabelFormat = "{#,##0;(#,##0);Zero}"
            ' The BarLabelStyle custom property centres each value label inside its bar.
            .Series("Series1")("BarLabelStyle") = "Center"
        End With

    End Sub
#End Region

End Class
