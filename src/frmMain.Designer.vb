Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Menu_Start = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Koszty = New System.Windows.Forms.ToolStripButton()
        Me.Menu_Przypomnienia = New System.Windows.Forms.ToolStripButton()
        Me.Menu_ZmianyOpon = New System.Windows.Forms.ToolStripButton()
        Me.Menu_Kartoteki = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Statystyka = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.PlikToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Plik_NowyPlikDanychToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Plik_WybierzPlikDanychToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Plik_ZakończToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DodajToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Dodaj_TankowanieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Dodaj_SerwisowanieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Plik_KosztToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Dodaj_PrzypomnienieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Dodaj_ZmianęOponToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.KartotekiToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Dodaj_PojazdToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Dodaj_KontrahentaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Dodaj_OsobęToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModułToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Modul_StronaGłównaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Modul_KosztyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Modul_PrzypomnieniaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Modul_ZmianyOponToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Modul_KartotekiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.Modul_StatystykaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PomocToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Pomoc_OProgramieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel_Main_Bottom = New System.Windows.Forms.Panel()
        Me.PanelMain_Stopka_Wykresy = New System.Windows.Forms.Panel()
        Me.btnStat_ExportPNG = New System.Windows.Forms.Button()
        Me.btnWykresy_Column = New System.Windows.Forms.Button()
        Me.btnWykresy_Pie = New System.Windows.Forms.Button()
        Me.btnWykresy_Line = New System.Windows.Forms.Button()
        Me.PanelMain_Stopka_KartTowary = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PanelMain_Stopka_KartPojazdy = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PanelMain_Stopka_KartKontakty = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.PanelMain_Stopka_KartKategorie = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PanelMain_Stopka_Opony = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PanelMain_Stopka_Przypomnienia = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PanelMain_Stopka_Start = New System.Windows.Forms.Panel()
        Me.PanelMain_Stopka_Koszty = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel_Main_Top = New System.Windows.Forms.Panel()
        Me.Panel_Main_Top_Right = New System.Windows.Forms.Panel()
        Me.lblTop = New System.Windows.Forms.Label()
        Me.PictureBox_Top = New System.Windows.Forms.PictureBox()
        Me.Panel_Main_Top_Left = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel_Main_Left = New System.Windows.Forms.Panel()
        Me.PanelMain_Lewy_Start = New System.Windows.Forms.Panel()
        Me.PanelMain_Lewy_Radio = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.PanelMain_Prawy_Kartoteki = New System.Windows.Forms.Panel()
        Me.TableLayout_Kartoteki = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1_Kartoteki = New System.Windows.Forms.Panel()
        Me.Label1_Kartoteki_Text = New System.Windows.Forms.Label()
        Me.Label1_Kartoteki_Title = New System.Windows.Forms.Label()
        Me.PictureBox1_Kartoteki = New System.Windows.Forms.PictureBox()
        Me.Panel2_Kartoteki = New System.Windows.Forms.Panel()
        Me.Label2_Kartoteki_Text = New System.Windows.Forms.Label()
        Me.Label2_Kartoteki_Title = New System.Windows.Forms.Label()
        Me.PictureBox2_Kartoteki = New System.Windows.Forms.PictureBox()
        Me.Panel3_Kartoteki = New System.Windows.Forms.Panel()
        Me.Label3_Kartoteki_Text = New System.Windows.Forms.Label()
        Me.Label3_Kartoteki_Title = New System.Windows.Forms.Label()
        Me.PictureBox3_Kartoteki = New System.Windows.Forms.PictureBox()
        Me.Panel4_Kartoteki = New System.Windows.Forms.Panel()
        Me.Label4_Kartoteki_Text = New System.Windows.Forms.Label()
        Me.Label4_Kartoteki_Title = New System.Windows.Forms.Label()
        Me.PictureBox4_Kartoteki = New System.Windows.Forms.PictureBox()
        Me.Panel5_Kartoteki = New System.Windows.Forms.Panel()
        Me.Label5_Kartoteki_Text = New System.Windows.Forms.Label()
        Me.Label5_Kartoteki_Title = New System.Windows.Forms.Label()
        Me.PictureBox5_Kartoteki = New System.Windows.Forms.PictureBox()
        Me.Panel6_Kartoteki = New System.Windows.Forms.Panel()
        Me.Label6_Kartoteki_Text = New System.Windows.Forms.Label()
        Me.Label6_Kartoteki_Title = New System.Windows.Forms.Label()
        Me.PictureBox6_Kartoteki = New System.Windows.Forms.PictureBox()
        Me.Panel7_Kartoteki = New System.Windows.Forms.Panel()
        Me.Label7_Kartoteki_Text = New System.Windows.Forms.Label()
        Me.Label7_Kartoteki_Title = New System.Windows.Forms.Label()
        Me.PictureBox7_Kartoteki = New System.Windows.Forms.PictureBox()
        Me.PanelMain_Prawy_Statystyka = New System.Windows.Forms.Panel()
        Me.TableLayout_Stat1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1_Stat = New System.Windows.Forms.Panel()
        Me.Label1_Stat_Text = New System.Windows.Forms.Label()
        Me.Label1_Stat_Title = New System.Windows.Forms.Label()
        Me.PictureBox1_Stat = New System.Windows.Forms.PictureBox()
        Me.Panel2_Stat = New System.Windows.Forms.Panel()
        Me.Label2_Stat_Text = New System.Windows.Forms.Label()
        Me.Label2_Stat_Title = New System.Windows.Forms.Label()
        Me.PictureBox2_Stat = New System.Windows.Forms.PictureBox()
        Me.Panel3_Stat = New System.Windows.Forms.Panel()
        Me.Label3_Stat_Text = New System.Windows.Forms.Label()
        Me.Label3_Stat_Title = New System.Windows.Forms.Label()
        Me.PictureBox3_Stat = New System.Windows.Forms.PictureBox()
        Me.Panel4_Stat = New System.Windows.Forms.Panel()
        Me.Label4_Stat_Text = New System.Windows.Forms.Label()
        Me.Label4_Stat_Title = New System.Windows.Forms.Label()
        Me.PictureBox4_Stat = New System.Windows.Forms.PictureBox()
        Me.Panel5_Stat = New System.Windows.Forms.Panel()
        Me.Label5_Stat_Text = New System.Windows.Forms.Label()
        Me.Label5_Stat_Title = New System.Windows.Forms.Label()
        Me.PictureBox5_Stat = New System.Windows.Forms.PictureBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.PanelMain_Prawy_LV = New System.Windows.Forms.Panel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PanelMain_Prawy_TreeView = New System.Windows.Forms.Panel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.PanelMain_Prawy_Start = New System.Windows.Forms.Panel()
        Me.SplitContainerStart = New System.Windows.Forms.SplitContainer()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.SplitContainer5 = New System.Windows.Forms.SplitContainer()
        Me.TableLayout_Start_Lewy = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayout_Start_1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PanelStart_1_2 = New System.Windows.Forms.Panel()
        Me.lblStart_1_2 = New System.Windows.Forms.Label()
        Me.PanelStart_1_3 = New System.Windows.Forms.Panel()
        Me.lblStart_1_3 = New System.Windows.Forms.Label()
        Me.PanelStart_1_4 = New System.Windows.Forms.Panel()
        Me.lblStart_1_4 = New System.Windows.Forms.Label()
        Me.PanelStart_1_1 = New System.Windows.Forms.Panel()
        Me.lblStart_1_1 = New System.Windows.Forms.Label()
        Me.PanelStart_1_5 = New System.Windows.Forms.Panel()
        Me.lblStart_1_5 = New System.Windows.Forms.Label()
        Me.PanelStart_1_6 = New System.Windows.Forms.Panel()
        Me.lblStart_1_6 = New System.Windows.Forms.Label()
        Me.PanelStart_1_7 = New System.Windows.Forms.Panel()
        Me.lblStart_1_7 = New System.Windows.Forms.Label()
        Me.PanelStart_1_8 = New System.Windows.Forms.Panel()
        Me.TableLayout_Start_2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LVStart = New System.Windows.Forms.ListView()
        Me.TableLayoutStart_Prawy = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ChartStart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PanelMain_Prawy_Wykres = New System.Windows.Forms.Panel()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.OpenFD = New System.Windows.Forms.OpenFileDialog()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Labe3_Stat_Text = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel_Main_Bottom.SuspendLayout()
        Me.PanelMain_Stopka_Wykresy.SuspendLayout()
        Me.PanelMain_Stopka_KartTowary.SuspendLayout()
        Me.PanelMain_Stopka_KartPojazdy.SuspendLayout()
        Me.PanelMain_Stopka_KartKontakty.SuspendLayout()
        Me.PanelMain_Stopka_KartKategorie.SuspendLayout()
        Me.PanelMain_Stopka_Opony.SuspendLayout()
        Me.PanelMain_Stopka_Przypomnienia.SuspendLayout()
        Me.PanelMain_Stopka_Koszty.SuspendLayout()
        Me.Panel_Main_Top.SuspendLayout()
        Me.Panel_Main_Top_Right.SuspendLayout()
        CType(Me.PictureBox_Top, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Main_Top_Left.SuspendLayout()
        Me.Panel_Main_Left.SuspendLayout()
        Me.PanelMain_Lewy_Radio.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelMain_Prawy_Kartoteki.SuspendLayout()
        Me.TableLayout_Kartoteki.SuspendLayout()
        Me.Panel1_Kartoteki.SuspendLayout()
        CType(Me.PictureBox1_Kartoteki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2_Kartoteki.SuspendLayout()
        CType(Me.PictureBox2_Kartoteki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3_Kartoteki.SuspendLayout()
        CType(Me.PictureBox3_Kartoteki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4_Kartoteki.SuspendLayout()
        CType(Me.PictureBox4_Kartoteki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5_Kartoteki.SuspendLayout()
        CType(Me.PictureBox5_Kartoteki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6_Kartoteki.SuspendLayout()
        CType(Me.PictureBox6_Kartoteki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7_Kartoteki.SuspendLayout()
        CType(Me.PictureBox7_Kartoteki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMain_Prawy_Statystyka.SuspendLayout()
        Me.TableLayout_Stat1.SuspendLayout()
        Me.Panel1_Stat.SuspendLayout()
        CType(Me.PictureBox1_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2_Stat.SuspendLayout()
        CType(Me.PictureBox2_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3_Stat.SuspendLayout()
        CType(Me.PictureBox3_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4_Stat.SuspendLayout()
        CType(Me.PictureBox4_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5_Stat.SuspendLayout()
        CType(Me.PictureBox5_Stat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMain_Prawy_LV.SuspendLayout()
        Me.PanelMain_Prawy_TreeView.SuspendLayout()
        Me.PanelMain_Prawy_Start.SuspendLayout()
        CType(Me.SplitContainerStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerStart.Panel1.SuspendLayout()
        Me.SplitContainerStart.Panel2.SuspendLayout()
        Me.SplitContainerStart.SuspendLayout()
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer5.Panel1.SuspendLayout()
        Me.SplitContainer5.Panel2.SuspendLayout()
        Me.SplitContainer5.SuspendLayout()
        Me.TableLayout_Start_Lewy.SuspendLayout()
        Me.TableLayout_Start_1.SuspendLayout()
        Me.PanelStart_1_2.SuspendLayout()
        Me.PanelStart_1_3.SuspendLayout()
        Me.PanelStart_1_4.SuspendLayout()
        Me.PanelStart_1_1.SuspendLayout()
        Me.PanelStart_1_5.SuspendLayout()
        Me.PanelStart_1_6.SuspendLayout()
        Me.PanelStart_1_7.SuspendLayout()
        Me.TableLayout_Start_2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutStart_Prawy.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.ChartStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMain_Prawy_Wykres.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 641)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1027, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'StatusLabel1
        '
        Me.StatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.StatusLabel1.Name = "StatusLabel1"
        Me.StatusLabel1.Size = New System.Drawing.Size(11, 17)
        Me.StatusLabel1.Text = "."
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Start, Me.ToolStripSeparator4, Me.Menu_Koszty, Me.Menu_Przypomnienia, Me.Menu_ZmianyOpon, Me.Menu_Kartoteki, Me.ToolStripSeparator5, Me.Menu_Statystyka})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1027, 77)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Menu_Start
        '
        Me.Menu_Start.Image = My.Resources.Resources.Menu_Start48
        Me.Menu_Start.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Menu_Start.Name = "Menu_Start"
        Me.Menu_Start.Size = New System.Drawing.Size(99, 74)
        Me.Menu_Start.Text = "   Strona główna   "
        Me.Menu_Start.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 77)
        '
        'Menu_Koszty
        '
        Me.Menu_Koszty.Image = My.Resources.Resources.Menu_Koszty48
        Me.Menu_Koszty.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Menu_Koszty.Name = "Menu_Koszty"
        Me.Menu_Koszty.Size = New System.Drawing.Size(91, 74)
        Me.Menu_Koszty.Text = "         Koszty       "
        Me.Menu_Koszty.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Menu_Przypomnienia
        '
        Me.Menu_Przypomnienia.Image = My.Resources.Resources.Menu_Przypomnienia48
        Me.Menu_Przypomnienia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Menu_Przypomnienia.Name = "Menu_Przypomnienia"
        Me.Menu_Przypomnienia.Size = New System.Drawing.Size(98, 74)
        Me.Menu_Przypomnienia.Text = "   Przypomnienia   "
        Me.Menu_Przypomnienia.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Menu_ZmianyOpon
        '
        Me.Menu_ZmianyOpon.Image = My.Resources.Resources.Menu_Opony48
        Me.Menu_ZmianyOpon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Menu_ZmianyOpon.Name = "Menu_ZmianyOpon"
        Me.Menu_ZmianyOpon.Size = New System.Drawing.Size(90, 74)
        Me.Menu_ZmianyOpon.Text = "   Zmiany opon   "
        Me.Menu_ZmianyOpon.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Menu_Kartoteki
        '
        Me.Menu_Kartoteki.Image = My.Resources.Resources.Menu_Folder48
        Me.Menu_Kartoteki.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Menu_Kartoteki.Name = "Menu_Kartoteki"
        Me.Menu_Kartoteki.Size = New System.Drawing.Size(90, 74)
        Me.Menu_Kartoteki.Text = "      Kartoteki      "
        Me.Menu_Kartoteki.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 77)
        '
        'Menu_Statystyka
        '
        Me.Menu_Statystyka.Image = My.Resources.Resources.Menu_Stat48
        Me.Menu_Statystyka.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Menu_Statystyka.Name = "Menu_Statystyka"
        Me.Menu_Statystyka.Size = New System.Drawing.Size(93, 74)
        Me.Menu_Statystyka.Text = "     Statystyka     "
        Me.Menu_Statystyka.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ToolStrip1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(1027, 77)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(1027, 101)
        Me.ToolStripContainer1.TabIndex = 3
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.MenuStrip1)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlikToolStripMenuItem1, Me.DodajToolStripMenuItem, Me.ModułToolStripMenuItem1, Me.PomocToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1027, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'PlikToolStripMenuItem1
        '
        Me.PlikToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Plik_NowyPlikDanychToolStripMenuItem, Me.Plik_WybierzPlikDanychToolStripMenuItem, Me.ToolStripSeparator3, Me.Plik_ZakończToolStripMenuItem})
        Me.PlikToolStripMenuItem1.Name = "PlikToolStripMenuItem1"
        Me.PlikToolStripMenuItem1.Size = New System.Drawing.Size(34, 20)
        Me.PlikToolStripMenuItem1.Text = "Plik"
        '
        'Plik_NowyPlikDanychToolStripMenuItem
        '
        Me.Plik_NowyPlikDanychToolStripMenuItem.Name = "Plik_NowyPlikDanychToolStripMenuItem"
        Me.Plik_NowyPlikDanychToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.Plik_NowyPlikDanychToolStripMenuItem.Text = "Nowy plik danych"
        '
        'Plik_WybierzPlikDanychToolStripMenuItem
        '
        Me.Plik_WybierzPlikDanychToolStripMenuItem.Name = "Plik_WybierzPlikDanychToolStripMenuItem"
        Me.Plik_WybierzPlikDanychToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.Plik_WybierzPlikDanychToolStripMenuItem.Text = "Wybierz plik danych"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(177, 6)
        '
        'Plik_ZakończToolStripMenuItem
        '
        Me.Plik_ZakończToolStripMenuItem.Name = "Plik_ZakończToolStripMenuItem"
        Me.Plik_ZakończToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.Plik_ZakończToolStripMenuItem.Text = "Zakończ"
        '
        'DodajToolStripMenuItem
        '
        Me.DodajToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Dodaj_TankowanieToolStripMenuItem, Me.Dodaj_SerwisowanieToolStripMenuItem, Me.Plik_KosztToolStripMenuItem, Me.ToolStripSeparator6, Me.Dodaj_PrzypomnienieToolStripMenuItem, Me.Dodaj_ZmianęOponToolStripMenuItem, Me.ToolStripSeparator7, Me.KartotekiToolStripMenuItem1})
        Me.DodajToolStripMenuItem.Name = "DodajToolStripMenuItem"
        Me.DodajToolStripMenuItem.Size = New System.Drawing.Size(47, 20)
        Me.DodajToolStripMenuItem.Text = "Dodaj"
        '
        'Dodaj_TankowanieToolStripMenuItem
        '
        Me.Dodaj_TankowanieToolStripMenuItem.Name = "Dodaj_TankowanieToolStripMenuItem"
        Me.Dodaj_TankowanieToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.Dodaj_TankowanieToolStripMenuItem.Text = "Tankowanie"
        '
        'Dodaj_SerwisowanieToolStripMenuItem
        '
        Me.Dodaj_SerwisowanieToolStripMenuItem.Name = "Dodaj_SerwisowanieToolStripMenuItem"
        Me.Dodaj_SerwisowanieToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.Dodaj_SerwisowanieToolStripMenuItem.Text = "Serwisowanie"
        '
        'Plik_KosztToolStripMenuItem
        '
        Me.Plik_KosztToolStripMenuItem.Name = "Plik_KosztToolStripMenuItem"
        Me.Plik_KosztToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.Plik_KosztToolStripMenuItem.Text = "Koszt"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(151, 6)
        '
        'Dodaj_PrzypomnienieToolStripMenuItem
        '
        Me.Dodaj_PrzypomnienieToolStripMenuItem.Name = "Dodaj_PrzypomnienieToolStripMenuItem"
        Me.Dodaj_PrzypomnienieToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.Dodaj_PrzypomnienieToolStripMenuItem.Text = "Przypomnienie"
        '
        'Dodaj_ZmianęOponToolStripMenuItem
        '
        Me.Dodaj_ZmianęOponToolStripMenuItem.Name = "Dodaj_ZmianęOponToolStripMenuItem"
        Me.Dodaj_ZmianęOponToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.Dodaj_ZmianęOponToolStripMenuItem.Text = "Zmainę opon"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(151, 6)
        '
        'KartotekiToolStripMenuItem1
        '
        Me.KartotekiToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Dodaj_PojazdToolStripMenuItem1, Me.Dodaj_KontrahentaToolStripMenuItem, Me.Dodaj_OsobęToolStripMenuItem})
        Me.KartotekiToolStripMenuItem1.Name = "KartotekiToolStripMenuItem1"
        Me.KartotekiToolStripMenuItem1.Size = New System.Drawing.Size(154, 22)
        Me.KartotekiToolStripMenuItem1.Text = "Kartoteki"
        '
        'Dodaj_PojazdToolStripMenuItem1
        '
        Me.Dodaj_PojazdToolStripMenuItem1.Name = "Dodaj_PojazdToolStripMenuItem1"
        Me.Dodaj_PojazdToolStripMenuItem1.Size = New System.Drawing.Size(145, 22)
        Me.Dodaj_PojazdToolStripMenuItem1.Text = "Pojazd"
        '
        'Dodaj_KontrahentaToolStripMenuItem
        '
        Me.Dodaj_KontrahentaToolStripMenuItem.Name = "Dodaj_KontrahentaToolStripMenuItem"
        Me.Dodaj_KontrahentaToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.Dodaj_KontrahentaToolStripMenuItem.Text = "Kontrahenta"
        '
        'Dodaj_OsobęToolStripMenuItem
        '
        Me.Dodaj_OsobęToolStripMenuItem.Name = "Dodaj_OsobęToolStripMenuItem"
        Me.Dodaj_OsobęToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.Dodaj_OsobęToolStripMenuItem.Text = "Osobę"
        '
        'ModułToolStripMenuItem1
        '
        Me.ModułToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Modul_StronaGłównaToolStripMenuItem, Me.ToolStripSeparator2, Me.Modul_KosztyToolStripMenuItem, Me.Modul_PrzypomnieniaToolStripMenuItem, Me.Modul_ZmianyOponToolStripMenuItem, Me.Modul_KartotekiToolStripMenuItem, Me.ToolStripSeparator1, Me.Modul_StatystykaToolStripMenuItem})
        Me.ModułToolStripMenuItem1.Name = "ModułToolStripMenuItem1"
        Me.ModułToolStripMenuItem1.Size = New System.Drawing.Size(48, 20)
        Me.ModułToolStripMenuItem1.Text = "Moduł"
        '
        'Modul_StronaGłównaToolStripMenuItem
        '
        Me.Modul_StronaGłównaToolStripMenuItem.Name = "Modul_StronaGłównaToolStripMenuItem"
        Me.Modul_StronaGłównaToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.Modul_StronaGłównaToolStripMenuItem.Text = "Strona główna"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(152, 6)
        '
        'Modul_KosztyToolStripMenuItem
        '
        Me.Modul_KosztyToolStripMenuItem.Name = "Modul_KosztyToolStripMenuItem"
        Me.Modul_KosztyToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.Modul_KosztyToolStripMenuItem.Text = "Koszty"
        '
        'Modul_PrzypomnieniaToolStripMenuItem
        '
        Me.Modul_PrzypomnieniaToolStripMenuItem.Name = "Modul_PrzypomnieniaToolStripMenuItem"
        Me.Modul_PrzypomnieniaToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.Modul_PrzypomnieniaToolStripMenuItem.Text = "Przypomnienia"
        '
        'Modul_ZmianyOponToolStripMenuItem
        '
        Me.Modul_ZmianyOponToolStripMenuItem.Name = "Modul_ZmianyOponToolStripMenuItem"
        Me.Modul_ZmianyOponToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.Modul_ZmianyOponToolStripMenuItem.Text = "Zmiany opon"
        '
        'Modul_KartotekiToolStripMenuItem
        '
        Me.Modul_KartotekiToolStripMenuItem.Name = "Modul_KartotekiToolStripMenuItem"
        Me.Modul_KartotekiToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.Modul_KartotekiToolStripMenuItem.Text = "Kartoteki"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(152, 6)
        '
        'Modul_StatystykaToolStripMenuItem
        '
        Me.Modul_StatystykaToolStripMenuItem.Name = "Modul_StatystykaToolStripMenuItem"
        Me.Modul_StatystykaToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.Modul_StatystykaToolStripMenuItem.Text = "Staystyka"
        '
        'PomocToolStripMenuItem1
        '
        Me.PomocToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Pomoc_OProgramieToolStripMenuItem})
        Me.PomocToolStripMenuItem1.Name = "PomocToolStripMenuItem1"
        Me.PomocToolStripMenuItem1.Size = New System.Drawing.Size(50, 20)
        Me.PomocToolStripMenuItem1.Text = "Pomoc"
        '
        'Pomoc_OProgramieToolStripMenuItem
        '
        Me.Pomoc_OProgramieToolStripMenuItem.Name = "Pomoc_OProgramieToolStripMenuItem"
        Me.Pomoc_OProgramieToolStripMenuItem.Size = New System.Drawing.Size(144, 22)
        Me.Pomoc_OProgramieToolStripMenuItem.Text = "O programie"
        '
        'Panel_Main_Bottom
        '
        Me.Panel_Main_Bottom.Controls.Add(Me.PanelMain_Stopka_Wykresy)
        Me.Panel_Main_Bottom.Controls.Add(Me.PanelMain_Stopka_KartTowary)
        Me.Panel_Main_Bottom.Controls.Add(Me.PanelMain_Stopka_KartPojazdy)
        Me.Panel_Main_Bottom.Controls.Add(Me.PanelMain_Stopka_KartKontakty)
        Me.Panel_Main_Bottom.Controls.Add(Me.PanelMain_Stopka_KartKategorie)
        Me.Panel_Main_Bottom.Controls.Add(Me.PanelMain_Stopka_Opony)
        Me.Panel_Main_Bottom.Controls.Add(Me.PanelMain_Stopka_Przypomnienia)
        Me.Panel_Main_Bottom.Controls.Add(Me.PanelMain_Stopka_Start)
        Me.Panel_Main_Bottom.Controls.Add(Me.PanelMain_Stopka_Koszty)
        Me.Panel_Main_Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Main_Bottom.Location = New System.Drawing.Point(0, 606)
        Me.Panel_Main_Bottom.Name = "Panel_Main_Bottom"
        Me.Panel_Main_Bottom.Size = New System.Drawing.Size(1027, 35)
        Me.Panel_Main_Bottom.TabIndex = 4
        '
        'PanelMain_Stopka_Wykresy
        '
        Me.PanelMain_Stopka_Wykresy.BackColor = System.Drawing.Color.White
        Me.PanelMain_Stopka_Wykresy.Controls.Add(Me.btnStat_ExportPNG)
        Me.PanelMain_Stopka_Wykresy.Controls.Add(Me.btnWykresy_Column)
        Me.PanelMain_Stopka_Wykresy.Controls.Add(Me.btnWykresy_Pie)
        Me.PanelMain_Stopka_Wykresy.Controls.Add(Me.btnWykresy_Line)
        Me.PanelMain_Stopka_Wykresy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain_Stopka_Wykresy.Location = New System.Drawing.Point(0, 0)
        Me.PanelMain_Stopka_Wykresy.Name = "PanelMain_Stopka_Wykresy"
        Me.PanelMain_Stopka_Wykresy.Size = New System.Drawing.Size(1027, 35)
        Me.PanelMain_Stopka_Wykresy.TabIndex = 18
        Me.PanelMain_Stopka_Wykresy.Visible = False
        '
        'btnStat_ExportPNG
        '
        Me.btnStat_ExportPNG.Image = My.Resources.Resources.ExportPNG
        Me.btnStat_ExportPNG.Location = New System.Drawing.Point(132, 3)
        Me.btnStat_ExportPNG.Name = "btnStat_ExportPNG"
        Me.btnStat_ExportPNG.Size = New System.Drawing.Size(35, 30)
        Me.btnStat_ExportPNG.TabIndex = 4
        Me.btnStat_ExportPNG.UseVisualStyleBackColor = True
        '
        'btnWykresy_Column
        '
        Me.btnWykresy_Column.Image = My.Resources.Resources.btn_ChartColumn24
        Me.btnWykresy_Column.Location = New System.Drawing.Point(8, 3)
        Me.btnWykresy_Column.Name = "btnWykresy_Column"
        Me.btnWykresy_Column.Size = New System.Drawing.Size(35, 30)
        Me.btnWykresy_Column.TabIndex = 3
        Me.btnWykresy_Column.UseVisualStyleBackColor = True
        '
        'btnWykresy_Pie
        '
        Me.btnWykresy_Pie.Image = My.Resources.Resources.btn_ChartPie24
        Me.btnWykresy_Pie.Location = New System.Drawing.Point(49, 2)
        Me.btnWykresy_Pie.Name = "btnWykresy_Pie"
        Me.btnWykresy_Pie.Size = New System.Drawing.Size(35, 30)
        Me.btnWykresy_Pie.TabIndex = 2
        Me.btnWykresy_Pie.UseVisualStyleBackColor = True
        '
        'btnWykresy_Line
        '
        Me.btnWykresy_Line.Image = My.Resources.Resources.btn_Chart_Line24
        Me.btnWykresy_Line.Location = New System.Drawing.Point(90, 3)
        Me.btnWykresy_Line.Name = "btnWykresy_Line"
        Me.btnWykresy_Line.Size = New System.Drawing.Size(35, 30)
        Me.btnWykresy_Line.TabIndex = 1
        Me.btnWykresy_Line.UseVisualStyleBackColor = True
        '
        'PanelMain_Stopka_KartTowary
        '
        Me.PanelMain_Stopka_KartTowary.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelMain_Stopka_KartTowary.Controls.Add(Me.Label15)
        Me.PanelMain_Stopka_KartTowary.Location = New System.Drawing.Point(819, 16)
        Me.PanelMain_Stopka_KartTowary.Name = "PanelMain_Stopka_KartTowary"
        Me.PanelMain_Stopka_KartTowary.Size = New System.Drawing.Size(69, 21)
        Me.PanelMain_Stopka_KartTowary.TabIndex = 17
        Me.PanelMain_Stopka_KartTowary.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Towary"
        '
        'PanelMain_Stopka_KartPojazdy
        '
        Me.PanelMain_Stopka_KartPojazdy.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PanelMain_Stopka_KartPojazdy.Controls.Add(Me.Label14)
        Me.PanelMain_Stopka_KartPojazdy.Location = New System.Drawing.Point(737, 15)
        Me.PanelMain_Stopka_KartPojazdy.Name = "PanelMain_Stopka_KartPojazdy"
        Me.PanelMain_Stopka_KartPojazdy.Size = New System.Drawing.Size(75, 21)
        Me.PanelMain_Stopka_KartPojazdy.TabIndex = 16
        Me.PanelMain_Stopka_KartPojazdy.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Pojazdy"
        '
        'PanelMain_Stopka_KartKontakty
        '
        Me.PanelMain_Stopka_KartKontakty.BackColor = System.Drawing.Color.White
        Me.PanelMain_Stopka_KartKontakty.Controls.Add(Me.Label12)
        Me.PanelMain_Stopka_KartKontakty.Location = New System.Drawing.Point(535, 16)
        Me.PanelMain_Stopka_KartKontakty.Name = "PanelMain_Stopka_KartKontakty"
        Me.PanelMain_Stopka_KartKontakty.Size = New System.Drawing.Size(90, 22)
        Me.PanelMain_Stopka_KartKontakty.TabIndex = 15
        Me.PanelMain_Stopka_KartKontakty.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(5, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(49, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Kontakty"
        '
        'PanelMain_Stopka_KartKategorie
        '
        Me.PanelMain_Stopka_KartKategorie.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelMain_Stopka_KartKategorie.Controls.Add(Me.Label11)
        Me.PanelMain_Stopka_KartKategorie.Location = New System.Drawing.Point(447, 16)
        Me.PanelMain_Stopka_KartKategorie.Name = "PanelMain_Stopka_KartKategorie"
        Me.PanelMain_Stopka_KartKategorie.Size = New System.Drawing.Size(82, 22)
        Me.PanelMain_Stopka_KartKategorie.TabIndex = 14
        Me.PanelMain_Stopka_KartKategorie.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Kategorie"
        '
        'PanelMain_Stopka_Opony
        '
        Me.PanelMain_Stopka_Opony.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelMain_Stopka_Opony.Controls.Add(Me.Label10)
        Me.PanelMain_Stopka_Opony.Location = New System.Drawing.Point(333, 16)
        Me.PanelMain_Stopka_Opony.Name = "PanelMain_Stopka_Opony"
        Me.PanelMain_Stopka_Opony.Size = New System.Drawing.Size(108, 22)
        Me.PanelMain_Stopka_Opony.TabIndex = 13
        Me.PanelMain_Stopka_Opony.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Opony"
        '
        'PanelMain_Stopka_Przypomnienia
        '
        Me.PanelMain_Stopka_Przypomnienia.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelMain_Stopka_Przypomnienia.Controls.Add(Me.Label9)
        Me.PanelMain_Stopka_Przypomnienia.Location = New System.Drawing.Point(259, 16)
        Me.PanelMain_Stopka_Przypomnienia.Name = "PanelMain_Stopka_Przypomnienia"
        Me.PanelMain_Stopka_Przypomnienia.Size = New System.Drawing.Size(68, 22)
        Me.PanelMain_Stopka_Przypomnienia.TabIndex = 12
        Me.PanelMain_Stopka_Przypomnienia.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Przypomnienia"
        '
        'PanelMain_Stopka_Start
        '
        Me.PanelMain_Stopka_Start.BackColor = System.Drawing.Color.Transparent
        Me.PanelMain_Stopka_Start.Location = New System.Drawing.Point(20, 16)
        Me.PanelMain_Stopka_Start.Name = "PanelMain_Stopka_Start"
        Me.PanelMain_Stopka_Start.Size = New System.Drawing.Size(135, 23)
        Me.PanelMain_Stopka_Start.TabIndex = 11
        Me.PanelMain_Stopka_Start.Visible = False
        '
        'PanelMain_Stopka_Koszty
        '
        Me.PanelMain_Stopka_Koszty.BackColor = System.Drawing.Color.White
        Me.PanelMain_Stopka_Koszty.Controls.Add(Me.Label8)
        Me.PanelMain_Stopka_Koszty.Location = New System.Drawing.Point(161, 17)
        Me.PanelMain_Stopka_Koszty.Name = "PanelMain_Stopka_Koszty"
        Me.PanelMain_Stopka_Koszty.Size = New System.Drawing.Size(92, 22)
        Me.PanelMain_Stopka_Koszty.TabIndex = 10
        Me.PanelMain_Stopka_Koszty.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Koszty"
        '
        'Panel_Main_Top
        '
        Me.Panel_Main_Top.BackColor = System.Drawing.Color.White
        Me.Panel_Main_Top.Controls.Add(Me.Panel_Main_Top_Right)
        Me.Panel_Main_Top.Controls.Add(Me.Panel_Main_Top_Left)
        Me.Panel_Main_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Main_Top.Location = New System.Drawing.Point(0, 101)
        Me.Panel_Main_Top.Name = "Panel_Main_Top"
        Me.Panel_Main_Top.Size = New System.Drawing.Size(1027, 37)
        Me.Panel_Main_Top.TabIndex = 7
        '
        'Panel_Main_Top_Right
        '
        Me.Panel_Main_Top_Right.Controls.Add(Me.lblTop)
        Me.Panel_Main_Top_Right.Controls.Add(Me.PictureBox_Top)
        Me.Panel_Main_Top_Right.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Main_Top_Right.Location = New System.Drawing.Point(200, 0)
        Me.Panel_Main_Top_Right.Name = "Panel_Main_Top_Right"
        Me.Panel_Main_Top_Right.Size = New System.Drawing.Size(827, 37)
        Me.Panel_Main_Top_Right.TabIndex = 1
        '
        'lblTop
        '
        Me.lblTop.AutoSize = True
        Me.lblTop.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTop.Location = New System.Drawing.Point(55, 8)
        Me.lblTop.Name = "lblTop"
        Me.lblTop.Size = New System.Drawing.Size(120, 22)
        Me.lblTop.TabIndex = 4
        Me.lblTop.Text = "Strona główna"
        '
        'PictureBox_Top
        '
        Me.PictureBox_Top.Image = CType(resources.GetObject("PictureBox_Top.Image"), System.Drawing.Image)
        Me.PictureBox_Top.Location = New System.Drawing.Point(6, 1)
        Me.PictureBox_Top.Name = "PictureBox_Top"
        Me.PictureBox_Top.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox_Top.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_Top.TabIndex = 3
        Me.PictureBox_Top.TabStop = False
        '
        'Panel_Main_Top_Left
        '
        Me.Panel_Main_Top_Left.BackColor = System.Drawing.Color.White
        Me.Panel_Main_Top_Left.Controls.Add(Me.Label2)
        Me.Panel_Main_Top_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_Main_Top_Left.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Main_Top_Left.Name = "Panel_Main_Top_Left"
        Me.Panel_Main_Top_Left.Size = New System.Drawing.Size(200, 37)
        Me.Panel_Main_Top_Left.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(43, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "AutoStat"
        '
        'Panel_Main_Left
        '
        Me.Panel_Main_Left.BackColor = System.Drawing.Color.White
        Me.Panel_Main_Left.Controls.Add(Me.PanelMain_Lewy_Start)
        Me.Panel_Main_Left.Controls.Add(Me.PanelMain_Lewy_Radio)
        Me.Panel_Main_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_Main_Left.Location = New System.Drawing.Point(0, 138)
        Me.Panel_Main_Left.Name = "Panel_Main_Left"
        Me.Panel_Main_Left.Size = New System.Drawing.Size(200, 468)
        Me.Panel_Main_Left.TabIndex = 8
        '
        'PanelMain_Lewy_Start
        '
        Me.PanelMain_Lewy_Start.BackColor = System.Drawing.Color.Transparent
        Me.PanelMain_Lewy_Start.Location = New System.Drawing.Point(8, 326)
        Me.PanelMain_Lewy_Start.Name = "PanelMain_Lewy_Start"
        Me.PanelMain_Lewy_Start.Size = New System.Drawing.Size(178, 70)
        Me.PanelMain_Lewy_Start.TabIndex = 3
        Me.PanelMain_Lewy_Start.Visible = False
        '
        'PanelMain_Lewy_Radio
        '
        Me.PanelMain_Lewy_Radio.Controls.Add(Me.GroupBox1)
        Me.PanelMain_Lewy_Radio.Location = New System.Drawing.Point(2, -13)
        Me.PanelMain_Lewy_Radio.Name = "PanelMain_Lewy_Radio"
        Me.PanelMain_Lewy_Radio.Size = New System.Drawing.Size(197, 325)
        Me.PanelMain_Lewy_Radio.TabIndex = 2
        Me.PanelMain_Lewy_Radio.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton8)
        Me.GroupBox1.Controls.Add(Me.RadioButton7)
        Me.GroupBox1.Controls.Add(Me.RadioButton6)
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(183, 231)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Menu"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(22, 186)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton8.TabIndex = 7
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = "RadioButton8"
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(22, 163)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton7.TabIndex = 6
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "RadioButton7"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(22, 140)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton6.TabIndex = 5
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "RadioButton6"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(22, 117)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton5.TabIndex = 4
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "RadioButton5"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(22, 94)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "RadioButton4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(22, 71)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "RadioButton3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(22, 48)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(22, 25)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(53, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Dodaj"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'PanelMain_Prawy_Kartoteki
        '
        Me.PanelMain_Prawy_Kartoteki.BackColor = System.Drawing.Color.White
        Me.PanelMain_Prawy_Kartoteki.Controls.Add(Me.TableLayout_Kartoteki)
        Me.PanelMain_Prawy_Kartoteki.Location = New System.Drawing.Point(819, 163)
        Me.PanelMain_Prawy_Kartoteki.Name = "PanelMain_Prawy_Kartoteki"
        Me.PanelMain_Prawy_Kartoteki.Size = New System.Drawing.Size(143, 155)
        Me.PanelMain_Prawy_Kartoteki.TabIndex = 13
        Me.PanelMain_Prawy_Kartoteki.Visible = False
        '
        'TableLayout_Kartoteki
        '
        Me.TableLayout_Kartoteki.ColumnCount = 1
        Me.TableLayout_Kartoteki.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayout_Kartoteki.Controls.Add(Me.Panel1_Kartoteki, 0, 0)
        Me.TableLayout_Kartoteki.Controls.Add(Me.Panel2_Kartoteki, 0, 1)
        Me.TableLayout_Kartoteki.Controls.Add(Me.Panel3_Kartoteki, 0, 2)
        Me.TableLayout_Kartoteki.Controls.Add(Me.Panel4_Kartoteki, 0, 3)
        Me.TableLayout_Kartoteki.Controls.Add(Me.Panel5_Kartoteki, 0, 4)
        Me.TableLayout_Kartoteki.Controls.Add(Me.Panel6_Kartoteki, 0, 5)
        Me.TableLayout_Kartoteki.Controls.Add(Me.Panel7_Kartoteki, 0, 6)
        Me.TableLayout_Kartoteki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayout_Kartoteki.Location = New System.Drawing.Point(0, 0)
        Me.TableLayout_Kartoteki.Name = "TableLayout_Kartoteki"
        Me.TableLayout_Kartoteki.RowCount = 8
        Me.TableLayout_Kartoteki.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Kartoteki.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Kartoteki.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Kartoteki.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Kartoteki.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Kartoteki.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Kartoteki.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Kartoteki.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_Kartoteki.Size = New System.Drawing.Size(143, 155)
        Me.TableLayout_Kartoteki.TabIndex = 8
        '
        'Panel1_Kartoteki
        '
        Me.Panel1_Kartoteki.BackColor = System.Drawing.Color.White
        Me.Panel1_Kartoteki.Controls.Add(Me.Label1_Kartoteki_Text)
        Me.Panel1_Kartoteki.Controls.Add(Me.Label1_Kartoteki_Title)
        Me.Panel1_Kartoteki.Controls.Add(Me.PictureBox1_Kartoteki)
        Me.Panel1_Kartoteki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Kartoteki.Location = New System.Drawing.Point(0, 0)
        Me.Panel1_Kartoteki.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1_Kartoteki.Name = "Panel1_Kartoteki"
        Me.Panel1_Kartoteki.Size = New System.Drawing.Size(143, 65)
        Me.Panel1_Kartoteki.TabIndex = 0
        '
        'Label1_Kartoteki_Text
        '
        Me.Label1_Kartoteki_Text.AutoSize = True
        Me.Label1_Kartoteki_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label1_Kartoteki_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1_Kartoteki_Text.Location = New System.Drawing.Point(100, 29)
        Me.Label1_Kartoteki_Text.Name = "Label1_Kartoteki_Text"
        Me.Label1_Kartoteki_Text.Size = New System.Drawing.Size(97, 13)
        Me.Label1_Kartoteki_Text.TabIndex = 4
        Me.Label1_Kartoteki_Text.Text = "Kartoteki pojazdów"
        '
        'Label1_Kartoteki_Title
        '
        Me.Label1_Kartoteki_Title.AutoSize = True
        Me.Label1_Kartoteki_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label1_Kartoteki_Title.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1_Kartoteki_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1_Kartoteki_Title.Location = New System.Drawing.Point(100, 7)
        Me.Label1_Kartoteki_Title.Name = "Label1_Kartoteki_Title"
        Me.Label1_Kartoteki_Title.Size = New System.Drawing.Size(74, 19)
        Me.Label1_Kartoteki_Title.TabIndex = 3
        Me.Label1_Kartoteki_Title.Text = "Pojazdy"
        '
        'PictureBox1_Kartoteki
        '
        Me.PictureBox1_Kartoteki.Image = My.Resources.Resources.Kartoteki_Pojazdy
        Me.PictureBox1_Kartoteki.Location = New System.Drawing.Point(30, 1)
        Me.PictureBox1_Kartoteki.Name = "PictureBox1_Kartoteki"
        Me.PictureBox1_Kartoteki.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1_Kartoteki.TabIndex = 2
        Me.PictureBox1_Kartoteki.TabStop = False
        '
        'Panel2_Kartoteki
        '
        Me.Panel2_Kartoteki.BackColor = System.Drawing.Color.White
        Me.Panel2_Kartoteki.Controls.Add(Me.Label2_Kartoteki_Text)
        Me.Panel2_Kartoteki.Controls.Add(Me.Label2_Kartoteki_Title)
        Me.Panel2_Kartoteki.Controls.Add(Me.PictureBox2_Kartoteki)
        Me.Panel2_Kartoteki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2_Kartoteki.Location = New System.Drawing.Point(0, 65)
        Me.Panel2_Kartoteki.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2_Kartoteki.Name = "Panel2_Kartoteki"
        Me.Panel2_Kartoteki.Size = New System.Drawing.Size(143, 65)
        Me.Panel2_Kartoteki.TabIndex = 1
        '
        'Label2_Kartoteki_Text
        '
        Me.Label2_Kartoteki_Text.AutoSize = True
        Me.Label2_Kartoteki_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label2_Kartoteki_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2_Kartoteki_Text.Location = New System.Drawing.Point(100, 30)
        Me.Label2_Kartoteki_Text.Name = "Label2_Kartoteki_Text"
        Me.Label2_Kartoteki_Text.Size = New System.Drawing.Size(199, 13)
        Me.Label2_Kartoteki_Text.TabIndex = 6
        Me.Label2_Kartoteki_Text.Text = "Firmy, stacje benzynowe, serwisy i inne..."
        '
        'Label2_Kartoteki_Title
        '
        Me.Label2_Kartoteki_Title.AutoSize = True
        Me.Label2_Kartoteki_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label2_Kartoteki_Title.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2_Kartoteki_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2_Kartoteki_Title.Location = New System.Drawing.Point(100, 9)
        Me.Label2_Kartoteki_Title.Name = "Label2_Kartoteki_Title"
        Me.Label2_Kartoteki_Title.Size = New System.Drawing.Size(107, 19)
        Me.Label2_Kartoteki_Title.TabIndex = 5
        Me.Label2_Kartoteki_Title.Text = "Kontrahenci"
        '
        'PictureBox2_Kartoteki
        '
        Me.PictureBox2_Kartoteki.Image = My.Resources.Resources.Kartoteki_Firmy
        Me.PictureBox2_Kartoteki.Location = New System.Drawing.Point(30, 1)
        Me.PictureBox2_Kartoteki.Name = "PictureBox2_Kartoteki"
        Me.PictureBox2_Kartoteki.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2_Kartoteki.TabIndex = 1
        Me.PictureBox2_Kartoteki.TabStop = False
        '
        'Panel3_Kartoteki
        '
        Me.Panel3_Kartoteki.BackColor = System.Drawing.Color.White
        Me.Panel3_Kartoteki.Controls.Add(Me.Label3_Kartoteki_Text)
        Me.Panel3_Kartoteki.Controls.Add(Me.Label3_Kartoteki_Title)
        Me.Panel3_Kartoteki.Controls.Add(Me.PictureBox3_Kartoteki)
        Me.Panel3_Kartoteki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3_Kartoteki.Location = New System.Drawing.Point(0, 130)
        Me.Panel3_Kartoteki.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3_Kartoteki.Name = "Panel3_Kartoteki"
        Me.Panel3_Kartoteki.Size = New System.Drawing.Size(143, 65)
        Me.Panel3_Kartoteki.TabIndex = 2
        '
        'Label3_Kartoteki_Text
        '
        Me.Label3_Kartoteki_Text.AutoSize = True
        Me.Label3_Kartoteki_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label3_Kartoteki_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3_Kartoteki_Text.Location = New System.Drawing.Point(100, 29)
        Me.Label3_Kartoteki_Text.Name = "Label3_Kartoteki_Text"
        Me.Label3_Kartoteki_Text.Size = New System.Drawing.Size(172, 13)
        Me.Label3_Kartoteki_Text.TabIndex = 9
        Me.Label3_Kartoteki_Text.Text = "Kierowcy, kupujący i sprzedający..."
        '
        'Label3_Kartoteki_Title
        '
        Me.Label3_Kartoteki_Title.AutoSize = True
        Me.Label3_Kartoteki_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label3_Kartoteki_Title.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3_Kartoteki_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3_Kartoteki_Title.Location = New System.Drawing.Point(100, 8)
        Me.Label3_Kartoteki_Title.Name = "Label3_Kartoteki_Title"
        Me.Label3_Kartoteki_Title.Size = New System.Drawing.Size(58, 19)
        Me.Label3_Kartoteki_Title.TabIndex = 8
        Me.Label3_Kartoteki_Title.Text = "Osoby"
        '
        'PictureBox3_Kartoteki
        '
        Me.PictureBox3_Kartoteki.Image = My.Resources.Resources.Kartoteki_Osoby
        Me.PictureBox3_Kartoteki.Location = New System.Drawing.Point(30, 0)
        Me.PictureBox3_Kartoteki.Name = "PictureBox3_Kartoteki"
        Me.PictureBox3_Kartoteki.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox3_Kartoteki.TabIndex = 7
        Me.PictureBox3_Kartoteki.TabStop = False
        '
        'Panel4_Kartoteki
        '
        Me.Panel4_Kartoteki.Controls.Add(Me.Label4_Kartoteki_Text)
        Me.Panel4_Kartoteki.Controls.Add(Me.Label4_Kartoteki_Title)
        Me.Panel4_Kartoteki.Controls.Add(Me.PictureBox4_Kartoteki)
        Me.Panel4_Kartoteki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4_Kartoteki.Location = New System.Drawing.Point(0, 195)
        Me.Panel4_Kartoteki.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4_Kartoteki.Name = "Panel4_Kartoteki"
        Me.Panel4_Kartoteki.Size = New System.Drawing.Size(143, 65)
        Me.Panel4_Kartoteki.TabIndex = 3
        '
        'Label4_Kartoteki_Text
        '
        Me.Label4_Kartoteki_Text.AutoSize = True
        Me.Label4_Kartoteki_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label4_Kartoteki_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4_Kartoteki_Text.Location = New System.Drawing.Point(100, 30)
        Me.Label4_Kartoteki_Text.Name = "Label4_Kartoteki_Text"
        Me.Label4_Kartoteki_Text.Size = New System.Drawing.Size(127, 13)
        Me.Label4_Kartoteki_Text.TabIndex = 12
        Me.Label4_Kartoteki_Text.Text = "Kartoteki towarów i usług"
        '
        'Label4_Kartoteki_Title
        '
        Me.Label4_Kartoteki_Title.AutoSize = True
        Me.Label4_Kartoteki_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label4_Kartoteki_Title.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4_Kartoteki_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4_Kartoteki_Title.Location = New System.Drawing.Point(100, 8)
        Me.Label4_Kartoteki_Title.Name = "Label4_Kartoteki_Title"
        Me.Label4_Kartoteki_Title.Size = New System.Drawing.Size(70, 19)
        Me.Label4_Kartoteki_Title.TabIndex = 11
        Me.Label4_Kartoteki_Title.Text = "Towary"
        '
        'PictureBox4_Kartoteki
        '
        Me.PictureBox4_Kartoteki.Image = My.Resources.Resources.Kartoteki_Towary
        Me.PictureBox4_Kartoteki.Location = New System.Drawing.Point(30, 0)
        Me.PictureBox4_Kartoteki.Name = "PictureBox4_Kartoteki"
        Me.PictureBox4_Kartoteki.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox4_Kartoteki.TabIndex = 10
        Me.PictureBox4_Kartoteki.TabStop = False
        '
        'Panel5_Kartoteki
        '
        Me.Panel5_Kartoteki.BackColor = System.Drawing.Color.White
        Me.Panel5_Kartoteki.Controls.Add(Me.Label5_Kartoteki_Text)
        Me.Panel5_Kartoteki.Controls.Add(Me.Label5_Kartoteki_Title)
        Me.Panel5_Kartoteki.Controls.Add(Me.PictureBox5_Kartoteki)
        Me.Panel5_Kartoteki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5_Kartoteki.Location = New System.Drawing.Point(0, 260)
        Me.Panel5_Kartoteki.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5_Kartoteki.Name = "Panel5_Kartoteki"
        Me.Panel5_Kartoteki.Size = New System.Drawing.Size(143, 65)
        Me.Panel5_Kartoteki.TabIndex = 4
        '
        'Label5_Kartoteki_Text
        '
        Me.Label5_Kartoteki_Text.AutoSize = True
        Me.Label5_Kartoteki_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label5_Kartoteki_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5_Kartoteki_Text.Location = New System.Drawing.Point(100, 30)
        Me.Label5_Kartoteki_Text.Name = "Label5_Kartoteki_Text"
        Me.Label5_Kartoteki_Text.Size = New System.Drawing.Size(94, 13)
        Me.Label5_Kartoteki_Text.TabIndex = 15
        Me.Label5_Kartoteki_Text.Text = "Kategorie kosztów"
        '
        'Label5_Kartoteki_Title
        '
        Me.Label5_Kartoteki_Title.AutoSize = True
        Me.Label5_Kartoteki_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label5_Kartoteki_Title.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5_Kartoteki_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5_Kartoteki_Title.Location = New System.Drawing.Point(100, 8)
        Me.Label5_Kartoteki_Title.Name = "Label5_Kartoteki_Title"
        Me.Label5_Kartoteki_Title.Size = New System.Drawing.Size(89, 19)
        Me.Label5_Kartoteki_Title.TabIndex = 14
        Me.Label5_Kartoteki_Title.Text = "Kategorie"
        '
        'PictureBox5_Kartoteki
        '
        Me.PictureBox5_Kartoteki.Image = My.Resources.Resources.Kategorie
        Me.PictureBox5_Kartoteki.Location = New System.Drawing.Point(30, 0)
        Me.PictureBox5_Kartoteki.Name = "PictureBox5_Kartoteki"
        Me.PictureBox5_Kartoteki.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox5_Kartoteki.TabIndex = 13
        Me.PictureBox5_Kartoteki.TabStop = False
        '
        'Panel6_Kartoteki
        '
        Me.Panel6_Kartoteki.Controls.Add(Me.Label6_Kartoteki_Text)
        Me.Panel6_Kartoteki.Controls.Add(Me.Label6_Kartoteki_Title)
        Me.Panel6_Kartoteki.Controls.Add(Me.PictureBox6_Kartoteki)
        Me.Panel6_Kartoteki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6_Kartoteki.Location = New System.Drawing.Point(0, 325)
        Me.Panel6_Kartoteki.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel6_Kartoteki.Name = "Panel6_Kartoteki"
        Me.Panel6_Kartoteki.Size = New System.Drawing.Size(143, 65)
        Me.Panel6_Kartoteki.TabIndex = 5
        '
        'Label6_Kartoteki_Text
        '
        Me.Label6_Kartoteki_Text.AutoSize = True
        Me.Label6_Kartoteki_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label6_Kartoteki_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6_Kartoteki_Text.Location = New System.Drawing.Point(101, 27)
        Me.Label6_Kartoteki_Text.Name = "Label6_Kartoteki_Text"
        Me.Label6_Kartoteki_Text.Size = New System.Drawing.Size(124, 13)
        Me.Label6_Kartoteki_Text.TabIndex = 15
        Me.Label6_Kartoteki_Text.Text = "Kartoteki opon pojazdów"
        '
        'Label6_Kartoteki_Title
        '
        Me.Label6_Kartoteki_Title.AutoSize = True
        Me.Label6_Kartoteki_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label6_Kartoteki_Title.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6_Kartoteki_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6_Kartoteki_Title.Location = New System.Drawing.Point(101, 6)
        Me.Label6_Kartoteki_Title.Name = "Label6_Kartoteki_Title"
        Me.Label6_Kartoteki_Title.Size = New System.Drawing.Size(60, 19)
        Me.Label6_Kartoteki_Title.TabIndex = 14
        Me.Label6_Kartoteki_Title.Text = "Opony"
        '
        'PictureBox6_Kartoteki
        '
        Me.PictureBox6_Kartoteki.Image = My.Resources.Resources.Wheel_icon64
        Me.PictureBox6_Kartoteki.Location = New System.Drawing.Point(30, 0)
        Me.PictureBox6_Kartoteki.Name = "PictureBox6_Kartoteki"
        Me.PictureBox6_Kartoteki.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox6_Kartoteki.TabIndex = 13
        Me.PictureBox6_Kartoteki.TabStop = False
        '
        'Panel7_Kartoteki
        '
        Me.Panel7_Kartoteki.BackColor = System.Drawing.Color.White
        Me.Panel7_Kartoteki.Controls.Add(Me.Label7_Kartoteki_Text)
        Me.Panel7_Kartoteki.Controls.Add(Me.Label7_Kartoteki_Title)
        Me.Panel7_Kartoteki.Controls.Add(Me.PictureBox7_Kartoteki)
        Me.Panel7_Kartoteki.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7_Kartoteki.Location = New System.Drawing.Point(0, 390)
        Me.Panel7_Kartoteki.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7_Kartoteki.Name = "Panel7_Kartoteki"
        Me.Panel7_Kartoteki.Size = New System.Drawing.Size(143, 65)
        Me.Panel7_Kartoteki.TabIndex = 6
        '
        'Label7_Kartoteki_Text
        '
        Me.Label7_Kartoteki_Text.AutoSize = True
        Me.Label7_Kartoteki_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label7_Kartoteki_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7_Kartoteki_Text.Location = New System.Drawing.Point(100, 30)
        Me.Label7_Kartoteki_Text.Name = "Label7_Kartoteki_Text"
        Me.Label7_Kartoteki_Text.Size = New System.Drawing.Size(47, 13)
        Me.Label7_Kartoteki_Text.TabIndex = 18
        Me.Label7_Kartoteki_Text.Text = "Grupy ..."
        '
        'Label7_Kartoteki_Title
        '
        Me.Label7_Kartoteki_Title.AutoSize = True
        Me.Label7_Kartoteki_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label7_Kartoteki_Title.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label7_Kartoteki_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7_Kartoteki_Title.Location = New System.Drawing.Point(100, 8)
        Me.Label7_Kartoteki_Title.Name = "Label7_Kartoteki_Title"
        Me.Label7_Kartoteki_Title.Size = New System.Drawing.Size(57, 19)
        Me.Label7_Kartoteki_Title.TabIndex = 17
        Me.Label7_Kartoteki_Title.Text = "Grupy"
        '
        'PictureBox7_Kartoteki
        '
        Me.PictureBox7_Kartoteki.Image = My.Resources.Resources.Menu_Folder64
        Me.PictureBox7_Kartoteki.Location = New System.Drawing.Point(30, 0)
        Me.PictureBox7_Kartoteki.Name = "PictureBox7_Kartoteki"
        Me.PictureBox7_Kartoteki.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox7_Kartoteki.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7_Kartoteki.TabIndex = 16
        Me.PictureBox7_Kartoteki.TabStop = False
        '
        'PanelMain_Prawy_Statystyka
        '
        Me.PanelMain_Prawy_Statystyka.BackColor = System.Drawing.Color.White
        Me.PanelMain_Prawy_Statystyka.Controls.Add(Me.TableLayout_Stat1)
        Me.PanelMain_Prawy_Statystyka.Location = New System.Drawing.Point(271, 145)
        Me.PanelMain_Prawy_Statystyka.Name = "PanelMain_Prawy_Statystyka"
        Me.PanelMain_Prawy_Statystyka.Size = New System.Drawing.Size(258, 329)
        Me.PanelMain_Prawy_Statystyka.TabIndex = 14
        Me.PanelMain_Prawy_Statystyka.Visible = False
        '
        'TableLayout_Stat1
        '
        Me.TableLayout_Stat1.ColumnCount = 1
        Me.TableLayout_Stat1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayout_Stat1.Controls.Add(Me.Panel1_Stat, 0, 0)
        Me.TableLayout_Stat1.Controls.Add(Me.Panel2_Stat, 0, 1)
        Me.TableLayout_Stat1.Controls.Add(Me.Panel3_Stat, 0, 2)
        Me.TableLayout_Stat1.Controls.Add(Me.Panel4_Stat, 0, 3)
        Me.TableLayout_Stat1.Controls.Add(Me.Panel5_Stat, 0, 4)
        Me.TableLayout_Stat1.Controls.Add(Me.Panel8, 0, 5)
        Me.TableLayout_Stat1.Controls.Add(Me.Panel9, 0, 6)
        Me.TableLayout_Stat1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayout_Stat1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayout_Stat1.Name = "TableLayout_Stat1"
        Me.TableLayout_Stat1.RowCount = 8
        Me.TableLayout_Stat1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Stat1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Stat1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Stat1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Stat1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Stat1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Stat1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayout_Stat1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_Stat1.Size = New System.Drawing.Size(258, 329)
        Me.TableLayout_Stat1.TabIndex = 10
        '
        'Panel1_Stat
        '
        Me.Panel1_Stat.BackColor = System.Drawing.Color.White
        Me.Panel1_Stat.Controls.Add(Me.Label1_Stat_Text)
        Me.Panel1_Stat.Controls.Add(Me.Label1_Stat_Title)
        Me.Panel1_Stat.Controls.Add(Me.PictureBox1_Stat)
        Me.Panel1_Stat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Stat.Location = New System.Drawing.Point(0, 0)
        Me.Panel1_Stat.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1_Stat.Name = "Panel1_Stat"
        Me.Panel1_Stat.Size = New System.Drawing.Size(258, 65)
        Me.Panel1_Stat.TabIndex = 0
        '
        'Label1_Stat_Text
        '
        Me.Label1_Stat_Text.AutoSize = True
        Me.Label1_Stat_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label1_Stat_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1_Stat_Text.Location = New System.Drawing.Point(100, 29)
        Me.Label1_Stat_Text.Name = "Label1_Stat_Text"
        Me.Label1_Stat_Text.Size = New System.Drawing.Size(219, 13)
        Me.Label1_Stat_Text.TabIndex = 4
        Me.Label1_Stat_Text.Text = "Statystyki tankowania w różnych przekrojach"
        '
        'Label1_Stat_Title
        '
        Me.Label1_Stat_Title.AutoSize = True
        Me.Label1_Stat_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label1_Stat_Title.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1_Stat_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1_Stat_Title.Location = New System.Drawing.Point(100, 7)
        Me.Label1_Stat_Title.Name = "Label1_Stat_Title"
        Me.Label1_Stat_Title.Size = New System.Drawing.Size(109, 19)
        Me.Label1_Stat_Title.TabIndex = 3
        Me.Label1_Stat_Title.Text = "Tankowanie"
        '
        'PictureBox1_Stat
        '
        Me.PictureBox1_Stat.Image = My.Resources.Resources.Statystyka_Wykres64
        Me.PictureBox1_Stat.Location = New System.Drawing.Point(30, 0)
        Me.PictureBox1_Stat.Name = "PictureBox1_Stat"
        Me.PictureBox1_Stat.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1_Stat.TabIndex = 2
        Me.PictureBox1_Stat.TabStop = False
        '
        'Panel2_Stat
        '
        Me.Panel2_Stat.BackColor = System.Drawing.Color.White
        Me.Panel2_Stat.Controls.Add(Me.Label2_Stat_Text)
        Me.Panel2_Stat.Controls.Add(Me.Label2_Stat_Title)
        Me.Panel2_Stat.Controls.Add(Me.PictureBox2_Stat)
        Me.Panel2_Stat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2_Stat.Location = New System.Drawing.Point(0, 65)
        Me.Panel2_Stat.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2_Stat.Name = "Panel2_Stat"
        Me.Panel2_Stat.Size = New System.Drawing.Size(258, 65)
        Me.Panel2_Stat.TabIndex = 1
        '
        'Label2_Stat_Text
        '
        Me.Label2_Stat_Text.AutoSize = True
        Me.Label2_Stat_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label2_Stat_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2_Stat_Text.Location = New System.Drawing.Point(100, 30)
        Me.Label2_Stat_Text.Name = "Label2_Stat_Text"
        Me.Label2_Stat_Text.Size = New System.Drawing.Size(299, 13)
        Me.Label2_Stat_Text.TabIndex = 6
        Me.Label2_Stat_Text.Text = "Statystyki zuzycia paliwa przez pojazdy w różnych przekorjach"
        '
        'Label2_Stat_Title
        '
        Me.Label2_Stat_Title.AutoSize = True
        Me.Label2_Stat_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label2_Stat_Title.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2_Stat_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2_Stat_Title.Location = New System.Drawing.Point(100, 9)
        Me.Label2_Stat_Title.Name = "Label2_Stat_Title"
        Me.Label2_Stat_Title.Size = New System.Drawing.Size(79, 19)
        Me.Label2_Stat_Title.TabIndex = 5
        Me.Label2_Stat_Title.Text = "Spalanie"
        '
        'PictureBox2_Stat
        '
        Me.PictureBox2_Stat.Image = CType(resources.GetObject("PictureBox2_Stat.Image"), System.Drawing.Image)
        Me.PictureBox2_Stat.Location = New System.Drawing.Point(30, 0)
        Me.PictureBox2_Stat.Name = "PictureBox2_Stat"
        Me.PictureBox2_Stat.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox2_Stat.TabIndex = 1
        Me.PictureBox2_Stat.TabStop = False
        '
        'Panel3_Stat
        '
        Me.Panel3_Stat.BackColor = System.Drawing.Color.White
        Me.Panel3_Stat.Controls.Add(Me.Label3_Stat_Text)
        Me.Panel3_Stat.Controls.Add(Me.Label3_Stat_Title)
        Me.Panel3_Stat.Controls.Add(Me.PictureBox3_Stat)
        Me.Panel3_Stat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3_Stat.Location = New System.Drawing.Point(0, 130)
        Me.Panel3_Stat.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3_Stat.Name = "Panel3_Stat"
        Me.Panel3_Stat.Size = New System.Drawing.Size(258, 65)
        Me.Panel3_Stat.TabIndex = 2
        '
        'Label3_Stat_Text
        '
        Me.Label3_Stat_Text.AutoSize = True
        Me.Label3_Stat_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label3_Stat_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3_Stat_Text.Location = New System.Drawing.Point(100, 31)
        Me.Label3_Stat_Text.Name = "Label3_Stat_Text"
        Me.Label3_Stat_Text.Size = New System.Drawing.Size(299, 13)
        Me.Label3_Stat_Text.TabIndex = 9
        Me.Label3_Stat_Text.Text = "Statystyki zuzycia paliwa przez pojazdy w różnych przekorjach"
        '
        'Label3_Stat_Title
        '
        Me.Label3_Stat_Title.AutoSize = True
        Me.Label3_Stat_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label3_Stat_Title.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3_Stat_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3_Stat_Title.Location = New System.Drawing.Point(100, 10)
        Me.Label3_Stat_Title.Name = "Label3_Stat_Title"
        Me.Label3_Stat_Title.Size = New System.Drawing.Size(63, 19)
        Me.Label3_Stat_Title.TabIndex = 8
        Me.Label3_Stat_Title.Text = "Koszty"
        '
        'PictureBox3_Stat
        '
        Me.PictureBox3_Stat.Image = CType(resources.GetObject("PictureBox3_Stat.Image"), System.Drawing.Image)
        Me.PictureBox3_Stat.Location = New System.Drawing.Point(30, 1)
        Me.PictureBox3_Stat.Name = "PictureBox3_Stat"
        Me.PictureBox3_Stat.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox3_Stat.TabIndex = 7
        Me.PictureBox3_Stat.TabStop = False
        '
        'Panel4_Stat
        '
        Me.Panel4_Stat.Controls.Add(Me.Label4_Stat_Text)
        Me.Panel4_Stat.Controls.Add(Me.Label4_Stat_Title)
        Me.Panel4_Stat.Controls.Add(Me.PictureBox4_Stat)
        Me.Panel4_Stat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4_Stat.Location = New System.Drawing.Point(0, 195)
        Me.Panel4_Stat.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4_Stat.Name = "Panel4_Stat"
        Me.Panel4_Stat.Size = New System.Drawing.Size(258, 65)
        Me.Panel4_Stat.TabIndex = 3
        '
        'Label4_Stat_Text
        '
        Me.Label4_Stat_Text.AutoSize = True
        Me.Label4_Stat_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label4_Stat_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4_Stat_Text.Location = New System.Drawing.Point(100, 30)
        Me.Label4_Stat_Text.Name = "Label4_Stat_Text"
        Me.Label4_Stat_Text.Size = New System.Drawing.Size(127, 13)
        Me.Label4_Stat_Text.TabIndex = 12
        Me.Label4_Stat_Text.Text = "Kartoteki towarów i usług"
        '
        'Label4_Stat_Title
        '
        Me.Label4_Stat_Title.AutoSize = True
        Me.Label4_Stat_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label4_Stat_Title.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4_Stat_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4_Stat_Title.Location = New System.Drawing.Point(100, 8)
        Me.Label4_Stat_Title.Name = "Label4_Stat_Title"
        Me.Label4_Stat_Title.Size = New System.Drawing.Size(74, 19)
        Me.Label4_Stat_Title.TabIndex = 11
        Me.Label4_Stat_Title.Text = "Pojazdy"
        '
        'PictureBox4_Stat
        '
        Me.PictureBox4_Stat.Image = CType(resources.GetObject("PictureBox4_Stat.Image"), System.Drawing.Image)
        Me.PictureBox4_Stat.Location = New System.Drawing.Point(30, 0)
        Me.PictureBox4_Stat.Name = "PictureBox4_Stat"
        Me.PictureBox4_Stat.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox4_Stat.TabIndex = 10
        Me.PictureBox4_Stat.TabStop = False
        '
        'Panel5_Stat
        '
        Me.Panel5_Stat.BackColor = System.Drawing.Color.White
        Me.Panel5_Stat.Controls.Add(Me.Label5_Stat_Text)
        Me.Panel5_Stat.Controls.Add(Me.Label5_Stat_Title)
        Me.Panel5_Stat.Controls.Add(Me.PictureBox5_Stat)
        Me.Panel5_Stat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5_Stat.Location = New System.Drawing.Point(0, 260)
        Me.Panel5_Stat.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5_Stat.Name = "Panel5_Stat"
        Me.Panel5_Stat.Size = New System.Drawing.Size(258, 65)
        Me.Panel5_Stat.TabIndex = 4
        '
        'Label5_Stat_Text
        '
        Me.Label5_Stat_Text.AutoSize = True
        Me.Label5_Stat_Text.BackColor = System.Drawing.Color.Transparent
        Me.Label5_Stat_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5_Stat_Text.Location = New System.Drawing.Point(100, 30)
        Me.Label5_Stat_Text.Name = "Label5_Stat_Text"
        Me.Label5_Stat_Text.Size = New System.Drawing.Size(94, 13)
        Me.Label5_Stat_Text.TabIndex = 15
        Me.Label5_Stat_Text.Text = "Kategorie kosztów"
        '
        'Label5_Stat_Title
        '
        Me.Label5_Stat_Title.AutoSize = True
        Me.Label5_Stat_Title.BackColor = System.Drawing.Color.Transparent
        Me.Label5_Stat_Title.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5_Stat_Title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5_Stat_Title.Location = New System.Drawing.Point(100, 8)
        Me.Label5_Stat_Title.Name = "Label5_Stat_Title"
        Me.Label5_Stat_Title.Size = New System.Drawing.Size(83, 19)
        Me.Label5_Stat_Title.TabIndex = 14
        Me.Label5_Stat_Title.Text = "Kierowcy"
        '
        'PictureBox5_Stat
        '
        Me.PictureBox5_Stat.Image = CType(resources.GetObject("PictureBox5_Stat.Image"), System.Drawing.Image)
        Me.PictureBox5_Stat.Location = New System.Drawing.Point(30, 0)
        Me.PictureBox5_Stat.Name = "PictureBox5_Stat"
        Me.PictureBox5_Stat.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox5_Stat.TabIndex = 13
        Me.PictureBox5_Stat.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label25)
        Me.Panel8.Controls.Add(Me.Label26)
        Me.Panel8.Controls.Add(Me.PictureBox6)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 325)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(258, 65)
        Me.Panel8.TabIndex = 5
        Me.Panel8.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(101, 27)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(124, 13)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "Kartoteki opon pojazdów"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(101, 6)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(58, 19)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "Stat 6"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(30, 0)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox6.TabIndex = 13
        Me.PictureBox6.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Controls.Add(Me.Label27)
        Me.Panel9.Controls.Add(Me.Label28)
        Me.Panel9.Controls.Add(Me.PictureBox7)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 390)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(258, 65)
        Me.Panel9.TabIndex = 6
        Me.Panel9.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label27.Location = New System.Drawing.Point(100, 30)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 13)
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "Grupy ..."
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(100, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(58, 19)
        Me.Label28.TabIndex = 17
        Me.Label28.Text = "Stat 7"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(30, 0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 16
        Me.PictureBox7.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(100, 29)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(172, 13)
        Me.Label19.TabIndex = 9
        Me.Label19.Text = "Kierowcy, kupujący i sprzedający..."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(100, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 19)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "Koszty"
        '
        'PanelMain_Prawy_LV
        '
        Me.PanelMain_Prawy_LV.BackColor = System.Drawing.Color.White
        Me.PanelMain_Prawy_LV.Controls.Add(Me.ListView1)
        Me.PanelMain_Prawy_LV.Controls.Add(Me.Label7)
        Me.PanelMain_Prawy_LV.Location = New System.Drawing.Point(206, 217)
        Me.PanelMain_Prawy_LV.Name = "PanelMain_Prawy_LV"
        Me.PanelMain_Prawy_LV.Size = New System.Drawing.Size(47, 65)
        Me.PanelMain_Prawy_LV.TabIndex = 12
        Me.PanelMain_Prawy_LV.Visible = False
        '
        'ListView1
        '
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(47, 65)
        Me.ListView1.TabIndex = 1
        Me.ListView1.UseCompatibleStateImageBehavior = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(125, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "PanelMain_Prawy_Menu"
        '
        'PanelMain_Prawy_TreeView
        '
        Me.PanelMain_Prawy_TreeView.BackColor = System.Drawing.Color.White
        Me.PanelMain_Prawy_TreeView.Controls.Add(Me.TreeView1)
        Me.PanelMain_Prawy_TreeView.Location = New System.Drawing.Point(206, 144)
        Me.PanelMain_Prawy_TreeView.Name = "PanelMain_Prawy_TreeView"
        Me.PanelMain_Prawy_TreeView.Size = New System.Drawing.Size(47, 60)
        Me.PanelMain_Prawy_TreeView.TabIndex = 11
        Me.PanelMain_Prawy_TreeView.Visible = False
        '
        'TreeView1
        '
        Me.TreeView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.FullRowSelect = True
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(47, 60)
        Me.TreeView1.TabIndex = 0
        '
        'PanelMain_Prawy_Start
        '
        Me.PanelMain_Prawy_Start.Controls.Add(Me.SplitContainerStart)
        Me.PanelMain_Prawy_Start.Location = New System.Drawing.Point(543, 145)
        Me.PanelMain_Prawy_Start.Name = "PanelMain_Prawy_Start"
        Me.PanelMain_Prawy_Start.Size = New System.Drawing.Size(224, 326)
        Me.PanelMain_Prawy_Start.TabIndex = 10
        Me.PanelMain_Prawy_Start.Visible = False
        '
        'SplitContainerStart
        '
        Me.SplitContainerStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerStart.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainerStart.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerStart.Name = "SplitContainerStart"
        Me.SplitContainerStart.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerStart.Panel1
        '
        Me.SplitContainerStart.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainerStart.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainerStart.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainerStart.Panel1.Controls.Add(Me.ShapeContainer1)
        '
        'SplitContainerStart.Panel2
        '
        Me.SplitContainerStart.Panel2.Controls.Add(Me.SplitContainer5)
        Me.SplitContainerStart.Size = New System.Drawing.Size(224, 326)
        Me.SplitContainerStart.SplitterDistance = 60
        Me.SplitContainerStart.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Lucida Sans Unicode", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label3.Location = New System.Drawing.Point(229, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 16)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "1.0 BETA"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Lucida Sans Unicode", 30.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(195, 48)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "AutoStat"
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(224, 60)
        Me.ShapeContainer1.TabIndex = 2
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.SystemColors.AppWorkspace
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 5
        Me.LineShape1.X2 = 675
        Me.LineShape1.Y1 = 58
        Me.LineShape1.Y2 = 58
        '
        'SplitContainer5
        '
        Me.SplitContainer5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer5.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer5.Name = "SplitContainer5"
        '
        'SplitContainer5.Panel1
        '
        Me.SplitContainer5.Panel1.Controls.Add(Me.TableLayout_Start_Lewy)
        '
        'SplitContainer5.Panel2
        '
        Me.SplitContainer5.Panel2.BackColor = System.Drawing.Color.White
        Me.SplitContainer5.Panel2.Controls.Add(Me.TableLayoutStart_Prawy)
        Me.SplitContainer5.Size = New System.Drawing.Size(224, 262)
        Me.SplitContainer5.SplitterDistance = 107
        Me.SplitContainer5.TabIndex = 0
        '
        'TableLayout_Start_Lewy
        '
        Me.TableLayout_Start_Lewy.ColumnCount = 1
        Me.TableLayout_Start_Lewy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayout_Start_Lewy.Controls.Add(Me.TableLayout_Start_1, 0, 0)
        Me.TableLayout_Start_Lewy.Controls.Add(Me.TableLayout_Start_2, 0, 1)
        Me.TableLayout_Start_Lewy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayout_Start_Lewy.Location = New System.Drawing.Point(0, 0)
        Me.TableLayout_Start_Lewy.Name = "TableLayout_Start_Lewy"
        Me.TableLayout_Start_Lewy.RowCount = 3
        Me.TableLayout_Start_Lewy.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 185.0!))
        Me.TableLayout_Start_Lewy.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayout_Start_Lewy.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_Start_Lewy.Size = New System.Drawing.Size(107, 262)
        Me.TableLayout_Start_Lewy.TabIndex = 0
        '
        'TableLayout_Start_1
        '
        Me.TableLayout_Start_1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayout_Start_1.ColumnCount = 1
        Me.TableLayout_Start_1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayout_Start_1.Controls.Add(Me.PanelStart_1_2, 0, 1)
        Me.TableLayout_Start_1.Controls.Add(Me.PanelStart_1_3, 0, 2)
        Me.TableLayout_Start_1.Controls.Add(Me.PanelStart_1_4, 0, 3)
        Me.TableLayout_Start_1.Controls.Add(Me.PanelStart_1_1, 0, 0)
        Me.TableLayout_Start_1.Controls.Add(Me.PanelStart_1_5, 0, 4)
        Me.TableLayout_Start_1.Controls.Add(Me.PanelStart_1_6, 0, 5)
        Me.TableLayout_Start_1.Controls.Add(Me.PanelStart_1_7, 0, 6)
        Me.TableLayout_Start_1.Controls.Add(Me.PanelStart_1_8, 0, 7)
        Me.TableLayout_Start_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayout_Start_1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayout_Start_1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayout_Start_1.Name = "TableLayout_Start_1"
        Me.TableLayout_Start_1.RowCount = 8
        Me.TableLayout_Start_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayout_Start_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayout_Start_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayout_Start_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayout_Start_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayout_Start_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayout_Start_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayout_Start_1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_Start_1.Size = New System.Drawing.Size(107, 185)
        Me.TableLayout_Start_1.TabIndex = 3
        '
        'PanelStart_1_2
        '
        Me.PanelStart_1_2.BackColor = System.Drawing.Color.White
        Me.PanelStart_1_2.Controls.Add(Me.lblStart_1_2)
        Me.PanelStart_1_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelStart_1_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelStart_1_2.Location = New System.Drawing.Point(0, 35)
        Me.PanelStart_1_2.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelStart_1_2.Name = "PanelStart_1_2"
        Me.PanelStart_1_2.Size = New System.Drawing.Size(107, 30)
        Me.PanelStart_1_2.TabIndex = 0
        '
        'lblStart_1_2
        '
        Me.lblStart_1_2.AutoSize = True
        Me.lblStart_1_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStart_1_2.Location = New System.Drawing.Point(12, 4)
        Me.lblStart_1_2.Name = "lblStart_1_2"
        Me.lblStart_1_2.Size = New System.Drawing.Size(289, 15)
        Me.lblStart_1_2.TabIndex = 0
        Me.lblStart_1_2.Text = "Zatankowałem samochód - dodaj nowe tankowanie"
        '
        'PanelStart_1_3
        '
        Me.PanelStart_1_3.BackColor = System.Drawing.Color.White
        Me.PanelStart_1_3.Controls.Add(Me.lblStart_1_3)
        Me.PanelStart_1_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelStart_1_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelStart_1_3.Location = New System.Drawing.Point(0, 65)
        Me.PanelStart_1_3.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelStart_1_3.Name = "PanelStart_1_3"
        Me.PanelStart_1_3.Size = New System.Drawing.Size(107, 30)
        Me.PanelStart_1_3.TabIndex = 1
        '
        'lblStart_1_3
        '
        Me.lblStart_1_3.AutoSize = True
        Me.lblStart_1_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStart_1_3.Location = New System.Drawing.Point(12, 4)
        Me.lblStart_1_3.Name = "lblStart_1_3"
        Me.lblStart_1_3.Size = New System.Drawing.Size(386, 15)
        Me.lblStart_1_3.TabIndex = 0
        Me.lblStart_1_3.Text = "Naprawiłem samochód - dodaj nową naprawę, przegląd lub wymianę"
        '
        'PanelStart_1_4
        '
        Me.PanelStart_1_4.BackColor = System.Drawing.Color.White
        Me.PanelStart_1_4.Controls.Add(Me.lblStart_1_4)
        Me.PanelStart_1_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelStart_1_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelStart_1_4.Location = New System.Drawing.Point(0, 95)
        Me.PanelStart_1_4.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelStart_1_4.Name = "PanelStart_1_4"
        Me.PanelStart_1_4.Size = New System.Drawing.Size(107, 30)
        Me.PanelStart_1_4.TabIndex = 2
        '
        'lblStart_1_4
        '
        Me.lblStart_1_4.AutoSize = True
        Me.lblStart_1_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStart_1_4.Location = New System.Drawing.Point(12, 4)
        Me.lblStart_1_4.Name = "lblStart_1_4"
        Me.lblStart_1_4.Size = New System.Drawing.Size(324, 15)
        Me.lblStart_1_4.TabIndex = 0
        Me.lblStart_1_4.Text = "Nowy koszt - nowy wydatek na ubezpieczenie, opłaty i inne"
        '
        'PanelStart_1_1
        '
        Me.PanelStart_1_1.BackColor = System.Drawing.Color.Transparent
        Me.PanelStart_1_1.Controls.Add(Me.lblStart_1_1)
        Me.PanelStart_1_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelStart_1_1.Location = New System.Drawing.Point(0, 0)
        Me.PanelStart_1_1.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelStart_1_1.Name = "PanelStart_1_1"
        Me.PanelStart_1_1.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.PanelStart_1_1.Size = New System.Drawing.Size(107, 35)
        Me.PanelStart_1_1.TabIndex = 3
        '
        'lblStart_1_1
        '
        Me.lblStart_1_1.AutoSize = True
        Me.lblStart_1_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStart_1_1.Location = New System.Drawing.Point(15, 15)
        Me.lblStart_1_1.Name = "lblStart_1_1"
        Me.lblStart_1_1.Size = New System.Drawing.Size(201, 13)
        Me.lblStart_1_1.TabIndex = 0
        Me.lblStart_1_1.Text = "Najczęściej wykonywane operacje"
        '
        'PanelStart_1_5
        '
        Me.PanelStart_1_5.BackColor = System.Drawing.Color.White
        Me.PanelStart_1_5.Controls.Add(Me.lblStart_1_5)
        Me.PanelStart_1_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelStart_1_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelStart_1_5.Location = New System.Drawing.Point(0, 125)
        Me.PanelStart_1_5.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelStart_1_5.Name = "PanelStart_1_5"
        Me.PanelStart_1_5.Size = New System.Drawing.Size(107, 30)
        Me.PanelStart_1_5.TabIndex = 4
        '
        'lblStart_1_5
        '
        Me.lblStart_1_5.AutoSize = True
        Me.lblStart_1_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStart_1_5.Location = New System.Drawing.Point(12, 4)
        Me.lblStart_1_5.Name = "lblStart_1_5"
        Me.lblStart_1_5.Size = New System.Drawing.Size(304, 15)
        Me.lblStart_1_5.TabIndex = 0
        Me.lblStart_1_5.Text = "Ustaw przypomnienie o ubezpieczeniu przeglądzie itp."
        '
        'PanelStart_1_6
        '
        Me.PanelStart_1_6.BackColor = System.Drawing.Color.White
        Me.PanelStart_1_6.Controls.Add(Me.lblStart_1_6)
        Me.PanelStart_1_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelStart_1_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelStart_1_6.Location = New System.Drawing.Point(0, 155)
        Me.PanelStart_1_6.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelStart_1_6.Name = "PanelStart_1_6"
        Me.PanelStart_1_6.Size = New System.Drawing.Size(107, 30)
        Me.PanelStart_1_6.TabIndex = 5
        '
        'lblStart_1_6
        '
        Me.lblStart_1_6.AutoSize = True
        Me.lblStart_1_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStart_1_6.Location = New System.Drawing.Point(12, 4)
        Me.lblStart_1_6.Name = "lblStart_1_6"
        Me.lblStart_1_6.Size = New System.Drawing.Size(285, 15)
        Me.lblStart_1_6.TabIndex = 0
        Me.lblStart_1_6.Text = "Zmieniłem opony - zimowe na letnie, lub odwrotnie"
        '
        'PanelStart_1_7
        '
        Me.PanelStart_1_7.BackColor = System.Drawing.Color.DarkSlateGray
        Me.PanelStart_1_7.Controls.Add(Me.lblStart_1_7)
        Me.PanelStart_1_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelStart_1_7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelStart_1_7.Location = New System.Drawing.Point(0, 185)
        Me.PanelStart_1_7.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelStart_1_7.Name = "PanelStart_1_7"
        Me.PanelStart_1_7.Size = New System.Drawing.Size(107, 30)
        Me.PanelStart_1_7.TabIndex = 6
        '
        'lblStart_1_7
        '
        Me.lblStart_1_7.AutoSize = True
        Me.lblStart_1_7.Location = New System.Drawing.Point(12, 4)
        Me.lblStart_1_7.Name = "lblStart_1_7"
        Me.lblStart_1_7.Size = New System.Drawing.Size(69, 13)
        Me.lblStart_1_7.TabIndex = 0
        Me.lblStart_1_7.Text = "Dodaj opłatę"
        '
        'PanelStart_1_8
        '
        Me.PanelStart_1_8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PanelStart_1_8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelStart_1_8.Location = New System.Drawing.Point(0, 215)
        Me.PanelStart_1_8.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelStart_1_8.Name = "PanelStart_1_8"
        Me.PanelStart_1_8.Size = New System.Drawing.Size(107, 20)
        Me.PanelStart_1_8.TabIndex = 7
        '
        'TableLayout_Start_2
        '
        Me.TableLayout_Start_2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayout_Start_2.ColumnCount = 1
        Me.TableLayout_Start_2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayout_Start_2.Controls.Add(Me.Panel4, 0, 0)
        Me.TableLayout_Start_2.Controls.Add(Me.LVStart, 0, 1)
        Me.TableLayout_Start_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayout_Start_2.Location = New System.Drawing.Point(0, 185)
        Me.TableLayout_Start_2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayout_Start_2.Name = "TableLayout_Start_2"
        Me.TableLayout_Start_2.RowCount = 2
        Me.TableLayout_Start_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayout_Start_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayout_Start_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_Start_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_Start_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_Start_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_Start_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_Start_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_Start_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_Start_2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayout_Start_2.Size = New System.Drawing.Size(107, 200)
        Me.TableLayout_Start_2.TabIndex = 4
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Panel4.Size = New System.Drawing.Size(107, 35)
        Me.Panel4.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.Location = New System.Drawing.Point(15, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(202, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Do zrobienia w najbliższym czasie."
        '
        'LVStart
        '
        Me.LVStart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LVStart.FullRowSelect = True
        Me.LVStart.Location = New System.Drawing.Point(3, 38)
        Me.LVStart.Name = "LVStart"
        Me.LVStart.Size = New System.Drawing.Size(101, 159)
        Me.LVStart.TabIndex = 4
        Me.LVStart.UseCompatibleStateImageBehavior = False
        '
        'TableLayoutStart_Prawy
        '
        Me.TableLayoutStart_Prawy.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutStart_Prawy.ColumnCount = 1
        Me.TableLayoutStart_Prawy.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutStart_Prawy.Controls.Add(Me.Panel5, 0, 0)
        Me.TableLayoutStart_Prawy.Controls.Add(Me.ChartStart, 0, 1)
        Me.TableLayoutStart_Prawy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutStart_Prawy.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutStart_Prawy.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutStart_Prawy.Name = "TableLayoutStart_Prawy"
        Me.TableLayoutStart_Prawy.RowCount = 3
        Me.TableLayoutStart_Prawy.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutStart_Prawy.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 315.0!))
        Me.TableLayoutStart_Prawy.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutStart_Prawy.Size = New System.Drawing.Size(113, 262)
        Me.TableLayoutStart_Prawy.TabIndex = 4
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Panel5.Size = New System.Drawing.Size(113, 35)
        Me.Panel5.TabIndex = 3
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.Location = New System.Drawing.Point(15, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(292, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Wykres: Koszty tankowania za ostatnie 6 miesięcy"
        '
        'ChartStart
        '
        ChartArea1.Name = "ChartArea1"
        Me.ChartStart.ChartAreas.Add(ChartArea1)
        Me.ChartStart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.ChartStart.Legends.Add(Legend1)
        Me.ChartStart.Location = New System.Drawing.Point(0, 35)
        Me.ChartStart.Margin = New System.Windows.Forms.Padding(0)
        Me.ChartStart.Name = "ChartStart"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.ChartStart.Series.Add(Series1)
        Me.ChartStart.Size = New System.Drawing.Size(113, 315)
        Me.ChartStart.TabIndex = 4
        Me.ChartStart.Text = "Chart2"
        Title1.Name = "Title1"
        Me.ChartStart.Titles.Add(Title1)
        '
        'PanelMain_Prawy_Wykres
        '
        Me.PanelMain_Prawy_Wykres.BackColor = System.Drawing.Color.White
        Me.PanelMain_Prawy_Wykres.Controls.Add(Me.Chart1)
        Me.PanelMain_Prawy_Wykres.Location = New System.Drawing.Point(206, 291)
        Me.PanelMain_Prawy_Wykres.Name = "PanelMain_Prawy_Wykres"
        Me.PanelMain_Prawy_Wykres.Size = New System.Drawing.Size(47, 82)
        Me.PanelMain_Prawy_Wykres.TabIndex = 9
        Me.PanelMain_Prawy_Wykres.Visible = False
        '
        'Chart1
        '
        ChartArea2.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea2)
        Legend2.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend2)
        Me.Chart1.Location = New System.Drawing.Point(5, 4)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(33, 72)
        Me.Chart1.TabIndex = 0
        Me.Chart1.Text = "Chart1"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 130)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(258, 65)
        Me.Panel3.TabIndex = 2
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(30, 0)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'Labe3_Stat_Text
        '
        Me.Labe3_Stat_Text.AutoSize = True
        Me.Labe3_Stat_Text.BackColor = System.Drawing.Color.Maroon
        Me.Labe3_Stat_Text.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Labe3_Stat_Text.Location = New System.Drawing.Point(100, 31)
        Me.Labe3_Stat_Text.Name = "Labe3_Stat_Text"
        Me.Labe3_Stat_Text.Size = New System.Drawing.Size(299, 13)
        Me.Labe3_Stat_Text.TabIndex = 9
        Me.Labe3_Stat_Text.Text = "Statystyki zuzycia paliwa przez pojazdy w różnych przekorjach"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1027, 663)
        Me.Controls.Add(Me.PanelMain_Prawy_Kartoteki)
        Me.Controls.Add(Me.PanelMain_Prawy_Statystyka)
        Me.Controls.Add(Me.PanelMain_Prawy_LV)
        Me.Controls.Add(Me.PanelMain_Prawy_TreeView)
        Me.Controls.Add(Me.PanelMain_Prawy_Start)
        Me.Controls.Add(Me.PanelMain_Prawy_Wykres)
        Me.Controls.Add(Me.Panel_Main_Left)
        Me.Controls.Add(Me.Panel_Main_Top)
        Me.Controls.Add(Me.Panel_Main_Bottom)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Text = "AutoStat"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel_Main_Bottom.ResumeLayout(False)
        Me.PanelMain_Stopka_Wykresy.ResumeLayout(False)
        Me.PanelMain_Stopka_KartTowary.ResumeLayout(False)
        Me.PanelMain_Stopka_KartTowary.PerformLayout()
        Me.PanelMain_Stopka_KartPojazdy.ResumeLayout(False)
        Me.PanelMain_Stopka_KartPojazdy.PerformLayout()
        Me.PanelMain_Stopka_KartKontakty.ResumeLayout(False)
        Me.PanelMain_Stopka_KartKontakty.PerformLayout()
        Me.PanelMain_Stopka_KartKategorie.ResumeLayout(False)
        Me.PanelMain_Stopka_KartKategorie.PerformLayout()
        Me.PanelMain_Stopka_Opony.ResumeLayout(False)
        Me.PanelMain_Stopka_Opony.PerformLayout()
        Me.PanelMain_Stopka_Przypomnienia.ResumeLayout(False)
        Me.PanelMain_Stopka_Przypomnienia.PerformLayout()
        Me.PanelMain_Stopka_Koszty.ResumeLayout(False)
        Me.PanelMain_Stopka_Koszty.PerformLayout()
        Me.Panel_Main_Top.ResumeLayout(False)
        Me.Panel_Main_Top_Right.ResumeLayout(False)
        Me.Panel_Main_Top_Right.PerformLayout()
        CType(Me.PictureBox_Top, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Main_Top_Left.ResumeLayout(False)
        Me.Panel_Main_Top_Left.PerformLayout()
        Me.Panel_Main_Left.ResumeLayout(False)
        Me.PanelMain_Lewy_Radio.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelMain_Prawy_Kartoteki.ResumeLayout(False)
        Me.TableLayout_Kartoteki.ResumeLayout(False)
        Me.Panel1_Kartoteki.ResumeLayout(False)
        Me.Panel1_Kartoteki.PerformLayout()
        CType(Me.PictureBox1_Kartoteki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2_Kartoteki.ResumeLayout(False)
        Me.Panel2_Kartoteki.PerformLayout()
        CType(Me.PictureBox2_Kartoteki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3_Kartoteki.ResumeLayout(False)
        Me.Panel3_Kartoteki.PerformLayout()
        CType(Me.PictureBox3_Kartoteki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4_Kartoteki.ResumeLayout(False)
        Me.Panel4_Kartoteki.PerformLayout()
        CType(Me.PictureBox4_Kartoteki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5_Kartoteki.ResumeLayout(False)
        Me.Panel5_Kartoteki.PerformLayout()
        CType(Me.PictureBox5_Kartoteki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6_Kartoteki.ResumeLayout(False)
        Me.Panel6_Kartoteki.PerformLayout()
        CType(Me.PictureBox6_Kartoteki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7_Kartoteki.ResumeLayout(False)
        Me.Panel7_Kartoteki.PerformLayout()
        CType(Me.PictureBox7_Kartoteki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMain_Prawy_Statystyka.ResumeLayout(False)
        Me.TableLayout_Stat1.ResumeLayout(False)
        Me.Panel1_Stat.ResumeLayout(False)
        Me.Panel1_Stat.PerformLayout()
        CType(Me.PictureBox1_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2_Stat.ResumeLayout(False)
        Me.Panel2_Stat.PerformLayout()
        CType(Me.PictureBox2_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3_Stat.ResumeLayout(False)
        Me.Panel3_Stat.PerformLayout()
        CType(Me.PictureBox3_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4_Stat.ResumeLayout(False)
        Me.Panel4_Stat.PerformLayout()
        CType(Me.PictureBox4_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5_Stat.ResumeLayout(False)
        Me.Panel5_Stat.PerformLayout()
        CType(Me.PictureBox5_Stat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMain_Prawy_LV.ResumeLayout(False)
        Me.PanelMain_Prawy_LV.PerformLayout()
        Me.PanelMain_Prawy_TreeView.ResumeLayout(False)
        Me.PanelMain_Prawy_Start.ResumeLayout(False)
        Me.SplitContainerStart.Panel1.ResumeLayout(False)
        Me.SplitContainerStart.Panel1.PerformLayout()
        Me.SplitContainerStart.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerStart.ResumeLayout(False)
        Me.SplitContainer5.Panel1.ResumeLayout(False)
        Me.SplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer5.ResumeLayout(False)
        Me.TableLayout_Start_Lewy.ResumeLayout(False)
        Me.TableLayout_Start_1.ResumeLayout(False)
        Me.PanelStart_1_2.ResumeLayout(False)
        Me.PanelStart_1_2.PerformLayout()
        Me.PanelStart_1_3.ResumeLayout(False)
        Me.PanelStart_1_3.PerformLayout()
        Me.PanelStart_1_4.ResumeLayout(False)
        Me.PanelStart_1_4.PerformLayout()
        Me.PanelStart_1_1.ResumeLayout(False)
        Me.PanelStart_1_1.PerformLayout()
        Me.PanelStart_1_5.ResumeLayout(False)
        Me.PanelStart_1_5.PerformLayout()
        Me.PanelStart_1_6.ResumeLayout(False)
        Me.PanelStart_1_6.PerformLayout()
        Me.PanelStart_1_7.ResumeLayout(False)
        Me.PanelStart_1_7.PerformLayout()
        Me.TableLayout_Start_2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TableLayoutStart_Prawy.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.ChartStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMain_Prawy_Wykres.ResumeLayout(False)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
