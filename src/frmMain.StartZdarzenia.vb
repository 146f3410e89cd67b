' Connects the main form's controls to navigation and chart code. The Load handler calls LoadData.
' The radio buttons pass their index, together with the form-level ZaladowanyModul, to MenuRadio.
' The start, Kartoteki and Stat tiles send hover events to MalujPanel or MalujPanel2, and send
' clicks to MenuRadio or PokazModul with fixed module names. CzartStart binds ChartStart to
' monthly cost totals read through OLE DB, and Export2PNG writes Chart1 to a PNG named after
' lblTop. Errors caught in the Try blocks go to ErrHandle on a new clsLogFile and are not
' rethrown.
#Region "imports"

Imports Microsoft.VisualBasic.PowerPacks
Imports System.Data.OleDb
Imports System.Data.OleDB.OleDbTransaction
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Tab
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox
Imports System.Windows.Forms.DataVisualization.Charting


#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "funkcje wykresów"

    ''' <summary>
    ''' Binds ChartStart to the totals of the most recent months that have cost rows of kind 1,
    ''' drawn as 3D columns with value labels. It configures an existing chart and does not build
    ''' one. The series Series1 and the area ChartArea1 are looked up by name, so both must already
    ''' exist in ChartStart. If either is missing, the lookup throws, the catch below logs it, and
    ''' the chart is left unbound.
    ''' </summary>
    Private Sub CzartStart()
        ' Every step sits inside this Try, from opening the query to setting the labels. A failure
        ' part way through can leave the chart with only some of the settings below applied.
        Try
            ' If the connection from GetConnection is closed, Fill opens it for the query and
            ' closes it again afterwards. An already open connection is left open.
            Dim cn As OleDbConnection = clsData.DataModule.GetConnection
            Dim da As OleDbDataAdapter
            Dim dss As DataSet = New DataSet()
            ' Sums KElem_WBrutto over all cost lines joined to their heads, one group per calendar
            ' month. HAVING keeps only heads with KHead_RodzajKosztu = 1. Okres is the abbreviated
            ' month name from Format 'mmm', then a dot, a space and the year. Sorting by year and
            ' then month, both descending, makes TOP 6 take the newest months. Each group is a
            ' single month, so there are no ties to add extra rows.
            Dim sqlText As String = "SELECT TOP 6 Sum(tblKoszty_Elem.KElem_WBrutto) AS Wart, Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]) AS Okres " & _
                                    "FROM tblKoszty_Head INNER JOIN tblKoszty_Elem ON tblKoszty_Head.KHead_Id = tblKoszty_Elem.KElem_KHead_Id " & _
                                    "GROUP BY tblKoszty_Head.KHead_RodzajKosztu, Year([KHead_DataKosztu]), Month([KHead_DataKosztu]), Format([KHead_DataKosztu],'mmm') & '. ' & Year([KHead_DataKosztu]) " & _
                                    "HAVING (((tblKoszty_Head.KHead_RodzajKosztu)=1)) " & _
                                    "ORDER BY Year([KHead_DataKosztu]) DESC , Month([KHead_DataKosztu]) DESC;"
            ' Months without matching cost lines produce no row at all. The six points can
            ' therefore span more than six calendar months, and a month with no costs is missing
            ' rather than shown as zero. Example: lines of 100 and 50.25 in one month give a
            ' single row with Wart 150.25.
            da = New OleDbDataAdapter(sqlText, cn)
            ' The rows land in a table named Czart1 inside dss. The same name picks the table for
            ' DataSource further down, so the two strings must stay equal.
            da.Fill(dss, "Czart1")


            Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
            Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
            Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series

            With ChartStart
                ' Series1 refers to the series already held by ChartStart. Settings made through
                ' Series1 and through .Series("Series1") therefore change the same object.
                ' Assigning the name Series1 again keeps the later lookups by that name valid.
                Series1 = ChartStart.Series("Series1")

                ChartArea1.Name = "ChartArea1"
                Legend1.Name = "Legend1"
                .Name = "Chart1"
                ' ChartArea and Legend on a series take names, not objects. The series attaches to
                ' whichever area and legend in ChartStart carry the names ChartArea1 and Legend1.
                Series1.ChartArea = "ChartArea1"
                Series1.Legend = "Legend1"
                Series1.Name = "Series1"
                .TabIndex = 0
                .Text = "Chart1"

                ' A Column chart draws one vertical bar per bound row. IsVisibleInLegend False
                ' keeps the series out of the legend. Enable3D is set through the area named
                ' ChartArea1, so that area must exist or this line throws.
                Series1.ChartType = DataVisualization.Charting.SeriesChartType.Column
                .Series("Series1").IsVisibleInLegend = False
                .ChartAreas("ChartArea1").Area3DStyle.Enable3D = True
                .Text = "ddd"



                ' XValueMember and YValueMembers name the query's aliases Okres and Wart. Renaming
                ' an alias in sqlText needs the same change here. The X values are text, so points
                ' are placed in row order, and the query's descending sort puts the newest month
                ' first.
                .Series("Series1").XValueMember = "Okres"
                .Series("Series1").YValueMembers = "Wart"
                ' The chart reads from the Czart1 table through DataSource. The DataSet itself is
                ' kept only by this binding once the method returns.
                .DataSource = dss.Tables("Czart1")

                ' Fill docking sizes the chart to its parent container, overriding any size and
                ' location set for it in the designer.
                .Dock = DockStyle.Fill

                ' Value labels use a three-section custom format: positive values with a group
                ' separator and no decimals, negative values in parentheses, and zero as the word
                ' Zero. Example with a comma as separator: 1234.6 shows as 1,235, -80 as (80) and
                ' 0 as Zero. The separator follows the current culture.
                ChartStart.Series("Series1").IsValueShownAsLabel = True
                ChartStart.Series("Series1").LabelFormat = "{#,##0;(#,##0);Zero}"
                ' BarLabelStyle is a custom series attribute of column and bar charts. Center
                ' places each value label in the middle of its column instead of at the top.
                ChartStart.Series("Series1")("BarLabelStyle") = "Center"

            End With


        Catch ex As Exception
            ' A new clsLogFile is stored in the shared DataModule before ErrHandle runs, replacing
            ' any instance already kept there. The sub then returns normally, so the caller has no
            ' sign that the chart was not bound.
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the chart held in Chart1 to a PNG through ZapiszWykres and reports the full path in a
    ''' message box. There is no Try in this method or in its button handler. A failure inside
    ''' ZapiszWykres therefore ends the method before the message appears.
    ''' </summary>
    Private Sub Export2PNG()
        Dim sSaveFilePath As String
        ' The file name is the current caption of lblTop, so each view title gets its own file in
        ' the user's documents folder, which the user may write to (the drive root often not).
        ' Exporting the same view twice targets the same path. A "/" in the title (l/100km,
        ' zł/100km) cannot be in a file name, so it becomes "_".
        sSaveFilePath = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), lblTop.Text.Replace("/", "_") & ".png")
        ZapiszWykres(Chart1, sSaveFilePath)
        MsgBox("Wykres zapisany w: " & sSaveFilePath)

    End Sub

