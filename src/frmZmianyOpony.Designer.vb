<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZmianyOpony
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmZmianyOpony))
        Me.OpZmiana_IdTextBox = New System.Windows.Forms.TextBox()
        Me.OpPojazdIdComboBox = New System.Windows.Forms.ComboBox()
        Me.OpZmana_OpZdejmowanaComboBox = New System.Windows.Forms.ComboBox()
        Me.OpZmiana_DataTextBox = New System.Windows.Forms.TextBox()
        Me.OpZmiana_IlDniTextBox = New System.Windows.Forms.TextBox()
        Me.OpZmiana_StanLicznikaTextBox = New System.Windows.Forms.TextBox()
        Me.OpZmiana_IlKmTextBox = New System.Windows.Forms.TextBox()
        Me.OpZmiana_OpZalozonaComboBox = New System.Windows.Forms.ComboBox()
        Me.OpZmiana_DataLabel = New System.Windows.Forms.Label()
        Me.OpZmiana_IlKmLabel = New System.Windows.Forms.Label()
        Me.OpZmiana_StanLicznikaLabel = New System.Windows.Forms.Label()
        Me.OpZmiana_IlDniLabel = New System.Windows.Forms.Label()
        Me.btnAnuluj = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpZmiana_IdTextBox
        '
        Me.OpZmiana_IdTextBox.Location = New System.Drawing.Point(15, 323)
        Me.OpZmiana_IdTextBox.Name = "OpZmiana_IdTextBox"
        Me.OpZmiana_IdTextBox.ReadOnly = True
        Me.OpZmiana_IdTextBox.Size = New System.Drawing.Size(0, 20)
        Me.OpZmiana_IdTextBox.TabIndex = 100
        Me.OpZmiana_IdTextBox.TabStop = False
        '
        'OpPojazdIdComboBox
        '
        Me.OpPojazdIdComboBox.FormattingEnabled = True
        Me.OpPojazdIdComboBox.Location = New System.Drawing.Point(6, 26)
        Me.OpPojazdIdComboBox.Name = "OpPojazdIdComboBox"
        Me.OpPojazdIdComboBox.Size = New System.Drawing.Size(350, 21)
        Me.OpPojazdIdComboBox.TabIndex = 1
        '
        'OpZmana_OpZdejmowanaComboBox
        '
        Me.OpZmana_OpZdejmowanaComboBox.FormattingEnabled = True
        Me.OpZmana_OpZdejmowanaComboBox.Location = New System.Drawing.Point(6, 25)
        Me.OpZmana_OpZdejmowanaComboBox.Name = "OpZmana_OpZdejmowanaComboBox"
        Me.OpZmana_OpZdejmowanaComboBox.Size = New System.Drawing.Size(350, 21)
        Me.OpZmana_OpZdejmowanaComboBox.TabIndex = 2
        '
        'OpZmiana_DataTextBox
        '
        Me.OpZmiana_DataTextBox.Location = New System.Drawing.Point(9, 70)
        Me.OpZmiana_DataTextBox.Name = "OpZmiana_DataTextBox"
        Me.OpZmiana_DataTextBox.Size = New System.Drawing.Size(150, 20)
        Me.OpZmiana_DataTextBox.TabIndex = 3
        '
        'OpZmiana_IlDniTextBox
        '
        Me.OpZmiana_IlDniTextBox.Location = New System.Drawing.Point(206, 70)
        Me.OpZmiana_IlDniTextBox.Name = "OpZmiana_IlDniTextBox"
        Me.OpZmiana_IlDniTextBox.ReadOnly = True
        Me.OpZmiana_IlDniTextBox.Size = New System.Drawing.Size(150, 20)
        Me.OpZmiana_IlDniTextBox.TabIndex = 4
        '
        'OpZmiana_StanLicznikaTextBox
        '
        Me.OpZmiana_StanLicznikaTextBox.Location = New System.Drawing.Point(9, 115)
        Me.OpZmiana_StanLicznikaTextBox.Name = "OpZmiana_StanLicznikaTextBox"
        Me.OpZmiana_StanLicznikaTextBox.Size = New System.Drawing.Size(150, 20)
        Me.OpZmiana_StanLicznikaTextBox.TabIndex = 5
        '
        'OpZmiana_IlKmTextBox
        '
        Me.OpZmiana_IlKmTextBox.Location = New System.Drawing.Point(206, 118)
        Me.OpZmiana_IlKmTextBox.Name = "OpZmiana_IlKmTextBox"
        Me.OpZmiana_IlKmTextBox.ReadOnly = True
        Me.OpZmiana_IlKmTextBox.Size = New System.Drawing.Size(150, 20)
        Me.OpZmiana_IlKmTextBox.TabIndex = 6
        '
        'OpZmiana_OpZalozonaComboBox
        '
        Me.OpZmiana_OpZalozonaComboBox.FormattingEnabled = True
        Me.OpZmiana_OpZalozonaComboBox.Location = New System.Drawing.Point(9, 26)
        Me.OpZmiana_OpZalozonaComboBox.Name = "OpZmiana_OpZalozonaComboBox"
        Me.OpZmiana_OpZalozonaComboBox.Size = New System.Drawing.Size(350, 21)
        Me.OpZmiana_OpZalozonaComboBox.TabIndex = 7
        '
        'OpZmiana_DataLabel
        '
        Me.OpZmiana_DataLabel.AutoSize = True
        Me.OpZmiana_DataLabel.Location = New System.Drawing.Point(6, 52)
        Me.OpZmiana_DataLabel.Name = "OpZmiana_DataLabel"
        Me.OpZmiana_DataLabel.Size = New System.Drawing.Size(30, 13)
        Me.OpZmiana_DataLabel.TabIndex = 11
        Me.OpZmiana_DataLabel.Text = "Data"
        '
        'OpZmiana_IlKmLabel
        '
        Me.OpZmiana_IlKmLabel.AutoSize = True
        Me.OpZmiana_IlKmLabel.Location = New System.Drawing.Point(203, 102)
        Me.OpZmiana_IlKmLabel.Name = "OpZmiana_IlKmLabel"
        Me.OpZmiana_IlKmLabel.Size = New System.Drawing.Size(30, 13)
        Me.OpZmiana_IlKmLabel.TabIndex = 14
        Me.OpZmiana_IlKmLabel.Text = "Il Km"
        '
        'OpZmiana_StanLicznikaLabel
        '
        Me.OpZmiana_StanLicznikaLabel.AutoSize = True
        Me.OpZmiana_StanLicznikaLabel.Location = New System.Drawing.Point(6, 98)
        Me.OpZmiana_StanLicznikaLabel.Name = "OpZmiana_StanLicznikaLabel"
        Me.OpZmiana_StanLicznikaLabel.Size = New System.Drawing.Size(67, 13)
        Me.OpZmiana_StanLicznikaLabel.TabIndex = 13
        Me.OpZmiana_StanLicznikaLabel.Text = "Stan licznika"
        '
        'OpZmiana_IlDniLabel
        '
        Me.OpZmiana_IlDniLabel.AutoSize = True
        Me.OpZmiana_IlDniLabel.Location = New System.Drawing.Point(203, 54)
        Me.OpZmiana_IlDniLabel.Name = "OpZmiana_IlDniLabel"
        Me.OpZmiana_IlDniLabel.Size = New System.Drawing.Size(31, 13)
        Me.OpZmiana_IlDniLabel.TabIndex = 12
        Me.OpZmiana_IlDniLabel.Text = "Il Dni"
        '
        'btnAnuluj
        '
        Me.btnAnuluj.Image = My.Resources.Resources.FrmAnuluj
        Me.btnAnuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnuluj.Location = New System.Drawing.Point(306, 316)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(80, 32)
        Me.btnAnuluj.TabIndex = 9
        Me.btnAnuluj.Text = "Anuluj"
        Me.btnAnuluj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnuluj.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.frmZapisz
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(210, 316)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 32)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "Zapisz"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.OpPojazdIdComboBox)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(371, 64)
        Me.GroupBox1.TabIndex = 53
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Pojazd"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OpZmana_OpZdejmowanaComboBox)
        Me.GroupBox2.Controls.Add(Me.OpZmiana_DataTextBox)
        Me.GroupBox2.Controls.Add(Me.OpZmiana_IlDniTextBox)
        Me.GroupBox2.Controls.Add(Me.OpZmiana_StanLicznikaTextBox)
        Me.GroupBox2.Controls.Add(Me.OpZmiana_IlKmTextBox)
        Me.GroupBox2.Controls.Add(Me.OpZmiana_IlKmLabel)
        Me.GroupBox2.Controls.Add(Me.OpZmiana_StanLicznikaLabel)
        Me.GroupBox2.Controls.Add(Me.OpZmiana_DataLabel)
        Me.GroupBox2.Controls.Add(Me.OpZmiana_IlDniLabel)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 80)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(371, 151)
        Me.GroupBox2.TabIndex = 54
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Zdejmowana opona"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.OpZmiana_OpZalozonaComboBox)
        Me.GroupBox3.Location = New System.Drawing.Point(15, 237)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(371, 67)
        Me.GroupBox3.TabIndex = 55
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Założona opona"
        '
        'frmZmianyOpony
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(397, 361)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.OpZmiana_IdTextBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmZmianyOpony"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmZmianyOpony"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpZmiana_IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OpPojazdIdComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents OpZmana_OpZdejmowanaComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents OpZmiana_DataTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OpZmiana_IlDniTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OpZmiana_StanLicznikaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OpZmiana_IlKmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OpZmiana_OpZalozonaComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents OpZmiana_DataLabel As System.Windows.Forms.Label
    Friend WithEvents OpZmiana_IlKmLabel As System.Windows.Forms.Label
    Friend WithEvents OpZmiana_StanLicznikaLabel As System.Windows.Forms.Label
    Friend WithEvents OpZmiana_IlDniLabel As System.Windows.Forms.Label
    Friend WithEvents btnAnuluj As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
End Class
