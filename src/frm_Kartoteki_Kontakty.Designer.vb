<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Kartoteki_Kontakty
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
        Dim Kntkt_Kom2Label As System.Windows.Forms.Label
        Dim Kntkt_KomLabel As System.Windows.Forms.Label
        Dim Kntkt_WWWLabel As System.Windows.Forms.Label
        Dim Kntkt_EmailLabel As System.Windows.Forms.Label
        Dim Kntkt_TelLabel As System.Windows.Forms.Label
        Dim Kntkt_Tel2Label As System.Windows.Forms.Label
        Dim Kntkt_NIPLabel As System.Windows.Forms.Label
        Dim Kntkt_NazwaPelnaLabel1 As System.Windows.Forms.Label
        Dim Kntk_MiejscowoscLabel As System.Windows.Forms.Label
        Dim Kntkt_KodPocztowyLabel As System.Windows.Forms.Label
        Dim Kntkt_UlicaLabel As System.Windows.Forms.Label
        Dim Kntkt_NazwaKrotkaLabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_TLabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_DELabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_D1ELabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_CELabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_BELabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_A1Label As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_DLabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_C1ELabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_B1Label As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_CLabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_BLabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_C1Label As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_ALabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_Kat_D1Label As System.Windows.Forms.Label
        Dim Kntkt_PrJ_WydanyPrzezLabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_DataWaznLabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_DataWydaniaLabel As System.Windows.Forms.Label
        Dim Kntkt_PrJ_NrSeriaLabel As System.Windows.Forms.Label
        Dim Kntkt_DO_DataWaznosciLabel As System.Windows.Forms.Label
        Dim Kntkt_DO_DataWydaniaLabel As System.Windows.Forms.Label
        Dim Kntkt_DO_WydanyPrzezLabel As System.Windows.Forms.Label
        Dim Kntkt_DO_NrSeriaLabel As System.Windows.Forms.Label
        Dim Kntkt_PESELLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Kartoteki_Kontakty))
        Me.Kontakt_IdTextBox = New System.Windows.Forms.TextBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Podstawowe = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Kntkt_NotatkiRichTextBox = New System.Windows.Forms.RichTextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Kntkt_Kom2TextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_KomTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_WWWTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_TelTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_EmailTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_Tel2TextBox = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbWaluta = New System.Windows.Forms.ComboBox
        Me.Kntkt_KrajTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_WojewodztwoTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_NIPTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_NazwaPelnaRichTextBox = New System.Windows.Forms.RichTextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Kntk_MiejscowoscTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_KodPocztowyTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_UlicaTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_NazwaKrotkaTextBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Kntkt_NieaktywnyCheckBox = New System.Windows.Forms.CheckBox
        Me.Kntk_GrupaTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_CzyKierowcaCheckBox = New System.Windows.Forms.CheckBox
        Me.Kntkt_CzyStacjaBenzCheckBox = New System.Windows.Forms.CheckBox
        Me.Dokumenty = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnPrJ_DataWaznosci = New System.Windows.Forms.Button
        Me.btnPrJ_DataWydania = New System.Windows.Forms.Button
        Me.btnKat_D1E = New System.Windows.Forms.Button
        Me.btnKat_C1E = New System.Windows.Forms.Button
        Me.btnKat_D1 = New System.Windows.Forms.Button
        Me.btnKat_C1 = New System.Windows.Forms.Button
        Me.btnKat_B1 = New System.Windows.Forms.Button
        Me.btnKat_T = New System.Windows.Forms.Button
        Me.btnKat_A1 = New System.Windows.Forms.Button
        Me.btnKat_DE = New System.Windows.Forms.Button
        Me.btnKat_CE = New System.Windows.Forms.Button
        Me.btnKat_BE = New System.Windows.Forms.Button
        Me.btnKat_D = New System.Windows.Forms.Button
        Me.btnKat_C = New System.Windows.Forms.Button
        Me.btnKat_B = New System.Windows.Forms.Button
        Me.btnKat_A = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.Kntkt_PrJ_Kat_TTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_Kat_DETextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_Kat_CETextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_Kat_D1ETextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_Kat_A1TextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_Kat_BETextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_Kat_B1TextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_Kat_DTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_Kat_C1ETextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_Kat_CTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_Kat_C1TextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_Kat_BTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_Kat_D1TextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_Kat_ATextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_WydanyPrzezTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_DataWaznTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_DataWydaniaTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PrJ_NrSeriaTextBox = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Kntkt_DO_DataWaznosciTextBox = New System.Windows.Forms.TextBox
        Me.btnDO_DataWaznosci = New System.Windows.Forms.Button
        Me.btnDO_DataWydania = New System.Windows.Forms.Button
        Me.Kntkt_DO_DataWydaniaTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_DO_WydanyPrzezTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_DO_NrSeriaTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_PESELTextBox = New System.Windows.Forms.TextBox
        Me.Kntkt_CzyOsobaCheckBox = New System.Windows.Forms.CheckBox
        Me.Kntkt_CzyFirmaCheckBox = New System.Windows.Forms.CheckBox
        Me.Kntkt_WalutaTextBox = New System.Windows.Forms.TextBox
        Me.btnAnuluj = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Kntkt_Kom2Label = New System.Windows.Forms.Label
        Kntkt_KomLabel = New System.Windows.Forms.Label
        Kntkt_WWWLabel = New System.Windows.Forms.Label
        Kntkt_EmailLabel = New System.Windows.Forms.Label
        Kntkt_TelLabel = New System.Windows.Forms.Label
        Kntkt_Tel2Label = New System.Windows.Forms.Label
        Kntkt_NIPLabel = New System.Windows.Forms.Label
        Kntkt_NazwaPelnaLabel1 = New System.Windows.Forms.Label
        Kntk_MiejscowoscLabel = New System.Windows.Forms.Label
        Kntkt_KodPocztowyLabel = New System.Windows.Forms.Label
        Kntkt_UlicaLabel = New System.Windows.Forms.Label
        Kntkt_NazwaKrotkaLabel = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_TLabel = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_DELabel = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_D1ELabel = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_CELabel = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_BELabel = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_A1Label = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_DLabel = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_C1ELabel = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_B1Label = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_CLabel = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_BLabel = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_C1Label = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_ALabel = New System.Windows.Forms.Label
        Kntkt_PrJ_Kat_D1Label = New System.Windows.Forms.Label
        Kntkt_PrJ_WydanyPrzezLabel = New System.Windows.Forms.Label
        Kntkt_PrJ_DataWaznLabel = New System.Windows.Forms.Label
        Kntkt_PrJ_DataWydaniaLabel = New System.Windows.Forms.Label
        Kntkt_PrJ_NrSeriaLabel = New System.Windows.Forms.Label
        Kntkt_DO_DataWaznosciLabel = New System.Windows.Forms.Label
        Kntkt_DO_DataWydaniaLabel = New System.Windows.Forms.Label
        Kntkt_DO_WydanyPrzezLabel = New System.Windows.Forms.Label
        Kntkt_DO_NrSeriaLabel = New System.Windows.Forms.Label
        Kntkt_PESELLabel = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.Podstawowe.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Dokumenty.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Kntkt_Kom2Label
        '
        Kntkt_Kom2Label.AutoSize = True
        Kntkt_Kom2Label.Location = New System.Drawing.Point(244, 42)
        Kntkt_Kom2Label.Name = "Kntkt_Kom2Label"
        Kntkt_Kom2Label.Size = New System.Drawing.Size(28, 13)
        Kntkt_Kom2Label.TabIndex = 10
        Kntkt_Kom2Label.Text = "Kom"
        '
        'Kntkt_KomLabel
        '
        Kntkt_KomLabel.AutoSize = True
        Kntkt_KomLabel.Location = New System.Drawing.Point(3, 42)
        Kntkt_KomLabel.Name = "Kntkt_KomLabel"
        Kntkt_KomLabel.Size = New System.Drawing.Size(49, 13)
        Kntkt_KomLabel.TabIndex = 8
        Kntkt_KomLabel.Text = "Komórka"
        '
        'Kntkt_WWWLabel
        '
        Kntkt_WWWLabel.AutoSize = True
        Kntkt_WWWLabel.Location = New System.Drawing.Point(243, 65)
        Kntkt_WWWLabel.Name = "Kntkt_WWWLabel"
        Kntkt_WWWLabel.Size = New System.Drawing.Size(31, 13)
        Kntkt_WWWLabel.TabIndex = 6
        Kntkt_WWWLabel.Text = "www"
        '
        'Kntkt_EmailLabel
        '
        Kntkt_EmailLabel.AutoSize = True
        Kntkt_EmailLabel.Location = New System.Drawing.Point(3, 65)
        Kntkt_EmailLabel.Name = "Kntkt_EmailLabel"
        Kntkt_EmailLabel.Size = New System.Drawing.Size(34, 13)
        Kntkt_EmailLabel.TabIndex = 4
        Kntkt_EmailLabel.Text = "e-mail"
        '
        'Kntkt_TelLabel
        '
        Kntkt_TelLabel.AutoSize = True
        Kntkt_TelLabel.Location = New System.Drawing.Point(3, 19)
        Kntkt_TelLabel.Name = "Kntkt_TelLabel"
        Kntkt_TelLabel.Size = New System.Drawing.Size(43, 13)
        Kntkt_TelLabel.TabIndex = 0
        Kntkt_TelLabel.Text = "Telefon"
        '
        'Kntkt_Tel2Label
        '
        Kntkt_Tel2Label.AutoSize = True
        Kntkt_Tel2Label.Location = New System.Drawing.Point(244, 19)
        Kntkt_Tel2Label.Name = "Kntkt_Tel2Label"
        Kntkt_Tel2Label.Size = New System.Drawing.Size(22, 13)
        Kntkt_Tel2Label.TabIndex = 2
        Kntkt_Tel2Label.Text = "Tel"
        '
        'Kntkt_NIPLabel
        '
        Kntkt_NIPLabel.AutoSize = True
        Kntkt_NIPLabel.Location = New System.Drawing.Point(243, 160)
        Kntkt_NIPLabel.Name = "Kntkt_NIPLabel"
        Kntkt_NIPLabel.Size = New System.Drawing.Size(25, 13)
        Kntkt_NIPLabel.TabIndex = 25
        Kntkt_NIPLabel.Text = "NIP"
        '
        'Kntkt_NazwaPelnaLabel1
        '
        Kntkt_NazwaPelnaLabel1.AutoSize = True
        Kntkt_NazwaPelnaLabel1.Location = New System.Drawing.Point(3, 43)
        Kntkt_NazwaPelnaLabel1.Name = "Kntkt_NazwaPelnaLabel1"
        Kntkt_NazwaPelnaLabel1.Size = New System.Drawing.Size(71, 13)
        Kntkt_NazwaPelnaLabel1.TabIndex = 22
        Kntkt_NazwaPelnaLabel1.Text = "Nazwa pełna"
        '
        'Kntk_MiejscowoscLabel
        '
        Kntk_MiejscowoscLabel.AutoSize = True
        Kntk_MiejscowoscLabel.Location = New System.Drawing.Point(170, 108)
        Kntk_MiejscowoscLabel.Name = "Kntk_MiejscowoscLabel"
        Kntk_MiejscowoscLabel.Size = New System.Drawing.Size(68, 13)
        Kntk_MiejscowoscLabel.TabIndex = 16
        Kntk_MiejscowoscLabel.Text = "Miejscowość"
        '
        'Kntkt_KodPocztowyLabel
        '
        Kntkt_KodPocztowyLabel.AutoSize = True
        Kntkt_KodPocztowyLabel.Location = New System.Drawing.Point(3, 105)
        Kntkt_KodPocztowyLabel.Name = "Kntkt_KodPocztowyLabel"
        Kntkt_KodPocztowyLabel.Size = New System.Drawing.Size(74, 13)
        Kntkt_KodPocztowyLabel.TabIndex = 15
        Kntkt_KodPocztowyLabel.Text = "Kod pocztowy"
        '
        'Kntkt_UlicaLabel
        '
        Kntkt_UlicaLabel.AutoSize = True
        Kntkt_UlicaLabel.Location = New System.Drawing.Point(6, 105)
        Kntkt_UlicaLabel.Name = "Kntkt_UlicaLabel"
        Kntkt_UlicaLabel.Size = New System.Drawing.Size(31, 13)
        Kntkt_UlicaLabel.TabIndex = 14
        Kntkt_UlicaLabel.Text = "Ulica"
        '
        'Kntkt_NazwaKrotkaLabel
        '
        Kntkt_NazwaKrotkaLabel.AutoSize = True
        Kntkt_NazwaKrotkaLabel.Location = New System.Drawing.Point(3, 19)
        Kntkt_NazwaKrotkaLabel.Name = "Kntkt_NazwaKrotkaLabel"
        Kntkt_NazwaKrotkaLabel.Size = New System.Drawing.Size(73, 13)
        Kntkt_NazwaKrotkaLabel.TabIndex = 12
        Kntkt_NazwaKrotkaLabel.Text = "Nazwa krótka"
        '
        'Kntkt_PrJ_Kat_TLabel
        '
        Kntkt_PrJ_Kat_TLabel.AutoSize = True
        Kntkt_PrJ_Kat_TLabel.Location = New System.Drawing.Point(52, 292)
        Kntkt_PrJ_Kat_TLabel.Name = "Kntkt_PrJ_Kat_TLabel"
        Kntkt_PrJ_Kat_TLabel.Size = New System.Drawing.Size(14, 13)
        Kntkt_PrJ_Kat_TLabel.TabIndex = 44
        Kntkt_PrJ_Kat_TLabel.Text = "T"
        '
        'Kntkt_PrJ_Kat_DELabel
        '
        Kntkt_PrJ_Kat_DELabel.AutoSize = True
        Kntkt_PrJ_Kat_DELabel.Location = New System.Drawing.Point(52, 267)
        Kntkt_PrJ_Kat_DELabel.Name = "Kntkt_PrJ_Kat_DELabel"
        Kntkt_PrJ_Kat_DELabel.Size = New System.Drawing.Size(22, 13)
        Kntkt_PrJ_Kat_DELabel.TabIndex = 42
        Kntkt_PrJ_Kat_DELabel.Text = "DE"
        '
        'Kntkt_PrJ_Kat_D1ELabel
        '
        Kntkt_PrJ_Kat_D1ELabel.AutoSize = True
        Kntkt_PrJ_Kat_D1ELabel.Location = New System.Drawing.Point(289, 267)
        Kntkt_PrJ_Kat_D1ELabel.Name = "Kntkt_PrJ_Kat_D1ELabel"
        Kntkt_PrJ_Kat_D1ELabel.Size = New System.Drawing.Size(28, 13)
        Kntkt_PrJ_Kat_D1ELabel.TabIndex = 40
        Kntkt_PrJ_Kat_D1ELabel.Text = "D1E"
        '
        'Kntkt_PrJ_Kat_CELabel
        '
        Kntkt_PrJ_Kat_CELabel.AutoSize = True
        Kntkt_PrJ_Kat_CELabel.Location = New System.Drawing.Point(52, 242)
        Kntkt_PrJ_Kat_CELabel.Name = "Kntkt_PrJ_Kat_CELabel"
        Kntkt_PrJ_Kat_CELabel.Size = New System.Drawing.Size(21, 13)
        Kntkt_PrJ_Kat_CELabel.TabIndex = 38
        Kntkt_PrJ_Kat_CELabel.Text = "CE"
        '
        'Kntkt_PrJ_Kat_BELabel
        '
        Kntkt_PrJ_Kat_BELabel.AutoSize = True
        Kntkt_PrJ_Kat_BELabel.Location = New System.Drawing.Point(52, 218)
        Kntkt_PrJ_Kat_BELabel.Name = "Kntkt_PrJ_Kat_BELabel"
        Kntkt_PrJ_Kat_BELabel.Size = New System.Drawing.Size(21, 13)
        Kntkt_PrJ_Kat_BELabel.TabIndex = 34
        Kntkt_PrJ_Kat_BELabel.Text = "BE"
        '
        'Kntkt_PrJ_Kat_A1Label
        '
        Kntkt_PrJ_Kat_A1Label.AutoSize = True
        Kntkt_PrJ_Kat_A1Label.Location = New System.Drawing.Point(289, 122)
        Kntkt_PrJ_Kat_A1Label.Name = "Kntkt_PrJ_Kat_A1Label"
        Kntkt_PrJ_Kat_A1Label.Size = New System.Drawing.Size(20, 13)
        Kntkt_PrJ_Kat_A1Label.TabIndex = 18
        Kntkt_PrJ_Kat_A1Label.Text = "A1"
        '
        'Kntkt_PrJ_Kat_DLabel
        '
        Kntkt_PrJ_Kat_DLabel.AutoSize = True
        Kntkt_PrJ_Kat_DLabel.Location = New System.Drawing.Point(52, 194)
        Kntkt_PrJ_Kat_DLabel.Name = "Kntkt_PrJ_Kat_DLabel"
        Kntkt_PrJ_Kat_DLabel.Size = New System.Drawing.Size(15, 13)
        Kntkt_PrJ_Kat_DLabel.TabIndex = 32
        Kntkt_PrJ_Kat_DLabel.Text = "D"
        '
        'Kntkt_PrJ_Kat_C1ELabel
        '
        Kntkt_PrJ_Kat_C1ELabel.AutoSize = True
        Kntkt_PrJ_Kat_C1ELabel.Location = New System.Drawing.Point(289, 242)
        Kntkt_PrJ_Kat_C1ELabel.Name = "Kntkt_PrJ_Kat_C1ELabel"
        Kntkt_PrJ_Kat_C1ELabel.Size = New System.Drawing.Size(27, 13)
        Kntkt_PrJ_Kat_C1ELabel.TabIndex = 36
        Kntkt_PrJ_Kat_C1ELabel.Text = "C1E"
        '
        'Kntkt_PrJ_Kat_B1Label
        '
        Kntkt_PrJ_Kat_B1Label.AutoSize = True
        Kntkt_PrJ_Kat_B1Label.Location = New System.Drawing.Point(289, 145)
        Kntkt_PrJ_Kat_B1Label.Name = "Kntkt_PrJ_Kat_B1Label"
        Kntkt_PrJ_Kat_B1Label.Size = New System.Drawing.Size(20, 13)
        Kntkt_PrJ_Kat_B1Label.TabIndex = 22
        Kntkt_PrJ_Kat_B1Label.Text = "B1"
        '
        'Kntkt_PrJ_Kat_CLabel
        '
        Kntkt_PrJ_Kat_CLabel.AutoSize = True
        Kntkt_PrJ_Kat_CLabel.Location = New System.Drawing.Point(52, 170)
        Kntkt_PrJ_Kat_CLabel.Name = "Kntkt_PrJ_Kat_CLabel"
        Kntkt_PrJ_Kat_CLabel.Size = New System.Drawing.Size(14, 13)
        Kntkt_PrJ_Kat_CLabel.TabIndex = 28
        Kntkt_PrJ_Kat_CLabel.Text = "C"
        '
        'Kntkt_PrJ_Kat_BLabel
        '
        Kntkt_PrJ_Kat_BLabel.AutoSize = True
        Kntkt_PrJ_Kat_BLabel.Location = New System.Drawing.Point(52, 146)
        Kntkt_PrJ_Kat_BLabel.Name = "Kntkt_PrJ_Kat_BLabel"
        Kntkt_PrJ_Kat_BLabel.Size = New System.Drawing.Size(14, 13)
        Kntkt_PrJ_Kat_BLabel.TabIndex = 24
        Kntkt_PrJ_Kat_BLabel.Text = "B"
        '
        'Kntkt_PrJ_Kat_C1Label
        '
        Kntkt_PrJ_Kat_C1Label.AutoSize = True
        Kntkt_PrJ_Kat_C1Label.Location = New System.Drawing.Point(289, 170)
        Kntkt_PrJ_Kat_C1Label.Name = "Kntkt_PrJ_Kat_C1Label"
        Kntkt_PrJ_Kat_C1Label.Size = New System.Drawing.Size(20, 13)
        Kntkt_PrJ_Kat_C1Label.TabIndex = 26
        Kntkt_PrJ_Kat_C1Label.Text = "C1"
        '
        'Kntkt_PrJ_Kat_ALabel
        '
        Kntkt_PrJ_Kat_ALabel.AutoSize = True
        Kntkt_PrJ_Kat_ALabel.Location = New System.Drawing.Point(52, 123)
        Kntkt_PrJ_Kat_ALabel.Name = "Kntkt_PrJ_Kat_ALabel"
        Kntkt_PrJ_Kat_ALabel.Size = New System.Drawing.Size(14, 13)
        Kntkt_PrJ_Kat_ALabel.TabIndex = 20
        Kntkt_PrJ_Kat_ALabel.Text = "A"
        '
        'Kntkt_PrJ_Kat_D1Label
        '
        Kntkt_PrJ_Kat_D1Label.AutoSize = True
        Kntkt_PrJ_Kat_D1Label.Location = New System.Drawing.Point(289, 194)
        Kntkt_PrJ_Kat_D1Label.Name = "Kntkt_PrJ_Kat_D1Label"
        Kntkt_PrJ_Kat_D1Label.Size = New System.Drawing.Size(21, 13)
        Kntkt_PrJ_Kat_D1Label.TabIndex = 30
        Kntkt_PrJ_Kat_D1Label.Text = "D1"
        '
        'Kntkt_PrJ_WydanyPrzezLabel
        '
        Kntkt_PrJ_WydanyPrzezLabel.AutoSize = True
        Kntkt_PrJ_WydanyPrzezLabel.Location = New System.Drawing.Point(3, 48)
        Kntkt_PrJ_WydanyPrzezLabel.Name = "Kntkt_PrJ_WydanyPrzezLabel"
        Kntkt_PrJ_WydanyPrzezLabel.Size = New System.Drawing.Size(75, 13)
        Kntkt_PrJ_WydanyPrzezLabel.TabIndex = 16
        Kntkt_PrJ_WydanyPrzezLabel.Text = "Wydane przez"
        '
        'Kntkt_PrJ_DataWaznLabel
        '
        Kntkt_PrJ_DataWaznLabel.AutoSize = True
        Kntkt_PrJ_DataWaznLabel.Location = New System.Drawing.Point(237, 77)
        Kntkt_PrJ_DataWaznLabel.Name = "Kntkt_PrJ_DataWaznLabel"
        Kntkt_PrJ_DataWaznLabel.Size = New System.Drawing.Size(77, 13)
        Kntkt_PrJ_DataWaznLabel.TabIndex = 14
        Kntkt_PrJ_DataWaznLabel.Text = "Data ważności"
        '
        'Kntkt_PrJ_DataWydaniaLabel
        '
        Kntkt_PrJ_DataWydaniaLabel.AutoSize = True
        Kntkt_PrJ_DataWydaniaLabel.Location = New System.Drawing.Point(3, 77)
        Kntkt_PrJ_DataWydaniaLabel.Name = "Kntkt_PrJ_DataWydaniaLabel"
        Kntkt_PrJ_DataWydaniaLabel.Size = New System.Drawing.Size(72, 13)
        Kntkt_PrJ_DataWydaniaLabel.TabIndex = 12
        Kntkt_PrJ_DataWydaniaLabel.Text = "Data wydania"
        '
        'Kntkt_PrJ_NrSeriaLabel
        '
        Kntkt_PrJ_NrSeriaLabel.AutoSize = True
        Kntkt_PrJ_NrSeriaLabel.Location = New System.Drawing.Point(3, 22)
        Kntkt_PrJ_NrSeriaLabel.Name = "Kntkt_PrJ_NrSeriaLabel"
        Kntkt_PrJ_NrSeriaLabel.Size = New System.Drawing.Size(48, 13)
        Kntkt_PrJ_NrSeriaLabel.TabIndex = 10
        Kntkt_PrJ_NrSeriaLabel.Text = "Nr i seria"
        '
        'Kntkt_DO_DataWaznosciLabel
        '
        Kntkt_DO_DataWaznosciLabel.AutoSize = True
        Kntkt_DO_DataWaznosciLabel.Location = New System.Drawing.Point(233, 104)
        Kntkt_DO_DataWaznosciLabel.Name = "Kntkt_DO_DataWaznosciLabel"
        Kntkt_DO_DataWaznosciLabel.Size = New System.Drawing.Size(77, 13)
        Kntkt_DO_DataWaznosciLabel.TabIndex = 8
        Kntkt_DO_DataWaznosciLabel.Text = "Data ważności"
        '
        'Kntkt_DO_DataWydaniaLabel
        '
        Kntkt_DO_DataWydaniaLabel.AutoSize = True
        Kntkt_DO_DataWydaniaLabel.Location = New System.Drawing.Point(3, 104)
        Kntkt_DO_DataWydaniaLabel.Name = "Kntkt_DO_DataWydaniaLabel"
        Kntkt_DO_DataWydaniaLabel.Size = New System.Drawing.Size(72, 13)
        Kntkt_DO_DataWydaniaLabel.TabIndex = 6
        Kntkt_DO_DataWydaniaLabel.Text = "Data wydania"
        '
        'Kntkt_DO_WydanyPrzezLabel
        '
        Kntkt_DO_WydanyPrzezLabel.AutoSize = True
        Kntkt_DO_WydanyPrzezLabel.Location = New System.Drawing.Point(3, 78)
        Kntkt_DO_WydanyPrzezLabel.Name = "Kntkt_DO_WydanyPrzezLabel"
        Kntkt_DO_WydanyPrzezLabel.Size = New System.Drawing.Size(74, 13)
        Kntkt_DO_WydanyPrzezLabel.TabIndex = 4
        Kntkt_DO_WydanyPrzezLabel.Text = "Wydany przez"
        '
        'Kntkt_DO_NrSeriaLabel
        '
        Kntkt_DO_NrSeriaLabel.AutoSize = True
        Kntkt_DO_NrSeriaLabel.Location = New System.Drawing.Point(3, 52)
        Kntkt_DO_NrSeriaLabel.Name = "Kntkt_DO_NrSeriaLabel"
        Kntkt_DO_NrSeriaLabel.Size = New System.Drawing.Size(51, 13)
        Kntkt_DO_NrSeriaLabel.TabIndex = 2
        Kntkt_DO_NrSeriaLabel.Text = "Nr i seria:"
        '
        'Kntkt_PESELLabel
        '
        Kntkt_PESELLabel.AutoSize = True
        Kntkt_PESELLabel.Location = New System.Drawing.Point(3, 25)
        Kntkt_PESELLabel.Name = "Kntkt_PESELLabel"
        Kntkt_PESELLabel.Size = New System.Drawing.Size(41, 13)
        Kntkt_PESELLabel.TabIndex = 0
        Kntkt_PESELLabel.Text = "PESEL"
        '
        'Kontakt_IdTextBox
        '
        Me.Kontakt_IdTextBox.Location = New System.Drawing.Point(151, 542)
        Me.Kontakt_IdTextBox.Name = "Kontakt_IdTextBox"
        Me.Kontakt_IdTextBox.ReadOnly = True
        Me.Kontakt_IdTextBox.Size = New System.Drawing.Size(0, 20)
        Me.Kontakt_IdTextBox.TabIndex = 45
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Podstawowe)
        Me.TabControl1.Controls.Add(Me.Dokumenty)
        Me.TabControl1.Location = New System.Drawing.Point(9, 7)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(515, 524)
        Me.TabControl1.TabIndex = 44
        Me.TabControl1.TabStop = False
        '
        'Podstawowe
        '
        Me.Podstawowe.AutoScroll = True
        Me.Podstawowe.Controls.Add(Me.GroupBox4)
        Me.Podstawowe.Controls.Add(Me.GroupBox3)
        Me.Podstawowe.Controls.Add(Me.GroupBox2)
        Me.Podstawowe.Controls.Add(Me.Label1)
        Me.Podstawowe.Controls.Add(Me.GroupBox1)
        Me.Podstawowe.Location = New System.Drawing.Point(4, 22)
        Me.Podstawowe.Name = "Podstawowe"
        Me.Podstawowe.Padding = New System.Windows.Forms.Padding(3)
        Me.Podstawowe.Size = New System.Drawing.Size(507, 498)
        Me.Podstawowe.TabIndex = 0
        Me.Podstawowe.Text = "Podstawowe"
        Me.Podstawowe.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Kntkt_NotatkiRichTextBox)
        Me.GroupBox4.Location = New System.Drawing.Point(19, 375)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(477, 105)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Notatki"
        '
        'Kntkt_NotatkiRichTextBox
        '
        Me.Kntkt_NotatkiRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kntkt_NotatkiRichTextBox.Location = New System.Drawing.Point(12, 19)
        Me.Kntkt_NotatkiRichTextBox.Name = "Kntkt_NotatkiRichTextBox"
        Me.Kntkt_NotatkiRichTextBox.Size = New System.Drawing.Size(444, 80)
        Me.Kntkt_NotatkiRichTextBox.TabIndex = 22
        Me.Kntkt_NotatkiRichTextBox.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Kntkt_Kom2Label)
        Me.GroupBox3.Controls.Add(Me.Kntkt_Kom2TextBox)
        Me.GroupBox3.Controls.Add(Kntkt_KomLabel)
        Me.GroupBox3.Controls.Add(Me.Kntkt_KomTextBox)
        Me.GroupBox3.Controls.Add(Kntkt_WWWLabel)
        Me.GroupBox3.Controls.Add(Me.Kntkt_WWWTextBox)
        Me.GroupBox3.Controls.Add(Kntkt_EmailLabel)
        Me.GroupBox3.Controls.Add(Me.Kntkt_TelTextBox)
        Me.GroupBox3.Controls.Add(Me.Kntkt_EmailTextBox)
        Me.GroupBox3.Controls.Add(Kntkt_TelLabel)
        Me.GroupBox3.Controls.Add(Kntkt_Tel2Label)
        Me.GroupBox3.Controls.Add(Me.Kntkt_Tel2TextBox)
        Me.GroupBox3.Location = New System.Drawing.Point(19, 279)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(477, 90)
        Me.GroupBox3.TabIndex = 24
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Telefon / email"
        '
        'Kntkt_Kom2TextBox
        '
        Me.Kntkt_Kom2TextBox.Location = New System.Drawing.Point(282, 39)
        Me.Kntkt_Kom2TextBox.Name = "Kntkt_Kom2TextBox"
        Me.Kntkt_Kom2TextBox.Size = New System.Drawing.Size(172, 20)
        Me.Kntkt_Kom2TextBox.TabIndex = 19
        '
        'Kntkt_KomTextBox
        '
        Me.Kntkt_KomTextBox.Location = New System.Drawing.Point(84, 39)
        Me.Kntkt_KomTextBox.Name = "Kntkt_KomTextBox"
        Me.Kntkt_KomTextBox.Size = New System.Drawing.Size(152, 20)
        Me.Kntkt_KomTextBox.TabIndex = 18
        '
        'Kntkt_WWWTextBox
        '
        Me.Kntkt_WWWTextBox.Location = New System.Drawing.Point(282, 62)
        Me.Kntkt_WWWTextBox.Name = "Kntkt_WWWTextBox"
        Me.Kntkt_WWWTextBox.Size = New System.Drawing.Size(172, 20)
        Me.Kntkt_WWWTextBox.TabIndex = 21
        '
        'Kntkt_TelTextBox
        '
        Me.Kntkt_TelTextBox.Location = New System.Drawing.Point(84, 16)
        Me.Kntkt_TelTextBox.Name = "Kntkt_TelTextBox"
        Me.Kntkt_TelTextBox.Size = New System.Drawing.Size(152, 20)
        Me.Kntkt_TelTextBox.TabIndex = 16
        '
        'Kntkt_EmailTextBox
        '
        Me.Kntkt_EmailTextBox.Location = New System.Drawing.Point(84, 62)
        Me.Kntkt_EmailTextBox.Name = "Kntkt_EmailTextBox"
        Me.Kntkt_EmailTextBox.Size = New System.Drawing.Size(152, 20)
        Me.Kntkt_EmailTextBox.TabIndex = 20
        '
        'Kntkt_Tel2TextBox
        '
        Me.Kntkt_Tel2TextBox.Location = New System.Drawing.Point(282, 16)
        Me.Kntkt_Tel2TextBox.Name = "Kntkt_Tel2TextBox"
        Me.Kntkt_Tel2TextBox.Size = New System.Drawing.Size(172, 20)
        Me.Kntkt_Tel2TextBox.TabIndex = 17
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.cmbWaluta)
        Me.GroupBox2.Controls.Add(Me.Kntkt_KrajTextBox)
        Me.GroupBox2.Controls.Add(Me.Kntkt_WojewodztwoTextBox)
        Me.GroupBox2.Controls.Add(Kntkt_NIPLabel)
        Me.GroupBox2.Controls.Add(Me.Kntkt_NIPTextBox)
        Me.GroupBox2.Controls.Add(Kntkt_NazwaPelnaLabel1)
        Me.GroupBox2.Controls.Add(Me.Kntkt_NazwaPelnaRichTextBox)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Kntk_MiejscowoscLabel)
        Me.GroupBox2.Controls.Add(Me.Kntk_MiejscowoscTextBox)
        Me.GroupBox2.Controls.Add(Kntkt_KodPocztowyLabel)
        Me.GroupBox2.Controls.Add(Me.Kntkt_KodPocztowyTextBox)
        Me.GroupBox2.Controls.Add(Kntkt_UlicaLabel)
        Me.GroupBox2.Controls.Add(Me.Kntkt_UlicaTextBox)
        Me.GroupBox2.Controls.Add(Kntkt_NazwaKrotkaLabel)
        Me.GroupBox2.Controls.Add(Me.Kntkt_NazwaKrotkaTextBox)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 90)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(477, 183)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Nazwa / Adres"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 157)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Waluta"
        '
        'cmbWaluta
        '
        Me.cmbWaluta.FormattingEnabled = True
        Me.cmbWaluta.Location = New System.Drawing.Point(86, 154)
        Me.cmbWaluta.Name = "cmbWaluta"
        Me.cmbWaluta.Size = New System.Drawing.Size(78, 21)
        Me.cmbWaluta.TabIndex = 14
        '
        'Kntkt_KrajTextBox
        '
        Me.Kntkt_KrajTextBox.Location = New System.Drawing.Point(274, 131)
        Me.Kntkt_KrajTextBox.Name = "Kntkt_KrajTextBox"
        Me.Kntkt_KrajTextBox.Size = New System.Drawing.Size(182, 20)
        Me.Kntkt_KrajTextBox.TabIndex = 13
        '
        'Kntkt_WojewodztwoTextBox
        '
        Me.Kntkt_WojewodztwoTextBox.Location = New System.Drawing.Point(86, 128)
        Me.Kntkt_WojewodztwoTextBox.Name = "Kntkt_WojewodztwoTextBox"
        Me.Kntkt_WojewodztwoTextBox.Size = New System.Drawing.Size(150, 20)
        Me.Kntkt_WojewodztwoTextBox.TabIndex = 12
        '
        'Kntkt_NIPTextBox
        '
        Me.Kntkt_NIPTextBox.Location = New System.Drawing.Point(274, 157)
        Me.Kntkt_NIPTextBox.Name = "Kntkt_NIPTextBox"
        Me.Kntkt_NIPTextBox.Size = New System.Drawing.Size(182, 20)
        Me.Kntkt_NIPTextBox.TabIndex = 15
        '
        'Kntkt_NazwaPelnaRichTextBox
        '
        Me.Kntkt_NazwaPelnaRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Kntkt_NazwaPelnaRichTextBox.Location = New System.Drawing.Point(86, 40)
        Me.Kntkt_NazwaPelnaRichTextBox.Name = "Kntkt_NazwaPelnaRichTextBox"
        Me.Kntkt_NazwaPelnaRichTextBox.Size = New System.Drawing.Size(368, 35)
        Me.Kntkt_NazwaPelnaRichTextBox.TabIndex = 8
        Me.Kntkt_NazwaPelnaRichTextBox.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Ulica"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(243, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Kraj"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Województwo"
        '
        'Kntk_MiejscowoscTextBox
        '
        Me.Kntk_MiejscowoscTextBox.Location = New System.Drawing.Point(241, 105)
        Me.Kntk_MiejscowoscTextBox.Name = "Kntk_MiejscowoscTextBox"
        Me.Kntk_MiejscowoscTextBox.Size = New System.Drawing.Size(215, 20)
        Me.Kntk_MiejscowoscTextBox.TabIndex = 11
        '
        'Kntkt_KodPocztowyTextBox
        '
        Me.Kntkt_KodPocztowyTextBox.Location = New System.Drawing.Point(86, 104)
        Me.Kntkt_KodPocztowyTextBox.Name = "Kntkt_KodPocztowyTextBox"
        Me.Kntkt_KodPocztowyTextBox.Size = New System.Drawing.Size(78, 20)
        Me.Kntkt_KodPocztowyTextBox.TabIndex = 10
        '
        'Kntkt_UlicaTextBox
        '
        Me.Kntkt_UlicaTextBox.Location = New System.Drawing.Point(86, 80)
        Me.Kntkt_UlicaTextBox.Name = "Kntkt_UlicaTextBox"
        Me.Kntkt_UlicaTextBox.Size = New System.Drawing.Size(370, 20)
        Me.Kntkt_UlicaTextBox.TabIndex = 9
        '
        'Kntkt_NazwaKrotkaTextBox
        '
        Me.Kntkt_NazwaKrotkaTextBox.Location = New System.Drawing.Point(86, 16)
        Me.Kntkt_NazwaKrotkaTextBox.Name = "Kntkt_NazwaKrotkaTextBox"
        Me.Kntkt_NazwaKrotkaTextBox.Size = New System.Drawing.Size(370, 20)
        Me.Kntkt_NazwaKrotkaTextBox.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(227, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Grupa"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Kntkt_NieaktywnyCheckBox)
        Me.GroupBox1.Controls.Add(Me.Kntk_GrupaTextBox)
        Me.GroupBox1.Controls.Add(Me.Kntkt_CzyKierowcaCheckBox)
        Me.GroupBox1.Controls.Add(Me.Kntkt_CzyStacjaBenzCheckBox)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(480, 77)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Typ kontaktu"
        '
        'Kntkt_NieaktywnyCheckBox
        '
        Me.Kntkt_NieaktywnyCheckBox.Location = New System.Drawing.Point(375, 42)
        Me.Kntkt_NieaktywnyCheckBox.Name = "Kntkt_NieaktywnyCheckBox"
        Me.Kntkt_NieaktywnyCheckBox.Size = New System.Drawing.Size(84, 24)
        Me.Kntkt_NieaktywnyCheckBox.TabIndex = 6
        Me.Kntkt_NieaktywnyCheckBox.Text = "Nieaktywny"
        Me.Kntkt_NieaktywnyCheckBox.UseVisualStyleBackColor = True
        '
        'Kntk_GrupaTextBox
        '
        Me.Kntk_GrupaTextBox.Location = New System.Drawing.Point(250, 16)
        Me.Kntk_GrupaTextBox.Name = "Kntk_GrupaTextBox"
        Me.Kntk_GrupaTextBox.Size = New System.Drawing.Size(207, 20)
        Me.Kntk_GrupaTextBox.TabIndex = 0
        '
        'Kntkt_CzyKierowcaCheckBox
        '
        Me.Kntkt_CzyKierowcaCheckBox.Location = New System.Drawing.Point(6, 16)
        Me.Kntkt_CzyKierowcaCheckBox.Name = "Kntkt_CzyKierowcaCheckBox"
        Me.Kntkt_CzyKierowcaCheckBox.Size = New System.Drawing.Size(75, 24)
        Me.Kntkt_CzyKierowcaCheckBox.TabIndex = 4
        Me.Kntkt_CzyKierowcaCheckBox.Text = "Kierowca"
        Me.Kntkt_CzyKierowcaCheckBox.UseVisualStyleBackColor = True
        '
        'Kntkt_CzyStacjaBenzCheckBox
        '
        Me.Kntkt_CzyStacjaBenzCheckBox.Location = New System.Drawing.Point(92, 16)
        Me.Kntkt_CzyStacjaBenzCheckBox.Name = "Kntkt_CzyStacjaBenzCheckBox"
        Me.Kntkt_CzyStacjaBenzCheckBox.Size = New System.Drawing.Size(115, 24)
        Me.Kntkt_CzyStacjaBenzCheckBox.TabIndex = 3
        Me.Kntkt_CzyStacjaBenzCheckBox.Text = "Stacja benzynowa"
        Me.Kntkt_CzyStacjaBenzCheckBox.UseVisualStyleBackColor = True
        '
        'Dokumenty
        '
        Me.Dokumenty.AutoScroll = True
        Me.Dokumenty.Controls.Add(Me.GroupBox6)
        Me.Dokumenty.Controls.Add(Me.GroupBox5)
        Me.Dokumenty.Location = New System.Drawing.Point(4, 22)
        Me.Dokumenty.Name = "Dokumenty"
        Me.Dokumenty.Padding = New System.Windows.Forms.Padding(3)
        Me.Dokumenty.Size = New System.Drawing.Size(507, 498)
        Me.Dokumenty.TabIndex = 1
        Me.Dokumenty.Text = "Dokumenty"
        Me.Dokumenty.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnPrJ_DataWaznosci)
        Me.GroupBox6.Controls.Add(Me.btnPrJ_DataWydania)
        Me.GroupBox6.Controls.Add(Me.btnKat_D1E)
        Me.GroupBox6.Controls.Add(Me.btnKat_C1E)
        Me.GroupBox6.Controls.Add(Me.btnKat_D1)
        Me.GroupBox6.Controls.Add(Me.btnKat_C1)
        Me.GroupBox6.Controls.Add(Me.btnKat_B1)
        Me.GroupBox6.Controls.Add(Me.btnKat_T)
        Me.GroupBox6.Controls.Add(Me.btnKat_A1)
        Me.GroupBox6.Controls.Add(Me.btnKat_DE)
        Me.GroupBox6.Controls.Add(Me.btnKat_CE)
        Me.GroupBox6.Controls.Add(Me.btnKat_BE)
        Me.GroupBox6.Controls.Add(Me.btnKat_D)
        Me.GroupBox6.Controls.Add(Me.btnKat_C)
        Me.GroupBox6.Controls.Add(Me.btnKat_B)
        Me.GroupBox6.Controls.Add(Me.btnKat_A)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_TLabel)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_TTextBox)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_DELabel)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_DETextBox)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_D1ELabel)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_CELabel)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_CETextBox)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_D1ETextBox)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_BELabel)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_A1TextBox)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_A1Label)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_BETextBox)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_B1TextBox)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_DLabel)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_C1ELabel)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_DTextBox)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_B1Label)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_CLabel)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_C1ETextBox)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_CTextBox)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_C1TextBox)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_BLabel)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_C1Label)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_BTextBox)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_D1TextBox)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_ALabel)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_Kat_D1Label)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_Kat_ATextBox)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_WydanyPrzezLabel)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_WydanyPrzezTextBox)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_DataWaznLabel)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_DataWaznTextBox)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_DataWydaniaLabel)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_DataWydaniaTextBox)
        Me.GroupBox6.Controls.Add(Kntkt_PrJ_NrSeriaLabel)
        Me.GroupBox6.Controls.Add(Me.Kntkt_PrJ_NrSeriaTextBox)
        Me.GroupBox6.Location = New System.Drawing.Point(15, 152)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(471, 319)
        Me.GroupBox6.TabIndex = 47
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Prawo jazdy"
        '
        'btnPrJ_DataWaznosci
        '
        Me.btnPrJ_DataWaznosci.Location = New System.Drawing.Point(423, 73)
        Me.btnPrJ_DataWaznosci.Name = "btnPrJ_DataWaznosci"
        Me.btnPrJ_DataWaznosci.Size = New System.Drawing.Size(30, 20)
        Me.btnPrJ_DataWaznosci.TabIndex = 13
        Me.btnPrJ_DataWaznosci.Text = "..."
        Me.btnPrJ_DataWaznosci.UseVisualStyleBackColor = True
        '
        'btnPrJ_DataWydania
        '
        Me.btnPrJ_DataWydania.Location = New System.Drawing.Point(185, 73)
        Me.btnPrJ_DataWydania.Name = "btnPrJ_DataWydania"
        Me.btnPrJ_DataWydania.Size = New System.Drawing.Size(30, 20)
        Me.btnPrJ_DataWydania.TabIndex = 11
        Me.btnPrJ_DataWydania.Text = "..."
        Me.btnPrJ_DataWydania.UseVisualStyleBackColor = True
        '
        'btnKat_D1E
        '
        Me.btnKat_D1E.Location = New System.Drawing.Point(423, 264)
        Me.btnKat_D1E.Name = "btnKat_D1E"
        Me.btnKat_D1E.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_D1E.TabIndex = 41
        Me.btnKat_D1E.Text = "..."
        Me.btnKat_D1E.UseVisualStyleBackColor = True
        '
        'btnKat_C1E
        '
        Me.btnKat_C1E.Location = New System.Drawing.Point(423, 239)
        Me.btnKat_C1E.Name = "btnKat_C1E"
        Me.btnKat_C1E.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_C1E.TabIndex = 39
        Me.btnKat_C1E.Text = "..."
        Me.btnKat_C1E.UseVisualStyleBackColor = True
        '
        'btnKat_D1
        '
        Me.btnKat_D1.Location = New System.Drawing.Point(423, 191)
        Me.btnKat_D1.Name = "btnKat_D1"
        Me.btnKat_D1.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_D1.TabIndex = 37
        Me.btnKat_D1.Text = "..."
        Me.btnKat_D1.UseVisualStyleBackColor = True
        '
        'btnKat_C1
        '
        Me.btnKat_C1.Location = New System.Drawing.Point(423, 167)
        Me.btnKat_C1.Name = "btnKat_C1"
        Me.btnKat_C1.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_C1.TabIndex = 35
        Me.btnKat_C1.Text = "..."
        Me.btnKat_C1.UseVisualStyleBackColor = True
        '
        'btnKat_B1
        '
        Me.btnKat_B1.Location = New System.Drawing.Point(423, 142)
        Me.btnKat_B1.Name = "btnKat_B1"
        Me.btnKat_B1.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_B1.TabIndex = 33
        Me.btnKat_B1.Text = "..."
        Me.btnKat_B1.UseVisualStyleBackColor = True
        '
        'btnKat_T
        '
        Me.btnKat_T.Location = New System.Drawing.Point(185, 289)
        Me.btnKat_T.Name = "btnKat_T"
        Me.btnKat_T.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_T.TabIndex = 29
        Me.btnKat_T.Text = "..."
        Me.btnKat_T.UseVisualStyleBackColor = True
        '
        'btnKat_A1
        '
        Me.btnKat_A1.Location = New System.Drawing.Point(423, 119)
        Me.btnKat_A1.Name = "btnKat_A1"
        Me.btnKat_A1.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_A1.TabIndex = 31
        Me.btnKat_A1.Text = "..."
        Me.btnKat_A1.UseVisualStyleBackColor = True
        '
        'btnKat_DE
        '
        Me.btnKat_DE.Location = New System.Drawing.Point(185, 264)
        Me.btnKat_DE.Name = "btnKat_DE"
        Me.btnKat_DE.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_DE.TabIndex = 27
        Me.btnKat_DE.Text = "..."
        Me.btnKat_DE.UseVisualStyleBackColor = True
        '
        'btnKat_CE
        '
        Me.btnKat_CE.Location = New System.Drawing.Point(185, 239)
        Me.btnKat_CE.Name = "btnKat_CE"
        Me.btnKat_CE.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_CE.TabIndex = 25
        Me.btnKat_CE.Text = "..."
        Me.btnKat_CE.UseVisualStyleBackColor = True
        '
        'btnKat_BE
        '
        Me.btnKat_BE.Location = New System.Drawing.Point(185, 215)
        Me.btnKat_BE.Name = "btnKat_BE"
        Me.btnKat_BE.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_BE.TabIndex = 23
        Me.btnKat_BE.Text = "..."
        Me.btnKat_BE.UseVisualStyleBackColor = True
        '
        'btnKat_D
        '
        Me.btnKat_D.Location = New System.Drawing.Point(185, 191)
        Me.btnKat_D.Name = "btnKat_D"
        Me.btnKat_D.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_D.TabIndex = 21
        Me.btnKat_D.Text = "..."
        Me.btnKat_D.UseVisualStyleBackColor = True
        '
        'btnKat_C
        '
        Me.btnKat_C.Location = New System.Drawing.Point(185, 167)
        Me.btnKat_C.Name = "btnKat_C"
        Me.btnKat_C.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_C.TabIndex = 19
        Me.btnKat_C.Text = "..."
        Me.btnKat_C.UseVisualStyleBackColor = True
        '
        'btnKat_B
        '
        Me.btnKat_B.Location = New System.Drawing.Point(185, 142)
        Me.btnKat_B.Name = "btnKat_B"
        Me.btnKat_B.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_B.TabIndex = 17
        Me.btnKat_B.Text = "..."
        Me.btnKat_B.UseVisualStyleBackColor = True
        '
        'btnKat_A
        '
        Me.btnKat_A.Location = New System.Drawing.Point(185, 119)
        Me.btnKat_A.Name = "btnKat_A"
        Me.btnKat_A.Size = New System.Drawing.Size(30, 20)
        Me.btnKat_A.TabIndex = 15
        Me.btnKat_A.Text = "..."
        Me.btnKat_A.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 13)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Posiadane uprawnienia:"
        '
        'Kntkt_PrJ_Kat_TTextBox
        '
        Me.Kntkt_PrJ_Kat_TTextBox.Location = New System.Drawing.Point(79, 289)
        Me.Kntkt_PrJ_Kat_TTextBox.Name = "Kntkt_PrJ_Kat_TTextBox"
        Me.Kntkt_PrJ_Kat_TTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_TTextBox.TabIndex = 28
        '
        'Kntkt_PrJ_Kat_DETextBox
        '
        Me.Kntkt_PrJ_Kat_DETextBox.Location = New System.Drawing.Point(79, 264)
        Me.Kntkt_PrJ_Kat_DETextBox.Name = "Kntkt_PrJ_Kat_DETextBox"
        Me.Kntkt_PrJ_Kat_DETextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_DETextBox.TabIndex = 26
        '
        'Kntkt_PrJ_Kat_CETextBox
        '
        Me.Kntkt_PrJ_Kat_CETextBox.Location = New System.Drawing.Point(79, 239)
        Me.Kntkt_PrJ_Kat_CETextBox.Name = "Kntkt_PrJ_Kat_CETextBox"
        Me.Kntkt_PrJ_Kat_CETextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_CETextBox.TabIndex = 24
        '
        'Kntkt_PrJ_Kat_D1ETextBox
        '
        Me.Kntkt_PrJ_Kat_D1ETextBox.Location = New System.Drawing.Point(317, 264)
        Me.Kntkt_PrJ_Kat_D1ETextBox.Name = "Kntkt_PrJ_Kat_D1ETextBox"
        Me.Kntkt_PrJ_Kat_D1ETextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_D1ETextBox.TabIndex = 40
        '
        'Kntkt_PrJ_Kat_A1TextBox
        '
        Me.Kntkt_PrJ_Kat_A1TextBox.Location = New System.Drawing.Point(317, 119)
        Me.Kntkt_PrJ_Kat_A1TextBox.Name = "Kntkt_PrJ_Kat_A1TextBox"
        Me.Kntkt_PrJ_Kat_A1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_A1TextBox.TabIndex = 30
        '
        'Kntkt_PrJ_Kat_BETextBox
        '
        Me.Kntkt_PrJ_Kat_BETextBox.Location = New System.Drawing.Point(79, 215)
        Me.Kntkt_PrJ_Kat_BETextBox.Name = "Kntkt_PrJ_Kat_BETextBox"
        Me.Kntkt_PrJ_Kat_BETextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_BETextBox.TabIndex = 22
        '
        'Kntkt_PrJ_Kat_B1TextBox
        '
        Me.Kntkt_PrJ_Kat_B1TextBox.Location = New System.Drawing.Point(317, 142)
        Me.Kntkt_PrJ_Kat_B1TextBox.Name = "Kntkt_PrJ_Kat_B1TextBox"
        Me.Kntkt_PrJ_Kat_B1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_B1TextBox.TabIndex = 32
        '
        'Kntkt_PrJ_Kat_DTextBox
        '
        Me.Kntkt_PrJ_Kat_DTextBox.Location = New System.Drawing.Point(79, 191)
        Me.Kntkt_PrJ_Kat_DTextBox.Name = "Kntkt_PrJ_Kat_DTextBox"
        Me.Kntkt_PrJ_Kat_DTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_DTextBox.TabIndex = 20
        '
        'Kntkt_PrJ_Kat_C1ETextBox
        '
        Me.Kntkt_PrJ_Kat_C1ETextBox.Location = New System.Drawing.Point(317, 239)
        Me.Kntkt_PrJ_Kat_C1ETextBox.Name = "Kntkt_PrJ_Kat_C1ETextBox"
        Me.Kntkt_PrJ_Kat_C1ETextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_C1ETextBox.TabIndex = 38
        '
        'Kntkt_PrJ_Kat_CTextBox
        '
        Me.Kntkt_PrJ_Kat_CTextBox.Location = New System.Drawing.Point(79, 167)
        Me.Kntkt_PrJ_Kat_CTextBox.Name = "Kntkt_PrJ_Kat_CTextBox"
        Me.Kntkt_PrJ_Kat_CTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_CTextBox.TabIndex = 18
        '
        'Kntkt_PrJ_Kat_C1TextBox
        '
        Me.Kntkt_PrJ_Kat_C1TextBox.Location = New System.Drawing.Point(317, 167)
        Me.Kntkt_PrJ_Kat_C1TextBox.Name = "Kntkt_PrJ_Kat_C1TextBox"
        Me.Kntkt_PrJ_Kat_C1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_C1TextBox.TabIndex = 34
        '
        'Kntkt_PrJ_Kat_BTextBox
        '
        Me.Kntkt_PrJ_Kat_BTextBox.Location = New System.Drawing.Point(79, 142)
        Me.Kntkt_PrJ_Kat_BTextBox.Name = "Kntkt_PrJ_Kat_BTextBox"
        Me.Kntkt_PrJ_Kat_BTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_BTextBox.TabIndex = 16
        '
        'Kntkt_PrJ_Kat_D1TextBox
        '
        Me.Kntkt_PrJ_Kat_D1TextBox.Location = New System.Drawing.Point(317, 191)
        Me.Kntkt_PrJ_Kat_D1TextBox.Name = "Kntkt_PrJ_Kat_D1TextBox"
        Me.Kntkt_PrJ_Kat_D1TextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_D1TextBox.TabIndex = 36
        '
        'Kntkt_PrJ_Kat_ATextBox
        '
        Me.Kntkt_PrJ_Kat_ATextBox.Location = New System.Drawing.Point(79, 119)
        Me.Kntkt_PrJ_Kat_ATextBox.Name = "Kntkt_PrJ_Kat_ATextBox"
        Me.Kntkt_PrJ_Kat_ATextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_Kat_ATextBox.TabIndex = 14
        '
        'Kntkt_PrJ_WydanyPrzezTextBox
        '
        Me.Kntkt_PrJ_WydanyPrzezTextBox.Location = New System.Drawing.Point(79, 45)
        Me.Kntkt_PrJ_WydanyPrzezTextBox.Name = "Kntkt_PrJ_WydanyPrzezTextBox"
        Me.Kntkt_PrJ_WydanyPrzezTextBox.Size = New System.Drawing.Size(374, 20)
        Me.Kntkt_PrJ_WydanyPrzezTextBox.TabIndex = 9
        '
        'Kntkt_PrJ_DataWaznTextBox
        '
        Me.Kntkt_PrJ_DataWaznTextBox.Location = New System.Drawing.Point(317, 73)
        Me.Kntkt_PrJ_DataWaznTextBox.Name = "Kntkt_PrJ_DataWaznTextBox"
        Me.Kntkt_PrJ_DataWaznTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_DataWaznTextBox.TabIndex = 12
        '
        'Kntkt_PrJ_DataWydaniaTextBox
        '
        Me.Kntkt_PrJ_DataWydaniaTextBox.Location = New System.Drawing.Point(79, 73)
        Me.Kntkt_PrJ_DataWydaniaTextBox.Name = "Kntkt_PrJ_DataWydaniaTextBox"
        Me.Kntkt_PrJ_DataWydaniaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_PrJ_DataWydaniaTextBox.TabIndex = 10
        '
        'Kntkt_PrJ_NrSeriaTextBox
        '
        Me.Kntkt_PrJ_NrSeriaTextBox.Location = New System.Drawing.Point(79, 19)
        Me.Kntkt_PrJ_NrSeriaTextBox.Name = "Kntkt_PrJ_NrSeriaTextBox"
        Me.Kntkt_PrJ_NrSeriaTextBox.Size = New System.Drawing.Size(173, 20)
        Me.Kntkt_PrJ_NrSeriaTextBox.TabIndex = 8
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Kntkt_DO_DataWaznosciLabel)
        Me.GroupBox5.Controls.Add(Me.Kntkt_DO_DataWaznosciTextBox)
        Me.GroupBox5.Controls.Add(Me.btnDO_DataWaznosci)
        Me.GroupBox5.Controls.Add(Kntkt_DO_DataWydaniaLabel)
        Me.GroupBox5.Controls.Add(Me.btnDO_DataWydania)
        Me.GroupBox5.Controls.Add(Me.Kntkt_DO_DataWydaniaTextBox)
        Me.GroupBox5.Controls.Add(Kntkt_DO_WydanyPrzezLabel)
        Me.GroupBox5.Controls.Add(Me.Kntkt_DO_WydanyPrzezTextBox)
        Me.GroupBox5.Controls.Add(Kntkt_DO_NrSeriaLabel)
        Me.GroupBox5.Controls.Add(Me.Kntkt_DO_NrSeriaTextBox)
        Me.GroupBox5.Controls.Add(Kntkt_PESELLabel)
        Me.GroupBox5.Controls.Add(Me.Kntkt_PESELTextBox)
        Me.GroupBox5.Location = New System.Drawing.Point(15, 9)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(472, 133)
        Me.GroupBox5.TabIndex = 46
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Dowód osobisty"
        '
        'Kntkt_DO_DataWaznosciTextBox
        '
        Me.Kntkt_DO_DataWaznosciTextBox.Location = New System.Drawing.Point(316, 100)
        Me.Kntkt_DO_DataWaznosciTextBox.Name = "Kntkt_DO_DataWaznosciTextBox"
        Me.Kntkt_DO_DataWaznosciTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_DO_DataWaznosciTextBox.TabIndex = 6
        '
        'btnDO_DataWaznosci
        '
        Me.btnDO_DataWaznosci.Location = New System.Drawing.Point(423, 100)
        Me.btnDO_DataWaznosci.Name = "btnDO_DataWaznosci"
        Me.btnDO_DataWaznosci.Size = New System.Drawing.Size(30, 20)
        Me.btnDO_DataWaznosci.TabIndex = 7
        Me.btnDO_DataWaznosci.Text = "..."
        Me.btnDO_DataWaznosci.UseVisualStyleBackColor = True
        '
        'btnDO_DataWydania
        '
        Me.btnDO_DataWydania.Location = New System.Drawing.Point(184, 100)
        Me.btnDO_DataWydania.Name = "btnDO_DataWydania"
        Me.btnDO_DataWydania.Size = New System.Drawing.Size(30, 20)
        Me.btnDO_DataWydania.TabIndex = 5
        Me.btnDO_DataWydania.Text = "..."
        Me.btnDO_DataWydania.UseVisualStyleBackColor = True
        '
        'Kntkt_DO_DataWydaniaTextBox
        '
        Me.Kntkt_DO_DataWydaniaTextBox.Location = New System.Drawing.Point(78, 100)
        Me.Kntkt_DO_DataWydaniaTextBox.Name = "Kntkt_DO_DataWydaniaTextBox"
        Me.Kntkt_DO_DataWydaniaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Kntkt_DO_DataWydaniaTextBox.TabIndex = 4
        '
        'Kntkt_DO_WydanyPrzezTextBox
        '
        Me.Kntkt_DO_WydanyPrzezTextBox.Location = New System.Drawing.Point(78, 74)
        Me.Kntkt_DO_WydanyPrzezTextBox.Name = "Kntkt_DO_WydanyPrzezTextBox"
        Me.Kntkt_DO_WydanyPrzezTextBox.Size = New System.Drawing.Size(375, 20)
        Me.Kntkt_DO_WydanyPrzezTextBox.TabIndex = 3
        '
        'Kntkt_DO_NrSeriaTextBox
        '
        Me.Kntkt_DO_NrSeriaTextBox.Location = New System.Drawing.Point(78, 48)
        Me.Kntkt_DO_NrSeriaTextBox.Name = "Kntkt_DO_NrSeriaTextBox"
        Me.Kntkt_DO_NrSeriaTextBox.Size = New System.Drawing.Size(173, 20)
        Me.Kntkt_DO_NrSeriaTextBox.TabIndex = 2
        '
        'Kntkt_PESELTextBox
        '
        Me.Kntkt_PESELTextBox.Location = New System.Drawing.Point(78, 21)
        Me.Kntkt_PESELTextBox.Name = "Kntkt_PESELTextBox"
        Me.Kntkt_PESELTextBox.Size = New System.Drawing.Size(173, 20)
        Me.Kntkt_PESELTextBox.TabIndex = 1
        '
        'Kntkt_CzyOsobaCheckBox
        '
        Me.Kntkt_CzyOsobaCheckBox.Enabled = False
        Me.Kntkt_CzyOsobaCheckBox.Location = New System.Drawing.Point(97, 542)
        Me.Kntkt_CzyOsobaCheckBox.Name = "Kntkt_CzyOsobaCheckBox"
        Me.Kntkt_CzyOsobaCheckBox.Size = New System.Drawing.Size(65, 24)
        Me.Kntkt_CzyOsobaCheckBox.TabIndex = 2
        Me.Kntkt_CzyOsobaCheckBox.Text = "Osoba"
        Me.Kntkt_CzyOsobaCheckBox.UseVisualStyleBackColor = True
        Me.Kntkt_CzyOsobaCheckBox.Visible = False
        '
        'Kntkt_CzyFirmaCheckBox
        '
        Me.Kntkt_CzyFirmaCheckBox.Enabled = False
        Me.Kntkt_CzyFirmaCheckBox.Location = New System.Drawing.Point(22, 544)
        Me.Kntkt_CzyFirmaCheckBox.Name = "Kntkt_CzyFirmaCheckBox"
        Me.Kntkt_CzyFirmaCheckBox.Size = New System.Drawing.Size(54, 24)
        Me.Kntkt_CzyFirmaCheckBox.TabIndex = 1
        Me.Kntkt_CzyFirmaCheckBox.Text = "Firma"
        Me.Kntkt_CzyFirmaCheckBox.UseVisualStyleBackColor = True
        Me.Kntkt_CzyFirmaCheckBox.Visible = False
        '
        'Kntkt_WalutaTextBox
        '
        Me.Kntkt_WalutaTextBox.Location = New System.Drawing.Point(76, 544)
        Me.Kntkt_WalutaTextBox.Name = "Kntkt_WalutaTextBox"
        Me.Kntkt_WalutaTextBox.ReadOnly = True
        Me.Kntkt_WalutaTextBox.Size = New System.Drawing.Size(0, 20)
        Me.Kntkt_WalutaTextBox.TabIndex = 49
        '
        'btnAnuluj
        '
        Me.btnAnuluj.Image = My.Resources.Resources.FrmAnuluj
        Me.btnAnuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnuluj.Location = New System.Drawing.Point(440, 537)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(80, 32)
        Me.btnAnuluj.TabIndex = 47
        Me.btnAnuluj.Text = "Anuluj"
        Me.btnAnuluj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnuluj.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.frmZapisz
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(354, 537)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 32)
        Me.btnOK.TabIndex = 48
        Me.btnOK.Text = "Zapisz"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frm_Kartoteki_Kontakty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 579)
        Me.ControlBox = False
        Me.Controls.Add(Me.Kntkt_WalutaTextBox)
        Me.Controls.Add(Me.Kontakt_IdTextBox)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Kntkt_CzyOsobaCheckBox)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Kntkt_CzyFirmaCheckBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Kartoteki_Kontakty"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Kartoteki_Kontakty"
        Me.TabControl1.ResumeLayout(False)
        Me.Podstawowe.ResumeLayout(False)
        Me.Podstawowe.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Dokumenty.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Kontakt_IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnAnuluj As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Podstawowe As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Kntkt_NotatkiRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Kntkt_Kom2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_KomTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_WWWTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_TelTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_Tel2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbWaluta As System.Windows.Forms.ComboBox
    Friend WithEvents Kntkt_KrajTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_WojewodztwoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_NIPTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_NazwaPelnaRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Kntk_MiejscowoscTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_KodPocztowyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_UlicaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_NazwaKrotkaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Kntkt_NieaktywnyCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Kntk_GrupaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_CzyKierowcaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Kntkt_CzyStacjaBenzCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Kntkt_CzyOsobaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Kntkt_CzyFirmaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Dokumenty As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrJ_DataWaznosci As System.Windows.Forms.Button
    Friend WithEvents btnPrJ_DataWydania As System.Windows.Forms.Button
    Friend WithEvents btnKat_D1E As System.Windows.Forms.Button
    Friend WithEvents btnKat_C1E As System.Windows.Forms.Button
    Friend WithEvents btnKat_D1 As System.Windows.Forms.Button
    Friend WithEvents btnKat_C1 As System.Windows.Forms.Button
    Friend WithEvents btnKat_B1 As System.Windows.Forms.Button
    Friend WithEvents btnKat_T As System.Windows.Forms.Button
    Friend WithEvents btnKat_A1 As System.Windows.Forms.Button
    Friend WithEvents btnKat_DE As System.Windows.Forms.Button
    Friend WithEvents btnKat_CE As System.Windows.Forms.Button
    Friend WithEvents btnKat_BE As System.Windows.Forms.Button
    Friend WithEvents btnKat_D As System.Windows.Forms.Button
    Friend WithEvents btnKat_C As System.Windows.Forms.Button
    Friend WithEvents btnKat_B As System.Windows.Forms.Button
    Friend WithEvents btnKat_A As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Kntkt_PrJ_Kat_TTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_Kat_DETextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_Kat_CETextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_Kat_D1ETextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_Kat_A1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_Kat_BETextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_Kat_B1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_Kat_DTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_Kat_C1ETextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_Kat_CTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_Kat_C1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_Kat_BTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_Kat_D1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_Kat_ATextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_WydanyPrzezTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_DataWaznTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_DataWydaniaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PrJ_NrSeriaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Kntkt_DO_DataWaznosciTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnDO_DataWaznosci As System.Windows.Forms.Button
    Friend WithEvents btnDO_DataWydania As System.Windows.Forms.Button
    Friend WithEvents Kntkt_DO_DataWydaniaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_DO_WydanyPrzezTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_DO_NrSeriaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kntkt_PESELTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Kntkt_WalutaTextBox As System.Windows.Forms.TextBox
End Class