#End Region

#Region "obsługa zdarzeń"
    ''' <summary>
    ''' The colour of Panel_Main_Top_Left is set only after LoadData returns. It replaces any
    ''' background LoadData may have given that panel.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LoadData()

        Panel_Main_Top_Left.BackColor = Color.LightSkyBlue


    End Sub

    ''' <summary>
    ''' The eight radio buttons differ only in the option text "1" to "8". MenuRadio receives it
    ''' together with ZaladowanyModul, so the same button selects a different view depending on the
    ''' module currently loaded. Option numbers are strings, as in the tile clicks further down.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        MenuRadio(ZaladowanyModul, "1")
    End Sub

    Private Sub RadioButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        MenuRadio(ZaladowanyModul, "2")
    End Sub

    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.Click
        MenuRadio(ZaladowanyModul, "3")
    End Sub

    Private Sub RadioButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
        MenuRadio(ZaladowanyModul, "4")
    End Sub

    Private Sub RadioButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.Click
        MenuRadio(ZaladowanyModul, "5")
    End Sub

    Private Sub RadioButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.Click
        MenuRadio(ZaladowanyModul, "6")
    End Sub

    Private Sub RadioButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.Click
        MenuRadio(ZaladowanyModul, "7")
    End Sub

    Private Sub RadioButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.Click
        MenuRadio(ZaladowanyModul, "8")
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick

        ' PokazSzczegolyLV receives ZaladowanyModul and ZaladowanyPodModul rather than anything
        ' from the event. The details opened therefore depend on that form-level state matching
        ' what ListView1 currently lists.
        PokazSzczegolyLV(ZaladowanyModul, ZaladowanyPodModul)

    End Sub

    ''' <summary>
    ''' Opens the category editor for the double-clicked tree node. The node's Tag must hold the
    ''' numeric category id: it is converted to Integer for GetKategorie and to Long for LoadData. A
    ''' Tag that does not convert raises InvalidCastException, which the general catch logs.
    ''' </summary>
    Private Sub TreeView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeView1.DoubleClick
        Try
            ' Level 0 nodes are top-level categories and are refused with a message. With no node
            ' selected, SelectedNode is Nothing and reading Level throws NullReferenceException.
            ' The first catch turns that into a prompt to pick a category.
            If TreeView1.SelectedNode.Level = 0 Then
                MsgBox("Nie można edytować kategorii głównej")
            Else
                Dim idKategorii As Integer = TreeView1.SelectedNode.Tag

                With frm_Kartoteki_Kategorie
                    ' The category rows are fetched before the editor is shown. An error from
                    ' GetKategorie skips the editor entirely and is logged below.
                    Dim ds As DataSet = clsData.DataModule.GetKategorie(idKategorii)
                    ' LoadData gets the fetched rows, the same id as a Long, and a depth counted
                    ' from one. TreeNode.Level starts at 0 for roots, so a node at Level 1 is
                    ' passed as 2 and its child as 3.
                    .LoadData(False, ds, CType(TreeView1.SelectedNode.Tag, Long), TreeView1.SelectedNode.Level + 1)

                    ' Show is modeless, so this handler returns as soon as the editor appears and
                    ' the main form stays usable behind it.
                    .Show()
                End With

            End If
        Catch ex1 As NullReferenceException
            MsgBox("Wybierz kategorię do edycji")
        Catch ex As Exception
            ' Any other failure, including one from the editor's LoadData, is logged in the same
            ' way as in CzartStart.
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try

    End Sub

