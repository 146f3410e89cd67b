<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrzypomnienia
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
        Dim Przypomnij_NotatkaLabel As System.Windows.Forms.Label
        Dim Przypomnij_DataLabel As System.Windows.Forms.Label
        Dim Przypomnij_PrzebiegLabel As System.Windows.Forms.Label
        Dim Przypomnij_NazwaLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrzypomnienia))
        Me.Przypomnij_WykonaneCheckBox = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Przypomnij_NotatkaRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.Przypomnij_DataDateTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.Przypomnij_PrzebiegTextBox = New System.Windows.Forms.TextBox()
        Me.Przypomnij_IdPojazduTextBox = New System.Windows.Forms.TextBox()
        Me.btnAnuluj = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbPojazd = New System.Windows.Forms.ComboBox()
        Me.Przypomnij_NazwaTextBox = New System.Windows.Forms.TextBox()
        Me.Przypomnij_IdTextBox = New System.Windows.Forms.TextBox()
        Przypomnij_NotatkaLabel = New System.Windows.Forms.Label()
        Przypomnij_DataLabel = New System.Windows.Forms.Label()
        Przypomnij_PrzebiegLabel = New System.Windows.Forms.Label()
        Przypomnij_NazwaLabel = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Przypomnij_NotatkaLabel
        '
        Przypomnij_NotatkaLabel.AutoSize = True
        Przypomnij_NotatkaLabel.Location = New System.Drawing.Point(6, 77)
        Przypomnij_NotatkaLabel.Name = "Przypomnij_NotatkaLabel"
        Przypomnij_NotatkaLabel.Size = New System.Drawing.Size(45, 13)
        Przypomnij_NotatkaLabel.TabIndex = 13
        Przypomnij_NotatkaLabel.Text = "Notatka"
        '
        'Przypomnij_DataLabel
        '
        Przypomnij_DataLabel.AutoSize = True
        Przypomnij_DataLabel.Location = New System.Drawing.Point(10, 58)
        Przypomnij_DataLabel.Name = "Przypomnij_DataLabel"
        Przypomnij_DataLabel.Size = New System.Drawing.Size(30, 13)
        Przypomnij_DataLabel.TabIndex = 7
        Przypomnij_DataLabel.Text = "Data"
        '
        'Przypomnij_PrzebiegLabel
        '
        Przypomnij_PrzebiegLabel.AutoSize = True
        Przypomnij_PrzebiegLabel.Location = New System.Drawing.Point(10, 31)
        Przypomnij_PrzebiegLabel.Name = "Przypomnij_PrzebiegLabel"
        Przypomnij_PrzebiegLabel.Size = New System.Drawing.Size(48, 13)
        Przypomnij_PrzebiegLabel.TabIndex = 5
        Przypomnij_PrzebiegLabel.Text = "Przebieg"
        '
        'Przypomnij_NazwaLabel
        '
        Przypomnij_NazwaLabel.AutoSize = True
        Przypomnij_NazwaLabel.Location = New System.Drawing.Point(13, 42)
        Przypomnij_NazwaLabel.Name = "Przypomnij_NazwaLabel"
        Przypomnij_NazwaLabel.Size = New System.Drawing.Size(37, 13)
        Przypomnij_NazwaLabel.TabIndex = 26
        Przypomnij_NazwaLabel.Text = "Temat"
        '
        'Przypomnij_WykonaneCheckBox
        '
        Me.Przypomnij_WykonaneCheckBox.Location = New System.Drawing.Point(89, 325)
        Me.Przypomnij_WykonaneCheckBox.Name = "Przypomnij_WykonaneCheckBox"
        Me.Przypomnij_WykonaneCheckBox.Size = New System.Drawing.Size(104, 24)
        Me.Przypomnij_WykonaneCheckBox.TabIndex = 34
        Me.Przypomnij_WykonaneCheckBox.Text = "Wykonane ?"
        Me.Przypomnij_WykonaneCheckBox.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Przypomnij_NotatkaLabel)
        Me.GroupBox1.Controls.Add(Me.Przypomnij_NotatkaRichTextBox)
        Me.GroupBox1.Controls.Add(Przypomnij_DataLabel)
        Me.GroupBox1.Controls.Add(Me.Przypomnij_DataDateTimePicker)
        Me.GroupBox1.Controls.Add(Przypomnij_PrzebiegLabel)
        Me.GroupBox1.Controls.Add(Me.Przypomnij_PrzebiegTextBox)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 65)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(430, 250)
        Me.GroupBox1.TabIndex = 33
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Szczegóły"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(244, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Pozostało dni:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(245, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Pozostało km:"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(322, 28)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 18
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(322, 57)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 17
        '
        'Przypomnij_NotatkaRichTextBox
        '
        Me.Przypomnij_NotatkaRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Przypomnij_NotatkaRichTextBox.Location = New System.Drawing.Point(9, 95)
        Me.Przypomnij_NotatkaRichTextBox.Name = "Przypomnij_NotatkaRichTextBox"
        Me.Przypomnij_NotatkaRichTextBox.Size = New System.Drawing.Size(409, 138)
        Me.Przypomnij_NotatkaRichTextBox.TabIndex = 14
        Me.Przypomnij_NotatkaRichTextBox.Text = ""
        '
        'Przypomnij_DataDateTimePicker
        '
        Me.Przypomnij_DataDateTimePicker.Location = New System.Drawing.Point(66, 54)
        Me.Przypomnij_DataDateTimePicker.Name = "Przypomnij_DataDateTimePicker"
        Me.Przypomnij_DataDateTimePicker.Size = New System.Drawing.Size(173, 20)
        Me.Przypomnij_DataDateTimePicker.TabIndex = 8
        '
        'Przypomnij_PrzebiegTextBox
        '
        Me.Przypomnij_PrzebiegTextBox.Location = New System.Drawing.Point(65, 28)
        Me.Przypomnij_PrzebiegTextBox.Name = "Przypomnij_PrzebiegTextBox"
        Me.Przypomnij_PrzebiegTextBox.Size = New System.Drawing.Size(174, 20)
        Me.Przypomnij_PrzebiegTextBox.TabIndex = 6
        '
        'Przypomnij_IdPojazduTextBox
        '
        Me.Przypomnij_IdPojazduTextBox.Location = New System.Drawing.Point(49, 321)
        Me.Przypomnij_IdPojazduTextBox.Name = "Przypomnij_IdPojazduTextBox"
        Me.Przypomnij_IdPojazduTextBox.ReadOnly = True
        Me.Przypomnij_IdPojazduTextBox.Size = New System.Drawing.Size(0, 20)
        Me.Przypomnij_IdPojazduTextBox.TabIndex = 32
        '
        'btnAnuluj
        '
        Me.btnAnuluj.Image = My.Resources.Resources.FrmAnuluj
        Me.btnAnuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnuluj.Location = New System.Drawing.Point(360, 325)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(80, 32)
        Me.btnAnuluj.TabIndex = 31
        Me.btnAnuluj.Text = "Anuluj"
        Me.btnAnuluj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnuluj.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Image = My.Resources.Resources.frmZapisz
        Me.btnOk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOk.Location = New System.Drawing.Point(274, 325)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 32)
        Me.btnOk.TabIndex = 30
        Me.btnOk.Text = "Zapisz"
        Me.btnOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Pojazd"
        '
        'cmbPojazd
        '
        Me.cmbPojazd.FormattingEnabled = True
        Me.cmbPojazd.Location = New System.Drawing.Point(68, 12)
        Me.cmbPojazd.Name = "cmbPojazd"
        Me.cmbPojazd.Size = New System.Drawing.Size(360, 21)
        Me.cmbPojazd.TabIndex = 28
        '
        'Przypomnij_NazwaTextBox
        '
        Me.Przypomnij_NazwaTextBox.Location = New System.Drawing.Point(68, 39)
        Me.Przypomnij_NazwaTextBox.Name = "Przypomnij_NazwaTextBox"
        Me.Przypomnij_NazwaTextBox.Size = New System.Drawing.Size(360, 20)
        Me.Przypomnij_NazwaTextBox.TabIndex = 27
        '
        'Przypomnij_IdTextBox
        '
        Me.Przypomnij_IdTextBox.Location = New System.Drawing.Point(21, 321)
        Me.Przypomnij_IdTextBox.Name = "Przypomnij_IdTextBox"
        Me.Przypomnij_IdTextBox.ReadOnly = True
        Me.Przypomnij_IdTextBox.Size = New System.Drawing.Size(0, 20)
        Me.Przypomnij_IdTextBox.TabIndex = 25
        '
        'frmPrzypomnienia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(452, 366)
        Me.Controls.Add(Me.Przypomnij_WykonaneCheckBox)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Przypomnij_IdPojazduTextBox)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbPojazd)
        Me.Controls.Add(Przypomnij_NazwaLabel)
        Me.Controls.Add(Me.Przypomnij_NazwaTextBox)
        Me.Controls.Add(Me.Przypomnij_IdTextBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPrzypomnienia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPrzypomnienia"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Przypomnij_WykonaneCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Przypomnij_NotatkaRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Przypomnij_DataDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents Przypomnij_PrzebiegTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Przypomnij_IdPojazduTextBox As System.Windows.Forms.TextBox
    Friend WithEvents btnAnuluj As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbPojazd As System.Windows.Forms.ComboBox
    Friend WithEvents Przypomnij_NazwaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Przypomnij_IdTextBox As System.Windows.Forms.TextBox
End Class
