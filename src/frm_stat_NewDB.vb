' Runs a wizard that creates a new database file and makes it the application's current database.
' The Krok field drives the wizard: Next checks the current step with SprawdzKrok, then increments
' Krok and calls WykonajKrok, while Back decrements it and calls WykonajKrok again. Steps 1 to 3
' each show one panel. Step 4 shows no panel; it writes the file from embedded resource bytes,
' optionally adds a desktop shortcut, opens the main form, stores the path in the config file and
' closes the wizard.
Imports System.Reflection
Imports System.Configuration
Imports System.Xml

Public Class frm_stat_NewDB


    ''' <summary>
    ''' Current wizard step, from 1 to 4; set to 1 on load and changed only by the Back and Next
    ''' buttons or by a cancelled overwrite.
    ''' </summary>
    Private Krok As Integer
    ''' <summary>
    ''' Funkcja zapisuje plik z resources na dysk
    ''' </summary>
    ''' <param name="FilePath">Ścieżka gdzie ma zostać zapisany plik</param>
    ''' <param name="File">Plik z resources</param>
    Public Sub SaveFromResources(ByVal FilePath As String, ByVal File As Object)
        ' The Object argument is converted to a byte array here, so callers pass byte-array
        ' resources such as DaneDemo or DanePuste.
        Dim Bajty As Byte() = File
        ' Passing False for append replaces any existing file, which step 3 has already asked the
        ' user to confirm.
        My.Computer.FileSystem.WriteAllBytes(FilePath, Bajty, False)
    End Sub

    ''' <summary>
    ''' Funkcja tworzy skrót do pliku
    ''' </summary>
    ''' <param name="TargetPath">Ścieżka pliku do którego jest utwarzany skrót</param>
    ''' <param name="ShortCutPath">Ścieżka głowna do zapisania skrótuVB</param>
    ''' <param name="ShortCutname">Nazwa pliku do utworzenia</param>
    ''' <param name="WorkPath">Ścieżka programu</param>
    ''' <param name="Window_Style">Styl okna</param>
    ''' <param name="IconNum">Numer ikony z pliku</param>
    Public Sub Create_ShortCut(ByVal TargetPath As String, ByVal ShortCutPath As String, _
              ByVal ShortCutname As String, _
              Optional ByVal WorkPath As String = "C:\", _
              Optional ByVal Window_Style As Integer = 0, _
              Optional ByVal IconNum As Integer = 0)
        Dim MyShell, MyShortcut
        MyShell = CreateObject("WScript.Shell")
        ' ShortCutPath arrives as a special folder name such as "Desktop" and is replaced by that
        ' folder's real path before the .lnk path is built.
        ShortCutPath = MyShell.SpecialFolders(ShortCutPath)
        MyShortcut = MyShell.CreateShortcut(ShortCutPath & "\" & ShortCutname & ".lnk")
        MyShortcut.TargetPath = TargetPath
        MyShortcut.WorkingDirectory = WorkPath
        MyShortcut.WindowStyle = Window_Style
        ' The icon comes from this application's own executable at index IconNum, not from the
        ' target file.
        MyShortcut.IconLocation = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe," & IconNum
        MyShortcut.Save()
    End Sub

    ''' <summary>
    ''' Funkcja zapisuje wpsis o bazie do pliku ustawiebź
    ''' </summary>
    ''' <param name="sciezka">Ścieżka do bazy</param>
    Private Sub ZapiszUstawienia(ByVal sciezka)
        ' The settings file is the running assembly's path with ".config" appended.
        Dim configFile As String = Assembly.GetExecutingAssembly().Location & ".config"
        Dim ConfigDoc As New XmlDocument
        ConfigDoc.Load(configFile)
        ' This assumes the value is the node's second attribute, after key; if no SciezkaBazy
        ' entry exists, SelectSingleNode returns Nothing and this line throws.
        ConfigDoc.SelectSingleNode("//appSettings/add[@key='SciezkaBazy']").Attributes(1).Value = sciezka
        ConfigDoc.Save(configFile)
        ' Refreshing the section and reloading My.Settings makes later reads see the new path
        ' instead of cached values.
        ConfigurationManager.RefreshSection("appSettings")
        My.Settings.Reload()
    End Sub

    ''' <summary>
    ''' Funkcja ukrywa wszystkie panele
    ''' </summary>
    Private Sub UkryjPanele()
        ' Each panel is docked to fill, so whichever panel is made visible takes the whole content
        ' area.
        Panel1.Visible = False
        Panel1.Dock = DockStyle.Fill

        Panel2.Visible = False
        Panel2.Dock = DockStyle.Fill

        Panel3.Visible = False
        Panel3.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Funkcja wyświetla odpowiedni krok kreatora
    ''' </summary>
    Private Sub WykonajKrok()
        Dim Sciezka As String

        Select Case Krok
            Case 1
                UkryjPanele()
                Panel1.Visible = True
                btnWstecz.Enabled = False
                btnDalej.Text = "Dalej >"

            Case 2
                UkryjPanele()
                Panel2.Visible = True
                btnWstecz.Enabled = True
                btnDalej.Text = "Dalej >"
                ' The name box is reset every time step 2 is entered, including when the user goes
                ' Back from step 3, so a typed name is lost.
                If chkDemo.Checked Then
                    txtNazwaBazy.Text = "Demo Moje pojazdy"
                Else
                    txtNazwaBazy.Text = "Moje pojazdy"
                End If
            Case 3
                ' For example, a path of "C:\Docs\AutoStat" and a name of "Moje pojazdy" give
                ' "C:\Docs\AutoStat\Moje pojazdy.stat".
                Sciezka = txtPath.Text & "\" & txtNazwaBazy.Text & ".stat"
                If IO.File.Exists(Sciezka) Then
                    If MsgBox("Plik " & Sciezka & " już istnieje." & vbCrLf & "Czy chcesz go nadpisać", MsgBoxStyle.Critical + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
                        ' On Cancel, Krok returns to 2 and the panels are left unchanged, so the
                        ' wizard stays on step 2.
                        Krok = Krok - 1
                        Exit Sub
                    End If
                End If
                UkryjPanele()
                Panel3.Visible = True
                btnWstecz.Enabled = True
                btnDalej.Text = "Utwórz"
            ' Step 4 is reached by pressing "Utwórz" on step 3.
            Case 4
                Panel3.Visible = True
                btnWstecz.Enabled = True
                btnDalej.Text = "Utwórz"

                'Tworzenie folderu docelowego
                If Not IO.Directory.Exists(txtPath.Text) Then
                    IO.Directory.CreateDirectory(txtPath.Text)
                End If

                'Tworzene bazy danych
                Sciezka = txtPath.Text & "\" & txtNazwaBazy.Text & ".stat"
                If chkDemo.Checked Then
                    SaveFromResources(Sciezka, My.Resources.DaneDemo)
                Else
                    SaveFromResources(Sciezka, My.Resources.DanePuste)
                End If

                'TworzeniaSkrótu
                If chkDodajSkrot.Checked Then
                    Dim ShortCutName As String = IO.Path.GetFileNameWithoutExtension(Sciezka)
                    Create_ShortCut(Sciezka, "Desktop", ShortCutName)
                End If

                'Podpięcie zależnosci
                SciezkaBazy = Sciezka
                With My.Forms.frmMain
                    .LoadData()
                    .Show()
                End With
                ' The path is written to the config file only after the main form is shown.
                ZapiszUstawienia(Sciezka)
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Only step 2 is validated. Both fields are checked before returning, so an empty name and an
    ''' empty path are both highlighted at once; the yellow colour is not cleared here.
    ''' </summary>
    Private Function SprawdzKrok() As Boolean
        Dim ret As Boolean = True
        Select Case Krok
            Case 1
            Case 2
                If txtNazwaBazy.Text = "" Then
                    txtNazwaBazy.BackColor = Color.Yellow
                    ret = False
                End If

                If txtPath.Text = "" Then
                    txtPath.BackColor = Color.Yellow
                    ret = False
                End If

        End Select
        Return ret
    End Function

    Private Sub frm_stat_NewDB_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        txtPath.Text = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\AutoStat"
        chkDodajSkrot.Checked = True
        chkPusta.Checked = True
        ' Setting Krok before WykonajKrok makes the wizard open on the first panel.
        Krok = 1
        WykonajKrok()
    End Sub

    Private Sub btnAnuluj_Click(sender As System.Object, e As System.EventArgs) Handles btnAnuluj.Click
        Me.Close()
    End Sub

    Private Sub btnPrzegladaj_Click(sender As System.Object, e As System.EventArgs) Handles btnPrzegladaj.Click
        ' Choosing an existing database hands over to the search form and ends this wizard.
        frm_Stat_SzukajBazy.Show()
        Me.Close()

    End Sub

    Private Sub btnWstecz_Click(sender As System.Object, e As System.EventArgs) Handles btnWstecz.Click
        Krok = Krok - 1
        WykonajKrok()
    End Sub

    Private Sub btnDalej_Click(sender As System.Object, e As System.EventArgs) Handles btnDalej.Click
        ' Krok advances only when the current step passes validation, so step 3 cannot be reached
        ' with an empty name or path.
        If SprawdzKrok() Then
            Krok = Krok + 1
            WykonajKrok()
        Else
            MsgBox("Nie podałeś wymaganych informacji", MsgBoxStyle.Information)
        End If


    End Sub

    Private Sub btnWybierzSciezke_Click(sender As System.Object, e As System.EventArgs) Handles btnWybierzSciezke.Click
        ' An empty path box makes the folder dialog start in My Documents.
        If txtPath.Text = "" Then
            FolderBrowser.SelectedPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        Else
            FolderBrowser.SelectedPath = txtPath.Text
        End If
        If FolderBrowser.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtPath.Text = FolderBrowser.SelectedPath
        End If
    End Sub

    Private Sub chkPusta_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPusta.CheckedChanged
        ' This handler and the next one make the two boxes exclusive. Unchecking one does not
        ' check the other, so both can be clear, and step 4 then writes the empty resource.
        If chkPusta.Checked Then
            chkDemo.Checked = False
        End If
    End Sub

    Private Sub chkDemo_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkDemo.CheckedChanged
        If chkDemo.Checked Then
            chkPusta.Checked = False
        End If
    End Sub
End Class