#End Region

#Region "menu radio"

    Private Sub PanelStart_1_2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_2.MouseEnter
        ' Each start tile has a panel and a label that both call MalujPanel with the same pair,
        ' True on enter and False on leave. When the label lies on the panel, moving the pointer
        ' onto it raises MouseLeave on the panel and then MouseEnter on the label. The label's
        ' call with True therefore follows the panel's call with False.
        MalujPanel(PanelStart_1_2, lblStart_1_2, True)
    End Sub

    Private Sub PanelStart_1_2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_2.MouseLeave
        MalujPanel(PanelStart_1_2, lblStart_1_2, False)
    End Sub

    Private Sub PanelStart_1_3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_3.MouseEnter
        ' Tile 1_3 follows the same enter and leave pattern, passing its own panel and label pair.
        MalujPanel(PanelStart_1_3, lblStart_1_3, True)
    End Sub

    Private Sub PanelStart_1_3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_3.MouseLeave
        MalujPanel(PanelStart_1_3, lblStart_1_3, False)
    End Sub

    Private Sub PanelStart_1_4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_4.MouseEnter
        MalujPanel(PanelStart_1_4, lblStart_1_4, True)
    End Sub

    Private Sub PanelStart_1_4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_4.MouseLeave
        MalujPanel(PanelStart_1_4, lblStart_1_4, False)
    End Sub

    Private Sub PanelStart_1_5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_5.MouseEnter
        ' Tile 1_5 uses the same pattern. The True or False argument is the only difference
        ' between its enter and leave handlers.
        MalujPanel(PanelStart_1_5, lblStart_1_5, True)
    End Sub

    Private Sub PanelStart_1_5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_5.MouseLeave
        MalujPanel(PanelStart_1_5, lblStart_1_5, False)

    End Sub
    Private Sub PanelStart_1_6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_6.MouseEnter
        ' Tiles 1_6 and 1_7 repeat the pattern with their own pairs. A new tile needs both its
        ' panel and its label wired this way.
        MalujPanel(PanelStart_1_6, lblStart_1_6, True)
    End Sub

    Private Sub PanelStart_1_6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_6.MouseLeave
        MalujPanel(PanelStart_1_6, lblStart_1_6, False)

    End Sub
    Private Sub PanelStart_1_7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_7.MouseEnter
        MalujPanel(PanelStart_1_7, lblStart_1_7, True)
    End Sub

    Private Sub PanelStart_1_7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_7.MouseLeave
        MalujPanel(PanelStart_1_7, lblStart_1_7, False)

    End Sub
#End Region

#Region "kafelki Koszty"

    Private Sub lblStart_1_2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_2.MouseEnter
        ' Label handlers pass the same pair as their panel's handlers, so hovering over the label
        ' and hovering over the panel bare call MalujPanel with the same controls.
        MalujPanel(PanelStart_1_2, lblStart_1_2, True)

    End Sub

    Private Sub lblStart_1_2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_2.MouseLeave
        MalujPanel(PanelStart_1_2, lblStart_1_2, False)
    End Sub

    Private Sub lblStart_1_3_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_3.MouseEnter
        MalujPanel(PanelStart_1_3, lblStart_1_3, True)
    End Sub

    Private Sub lblStart_1_3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_3.MouseLeave
        MalujPanel(PanelStart_1_3, lblStart_1_3, False)
    End Sub

    Private Sub lblStart_1_4_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_4.MouseEnter
        MalujPanel(PanelStart_1_4, lblStart_1_4, True)
    End Sub

    Private Sub lblStart_1_4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_4.MouseLeave
        MalujPanel(PanelStart_1_4, lblStart_1_4, False)
    End Sub
#End Region

#Region "kafelki Przypomnienia"

    Private Sub lblStart_1_5_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_5.MouseEnter
        ' Przypomnienia tile label: it mirrors the PanelStart_1_5 handlers so the tile reacts
        ' wherever the pointer sits on it.
        MalujPanel(PanelStart_1_5, lblStart_1_5, True)
    End Sub

    Private Sub lblStart_1_5_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_5.MouseLeave
        MalujPanel(PanelStart_1_5, lblStart_1_5, False)

    End Sub
#End Region

#Region "kafelki Zmiany opon"

    Private Sub lblStart_1_6_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_6.MouseEnter
        ' Zmiany opon tile labels 1_6 and 1_7 repeat the panel calls with their own pairs.
        MalujPanel(PanelStart_1_6, lblStart_1_6, True)
    End Sub

    Private Sub lblStart_1_6_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_6.MouseLeave
        MalujPanel(PanelStart_1_6, lblStart_1_6, False)
    End Sub
    Private Sub lblStart_1_7_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_7.MouseEnter
        MalujPanel(PanelStart_1_7, lblStart_1_7, True)
    End Sub

    Private Sub lblStart_1_7_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_7.MouseLeave
        MalujPanel(PanelStart_1_7, lblStart_1_7, False)
    End Sub
#End Region

