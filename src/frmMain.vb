' Declares the main window as a designer-generated partial form class, holding its controls as
' WithEvents fields so that Handles clauses elsewhere in the class can bind to their events. It
' also keeps public string and number fields that track which module and sub-module are loaded and
' selected. The constructor only runs the designer's setup, so every control field stays Nothing
' until New has called InitializeComponent.
Imports System.Data.OleDb

Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The three radio buttons are grouped by whichever container the designer places them in; only
    ''' one per container can be checked at a time.
    ''' </summary>
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Each PanelMain_Stopka_ panel belongs to one section of the window, and code that switches
    ''' sections is expected to show the matching panel.
    ''' </summary>
    Friend WithEvents PanelMain_Stopka_Wykresy As System.Windows.Forms.Panel
    Friend WithEvents btnStat_ExportPNG As System.Windows.Forms.Button
    Friend WithEvents btnWykresy_Column As System.Windows.Forms.Button
    Friend WithEvents btnWykresy_Pie As System.Windows.Forms.Button
    Friend WithEvents btnWykresy_Line As System.Windows.Forms.Button
    Friend WithEvents PanelMain_Stopka_KartTowary As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PanelMain_Stopka_KartPojazdy As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PanelMain_Stopka_KartKontakty As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PanelMain_Stopka_KartKategorie As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PanelMain_Stopka_Opony As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PanelMain_Stopka_Przypomnienia As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents PanelMain_Stopka_Start As System.Windows.Forms.Panel
    Friend WithEvents PanelMain_Stopka_Koszty As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' A single shared open-file dialog, so its last folder and filter stay in place between uses.
    ''' </summary>
    Friend WithEvents OpenFD As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DodajToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dodaj_TankowanieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dodaj_SerwisowanieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Plik_KosztToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Dodaj_PrzypomnienieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dodaj_ZmianęOponToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KartotekiToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dodaj_PojazdToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dodaj_KontrahentaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dodaj_OsobęToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents StatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel3_Stat As System.Windows.Forms.Panel
    Friend WithEvents Label3_Stat_Text As System.Windows.Forms.Label
    Friend WithEvents Label3_Stat_Title As System.Windows.Forms.Label
    Friend WithEvents PictureBox3_Stat As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Labe3_Stat_Text As System.Windows.Forms.Label

    ''' <summary>
    ''' In VB a comma list takes the type of the next As clause, so ZaladowanyModul is a String like
    ''' ZaladowanyPodModul. The strings start as Nothing and WybranyRekordLv starts at 0 until code
    ''' assigns them. Because the fields are Public, other forms can read and change them.
    ''' </summary>
    Public ZaladowanyModul, ZaladowanyPodModul As String, WybranyRekordLv As Double, WybranyModul, WybranyPodModul As String

    ''' <summary>
    ''' InitializeComponent must stay the first call here, because any code that touches a control
    ''' before it would find the field still Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
