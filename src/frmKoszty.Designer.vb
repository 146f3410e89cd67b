<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKoszty
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim KHead_IdLabel As System.Windows.Forms.Label
        Dim Tank_SpalanieKosztLabel As System.Windows.Forms.Label
        Dim Tank_SpalaniePaliwoLabel As System.Windows.Forms.Label
        Dim Tank_OdOst_IlkmLabel As System.Windows.Forms.Label
        Dim KHead_IdLabel1 As System.Windows.Forms.Label
        Dim Tank_IdLabel As System.Windows.Forms.Label
        Dim Tank_KompCzasJazdyMinLabel As System.Windows.Forms.Label
        Dim Tank_KompCzasJazdyGodzLabel As System.Windows.Forms.Label
        Dim KHead_WartBruttoLabel As System.Windows.Forms.Label
        Dim KHead_WartNettoLabel As System.Windows.Forms.Label
        Dim KHead_DataKosztuLabel As System.Windows.Forms.Label
        Dim KHead_OpisLabel As System.Windows.Forms.Label
        Dim KHead_PrzebiegLabel As System.Windows.Forms.Label
        Dim KHead_NotatkaLabel As System.Windows.Forms.Label
        Dim Tank_OponyLabel As System.Windows.Forms.Label
        Dim Tank_StylJazdyLabel As System.Windows.Forms.Label
        Dim Tank_KompSpalanieLabel As System.Windows.Forms.Label
        Dim Tank_KompSredPredkLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKoszty))
        Me.KHead_IdTextBox = New System.Windows.Forms.TextBox()
        Me.Tank_SpalanieKosztTextBox = New System.Windows.Forms.TextBox()
        Me.Tank_SpalaniePaliwoTextBox = New System.Windows.Forms.TextBox()
        Me.Tank_OdOst_IlkmTextBox = New System.Windows.Forms.TextBox()
        Me.KHead_IdTank = New System.Windows.Forms.TextBox()
        Me.Tank_IdTextBox = New System.Windows.Forms.TextBox()
        Me.Tank_KompCzasJazdyMinTextBox = New System.Windows.Forms.TextBox()
        Me.Tank_KompCzasJazdyGodzTextBox = New System.Windows.Forms.TextBox()
        Me.cmbWaluta = New System.Windows.Forms.ComboBox()
        Me.KHead_WartBruttoTextBox = New System.Windows.Forms.TextBox()
        Me.KHead_WartNettoTextBox = New System.Windows.Forms.TextBox()
        Me.Cmb_RodzajKosztu = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Podstawowe = New System.Windows.Forms.TabPage()
        Me.btnKontrahent = New wyDay.Controls.SplitButton()
        Me.MenuKontrahent = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DodajKontrahentaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EdytujKontrahentaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPojazd = New wyDay.Controls.SplitButton()
        Me.MenuPojazdy = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DodajPojazdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EdytujPojazdToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KHead_OpisTextBox = New System.Windows.Forms.TextBox()
        Me.KHead_PrzebiegTextBox = New System.Windows.Forms.TextBox()
        Me.KHead_DataKosztuTextBox = New System.Windows.Forms.TextBox()
        Me.btnData = New System.Windows.Forms.Button()
        Me.cmbKontrahent = New System.Windows.Forms.ComboBox()
        Me.txtWBrutto = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbPojazd = New System.Windows.Forms.ComboBox()
        Me.btnUsun = New System.Windows.Forms.Button()
        Me.btnEdytuj = New System.Windows.Forms.Button()
        Me.btnDodaj = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Dodatkowe = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.KategoriaLabel = New System.Windows.Forms.Label()
        Me.cmbKategoria = New System.Windows.Forms.ComboBox()
        Me.KHead_CzyKosztEksploatacyjnyCheckBox = New System.Windows.Forms.CheckBox()
        Me.KHead_NotatkaRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.cmbKierowca = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tankowanie = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Tank_KompSpalanieTextBox = New System.Windows.Forms.TextBox()
        Me.Tank_KompSredPredkTextBox = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbStylJazdy = New System.Windows.Forms.ComboBox()
        Me.cmbOpony = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Tank_CzyDoPelnaCheckBox = New System.Windows.Forms.CheckBox()
        Me.lblTankStat4 = New System.Windows.Forms.Label()
        Me.lblTankStat3 = New System.Windows.Forms.Label()
        Me.lblTankStat2 = New System.Windows.Forms.Label()
        Me.lblTankStat1 = New System.Windows.Forms.Label()
        Me.KHead_PojazdIdTextBox = New System.Windows.Forms.TextBox()
        Me.KHead_PojazdIdLabel = New System.Windows.Forms.Label()
        Me.KHead_KontrahentTextBox = New System.Windows.Forms.TextBox()
        Me.KHead_KontrahentLabel = New System.Windows.Forms.Label()
        Me.KHead_RodzajKosztuTextBox = New System.Windows.Forms.TextBox()
        Me.KHead_RodzajKosztuLabel = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.KHead_KategoriaKosztuTextBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.KHead_KierowcaTextBox = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.KHead_WalutaTextBox = New System.Windows.Forms.TextBox()
        Me.KHead_WalutaLabel = New System.Windows.Forms.Label()
        Me.Tank_OponyTextBox = New System.Windows.Forms.TextBox()
        Me.Tank_StylJazdyTextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnAnuluj = New System.Windows.Forms.Button()
        KHead_IdLabel = New System.Windows.Forms.Label()
        Tank_SpalanieKosztLabel = New System.Windows.Forms.Label()
        Tank_SpalaniePaliwoLabel = New System.Windows.Forms.Label()
        Tank_OdOst_IlkmLabel = New System.Windows.Forms.Label()
        KHead_IdLabel1 = New System.Windows.Forms.Label()
        Tank_IdLabel = New System.Windows.Forms.Label()
        Tank_KompCzasJazdyMinLabel = New System.Windows.Forms.Label()
        Tank_KompCzasJazdyGodzLabel = New System.Windows.Forms.Label()
        KHead_WartBruttoLabel = New System.Windows.Forms.Label()
        KHead_WartNettoLabel = New System.Windows.Forms.Label()
        KHead_DataKosztuLabel = New System.Windows.Forms.Label()
        KHead_OpisLabel = New System.Windows.Forms.Label()
        KHead_PrzebiegLabel = New System.Windows.Forms.Label()
        KHead_NotatkaLabel = New System.Windows.Forms.Label()
        Tank_OponyLabel = New System.Windows.Forms.Label()
        Tank_StylJazdyLabel = New System.Windows.Forms.Label()
        Tank_KompSpalanieLabel = New System.Windows.Forms.Label()
        Tank_KompSredPredkLabel = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.Podstawowe.SuspendLayout()
        Me.MenuKontrahent.SuspendLayout()
        Me.MenuPojazdy.SuspendLayout()
        Me.Dodatkowe.SuspendLayout()
        Me.Tankowanie.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'KHead_IdLabel
        '
        KHead_IdLabel.AutoSize = True
        KHead_IdLabel.Location = New System.Drawing.Point(539, 12)
        KHead_IdLabel.Name = "KHead_IdLabel"
        KHead_IdLabel.Size = New System.Drawing.Size(55, 13)
        KHead_IdLabel.TabIndex = 57
        KHead_IdLabel.Text = "KHead Id:"
        '
        'Tank_SpalanieKosztLabel
        '
        Tank_SpalanieKosztLabel.AutoSize = True
        Tank_SpalanieKosztLabel.Location = New System.Drawing.Point(750, 169)
        Tank_SpalanieKosztLabel.Name = "Tank_SpalanieKosztLabel"
        Tank_SpalanieKosztLabel.Size = New System.Drawing.Size(108, 13)
        Tank_SpalanieKosztLabel.TabIndex = 55
        Tank_SpalanieKosztLabel.Text = "Tank Spalanie Koszt:"
        '
        'Tank_SpalaniePaliwoLabel
        '
        Tank_SpalaniePaliwoLabel.AutoSize = True
        Tank_SpalaniePaliwoLabel.Location = New System.Drawing.Point(745, 143)
        Tank_SpalaniePaliwoLabel.Name = "Tank_SpalaniePaliwoLabel"
        Tank_SpalaniePaliwoLabel.Size = New System.Drawing.Size(113, 13)
        Tank_SpalaniePaliwoLabel.TabIndex = 53
        Tank_SpalaniePaliwoLabel.Text = "Tank Spalanie Paliwo:"
        '
        'Tank_OdOst_IlkmLabel
        '
        Tank_OdOst_IlkmLabel.AutoSize = True
        Tank_OdOst_IlkmLabel.Location = New System.Drawing.Point(765, 114)
        Tank_OdOst_IlkmLabel.Name = "Tank_OdOst_IlkmLabel"
        Tank_OdOst_IlkmLabel.Size = New System.Drawing.Size(93, 13)
        Tank_OdOst_IlkmLabel.TabIndex = 51
        Tank_OdOst_IlkmLabel.Text = "Tank Od Ost Ilkm:"
        '
        'KHead_IdLabel1
        '
        KHead_IdLabel1.AutoSize = True
        KHead_IdLabel1.Location = New System.Drawing.Point(803, 38)
        KHead_IdLabel1.Name = "KHead_IdLabel1"
        KHead_IdLabel1.Size = New System.Drawing.Size(55, 13)
        KHead_IdLabel1.TabIndex = 49
        KHead_IdLabel1.Text = "KHead Id:"
        '
        'Tank_IdLabel
        '
        Tank_IdLabel.AutoSize = True
        Tank_IdLabel.Location = New System.Drawing.Point(811, 9)
        Tank_IdLabel.Name = "Tank_IdLabel"
        Tank_IdLabel.Size = New System.Drawing.Size(47, 13)
        Tank_IdLabel.TabIndex = 48
        Tank_IdLabel.Text = "Tank Id:"
        '
        'Tank_KompCzasJazdyMinLabel
        '
        Tank_KompCzasJazdyMinLabel.AutoSize = True
        Tank_KompCzasJazdyMinLabel.Location = New System.Drawing.Point(717, 91)
        Tank_KompCzasJazdyMinLabel.Name = "Tank_KompCzasJazdyMinLabel"
        Tank_KompCzasJazdyMinLabel.Size = New System.Drawing.Size(141, 13)
        Tank_KompCzasJazdyMinLabel.TabIndex = 45
        Tank_KompCzasJazdyMinLabel.Text = "Tank Komp Czas Jazdy Min:"
        '
        'Tank_KompCzasJazdyGodzLabel
        '
        Tank_KompCzasJazdyGodzLabel.AutoSize = True
        Tank_KompCzasJazdyGodzLabel.Location = New System.Drawing.Point(706, 60)
        Tank_KompCzasJazdyGodzLabel.Name = "Tank_KompCzasJazdyGodzLabel"
        Tank_KompCzasJazdyGodzLabel.Size = New System.Drawing.Size(149, 13)
        Tank_KompCzasJazdyGodzLabel.TabIndex = 43
        Tank_KompCzasJazdyGodzLabel.Text = "Tank Komp Czas Jazdy Godz:"
        '
        'KHead_WartBruttoLabel
        '
        KHead_WartBruttoLabel.AutoSize = True
        KHead_WartBruttoLabel.Location = New System.Drawing.Point(530, 247)
        KHead_WartBruttoLabel.Name = "KHead_WartBruttoLabel"
        KHead_WartBruttoLabel.Size = New System.Drawing.Size(64, 13)
        KHead_WartBruttoLabel.TabIndex = 40
        KHead_WartBruttoLabel.Text = "Wart Brutto:"
        '
        'KHead_WartNettoLabel
        '
        KHead_WartNettoLabel.AutoSize = True
        KHead_WartNettoLabel.Location = New System.Drawing.Point(532, 225)
        KHead_WartNettoLabel.Name = "KHead_WartNettoLabel"
        KHead_WartNettoLabel.Size = New System.Drawing.Size(62, 13)
        KHead_WartNettoLabel.TabIndex = 38
        KHead_WartNettoLabel.Text = "Wart Netto:"
        '
        'KHead_DataKosztuLabel
        '
        KHead_DataKosztuLabel.AutoSize = True
        KHead_DataKosztuLabel.Location = New System.Drawing.Point(7, 50)
        KHead_DataKosztuLabel.Name = "KHead_DataKosztuLabel"
        KHead_DataKosztuLabel.Size = New System.Drawing.Size(30, 13)
        KHead_DataKosztuLabel.TabIndex = 2
        KHead_DataKosztuLabel.Text = "Data"
        '
        'KHead_OpisLabel
        '
        KHead_OpisLabel.AutoSize = True
        KHead_OpisLabel.Location = New System.Drawing.Point(9, 106)
        KHead_OpisLabel.Name = "KHead_OpisLabel"
        KHead_OpisLabel.Size = New System.Drawing.Size(31, 13)
        KHead_OpisLabel.TabIndex = 4
        KHead_OpisLabel.Text = "Opis:"
        '
        'KHead_PrzebiegLabel
        '
        KHead_PrzebiegLabel.AutoSize = True
        KHead_PrzebiegLabel.Location = New System.Drawing.Point(256, 49)
        KHead_PrzebiegLabel.Name = "KHead_PrzebiegLabel"
        KHead_PrzebiegLabel.Size = New System.Drawing.Size(48, 13)
        KHead_PrzebiegLabel.TabIndex = 6
        KHead_PrzebiegLabel.Text = "Przebieg"
        '
        'KHead_NotatkaLabel
        '
        KHead_NotatkaLabel.AutoSize = True
        KHead_NotatkaLabel.Location = New System.Drawing.Point(11, 149)
        KHead_NotatkaLabel.Name = "KHead_NotatkaLabel"
        KHead_NotatkaLabel.Size = New System.Drawing.Size(45, 13)
        KHead_NotatkaLabel.TabIndex = 5
        KHead_NotatkaLabel.Text = "Notatka"
        '
        'Tank_OponyLabel
        '
        Tank_OponyLabel.AutoSize = True
        Tank_OponyLabel.Location = New System.Drawing.Point(22, 82)
        Tank_OponyLabel.Name = "Tank_OponyLabel"
        Tank_OponyLabel.Size = New System.Drawing.Size(108, 13)
        Tank_OponyLabel.TabIndex = 22
        Tank_OponyLabel.Text = "Typ używanych opon"
        '
        'Tank_StylJazdyLabel
        '
        Tank_StylJazdyLabel.AutoSize = True
        Tank_StylJazdyLabel.Location = New System.Drawing.Point(22, 109)
        Tank_StylJazdyLabel.Name = "Tank_StylJazdyLabel"
        Tank_StylJazdyLabel.Size = New System.Drawing.Size(51, 13)
        Tank_StylJazdyLabel.TabIndex = 24
        Tank_StylJazdyLabel.Text = "Styl jazdy"
        '
        'Tank_KompSpalanieLabel
        '
        Tank_KompSpalanieLabel.AutoSize = True
        Tank_KompSpalanieLabel.Location = New System.Drawing.Point(22, 56)
        Tank_KompSpalanieLabel.Name = "Tank_KompSpalanieLabel"
        Tank_KompSpalanieLabel.Size = New System.Drawing.Size(85, 13)
        Tank_KompSpalanieLabel.TabIndex = 28
        Tank_KompSpalanieLabel.Text = "Średnie spalanie"
        '
        'Tank_KompSredPredkLabel
        '
        Tank_KompSredPredkLabel.AutoSize = True
        Tank_KompSredPredkLabel.Location = New System.Drawing.Point(22, 30)
        Tank_KompSredPredkLabel.Name = "Tank_KompSredPredkLabel"
        Tank_KompSredPredkLabel.Size = New System.Drawing.Size(117, 13)
        Tank_KompSredPredkLabel.TabIndex = 34
        Tank_KompSredPredkLabel.Text = "Średnia prędkośc jazdy"
        '
        'KHead_IdTextBox
        '
        Me.KHead_IdTextBox.Location = New System.Drawing.Point(600, 12)
        Me.KHead_IdTextBox.Name = "KHead_IdTextBox"
        Me.KHead_IdTextBox.Size = New System.Drawing.Size(100, 20)
        Me.KHead_IdTextBox.TabIndex = 59
        '
        'Tank_SpalanieKosztTextBox
        '
        Me.Tank_SpalanieKosztTextBox.Location = New System.Drawing.Point(864, 166)
        Me.Tank_SpalanieKosztTextBox.Name = "Tank_SpalanieKosztTextBox"
        Me.Tank_SpalanieKosztTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Tank_SpalanieKosztTextBox.TabIndex = 58
        '
        'Tank_SpalaniePaliwoTextBox
        '
        Me.Tank_SpalaniePaliwoTextBox.Location = New System.Drawing.Point(864, 140)
        Me.Tank_SpalaniePaliwoTextBox.Name = "Tank_SpalaniePaliwoTextBox"
        Me.Tank_SpalaniePaliwoTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Tank_SpalaniePaliwoTextBox.TabIndex = 56
        '
        'Tank_OdOst_IlkmTextBox
        '
        Me.Tank_OdOst_IlkmTextBox.Location = New System.Drawing.Point(864, 114)
        Me.Tank_OdOst_IlkmTextBox.Name = "Tank_OdOst_IlkmTextBox"
        Me.Tank_OdOst_IlkmTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Tank_OdOst_IlkmTextBox.TabIndex = 54
        '
        'KHead_IdTank
        '
        Me.KHead_IdTank.Location = New System.Drawing.Point(864, 35)
        Me.KHead_IdTank.Name = "KHead_IdTank"
        Me.KHead_IdTank.Size = New System.Drawing.Size(100, 20)
        Me.KHead_IdTank.TabIndex = 52
        '
        'Tank_IdTextBox
        '
        Me.Tank_IdTextBox.Location = New System.Drawing.Point(864, 9)
        Me.Tank_IdTextBox.Name = "Tank_IdTextBox"
        Me.Tank_IdTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Tank_IdTextBox.TabIndex = 50
        '
        'Tank_KompCzasJazdyMinTextBox
        '
        Me.Tank_KompCzasJazdyMinTextBox.Location = New System.Drawing.Point(864, 88)
        Me.Tank_KompCzasJazdyMinTextBox.Name = "Tank_KompCzasJazdyMinTextBox"
        Me.Tank_KompCzasJazdyMinTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Tank_KompCzasJazdyMinTextBox.TabIndex = 47
        '
        'Tank_KompCzasJazdyGodzTextBox
        '
        Me.Tank_KompCzasJazdyGodzTextBox.Location = New System.Drawing.Point(864, 60)
        Me.Tank_KompCzasJazdyGodzTextBox.Name = "Tank_KompCzasJazdyGodzTextBox"
        Me.Tank_KompCzasJazdyGodzTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Tank_KompCzasJazdyGodzTextBox.TabIndex = 46
        '
        'cmbWaluta
        '
        Me.cmbWaluta.DisplayMember = "Kmb_Nazwa"
        Me.cmbWaluta.FormattingEnabled = True
        Me.cmbWaluta.Location = New System.Drawing.Point(600, 268)
        Me.cmbWaluta.Name = "cmbWaluta"
        Me.cmbWaluta.Size = New System.Drawing.Size(100, 21)
        Me.cmbWaluta.TabIndex = 44
        Me.cmbWaluta.ValueMember = "Kmb_Id"
        '
        'KHead_WartBruttoTextBox
        '
        Me.KHead_WartBruttoTextBox.Location = New System.Drawing.Point(600, 244)
        Me.KHead_WartBruttoTextBox.Name = "KHead_WartBruttoTextBox"
        Me.KHead_WartBruttoTextBox.Size = New System.Drawing.Size(100, 20)
        Me.KHead_WartBruttoTextBox.TabIndex = 42
        '
        'KHead_WartNettoTextBox
        '
        Me.KHead_WartNettoTextBox.Location = New System.Drawing.Point(600, 219)
        Me.KHead_WartNettoTextBox.Name = "KHead_WartNettoTextBox"
        Me.KHead_WartNettoTextBox.Size = New System.Drawing.Size(100, 20)
        Me.KHead_WartNettoTextBox.TabIndex = 41
        '
        'Cmb_RodzajKosztu
        '
        Me.Cmb_RodzajKosztu.DisplayMember = "NazwaKategorii"
        Me.Cmb_RodzajKosztu.FormattingEnabled = True
        Me.Cmb_RodzajKosztu.Location = New System.Drawing.Point(600, 192)
        Me.Cmb_RodzajKosztu.Name = "Cmb_RodzajKosztu"
        Me.Cmb_RodzajKosztu.Size = New System.Drawing.Size(100, 21)
        Me.Cmb_RodzajKosztu.TabIndex = 39
        Me.Cmb_RodzajKosztu.ValueMember = "IdKatKoszt"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Podstawowe)
        Me.TabControl1.Controls.Add(Me.Dodatkowe)
        Me.TabControl1.Controls.Add(Me.Tankowanie)
        Me.TabControl1.Location = New System.Drawing.Point(6, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(460, 359)
        Me.TabControl1.TabIndex = 35
        '
        'Podstawowe
        '
        Me.Podstawowe.AutoScroll = True
        Me.Podstawowe.Controls.Add(Me.btnKontrahent)
        Me.Podstawowe.Controls.Add(Me.btnPojazd)
        Me.Podstawowe.Controls.Add(Me.KHead_OpisTextBox)
        Me.Podstawowe.Controls.Add(Me.KHead_PrzebiegTextBox)
        Me.Podstawowe.Controls.Add(Me.KHead_DataKosztuTextBox)
        Me.Podstawowe.Controls.Add(Me.btnData)
        Me.Podstawowe.Controls.Add(Me.cmbKontrahent)
        Me.Podstawowe.Controls.Add(Me.txtWBrutto)
        Me.Podstawowe.Controls.Add(Me.Label4)
        Me.Podstawowe.Controls.Add(Me.cmbPojazd)
        Me.Podstawowe.Controls.Add(Me.btnUsun)
        Me.Podstawowe.Controls.Add(KHead_DataKosztuLabel)
        Me.Podstawowe.Controls.Add(Me.btnEdytuj)
        Me.Podstawowe.Controls.Add(Me.btnDodaj)
        Me.Podstawowe.Controls.Add(KHead_OpisLabel)
        Me.Podstawowe.Controls.Add(Me.ListView1)
        Me.Podstawowe.Controls.Add(Me.Label2)
        Me.Podstawowe.Controls.Add(KHead_PrzebiegLabel)
        Me.Podstawowe.Controls.Add(Me.Label1)
        Me.Podstawowe.Location = New System.Drawing.Point(4, 22)
        Me.Podstawowe.Name = "Podstawowe"
        Me.Podstawowe.Padding = New System.Windows.Forms.Padding(3)
        Me.Podstawowe.Size = New System.Drawing.Size(452, 333)
        Me.Podstawowe.TabIndex = 0
        Me.Podstawowe.Text = "Podstawowe"
        Me.Podstawowe.UseVisualStyleBackColor = True
        '
        'btnKontrahent
        '
        Me.btnKontrahent.AutoSize = True
        Me.btnKontrahent.ContextMenuStrip = Me.MenuKontrahent
        Me.btnKontrahent.Image = My.Resources.Resources.btn_search
        Me.btnKontrahent.Location = New System.Drawing.Point(401, 70)
        Me.btnKontrahent.Name = "btnKontrahent"
        Me.btnKontrahent.Size = New System.Drawing.Size(40, 23)
        Me.btnKontrahent.SplitMenuStrip = Me.MenuKontrahent
        Me.btnKontrahent.TabIndex = 18
        Me.btnKontrahent.UseVisualStyleBackColor = True
        '
        'MenuKontrahent
        '
        Me.MenuKontrahent.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DodajKontrahentaToolStripMenuItem, Me.EdytujKontrahentaToolStripMenuItem})
        Me.MenuKontrahent.Name = "MenuKontrahent"
        Me.MenuKontrahent.Size = New System.Drawing.Size(184, 48)
        '
        'DodajKontrahentaToolStripMenuItem
        '
        Me.DodajKontrahentaToolStripMenuItem.Name = "DodajKontrahentaToolStripMenuItem"
        Me.DodajKontrahentaToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.DodajKontrahentaToolStripMenuItem.Text = "Dodaj kontrahenta"
        '
        'EdytujKontrahentaToolStripMenuItem
        '
        Me.EdytujKontrahentaToolStripMenuItem.Name = "EdytujKontrahentaToolStripMenuItem"
        Me.EdytujKontrahentaToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.EdytujKontrahentaToolStripMenuItem.Text = "Edytuj kontrachenta"
        '
        'btnPojazd
        '
        Me.btnPojazd.AutoSize = True
        Me.btnPojazd.ContextMenuStrip = Me.MenuPojazdy
        Me.btnPojazd.Image = My.Resources.Resources.btn_search
        Me.btnPojazd.Location = New System.Drawing.Point(401, 19)
        Me.btnPojazd.Name = "btnPojazd"
        Me.btnPojazd.Size = New System.Drawing.Size(40, 23)
        Me.btnPojazd.SplitMenuStrip = Me.MenuPojazdy
        Me.btnPojazd.TabIndex = 17
        Me.btnPojazd.UseVisualStyleBackColor = True
        '
        'MenuPojazdy
        '
        Me.MenuPojazdy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DodajPojazdToolStripMenuItem, Me.EdytujPojazdToolStripMenuItem})
        Me.MenuPojazdy.Name = "MenuPojazdy"
        Me.MenuPojazdy.Size = New System.Drawing.Size(152, 48)
        '
        'DodajPojazdToolStripMenuItem
        '
        Me.DodajPojazdToolStripMenuItem.Name = "DodajPojazdToolStripMenuItem"
        Me.DodajPojazdToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.DodajPojazdToolStripMenuItem.Text = "Dodaj pojazd"
        '
        'EdytujPojazdToolStripMenuItem
        '
        Me.EdytujPojazdToolStripMenuItem.Name = "EdytujPojazdToolStripMenuItem"
        Me.EdytujPojazdToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.EdytujPojazdToolStripMenuItem.Text = "Edytuj pojazd"
        '
        'KHead_OpisTextBox
        '
        Me.KHead_OpisTextBox.Location = New System.Drawing.Point(75, 99)
        Me.KHead_OpisTextBox.Name = "KHead_OpisTextBox"
        Me.KHead_OpisTextBox.Size = New System.Drawing.Size(366, 20)
        Me.KHead_OpisTextBox.TabIndex = 6
        '
        'KHead_PrzebiegTextBox
        '
        Me.KHead_PrzebiegTextBox.Location = New System.Drawing.Point(310, 47)
        Me.KHead_PrzebiegTextBox.Name = "KHead_PrzebiegTextBox"
        Me.KHead_PrzebiegTextBox.Size = New System.Drawing.Size(131, 20)
        Me.KHead_PrzebiegTextBox.TabIndex = 3
        '
        'KHead_DataKosztuTextBox
        '
        Me.KHead_DataKosztuTextBox.Location = New System.Drawing.Point(75, 47)
        Me.KHead_DataKosztuTextBox.Name = "KHead_DataKosztuTextBox"
        Me.KHead_DataKosztuTextBox.Size = New System.Drawing.Size(140, 20)
        Me.KHead_DataKosztuTextBox.TabIndex = 1
        '
        'btnData
        '
        Me.btnData.Image = My.Resources.Resources.btn_calendar
        Me.btnData.Location = New System.Drawing.Point(216, 46)
        Me.btnData.Name = "btnData"
        Me.btnData.Size = New System.Drawing.Size(30, 23)
        Me.btnData.TabIndex = 2
        Me.btnData.UseVisualStyleBackColor = True
        '
        'cmbKontrahent
        '
        Me.cmbKontrahent.DisplayMember = "Kntkt_NazwaKrotka"
        Me.cmbKontrahent.FormattingEnabled = True
        Me.cmbKontrahent.Location = New System.Drawing.Point(75, 73)
        Me.cmbKontrahent.Name = "cmbKontrahent"
        Me.cmbKontrahent.Size = New System.Drawing.Size(320, 21)
        Me.cmbKontrahent.TabIndex = 4
        Me.cmbKontrahent.ValueMember = "Kontakt_Id"
        '
        'txtWBrutto
        '
        Me.txtWBrutto.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtWBrutto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtWBrutto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtWBrutto.Location = New System.Drawing.Point(75, 303)
        Me.txtWBrutto.Name = "txtWBrutto"
        Me.txtWBrutto.ReadOnly = True
        Me.txtWBrutto.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtWBrutto.Size = New System.Drawing.Size(140, 20)
        Me.txtWBrutto.TabIndex = 15
        Me.txtWBrutto.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 306)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Wartość"
        '
        'cmbPojazd
        '
        Me.cmbPojazd.DisplayMember = "Pojazd_NrRej"
        Me.cmbPojazd.FormattingEnabled = True
        Me.cmbPojazd.Location = New System.Drawing.Point(75, 19)
        Me.cmbPojazd.Name = "cmbPojazd"
        Me.cmbPojazd.Size = New System.Drawing.Size(320, 21)
        Me.cmbPojazd.TabIndex = 0
        Me.cmbPojazd.ValueMember = "Pojazd_Id"
        '
        'btnUsun
        '
        Me.btnUsun.Image = My.Resources.Resources.Remove
        Me.btnUsun.Location = New System.Drawing.Point(404, 295)
        Me.btnUsun.Name = "btnUsun"
        Me.btnUsun.Size = New System.Drawing.Size(37, 32)
        Me.btnUsun.TabIndex = 12
        Me.btnUsun.UseVisualStyleBackColor = True
        '
        'btnEdytuj
        '
        Me.btnEdytuj.Image = My.Resources.Resources.Yes
        Me.btnEdytuj.Location = New System.Drawing.Point(352, 295)
        Me.btnEdytuj.Name = "btnEdytuj"
        Me.btnEdytuj.Size = New System.Drawing.Size(37, 32)
        Me.btnEdytuj.TabIndex = 11
        Me.btnEdytuj.UseVisualStyleBackColor = True
        '
        'btnDodaj
        '
        Me.btnDodaj.Image = My.Resources.Resources.Add
        Me.btnDodaj.Location = New System.Drawing.Point(297, 295)
        Me.btnDodaj.Name = "btnDodaj"
        Me.btnDodaj.Size = New System.Drawing.Size(37, 32)
        Me.btnDodaj.TabIndex = 10
        Me.btnDodaj.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.Location = New System.Drawing.Point(12, 125)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(430, 166)
        Me.ListView1.TabIndex = 12
        Me.ListView1.TabStop = False
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Kontrahent"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Pojazd"
        '
        'Dodatkowe
        '
        Me.Dodatkowe.AutoScroll = True
        Me.Dodatkowe.Controls.Add(Me.Button1)
        Me.Dodatkowe.Controls.Add(Me.KategoriaLabel)
        Me.Dodatkowe.Controls.Add(Me.cmbKategoria)
        Me.Dodatkowe.Controls.Add(Me.KHead_CzyKosztEksploatacyjnyCheckBox)
        Me.Dodatkowe.Controls.Add(Me.KHead_NotatkaRichTextBox)
        Me.Dodatkowe.Controls.Add(Me.cmbKierowca)
        Me.Dodatkowe.Controls.Add(KHead_NotatkaLabel)
        Me.Dodatkowe.Controls.Add(Me.Label3)
        Me.Dodatkowe.Location = New System.Drawing.Point(4, 22)
        Me.Dodatkowe.Name = "Dodatkowe"
        Me.Dodatkowe.Padding = New System.Windows.Forms.Padding(3)
        Me.Dodatkowe.Size = New System.Drawing.Size(452, 333)
        Me.Dodatkowe.TabIndex = 1
        Me.Dodatkowe.Text = "Dodatkowe"
        Me.Dodatkowe.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.Down
        Me.Button1.Location = New System.Drawing.Point(418, 104)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 19)
        Me.Button1.TabIndex = 6
        Me.Button1.UseVisualStyleBackColor = True
        '
        'KategoriaLabel
        '
        Me.KategoriaLabel.AutoSize = True
        Me.KategoriaLabel.Location = New System.Drawing.Point(9, 106)
        Me.KategoriaLabel.Name = "KategoriaLabel"
        Me.KategoriaLabel.Size = New System.Drawing.Size(52, 13)
        Me.KategoriaLabel.TabIndex = 13
        Me.KategoriaLabel.Text = "Kategoria"
        '
        'cmbKategoria
        '
        Me.cmbKategoria.FormattingEnabled = True
        Me.cmbKategoria.Location = New System.Drawing.Point(68, 103)
        Me.cmbKategoria.Name = "cmbKategoria"
        Me.cmbKategoria.Size = New System.Drawing.Size(371, 21)
        Me.cmbKategoria.TabIndex = 5
        '
        'KHead_CzyKosztEksploatacyjnyCheckBox
        '
        Me.KHead_CzyKosztEksploatacyjnyCheckBox.Location = New System.Drawing.Point(68, 21)
        Me.KHead_CzyKosztEksploatacyjnyCheckBox.Name = "KHead_CzyKosztEksploatacyjnyCheckBox"
        Me.KHead_CzyKosztEksploatacyjnyCheckBox.Size = New System.Drawing.Size(148, 24)
        Me.KHead_CzyKosztEksploatacyjnyCheckBox.TabIndex = 0
        Me.KHead_CzyKosztEksploatacyjnyCheckBox.Text = "Koszt eksploatacyjny"
        Me.KHead_CzyKosztEksploatacyjnyCheckBox.UseVisualStyleBackColor = True
        '
        'KHead_NotatkaRichTextBox
        '
        Me.KHead_NotatkaRichTextBox.Location = New System.Drawing.Point(9, 174)
        Me.KHead_NotatkaRichTextBox.Name = "KHead_NotatkaRichTextBox"
        Me.KHead_NotatkaRichTextBox.Size = New System.Drawing.Size(430, 144)
        Me.KHead_NotatkaRichTextBox.TabIndex = 10
        Me.KHead_NotatkaRichTextBox.Text = ""
        '
        'cmbKierowca
        '
        Me.cmbKierowca.DisplayMember = "Kntkt_NazwaKrotka"
        Me.cmbKierowca.FormattingEnabled = True
        Me.cmbKierowca.Location = New System.Drawing.Point(68, 64)
        Me.cmbKierowca.Name = "cmbKierowca"
        Me.cmbKierowca.Size = New System.Drawing.Size(371, 21)
        Me.cmbKierowca.TabIndex = 1
        Me.cmbKierowca.ValueMember = "Kontakt_Id"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Kierowca"
        '
        'Tankowanie
        '
        Me.Tankowanie.Controls.Add(Me.GroupBox2)
        Me.Tankowanie.Controls.Add(Me.GroupBox1)
        Me.Tankowanie.Location = New System.Drawing.Point(4, 22)
        Me.Tankowanie.Name = "Tankowanie"
        Me.Tankowanie.Padding = New System.Windows.Forms.Padding(3)
        Me.Tankowanie.Size = New System.Drawing.Size(452, 333)
        Me.Tankowanie.TabIndex = 2
        Me.Tankowanie.Text = "Tankowanie"
        Me.Tankowanie.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Tank_KompSpalanieTextBox)
        Me.GroupBox2.Controls.Add(Me.Tank_KompSredPredkTextBox)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.cmbStylJazdy)
        Me.GroupBox2.Controls.Add(Me.cmbOpony)
        Me.GroupBox2.Controls.Add(Tank_OponyLabel)
        Me.GroupBox2.Controls.Add(Tank_StylJazdyLabel)
        Me.GroupBox2.Controls.Add(Tank_KompSpalanieLabel)
        Me.GroupBox2.Controls.Add(Tank_KompSredPredkLabel)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 163)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(436, 147)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dodatkowe dane"
        '
        'Tank_KompSpalanieTextBox
        '
        Me.Tank_KompSpalanieTextBox.Location = New System.Drawing.Point(146, 53)
        Me.Tank_KompSpalanieTextBox.Name = "Tank_KompSpalanieTextBox"
        Me.Tank_KompSpalanieTextBox.Size = New System.Drawing.Size(65, 20)
        Me.Tank_KompSpalanieTextBox.TabIndex = 11
        '
        'Tank_KompSredPredkTextBox
        '
        Me.Tank_KompSredPredkTextBox.Location = New System.Drawing.Point(146, 27)
        Me.Tank_KompSredPredkTextBox.Name = "Tank_KompSredPredkTextBox"
        Me.Tank_KompSredPredkTextBox.Size = New System.Drawing.Size(65, 20)
        Me.Tank_KompSredPredkTextBox.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(213, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "l/100km"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(213, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "km/h"
        '
        'cmbStylJazdy
        '
        Me.cmbStylJazdy.DisplayMember = "Kmb_Nazwa"
        Me.cmbStylJazdy.FormattingEnabled = True
        Me.cmbStylJazdy.Location = New System.Drawing.Point(146, 106)
        Me.cmbStylJazdy.Name = "cmbStylJazdy"
        Me.cmbStylJazdy.Size = New System.Drawing.Size(239, 21)
        Me.cmbStylJazdy.TabIndex = 13
        Me.cmbStylJazdy.ValueMember = "Kmb_Id"
        '
        'cmbOpony
        '
        Me.cmbOpony.DisplayMember = "Kmb_Nazwa"
        Me.cmbOpony.FormattingEnabled = True
        Me.cmbOpony.Location = New System.Drawing.Point(146, 79)
        Me.cmbOpony.Name = "cmbOpony"
        Me.cmbOpony.Size = New System.Drawing.Size(239, 21)
        Me.cmbOpony.TabIndex = 12
        Me.cmbOpony.ValueMember = "Kmb_Id"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Tank_CzyDoPelnaCheckBox)
        Me.GroupBox1.Controls.Add(Me.lblTankStat4)
        Me.GroupBox1.Controls.Add(Me.lblTankStat3)
        Me.GroupBox1.Controls.Add(Me.lblTankStat2)
        Me.GroupBox1.Controls.Add(Me.lblTankStat1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(436, 152)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Statystyka"
        '
        'Tank_CzyDoPelnaCheckBox
        '
        Me.Tank_CzyDoPelnaCheckBox.Location = New System.Drawing.Point(25, 19)
        Me.Tank_CzyDoPelnaCheckBox.Name = "Tank_CzyDoPelnaCheckBox"
        Me.Tank_CzyDoPelnaCheckBox.Size = New System.Drawing.Size(165, 24)
        Me.Tank_CzyDoPelnaCheckBox.TabIndex = 0
        Me.Tank_CzyDoPelnaCheckBox.Text = "Tankowanie do pełna"
        Me.Tank_CzyDoPelnaCheckBox.UseVisualStyleBackColor = True
        '
        'lblTankStat4
        '
        Me.lblTankStat4.AutoSize = True
        Me.lblTankStat4.Location = New System.Drawing.Point(31, 119)
        Me.lblTankStat4.Name = "lblTankStat4"
        Me.lblTankStat4.Size = New System.Drawing.Size(10, 13)
        Me.lblTankStat4.TabIndex = 47
        Me.lblTankStat4.Text = " "
        '
        'lblTankStat3
        '
        Me.lblTankStat3.AutoSize = True
        Me.lblTankStat3.Location = New System.Drawing.Point(31, 97)
        Me.lblTankStat3.Name = "lblTankStat3"
        Me.lblTankStat3.Size = New System.Drawing.Size(10, 13)
        Me.lblTankStat3.TabIndex = 46
        Me.lblTankStat3.Text = " "
        '
        'lblTankStat2
        '
        Me.lblTankStat2.AutoSize = True
        Me.lblTankStat2.Location = New System.Drawing.Point(30, 71)
        Me.lblTankStat2.Name = "lblTankStat2"
        Me.lblTankStat2.Size = New System.Drawing.Size(10, 13)
        Me.lblTankStat2.TabIndex = 45
        Me.lblTankStat2.Text = " "
        '
        'lblTankStat1
        '
        Me.lblTankStat1.AutoSize = True
        Me.lblTankStat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTankStat1.Location = New System.Drawing.Point(30, 49)
        Me.lblTankStat1.Name = "lblTankStat1"
        Me.lblTankStat1.Size = New System.Drawing.Size(10, 13)
        Me.lblTankStat1.TabIndex = 43
        Me.lblTankStat1.Text = " "
        '
        'KHead_PojazdIdTextBox
        '
        Me.KHead_PojazdIdTextBox.Location = New System.Drawing.Point(600, 41)
        Me.KHead_PojazdIdTextBox.Name = "KHead_PojazdIdTextBox"
        Me.KHead_PojazdIdTextBox.Size = New System.Drawing.Size(100, 20)
        Me.KHead_PojazdIdTextBox.TabIndex = 60
        '
        'KHead_PojazdIdLabel
        '
        Me.KHead_PojazdIdLabel.AutoSize = True
        Me.KHead_PojazdIdLabel.Location = New System.Drawing.Point(507, 44)
        Me.KHead_PojazdIdLabel.Name = "KHead_PojazdIdLabel"
        Me.KHead_PojazdIdLabel.Size = New System.Drawing.Size(87, 13)
        Me.KHead_PojazdIdLabel.TabIndex = 61
        Me.KHead_PojazdIdLabel.Text = "KHead_PojazdId"
        '
        'KHead_KontrahentTextBox
        '
        Me.KHead_KontrahentTextBox.Location = New System.Drawing.Point(600, 67)
        Me.KHead_KontrahentTextBox.Name = "KHead_KontrahentTextBox"
        Me.KHead_KontrahentTextBox.Size = New System.Drawing.Size(100, 20)
        Me.KHead_KontrahentTextBox.TabIndex = 62
        '
        'KHead_KontrahentLabel
        '
        Me.KHead_KontrahentLabel.AutoSize = True
        Me.KHead_KontrahentLabel.Location = New System.Drawing.Point(496, 70)
        Me.KHead_KontrahentLabel.Name = "KHead_KontrahentLabel"
        Me.KHead_KontrahentLabel.Size = New System.Drawing.Size(98, 13)
        Me.KHead_KontrahentLabel.TabIndex = 63
        Me.KHead_KontrahentLabel.Text = "KHead_Kontrahent"
        '
        'KHead_RodzajKosztuTextBox
        '
        Me.KHead_RodzajKosztuTextBox.Location = New System.Drawing.Point(600, 102)
        Me.KHead_RodzajKosztuTextBox.Name = "KHead_RodzajKosztuTextBox"
        Me.KHead_RodzajKosztuTextBox.Size = New System.Drawing.Size(100, 20)
        Me.KHead_RodzajKosztuTextBox.TabIndex = 64
        '
        'KHead_RodzajKosztuLabel
        '
        Me.KHead_RodzajKosztuLabel.AutoSize = True
        Me.KHead_RodzajKosztuLabel.Location = New System.Drawing.Point(485, 105)
        Me.KHead_RodzajKosztuLabel.Name = "KHead_RodzajKosztuLabel"
        Me.KHead_RodzajKosztuLabel.Size = New System.Drawing.Size(111, 13)
        Me.KHead_RodzajKosztuLabel.TabIndex = 65
        Me.KHead_RodzajKosztuLabel.Text = "KHead_RodzajKosztu"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(509, 195)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 69
        Me.Label5.Text = "Rodzaj Kosztu"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(543, 276)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 70
        Me.Label6.Text = "Waluta"
        '
        'KHead_KategoriaKosztuTextBox
        '
        Me.KHead_KategoriaKosztuTextBox.Location = New System.Drawing.Point(602, 135)
        Me.KHead_KategoriaKosztuTextBox.Name = "KHead_KategoriaKosztuTextBox"
        Me.KHead_KategoriaKosztuTextBox.Size = New System.Drawing.Size(100, 20)
        Me.KHead_KategoriaKosztuTextBox.TabIndex = 71
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(507, 143)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 72
        Me.Label7.Text = "Kategoria"
        '
        'KHead_KierowcaTextBox
        '
        Me.KHead_KierowcaTextBox.Location = New System.Drawing.Point(602, 161)
        Me.KHead_KierowcaTextBox.Name = "KHead_KierowcaTextBox"
        Me.KHead_KierowcaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.KHead_KierowcaTextBox.TabIndex = 73
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(518, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 13)
        Me.Label10.TabIndex = 74
        Me.Label10.Text = "Kierowca"
        '
        'KHead_WalutaTextBox
        '
        Me.KHead_WalutaTextBox.Location = New System.Drawing.Point(599, 304)
        Me.KHead_WalutaTextBox.Name = "KHead_WalutaTextBox"
        Me.KHead_WalutaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.KHead_WalutaTextBox.TabIndex = 75
        '
        'KHead_WalutaLabel
        '
        Me.KHead_WalutaLabel.AutoSize = True
        Me.KHead_WalutaLabel.Location = New System.Drawing.Point(507, 307)
        Me.KHead_WalutaLabel.Name = "KHead_WalutaLabel"
        Me.KHead_WalutaLabel.Size = New System.Drawing.Size(80, 13)
        Me.KHead_WalutaLabel.TabIndex = 76
        Me.KHead_WalutaLabel.Text = "KHead_Waluta"
        '
        'Tank_OponyTextBox
        '
        Me.Tank_OponyTextBox.Location = New System.Drawing.Point(864, 197)
        Me.Tank_OponyTextBox.Name = "Tank_OponyTextBox"
        Me.Tank_OponyTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Tank_OponyTextBox.TabIndex = 77
        '
        'Tank_StylJazdyTextBox
        '
        Me.Tank_StylJazdyTextBox.Location = New System.Drawing.Point(864, 230)
        Me.Tank_StylJazdyTextBox.Name = "Tank_StylJazdyTextBox"
        Me.Tank_StylJazdyTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Tank_StylJazdyTextBox.TabIndex = 78
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(793, 204)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 13)
        Me.Label11.TabIndex = 79
        Me.Label11.Text = "Opony"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(793, 233)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(51, 13)
        Me.Label12.TabIndex = 80
        Me.Label12.Text = "StylJazdy"
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.frmZapisz
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(296, 369)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 32)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "Zapisz"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnAnuluj
        '
        Me.btnAnuluj.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnuluj.Image = My.Resources.Resources.FrmAnuluj
        Me.btnAnuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnuluj.Location = New System.Drawing.Point(382, 369)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(80, 32)
        Me.btnAnuluj.TabIndex = 21
        Me.btnAnuluj.Text = "Anuluj"
        Me.btnAnuluj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnuluj.UseVisualStyleBackColor = True
        '
        'frmKoszty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(472, 406)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Tank_StylJazdyTextBox)
        Me.Controls.Add(Me.Tank_OponyTextBox)
        Me.Controls.Add(Me.KHead_WalutaLabel)
        Me.Controls.Add(Me.KHead_WalutaTextBox)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.KHead_KierowcaTextBox)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.KHead_KategoriaKosztuTextBox)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.KHead_RodzajKosztuLabel)
        Me.Controls.Add(Me.KHead_RodzajKosztuTextBox)
        Me.Controls.Add(Me.KHead_KontrahentLabel)
        Me.Controls.Add(Me.KHead_KontrahentTextBox)
        Me.Controls.Add(Me.KHead_PojazdIdLabel)
        Me.Controls.Add(Me.KHead_PojazdIdTextBox)
        Me.Controls.Add(KHead_IdLabel)
        Me.Controls.Add(Me.KHead_IdTextBox)
        Me.Controls.Add(Tank_SpalanieKosztLabel)
        Me.Controls.Add(Me.Tank_SpalanieKosztTextBox)
        Me.Controls.Add(Tank_SpalaniePaliwoLabel)
        Me.Controls.Add(Me.Tank_SpalaniePaliwoTextBox)
        Me.Controls.Add(Tank_OdOst_IlkmLabel)
        Me.Controls.Add(Me.Tank_OdOst_IlkmTextBox)
        Me.Controls.Add(KHead_IdLabel1)
        Me.Controls.Add(Me.KHead_IdTank)
        Me.Controls.Add(Tank_IdLabel)
        Me.Controls.Add(Me.Tank_IdTextBox)
        Me.Controls.Add(Tank_KompCzasJazdyMinLabel)
        Me.Controls.Add(Me.Tank_KompCzasJazdyMinTextBox)
        Me.Controls.Add(Tank_KompCzasJazdyGodzLabel)
        Me.Controls.Add(Me.Tank_KompCzasJazdyGodzTextBox)
        Me.Controls.Add(Me.cmbWaluta)
        Me.Controls.Add(KHead_WartBruttoLabel)
        Me.Controls.Add(Me.KHead_WartBruttoTextBox)
        Me.Controls.Add(KHead_WartNettoLabel)
        Me.Controls.Add(Me.KHead_WartNettoTextBox)
        Me.Controls.Add(Me.Cmb_RodzajKosztu)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKoszty"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmKoszty"
        Me.TabControl1.ResumeLayout(False)
        Me.Podstawowe.ResumeLayout(False)
        Me.Podstawowe.PerformLayout()
        Me.MenuKontrahent.ResumeLayout(False)
        Me.MenuPojazdy.ResumeLayout(False)
        Me.Dodatkowe.ResumeLayout(False)
        Me.Dodatkowe.PerformLayout()
        Me.Tankowanie.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents KHead_IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Tank_SpalanieKosztTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Tank_SpalaniePaliwoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Tank_OdOst_IlkmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KHead_IdTank As System.Windows.Forms.TextBox
    Friend WithEvents Tank_IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Tank_KompCzasJazdyMinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Tank_KompCzasJazdyGodzTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cmbWaluta As System.Windows.Forms.ComboBox
    Friend WithEvents KHead_WartBruttoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KHead_WartNettoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Cmb_RodzajKosztu As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnAnuluj As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Podstawowe As System.Windows.Forms.TabPage
    Friend WithEvents KHead_OpisTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KHead_PrzebiegTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KHead_DataKosztuTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnData As System.Windows.Forms.Button
    Friend WithEvents cmbKontrahent As System.Windows.Forms.ComboBox
    Friend WithEvents txtWBrutto As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbPojazd As System.Windows.Forms.ComboBox
    Friend WithEvents btnUsun As System.Windows.Forms.Button
    Friend WithEvents btnEdytuj As System.Windows.Forms.Button
    Friend WithEvents btnDodaj As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Dodatkowe As System.Windows.Forms.TabPage
    Friend WithEvents cmbKategoria As System.Windows.Forms.ComboBox
    Friend WithEvents KHead_CzyKosztEksploatacyjnyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents KHead_NotatkaRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents cmbKierowca As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Tankowanie As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Tank_KompSpalanieTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Tank_KompSredPredkTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbStylJazdy As System.Windows.Forms.ComboBox
    Friend WithEvents cmbOpony As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Tank_CzyDoPelnaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents lblTankStat4 As System.Windows.Forms.Label
    Friend WithEvents lblTankStat3 As System.Windows.Forms.Label
    Friend WithEvents lblTankStat2 As System.Windows.Forms.Label
    Friend WithEvents lblTankStat1 As System.Windows.Forms.Label
    Friend WithEvents KHead_PojazdIdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KHead_PojazdIdLabel As System.Windows.Forms.Label
    Friend WithEvents KHead_KontrahentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KHead_KontrahentLabel As System.Windows.Forms.Label
    Friend WithEvents KHead_RodzajKosztuTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KHead_RodzajKosztuLabel As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents KHead_KategoriaKosztuTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents KHead_KierowcaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents KHead_WalutaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KHead_WalutaLabel As System.Windows.Forms.Label
    Friend WithEvents KategoriaLabel As System.Windows.Forms.Label
    Friend WithEvents Tank_OponyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Tank_StylJazdyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents MenuPojazdy As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DodajPojazdToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EdytujPojazdToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuKontrahent As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DodajKontrahentaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EdytujKontrahentaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnPojazd As wyDay.Controls.SplitButton
    Friend WithEvents btnKontrahent As wyDay.Controls.SplitButton

End Class