#Region "zdarzenia - maluj i click"
    Private Sub lblStart_1_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_2.Click
        ' Start tile clicks pass a fixed module name instead of ZaladowanyModul, so they open a
        ' view whatever module is loaded. Tiles 1_2, 1_3 and 1_4 open Koszty options 1, 2 and 3.
        ' The label and the panel of a tile make the same call, so a click anywhere on the tile
        ' counts.
        MenuRadio("Koszty", "1")
    End Sub

    Private Sub PanelStart_1_2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_2.Click
        MenuRadio("Koszty", "1")
    End Sub

    Private Sub lblStart_1_3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_3.Click
        MenuRadio("Koszty", "2")
    End Sub

    Private Sub PanelStart_1_3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_3.Click
        MenuRadio("Koszty", "2")
    End Sub

    Private Sub lblStart_1_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_4.Click
        MenuRadio("Koszty", "3")
    End Sub

    Private Sub PanelStart_1_4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_4.Click
        MenuRadio("Koszty", "3")
    End Sub

    Private Sub lblStart_1_5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_5.Click
        ' The Przypomnienia tile opens option 1 of that module, from both its label and its panel.
        MenuRadio("Przypomnienia", "1")
    End Sub

    Private Sub PanelStart_1_5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_5.Click
        MenuRadio("Przypomnienia", "1")
    End Sub

    Private Sub lblStart_1_6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_6.Click
        ' The Zmiany opon tile opens option 1 of that module through the same pair of click
        ' handlers.
        MenuRadio("Zmiany opon", "1")
    End Sub

    Private Sub PanelStart_1_6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_6.Click
        MenuRadio("Zmiany opon", "1")
    End Sub
    Private Sub lblStart_1_7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart_1_7.Click
    End Sub

    Private Sub PanelStart_1_7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanelStart_1_7.Click
    End Sub
#End Region

#Region "Kartoteki ukryte"
    Private Sub Panel1_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1_Kartoteki.MouseEnter
        ' Kartoteki tiles use MalujPanel2, which takes only the panel. The picture box and labels
        ' sharing a tile's number pass that same panel too, so the highlight follows the whole
        ' tile.
        MalujPanel2(Panel1_Kartoteki, True)
    End Sub
    Private Sub Panel1_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1_Kartoteki.MouseLeave
        MalujPanel2(Panel1_Kartoteki, False)
    End Sub

    Private Sub Panel2_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2_Kartoteki.MouseEnter
        ' Panel2_Kartoteki and the panels after it follow the same pattern with their own panels.
        ' Each needs both its enter and leave handlers so the highlight is cleared again.
        MalujPanel2(Panel2_Kartoteki, True)
    End Sub

    Private Sub Panel2_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2_Kartoteki.MouseLeave
        MalujPanel2(Panel2_Kartoteki, False)
    End Sub

    Private Sub Panel3_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3_Kartoteki.MouseEnter
        MalujPanel2(Panel3_Kartoteki, True)
    End Sub

    Private Sub Panel3_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3_Kartoteki.MouseLeave
        MalujPanel2(Panel3_Kartoteki, False)
    End Sub

    Private Sub Panel4_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel4_Kartoteki.MouseEnter
        MalujPanel2(Panel4_Kartoteki, True)
    End Sub

    Private Sub Panel4_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel4_Kartoteki.MouseLeave
        MalujPanel2(Panel4_Kartoteki, False)
    End Sub

    Private Sub Panel5_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel5_Kartoteki.MouseEnter
        MalujPanel2(Panel5_Kartoteki, True)
    End Sub

    Private Sub Panel5_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel5_Kartoteki.MouseLeave
        MalujPanel2(Panel5_Kartoteki, False)
    End Sub

    Private Sub Panel6_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel6_Kartoteki.MouseEnter
        MalujPanel2(Panel6_Kartoteki, True)
    End Sub

    Private Sub Panel6_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel6_Kartoteki.MouseLeave
        MalujPanel2(Panel6_Kartoteki, False)
    End Sub

    Private Sub Panel7_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel7_Kartoteki.MouseEnter
        MalujPanel2(Panel7_Kartoteki, True)
    End Sub

    Private Sub Panel7_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel7_Kartoteki.MouseLeave
        MalujPanel2(Panel7_Kartoteki, False)
    End Sub
    Private Sub Panel1_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1_Kartoteki.Click
        ' Panels 1 to 7 open Pojazdy, Kontrahenci, Osoby, Towary, Kategorie, Opony and Grupy, each
        ' with an empty sub-module argument. The picture box and both labels of each number repeat
        ' the same call further down.
        PokazModul("Pojazdy", "")
    End Sub

    Private Sub Panel2_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2_Kartoteki.Click
        PokazModul("Kontrahenci", "")
    End Sub

    Private Sub Panel3_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3_Kartoteki.Click
        PokazModul("Osoby", "")
    End Sub

    Private Sub Panel4_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel4_Kartoteki.Click
        PokazModul("Towary", "")
    End Sub
    Private Sub Panel5_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel5_Kartoteki.Click
        ' Tile 5 opens Kategorie through PokazModul, a different path from the TreeView1
        ' double-click, which opens a single category in its editor.
        PokazModul("Kategorie", "")
    End Sub
    Private Sub Panel6_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel6_Kartoteki.Click
        PokazModul("Opony", "")
    End Sub
    Private Sub Panel7_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel7_Kartoteki.Click
        PokazModul("Grupy", "")
    End Sub
