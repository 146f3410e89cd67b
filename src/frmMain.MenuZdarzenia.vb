' Event handlers for the main form. They route clicks from the statistics tile, the main menu and
' the Modul_ context items to PokazModul, and "add" items to MenuRadio. Other handlers open
' secondary forms, pick a data file and then call LoadData, and switch the chart type of every
' series in Chart1. A closing guard keeps the main form open while any other form is still open.
Imports System.Data.OleDb
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Modul Stratistyka panel"
    'Modul Stratistyka panel
    '  -Events
    Private Sub Label5_Stat_Title_MouseLeave(sender As Object, e As System.EventArgs) Handles Label5_Stat_Title.MouseLeave
        ' The handler passes the containing Panel5_Stat to MalujPanel2, not the label itself.
        ' Leaving either label therefore has the same effect as leaving the panel.
        MalujPanel2(Me.Panel5_Stat, False)
    End Sub
    Private Sub Label5_Stat_Text_MouseLeave(sender As Object, e As System.EventArgs) Handles Label5_Stat_Text.MouseLeave
        MalujPanel2(Me.Panel5_Stat, False)
    End Sub
    '   --Click
    Private Sub Panel5_Stat_Click(sender As System.Object, e As System.EventArgs) Handles Panel5_Stat.Click
        ' The panel, its picture and both labels all call PokazModul with the same two arguments.
        ' A click anywhere on the tile opens the same view, so a change to the target must be made
        ' in all four handlers.
        PokazModul("Statystyki", "Kierowcy")
    End Sub
    Private Sub PictureBox5_Stat_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox5_Stat.Click
        PokazModul("Statystyki", "Kierowcy")
    End Sub
    Private Sub Label5_Stat_Title_Click(sender As System.Object, e As System.EventArgs) Handles Label5_Stat_Title.Click
        PokazModul("Statystyki", "Kierowcy")
    End Sub
    Private Sub Label5_Stat_Text_Click(sender As System.Object, e As System.EventArgs) Handles Label5_Stat_Text.Click
        PokazModul("Statystyki", "Kierowcy")
    End Sub
#End Region

