Partial Class frm_Kartoteki_Pojazdy
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Poj_LiczbaDrzwiLabel As System.Windows.Forms.Label
        Dim Poj_LiczbaMiejscLabel As System.Windows.Forms.Label
        Dim Pojazd_RokProdukcjiLabel As System.Windows.Forms.Label
        Dim Pojazd_OznaczenieModeluLabel As System.Windows.Forms.Label
        Dim Pojazd_ModelLabel As System.Windows.Forms.Label
        Dim Pojazd_MarkaLabel As System.Windows.Forms.Label
        Dim Pojazd_NrRejLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Kartoteki_Pojazdy))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Podstawowe = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.SplitPaliwo = New wyDay.Controls.SplitButton()
        Me.MenuPaliwo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DodajPaliwoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EdytujPaliwoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Pojazd_Paliwo_DomLabel = New System.Windows.Forms.Label()
        Me.Pojazd_Kierowca_DomLabel = New System.Windows.Forms.Label()
        Me.Pojazd_StatusLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Poj_GrupaTextBox = New System.Windows.Forms.TextBox()
        Me.Pojazd_Paliwo_DomComboBox = New System.Windows.Forms.ComboBox()
        Me.Pojazd_Kierowca_DomComboBox = New System.Windows.Forms.ComboBox()
        Me.Pojazd_StatusComboBox = New System.Windows.Forms.ComboBox()
        Me.Poj_NieaktywnyCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.SplitRodzajPojazdu = New wyDay.Controls.SplitButton()
        Me.MenuRodzajPojazdu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DodajRodzajToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EdytujRodzajToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Poj_NadwozieTypComboBox = New System.Windows.Forms.ComboBox()
        Me.Poj_KodRadiaLabel = New System.Windows.Forms.Label()
        Me.Poj_NadwozieKolorNumerLabel = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Poj_KodRadiaTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_NadwozieKolorNumerTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_NadwozieKolorTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Poj_RodzajPojComboBox = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Poj_LiczbaDrzwiTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_LiczbaMiejscTextBox = New System.Windows.Forms.TextBox()
        Me.Pojazd_RokProdukcjiTextBox = New System.Windows.Forms.TextBox()
        Me.Pojazd_OznaczenieModeluTextBox = New System.Windows.Forms.TextBox()
        Me.Pojazd_ModelTextBox = New System.Windows.Forms.TextBox()
        Me.Pojazd_MarkaTextBox = New System.Windows.Forms.TextBox()
        Me.Pojazd_NrRejTextBox = New System.Windows.Forms.TextBox()
        Me.Techniczne = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnRejZagranica = New System.Windows.Forms.Button()
        Me.btnRejestracjaKraj = New System.Windows.Forms.Button()
        Me.Poj_PierwszaRejZagrLabel = New System.Windows.Forms.Label()
        Me.Poj_PierwszaRejKrajLabel = New System.Windows.Forms.Label()
        Me.Poj_PierwszaRejZagrTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_PierwszaRejKrajTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Poj_Silnik_KlasaOlejuLabel = New System.Windows.Forms.Label()
        Me.Poj_Silnik_KlasaOlejuTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_Silnik_TypOlejuLabel = New System.Windows.Forms.Label()
        Me.Poj_SilnikNrLabel = New System.Windows.Forms.Label()
        Me.Poj_SilnikMocKWLabel = New System.Windows.Forms.Label()
        Me.Poj_SilnikMocKMLabel = New System.Windows.Forms.Label()
        Me.Poj_SilnikPojemnoscLabel = New System.Windows.Forms.Label()
        Me.Poj_Silnik_TypOlejuTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_SilnikNrTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_SilnikMocKWTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_SilnikMocKMTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_SilnikPojemnoscTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Poj_SkrzyniaBiegowTypComboBox = New System.Windows.Forms.ComboBox()
        Me.Pojazd_RodzajPaliwaComboBox = New System.Windows.Forms.ComboBox()
        Me.Pojazd_RodzajPaliwaLabel = New System.Windows.Forms.Label()
        Me.Poj_MasaWlasnaLabel = New System.Windows.Forms.Label()
        Me.Poj_MasaCałkowitaMaxLabel = New System.Windows.Forms.Label()
        Me.Poj_SkrzyniaBiegowIloscLabel = New System.Windows.Forms.Label()
        Me.Poj_SkrzyniaBiegowTypLabel = New System.Windows.Forms.Label()
        Me.Pojazd_NrVINLabel = New System.Windows.Forms.Label()
        Me.Poj_MasaWlasnaTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_MasaCałkowitaMaxTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_SkrzyniaBiegowIloscTextBox = New System.Windows.Forms.TextBox()
        Me.Pojazd_NrVINTextBox = New System.Windows.Forms.TextBox()
        Me.ZakupSprzedaz = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.btnDataSprzedazy = New System.Windows.Forms.Button()
        Me.Poj_Sprzed_PrzebiegLabel = New System.Windows.Forms.Label()
        Me.Poj_Sprzed_CenaLabel = New System.Windows.Forms.Label()
        Me.Poj_Sprzed_DataSprzedLabel = New System.Windows.Forms.Label()
        Me.Poj_Sprzed_PrzebiegTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_Sprzed_CenaTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_Sprzed_DataSprzedTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.btnDataZakupu = New System.Windows.Forms.Button()
        Me.Poj_Zakup_PrzebiegLabel = New System.Windows.Forms.Label()
        Me.Poj_Zakup_CenaLabel = New System.Windows.Forms.Label()
        Me.Poj_Zakup_DataZakupLabel = New System.Windows.Forms.Label()
        Me.Poj_Zakup_PrzebiegTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_Zakup_CenaTextBox = New System.Windows.Forms.TextBox()
        Me.Poj_Zakup_DataZakupTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Poj_Kupujacy2Label = New System.Windows.Forms.Label()
        Me.Poj_Kupujacy1Label = New System.Windows.Forms.Label()
        Me.Poj_Kupujacy2ComboBox = New System.Windows.Forms.ComboBox()
        Me.Poj_Kupujacy1ComboBox = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Poj_Wlasciciel2Label = New System.Windows.Forms.Label()
        Me.Poj_Wlasciciel1Label = New System.Windows.Forms.Label()
        Me.Poj_Wlasciciel2ComboBox = New System.Windows.Forms.ComboBox()
        Me.Poj_Wlasciciel1ComboBox = New System.Windows.Forms.ComboBox()
        Me.SprzedającyGroupBox = New System.Windows.Forms.GroupBox()
        Me.Poj_Sprzedajacy2Label = New System.Windows.Forms.Label()
        Me.Poj_Sprzedajacy1Label = New System.Windows.Forms.Label()
        Me.Poj_Sprzedajacy2ComboBox = New System.Windows.Forms.ComboBox()
        Me.Poj_Sprzedajacy1ComboBox = New System.Windows.Forms.ComboBox()
        Me.Dokumenty = New System.Windows.Forms.TabPage()
        Me.btnDokUsun = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.btnDokDodaj = New System.Windows.Forms.Button()
        Me.btnDokOK = New System.Windows.Forms.Button()
        Me.Polisy = New System.Windows.Forms.TabPage()
        Me.btnPolisaUsun = New System.Windows.Forms.Button()
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.btnPolisaDodaj = New System.Windows.Forms.Button()
        Me.btnPolisaEdytuj = New System.Windows.Forms.Button()
        Me.Pojazd_IdTextBox = New System.Windows.Forms.TextBox()
        Me.btnAnuluj = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Poj_LiczbaDrzwiLabel = New System.Windows.Forms.Label()
        Poj_LiczbaMiejscLabel = New System.Windows.Forms.Label()
        Pojazd_RokProdukcjiLabel = New System.Windows.Forms.Label()
        Pojazd_OznaczenieModeluLabel = New System.Windows.Forms.Label()
        Pojazd_ModelLabel = New System.Windows.Forms.Label()
        Pojazd_MarkaLabel = New System.Windows.Forms.Label()
        Pojazd_NrRejLabel = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.Podstawowe.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MenuPaliwo.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuRodzajPojazdu.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Techniczne.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.ZakupSprzedaz.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SprzedającyGroupBox.SuspendLayout()
        Me.Dokumenty.SuspendLayout()
        Me.Polisy.SuspendLayout()
        Me.SuspendLayout()
        '
        'Poj_LiczbaDrzwiLabel
        '
        Poj_LiczbaDrzwiLabel.AutoSize = True
        Poj_LiczbaDrzwiLabel.Location = New System.Drawing.Point(15, 178)
        Poj_LiczbaDrzwiLabel.Name = "Poj_LiczbaDrzwiLabel"
        Poj_LiczbaDrzwiLabel.Size = New System.Drawing.Size(65, 13)
        Poj_LiczbaDrzwiLabel.TabIndex = 12
        Poj_LiczbaDrzwiLabel.Text = "Liczba drzwi"
        '
        'Poj_LiczbaMiejscLabel
        '
        Poj_LiczbaMiejscLabel.AutoSize = True
        Poj_LiczbaMiejscLabel.Location = New System.Drawing.Point(15, 152)
        Poj_LiczbaMiejscLabel.Name = "Poj_LiczbaMiejscLabel"
        Poj_LiczbaMiejscLabel.Size = New System.Drawing.Size(70, 13)
        Poj_LiczbaMiejscLabel.TabIndex = 10
        Poj_LiczbaMiejscLabel.Text = "Liczba miejsc"
        '
        'Pojazd_RokProdukcjiLabel
        '
        Pojazd_RokProdukcjiLabel.AutoSize = True
        Pojazd_RokProdukcjiLabel.Location = New System.Drawing.Point(15, 126)
        Pojazd_RokProdukcjiLabel.Name = "Pojazd_RokProdukcjiLabel"
        Pojazd_RokProdukcjiLabel.Size = New System.Drawing.Size(73, 13)
        Pojazd_RokProdukcjiLabel.TabIndex = 8
        Pojazd_RokProdukcjiLabel.Text = "Rok produkcji"
        '
        'Pojazd_OznaczenieModeluLabel
        '
        Pojazd_OznaczenieModeluLabel.AutoSize = True
        Pojazd_OznaczenieModeluLabel.Location = New System.Drawing.Point(15, 100)
        Pojazd_OznaczenieModeluLabel.Name = "Pojazd_OznaczenieModeluLabel"
        Pojazd_OznaczenieModeluLabel.Size = New System.Drawing.Size(40, 13)
        Pojazd_OznaczenieModeluLabel.TabIndex = 6
        Pojazd_OznaczenieModeluLabel.Text = "Wersja"
        '
        'Pojazd_ModelLabel
        '
        Pojazd_ModelLabel.AutoSize = True
        Pojazd_ModelLabel.Location = New System.Drawing.Point(15, 74)
        Pojazd_ModelLabel.Name = "Pojazd_ModelLabel"
        Pojazd_ModelLabel.Size = New System.Drawing.Size(36, 13)
        Pojazd_ModelLabel.TabIndex = 4
        Pojazd_ModelLabel.Text = "Model"
        '
        'Pojazd_MarkaLabel
        '
        Pojazd_MarkaLabel.AutoSize = True
        Pojazd_MarkaLabel.Location = New System.Drawing.Point(15, 49)
        Pojazd_MarkaLabel.Name = "Pojazd_MarkaLabel"
        Pojazd_MarkaLabel.Size = New System.Drawing.Size(37, 13)
        Pojazd_MarkaLabel.TabIndex = 2
        Pojazd_MarkaLabel.Text = "Marka"
        '
        'Pojazd_NrRejLabel
        '
        Pojazd_NrRejLabel.AutoSize = True
        Pojazd_NrRejLabel.Location = New System.Drawing.Point(15, 22)
        Pojazd_NrRejLabel.Name = "Pojazd_NrRejLabel"
        Pojazd_NrRejLabel.Size = New System.Drawing.Size(79, 13)
        Pojazd_NrRejLabel.TabIndex = 0
        Pojazd_NrRejLabel.Text = "Nr rejestracyjny"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Podstawowe)
        Me.TabControl1.Controls.Add(Me.Techniczne)
        Me.TabControl1.Controls.Add(Me.ZakupSprzedaz)
        Me.TabControl1.Controls.Add(Me.Dokumenty)
        Me.TabControl1.Controls.Add(Me.Polisy)
        Me.TabControl1.Location = New System.Drawing.Point(12, 7)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(684, 416)
        Me.TabControl1.TabIndex = 2
        '
        'Podstawowe
        '
        Me.Podstawowe.Controls.Add(Me.GroupBox3)
        Me.Podstawowe.Controls.Add(Me.GroupBox2)
        Me.Podstawowe.Controls.Add(Me.GroupBox1)
        Me.Podstawowe.Location = New System.Drawing.Point(4, 22)
        Me.Podstawowe.Name = "Podstawowe"
        Me.Podstawowe.Padding = New System.Windows.Forms.Padding(3)
        Me.Podstawowe.Size = New System.Drawing.Size(676, 390)
        Me.Podstawowe.TabIndex = 0
        Me.Podstawowe.Text = "Podstawowe"
        Me.Podstawowe.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.SplitPaliwo)
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.Pojazd_Paliwo_DomLabel)
        Me.GroupBox3.Controls.Add(Me.Pojazd_Kierowca_DomLabel)
        Me.GroupBox3.Controls.Add(Me.Pojazd_StatusLabel)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Poj_GrupaTextBox)
        Me.GroupBox3.Controls.Add(Me.Pojazd_Paliwo_DomComboBox)
        Me.GroupBox3.Controls.Add(Me.Pojazd_Kierowca_DomComboBox)
        Me.GroupBox3.Controls.Add(Me.Pojazd_StatusComboBox)
        Me.GroupBox3.Controls.Add(Me.Poj_NieaktywnyCheckBox)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 236)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(639, 130)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Ustawienia"
        '
        'SplitPaliwo
        '
        Me.SplitPaliwo.AutoSize = True
        Me.SplitPaliwo.ContextMenuStrip = Me.MenuPaliwo
        Me.SplitPaliwo.Image = My.Resources.Resources.btn_search
        Me.SplitPaliwo.Location = New System.Drawing.Point(595, 83)
        Me.SplitPaliwo.Name = "SplitPaliwo"
        Me.SplitPaliwo.Size = New System.Drawing.Size(40, 23)
        Me.SplitPaliwo.SplitMenuStrip = Me.MenuPaliwo
        Me.SplitPaliwo.TabIndex = 27
        Me.SplitPaliwo.UseVisualStyleBackColor = True
        '
        'MenuPaliwo
        '
        Me.MenuPaliwo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DodajPaliwoToolStripMenuItem, Me.EdytujPaliwoToolStripMenuItem})
        Me.MenuPaliwo.Name = "MenuPaliwo"
        Me.MenuPaliwo.Size = New System.Drawing.Size(153, 70)
        '
        'DodajPaliwoToolStripMenuItem
        '
        Me.DodajPaliwoToolStripMenuItem.Name = "DodajPaliwoToolStripMenuItem"
        Me.DodajPaliwoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DodajPaliwoToolStripMenuItem.Text = "Dodaj paliwo"
        '
        'EdytujPaliwoToolStripMenuItem
        '
        Me.EdytujPaliwoToolStripMenuItem.Name = "EdytujPaliwoToolStripMenuItem"
        Me.EdytujPaliwoToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EdytujPaliwoToolStripMenuItem.Text = "Edytuj paliwo"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(268, 85)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(35, 19)
        Me.Button1.TabIndex = 23
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Pojazd_Paliwo_DomLabel
        '
        Me.Pojazd_Paliwo_DomLabel.AutoSize = True
        Me.Pojazd_Paliwo_DomLabel.Location = New System.Drawing.Point(328, 87)
        Me.Pojazd_Paliwo_DomLabel.Name = "Pojazd_Paliwo_DomLabel"
        Me.Pojazd_Paliwo_DomLabel.Size = New System.Drawing.Size(38, 13)
        Me.Pojazd_Paliwo_DomLabel.TabIndex = 8
        Me.Pojazd_Paliwo_DomLabel.Text = "Paliwo"
        '
        'Pojazd_Kierowca_DomLabel
        '
        Me.Pojazd_Kierowca_DomLabel.AutoSize = True
        Me.Pojazd_Kierowca_DomLabel.Location = New System.Drawing.Point(328, 61)
        Me.Pojazd_Kierowca_DomLabel.Name = "Pojazd_Kierowca_DomLabel"
        Me.Pojazd_Kierowca_DomLabel.Size = New System.Drawing.Size(51, 13)
        Me.Pojazd_Kierowca_DomLabel.TabIndex = 7
        Me.Pojazd_Kierowca_DomLabel.Text = "Kierowca"
        '
        'Pojazd_StatusLabel
        '
        Me.Pojazd_StatusLabel.AutoSize = True
        Me.Pojazd_StatusLabel.Location = New System.Drawing.Point(14, 91)
        Me.Pojazd_StatusLabel.Name = "Pojazd_StatusLabel"
        Me.Pojazd_StatusLabel.Size = New System.Drawing.Size(37, 13)
        Me.Pojazd_StatusLabel.TabIndex = 6
        Me.Pojazd_StatusLabel.Text = "Status"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Grupa"
        '
        'Poj_GrupaTextBox
        '
        Me.Poj_GrupaTextBox.Location = New System.Drawing.Point(95, 58)
        Me.Poj_GrupaTextBox.Name = "Poj_GrupaTextBox"
        Me.Poj_GrupaTextBox.Size = New System.Drawing.Size(164, 20)
        Me.Poj_GrupaTextBox.TabIndex = 21
        '
        'Pojazd_Paliwo_DomComboBox
        '
        Me.Pojazd_Paliwo_DomComboBox.FormattingEnabled = True
        Me.Pojazd_Paliwo_DomComboBox.Location = New System.Drawing.Point(406, 84)
        Me.Pojazd_Paliwo_DomComboBox.Name = "Pojazd_Paliwo_DomComboBox"
        Me.Pojazd_Paliwo_DomComboBox.Size = New System.Drawing.Size(187, 21)
        Me.Pojazd_Paliwo_DomComboBox.TabIndex = 25
        '
        'Pojazd_Kierowca_DomComboBox
        '
        Me.Pojazd_Kierowca_DomComboBox.FormattingEnabled = True
        Me.Pojazd_Kierowca_DomComboBox.Location = New System.Drawing.Point(406, 57)
        Me.Pojazd_Kierowca_DomComboBox.Name = "Pojazd_Kierowca_DomComboBox"
        Me.Pojazd_Kierowca_DomComboBox.Size = New System.Drawing.Size(187, 21)
        Me.Pojazd_Kierowca_DomComboBox.TabIndex = 24
        '
        'Pojazd_StatusComboBox
        '
        Me.Pojazd_StatusComboBox.FormattingEnabled = True
        Me.Pojazd_StatusComboBox.Location = New System.Drawing.Point(95, 84)
        Me.Pojazd_StatusComboBox.Name = "Pojazd_StatusComboBox"
        Me.Pojazd_StatusComboBox.Size = New System.Drawing.Size(164, 21)
        Me.Pojazd_StatusComboBox.TabIndex = 22
        '
        'Poj_NieaktywnyCheckBox
        '
        Me.Poj_NieaktywnyCheckBox.AutoSize = True
        Me.Poj_NieaktywnyCheckBox.Location = New System.Drawing.Point(95, 24)
        Me.Poj_NieaktywnyCheckBox.Name = "Poj_NieaktywnyCheckBox"
        Me.Poj_NieaktywnyCheckBox.Size = New System.Drawing.Size(114, 17)
        Me.Poj_NieaktywnyCheckBox.TabIndex = 20
        Me.Poj_NieaktywnyCheckBox.Text = "Pojazd nieaktywny"
        Me.Poj_NieaktywnyCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SplitRodzajPojazdu)
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Poj_NadwozieTypComboBox)
        Me.GroupBox2.Controls.Add(Me.Poj_KodRadiaLabel)
        Me.GroupBox2.Controls.Add(Me.Poj_NadwozieKolorNumerLabel)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Poj_KodRadiaTextBox)
        Me.GroupBox2.Controls.Add(Me.Poj_NadwozieKolorNumerTextBox)
        Me.GroupBox2.Controls.Add(Me.Poj_NadwozieKolorTextBox)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Poj_RodzajPojComboBox)
        Me.GroupBox2.Location = New System.Drawing.Point(328, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 223)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Typ"
        '
        'SplitRodzajPojazdu
        '
        Me.SplitRodzajPojazdu.AutoSize = True
        Me.SplitRodzajPojazdu.ContextMenuStrip = Me.MenuRodzajPojazdu
        Me.SplitRodzajPojazdu.Image = My.Resources.Resources.btn_search
        Me.SplitRodzajPojazdu.Location = New System.Drawing.Point(283, 19)
        Me.SplitRodzajPojazdu.Name = "SplitRodzajPojazdu"
        Me.SplitRodzajPojazdu.Size = New System.Drawing.Size(40, 23)
        Me.SplitRodzajPojazdu.SplitMenuStrip = Me.MenuRodzajPojazdu
        Me.SplitRodzajPojazdu.TabIndex = 26
        Me.SplitRodzajPojazdu.UseVisualStyleBackColor = True
        '
        'MenuRodzajPojazdu
        '
        Me.MenuRodzajPojazdu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DodajRodzajToolStripMenuItem, Me.EdytujRodzajToolStripMenuItem})
        Me.MenuRodzajPojazdu.Name = "MenuRodzajPojazdu"
        Me.MenuRodzajPojazdu.Size = New System.Drawing.Size(117, 48)
        '
        'DodajRodzajToolStripMenuItem
        '
        Me.DodajRodzajToolStripMenuItem.Name = "DodajRodzajToolStripMenuItem"
        Me.DodajRodzajToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.DodajRodzajToolStripMenuItem.Text = "Dodaj"
        '
        'EdytujRodzajToolStripMenuItem
        '
        Me.EdytujRodzajToolStripMenuItem.Name = "EdytujRodzajToolStripMenuItem"
        Me.EdytujRodzajToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.EdytujRodzajToolStripMenuItem.Text = "Edytuj"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(283, 53)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(39, 20)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "..."
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Poj_NadwozieTypComboBox
        '
        Me.Poj_NadwozieTypComboBox.FormattingEnabled = True
        Me.Poj_NadwozieTypComboBox.Location = New System.Drawing.Point(106, 50)
        Me.Poj_NadwozieTypComboBox.Name = "Poj_NadwozieTypComboBox"
        Me.Poj_NadwozieTypComboBox.Size = New System.Drawing.Size(175, 21)
        Me.Poj_NadwozieTypComboBox.TabIndex = 13
        '
        'Poj_KodRadiaLabel
        '
        Me.Poj_KodRadiaLabel.AutoSize = True
        Me.Poj_KodRadiaLabel.Location = New System.Drawing.Point(16, 180)
        Me.Poj_KodRadiaLabel.Name = "Poj_KodRadiaLabel"
        Me.Poj_KodRadiaLabel.Size = New System.Drawing.Size(52, 13)
        Me.Poj_KodRadiaLabel.TabIndex = 9
        Me.Poj_KodRadiaLabel.Text = "Kod radia"
        '
        'Poj_NadwozieKolorNumerLabel
        '
        Me.Poj_NadwozieKolorNumerLabel.AutoSize = True
        Me.Poj_NadwozieKolorNumerLabel.Location = New System.Drawing.Point(16, 108)
        Me.Poj_NadwozieKolorNumerLabel.Name = "Poj_NadwozieKolorNumerLabel"
        Me.Poj_NadwozieKolorNumerLabel.Size = New System.Drawing.Size(70, 13)
        Me.Poj_NadwozieKolorNumerLabel.TabIndex = 8
        Me.Poj_NadwozieKolorNumerLabel.Text = "Numer koloru"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Kolor nadwozia"
        '
        'Poj_KodRadiaTextBox
        '
        Me.Poj_KodRadiaTextBox.Location = New System.Drawing.Point(106, 177)
        Me.Poj_KodRadiaTextBox.Name = "Poj_KodRadiaTextBox"
        Me.Poj_KodRadiaTextBox.Size = New System.Drawing.Size(175, 20)
        Me.Poj_KodRadiaTextBox.TabIndex = 17
        '
        'Poj_NadwozieKolorNumerTextBox
        '
        Me.Poj_NadwozieKolorNumerTextBox.Location = New System.Drawing.Point(106, 108)
        Me.Poj_NadwozieKolorNumerTextBox.Name = "Poj_NadwozieKolorNumerTextBox"
        Me.Poj_NadwozieKolorNumerTextBox.Size = New System.Drawing.Size(175, 20)
        Me.Poj_NadwozieKolorNumerTextBox.TabIndex = 16
        '
        'Poj_NadwozieKolorTextBox
        '
        Me.Poj_NadwozieKolorTextBox.Location = New System.Drawing.Point(106, 80)
        Me.Poj_NadwozieKolorTextBox.Name = "Poj_NadwozieKolorTextBox"
        Me.Poj_NadwozieKolorTextBox.Size = New System.Drawing.Size(175, 20)
        Me.Poj_NadwozieKolorTextBox.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Typ nadwozia"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Rodzaj pojazdu"
        '
        'Poj_RodzajPojComboBox
        '
        Me.Poj_RodzajPojComboBox.FormattingEnabled = True
        Me.Poj_RodzajPojComboBox.Location = New System.Drawing.Point(106, 20)
        Me.Poj_RodzajPojComboBox.Name = "Poj_RodzajPojComboBox"
        Me.Poj_RodzajPojComboBox.Size = New System.Drawing.Size(175, 21)
        Me.Poj_RodzajPojComboBox.TabIndex = 11
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Poj_LiczbaDrzwiLabel)
        Me.GroupBox1.Controls.Add(Me.Poj_LiczbaDrzwiTextBox)
        Me.GroupBox1.Controls.Add(Poj_LiczbaMiejscLabel)
        Me.GroupBox1.Controls.Add(Me.Poj_LiczbaMiejscTextBox)
        Me.GroupBox1.Controls.Add(Pojazd_RokProdukcjiLabel)
        Me.GroupBox1.Controls.Add(Me.Pojazd_RokProdukcjiTextBox)
        Me.GroupBox1.Controls.Add(Pojazd_OznaczenieModeluLabel)
        Me.GroupBox1.Controls.Add(Me.Pojazd_OznaczenieModeluTextBox)
        Me.GroupBox1.Controls.Add(Pojazd_ModelLabel)
        Me.GroupBox1.Controls.Add(Me.Pojazd_ModelTextBox)
        Me.GroupBox1.Controls.Add(Pojazd_MarkaLabel)
        Me.GroupBox1.Controls.Add(Me.Pojazd_MarkaTextBox)
        Me.GroupBox1.Controls.Add(Pojazd_NrRejLabel)
        Me.GroupBox1.Controls.Add(Me.Pojazd_NrRejTextBox)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(292, 221)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pojazd"
        '
        'Poj_LiczbaDrzwiTextBox
        '
        Me.Poj_LiczbaDrzwiTextBox.Location = New System.Drawing.Point(97, 175)
        Me.Poj_LiczbaDrzwiTextBox.Name = "Poj_LiczbaDrzwiTextBox"
        Me.Poj_LiczbaDrzwiTextBox.Size = New System.Drawing.Size(162, 20)
        Me.Poj_LiczbaDrzwiTextBox.TabIndex = 7
        '
        'Poj_LiczbaMiejscTextBox
        '
        Me.Poj_LiczbaMiejscTextBox.Location = New System.Drawing.Point(97, 149)
        Me.Poj_LiczbaMiejscTextBox.Name = "Poj_LiczbaMiejscTextBox"
        Me.Poj_LiczbaMiejscTextBox.Size = New System.Drawing.Size(162, 20)
        Me.Poj_LiczbaMiejscTextBox.TabIndex = 6
        '
        'Pojazd_RokProdukcjiTextBox
        '
        Me.Pojazd_RokProdukcjiTextBox.Location = New System.Drawing.Point(97, 123)
        Me.Pojazd_RokProdukcjiTextBox.Name = "Pojazd_RokProdukcjiTextBox"
        Me.Pojazd_RokProdukcjiTextBox.Size = New System.Drawing.Size(162, 20)
        Me.Pojazd_RokProdukcjiTextBox.TabIndex = 5
        '
        'Pojazd_OznaczenieModeluTextBox
        '
        Me.Pojazd_OznaczenieModeluTextBox.Location = New System.Drawing.Point(97, 97)
        Me.Pojazd_OznaczenieModeluTextBox.Name = "Pojazd_OznaczenieModeluTextBox"
        Me.Pojazd_OznaczenieModeluTextBox.Size = New System.Drawing.Size(162, 20)
        Me.Pojazd_OznaczenieModeluTextBox.TabIndex = 4
        '
        'Pojazd_ModelTextBox
        '
        Me.Pojazd_ModelTextBox.Location = New System.Drawing.Point(97, 71)
        Me.Pojazd_ModelTextBox.Name = "Pojazd_ModelTextBox"
        Me.Pojazd_ModelTextBox.Size = New System.Drawing.Size(162, 20)
        Me.Pojazd_ModelTextBox.TabIndex = 3
        '
        'Pojazd_MarkaTextBox
        '
        Me.Pojazd_MarkaTextBox.Location = New System.Drawing.Point(97, 46)
        Me.Pojazd_MarkaTextBox.Name = "Pojazd_MarkaTextBox"
        Me.Pojazd_MarkaTextBox.Size = New System.Drawing.Size(162, 20)
        Me.Pojazd_MarkaTextBox.TabIndex = 2
        '
        'Pojazd_NrRejTextBox
        '
        Me.Pojazd_NrRejTextBox.Location = New System.Drawing.Point(97, 19)
        Me.Pojazd_NrRejTextBox.Name = "Pojazd_NrRejTextBox"
        Me.Pojazd_NrRejTextBox.Size = New System.Drawing.Size(162, 20)
        Me.Pojazd_NrRejTextBox.TabIndex = 1
        '
        'Techniczne
        '
        Me.Techniczne.Controls.Add(Me.GroupBox6)
        Me.Techniczne.Controls.Add(Me.GroupBox5)
        Me.Techniczne.Controls.Add(Me.GroupBox4)
        Me.Techniczne.Location = New System.Drawing.Point(4, 22)
        Me.Techniczne.Name = "Techniczne"
        Me.Techniczne.Padding = New System.Windows.Forms.Padding(3)
        Me.Techniczne.Size = New System.Drawing.Size(676, 390)
        Me.Techniczne.TabIndex = 1
        Me.Techniczne.Text = "Techniczne"
        Me.Techniczne.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnRejZagranica)
        Me.GroupBox6.Controls.Add(Me.btnRejestracjaKraj)
        Me.GroupBox6.Controls.Add(Me.Poj_PierwszaRejZagrLabel)
        Me.GroupBox6.Controls.Add(Me.Poj_PierwszaRejKrajLabel)
        Me.GroupBox6.Controls.Add(Me.Poj_PierwszaRejZagrTextBox)
        Me.GroupBox6.Controls.Add(Me.Poj_PierwszaRejKrajTextBox)
        Me.GroupBox6.Location = New System.Drawing.Point(346, 180)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(308, 192)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Rejestracja"
        '
        'btnRejZagranica
        '
        Me.btnRejZagranica.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnRejZagranica.Image = My.Resources.Resources.Down
        Me.btnRejZagranica.Location = New System.Drawing.Point(227, 55)
        Me.btnRejZagranica.Name = "btnRejZagranica"
        Me.btnRejZagranica.Size = New System.Drawing.Size(20, 18)
        Me.btnRejZagranica.TabIndex = 15
        Me.btnRejZagranica.UseVisualStyleBackColor = False
        '
        'btnRejestracjaKraj
        '
        Me.btnRejestracjaKraj.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnRejestracjaKraj.Image = My.Resources.Resources.Down
        Me.btnRejestracjaKraj.Location = New System.Drawing.Point(227, 29)
        Me.btnRejestracjaKraj.Name = "btnRejestracjaKraj"
        Me.btnRejestracjaKraj.Size = New System.Drawing.Size(20, 18)
        Me.btnRejestracjaKraj.TabIndex = 14
        Me.btnRejestracjaKraj.UseVisualStyleBackColor = False
        '
        'Poj_PierwszaRejZagrLabel
        '
        Me.Poj_PierwszaRejZagrLabel.AutoSize = True
        Me.Poj_PierwszaRejZagrLabel.Location = New System.Drawing.Point(14, 57)
        Me.Poj_PierwszaRejZagrLabel.Name = "Poj_PierwszaRejZagrLabel"
        Me.Poj_PierwszaRejZagrLabel.Size = New System.Drawing.Size(73, 13)
        Me.Poj_PierwszaRejZagrLabel.TabIndex = 13
        Me.Poj_PierwszaRejZagrLabel.Text = "Data rej. zagr."
        '
        'Poj_PierwszaRejKrajLabel
        '
        Me.Poj_PierwszaRejKrajLabel.AutoSize = True
        Me.Poj_PierwszaRejKrajLabel.Location = New System.Drawing.Point(14, 31)
        Me.Poj_PierwszaRejKrajLabel.Name = "Poj_PierwszaRejKrajLabel"
        Me.Poj_PierwszaRejKrajLabel.Size = New System.Drawing.Size(84, 13)
        Me.Poj_PierwszaRejKrajLabel.TabIndex = 12
        Me.Poj_PierwszaRejKrajLabel.Text = "Data rej. w kraju"
        '
        'Poj_PierwszaRejZagrTextBox
        '
        Me.Poj_PierwszaRejZagrTextBox.Location = New System.Drawing.Point(115, 54)
        Me.Poj_PierwszaRejZagrTextBox.Name = "Poj_PierwszaRejZagrTextBox"
        Me.Poj_PierwszaRejZagrTextBox.Size = New System.Drawing.Size(133, 20)
        Me.Poj_PierwszaRejZagrTextBox.TabIndex = 11
        '
        'Poj_PierwszaRejKrajTextBox
        '
        Me.Poj_PierwszaRejKrajTextBox.Location = New System.Drawing.Point(115, 28)
        Me.Poj_PierwszaRejKrajTextBox.Name = "Poj_PierwszaRejKrajTextBox"
        Me.Poj_PierwszaRejKrajTextBox.Size = New System.Drawing.Size(133, 20)
        Me.Poj_PierwszaRejKrajTextBox.TabIndex = 10
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Poj_Silnik_KlasaOlejuLabel)
        Me.GroupBox5.Controls.Add(Me.Poj_Silnik_KlasaOlejuTextBox)
        Me.GroupBox5.Controls.Add(Me.Poj_Silnik_TypOlejuLabel)
        Me.GroupBox5.Controls.Add(Me.Poj_SilnikNrLabel)
        Me.GroupBox5.Controls.Add(Me.Poj_SilnikMocKWLabel)
        Me.GroupBox5.Controls.Add(Me.Poj_SilnikMocKMLabel)
        Me.GroupBox5.Controls.Add(Me.Poj_SilnikPojemnoscLabel)
        Me.GroupBox5.Controls.Add(Me.Poj_Silnik_TypOlejuTextBox)
        Me.GroupBox5.Controls.Add(Me.Poj_SilnikNrTextBox)
        Me.GroupBox5.Controls.Add(Me.Poj_SilnikMocKWTextBox)
        Me.GroupBox5.Controls.Add(Me.Poj_SilnikMocKMTextBox)
        Me.GroupBox5.Controls.Add(Me.Poj_SilnikPojemnoscTextBox)
        Me.GroupBox5.Location = New System.Drawing.Point(17, 182)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(302, 191)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Silnik/olej"
        '
        'Poj_Silnik_KlasaOlejuLabel
        '
        Me.Poj_Silnik_KlasaOlejuLabel.AutoSize = True
        Me.Poj_Silnik_KlasaOlejuLabel.Location = New System.Drawing.Point(6, 163)
        Me.Poj_Silnik_KlasaOlejuLabel.Name = "Poj_Silnik_KlasaOlejuLabel"
        Me.Poj_Silnik_KlasaOlejuLabel.Size = New System.Drawing.Size(58, 13)
        Me.Poj_Silnik_KlasaOlejuLabel.TabIndex = 11
        Me.Poj_Silnik_KlasaOlejuLabel.Text = "Klasa oleju"
        '
        'Poj_Silnik_KlasaOlejuTextBox
        '
        Me.Poj_Silnik_KlasaOlejuTextBox.Location = New System.Drawing.Point(103, 161)
        Me.Poj_Silnik_KlasaOlejuTextBox.Name = "Poj_Silnik_KlasaOlejuTextBox"
        Me.Poj_Silnik_KlasaOlejuTextBox.Size = New System.Drawing.Size(183, 20)
        Me.Poj_Silnik_KlasaOlejuTextBox.TabIndex = 10
        '
        'Poj_Silnik_TypOlejuLabel
        '
        Me.Poj_Silnik_TypOlejuLabel.AutoSize = True
        Me.Poj_Silnik_TypOlejuLabel.Location = New System.Drawing.Point(6, 134)
        Me.Poj_Silnik_TypOlejuLabel.Name = "Poj_Silnik_TypOlejuLabel"
        Me.Poj_Silnik_TypOlejuLabel.Size = New System.Drawing.Size(50, 13)
        Me.Poj_Silnik_TypOlejuLabel.TabIndex = 9
        Me.Poj_Silnik_TypOlejuLabel.Text = "Typ oleju"
        '
        'Poj_SilnikNrLabel
        '
        Me.Poj_SilnikNrLabel.AutoSize = True
        Me.Poj_SilnikNrLabel.Location = New System.Drawing.Point(6, 108)
        Me.Poj_SilnikNrLabel.Name = "Poj_SilnikNrLabel"
        Me.Poj_SilnikNrLabel.Size = New System.Drawing.Size(70, 13)
        Me.Poj_SilnikNrLabel.TabIndex = 8
        Me.Poj_SilnikNrLabel.Text = "Numer silnika"
        '
        'Poj_SilnikMocKWLabel
        '
        Me.Poj_SilnikMocKWLabel.AutoSize = True
        Me.Poj_SilnikMocKWLabel.Location = New System.Drawing.Point(6, 84)
        Me.Poj_SilnikMocKWLabel.Name = "Poj_SilnikMocKWLabel"
        Me.Poj_SilnikMocKWLabel.Size = New System.Drawing.Size(49, 13)
        Me.Poj_SilnikMocKWLabel.TabIndex = 7
        Me.Poj_SilnikMocKWLabel.Text = "Moc KW"
        '
        'Poj_SilnikMocKMLabel
        '
        Me.Poj_SilnikMocKMLabel.AutoSize = True
        Me.Poj_SilnikMocKMLabel.Location = New System.Drawing.Point(6, 52)
        Me.Poj_SilnikMocKMLabel.Name = "Poj_SilnikMocKMLabel"
        Me.Poj_SilnikMocKMLabel.Size = New System.Drawing.Size(47, 13)
        Me.Poj_SilnikMocKMLabel.TabIndex = 6
        Me.Poj_SilnikMocKMLabel.Text = "Moc KM"
        '
        'Poj_SilnikPojemnoscLabel
        '
        Me.Poj_SilnikPojemnoscLabel.AutoSize = True
        Me.Poj_SilnikPojemnoscLabel.Location = New System.Drawing.Point(6, 29)
        Me.Poj_SilnikPojemnoscLabel.Name = "Poj_SilnikPojemnoscLabel"
        Me.Poj_SilnikPojemnoscLabel.Size = New System.Drawing.Size(82, 13)
        Me.Poj_SilnikPojemnoscLabel.TabIndex = 5
        Me.Poj_SilnikPojemnoscLabel.Text = "Pojemnosc cm3"
        '
        'Poj_Silnik_TypOlejuTextBox
        '
        Me.Poj_Silnik_TypOlejuTextBox.Location = New System.Drawing.Point(102, 134)
        Me.Poj_Silnik_TypOlejuTextBox.Name = "Poj_Silnik_TypOlejuTextBox"
        Me.Poj_Silnik_TypOlejuTextBox.Size = New System.Drawing.Size(183, 20)
        Me.Poj_Silnik_TypOlejuTextBox.TabIndex = 4
        '
        'Poj_SilnikNrTextBox
        '
        Me.Poj_SilnikNrTextBox.Location = New System.Drawing.Point(102, 108)
        Me.Poj_SilnikNrTextBox.Name = "Poj_SilnikNrTextBox"
        Me.Poj_SilnikNrTextBox.Size = New System.Drawing.Size(183, 20)
        Me.Poj_SilnikNrTextBox.TabIndex = 3
        '
        'Poj_SilnikMocKWTextBox
        '
        Me.Poj_SilnikMocKWTextBox.Location = New System.Drawing.Point(102, 81)
        Me.Poj_SilnikMocKWTextBox.Name = "Poj_SilnikMocKWTextBox"
        Me.Poj_SilnikMocKWTextBox.Size = New System.Drawing.Size(183, 20)
        Me.Poj_SilnikMocKWTextBox.TabIndex = 2
        '
        'Poj_SilnikMocKMTextBox
        '
        Me.Poj_SilnikMocKMTextBox.Location = New System.Drawing.Point(102, 52)
        Me.Poj_SilnikMocKMTextBox.Name = "Poj_SilnikMocKMTextBox"
        Me.Poj_SilnikMocKMTextBox.Size = New System.Drawing.Size(183, 20)
        Me.Poj_SilnikMocKMTextBox.TabIndex = 1
        '
        'Poj_SilnikPojemnoscTextBox
        '
        Me.Poj_SilnikPojemnoscTextBox.Location = New System.Drawing.Point(102, 26)
        Me.Poj_SilnikPojemnoscTextBox.Name = "Poj_SilnikPojemnoscTextBox"
        Me.Poj_SilnikPojemnoscTextBox.Size = New System.Drawing.Size(183, 20)
        Me.Poj_SilnikPojemnoscTextBox.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Poj_SkrzyniaBiegowTypComboBox)
        Me.GroupBox4.Controls.Add(Me.Pojazd_RodzajPaliwaComboBox)
        Me.GroupBox4.Controls.Add(Me.Pojazd_RodzajPaliwaLabel)
        Me.GroupBox4.Controls.Add(Me.Poj_MasaWlasnaLabel)
        Me.GroupBox4.Controls.Add(Me.Poj_MasaCałkowitaMaxLabel)
        Me.GroupBox4.Controls.Add(Me.Poj_SkrzyniaBiegowIloscLabel)
        Me.GroupBox4.Controls.Add(Me.Poj_SkrzyniaBiegowTypLabel)
        Me.GroupBox4.Controls.Add(Me.Pojazd_NrVINLabel)
        Me.GroupBox4.Controls.Add(Me.Poj_MasaWlasnaTextBox)
        Me.GroupBox4.Controls.Add(Me.Poj_MasaCałkowitaMaxTextBox)
        Me.GroupBox4.Controls.Add(Me.Poj_SkrzyniaBiegowIloscTextBox)
        Me.GroupBox4.Controls.Add(Me.Pojazd_NrVINTextBox)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(644, 151)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Techniczne"
        '
        'Poj_SkrzyniaBiegowTypComboBox
        '
        Me.Poj_SkrzyniaBiegowTypComboBox.FormattingEnabled = True
        Me.Poj_SkrzyniaBiegowTypComboBox.Location = New System.Drawing.Point(109, 68)
        Me.Poj_SkrzyniaBiegowTypComboBox.Name = "Poj_SkrzyniaBiegowTypComboBox"
        Me.Poj_SkrzyniaBiegowTypComboBox.Size = New System.Drawing.Size(182, 21)
        Me.Poj_SkrzyniaBiegowTypComboBox.TabIndex = 13
        '
        'Pojazd_RodzajPaliwaComboBox
        '
        Me.Pojazd_RodzajPaliwaComboBox.FormattingEnabled = True
        Me.Pojazd_RodzajPaliwaComboBox.Location = New System.Drawing.Point(438, 103)
        Me.Pojazd_RodzajPaliwaComboBox.Name = "Pojazd_RodzajPaliwaComboBox"
        Me.Pojazd_RodzajPaliwaComboBox.Size = New System.Drawing.Size(188, 21)
        Me.Pojazd_RodzajPaliwaComboBox.TabIndex = 12
        '
        'Pojazd_RodzajPaliwaLabel
        '
        Me.Pojazd_RodzajPaliwaLabel.AutoSize = True
        Me.Pojazd_RodzajPaliwaLabel.Location = New System.Drawing.Point(349, 103)
        Me.Pojazd_RodzajPaliwaLabel.Name = "Pojazd_RodzajPaliwaLabel"
        Me.Pojazd_RodzajPaliwaLabel.Size = New System.Drawing.Size(73, 13)
        Me.Pojazd_RodzajPaliwaLabel.TabIndex = 11
        Me.Pojazd_RodzajPaliwaLabel.Text = "Rodzaj paliwa"
        '
        'Poj_MasaWlasnaLabel
        '
        Me.Poj_MasaWlasnaLabel.AutoSize = True
        Me.Poj_MasaWlasnaLabel.Location = New System.Drawing.Point(349, 61)
        Me.Poj_MasaWlasnaLabel.Name = "Poj_MasaWlasnaLabel"
        Me.Poj_MasaWlasnaLabel.Size = New System.Drawing.Size(71, 13)
        Me.Poj_MasaWlasnaLabel.TabIndex = 10
        Me.Poj_MasaWlasnaLabel.Text = "Masa własna"
        '
        'Poj_MasaCałkowitaMaxLabel
        '
        Me.Poj_MasaCałkowitaMaxLabel.AutoSize = True
        Me.Poj_MasaCałkowitaMaxLabel.Location = New System.Drawing.Point(349, 22)
        Me.Poj_MasaCałkowitaMaxLabel.Name = "Poj_MasaCałkowitaMaxLabel"
        Me.Poj_MasaCałkowitaMaxLabel.Size = New System.Drawing.Size(83, 13)
        Me.Poj_MasaCałkowitaMaxLabel.TabIndex = 9
        Me.Poj_MasaCałkowitaMaxLabel.Text = "Masa całkowita"
        '
        'Poj_SkrzyniaBiegowIloscLabel
        '
        Me.Poj_SkrzyniaBiegowIloscLabel.AutoSize = True
        Me.Poj_SkrzyniaBiegowIloscLabel.Location = New System.Drawing.Point(6, 106)
        Me.Poj_SkrzyniaBiegowIloscLabel.Name = "Poj_SkrzyniaBiegowIloscLabel"
        Me.Poj_SkrzyniaBiegowIloscLabel.Size = New System.Drawing.Size(66, 13)
        Me.Poj_SkrzyniaBiegowIloscLabel.TabIndex = 8
        Me.Poj_SkrzyniaBiegowIloscLabel.Text = "Ilość biegów"
        '
        'Poj_SkrzyniaBiegowTypLabel
        '
        Me.Poj_SkrzyniaBiegowTypLabel.AutoSize = True
        Me.Poj_SkrzyniaBiegowTypLabel.Location = New System.Drawing.Point(6, 73)
        Me.Poj_SkrzyniaBiegowTypLabel.Name = "Poj_SkrzyniaBiegowTypLabel"
        Me.Poj_SkrzyniaBiegowTypLabel.Size = New System.Drawing.Size(83, 13)
        Me.Poj_SkrzyniaBiegowTypLabel.TabIndex = 7
        Me.Poj_SkrzyniaBiegowTypLabel.Text = "Typ skrzyni bieg"
        '
        'Pojazd_NrVINLabel
        '
        Me.Pojazd_NrVINLabel.AutoSize = True
        Me.Pojazd_NrVINLabel.Location = New System.Drawing.Point(6, 35)
        Me.Pojazd_NrVINLabel.Name = "Pojazd_NrVINLabel"
        Me.Pojazd_NrVINLabel.Size = New System.Drawing.Size(39, 13)
        Me.Pojazd_NrVINLabel.TabIndex = 6
        Me.Pojazd_NrVINLabel.Text = "Nr VIN"
        '
        'Poj_MasaWlasnaTextBox
        '
        Me.Poj_MasaWlasnaTextBox.Location = New System.Drawing.Point(438, 58)
        Me.Poj_MasaWlasnaTextBox.Name = "Poj_MasaWlasnaTextBox"
        Me.Poj_MasaWlasnaTextBox.Size = New System.Drawing.Size(188, 20)
        Me.Poj_MasaWlasnaTextBox.TabIndex = 4
        '
        'Poj_MasaCałkowitaMaxTextBox
        '
        Me.Poj_MasaCałkowitaMaxTextBox.Location = New System.Drawing.Point(438, 19)
        Me.Poj_MasaCałkowitaMaxTextBox.Name = "Poj_MasaCałkowitaMaxTextBox"
        Me.Poj_MasaCałkowitaMaxTextBox.Size = New System.Drawing.Size(188, 20)
        Me.Poj_MasaCałkowitaMaxTextBox.TabIndex = 3
        '
        'Poj_SkrzyniaBiegowIloscTextBox
        '
        Me.Poj_SkrzyniaBiegowIloscTextBox.Location = New System.Drawing.Point(108, 103)
        Me.Poj_SkrzyniaBiegowIloscTextBox.Name = "Poj_SkrzyniaBiegowIloscTextBox"
        Me.Poj_SkrzyniaBiegowIloscTextBox.Size = New System.Drawing.Size(183, 20)
        Me.Poj_SkrzyniaBiegowIloscTextBox.TabIndex = 2
        '
        'Pojazd_NrVINTextBox
        '
        Me.Pojazd_NrVINTextBox.Location = New System.Drawing.Point(108, 26)
        Me.Pojazd_NrVINTextBox.Name = "Pojazd_NrVINTextBox"
        Me.Pojazd_NrVINTextBox.Size = New System.Drawing.Size(183, 20)
        Me.Pojazd_NrVINTextBox.TabIndex = 0
        '
        'ZakupSprzedaz
        '
        Me.ZakupSprzedaz.Controls.Add(Me.GroupBox10)
        Me.ZakupSprzedaz.Controls.Add(Me.GroupBox7)
        Me.ZakupSprzedaz.Controls.Add(Me.GroupBox9)
        Me.ZakupSprzedaz.Controls.Add(Me.GroupBox8)
        Me.ZakupSprzedaz.Controls.Add(Me.SprzedającyGroupBox)
        Me.ZakupSprzedaz.Location = New System.Drawing.Point(4, 22)
        Me.ZakupSprzedaz.Name = "ZakupSprzedaz"
        Me.ZakupSprzedaz.Size = New System.Drawing.Size(676, 390)
        Me.ZakupSprzedaz.TabIndex = 2
        Me.ZakupSprzedaz.Text = "Zakup / Sprzedaż"
        Me.ZakupSprzedaz.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.btnDataSprzedazy)
        Me.GroupBox10.Controls.Add(Me.Poj_Sprzed_PrzebiegLabel)
        Me.GroupBox10.Controls.Add(Me.Poj_Sprzed_CenaLabel)
        Me.GroupBox10.Controls.Add(Me.Poj_Sprzed_DataSprzedLabel)
        Me.GroupBox10.Controls.Add(Me.Poj_Sprzed_PrzebiegTextBox)
        Me.GroupBox10.Controls.Add(Me.Poj_Sprzed_CenaTextBox)
        Me.GroupBox10.Controls.Add(Me.Poj_Sprzed_DataSprzedTextBox)
        Me.GroupBox10.Location = New System.Drawing.Point(350, 155)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(305, 214)
        Me.GroupBox10.TabIndex = 4
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Sprzedaż"
        '
        'btnDataSprzedazy
        '
        Me.btnDataSprzedazy.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnDataSprzedazy.Image = My.Resources.Resources.Down
        Me.btnDataSprzedazy.Location = New System.Drawing.Point(151, 27)
        Me.btnDataSprzedazy.Name = "btnDataSprzedazy"
        Me.btnDataSprzedazy.Size = New System.Drawing.Size(20, 18)
        Me.btnDataSprzedazy.TabIndex = 16
        Me.btnDataSprzedazy.UseVisualStyleBackColor = False
        '
        'Poj_Sprzed_PrzebiegLabel
        '
        Me.Poj_Sprzed_PrzebiegLabel.AutoSize = True
        Me.Poj_Sprzed_PrzebiegLabel.Location = New System.Drawing.Point(22, 82)
        Me.Poj_Sprzed_PrzebiegLabel.Name = "Poj_Sprzed_PrzebiegLabel"
        Me.Poj_Sprzed_PrzebiegLabel.Size = New System.Drawing.Size(48, 13)
        Me.Poj_Sprzed_PrzebiegLabel.TabIndex = 5
        Me.Poj_Sprzed_PrzebiegLabel.Text = "Przebieg"
        '
        'Poj_Sprzed_CenaLabel
        '
        Me.Poj_Sprzed_CenaLabel.AutoSize = True
        Me.Poj_Sprzed_CenaLabel.Location = New System.Drawing.Point(22, 59)
        Me.Poj_Sprzed_CenaLabel.Name = "Poj_Sprzed_CenaLabel"
        Me.Poj_Sprzed_CenaLabel.Size = New System.Drawing.Size(32, 13)
        Me.Poj_Sprzed_CenaLabel.TabIndex = 4
        Me.Poj_Sprzed_CenaLabel.Text = "Cena"
        '
        'Poj_Sprzed_DataSprzedLabel
        '
        Me.Poj_Sprzed_DataSprzedLabel.AutoSize = True
        Me.Poj_Sprzed_DataSprzedLabel.Location = New System.Drawing.Point(22, 29)
        Me.Poj_Sprzed_DataSprzedLabel.Name = "Poj_Sprzed_DataSprzedLabel"
        Me.Poj_Sprzed_DataSprzedLabel.Size = New System.Drawing.Size(30, 13)
        Me.Poj_Sprzed_DataSprzedLabel.TabIndex = 3
        Me.Poj_Sprzed_DataSprzedLabel.Text = "Data"
        '
        'Poj_Sprzed_PrzebiegTextBox
        '
        Me.Poj_Sprzed_PrzebiegTextBox.Location = New System.Drawing.Point(72, 79)
        Me.Poj_Sprzed_PrzebiegTextBox.Name = "Poj_Sprzed_PrzebiegTextBox"
        Me.Poj_Sprzed_PrzebiegTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Poj_Sprzed_PrzebiegTextBox.TabIndex = 2
        '
        'Poj_Sprzed_CenaTextBox
        '
        Me.Poj_Sprzed_CenaTextBox.Location = New System.Drawing.Point(72, 52)
        Me.Poj_Sprzed_CenaTextBox.Name = "Poj_Sprzed_CenaTextBox"
        Me.Poj_Sprzed_CenaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Poj_Sprzed_CenaTextBox.TabIndex = 1
        '
        'Poj_Sprzed_DataSprzedTextBox
        '
        Me.Poj_Sprzed_DataSprzedTextBox.Location = New System.Drawing.Point(72, 26)
        Me.Poj_Sprzed_DataSprzedTextBox.Name = "Poj_Sprzed_DataSprzedTextBox"
        Me.Poj_Sprzed_DataSprzedTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Poj_Sprzed_DataSprzedTextBox.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnDataZakupu)
        Me.GroupBox7.Controls.Add(Me.Poj_Zakup_PrzebiegLabel)
        Me.GroupBox7.Controls.Add(Me.Poj_Zakup_CenaLabel)
        Me.GroupBox7.Controls.Add(Me.Poj_Zakup_DataZakupLabel)
        Me.GroupBox7.Controls.Add(Me.Poj_Zakup_PrzebiegTextBox)
        Me.GroupBox7.Controls.Add(Me.Poj_Zakup_CenaTextBox)
        Me.GroupBox7.Controls.Add(Me.Poj_Zakup_DataZakupTextBox)
        Me.GroupBox7.Location = New System.Drawing.Point(19, 155)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(310, 215)
        Me.GroupBox7.TabIndex = 3
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Zakup"
        '
        'btnDataZakupu
        '
        Me.btnDataZakupu.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnDataZakupu.Image = My.Resources.Resources.Down
        Me.btnDataZakupu.Location = New System.Drawing.Point(160, 28)
        Me.btnDataZakupu.Name = "btnDataZakupu"
        Me.btnDataZakupu.Size = New System.Drawing.Size(20, 18)
        Me.btnDataZakupu.TabIndex = 15
        Me.btnDataZakupu.UseVisualStyleBackColor = False
        '
        'Poj_Zakup_PrzebiegLabel
        '
        Me.Poj_Zakup_PrzebiegLabel.AutoSize = True
        Me.Poj_Zakup_PrzebiegLabel.Location = New System.Drawing.Point(21, 79)
        Me.Poj_Zakup_PrzebiegLabel.Name = "Poj_Zakup_PrzebiegLabel"
        Me.Poj_Zakup_PrzebiegLabel.Size = New System.Drawing.Size(48, 13)
        Me.Poj_Zakup_PrzebiegLabel.TabIndex = 5
        Me.Poj_Zakup_PrzebiegLabel.Text = "Przebieg"
        '
        'Poj_Zakup_CenaLabel
        '
        Me.Poj_Zakup_CenaLabel.AutoSize = True
        Me.Poj_Zakup_CenaLabel.Location = New System.Drawing.Point(21, 56)
        Me.Poj_Zakup_CenaLabel.Name = "Poj_Zakup_CenaLabel"
        Me.Poj_Zakup_CenaLabel.Size = New System.Drawing.Size(32, 13)
        Me.Poj_Zakup_CenaLabel.TabIndex = 4
        Me.Poj_Zakup_CenaLabel.Text = "Cena"
        '
        'Poj_Zakup_DataZakupLabel
        '
        Me.Poj_Zakup_DataZakupLabel.AutoSize = True
        Me.Poj_Zakup_DataZakupLabel.Location = New System.Drawing.Point(21, 34)
        Me.Poj_Zakup_DataZakupLabel.Name = "Poj_Zakup_DataZakupLabel"
        Me.Poj_Zakup_DataZakupLabel.Size = New System.Drawing.Size(30, 13)
        Me.Poj_Zakup_DataZakupLabel.TabIndex = 3
        Me.Poj_Zakup_DataZakupLabel.Text = "Data"
        '
        'Poj_Zakup_PrzebiegTextBox
        '
        Me.Poj_Zakup_PrzebiegTextBox.Location = New System.Drawing.Point(81, 79)
        Me.Poj_Zakup_PrzebiegTextBox.Name = "Poj_Zakup_PrzebiegTextBox"
        Me.Poj_Zakup_PrzebiegTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Poj_Zakup_PrzebiegTextBox.TabIndex = 2
        '
        'Poj_Zakup_CenaTextBox
        '
        Me.Poj_Zakup_CenaTextBox.Location = New System.Drawing.Point(81, 53)
        Me.Poj_Zakup_CenaTextBox.Name = "Poj_Zakup_CenaTextBox"
        Me.Poj_Zakup_CenaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Poj_Zakup_CenaTextBox.TabIndex = 1
        '
        'Poj_Zakup_DataZakupTextBox
        '
        Me.Poj_Zakup_DataZakupTextBox.Location = New System.Drawing.Point(81, 27)
        Me.Poj_Zakup_DataZakupTextBox.Name = "Poj_Zakup_DataZakupTextBox"
        Me.Poj_Zakup_DataZakupTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Poj_Zakup_DataZakupTextBox.TabIndex = 0
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Poj_Kupujacy2Label)
        Me.GroupBox9.Controls.Add(Me.Poj_Kupujacy1Label)
        Me.GroupBox9.Controls.Add(Me.Poj_Kupujacy2ComboBox)
        Me.GroupBox9.Controls.Add(Me.Poj_Kupujacy1ComboBox)
        Me.GroupBox9.Location = New System.Drawing.Point(456, 17)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(200, 132)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Kupujący"
        '
        'Poj_Kupujacy2Label
        '
        Me.Poj_Kupujacy2Label.AutoSize = True
        Me.Poj_Kupujacy2Label.Location = New System.Drawing.Point(6, 73)
        Me.Poj_Kupujacy2Label.Name = "Poj_Kupujacy2Label"
        Me.Poj_Kupujacy2Label.Size = New System.Drawing.Size(60, 13)
        Me.Poj_Kupujacy2Label.TabIndex = 5
        Me.Poj_Kupujacy2Label.Text = "Kupujący 2"
        '
        'Poj_Kupujacy1Label
        '
        Me.Poj_Kupujacy1Label.AutoSize = True
        Me.Poj_Kupujacy1Label.Location = New System.Drawing.Point(6, 22)
        Me.Poj_Kupujacy1Label.Name = "Poj_Kupujacy1Label"
        Me.Poj_Kupujacy1Label.Size = New System.Drawing.Size(60, 13)
        Me.Poj_Kupujacy1Label.TabIndex = 4
        Me.Poj_Kupujacy1Label.Text = "Kupujący 1"
        '
        'Poj_Kupujacy2ComboBox
        '
        Me.Poj_Kupujacy2ComboBox.FormattingEnabled = True
        Me.Poj_Kupujacy2ComboBox.Location = New System.Drawing.Point(9, 88)
        Me.Poj_Kupujacy2ComboBox.Name = "Poj_Kupujacy2ComboBox"
        Me.Poj_Kupujacy2ComboBox.Size = New System.Drawing.Size(172, 21)
        Me.Poj_Kupujacy2ComboBox.TabIndex = 3
        '
        'Poj_Kupujacy1ComboBox
        '
        Me.Poj_Kupujacy1ComboBox.FormattingEnabled = True
        Me.Poj_Kupujacy1ComboBox.Location = New System.Drawing.Point(9, 38)
        Me.Poj_Kupujacy1ComboBox.Name = "Poj_Kupujacy1ComboBox"
        Me.Poj_Kupujacy1ComboBox.Size = New System.Drawing.Size(172, 21)
        Me.Poj_Kupujacy1ComboBox.TabIndex = 2
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Poj_Wlasciciel2Label)
        Me.GroupBox8.Controls.Add(Me.Poj_Wlasciciel1Label)
        Me.GroupBox8.Controls.Add(Me.Poj_Wlasciciel2ComboBox)
        Me.GroupBox8.Controls.Add(Me.Poj_Wlasciciel1ComboBox)
        Me.GroupBox8.Location = New System.Drawing.Point(233, 17)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(200, 132)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Właściciel"
        '
        'Poj_Wlasciciel2Label
        '
        Me.Poj_Wlasciciel2Label.AutoSize = True
        Me.Poj_Wlasciciel2Label.Location = New System.Drawing.Point(6, 71)
        Me.Poj_Wlasciciel2Label.Name = "Poj_Wlasciciel2Label"
        Me.Poj_Wlasciciel2Label.Size = New System.Drawing.Size(66, 13)
        Me.Poj_Wlasciciel2Label.TabIndex = 3
        Me.Poj_Wlasciciel2Label.Text = "Właściciel 2"
        '
        'Poj_Wlasciciel1Label
        '
        Me.Poj_Wlasciciel1Label.AutoSize = True
        Me.Poj_Wlasciciel1Label.Location = New System.Drawing.Point(6, 22)
        Me.Poj_Wlasciciel1Label.Name = "Poj_Wlasciciel1Label"
        Me.Poj_Wlasciciel1Label.Size = New System.Drawing.Size(66, 13)
        Me.Poj_Wlasciciel1Label.TabIndex = 2
        Me.Poj_Wlasciciel1Label.Text = "Właściciel 1"
        '
        'Poj_Wlasciciel2ComboBox
        '
        Me.Poj_Wlasciciel2ComboBox.FormattingEnabled = True
        Me.Poj_Wlasciciel2ComboBox.Location = New System.Drawing.Point(9, 88)
        Me.Poj_Wlasciciel2ComboBox.Name = "Poj_Wlasciciel2ComboBox"
        Me.Poj_Wlasciciel2ComboBox.Size = New System.Drawing.Size(172, 21)
        Me.Poj_Wlasciciel2ComboBox.TabIndex = 1
        '
        'Poj_Wlasciciel1ComboBox
        '
        Me.Poj_Wlasciciel1ComboBox.FormattingEnabled = True
        Me.Poj_Wlasciciel1ComboBox.Location = New System.Drawing.Point(9, 38)
        Me.Poj_Wlasciciel1ComboBox.Name = "Poj_Wlasciciel1ComboBox"
        Me.Poj_Wlasciciel1ComboBox.Size = New System.Drawing.Size(172, 21)
        Me.Poj_Wlasciciel1ComboBox.TabIndex = 0
        '
        'SprzedającyGroupBox
        '
        Me.SprzedającyGroupBox.Controls.Add(Me.Poj_Sprzedajacy2Label)
        Me.SprzedającyGroupBox.Controls.Add(Me.Poj_Sprzedajacy1Label)
        Me.SprzedającyGroupBox.Controls.Add(Me.Poj_Sprzedajacy2ComboBox)
        Me.SprzedającyGroupBox.Controls.Add(Me.Poj_Sprzedajacy1ComboBox)
        Me.SprzedającyGroupBox.Location = New System.Drawing.Point(17, 17)
        Me.SprzedającyGroupBox.Name = "SprzedającyGroupBox"
        Me.SprzedającyGroupBox.Size = New System.Drawing.Size(198, 132)
        Me.SprzedającyGroupBox.TabIndex = 0
        Me.SprzedającyGroupBox.TabStop = False
        Me.SprzedającyGroupBox.Text = "Sprzedający"
        '
        'Poj_Sprzedajacy2Label
        '
        Me.Poj_Sprzedajacy2Label.AutoSize = True
        Me.Poj_Sprzedajacy2Label.Location = New System.Drawing.Point(6, 72)
        Me.Poj_Sprzedajacy2Label.Name = "Poj_Sprzedajacy2Label"
        Me.Poj_Sprzedajacy2Label.Size = New System.Drawing.Size(74, 13)
        Me.Poj_Sprzedajacy2Label.TabIndex = 3
        Me.Poj_Sprzedajacy2Label.Text = "Sprzedający 2"
        '
        'Poj_Sprzedajacy1Label
        '
        Me.Poj_Sprzedajacy1Label.AutoSize = True
        Me.Poj_Sprzedajacy1Label.Location = New System.Drawing.Point(6, 22)
        Me.Poj_Sprzedajacy1Label.Name = "Poj_Sprzedajacy1Label"
        Me.Poj_Sprzedajacy1Label.Size = New System.Drawing.Size(74, 13)
        Me.Poj_Sprzedajacy1Label.TabIndex = 2
        Me.Poj_Sprzedajacy1Label.Text = "Sprzedający 1"
        '
        'Poj_Sprzedajacy2ComboBox
        '
        Me.Poj_Sprzedajacy2ComboBox.FormattingEnabled = True
        Me.Poj_Sprzedajacy2ComboBox.Location = New System.Drawing.Point(9, 88)
        Me.Poj_Sprzedajacy2ComboBox.Name = "Poj_Sprzedajacy2ComboBox"
        Me.Poj_Sprzedajacy2ComboBox.Size = New System.Drawing.Size(166, 21)
        Me.Poj_Sprzedajacy2ComboBox.TabIndex = 1
        '
        'Poj_Sprzedajacy1ComboBox
        '
        Me.Poj_Sprzedajacy1ComboBox.FormattingEnabled = True
        Me.Poj_Sprzedajacy1ComboBox.Location = New System.Drawing.Point(9, 38)
        Me.Poj_Sprzedajacy1ComboBox.Name = "Poj_Sprzedajacy1ComboBox"
        Me.Poj_Sprzedajacy1ComboBox.Size = New System.Drawing.Size(166, 21)
        Me.Poj_Sprzedajacy1ComboBox.TabIndex = 0
        '
        'Dokumenty
        '
        Me.Dokumenty.Controls.Add(Me.btnDokUsun)
        Me.Dokumenty.Controls.Add(Me.ListView1)
        Me.Dokumenty.Controls.Add(Me.btnDokDodaj)
        Me.Dokumenty.Controls.Add(Me.btnDokOK)
        Me.Dokumenty.Location = New System.Drawing.Point(4, 22)
        Me.Dokumenty.Name = "Dokumenty"
        Me.Dokumenty.Size = New System.Drawing.Size(676, 390)
        Me.Dokumenty.TabIndex = 3
        Me.Dokumenty.Text = "Dokumenty"
        Me.Dokumenty.UseVisualStyleBackColor = True
        '
        'btnDokUsun
        '
        Me.btnDokUsun.Image = My.Resources.Resources.Remove
        Me.btnDokUsun.Location = New System.Drawing.Point(621, 351)
        Me.btnDokUsun.Name = "btnDokUsun"
        Me.btnDokUsun.Size = New System.Drawing.Size(37, 32)
        Me.btnDokUsun.TabIndex = 3
        Me.btnDokUsun.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(12, 8)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(650, 340)
        Me.ListView1.TabIndex = 2
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'btnDokDodaj
        '
        Me.btnDokDodaj.Image = My.Resources.Resources.Add
        Me.btnDokDodaj.Location = New System.Drawing.Point(517, 351)
        Me.btnDokDodaj.Name = "btnDokDodaj"
        Me.btnDokDodaj.Size = New System.Drawing.Size(37, 32)
        Me.btnDokDodaj.TabIndex = 1
        Me.btnDokDodaj.UseVisualStyleBackColor = True
        '
        'btnDokOK
        '
        Me.btnDokOK.Image = My.Resources.Resources.Yes
        Me.btnDokOK.Location = New System.Drawing.Point(569, 351)
        Me.btnDokOK.Name = "btnDokOK"
        Me.btnDokOK.Size = New System.Drawing.Size(37, 32)
        Me.btnDokOK.TabIndex = 0
        Me.btnDokOK.UseVisualStyleBackColor = True
        '
        'Polisy
        '
        Me.Polisy.Controls.Add(Me.btnPolisaUsun)
        Me.Polisy.Controls.Add(Me.ListView2)
        Me.Polisy.Controls.Add(Me.btnPolisaDodaj)
        Me.Polisy.Controls.Add(Me.btnPolisaEdytuj)
        Me.Polisy.Location = New System.Drawing.Point(4, 22)
        Me.Polisy.Name = "Polisy"
        Me.Polisy.Size = New System.Drawing.Size(676, 390)
        Me.Polisy.TabIndex = 4
        Me.Polisy.Text = "Polisy"
        Me.Polisy.UseVisualStyleBackColor = True
        '
        'btnPolisaUsun
        '
        Me.btnPolisaUsun.Image = My.Resources.Resources.Remove
        Me.btnPolisaUsun.Location = New System.Drawing.Point(621, 351)
        Me.btnPolisaUsun.Name = "btnPolisaUsun"
        Me.btnPolisaUsun.Size = New System.Drawing.Size(37, 32)
        Me.btnPolisaUsun.TabIndex = 6
        Me.btnPolisaUsun.UseVisualStyleBackColor = True
        '
        'ListView2
        '
        Me.ListView2.FullRowSelect = True
        Me.ListView2.Location = New System.Drawing.Point(12, 8)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(650, 340)
        Me.ListView2.TabIndex = 5
        Me.ListView2.UseCompatibleStateImageBehavior = False
        '
        'btnPolisaDodaj
        '
        Me.btnPolisaDodaj.Image = My.Resources.Resources.Add
        Me.btnPolisaDodaj.Location = New System.Drawing.Point(517, 351)
        Me.btnPolisaDodaj.Name = "btnPolisaDodaj"
        Me.btnPolisaDodaj.Size = New System.Drawing.Size(37, 32)
        Me.btnPolisaDodaj.TabIndex = 4
        Me.btnPolisaDodaj.UseVisualStyleBackColor = True
        '
        'btnPolisaEdytuj
        '
        Me.btnPolisaEdytuj.Image = My.Resources.Resources.Yes
        Me.btnPolisaEdytuj.Location = New System.Drawing.Point(569, 351)
        Me.btnPolisaEdytuj.Name = "btnPolisaEdytuj"
        Me.btnPolisaEdytuj.Size = New System.Drawing.Size(37, 32)
        Me.btnPolisaEdytuj.TabIndex = 3
        Me.btnPolisaEdytuj.UseVisualStyleBackColor = True
        '
        'Pojazd_IdTextBox
        '
        Me.Pojazd_IdTextBox.Location = New System.Drawing.Point(129, 445)
        Me.Pojazd_IdTextBox.Name = "Pojazd_IdTextBox"
        Me.Pojazd_IdTextBox.ReadOnly = True
        Me.Pojazd_IdTextBox.Size = New System.Drawing.Size(0, 20)
        Me.Pojazd_IdTextBox.TabIndex = 51
        '
        'btnAnuluj
        '
        Me.btnAnuluj.Image = My.Resources.Resources.FrmAnuluj
        Me.btnAnuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnuluj.Location = New System.Drawing.Point(616, 425)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(80, 32)
        Me.btnAnuluj.TabIndex = 49
        Me.btnAnuluj.Text = "Anuluj"
        Me.btnAnuluj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnuluj.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.frmZapisz
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(530, 425)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 32)
        Me.btnOK.TabIndex = 50
        Me.btnOK.Text = "Zapisz"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frm_Kartoteki_Pojazdy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(706, 466)
        Me.ControlBox = False
        Me.Controls.Add(Me.Pojazd_IdTextBox)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Kartoteki_Pojazdy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Kartoteki_Pojazdy"
        Me.TabControl1.ResumeLayout(False)
        Me.Podstawowe.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.MenuPaliwo.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuRodzajPojazdu.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Techniczne.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ZakupSprzedaz.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.SprzedającyGroupBox.ResumeLayout(False)
        Me.SprzedającyGroupBox.PerformLayout()
        Me.Dokumenty.ResumeLayout(False)
        Me.Polisy.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