#End Region


#Region "PictureBox Kartoteki"
    Private Sub PictureBox1_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1_Kartoteki.MouseEnter
        ' Each Kartoteki picture box highlights its parent-numbered panel. With the panel's own
        ' handlers, leaving the picture box back onto the panel calls MalujPanel2 with False and
        ' then with True.
        MalujPanel2(Panel1_Kartoteki, True)
    End Sub
    Private Sub PictureBox1_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1_Kartoteki.MouseLeave
        MalujPanel2(Panel1_Kartoteki, False)
    End Sub

    Private Sub PictureBox2_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2_Kartoteki.MouseEnter
        MalujPanel2(Panel2_Kartoteki, True)
    End Sub

    Private Sub PictureBox2_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2_Kartoteki.MouseLeave
        MalujPanel2(Panel2_Kartoteki, False)
    End Sub

    Private Sub PictureBox3_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3_Kartoteki.MouseEnter
        MalujPanel2(Panel3_Kartoteki, True)
    End Sub

    Private Sub PictureBox3_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3_Kartoteki.MouseLeave
        MalujPanel2(Panel3_Kartoteki, False)
    End Sub

    Private Sub PictureBox4_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4_Kartoteki.MouseEnter
        MalujPanel2(Panel4_Kartoteki, True)
    End Sub

    Private Sub PictureBox4_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4_Kartoteki.MouseLeave
        MalujPanel2(Panel4_Kartoteki, False)
    End Sub

    Private Sub PictureBox5_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5_Kartoteki.MouseEnter
        MalujPanel2(Panel5_Kartoteki, True)
    End Sub

    Private Sub PictureBox5_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5_Kartoteki.MouseLeave
        MalujPanel2(Panel5_Kartoteki, False)
    End Sub

    Private Sub PictureBox6_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox6_Kartoteki.MouseEnter
        MalujPanel2(Panel6_Kartoteki, True)
    End Sub

    Private Sub PictureBox6_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox6_Kartoteki.MouseLeave
        MalujPanel2(Panel6_Kartoteki, False)
    End Sub

    Private Sub PictureBox7_Kartoteki_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox7_Kartoteki.MouseEnter
        MalujPanel2(Panel7_Kartoteki, True)
    End Sub

    Private Sub PictureBox7_Kartoteki_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox7_Kartoteki.MouseLeave
        MalujPanel2(Panel7_Kartoteki, False)
    End Sub
#End Region

