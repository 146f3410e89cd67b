' Lets the user choose a data file and confirm it. On OK the path goes into SciezkaBazy, the main
' form loads and shows its data, and the path is written into the application's config file so it
' is kept. Browsing fills the path box from an open-file dialog. The other buttons open the
' new-database form or just close.
Imports System.Xml
Imports System.Configuration
Public Class frm_Stat_SzukajBazy

    Private Sub ZapiszUstawienia()
        Dim xmlDoc As XmlDocument
        Dim sFullSpec As String = Reflection.Assembly.GetExecutingAssembly().Location + ".config"
        xmlDoc = New XmlDocument
        xmlDoc.Load(sFullSpec)
        ' Attributes(1) is the add element's second attribute, so this relies on key being written
        ' before value.
        xmlDoc.SelectSingleNode("//appSettings/add[@key='SciezkaBazy']").Attributes(1).Value = txtPath.Text
        xmlDoc.Save(sFullSpec)
        ' Refreshing the section and reloading settings let later reads in this run see the new
        ' path instead of cached values.
        ConfigurationManager.RefreshSection("appSettings")
        My.Settings.Reload()
    End Sub

    Private Sub btnNowy_Click(sender As Object, e As EventArgs) Handles btnNowy.Click
        frm_stat_NewDB.Show()
        Me.Close()
    End Sub

    Private Sub btnAnuluj_Click(sender As Object, e As EventArgs) Handles btnAnuluj.Click
        Me.Close()
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        If txtPath.Text = "" Then
            MsgBox("Wybierz plik aby kontynuować", MsgBoxStyle.Information, Nothing)
        Else
            SciezkaBazy = txtPath.Text

            frmMain.LoadData()
            frmMain.Show()
            ZapiszUstawienia()
            Me.Close()
        End If

    End Sub

    Private Sub btnPrzegladaj_Click(sender As Object, e As EventArgs) Handles btnPrzegladaj.Click
        OpenFD.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        OpenFD.Title = "Wybierz plik z danymi"
        OpenFD.Filter = "Plik danych AutoStat|*.stat|Wszystkie pliki|*.*"
        Dim PodajNazwe As String, Wynik As Integer
        PodajNazwe = OpenFD.FileName
        Wynik = OpenFD.ShowDialog
        If Wynik = Windows.Forms.DialogResult.Cancel Then
            MsgBox("Nie wybrano pliku z danymi")
            Exit Sub
        Else
            PodajNazwe = OpenFD.FileName
            txtPath.Text = PodajNazwe
        End If
    End Sub
End Class
