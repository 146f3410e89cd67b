' Binds a vehicle record form to a DataSet. LoadData stores whether the record is new, keeps the
' DataSet and binds each control to a column of the "Pojazdy" table. frmInit then reads the stored
' flag to set the window title, so LoadData must run first. CreateParams adds an extra window
' class style when the form's handle is created. Binding errors either show a message to the user
' or go to the log module.
#Region "Imports"
Imports System.Data.SqlClient
#End Region

Partial Public Class frm_Kartoteki_Pojazdy
    Inherits System.Windows.Forms.Form

    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        Get
            'Przypisanie stylu
            Dim cp As System.Windows.Forms.CreateParams = MyBase.CreateParams
            ' Or keeps every style bit the base class already set and only adds &H200; a plain
            ' assignment would drop the inherited bits.
            cp.ClassStyle = cp.ClassStyle Or &H200
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' ds must contain a "Pojazdy" table with the columns named below. Each binding reads and
    ''' writes the current row of that table, so edits in the controls go straight into ds.
    ''' </summary>
    Public Sub LoadData(ByVal NowyRekord As Boolean, ByVal ds As DataSet)
        'Sprawdzenie czy podany rekord jest nowym rekordem 1-Nowy,0-update
        CzyNowyRekord = NowyRekord

        ' Keeping the DataSet in dsPojazdy lets other members of the class reach the same bound
        ' data later.
        dsPojazdy = ds
        Try
#Region "Dane Główne"

            ' The data member "Pojazdy.Pojazd_Id" names the table and then the column. If that
            ' column is missing, Add throws ArgumentException and the first Catch handles it.
            ' Combo boxes bind SelectedValue, so each stored value must match one of their item
            ' values.
            Pojazd_IdTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Pojazd_Id"))
            Poj_RodzajPojComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Pojazdy.Poj_RodzajPoj"))
            Poj_NadwozieTypComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Pojazdy.Poj_NadwozieTyp"))
            Poj_NadwozieKolorTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_NadwozieKolor"))
            Poj_NadwozieKolorNumerTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_NadwozieKolorNumer"))
            Poj_KodRadiaTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_KodRadia"))
            Pojazd_MarkaTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Pojazd_Marka"))
            Pojazd_ModelTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Pojazd_Model"))
            Pojazd_OznaczenieModeluTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Pojazd_OznaczenieModelu"))
            Pojazd_RokProdukcjiTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Pojazd_RokProdukcji"))
            Poj_LiczbaMiejscTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_LiczbaMiejsc"))
            Poj_LiczbaDrzwiTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_LiczbaDrzwi"))
            Pojazd_NrRejTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Pojazd_NrRej"))
            Poj_GrupaTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_Grupa"))
            Pojazd_StatusComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Pojazdy.Pojazd_Status"))
            Pojazd_Kierowca_DomComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Pojazdy.Pojazd_Kierowca_Dom"))
            Pojazd_Paliwo_DomComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Pojazdy.Pojazd_Paliwo_Dom"))
            ' Row 0 of the first table is read by index, while the bindings use the name
            ' "Pojazdy", so that table must come first and hold at least one row. An empty table
            ' throws here and ends in the general Catch. Replacing DBNull with False gives the
            ' Checked binding a Boolean, so a new row starts unchecked.
            If IsDBNull(ds.Tables(0).Rows(0)("Poj_Nieaktywny")) Then
                ds.Tables(0).Rows(0)("Poj_Nieaktywny") = False
            End If
            Poj_NieaktywnyCheckBox.DataBindings.Add(New Binding("Checked", ds, "Pojazdy.Poj_Nieaktywny"))
            Pojazd_RodzajPaliwaComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Pojazdy.Pojazd_RodzajPaliwa"))
            Poj_SkrzyniaBiegowTypComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Pojazdy.Poj_SkrzyniaBiegowTyp"))
            Poj_SkrzyniaBiegowIloscTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_SkrzyniaBiegowIlosc"))
            Pojazd_NrVINTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Pojazd_NrVIN"))
            Poj_MasaCałkowitaMaxTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_MasaCałkowitaMax"))
            Poj_MasaWlasnaTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_MasaWlasna"))
            Poj_SilnikPojemnoscTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_SilnikPojemnosc"))
            Poj_SilnikMocKMTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_SilnikMocKM"))
            Poj_SilnikMocKWTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_SilnikMocKW"))
            Poj_SilnikNrTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_SilnikNr"))
            Poj_Silnik_TypOlejuTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_Silnik_TypOleju"))
            Poj_Silnik_KlasaOlejuTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_Silnik_KlasaOleju"))
            ' The True argument turns on formatting, so values are converted for display and
            ' parsed back; the date fields below use it as well.
            Poj_PierwszaRejKrajTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_PierwszaRejKraj", True))
            Poj_PierwszaRejZagrTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_PierwszaRejZagr", True))
            Poj_Sprzedajacy1ComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Pojazdy.Poj_Sprzedajacy1"))
            Poj_Sprzedajacy2ComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Pojazdy.Poj_Sprzedajacy2"))
            Poj_Wlasciciel1ComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Pojazdy.Poj_Wlasciciel1"))
            Poj_Wlasciciel2ComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Pojazdy.Poj_Wlasciciel2"))
            Poj_Kupujacy1ComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Pojazdy.Poj_Kupujacy1"))
            Poj_Kupujacy2ComboBox.DataBindings.Add(New Binding("SelectedValue", ds, "Pojazdy.Poj_Kupujacy2"))
            Poj_Zakup_DataZakupTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_Zakup_DataZakup", True))
            Poj_Zakup_CenaTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_Zakup_Cena"))
            Poj_Zakup_PrzebiegTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_Zakup_Przebieg"))
            Poj_Sprzed_DataSprzedTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_Sprzed_DataSprzed", True))
            Poj_Sprzed_CenaTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_Sprzed_Cena"))
            Poj_Sprzed_PrzebiegTextBox.DataBindings.Add(New Binding("Text", ds, "Pojazdy.Poj_Sprzed_Przebieg"))


#End Region

        Catch ex As ArgumentException
            ' Adding a second binding for the same control property also raises ArgumentException,
            ' for example when LoadData runs twice on one form. Any bindings added before the
            ' failure stay in place.
            MsgBox("Zamknij otwarte okno aby otworzyć nowe", MsgBoxStyle.Information)
        Catch ex As Exception
            ' Any other failure creates a new log module instance and passes the exception to
            ' ErrHandle; it is not rethrown.
            clsLogFile.DataModule = New clsLogFile
            clsLogFile.DataModule.ErrHandle(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The title depends on CzyNowyRekord, so it is only right after LoadData has set the flag.
    ''' </summary>
    Sub frmInit()
        'Inicjacja formularza
        If CzyNowyRekord = True Then
            Me.Text = "Dodaj pojazd"
        Else : Me.Text = "Edytuj pojazd"
        End If
    End Sub

End Class