#Region "Label1 - Title"
    Private Sub Label1_Kartoteki_Title_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1_Kartoteki_Title.MouseEnter
        ' Title labels route hover to their tile's panel, like the picture boxes.
        MalujPanel2(Panel1_Kartoteki, True)
    End Sub

    Private Sub Label1_Kartoteki_Title_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1_Kartoteki_Title.MouseLeave
        MalujPanel2(Panel1_Kartoteki, False)
    End Sub

    Private Sub Label2_Kartoteki_Title_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2_Kartoteki_Title.MouseEnter
        MalujPanel2(Panel2_Kartoteki, True)
    End Sub

    Private Sub Label2_Kartoteki_Title_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2_Kartoteki_Title.MouseLeave
        MalujPanel2(Panel2_Kartoteki, False)
    End Sub

    Private Sub Label3_Kartoteki_Title_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3_Kartoteki_Title.MouseEnter
        MalujPanel2(Panel3_Kartoteki, True)
    End Sub

    Private Sub Label3_Kartoteki_Title_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3_Kartoteki_Title.MouseLeave
        MalujPanel2(Panel3_Kartoteki, False)
    End Sub

    Private Sub Label4_Kartoteki_Title_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4_Kartoteki_Title.MouseEnter
        MalujPanel2(Panel4_Kartoteki, True)
    End Sub

    Private Sub Label4_Kartoteki_Title_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4_Kartoteki_Title.MouseLeave
        MalujPanel2(Panel4_Kartoteki, False)
    End Sub

    Private Sub Label5_Kartoteki_Title_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5_Kartoteki_Title.MouseEnter
        MalujPanel2(Panel5_Kartoteki, True)
    End Sub

    Private Sub Label5_Kartoteki_Title_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5_Kartoteki_Title.MouseLeave
        MalujPanel2(Panel5_Kartoteki, False)
    End Sub

    Private Sub Label6_Kartoteki_Title_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6_Kartoteki_Title.MouseEnter
        MalujPanel2(Panel6_Kartoteki, True)
    End Sub

    Private Sub Label6_Kartoteki_Title_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6_Kartoteki_Title.MouseLeave
        MalujPanel2(Panel6_Kartoteki, False)
    End Sub

    Private Sub Label7_Kartoteki_Title_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7_Kartoteki_Title.MouseEnter
        MalujPanel2(Panel7_Kartoteki, True)
    End Sub

    Private Sub Label7_Kartoteki_Title_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7_Kartoteki_Title.MouseLeave
        MalujPanel2(Panel7_Kartoteki, False)
    End Sub
    '----------------------------------------------------------------
    Private Sub Label1_Kartoteki_Text_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1_Kartoteki_Text.MouseEnter
        ' Text labels do the same, so a tile has four controls calling MalujPanel2 with one panel.
        MalujPanel2(Panel1_Kartoteki, True)
    End Sub

    Private Sub Label1_Kartoteki_Text_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1_Kartoteki_Text.MouseLeave
        MalujPanel2(Panel1_Kartoteki, False)
    End Sub

    Private Sub Label2_Kartoteki_Text_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2_Kartoteki_Text.MouseEnter
        MalujPanel2(Panel2_Kartoteki, True)
    End Sub

    Private Sub Label2_Kartoteki_Text_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2_Kartoteki_Text.MouseLeave
        MalujPanel2(Panel2_Kartoteki, False)
    End Sub

    Private Sub Label3_Kartoteki_Text_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3_Kartoteki_Text.MouseEnter
        MalujPanel2(Panel3_Kartoteki, True)
    End Sub

    Private Sub Label3_Kartoteki_Text_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3_Kartoteki_Text.MouseLeave
        MalujPanel2(Panel3_Kartoteki, False)
    End Sub

    Private Sub Label4_Kartoteki_Text_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4_Kartoteki_Text.MouseEnter
        MalujPanel2(Panel4_Kartoteki, True)
    End Sub

    Private Sub Label4_Kartoteki_Text_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4_Kartoteki_Text.MouseLeave
        MalujPanel2(Panel4_Kartoteki, False)
    End Sub

    Private Sub Label5_Kartoteki_Text_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5_Kartoteki_Text.MouseEnter
        MalujPanel2(Panel5_Kartoteki, True)
    End Sub

    Private Sub Label5_Kartoteki_Text_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5_Kartoteki_Text.MouseLeave
        MalujPanel2(Panel5_Kartoteki, False)
    End Sub

    Private Sub Label6_Kartoteki_Text_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6_Kartoteki_Text.MouseEnter
        MalujPanel2(Panel6_Kartoteki, True)
    End Sub

    Private Sub Label6_Kartoteki_Text_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6_Kartoteki_Text.MouseLeave
        MalujPanel2(Panel6_Kartoteki, False)
    End Sub

    Private Sub Label7_Kartoteki_Text_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7_Kartoteki_Text.MouseEnter
        MalujPanel2(Panel7_Kartoteki, True)
    End Sub

    Private Sub Label7_Kartoteki_Text_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7_Kartoteki_Text.MouseLeave
        MalujPanel2(Panel7_Kartoteki, False)
    End Sub

    Private Sub PictureBox1_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1_Kartoteki.Click
        ' Clicks on the picture box, title label and text label of tile 1 call PokazModul with the
        ' same arguments as Panel1_Kartoteki_Click. Changing a tile's target means editing all
        ' four handlers.
        PokazModul("Pojazdy", "")
    End Sub

    Private Sub Label1_Kartoteki_Title_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1_Kartoteki_Title.Click
        PokazModul("Pojazdy", "")
    End Sub

    Private Sub Label1_Kartoteki_Text_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1_Kartoteki_Text.Click
        PokazModul("Pojazdy", "")
    End Sub
    Private Sub PictureBox2_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2_Kartoteki.Click
        ' Tile 2's three inner controls mirror Panel2_Kartoteki_Click and open Kontrahenci.
        PokazModul("Kontrahenci", "")
    End Sub

    Private Sub Label2_Kartoteki_Title_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2_Kartoteki_Title.Click
        PokazModul("Kontrahenci", "")
    End Sub

    Private Sub Label2_Kartoteki_Text_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2_Kartoteki_Text.Click
        PokazModul("Kontrahenci", "")
    End Sub

    Private Sub PictureBox3_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3_Kartoteki.Click
        PokazModul("Osoby", "")
    End Sub

    Private Sub Label3_Kartoteki_Title_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3_Kartoteki_Title.Click
        PokazModul("Osoby", "")
    End Sub

    Private Sub Label3_Kartoteki_Text_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3_Kartoteki_Text.Click
        PokazModul("Osoby", "")
    End Sub
    Private Sub PictureBox4_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4_Kartoteki.Click
        PokazModul("Towary", "")
    End Sub

    Private Sub Label4_Kartoteki_Title_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4_Kartoteki_Title.Click
        PokazModul("Towary", "")
    End Sub

    Private Sub Label4_Kartoteki_Text_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4_Kartoteki_Text.Click
        PokazModul("Towary", "")
    End Sub
    Private Sub PictureBox5_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5_Kartoteki.Click
        ' Tile 5's inner controls open Kategorie, matching Panel5_Kartoteki_Click.
        PokazModul("Kategorie", "")
    End Sub

    Private Sub Label5_Kartoteki_Title_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5_Kartoteki_Title.Click
        PokazModul("Kategorie", "")
    End Sub

    Private Sub Label5_Kartoteki_Text_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5_Kartoteki_Text.Click
        PokazModul("Kategorie", "")
    End Sub

    Private Sub PictureBox6_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox6_Kartoteki.Click
        PokazModul("Opony", "")
    End Sub

    Private Sub Label6_Kartoteki_Title_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6_Kartoteki_Title.Click
        PokazModul("Opony", "")
    End Sub

    Private Sub Label6_Kartoteki_Text_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6_Kartoteki_Text.Click
        PokazModul("Opony", "")
    End Sub
    Private Sub PictureBox7_Kartoteki_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox7_Kartoteki.Click
        ' Tile 7's inner controls open Grupy, matching Panel7_Kartoteki_Click.
        PokazModul("Grupy", "")
    End Sub

    Private Sub Label7_Kartoteki_Title_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7_Kartoteki_Title.Click
        PokazModul("Grupy", "")
    End Sub

    Private Sub Label7_Kartoteki_Text_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7_Kartoteki_Text.Click
        PokazModul("Grupy", "")
    End Sub
