' Holds the designer-side half of a Windows Forms form and the control fields that the rest of the
' partial class uses. The constructor builds the controls through InitializeComponent, and Dispose
' releases the designer's component container before the base form. The WithEvents fields hold
' combo boxes, tab pages with list views and their add, edit and remove buttons, and split buttons
' with context menus. Two private fields keep a flag and a DataSet shared across the class.
Imports System.Data.SqlClient
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Kartoteki_Pojazdy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Control fields stay Nothing until InitializeComponent assigns them, so any code added here
    ''' must come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' A false disposing means the call came from finalization, where managed objects must
            ' not be touched. The container is Nothing when the form has no container-held
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base Form release its handle even if disposing the container
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, Handles clauses follow the field, so assigning a new control moves those
    ''' handlers to it.
    ''' </summary>
    Friend WithEvents Poj_SkrzyniaBiegowTypComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Pojazd_RodzajPaliwaComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Poj_NadwozieTypComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Dokumenty As System.Windows.Forms.TabPage
    Friend WithEvents btnDokOK As System.Windows.Forms.Button
    Friend WithEvents btnDokDodaj As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents Polisy As System.Windows.Forms.TabPage
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents btnPolisaDodaj As System.Windows.Forms.Button
    Friend WithEvents btnPolisaEdytuj As System.Windows.Forms.Button
    Friend WithEvents btnDokUsun As System.Windows.Forms.Button
    Friend WithEvents btnPolisaUsun As System.Windows.Forms.Button
    Friend WithEvents Poj_PierwszaRejZagrLabel As System.Windows.Forms.Label
    Friend WithEvents Poj_PierwszaRejKrajLabel As System.Windows.Forms.Label
    Friend WithEvents Poj_PierwszaRejZagrTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Poj_PierwszaRejKrajTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnRejZagranica As System.Windows.Forms.Button
    Friend WithEvents btnRejestracjaKraj As System.Windows.Forms.Button
    Friend WithEvents btnDataSprzedazy As System.Windows.Forms.Button
    Friend WithEvents btnDataZakupu As System.Windows.Forms.Button
    Friend WithEvents SplitRodzajPojazdu As wyDay.Controls.SplitButton
    Friend WithEvents MenuRodzajPojazdu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DodajRodzajToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EdytujRodzajToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitPaliwo As wyDay.Controls.SplitButton
    Friend WithEvents MenuPaliwo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DodajPaliwoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EdytujPaliwoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Starts as False until assigned.
    ''' </summary>
    Private CzyNowyRekord As Boolean
    ''' <summary>
    ''' Starts as Nothing, so it must be assigned before use or member access throws
    ''' NullReferenceException.
    ''' </summary>
    Private dsPojazdy As DataSet

End Class
