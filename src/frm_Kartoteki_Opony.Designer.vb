<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Kartoteki_Opony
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Kartoteki_Opony))
        Me.Op_ModelTextBox = New System.Windows.Forms.TextBox()
        Me.Op_ProducentTextBox = New System.Windows.Forms.TextBox()
        Me.Op_ModelLabel = New System.Windows.Forms.Label()
        Me.Op_ProducentLabel = New System.Windows.Forms.Label()
        Me.Op_IdTextBox = New System.Windows.Forms.TextBox()
        Me.Op_SezonComboBox = New System.Windows.Forms.ComboBox()
        Me.Op_SezonLabel = New System.Windows.Forms.Label()
        Me.Op_PojazdIdLabel = New System.Windows.Forms.Label()
        Me.Op_PojazdIdComboBox = New System.Windows.Forms.ComboBox()
        Me.Op_RozmiarSzerTextBox = New System.Windows.Forms.TextBox()
        Me.Op_RozmiarSzerLabel = New System.Windows.Forms.Label()
        Me.Op_RozmiarSrednicaLabel = New System.Windows.Forms.Label()
        Me.Op_RozmiarSrednicaTextBox = New System.Windows.Forms.TextBox()
        Me.Op_ProdukcjaRokLabel = New System.Windows.Forms.Label()
        Me.Op_ProdukcjaRokTextBox = New System.Windows.Forms.TextBox()
        Me.Op_RozmiarProfilLabel = New System.Windows.Forms.Label()
        Me.Op_RozmiarProfilTextBox = New System.Windows.Forms.TextBox()
        Me.Op_PrzejechaneKmLabel = New System.Windows.Forms.Label()
        Me.Op_PrzejechaneKmTextBox = New System.Windows.Forms.TextBox()
        Me.Op_LimitDataLabel = New System.Windows.Forms.Label()
        Me.Op_LimitDataTextBox = New System.Windows.Forms.TextBox()
        Me.Op_LimitKmLabel = New System.Windows.Forms.Label()
        Me.Op_LimitKmTextBox = New System.Windows.Forms.TextBox()
        Me.Op_DataZakupuLabel = New System.Windows.Forms.Label()
        Me.Op_DataZakupuTextBox = New System.Windows.Forms.TextBox()
        Me.Op_CenaSztLabel = New System.Windows.Forms.Label()
        Me.Op_CenaSztTextBox = New System.Windows.Forms.TextBox()
        Me.Op_IlSztLabel = New System.Windows.Forms.Label()
        Me.Op_IlSztTextBox = New System.Windows.Forms.TextBox()
        Me.Op_IlDniUzytkowaniaLabel = New System.Windows.Forms.Label()
        Me.Op_IlDniUzytkowaniaTextBox = New System.Windows.Forms.TextBox()
        Me.Op_WartKplLabel = New System.Windows.Forms.Label()
        Me.Op_WartKplTextBox = New System.Windows.Forms.TextBox()
        Me.btnAnuluj = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Op_BieznikowanaCheckBox = New System.Windows.Forms.CheckBox()
        Me.Op_ProdukcjaMiesLabel = New System.Windows.Forms.Label()
        Me.Op_ProdukcjaMiesTextBox = New System.Windows.Forms.TextBox()
        Me.Op_PredkoscLabel = New System.Windows.Forms.Label()
        Me.Op_NosnoscLabel = New System.Windows.Forms.Label()
        Me.Op_NosnoscTextBox = New System.Windows.Forms.TextBox()
        Me.Op_PredkoscTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Op_LimitLatLabel = New System.Windows.Forms.Label()
        Me.Op_LimitLatTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnDataZakupu = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Podstawowe = New System.Windows.Forms.TabPage()
        Me.Dodatkowe = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnDataWycofania = New System.Windows.Forms.Button()
        Me.Op_ZuzytaCheckBox = New System.Windows.Forms.CheckBox()
        Me.Op_DataWycofaniaLabel = New System.Windows.Forms.Label()
        Me.Op_DataWycofaniaTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Podstawowe.SuspendLayout()
        Me.Dodatkowe.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Op_ModelTextBox
        '
        Me.Op_ModelTextBox.Location = New System.Drawing.Point(79, 69)
        Me.Op_ModelTextBox.Name = "Op_ModelTextBox"
        Me.Op_ModelTextBox.Size = New System.Drawing.Size(246, 20)
        Me.Op_ModelTextBox.TabIndex = 2
        '
        'Op_ProducentTextBox
        '
        Me.Op_ProducentTextBox.Location = New System.Drawing.Point(79, 43)
        Me.Op_ProducentTextBox.Name = "Op_ProducentTextBox"
        Me.Op_ProducentTextBox.Size = New System.Drawing.Size(245, 20)
        Me.Op_ProducentTextBox.TabIndex = 1
        '
        'Op_ModelLabel
        '
        Me.Op_ModelLabel.AutoSize = True
        Me.Op_ModelLabel.Location = New System.Drawing.Point(17, 72)
        Me.Op_ModelLabel.Name = "Op_ModelLabel"
        Me.Op_ModelLabel.Size = New System.Drawing.Size(36, 13)
        Me.Op_ModelLabel.TabIndex = 2
        Me.Op_ModelLabel.Text = "Model"
        '
        'Op_ProducentLabel
        '
        Me.Op_ProducentLabel.AutoSize = True
        Me.Op_ProducentLabel.Location = New System.Drawing.Point(17, 46)
        Me.Op_ProducentLabel.Name = "Op_ProducentLabel"
        Me.Op_ProducentLabel.Size = New System.Drawing.Size(56, 13)
        Me.Op_ProducentLabel.TabIndex = 3
        Me.Op_ProducentLabel.Text = "Producent"
        '
        'Op_IdTextBox
        '
        Me.Op_IdTextBox.Location = New System.Drawing.Point(16, 467)
        Me.Op_IdTextBox.Name = "Op_IdTextBox"
        Me.Op_IdTextBox.ReadOnly = True
        Me.Op_IdTextBox.Size = New System.Drawing.Size(0, 20)
        Me.Op_IdTextBox.TabIndex = 4
        '
        'Op_SezonComboBox
        '
        Me.Op_SezonComboBox.FormattingEnabled = True
        Me.Op_SezonComboBox.Location = New System.Drawing.Point(79, 95)
        Me.Op_SezonComboBox.Name = "Op_SezonComboBox"
        Me.Op_SezonComboBox.Size = New System.Drawing.Size(245, 21)
        Me.Op_SezonComboBox.TabIndex = 3
        '
        'Op_SezonLabel
        '
        Me.Op_SezonLabel.AutoSize = True
        Me.Op_SezonLabel.Location = New System.Drawing.Point(16, 98)
        Me.Op_SezonLabel.Name = "Op_SezonLabel"
        Me.Op_SezonLabel.Size = New System.Drawing.Size(37, 13)
        Me.Op_SezonLabel.TabIndex = 6
        Me.Op_SezonLabel.Text = "Sezon"
        '
        'Op_PojazdIdLabel
        '
        Me.Op_PojazdIdLabel.AutoSize = True
        Me.Op_PojazdIdLabel.Location = New System.Drawing.Point(17, 19)
        Me.Op_PojazdIdLabel.Name = "Op_PojazdIdLabel"
        Me.Op_PojazdIdLabel.Size = New System.Drawing.Size(39, 13)
        Me.Op_PojazdIdLabel.TabIndex = 10
        Me.Op_PojazdIdLabel.Text = "Pojazd"
        '
        'Op_PojazdIdComboBox
        '
        Me.Op_PojazdIdComboBox.FormattingEnabled = True
        Me.Op_PojazdIdComboBox.Location = New System.Drawing.Point(79, 16)
        Me.Op_PojazdIdComboBox.Name = "Op_PojazdIdComboBox"
        Me.Op_PojazdIdComboBox.Size = New System.Drawing.Size(245, 21)
        Me.Op_PojazdIdComboBox.TabIndex = 0
        '
        'Op_RozmiarSzerTextBox
        '
        Me.Op_RozmiarSzerTextBox.Location = New System.Drawing.Point(19, 32)
        Me.Op_RozmiarSzerTextBox.Name = "Op_RozmiarSzerTextBox"
        Me.Op_RozmiarSzerTextBox.Size = New System.Drawing.Size(70, 20)
        Me.Op_RozmiarSzerTextBox.TabIndex = 4
        '
        'Op_RozmiarSzerLabel
        '
        Me.Op_RozmiarSzerLabel.AutoSize = True
        Me.Op_RozmiarSzerLabel.Location = New System.Drawing.Point(16, 16)
        Me.Op_RozmiarSzerLabel.Name = "Op_RozmiarSzerLabel"
        Me.Op_RozmiarSzerLabel.Size = New System.Drawing.Size(57, 13)
        Me.Op_RozmiarSzerLabel.TabIndex = 14
        Me.Op_RozmiarSzerLabel.Text = "Szerokość"
        '
        'Op_RozmiarSrednicaLabel
        '
        Me.Op_RozmiarSrednicaLabel.AutoSize = True
        Me.Op_RozmiarSrednicaLabel.Location = New System.Drawing.Point(168, 16)
        Me.Op_RozmiarSrednicaLabel.Name = "Op_RozmiarSrednicaLabel"
        Me.Op_RozmiarSrednicaLabel.Size = New System.Drawing.Size(49, 13)
        Me.Op_RozmiarSrednicaLabel.TabIndex = 16
        Me.Op_RozmiarSrednicaLabel.Text = "Średnica"
        '
        'Op_RozmiarSrednicaTextBox
        '
        Me.Op_RozmiarSrednicaTextBox.Location = New System.Drawing.Point(171, 32)
        Me.Op_RozmiarSrednicaTextBox.Name = "Op_RozmiarSrednicaTextBox"
        Me.Op_RozmiarSrednicaTextBox.Size = New System.Drawing.Size(70, 20)
        Me.Op_RozmiarSrednicaTextBox.TabIndex = 6
        '
        'Op_ProdukcjaRokLabel
        '
        Me.Op_ProdukcjaRokLabel.AutoSize = True
        Me.Op_ProdukcjaRokLabel.Location = New System.Drawing.Point(16, 113)
        Me.Op_ProdukcjaRokLabel.Name = "Op_ProdukcjaRokLabel"
        Me.Op_ProdukcjaRokLabel.Size = New System.Drawing.Size(73, 13)
        Me.Op_ProdukcjaRokLabel.TabIndex = 20
        Me.Op_ProdukcjaRokLabel.Text = "Rok produkcji"
        '
        'Op_ProdukcjaRokTextBox
        '
        Me.Op_ProdukcjaRokTextBox.Location = New System.Drawing.Point(20, 134)
        Me.Op_ProdukcjaRokTextBox.Name = "Op_ProdukcjaRokTextBox"
        Me.Op_ProdukcjaRokTextBox.Size = New System.Drawing.Size(70, 20)
        Me.Op_ProdukcjaRokTextBox.TabIndex = 9
        '
        'Op_RozmiarProfilLabel
        '
        Me.Op_RozmiarProfilLabel.AutoSize = True
        Me.Op_RozmiarProfilLabel.Location = New System.Drawing.Point(92, 16)
        Me.Op_RozmiarProfilLabel.Name = "Op_RozmiarProfilLabel"
        Me.Op_RozmiarProfilLabel.Size = New System.Drawing.Size(30, 13)
        Me.Op_RozmiarProfilLabel.TabIndex = 18
        Me.Op_RozmiarProfilLabel.Text = "Profil"
        '
        'Op_RozmiarProfilTextBox
        '
        Me.Op_RozmiarProfilTextBox.Location = New System.Drawing.Point(95, 32)
        Me.Op_RozmiarProfilTextBox.Name = "Op_RozmiarProfilTextBox"
        Me.Op_RozmiarProfilTextBox.Size = New System.Drawing.Size(70, 20)
        Me.Op_RozmiarProfilTextBox.TabIndex = 5
        '
        'Op_PrzejechaneKmLabel
        '
        Me.Op_PrzejechaneKmLabel.AutoSize = True
        Me.Op_PrzejechaneKmLabel.Location = New System.Drawing.Point(12, 71)
        Me.Op_PrzejechaneKmLabel.Name = "Op_PrzejechaneKmLabel"
        Me.Op_PrzejechaneKmLabel.Size = New System.Drawing.Size(83, 13)
        Me.Op_PrzejechaneKmLabel.TabIndex = 28
        Me.Op_PrzejechaneKmLabel.Text = "Przejechane km"
        '
        'Op_PrzejechaneKmTextBox
        '
        Me.Op_PrzejechaneKmTextBox.Location = New System.Drawing.Point(14, 87)
        Me.Op_PrzejechaneKmTextBox.Name = "Op_PrzejechaneKmTextBox"
        Me.Op_PrzejechaneKmTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Op_PrzejechaneKmTextBox.TabIndex = 27
        Me.Op_PrzejechaneKmTextBox.TabStop = False
        '
        'Op_LimitDataLabel
        '
        Me.Op_LimitDataLabel.AutoSize = True
        Me.Op_LimitDataLabel.Location = New System.Drawing.Point(121, 22)
        Me.Op_LimitDataLabel.Name = "Op_LimitDataLabel"
        Me.Op_LimitDataLabel.Size = New System.Drawing.Size(52, 13)
        Me.Op_LimitDataLabel.TabIndex = 26
        Me.Op_LimitDataLabel.Text = "Limit data"
        '
        'Op_LimitDataTextBox
        '
        Me.Op_LimitDataTextBox.Location = New System.Drawing.Point(121, 38)
        Me.Op_LimitDataTextBox.Name = "Op_LimitDataTextBox"
        Me.Op_LimitDataTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Op_LimitDataTextBox.TabIndex = 25
        '
        'Op_LimitKmLabel
        '
        Me.Op_LimitKmLabel.AutoSize = True
        Me.Op_LimitKmLabel.Location = New System.Drawing.Point(11, 22)
        Me.Op_LimitKmLabel.Name = "Op_LimitKmLabel"
        Me.Op_LimitKmLabel.Size = New System.Drawing.Size(45, 13)
        Me.Op_LimitKmLabel.TabIndex = 24
        Me.Op_LimitKmLabel.Text = "Limit km"
        '
        'Op_LimitKmTextBox
        '
        Me.Op_LimitKmTextBox.Location = New System.Drawing.Point(14, 38)
        Me.Op_LimitKmTextBox.Name = "Op_LimitKmTextBox"
        Me.Op_LimitKmTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Op_LimitKmTextBox.TabIndex = 24
        '
        'Op_DataZakupuLabel
        '
        Me.Op_DataZakupuLabel.AutoSize = True
        Me.Op_DataZakupuLabel.Location = New System.Drawing.Point(10, 21)
        Me.Op_DataZakupuLabel.Name = "Op_DataZakupuLabel"
        Me.Op_DataZakupuLabel.Size = New System.Drawing.Size(68, 13)
        Me.Op_DataZakupuLabel.TabIndex = 22
        Me.Op_DataZakupuLabel.Text = "Data zakupu"
        '
        'Op_DataZakupuTextBox
        '
        Me.Op_DataZakupuTextBox.Location = New System.Drawing.Point(14, 37)
        Me.Op_DataZakupuTextBox.Name = "Op_DataZakupuTextBox"
        Me.Op_DataZakupuTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Op_DataZakupuTextBox.TabIndex = 20
        '
        'Op_CenaSztLabel
        '
        Me.Op_CenaSztLabel.AutoSize = True
        Me.Op_CenaSztLabel.Location = New System.Drawing.Point(118, 60)
        Me.Op_CenaSztLabel.Name = "Op_CenaSztLabel"
        Me.Op_CenaSztLabel.Size = New System.Drawing.Size(65, 13)
        Me.Op_CenaSztLabel.TabIndex = 36
        Me.Op_CenaSztLabel.Text = "Cena za szt."
        '
        'Op_CenaSztTextBox
        '
        Me.Op_CenaSztTextBox.Location = New System.Drawing.Point(121, 76)
        Me.Op_CenaSztTextBox.Name = "Op_CenaSztTextBox"
        Me.Op_CenaSztTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Op_CenaSztTextBox.TabIndex = 22
        '
        'Op_IlSztLabel
        '
        Me.Op_IlSztLabel.AutoSize = True
        Me.Op_IlSztLabel.Location = New System.Drawing.Point(12, 60)
        Me.Op_IlSztLabel.Name = "Op_IlSztLabel"
        Me.Op_IlSztLabel.Size = New System.Drawing.Size(34, 13)
        Me.Op_IlSztLabel.TabIndex = 34
        Me.Op_IlSztLabel.Text = "Il. szt."
        '
        'Op_IlSztTextBox
        '
        Me.Op_IlSztTextBox.Location = New System.Drawing.Point(14, 76)
        Me.Op_IlSztTextBox.Name = "Op_IlSztTextBox"
        Me.Op_IlSztTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Op_IlSztTextBox.TabIndex = 21
        '
        'Op_IlDniUzytkowaniaLabel
        '
        Me.Op_IlDniUzytkowaniaLabel.AutoSize = True
        Me.Op_IlDniUzytkowaniaLabel.Location = New System.Drawing.Point(118, 71)
        Me.Op_IlDniUzytkowaniaLabel.Name = "Op_IlDniUzytkowaniaLabel"
        Me.Op_IlDniUzytkowaniaLabel.Size = New System.Drawing.Size(28, 13)
        Me.Op_IlDniUzytkowaniaLabel.TabIndex = 30
        Me.Op_IlDniUzytkowaniaLabel.Text = "il dni"
        '
        'Op_IlDniUzytkowaniaTextBox
        '
        Me.Op_IlDniUzytkowaniaTextBox.Location = New System.Drawing.Point(121, 87)
        Me.Op_IlDniUzytkowaniaTextBox.Name = "Op_IlDniUzytkowaniaTextBox"
        Me.Op_IlDniUzytkowaniaTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Op_IlDniUzytkowaniaTextBox.TabIndex = 28
        Me.Op_IlDniUzytkowaniaTextBox.TabStop = False
        '
        'Op_WartKplLabel
        '
        Me.Op_WartKplLabel.AutoSize = True
        Me.Op_WartKplLabel.Location = New System.Drawing.Point(228, 60)
        Me.Op_WartKplLabel.Name = "Op_WartKplLabel"
        Me.Op_WartKplLabel.Size = New System.Drawing.Size(53, 13)
        Me.Op_WartKplLabel.TabIndex = 40
        Me.Op_WartKplLabel.Text = "Wart. kpl."
        '
        'Op_WartKplTextBox
        '
        Me.Op_WartKplTextBox.Location = New System.Drawing.Point(229, 76)
        Me.Op_WartKplTextBox.Name = "Op_WartKplTextBox"
        Me.Op_WartKplTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Op_WartKplTextBox.TabIndex = 23
        '
        'btnAnuluj
        '
        Me.btnAnuluj.Image = Global.AutoStatv1._0.My.Resources.Resources.FrmAnuluj
        Me.btnAnuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnuluj.Location = New System.Drawing.Point(309, 374)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(80, 32)
        Me.btnAnuluj.TabIndex = 51
        Me.btnAnuluj.Text = "Anuluj"
        Me.btnAnuluj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnuluj.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = Global.AutoStatv1._0.My.Resources.Resources.frmZapisz
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(223, 374)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 32)
        Me.btnOK.TabIndex = 52
        Me.btnOK.Text = "Zapisz"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Op_BieznikowanaCheckBox)
        Me.GroupBox2.Controls.Add(Me.Op_ProdukcjaMiesLabel)
        Me.GroupBox2.Controls.Add(Me.Op_ProdukcjaMiesTextBox)
        Me.GroupBox2.Controls.Add(Me.Op_RozmiarProfilLabel)
        Me.GroupBox2.Controls.Add(Me.Op_ProdukcjaRokLabel)
        Me.GroupBox2.Controls.Add(Me.Op_RozmiarProfilTextBox)
        Me.GroupBox2.Controls.Add(Me.Op_ProdukcjaRokTextBox)
        Me.GroupBox2.Controls.Add(Me.Op_RozmiarSrednicaLabel)
        Me.GroupBox2.Controls.Add(Me.Op_PredkoscLabel)
        Me.GroupBox2.Controls.Add(Me.Op_RozmiarSrednicaTextBox)
        Me.GroupBox2.Controls.Add(Me.Op_RozmiarSzerLabel)
        Me.GroupBox2.Controls.Add(Me.Op_NosnoscLabel)
        Me.GroupBox2.Controls.Add(Me.Op_RozmiarSzerTextBox)
        Me.GroupBox2.Controls.Add(Me.Op_NosnoscTextBox)
        Me.GroupBox2.Controls.Add(Me.Op_PredkoscTextBox)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 151)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(350, 167)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dane techniczne"
        '
        'Op_BieznikowanaCheckBox
        '
        Me.Op_BieznikowanaCheckBox.AutoSize = True
        Me.Op_BieznikowanaCheckBox.Location = New System.Drawing.Point(252, 82)
        Me.Op_BieznikowanaCheckBox.Name = "Op_BieznikowanaCheckBox"
        Me.Op_BieznikowanaCheckBox.Size = New System.Drawing.Size(92, 17)
        Me.Op_BieznikowanaCheckBox.TabIndex = 11
        Me.Op_BieznikowanaCheckBox.Text = "Bieznikowana"
        Me.Op_BieznikowanaCheckBox.UseVisualStyleBackColor = True
        '
        'Op_ProdukcjaMiesLabel
        '
        Me.Op_ProdukcjaMiesLabel.AutoSize = True
        Me.Op_ProdukcjaMiesLabel.Location = New System.Drawing.Point(93, 113)
        Me.Op_ProdukcjaMiesLabel.Name = "Op_ProdukcjaMiesLabel"
        Me.Op_ProdukcjaMiesLabel.Size = New System.Drawing.Size(75, 13)
        Me.Op_ProdukcjaMiesLabel.TabIndex = 65
        Me.Op_ProdukcjaMiesLabel.Text = "Mieś produkcji"
        '
        'Op_ProdukcjaMiesTextBox
        '
        Me.Op_ProdukcjaMiesTextBox.Location = New System.Drawing.Point(96, 134)
        Me.Op_ProdukcjaMiesTextBox.Name = "Op_ProdukcjaMiesTextBox"
        Me.Op_ProdukcjaMiesTextBox.Size = New System.Drawing.Size(70, 20)
        Me.Op_ProdukcjaMiesTextBox.TabIndex = 10
        '
        'Op_PredkoscLabel
        '
        Me.Op_PredkoscLabel.AutoSize = True
        Me.Op_PredkoscLabel.Location = New System.Drawing.Point(93, 63)
        Me.Op_PredkoscLabel.Name = "Op_PredkoscLabel"
        Me.Op_PredkoscLabel.Size = New System.Drawing.Size(52, 13)
        Me.Op_PredkoscLabel.TabIndex = 63
        Me.Op_PredkoscLabel.Text = "Prędkość"
        '
        'Op_NosnoscLabel
        '
        Me.Op_NosnoscLabel.AutoSize = True
        Me.Op_NosnoscLabel.Location = New System.Drawing.Point(17, 63)
        Me.Op_NosnoscLabel.Name = "Op_NosnoscLabel"
        Me.Op_NosnoscLabel.Size = New System.Drawing.Size(49, 13)
        Me.Op_NosnoscLabel.TabIndex = 62
        Me.Op_NosnoscLabel.Text = "Nośność"
        '
        'Op_NosnoscTextBox
        '
        Me.Op_NosnoscTextBox.Location = New System.Drawing.Point(20, 82)
        Me.Op_NosnoscTextBox.Name = "Op_NosnoscTextBox"
        Me.Op_NosnoscTextBox.Size = New System.Drawing.Size(70, 20)
        Me.Op_NosnoscTextBox.TabIndex = 7
        '
        'Op_PredkoscTextBox
        '
        Me.Op_PredkoscTextBox.Location = New System.Drawing.Point(96, 82)
        Me.Op_PredkoscTextBox.Name = "Op_PredkoscTextBox"
        Me.Op_PredkoscTextBox.Size = New System.Drawing.Size(70, 20)
        Me.Op_PredkoscTextBox.TabIndex = 8
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Op_PojazdIdLabel)
        Me.GroupBox3.Controls.Add(Me.Op_PojazdIdComboBox)
        Me.GroupBox3.Controls.Add(Me.Op_ProducentLabel)
        Me.GroupBox3.Controls.Add(Me.Op_ModelLabel)
        Me.GroupBox3.Controls.Add(Me.Op_SezonComboBox)
        Me.GroupBox3.Controls.Add(Me.Op_SezonLabel)
        Me.GroupBox3.Controls.Add(Me.Op_ProducentTextBox)
        Me.GroupBox3.Controls.Add(Me.Op_ModelTextBox)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(350, 134)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Nazwa"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Controls.Add(Me.Op_LimitLatLabel)
        Me.GroupBox4.Controls.Add(Me.Op_IlDniUzytkowaniaLabel)
        Me.GroupBox4.Controls.Add(Me.Op_LimitLatTextBox)
        Me.GroupBox4.Controls.Add(Me.Op_IlDniUzytkowaniaTextBox)
        Me.GroupBox4.Controls.Add(Me.Op_PrzejechaneKmLabel)
        Me.GroupBox4.Controls.Add(Me.Op_PrzejechaneKmTextBox)
        Me.GroupBox4.Controls.Add(Me.Op_LimitDataLabel)
        Me.GroupBox4.Controls.Add(Me.Op_LimitDataTextBox)
        Me.GroupBox4.Controls.Add(Me.Op_LimitKmLabel)
        Me.GroupBox4.Controls.Add(Me.Op_LimitKmTextBox)
        Me.GroupBox4.Location = New System.Drawing.Point(10, 136)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(350, 113)
        Me.GroupBox4.TabIndex = 56
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Użytkowanie"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(226, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "Wiek opony"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(229, 85)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.TabIndex = 29
        Me.TextBox1.TabStop = False
        '
        'Op_LimitLatLabel
        '
        Me.Op_LimitLatLabel.AutoSize = True
        Me.Op_LimitLatLabel.Location = New System.Drawing.Point(228, 22)
        Me.Op_LimitLatLabel.Name = "Op_LimitLatLabel"
        Me.Op_LimitLatLabel.Size = New System.Drawing.Size(42, 13)
        Me.Op_LimitLatLabel.TabIndex = 67
        Me.Op_LimitLatLabel.Text = "Limit lat"
        '
        'Op_LimitLatTextBox
        '
        Me.Op_LimitLatTextBox.Location = New System.Drawing.Point(229, 38)
        Me.Op_LimitLatTextBox.Name = "Op_LimitLatTextBox"
        Me.Op_LimitLatTextBox.Size = New System.Drawing.Size(80, 20)
        Me.Op_LimitLatTextBox.TabIndex = 26
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.btnDataZakupu)
        Me.GroupBox5.Controls.Add(Me.Op_WartKplLabel)
        Me.GroupBox5.Controls.Add(Me.Op_WartKplTextBox)
        Me.GroupBox5.Controls.Add(Me.Op_CenaSztLabel)
        Me.GroupBox5.Controls.Add(Me.Op_CenaSztTextBox)
        Me.GroupBox5.Controls.Add(Me.Op_IlSztLabel)
        Me.GroupBox5.Controls.Add(Me.Op_IlSztTextBox)
        Me.GroupBox5.Controls.Add(Me.Op_DataZakupuLabel)
        Me.GroupBox5.Controls.Add(Me.Op_DataZakupuTextBox)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(350, 114)
        Me.GroupBox5.TabIndex = 57
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Zakup"
        '
        'btnDataZakupu
        '
        Me.btnDataZakupu.Location = New System.Drawing.Point(100, 37)
        Me.btnDataZakupu.Name = "btnDataZakupu"
        Me.btnDataZakupu.Size = New System.Drawing.Size(25, 20)
        Me.btnDataZakupu.TabIndex = 41
        Me.btnDataZakupu.Text = "..."
        Me.btnDataZakupu.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Podstawowe)
        Me.TabControl1.Controls.Add(Me.Dodatkowe)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(381, 356)
        Me.TabControl1.TabIndex = 58
        Me.TabControl1.TabStop = False
        '
        'Podstawowe
        '
        Me.Podstawowe.Controls.Add(Me.GroupBox3)
        Me.Podstawowe.Controls.Add(Me.GroupBox2)
        Me.Podstawowe.Location = New System.Drawing.Point(4, 22)
        Me.Podstawowe.Name = "Podstawowe"
        Me.Podstawowe.Padding = New System.Windows.Forms.Padding(3)
        Me.Podstawowe.Size = New System.Drawing.Size(373, 330)
        Me.Podstawowe.TabIndex = 0
        Me.Podstawowe.Text = "Podstawowe"
        Me.Podstawowe.UseVisualStyleBackColor = True
        '
        'Dodatkowe
        '
        Me.Dodatkowe.Controls.Add(Me.GroupBox1)
        Me.Dodatkowe.Controls.Add(Me.GroupBox5)
        Me.Dodatkowe.Controls.Add(Me.GroupBox4)
        Me.Dodatkowe.Location = New System.Drawing.Point(4, 22)
        Me.Dodatkowe.Name = "Dodatkowe"
        Me.Dodatkowe.Padding = New System.Windows.Forms.Padding(3)
        Me.Dodatkowe.Size = New System.Drawing.Size(373, 330)
        Me.Dodatkowe.TabIndex = 1
        Me.Dodatkowe.Text = "Dodatkowe"
        Me.Dodatkowe.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnDataWycofania)
        Me.GroupBox1.Controls.Add(Me.Op_ZuzytaCheckBox)
        Me.GroupBox1.Controls.Add(Me.Op_DataWycofaniaLabel)
        Me.GroupBox1.Controls.Add(Me.Op_DataWycofaniaTextBox)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 255)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(350, 63)
        Me.GroupBox1.TabIndex = 58
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opona zużyta"
        '
        'btnDataWycofania
        '
        Me.btnDataWycofania.Location = New System.Drawing.Point(316, 28)
        Me.btnDataWycofania.Name = "btnDataWycofania"
        Me.btnDataWycofania.Size = New System.Drawing.Size(25, 20)
        Me.btnDataWycofania.TabIndex = 33
        Me.btnDataWycofania.Text = "..."
        Me.btnDataWycofania.UseVisualStyleBackColor = True
        '
        'Op_ZuzytaCheckBox
        '
        Me.Op_ZuzytaCheckBox.AutoSize = True
        Me.Op_ZuzytaCheckBox.Location = New System.Drawing.Point(14, 27)
        Me.Op_ZuzytaCheckBox.Name = "Op_ZuzytaCheckBox"
        Me.Op_ZuzytaCheckBox.Size = New System.Drawing.Size(58, 17)
        Me.Op_ZuzytaCheckBox.TabIndex = 30
        Me.Op_ZuzytaCheckBox.Text = "Zużyta"
        Me.Op_ZuzytaCheckBox.UseVisualStyleBackColor = True
        '
        'Op_DataWycofaniaLabel
        '
        Me.Op_DataWycofaniaLabel.AutoSize = True
        Me.Op_DataWycofaniaLabel.Location = New System.Drawing.Point(139, 31)
        Me.Op_DataWycofaniaLabel.Name = "Op_DataWycofaniaLabel"
        Me.Op_DataWycofaniaLabel.Size = New System.Drawing.Size(81, 13)
        Me.Op_DataWycofaniaLabel.TabIndex = 32
        Me.Op_DataWycofaniaLabel.Text = "Data wycofania"
        '
        'Op_DataWycofaniaTextBox
        '
        Me.Op_DataWycofaniaTextBox.Location = New System.Drawing.Point(229, 27)
        Me.Op_DataWycofaniaTextBox.Name = "Op_DataWycofaniaTextBox"
        Me.Op_DataWycofaniaTextBox.Size = New System.Drawing.Size(83, 20)
        Me.Op_DataWycofaniaTextBox.TabIndex = 31
        '
        'frm_Kartoteki_Opony
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 414)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Op_IdTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Kartoteki_Opony"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Kartoteki_Opony"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Podstawowe.ResumeLayout(False)
        Me.Dodatkowe.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Op_ModelTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_ProducentTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_ModelLabel As System.Windows.Forms.Label
    Friend WithEvents Op_ProducentLabel As System.Windows.Forms.Label
    Friend WithEvents Op_IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_SezonComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Op_SezonLabel As System.Windows.Forms.Label
    Friend WithEvents Op_PojazdIdLabel As System.Windows.Forms.Label
    Friend WithEvents Op_PojazdIdComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Op_RozmiarSzerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_RozmiarSzerLabel As System.Windows.Forms.Label
    Friend WithEvents Op_RozmiarSrednicaLabel As System.Windows.Forms.Label
    Friend WithEvents Op_RozmiarSrednicaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_ProdukcjaRokLabel As System.Windows.Forms.Label
    Friend WithEvents Op_ProdukcjaRokTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_RozmiarProfilLabel As System.Windows.Forms.Label
    Friend WithEvents Op_RozmiarProfilTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_PrzejechaneKmLabel As System.Windows.Forms.Label
    Friend WithEvents Op_PrzejechaneKmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_LimitDataLabel As System.Windows.Forms.Label
    Friend WithEvents Op_LimitDataTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_LimitKmLabel As System.Windows.Forms.Label
    Friend WithEvents Op_LimitKmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_DataZakupuLabel As System.Windows.Forms.Label
    Friend WithEvents Op_DataZakupuTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_CenaSztLabel As System.Windows.Forms.Label
    Friend WithEvents Op_CenaSztTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_IlSztLabel As System.Windows.Forms.Label
    Friend WithEvents Op_IlSztTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_IlDniUzytkowaniaLabel As System.Windows.Forms.Label
    Friend WithEvents Op_IlDniUzytkowaniaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_WartKplLabel As System.Windows.Forms.Label
    Friend WithEvents Op_WartKplTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnAnuluj As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Podstawowe As System.Windows.Forms.TabPage
    Friend WithEvents Dodatkowe As System.Windows.Forms.TabPage
    Friend WithEvents Op_NosnoscTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_PredkoscTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_NosnoscLabel As System.Windows.Forms.Label
    Friend WithEvents Op_PredkoscLabel As System.Windows.Forms.Label
    Friend WithEvents Op_ProdukcjaMiesLabel As System.Windows.Forms.Label
    Friend WithEvents Op_ProdukcjaMiesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_LimitLatLabel As System.Windows.Forms.Label
    Friend WithEvents Op_LimitLatTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Op_BieznikowanaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Op_ZuzytaCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Op_DataWycofaniaLabel As System.Windows.Forms.Label
    Friend WithEvents Op_DataWycofaniaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnDataZakupu As System.Windows.Forms.Button
    Friend WithEvents btnDataWycofania As Button
End Class