#End Region

#Region "PictureBox1 Stat"
    Private Sub btnStat_ExportPNG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStat_ExportPNG.Click
        ' Exports whatever Chart1 shows at the time of the click, named after lblTop's current
        ' caption as described in Export2PNG.
        Export2PNG()
    End Sub

    '-----------------------------------------

    '-----------------------------------------
    Private Sub Panel1_Stat_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1_Stat.MouseEnter
        ' Stat tile 1 mirrors the Kartoteki tiles: the panel, the picture box, the title label and
        ' the text label all pass Panel1_Stat to MalujPanel2.
        MalujPanel2(Panel1_Stat, True)
    End Sub
    Private Sub PictureBox1_Stat_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1_Stat.MouseEnter
        MalujPanel2(Panel1_Stat, True)
    End Sub
    Private Sub Label1_Stat_Title_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1_Stat_Title.MouseEnter
        MalujPanel2(Panel1_Stat, True)
    End Sub
    Private Sub Label1_Stat_Text_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1_Stat_Text.MouseEnter
        MalujPanel2(Panel1_Stat, True)
    End Sub

    '-----------------------------------------
    Private Sub Panel1_Stat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1_Stat.MouseLeave
        ' The leave handlers of the same four controls pass False for Panel1_Stat.
        MalujPanel2(Panel1_Stat, False)
    End Sub
    Private Sub PictureBox1_Stat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1_Stat.MouseLeave
        MalujPanel2(Panel1_Stat, False)
    End Sub
    Private Sub Label1_Stat_Title_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1_Stat_Title.MouseLeave
        MalujPanel2(Panel1_Stat, False)
    End Sub
    Private Sub Label1_Stat_Text_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1_Stat_Text.MouseLeave
        MalujPanel2(Panel1_Stat, False)
    End Sub

    '-----------------------------------------
    Private Sub Panel1_Stat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1_Stat.Click
        ' Stat tiles open the Statystyki module with a sub-module name: Tankowanie here, then
        ' Spalanie, Koszty and Pojazdy for tiles 2 to 4. All four controls of a tile make the same
        ' call.
        PokazModul("Statystyki", "Tankowanie")
    End Sub
    Private Sub PictureBox1_Stat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1_Stat.Click
        PokazModul("Statystyki", "Tankowanie")
    End Sub
    Private Sub Label1_Stat_Title_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1_Stat_Title.Click
        PokazModul("Statystyki", "Tankowanie")
    End Sub
    Private Sub Label1_Stat_Text_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1_Stat_Text.Click
        PokazModul("Statystyki", "Tankowanie")
    End Sub
#End Region


#Region "PictureBox2 Stat"
    Private Sub Panel2_Stat_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2_Stat.MouseEnter
        ' Stat tile 2 highlights Panel2_Stat from any of its four controls.
        MalujPanel2(Panel2_Stat, True)
    End Sub
    Private Sub PictureBox2_Stat_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2_Stat.MouseEnter
        MalujPanel2(Panel2_Stat, True)
    End Sub
    Private Sub Label2_Stat_Title_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2_Stat_Title.MouseEnter
        MalujPanel2(Panel2_Stat, True)
    End Sub
    Private Sub Label2_Stat_Text_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2_Stat_Text.MouseEnter
        MalujPanel2(Panel2_Stat, True)
    End Sub

    '-----------------------------------------
    Private Sub Panel2_Stat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2_Stat.MouseLeave
        MalujPanel2(Panel2_Stat, False)
    End Sub
    Private Sub PictureBox2_Stat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2_Stat.MouseLeave
        MalujPanel2(Panel2_Stat, False)
    End Sub
    Private Sub Label2_Stat_Title_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2_Stat_Title.MouseLeave
        MalujPanel2(Panel2_Stat, False)
    End Sub
    Private Sub Label2_Stat_Text_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2_Stat_Text.MouseLeave
        MalujPanel2(Panel2_Stat, False)
    End Sub

    '-----------------------------------------
    Private Sub Panel2_Stat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2_Stat.Click
        ' Spalanie is passed as the sub-module from the panel, the picture box and both labels of
        ' tile 2.
        PokazModul("Statystyki", "Spalanie")

    End Sub
    Private Sub PictureBox2_Stat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox2_Stat.Click
        PokazModul("Statystyki", "Spalanie")

    End Sub
    Private Sub Label2_Stat_Title_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2_Stat_Title.Click
        PokazModul("Statystyki", "Spalanie")

    End Sub
    Private Sub Label2_Stat_Text_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2_Stat_Text.Click
        PokazModul("Statystyki", "Spalanie")

    End Sub

