<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKoszty_Elem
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
        Dim KElem_IdLabel As System.Windows.Forms.Label
        Dim KElem_KHead_IdLabel As System.Windows.Forms.Label
        Dim KElem_TowarLabel As System.Windows.Forms.Label
        Dim KElem_CnettoLabel As System.Windows.Forms.Label
        Dim KElem_IloscLabel As System.Windows.Forms.Label
        Dim KElem_CbruttoLabel As System.Windows.Forms.Label
        Dim KElem_WNettoLabel As System.Windows.Forms.Label
        Dim KElem_WBruttoLabel As System.Windows.Forms.Label
        Dim KElem_VATLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKoszty_Elem))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnAnuluj = New System.Windows.Forms.Button()
        Me.cmbTowar = New System.Windows.Forms.ComboBox()
        Me.KElem_IdTextBox = New System.Windows.Forms.TextBox()
        Me.KHead_IdTextBox = New System.Windows.Forms.TextBox()
        Me.txtCnetto = New System.Windows.Forms.TextBox()
        Me.txtIlosc = New System.Windows.Forms.TextBox()
        Me.txtCbrutto = New System.Windows.Forms.TextBox()
        Me.txtWNetto = New System.Windows.Forms.TextBox()
        Me.txtWBrutto = New System.Windows.Forms.TextBox()
        Me.txtVAT = New System.Windows.Forms.TextBox()
        Me.txtTowar = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnTowar = New wyDay.Controls.SplitButton()
        Me.MenuTowar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DodajTowarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EdytujTowarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        KElem_IdLabel = New System.Windows.Forms.Label()
        KElem_KHead_IdLabel = New System.Windows.Forms.Label()
        KElem_TowarLabel = New System.Windows.Forms.Label()
        KElem_CnettoLabel = New System.Windows.Forms.Label()
        KElem_IloscLabel = New System.Windows.Forms.Label()
        KElem_CbruttoLabel = New System.Windows.Forms.Label()
        KElem_WNettoLabel = New System.Windows.Forms.Label()
        KElem_WBruttoLabel = New System.Windows.Forms.Label()
        KElem_VATLabel = New System.Windows.Forms.Label()
        Me.MenuTowar.SuspendLayout()
        Me.SuspendLayout()
        '
        'KElem_IdLabel
        '
        KElem_IdLabel.AutoSize = True
        KElem_IdLabel.Location = New System.Drawing.Point(285, 153)
        KElem_IdLabel.Name = "KElem_IdLabel"
        KElem_IdLabel.Size = New System.Drawing.Size(52, 13)
        KElem_IdLabel.TabIndex = 21
        KElem_IdLabel.Text = "KElem Id:"
        '
        'KElem_KHead_IdLabel
        '
        KElem_KHead_IdLabel.AutoSize = True
        KElem_KHead_IdLabel.Location = New System.Drawing.Point(343, 153)
        KElem_KHead_IdLabel.Name = "KElem_KHead_IdLabel"
        KElem_KHead_IdLabel.Size = New System.Drawing.Size(55, 13)
        KElem_KHead_IdLabel.TabIndex = 23
        KElem_KHead_IdLabel.Text = "KHead Id:"
        '
        'KElem_TowarLabel
        '
        KElem_TowarLabel.AutoSize = True
        KElem_TowarLabel.Location = New System.Drawing.Point(7, 15)
        KElem_TowarLabel.Name = "KElem_TowarLabel"
        KElem_TowarLabel.Size = New System.Drawing.Size(37, 13)
        KElem_TowarLabel.TabIndex = 26
        KElem_TowarLabel.Text = "Towar"
        '
        'KElem_CnettoLabel
        '
        KElem_CnettoLabel.AutoSize = True
        KElem_CnettoLabel.Location = New System.Drawing.Point(138, 75)
        KElem_CnettoLabel.Name = "KElem_CnettoLabel"
        KElem_CnettoLabel.Size = New System.Drawing.Size(59, 13)
        KElem_CnettoLabel.TabIndex = 30
        KElem_CnettoLabel.Text = "Cena netto"
        '
        'KElem_IloscLabel
        '
        KElem_IloscLabel.AutoSize = True
        KElem_IloscLabel.Location = New System.Drawing.Point(7, 49)
        KElem_IloscLabel.Name = "KElem_IloscLabel"
        KElem_IloscLabel.Size = New System.Drawing.Size(29, 13)
        KElem_IloscLabel.TabIndex = 33
        KElem_IloscLabel.Text = "Ilość"
        '
        'KElem_CbruttoLabel
        '
        KElem_CbruttoLabel.AutoSize = True
        KElem_CbruttoLabel.Location = New System.Drawing.Point(138, 49)
        KElem_CbruttoLabel.Name = "KElem_CbruttoLabel"
        KElem_CbruttoLabel.Size = New System.Drawing.Size(62, 13)
        KElem_CbruttoLabel.TabIndex = 34
        KElem_CbruttoLabel.Text = "Cena brutto"
        '
        'KElem_WNettoLabel
        '
        KElem_WNettoLabel.AutoSize = True
        KElem_WNettoLabel.Location = New System.Drawing.Point(284, 75)
        KElem_WNettoLabel.Name = "KElem_WNettoLabel"
        KElem_WNettoLabel.Size = New System.Drawing.Size(60, 13)
        KElem_WNettoLabel.TabIndex = 35
        KElem_WNettoLabel.Text = "Wart. netto"
        '
        'KElem_WBruttoLabel
        '
        KElem_WBruttoLabel.AutoSize = True
        KElem_WBruttoLabel.Location = New System.Drawing.Point(284, 49)
        KElem_WBruttoLabel.Name = "KElem_WBruttoLabel"
        KElem_WBruttoLabel.Size = New System.Drawing.Size(63, 13)
        KElem_WBruttoLabel.TabIndex = 36
        KElem_WBruttoLabel.Text = "Wart. brutto"
        '
        'KElem_VATLabel
        '
        KElem_VATLabel.AutoSize = True
        KElem_VATLabel.Location = New System.Drawing.Point(7, 75)
        KElem_VATLabel.Name = "KElem_VATLabel"
        KElem_VATLabel.Size = New System.Drawing.Size(39, 13)
        KElem_VATLabel.TabIndex = 37
        KElem_VATLabel.Text = "VAT %"
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.frmZapisz
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(286, 98)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 32)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnAnuluj
        '
        Me.btnAnuluj.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnuluj.Image = My.Resources.Resources.FrmAnuluj
        Me.btnAnuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnuluj.Location = New System.Drawing.Point(382, 98)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(80, 32)
        Me.btnAnuluj.TabIndex = 8
        Me.btnAnuluj.Text = "Anuluj"
        Me.btnAnuluj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnuluj.UseVisualStyleBackColor = True
        '
        'cmbTowar
        '
        Me.cmbTowar.DisplayMember = "Towar_Nazwa"
        Me.cmbTowar.FormattingEnabled = True
        Me.cmbTowar.Location = New System.Drawing.Point(52, 12)
        Me.cmbTowar.Name = "cmbTowar"
        Me.cmbTowar.Size = New System.Drawing.Size(367, 21)
        Me.cmbTowar.TabIndex = 0
        Me.cmbTowar.ValueMember = "Towar_Id"
        '
        'KElem_IdTextBox
        '
        Me.KElem_IdTextBox.Location = New System.Drawing.Point(288, 168)
        Me.KElem_IdTextBox.Name = "KElem_IdTextBox"
        Me.KElem_IdTextBox.ReadOnly = True
        Me.KElem_IdTextBox.Size = New System.Drawing.Size(42, 20)
        Me.KElem_IdTextBox.TabIndex = 31
        Me.KElem_IdTextBox.TabStop = False
        '
        'KHead_IdTextBox
        '
        Me.KHead_IdTextBox.Location = New System.Drawing.Point(346, 169)
        Me.KHead_IdTextBox.Name = "KHead_IdTextBox"
        Me.KHead_IdTextBox.ReadOnly = True
        Me.KHead_IdTextBox.Size = New System.Drawing.Size(44, 20)
        Me.KHead_IdTextBox.TabIndex = 32
        Me.KHead_IdTextBox.TabStop = False
        '
        'txtCnetto
        '
        Me.txtCnetto.Location = New System.Drawing.Point(203, 72)
        Me.txtCnetto.Name = "txtCnetto"
        Me.txtCnetto.Size = New System.Drawing.Size(75, 20)
        Me.txtCnetto.TabIndex = 6
        '
        'txtIlosc
        '
        Me.txtIlosc.Location = New System.Drawing.Point(52, 46)
        Me.txtIlosc.Name = "txtIlosc"
        Me.txtIlosc.Size = New System.Drawing.Size(75, 20)
        Me.txtIlosc.TabIndex = 2
        '
        'txtCbrutto
        '
        Me.txtCbrutto.Location = New System.Drawing.Point(203, 46)
        Me.txtCbrutto.Name = "txtCbrutto"
        Me.txtCbrutto.Size = New System.Drawing.Size(75, 20)
        Me.txtCbrutto.TabIndex = 3
        '
        'txtWNetto
        '
        Me.txtWNetto.Location = New System.Drawing.Point(350, 72)
        Me.txtWNetto.Name = "txtWNetto"
        Me.txtWNetto.Size = New System.Drawing.Size(115, 20)
        Me.txtWNetto.TabIndex = 7
        '
        'txtWBrutto
        '
        Me.txtWBrutto.Location = New System.Drawing.Point(350, 46)
        Me.txtWBrutto.Name = "txtWBrutto"
        Me.txtWBrutto.Size = New System.Drawing.Size(115, 20)
        Me.txtWBrutto.TabIndex = 4
        '
        'txtVAT
        '
        Me.txtVAT.Location = New System.Drawing.Point(52, 72)
        Me.txtVAT.Name = "txtVAT"
        Me.txtVAT.Size = New System.Drawing.Size(75, 20)
        Me.txtVAT.TabIndex = 5
        '
        'txtTowar
        '
        Me.txtTowar.Location = New System.Drawing.Point(407, 169)
        Me.txtTowar.Name = "txtTowar"
        Me.txtTowar.ReadOnly = True
        Me.txtTowar.Size = New System.Drawing.Size(52, 20)
        Me.txtTowar.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(404, 153)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Towar"
        '
        'btnTowar
        '
        Me.btnTowar.AutoSize = True
        Me.btnTowar.ContextMenuStrip = Me.MenuTowar
        Me.btnTowar.Image = My.Resources.Resources.btn_search
        Me.btnTowar.Location = New System.Drawing.Point(425, 11)
        Me.btnTowar.Name = "btnTowar"
        Me.btnTowar.Size = New System.Drawing.Size(40, 23)
        Me.btnTowar.SplitMenuStrip = Me.MenuTowar
        Me.btnTowar.TabIndex = 42
        Me.btnTowar.UseVisualStyleBackColor = True
        '
        'MenuTowar
        '
        Me.MenuTowar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DodajTowarToolStripMenuItem, Me.EdytujTowarToolStripMenuItem})
        Me.MenuTowar.Name = "MenuTowar"
        Me.MenuTowar.Size = New System.Drawing.Size(148, 48)
        '
        'DodajTowarToolStripMenuItem
        '
        Me.DodajTowarToolStripMenuItem.Name = "DodajTowarToolStripMenuItem"
        Me.DodajTowarToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DodajTowarToolStripMenuItem.Text = "Dodaj towar"
        '
        'EdytujTowarToolStripMenuItem
        '
        Me.EdytujTowarToolStripMenuItem.Name = "EdytujTowarToolStripMenuItem"
        Me.EdytujTowarToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EdytujTowarToolStripMenuItem.Text = "Edytuj towar"
        '
        'frmKoszty_Elem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 150)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnTowar)
        Me.Controls.Add(Me.txtTowar)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.cmbTowar)
        Me.Controls.Add(KElem_IdLabel)
        Me.Controls.Add(Me.KElem_IdTextBox)
        Me.Controls.Add(KElem_KHead_IdLabel)
        Me.Controls.Add(Me.KHead_IdTextBox)
        Me.Controls.Add(KElem_TowarLabel)
        Me.Controls.Add(KElem_CnettoLabel)
        Me.Controls.Add(Me.txtCnetto)
        Me.Controls.Add(KElem_IloscLabel)
        Me.Controls.Add(Me.txtIlosc)
        Me.Controls.Add(KElem_CbruttoLabel)
        Me.Controls.Add(Me.txtCbrutto)
        Me.Controls.Add(KElem_WNettoLabel)
        Me.Controls.Add(Me.txtWNetto)
        Me.Controls.Add(KElem_WBruttoLabel)
        Me.Controls.Add(Me.txtWBrutto)
        Me.Controls.Add(KElem_VATLabel)
        Me.Controls.Add(Me.txtVAT)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmKoszty_Elem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "fmKoszty_Szczeg"
        Me.MenuTowar.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnAnuluj As System.Windows.Forms.Button
    Friend WithEvents cmbTowar As System.Windows.Forms.ComboBox
    Friend WithEvents KElem_IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KHead_IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents txtCnetto As System.Windows.Forms.TextBox
    Friend WithEvents txtIlosc As System.Windows.Forms.TextBox
    Friend WithEvents txtCbrutto As System.Windows.Forms.TextBox
    Friend WithEvents txtWNetto As System.Windows.Forms.TextBox
    Friend WithEvents txtWBrutto As System.Windows.Forms.TextBox
    Friend WithEvents txtVAT As System.Windows.Forms.TextBox
    Friend WithEvents txtTowar As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnTowar As wyDay.Controls.SplitButton
    Friend WithEvents MenuTowar As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DodajTowarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EdytujTowarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
