' Runs the vehicle record form: loading it, checking and saving the vehicle, and managing the
' vehicle's documents (ListView1) and insurance policies (ListView2). On load, the combo boxes are
' filled and the form initialised before both lists are built. Adding or editing groups, fuel
' items, documents and policies opens other forms through their default instances, passing a
' DataSet from clsData.DataModule and a flag that is True for a new record. Deletes run
' parameterised OLE DB commands on their own connection and then rebuild a list. Errors other than
' a missing selection go to a freshly created clsLogFile.DataModule.
Imports System.Data.OleDb

Partial Public Class frm_Kartoteki_Pojazdy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds ListView2 from the policies of the vehicle in Pojazd_IdTextBox, newest end date
    ''' first. tblKontakty is joined twice under two aliases, so the insurer and the agent short
    ''' names both come from it. The first column holds Polisa_Id at zero width, so it is hidden,
    ''' yet edit and delete read it through SelectedItems(0).Text.
    ''' </summary>
    Public Sub LVPolisy()
        Dim dsPolisy As New DataSet
        Dim dc As DataColumnCollection
        Dim cnn As OleDbConnection
        Dim da As OleDbDataAdapter

        Try
            cnn = clsData.DataModule.GetConnection
            cnn.Open()

            Dim lvItem As ListViewItem
            Dim i As Integer
            Dim j As Integer
            Dim PojId As String
            Dim sql As String
            Dim strID As String
            Dim oListView As Object
            Dim strWartosc As String

            ' Held as Object, so the ListView members below are bound at run time.
            oListView = ListView2
            oListView.Clear()
            oListView.View = View.Details
            oListView.GridLines = True

            PojId = Pojazd_IdTextBox.Text
            ' OLE DB placeholders are positional, so the single ? binds to the one parameter added
            ' below. The two string parts join with no space, putting ORDER BY right after the
            ' closing parenthesis.
            sql = "SELECT tblPolisy.Polisa_Id, tblKontakty.Kntkt_NazwaKrotka AS Ubezpoeczyciel, tblKontakty_1.Kntkt_NazwaKrotka AS Agent, tblPolisy.Polisa_WaznaOd, tblPolisy.Polisa_WaznaDo, tblPolisy.Polisa_OC_Stawka, tblPolisy.Polisa_AC_Stawka, tblPolisy.Polisa_NNW_Stawka FROM (tblPolisy LEFT JOIN tblKontakty ON tblPolisy.Polisa_Ubezpieczyciel = tblKontakty.Kontakt_Id) LEFT JOIN tblKontakty AS tblKontakty_1 ON tblPolisy.Polisa_Agent = tblKontakty_1.Kontakt_Id WHERE (((tblPolisy.Pojazd_Id)=?))" & "ORDER BY tblPolisy.Polisa_WaznaDo DESC;"

            ' Headers follow the SELECT order, so the subitem added for field j lands under header
            ' j.
            oListView.Columns.Add("Id", 0, HorizontalAlignment.Right)
            oListView.Columns.Add("Ubezpieczyciel", 140, HorizontalAlignment.Left)
            oListView.Columns.Add("Agent", 140, HorizontalAlignment.Left)
            oListView.Columns.Add("Od", 70, HorizontalAlignment.Right)
            oListView.Columns.Add("Do", 70, HorizontalAlignment.Right)
            oListView.Columns.Add("OC", 70, HorizontalAlignment.Right)
            oListView.Columns.Add("AC", 70, HorizontalAlignment.Right)
            oListView.Columns.Add("NNW", 70, HorizontalAlignment.Right)

            ' An empty Id shows headers only. A non-numeric Id makes CInt throw, and the Catch
            ' below logs it.
            If PojId <> "" Then
                da = New OleDbDataAdapter(sql, cnn)
                da.SelectCommand.Parameters.AddWithValue("?", CInt(PojId))
                ' The table is named after the SQL text, but only Tables(0) is read.
                da.Fill(dsPolisy, sql)

                dc = dsPolisy.Tables(0).Columns
                For i = 0 To dsPolisy.Tables(0).Rows.Count() - 1
                    strID = dsPolisy.Tables(0).Rows(i).Item(0)
                    lvItem = oListView.Items.Add(strID)
                    With lvItem
                        For j = 1 To dsPolisy.Tables(0).Columns.Count - 1
                            ' DBNull becomes an empty string, and other values convert implicitly
                            ' to String. A policy with no NNW rate still gets seven subitems, with
                            ' the last one blank, so the columns stay aligned.
                            If Not (IsDBNull(dsPolisy.Tables(0).Rows(i).Item(dc(j).ColumnName))) Then
                                strWartosc = dsPolisy.Tables(0).Rows(i).Item(dc(j).ColumnName)
                            Else
                                strWartosc = ""
                            End If
                            .SubItems.Add(strWartosc)
                            ' This is set on each pass of the inner loop, and each item ends with
                            ' image 0.
                            .ImageIndex = 0
                        Next
                    End With
                Next

            End If

        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        Finally
            ' The nested Try logs a failure to close or dispose instead of letting it escape the
            ' Finally.
            Try
                cnn.Close()
                cnn.Dispose()
            Catch ex As Exception
                clsLogFile.DataModule = New clsLogFile
                clsLogFile.DataModule.ErrHandle(ex)
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Shows the borderless date picker just under the given box and hands the box to it. The
    ''' offset adds the box's location to those of its parent and grandparent, so it fits a box two
    ''' containers deep, and PointToScreen then converts it to screen coordinates. Example: a box at
    ''' (10,20), 20 high, in a panel at (5,5) on a page at (3,30) gives X = 10+5+3+8 = 26 and Y =
    ''' 20+20+5+30+6 = 81.
    ''' </summary>
    Private Sub PokazKalendarz(ByVal ctl As TextBox)
        Dim frmCalendar = New frmCalendar_Picker()
        frmCalendar.StartPosition = FormStartPosition.Manual
        frmCalendar.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        frmCalendar.Location = Me.PointToScreen(New Point(ctl.Location.X + ctl.Parent.Location.X + ctl.Parent.Parent.Location.X + 8, ctl.Location.Y + ctl.Height + ctl.Parent.Location.Y + ctl.Parent.Parent.Location.Y + 6))
        frmCalendar.frmInit(ctl)
        frmCalendar.Show()
    End Sub

    ''' <summary>
    ''' The combo boxes and initialisation run before the document and policy lists are built.
    ''' </summary>
    Private Sub frm_Kartoteki_Pojazdy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillComboBoxes()
        frmInit()
        LVDokumenty()
        LVPolisy()
    End Sub

    ''' <summary>
    ''' Refreshes the main form's "Pojazdy" list. If the costs form is open, its combo boxes are
    ''' refilled so it shows the changes. Comparing with the My.Forms backing field checks for that
    ''' form without creating it.
    ''' </summary>
    Private Sub frm_Kartoteki_Pojazdy_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim OpenForm As Form
        Try
            frmMain.OdswierzListe("Pojazdy")
            For Each OpenForm In My.Application.OpenForms
                If OpenForm Is My.Forms.m_frmKoszty Then
                    frmKoszty.FillComboBoxes()
                End If
            Next
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, so cancelling also refreshes the main list.
    ''' </summary>
    Private Sub btnAnuluj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnuluj.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Both checks run before the decision, so every missing field is tinted Bisque and the user
    ''' gets a single message. A fuel SelectedValue of 0 counts as no fuel chosen. Example: an empty
    ''' registration with fuel 0 tints both fields and saves nothing.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim bSaveRecord As Boolean = True

        If Pojazd_NrRejTextBox.Text = "" Then
            Pojazd_NrRejTextBox.BackColor = Color.Bisque
            bSaveRecord = False
        End If
        If Pojazd_Paliwo_DomComboBox.SelectedValue = 0 Then
            Pojazd_Paliwo_DomComboBox.BackColor = Color.Bisque
            bSaveRecord = False
        End If
        If Not bSaveRecord Then
            MsgBox("Aby zapisać wypełnij zaznaczone pola", MsgBoxStyle.Information)
        Else
            ' This commits the edit still pending in the bound controls to the Pojazdy row.
            ' Without it the last changed field is not saved.
            ' Mono: EndCurrentEdit does not pull the controls' values.
            ZapiszPowiazania(Me.BindingContext(dsPojazdy, "Pojazdy"))
            Me.BindingContext(dsPojazdy, "Pojazdy").EndCurrentEdit()
            ' The dataset is saved only after the pending edit is committed. Close then triggers
            ' the FormClosing refresh.
            clsData.DataModule.SavePojazdy(dsPojazdy)
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Opens the group form for a new group in the "Status pojazdu" category, with this form passed
    ''' as the caller.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ds As DataSet
        With frm_Kartoteki_Grupy
            ds = clsData.DataModule.AddGrupy()
            .LoadData(True, ds, Me, "Status pojazdu")
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Opens the group form to add a group in the category named by Grupa.
    ''' </summary>
    Public Sub DodajGrupe(ByVal Grupa As String)
        Dim ds As DataSet
        With frm_Kartoteki_Grupy
            ds = clsData.DataModule.AddGrupy()
            .LoadData(True, ds, Me, Grupa)
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Opens the group form on the group with this Id. The category argument is empty because the
    ''' record already has one.
    ''' </summary>
    Public Sub EdytujGrupe(ByVal Id As Long)
        Dim ds As DataSet
        With frm_Kartoteki_Grupy
            ds = clsData.DataModule.GetGrupy(Id)
            .LoadData(False, ds, Me, "")
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' An empty body-type combo means add a group; otherwise the selected group is edited.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Poj_NadwozieTypComboBox.Text = "" Then
            DodajGrupe("Typ nadwozia")
        Else
            EdytujGrupe(Poj_NadwozieTypComboBox.SelectedValue)
        End If
    End Sub

    Private Sub btnDokOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDokOK.Click
        Try
            Dim Id As Integer
            Dim ds As DataSet
            Dim frm As frm_Kartoteki_PojazdyDok
            ' With nothing selected, SelectedItems(0) throws ArgumentOutOfRangeException, which
            ' the first Catch turns into a prompt. The hidden Id text converts implicitly to
            ' Integer.
            Id = ListView1.SelectedItems(0).Text
            frm = frm_Kartoteki_PojazdyDok
            ds = clsData.DataModule.GetPojazdyDok(Id)
            frm.LoadData(False, ds, Pojazd_IdTextBox.Text)
            frm.Show()
        Catch ex As ArgumentOutOfRangeException
            MsgBox("Wybierz dokument aby go edytować", MsgBoxStyle.Information)
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub

    Private Sub btnDokDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDokDodaj.Click
        ' A new document is tied to the vehicle Id, so the vehicle must be saved first.
        If Pojazd_IdTextBox.Text = "" Then
            MsgBox("Aby dodać dokument musisz najpierw zapisać dane pojazdu", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim frm As frm_Kartoteki_PojazdyDok
        Dim ds As DataSet
        frm = frm_Kartoteki_PojazdyDok
        ds = clsData.DataModule.AddPojazdyDok
        frm.LoadData(True, ds, Pojazd_IdTextBox.Text)
        frm.Show()
    End Sub

    Private Sub btnPolisaDodaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPolisaDodaj.Click
        ' A new policy is tied to the vehicle Id, so the vehicle must be saved first.
        If Pojazd_IdTextBox.Text = "" Then
            MsgBox("Aby dodać polisę musisz najpierw zapisać dane pojazdu", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim frm As frmPolisy
        Dim ds As DataSet
        frm = frmPolisy
        ds = clsData.DataModule.AddPolisy()
        frm.LoadData(True, ds, Pojazd_IdTextBox.Text)
        frm.Show()
    End Sub

    Private Sub btnPolisaEdytuj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPolisaEdytuj.Click
        Try
            Dim Id As Integer
            Dim ds As DataSet
            Dim frm As frmPolisy
            ' This reads the hidden Polisa_Id column that LVPolisy fills.
            Id = ListView2.SelectedItems(0).Text
            frm = frmPolisy
            ds = clsData.DataModule.GetPolisy(Id)
            frm.LoadData(False, ds, Pojazd_IdTextBox.Text)
            frm.Show()
        Catch ex As ArgumentOutOfRangeException
            MsgBox("Wybierz polisę aby ją edytować", MsgBoxStyle.Information)
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the policy the same way btnPolisaEdytuj_Click does, but without its Try block.
    ''' </summary>
    Private Sub ListView2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.DoubleClick
        Dim Id As Integer
        Dim ds As DataSet
        Dim frm As frmPolisy
        Id = ListView2.SelectedItems(0).Text
        frm = frmPolisy
        ds = clsData.DataModule.GetPolisy(Id)
        frm.LoadData(False, ds, Pojazd_IdTextBox.Text)
        frm.Show()
    End Sub

    ''' <summary>
    ''' Opens the document the same way btnDokOK_Click does, but without its Try block.
    ''' </summary>
    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        Dim Id As Integer
        Dim ds As DataSet
        Dim frm As frm_Kartoteki_PojazdyDok
        Id = ListView1.SelectedItems(0).Text
        frm = frm_Kartoteki_PojazdyDok
        ds = clsData.DataModule.GetPojazdyDok(Id)
        frm.LoadData(False, ds, Pojazd_IdTextBox.Text)
        frm.Show()
    End Sub

    Private Sub btnRejestracjaKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRejestracjaKraj.Click
        PokazKalendarz(Poj_PierwszaRejKrajTextBox)
    End Sub

    Private Sub btnRejZagranica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRejZagranica.Click
        PokazKalendarz(Poj_PierwszaRejZagrTextBox)
    End Sub

    Private Sub btnDataZakupu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataZakupu.Click
        PokazKalendarz(Poj_Zakup_DataZakupTextBox)
    End Sub

    Private Sub btnDataSprzedazy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataSprzedazy.Click
        PokazKalendarz(Poj_Sprzed_DataSprzedTextBox)
    End Sub

    Private Sub DokumentUsun()
        Try
            Dim dokId As String
            Dim sql As String
            Dim cnn As OleDbConnection
            Dim cmd As OleDbCommand

            ' The Id is read before the confirmation, so with no selection the user gets the
            ' prompt below instead of the Yes/No question.
            dokId = ListView1.SelectedItems(0).Text

            If MsgBox("Czy napewno chcesz usnąć wybrany wpis?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                cnn = clsData.DataModule.GetConnection
                cnn.Open()

                ' This uses Access-style DELETE * syntax, with the Id bound positionally to the ?.
                sql = "DELETE * FROM tblPojazdyDok WHERE (((tblPojazdyDok.DokId)=?));"

                cmd = New OleDbCommand(sql, cnn)
                cmd.Parameters.AddWithValue("?", CInt(dokId))
                cmd.ExecuteNonQuery()

                cnn.Close()
                cnn.Dispose()

                ' The document list is rebuilt only after a confirmed delete.
                LVDokumenty()
            End If

        Catch ex As ArgumentOutOfRangeException
            MsgBox("Wybierz dokument który chcesz usunąć")
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub

    Private Sub btnDokUsun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDokUsun.Click
        DokumentUsun()
    End Sub

    Private Sub PolisaUsun()
        Try
            Dim polId As String
            Dim sql As String
            Dim cnn As OleDbConnection
            Dim cmd As OleDbCommand

            ' As in DokumentUsun, a missing selection fails here, before any question.
            polId = ListView2.SelectedItems(0).Text

            If MsgBox("Czy napewno chcesz usnąć wybrany wpis?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                cnn = clsData.DataModule.GetConnection
                cnn.Open()

                sql = "DELETE * FROM tblPolisy WHERE (((tblPolisy.Polisa_Id)=?));"

                cmd = New OleDbCommand(sql, cnn)
                cmd.Parameters.AddWithValue("?", CInt(polId))
                cmd.ExecuteNonQuery()

                cnn.Close()
                cnn.Dispose()
            End If
            ' This sits outside the If, so the policy list is rebuilt even when the user answers
            ' No.
            LVPolisy()

        Catch ex As ArgumentOutOfRangeException
            MsgBox("Wybierz polisę którą chcesz usunąć")
        Catch ex As Exception
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub

    Private Sub btnPolisaUsun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPolisaUsun.Click
        PolisaUsun()
    End Sub

    Private Sub SplitRodzajPojazdu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitRodzajPojazdu.Click
        If Poj_RodzajPojComboBox.Text = "" Then
            DodajGrupe("Rodzaj pojazdu")
        Else
            EdytujGrupe(Poj_RodzajPojComboBox.SelectedValue)
        End If
    End Sub

    Private Sub DodajRodzajToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DodajRodzajToolStripMenuItem.Click
        DodajGrupe("Rodzaj pojazdu")
    End Sub

    Private Sub EdytujRodzajToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EdytujRodzajToolStripMenuItem.Click
        EdytujGrupe(Poj_RodzajPojComboBox.SelectedValue)
    End Sub

    ''' <summary>
    ''' A fuel SelectedValue of 0 opens the goods form for a new record; otherwise it opens the
    ''' selected fuel. Both calls pass 0 as the third argument, and the menu's add action passes 1.
    ''' </summary>
    Private Sub SplitPaliwo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitPaliwo.Click
        Dim Id As Long
        Dim ds As DataSet
        Dim frm As frm_Kartoteki_Towary

        frm = frm_Kartoteki_Towary
        Id = Pojazd_Paliwo_DomComboBox.SelectedValue
        If Id = 0 Then
            ds = clsData.DataModule.AddTowary
            frm.LoadData(True, ds, 0)
        Else
            ds = clsData.DataModule.GetTowary(Id)
            frm.LoadData(False, ds, 0)
        End If

        frm.Show()
    End Sub

    Private Sub DodajPaliwoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DodajPaliwoToolStripMenuItem.Click
        Dim ds As DataSet
        Dim frm As frm_Kartoteki_Towary

        frm = frm_Kartoteki_Towary
        ds = clsData.DataModule.AddTowary
        frm.LoadData(True, ds, 1)
        frm.Show()
    End Sub

    Private Sub EdytujPaliwoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EdytujPaliwoToolStripMenuItem.Click
        Dim ds As DataSet
        Dim frm As frm_Kartoteki_Towary
        Dim Id As Long

        frm = frm_Kartoteki_Towary
        ' The dataset is fetched before the check, but the form opens only for an Id above 0.
        Id = Pojazd_Paliwo_DomComboBox.SelectedValue
        ds = clsData.DataModule.GetTowary(Id)
        If Id > 0 Then
            frm.LoadData(False, ds, 0)
            frm.Show()
        Else
            MsgBox("Musisz wybrać paliwo aby je edytować", MsgBoxStyle.Exclamation)
        End If
    End Sub

End Class