#Region "Menu"
    Private Sub WybierzPlikDanych()
        'Procedura wybierająca plik z danymi
        OpenFD.InitialDirectory = "C:\"
        OpenFD.Title = "Wybierz plik z danymi"
        ' The filter has two entries separated by pipes, and the Access entry is the default.
        OpenFD.Filter = "Baza Microsoft Access|*.mdb|Plik danych AutoStat|*.stat"
        Dim wynik As Integer
        Dim Plik As String

        Plik = OpenFD.FileName
        ' ShowDialog returns a DialogResult, which is stored here as an Integer. Only Cancel is
        ' treated as a refusal, so any other result counts as a chosen file.
        wynik = OpenFD.ShowDialog

        If wynik = Windows.Forms.DialogResult.Cancel Then
            ' On cancel SciezkaBazy keeps its previous value and LoadData is not called.
            MsgBox("Nie wybrano pliku z danymi")
        Else
            ' The path is read again after the dialog closes. The earlier read of FileName happens
            ' before the user picks anything.
            Plik = OpenFD.FileName

            ' SciezkaBazy is assigned before LoadData runs, so LoadData always runs after the new
            ' path is stored.
            SciezkaBazy = Plik
            LoadData()
        End If
    End Sub
    'Menu - Events
    '  -- Menu Modułu
    Private Sub Menu_Start_Click(sender As System.Object, e As System.EventArgs) Handles Menu_Start.Click
        ' Each menu item passes only a module title to PokazModul. The Modul_ handlers below
        ' repeat these same titles, so a renamed module must be changed in both places.
        PokazModul("Strona główna", "")
    End Sub
    Private Sub Menu_Koszty_Click(sender As System.Object, e As System.EventArgs) Handles Menu_Koszty.Click
        PokazModul("Koszty", "")
    End Sub
    Private Sub Menu_Przypomnienia_Click(sender As System.Object, e As System.EventArgs) Handles Menu_Przypomnienia.Click
        PokazModul("Przypomnienia", "")
    End Sub
    Private Sub Menu_ZmianyOpon_Click(sender As System.Object, e As System.EventArgs) Handles Menu_ZmianyOpon.Click
        PokazModul("Zmiany opon", "")
    End Sub
    Private Sub Menu_Kartoteki_Click(sender As System.Object, e As System.EventArgs) Handles Menu_Kartoteki.Click
        PokazModul("Kartoteki", "")
    End Sub
    Private Sub Menu_Statystyka_Click(sender As System.Object, e As System.EventArgs) Handles Menu_Statystyka.Click
        PokazModul("Statystyki", "")
    End Sub
    '   --End modułu

    '  -- Menu-Plik
    Private Sub NowyPlikDanychToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Plik_NowyPlikDanychToolStripMenuItem.Click
        ' Show opens the form without blocking, so the main form stays usable while it is open.
        frm_stat_NewDB.Show()
    End Sub
    Private Sub WybierzPlikDanychToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Plik_WybierzPlikDanychToolStripMenuItem.Click
        frm_Stat_SzukajBazy.Show()
    End Sub
    Private Sub ZakończToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Plik_ZakończToolStripMenuItem.Click
        ' Application.Exit raises FormClosing on open forms, so the guard in frmMain_FormClosing
        ' can still stop the exit while other windows are open.
        Application.Exit()
    End Sub
    '   --end Menu-Plik

    ' --Pomoc Menu
    Private Sub OProgramieToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Pomoc_OProgramieToolStripMenuItem.Click
        frm_Stat_About.Show()
    End Sub

    '   --End pomoc menu

    ' --Dodaj do modułu...
    'Koszty
    Private Sub Dodaj_TankowanieToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Dodaj_TankowanieToolStripMenuItem.Click
        ' MenuRadio takes a module name and a code passed as a string. Koszty uses three codes
        ' here, and every other module uses one.
        MenuRadio("Koszty", "1")
    End Sub
    Private Sub Dodaj_SerwisowanieToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Dodaj_SerwisowanieToolStripMenuItem.Click
        MenuRadio("Koszty", "2")
    End Sub
    Private Sub Plik_KosztToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Plik_KosztToolStripMenuItem.Click
        MenuRadio("Koszty", "3")
    End Sub
    'Przypomnienia
    Private Sub Dodaj_PrzypomnienieToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Dodaj_PrzypomnienieToolStripMenuItem.Click
        MenuRadio("Przypomnienia", "1")
    End Sub
    'Zmiany opon
    Private Sub Dodaj_ZmianęOponToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Dodaj_ZmianęOponToolStripMenuItem.Click
        MenuRadio("Zmiany opon", "1")
    End Sub
    'Kartoteki
    Private Sub Dodaj_PojazdToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles Dodaj_PojazdToolStripMenuItem1.Click
        ' The names passed here are Pojazdy, Kontrahenci and Osoby, not Kartoteki, even though
        ' these items sit under the Kartoteki group.
        MenuRadio("Pojazdy", "1")
    End Sub
    Private Sub Dodaj_KontrahentaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Dodaj_KontrahentaToolStripMenuItem.Click
        MenuRadio("Kontrahenci", "1")
    End Sub
    Private Sub Dodaj_OsobęToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Dodaj_OsobęToolStripMenuItem.Click
        MenuRadio("Osoby", "1")
    End Sub
    '   --End Dodaj do modułu
    ' --End Menu

    '   'Toolboxtip - Edit
    '   -- Module
    Private Sub Modul_StronaGłównaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Modul_StronaGłównaToolStripMenuItem.Click
        PokazModul("Strona główna", "")
    End Sub
    Private Sub Modul_KosztyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Modul_KosztyToolStripMenuItem.Click
        PokazModul("Koszty", "")
    End Sub
    Private Sub Modul_PrzypomnieniaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Modul_PrzypomnieniaToolStripMenuItem.Click
        PokazModul("Przypomnienia", "")
    End Sub
    Private Sub Modul_ZmianyOponToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Modul_ZmianyOponToolStripMenuItem.Click
        PokazModul("Zmiany opon", "")
    End Sub
    Private Sub Modul_KartotekiToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Modul_KartotekiToolStripMenuItem.Click
        PokazModul("Kartoteki", "")
    End Sub
    Private Sub Modul_StatystykaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles Modul_StatystykaToolStripMenuItem.Click
        PokazModul("Statystyki", "")
    End Sub
    '   --End Module
#End Region


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs)

        frmKoszty.Show()

    End Sub


    ''' <summary>
    ''' The loop starts at index 1, so the first column keeps its width. With one or zero columns
    ''' the loop body never runs.
    ''' </summary>
    Private Sub Button1_Click_1(sender As System.Object, e As System.EventArgs)
        Dim i As Integer

        For i = 1 To ListView1.Columns.Count - 1
            ListView1.Columns.Item(i).Width = 100
        Next
    End Sub
    '   ------

#Region "stat wykresy"
    '   --- Events
    Private Sub btnWykresy_Pie_Click(sender As System.Object, e As System.EventArgs) Handles btnWykresy_Pie.Click
        Dim i As Integer
        ' The new chart type is applied to every series in turn. With no series the loop does
        ' nothing and the chart is left as it was.
        For i = 0 To Chart1.Series.Count - 1
            Chart1.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Pie
        Next
    End Sub
    Private Sub btnWykresy_Column_Click(sender As System.Object, e As System.EventArgs) Handles btnWykresy_Column.Click
        Dim i As Integer
        For i = 0 To Chart1.Series.Count - 1
            Chart1.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Column
        Next
    End Sub
    Private Sub btnWykresy_Line_Click(sender As System.Object, e As System.EventArgs) Handles btnWykresy_Line.Click
        Dim i As Integer
        For i = 0 To Chart1.Series.Count - 1
            Chart1.Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Line
        Next
    End Sub
    '   ----

#End Region


    '
    '   frmMain - frmMe.FormClosing
    '
    '
    Private Sub frmMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' OpenForms includes this form too, so a count above 1 means at least one other form is
        ' still open.
        If My.Application.OpenForms.Count > 1 Then
            MsgBox("Zamknij wszystkie otwarte okna, aby zamknąć AutoStat", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Zakmnij wszystkie okna")
            ' The MsgBox result is not read, so closing is cancelled whichever button the user
            ' presses.
            e.Cancel = True
        End If
    End Sub

End Class