#End Region

#Region "PictureBox3 Stat"
    Private Sub Panel3_Stat_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3_Stat.MouseEnter
        ' Stat tile 3 highlights Panel3_Stat from any of its four controls.
        MalujPanel2(Panel3_Stat, True)
    End Sub
    Private Sub PictureBox3_Stat_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3_Stat.MouseEnter
        MalujPanel2(Panel3_Stat, True)
    End Sub
    Private Sub Label3_Stat_Title_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3_Stat_Title.MouseEnter
        MalujPanel2(Panel3_Stat, True)
    End Sub
    Private Sub Label3_Stat_Text_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3_Stat_Text.MouseEnter
        MalujPanel2(Panel3_Stat, True)
    End Sub

    '-----------------------------------------
    Private Sub Panel3_Stat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3_Stat.MouseLeave
        MalujPanel2(Panel3_Stat, False)
    End Sub
    Private Sub PictureBox3_Stat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3_Stat.MouseLeave
        MalujPanel2(Panel3_Stat, False)
    End Sub
    Private Sub Label3_Stat_Title_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3_Stat_Title.MouseLeave
        MalujPanel2(Panel3_Stat, False)
    End Sub
    Private Sub Label3_Stat_Text_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3_Stat_Text.MouseLeave
        MalujPanel2(Panel3_Stat, False)
    End Sub

    '-----------------------------------------
    Private Sub Panel3_Stat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3_Stat.Click
        ' Tile 3 opens Statystyki with the Koszty sub-module.
        PokazModul("Statystyki", "Koszty")
    End Sub
    Private Sub PictureBox3_Stat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox3_Stat.Click
        PokazModul("Statystyki", "Koszty")
    End Sub
    Private Sub Label3_Stat_Title_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3_Stat_Title.Click
        PokazModul("Statystyki", "Koszty")
    End Sub
    Private Sub Label3_Stat_Text_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3_Stat_Text.Click
        PokazModul("Statystyki", "Koszty")
    End Sub

#End Region

#Region "PictureBox4 Stat"
    Private Sub Panel4_Stat_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel4_Stat.MouseEnter
        ' Stat tile 4 highlights Panel4_Stat from any of its four controls.
        MalujPanel2(Panel4_Stat, True)
    End Sub
    Private Sub PictureBox4_Stat_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4_Stat.MouseEnter
        MalujPanel2(Panel4_Stat, True)
    End Sub
    Private Sub Label4_Stat_Title_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4_Stat_Title.MouseEnter
        MalujPanel2(Panel4_Stat, True)
    End Sub
    Private Sub Label4_Stat_Text_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4_Stat_Text.MouseEnter
        MalujPanel2(Panel4_Stat, True)
    End Sub

    '-----------------------------------------
    Private Sub Panel4_Stat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel4_Stat.MouseLeave
        MalujPanel2(Panel4_Stat, False)
    End Sub
    Private Sub PictureBox4_Stat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4_Stat.MouseLeave
        MalujPanel2(Panel4_Stat, False)
    End Sub
    Private Sub Label4_Stat_Title_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4_Stat_Title.MouseLeave
        MalujPanel2(Panel4_Stat, False)
    End Sub
    Private Sub Label4_Stat_Text_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4_Stat_Text.MouseLeave
        MalujPanel2(Panel4_Stat, False)
    End Sub

    '-----------------------------------------
    Private Sub Panel4_Stat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel4_Stat.Click
        ' Tile 4 opens Statystyki with the Pojazdy sub-module.
        PokazModul("Statystyki", "Pojazdy")
    End Sub
    Private Sub PictureBox4_Stat_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox4_Stat.Click
        PokazModul("Statystyki", "Pojazdy")
    End Sub
    Private Sub Label4_Stat_Title_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4_Stat_Title.Click
        PokazModul("Statystyki", "Pojazdy")
    End Sub
    Private Sub Label4_Stat_Text_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4_Stat_Text.Click
        PokazModul("Statystyki", "Pojazdy")
    End Sub
#End Region

#Region "PictureBox5 Stat"
    Private Sub Panel5_Stat_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel5_Stat.MouseEnter
        ' Stat tile 5 routes hover from its panel and picture box to Panel5_Stat in the same way.
        MalujPanel2(Panel5_Stat, True)
    End Sub
    Private Sub PictureBox5_Stat_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5_Stat.MouseEnter
        MalujPanel2(Panel5_Stat, True)
    End Sub
    Private Sub Label5_Stat_Title_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5_Stat_Title.MouseEnter
        MalujPanel2(Panel5_Stat, True)
    End Sub
    Private Sub Label5_Stat_Text_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5_Stat_Text.MouseEnter
        MalujPanel2(Panel5_Stat, True)
    End Sub

    '-----------------------------------------
    Private Sub Panel5_Stat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel5_Stat.MouseLeave
        ' Leaving either control of tile 5 calls MalujPanel2 with False for Panel5_Stat.
        MalujPanel2(Panel5_Stat, False)
    End Sub
    Private Sub PictureBox5_Stat_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox5_Stat.MouseLeave
        MalujPanel2(Panel5_Stat, False)
    End Sub

#End Region


End Class
