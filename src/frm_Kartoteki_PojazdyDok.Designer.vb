<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Kartoteki_PojazdyDok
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Kartoteki_PojazdyDok))
        Me.DokRodzajComboBox = New System.Windows.Forms.ComboBox
        Me.DokSeriaNrTextBox = New System.Windows.Forms.TextBox
        Me.DokOrganWydajRichTextBox = New System.Windows.Forms.RichTextBox
        Me.DokDataWydTextBox = New System.Windows.Forms.TextBox
        Me.DokDataWaznTextBox = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.DokPojazdIdComboBox = New System.Windows.Forms.ComboBox
        Me.btnAnuluj = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnWaznyDo = New System.Windows.Forms.Button
        Me.DokIdTextBox = New System.Windows.Forms.TextBox
        Me.btnWaznyOd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'DokRodzajComboBox
        '
        Me.DokRodzajComboBox.FormattingEnabled = True
        Me.DokRodzajComboBox.Location = New System.Drawing.Point(93, 36)
        Me.DokRodzajComboBox.Name = "DokRodzajComboBox"
        Me.DokRodzajComboBox.Size = New System.Drawing.Size(340, 21)
        Me.DokRodzajComboBox.TabIndex = 1
        '
        'DokSeriaNrTextBox
        '
        Me.DokSeriaNrTextBox.Location = New System.Drawing.Point(93, 63)
        Me.DokSeriaNrTextBox.Name = "DokSeriaNrTextBox"
        Me.DokSeriaNrTextBox.Size = New System.Drawing.Size(340, 20)
        Me.DokSeriaNrTextBox.TabIndex = 2
        '
        'DokOrganWydajRichTextBox
        '
        Me.DokOrganWydajRichTextBox.Location = New System.Drawing.Point(93, 89)
        Me.DokOrganWydajRichTextBox.Name = "DokOrganWydajRichTextBox"
        Me.DokOrganWydajRichTextBox.Size = New System.Drawing.Size(340, 65)
        Me.DokOrganWydajRichTextBox.TabIndex = 3
        Me.DokOrganWydajRichTextBox.Text = ""
        '
        'DokDataWydTextBox
        '
        Me.DokDataWydTextBox.Location = New System.Drawing.Point(93, 160)
        Me.DokDataWydTextBox.Name = "DokDataWydTextBox"
        Me.DokDataWydTextBox.Size = New System.Drawing.Size(100, 20)
        Me.DokDataWydTextBox.TabIndex = 4
        '
        'DokDataWaznTextBox
        '
        Me.DokDataWaznTextBox.Location = New System.Drawing.Point(310, 160)
        Me.DokDataWaznTextBox.Name = "DokDataWaznTextBox"
        Me.DokDataWaznTextBox.Size = New System.Drawing.Size(100, 20)
        Me.DokDataWaznTextBox.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Rodzaj dok."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Nr i seria"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Wydany przez"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Ważny od:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(283, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Do"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Pojazd"
        '
        'DokPojazdIdComboBox
        '
        Me.DokPojazdIdComboBox.FormattingEnabled = True
        Me.DokPojazdIdComboBox.Location = New System.Drawing.Point(93, 9)
        Me.DokPojazdIdComboBox.Name = "DokPojazdIdComboBox"
        Me.DokPojazdIdComboBox.Size = New System.Drawing.Size(340, 21)
        Me.DokPojazdIdComboBox.TabIndex = 0
        '
        'btnAnuluj
        '
        Me.btnAnuluj.Image = My.Resources.Resources.FrmAnuluj
        Me.btnAnuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnuluj.Location = New System.Drawing.Point(353, 196)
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
        Me.btnOK.Location = New System.Drawing.Point(257, 196)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 32)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "Zapisz"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnWaznyDo
        '
        Me.btnWaznyDo.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnWaznyDo.Image = My.Resources.Resources.Down
        Me.btnWaznyDo.Location = New System.Drawing.Point(389, 161)
        Me.btnWaznyDo.Name = "btnWaznyDo"
        Me.btnWaznyDo.Size = New System.Drawing.Size(20, 18)
        Me.btnWaznyDo.TabIndex = 7
        Me.btnWaznyDo.UseVisualStyleBackColor = False
        '
        'DokIdTextBox
        '
        Me.DokIdTextBox.Location = New System.Drawing.Point(93, 198)
        Me.DokIdTextBox.Name = "DokIdTextBox"
        Me.DokIdTextBox.ReadOnly = True
        Me.DokIdTextBox.Size = New System.Drawing.Size(0, 20)
        Me.DokIdTextBox.TabIndex = 53
        Me.DokIdTextBox.TabStop = False
        '
        'btnWaznyOd
        '
        Me.btnWaznyOd.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnWaznyOd.Image = My.Resources.Resources.Down
        Me.btnWaznyOd.Location = New System.Drawing.Point(172, 161)
        Me.btnWaznyOd.Name = "btnWaznyOd"
        Me.btnWaznyOd.Size = New System.Drawing.Size(20, 18)
        Me.btnWaznyOd.TabIndex = 5
        Me.btnWaznyOd.UseVisualStyleBackColor = False
        '
        'frm_Kartoteki_PojazdyDok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(445, 241)
        Me.ControlBox = False
        Me.Controls.Add(Me.DokIdTextBox)
        Me.Controls.Add(Me.btnWaznyDo)
        Me.Controls.Add(Me.btnWaznyOd)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DokPojazdIdComboBox)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DokDataWaznTextBox)
        Me.Controls.Add(Me.DokDataWydTextBox)
        Me.Controls.Add(Me.DokOrganWydajRichTextBox)
        Me.Controls.Add(Me.DokSeriaNrTextBox)
        Me.Controls.Add(Me.DokRodzajComboBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Kartoteki_PojazdyDok"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Kartoteki_PojazdyDok"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DokRodzajComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents DokSeriaNrTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DokOrganWydajRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents DokDataWydTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DokDataWaznTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DokPojazdIdComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents btnAnuluj As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnWaznyOd As System.Windows.Forms.Button
    Friend WithEvents btnWaznyDo As System.Windows.Forms.Button
    Friend WithEvents DokIdTextBox As System.Windows.Forms.TextBox
End Class
