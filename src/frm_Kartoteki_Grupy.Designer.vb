<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Kartoteki_Grupy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Kartoteki_Grupy))
        Me.Kmb_GrupaComboBox = New System.Windows.Forms.ComboBox()
        Me.Kmb_NazwaTextBox = New System.Windows.Forms.TextBox()
        Me.Kmb_GrupaLabel = New System.Windows.Forms.Label()
        Me.Kmb_NazwaLabel = New System.Windows.Forms.Label()
        Me.Kmb_IdTextBox = New System.Windows.Forms.TextBox()
        Me.btnAnuluj = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Kmb_GrupaComboBox
        '
        Me.Kmb_GrupaComboBox.FormattingEnabled = True
        Me.Kmb_GrupaComboBox.Location = New System.Drawing.Point(52, 15)
        Me.Kmb_GrupaComboBox.Name = "Kmb_GrupaComboBox"
        Me.Kmb_GrupaComboBox.Size = New System.Drawing.Size(340, 21)
        Me.Kmb_GrupaComboBox.TabIndex = 0
        '
        'Kmb_NazwaTextBox
        '
        Me.Kmb_NazwaTextBox.Location = New System.Drawing.Point(52, 42)
        Me.Kmb_NazwaTextBox.Name = "Kmb_NazwaTextBox"
        Me.Kmb_NazwaTextBox.Size = New System.Drawing.Size(340, 20)
        Me.Kmb_NazwaTextBox.TabIndex = 1
        '
        'Kmb_GrupaLabel
        '
        Me.Kmb_GrupaLabel.AutoSize = True
        Me.Kmb_GrupaLabel.Location = New System.Drawing.Point(10, 20)
        Me.Kmb_GrupaLabel.Name = "Kmb_GrupaLabel"
        Me.Kmb_GrupaLabel.Size = New System.Drawing.Size(36, 13)
        Me.Kmb_GrupaLabel.TabIndex = 2
        Me.Kmb_GrupaLabel.Text = "Grupa"
        '
        'Kmb_NazwaLabel
        '
        Me.Kmb_NazwaLabel.AutoSize = True
        Me.Kmb_NazwaLabel.Location = New System.Drawing.Point(10, 45)
        Me.Kmb_NazwaLabel.Name = "Kmb_NazwaLabel"
        Me.Kmb_NazwaLabel.Size = New System.Drawing.Size(40, 13)
        Me.Kmb_NazwaLabel.TabIndex = 3
        Me.Kmb_NazwaLabel.Text = "Nazwa"
        '
        'Kmb_IdTextBox
        '
        Me.Kmb_IdTextBox.Location = New System.Drawing.Point(29, 97)
        Me.Kmb_IdTextBox.Name = "Kmb_IdTextBox"
        Me.Kmb_IdTextBox.ReadOnly = True
        Me.Kmb_IdTextBox.Size = New System.Drawing.Size(0, 20)
        Me.Kmb_IdTextBox.TabIndex = 53
        Me.Kmb_IdTextBox.TabStop = False
        '
        'btnAnuluj
        '
        Me.btnAnuluj.Image = Global.AutoStatv1._0.My.Resources.Resources.FrmAnuluj
        Me.btnAnuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnuluj.Location = New System.Drawing.Point(312, 70)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(80, 32)
        Me.btnAnuluj.TabIndex = 2
        Me.btnAnuluj.Text = "Anuluj"
        Me.btnAnuluj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnuluj.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = Global.AutoStatv1._0.My.Resources.Resources.frmZapisz
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(226, 70)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 32)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "Zapisz"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frm_Kartoteki_Grupy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 111)
        Me.ControlBox = False
        Me.Controls.Add(Me.Kmb_IdTextBox)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Kmb_NazwaLabel)
        Me.Controls.Add(Me.Kmb_GrupaLabel)
        Me.Controls.Add(Me.Kmb_NazwaTextBox)
        Me.Controls.Add(Me.Kmb_GrupaComboBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Kartoteki_Grupy"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Kartoteki_Grupy"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Kmb_GrupaComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Kmb_NazwaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Kmb_GrupaLabel As System.Windows.Forms.Label
    Friend WithEvents Kmb_NazwaLabel As System.Windows.Forms.Label
    Friend WithEvents btnAnuluj As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Kmb_IdTextBox As System.Windows.Forms.TextBox
End Class
