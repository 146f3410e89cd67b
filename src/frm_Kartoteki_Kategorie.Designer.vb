<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Kartoteki_Kategorie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Kartoteki_Kategorie))
        Me.IdKatKosztTextBox = New System.Windows.Forms.TextBox
        Me.PoziomTextBox = New System.Windows.Forms.TextBox
        Me.NazwaKategoriiTextBox = New System.Windows.Forms.TextBox
        Me.NazwaKategoriiLabel = New System.Windows.Forms.Label
        Me.btnAnuluj = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.IdNadKategoriiComboBox = New System.Windows.Forms.ComboBox
        Me.IdNadKategoriiLabel = New System.Windows.Forms.Label
        Me.btnWybierzKat = New System.Windows.Forms.Button
        Me.Poziom0IdTextBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'IdKatKosztTextBox
        '
        Me.IdKatKosztTextBox.Location = New System.Drawing.Point(22, 72)
        Me.IdKatKosztTextBox.Name = "IdKatKosztTextBox"
        Me.IdKatKosztTextBox.ReadOnly = True
        Me.IdKatKosztTextBox.Size = New System.Drawing.Size(0, 20)
        Me.IdKatKosztTextBox.TabIndex = 55
        Me.IdKatKosztTextBox.TabStop = False
        '
        'PoziomTextBox
        '
        Me.PoziomTextBox.Location = New System.Drawing.Point(78, 72)
        Me.PoziomTextBox.Name = "PoziomTextBox"
        Me.PoziomTextBox.ReadOnly = True
        Me.PoziomTextBox.Size = New System.Drawing.Size(0, 20)
        Me.PoziomTextBox.TabIndex = 555
        Me.PoziomTextBox.TabStop = False
        '
        'NazwaKategoriiTextBox
        '
        Me.NazwaKategoriiTextBox.Location = New System.Drawing.Point(80, 39)
        Me.NazwaKategoriiTextBox.Name = "NazwaKategoriiTextBox"
        Me.NazwaKategoriiTextBox.Size = New System.Drawing.Size(340, 20)
        Me.NazwaKategoriiTextBox.TabIndex = 2
        '
        'NazwaKategoriiLabel
        '
        Me.NazwaKategoriiLabel.AutoSize = True
        Me.NazwaKategoriiLabel.Location = New System.Drawing.Point(13, 39)
        Me.NazwaKategoriiLabel.Name = "NazwaKategoriiLabel"
        Me.NazwaKategoriiLabel.Size = New System.Drawing.Size(40, 13)
        Me.NazwaKategoriiLabel.TabIndex = 6
        Me.NazwaKategoriiLabel.Text = "Nazwa"
        '
        'btnAnuluj
        '
        Me.btnAnuluj.Image = Global.AutoStatv1._0.My.Resources.Resources.FrmAnuluj
        Me.btnAnuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnuluj.Location = New System.Drawing.Point(339, 65)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(80, 32)
        Me.btnAnuluj.TabIndex = 3
        Me.btnAnuluj.Text = "Anuluj"
        Me.btnAnuluj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnuluj.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Image = Global.AutoStatv1._0.My.Resources.Resources.frmZapisz
        Me.btnOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOk.Location = New System.Drawing.Point(253, 65)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 32)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "Zapisz"
        Me.btnOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'IdNadKategoriiComboBox
        '
        Me.IdNadKategoriiComboBox.FormattingEnabled = True
        Me.IdNadKategoriiComboBox.Location = New System.Drawing.Point(80, 12)
        Me.IdNadKategoriiComboBox.Name = "IdNadKategoriiComboBox"
        Me.IdNadKategoriiComboBox.Size = New System.Drawing.Size(310, 21)
        Me.IdNadKategoriiComboBox.TabIndex = 0
        '
        'IdNadKategoriiLabel
        '
        Me.IdNadKategoriiLabel.AutoSize = True
        Me.IdNadKategoriiLabel.Location = New System.Drawing.Point(13, 15)
        Me.IdNadKategoriiLabel.Name = "IdNadKategoriiLabel"
        Me.IdNadKategoriiLabel.Size = New System.Drawing.Size(61, 13)
        Me.IdNadKategoriiLabel.TabIndex = 37
        Me.IdNadKategoriiLabel.Text = "W kategorii"
        '
        'btnWybierzKat
        '
        Me.btnWybierzKat.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnWybierzKat.Image = Global.AutoStatv1._0.My.Resources.Resources.Edit
        Me.btnWybierzKat.Location = New System.Drawing.Point(389, 11)
        Me.btnWybierzKat.Name = "btnWybierzKat"
        Me.btnWybierzKat.Size = New System.Drawing.Size(30, 22)
        Me.btnWybierzKat.TabIndex = 1
        Me.btnWybierzKat.UseVisualStyleBackColor = False
        '
        'Poziom0IdTextBox
        '
        Me.Poziom0IdTextBox.Location = New System.Drawing.Point(172, 72)
        Me.Poziom0IdTextBox.Name = "Poziom0IdTextBox"
        Me.Poziom0IdTextBox.Size = New System.Drawing.Size(75, 20)
        Me.Poziom0IdTextBox.TabIndex = 556
        '
        'frm_Kartoteki_Kategorie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(430, 104)
        Me.ControlBox = False
        Me.Controls.Add(Me.Poziom0IdTextBox)
        Me.Controls.Add(Me.btnWybierzKat)
        Me.Controls.Add(Me.IdNadKategoriiLabel)
        Me.Controls.Add(Me.IdNadKategoriiComboBox)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.NazwaKategoriiLabel)
        Me.Controls.Add(Me.NazwaKategoriiTextBox)
        Me.Controls.Add(Me.PoziomTextBox)
        Me.Controls.Add(Me.IdKatKosztTextBox)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Kartoteki_Kategorie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Kartoteki_Kategorie"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IdKatKosztTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PoziomTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NazwaKategoriiTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NazwaKategoriiLabel As System.Windows.Forms.Label
    Friend WithEvents btnAnuluj As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents IdNadKategoriiComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents IdNadKategoriiLabel As System.Windows.Forms.Label
    Friend WithEvents btnWybierzKat As System.Windows.Forms.Button
    Friend WithEvents Poziom0IdTextBox As System.Windows.Forms.TextBox
End Class
