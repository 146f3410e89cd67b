<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Kartoteki_Towary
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Kartoteki_Towary))
        Me.Towar_NazwaTextBox = New System.Windows.Forms.TextBox()
        Me.Towar_VATTextBox = New System.Windows.Forms.TextBox()
        Me.cmbTowar_jm = New System.Windows.Forms.ComboBox()
        Me.cmbGrupa = New System.Windows.Forms.ComboBox()
        Me.cmbRodzajKosztu = New System.Windows.Forms.ComboBox()
        Me.btnAnuluj = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Towar_IdTextBox = New System.Windows.Forms.TextBox()
        Me.btnWybierzKat = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Towar_NazwaTextBox
        '
        Me.Towar_NazwaTextBox.Location = New System.Drawing.Point(82, 8)
        Me.Towar_NazwaTextBox.Name = "Towar_NazwaTextBox"
        Me.Towar_NazwaTextBox.Size = New System.Drawing.Size(380, 20)
        Me.Towar_NazwaTextBox.TabIndex = 0
        '
        'Towar_VATTextBox
        '
        Me.Towar_VATTextBox.Location = New System.Drawing.Point(362, 34)
        Me.Towar_VATTextBox.Name = "Towar_VATTextBox"
        Me.Towar_VATTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Towar_VATTextBox.TabIndex = 2
        '
        'cmbTowar_jm
        '
        Me.cmbTowar_jm.FormattingEnabled = True
        Me.cmbTowar_jm.Location = New System.Drawing.Point(82, 34)
        Me.cmbTowar_jm.Name = "cmbTowar_jm"
        Me.cmbTowar_jm.Size = New System.Drawing.Size(102, 21)
        Me.cmbTowar_jm.TabIndex = 1
        '
        'cmbGrupa
        '
        Me.cmbGrupa.FormattingEnabled = True
        Me.cmbGrupa.Location = New System.Drawing.Point(82, 61)
        Me.cmbGrupa.Name = "cmbGrupa"
        Me.cmbGrupa.Size = New System.Drawing.Size(380, 21)
        Me.cmbGrupa.TabIndex = 3
        '
        'cmbRodzajKosztu
        '
        Me.cmbRodzajKosztu.FormattingEnabled = True
        Me.cmbRodzajKosztu.Location = New System.Drawing.Point(82, 88)
        Me.cmbRodzajKosztu.Name = "cmbRodzajKosztu"
        Me.cmbRodzajKosztu.Size = New System.Drawing.Size(380, 21)
        Me.cmbRodzajKosztu.TabIndex = 4
        '
        'btnAnuluj
        '
        Me.btnAnuluj.Image = My.Resources.Resources.FrmAnuluj
        Me.btnAnuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnuluj.Location = New System.Drawing.Point(385, 115)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(80, 32)
        Me.btnAnuluj.TabIndex = 5
        Me.btnAnuluj.Text = "Anuluj"
        Me.btnAnuluj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnuluj.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Image = My.Resources.Resources.frmZapisz
        Me.btnOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOk.Location = New System.Drawing.Point(299, 114)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 32)
        Me.btnOk.TabIndex = 6
        Me.btnOk.Text = "OK"
        Me.btnOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Nazwa"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 13)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "J.m."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(328, 37)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "VAT"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "Grupa"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Rodzaj kosztu"
        '
        'Towar_IdTextBox
        '
        Me.Towar_IdTextBox.Location = New System.Drawing.Point(15, 126)
        Me.Towar_IdTextBox.Name = "Towar_IdTextBox"
        Me.Towar_IdTextBox.ReadOnly = True
        Me.Towar_IdTextBox.Size = New System.Drawing.Size(0, 20)
        Me.Towar_IdTextBox.TabIndex = 39
        '
        'btnWybierzKat
        '
        Me.btnWybierzKat.Image = My.Resources.Resources.Down
        Me.btnWybierzKat.Location = New System.Drawing.Point(441, 89)
        Me.btnWybierzKat.Name = "btnWybierzKat"
        Me.btnWybierzKat.Size = New System.Drawing.Size(20, 19)
        Me.btnWybierzKat.TabIndex = 40
        Me.btnWybierzKat.UseVisualStyleBackColor = True
        '
        'frm_Kartoteki_Towary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 153)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnWybierzKat)
        Me.Controls.Add(Me.Towar_IdTextBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.cmbRodzajKosztu)
        Me.Controls.Add(Me.cmbGrupa)
        Me.Controls.Add(Me.cmbTowar_jm)
        Me.Controls.Add(Me.Towar_VATTextBox)
        Me.Controls.Add(Me.Towar_NazwaTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Kartoteki_Towary"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Kartoteki_Towary"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Towar_NazwaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Towar_VATTextBox As System.Windows.Forms.TextBox
    Friend WithEvents cmbTowar_jm As System.Windows.Forms.ComboBox
    Friend WithEvents cmbGrupa As System.Windows.Forms.ComboBox
    Friend WithEvents cmbRodzajKosztu As System.Windows.Forms.ComboBox
    Friend WithEvents btnAnuluj As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Towar_IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnWybierzKat As System.Windows.Forms.Button
End Class
