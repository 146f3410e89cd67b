<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPolisy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPolisy))
        Me.Pojazd_IdComboBox = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Polisa_UbezpieczycielComboBox = New System.Windows.Forms.ComboBox()
        Me.Polisa_AgentComboBox = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Polisa_NumerTextBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Polisa_WaznaOdTextBox = New System.Windows.Forms.TextBox()
        Me.Polisa_WaznaDoTextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Polisa_UwagiRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.Polisa_OC_StawkaTextBox = New System.Windows.Forms.TextBox()
        Me.Polisa_OC_ZnizkaTextBox = New System.Windows.Forms.TextBox()
        Me.Polisa_AC_StawkaTextBox = New System.Windows.Forms.TextBox()
        Me.Polisa_AC_ZnizkaTextBox = New System.Windows.Forms.TextBox()
        Me.Polisa_NNW_StawkaTextBox = New System.Windows.Forms.TextBox()
        Me.Polisa_NNW_ZnizkaTextBox = New System.Windows.Forms.TextBox()
        Me.Polisa_OCCheckBox = New System.Windows.Forms.CheckBox()
        Me.Polisa_ACCheckBox = New System.Windows.Forms.CheckBox()
        Me.Polisa_NNWCheckBox = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnAnuluj = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Polisa_IdTextBox = New System.Windows.Forms.TextBox()
        Me.Polisa_DataZawarciaTextBox = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnWaznaOd = New System.Windows.Forms.Button()
        Me.btnWaznaDo = New System.Windows.Forms.Button()
        Me.btnDataZawarcia = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Pojazd_IdComboBox
        '
        Me.Pojazd_IdComboBox.FormattingEnabled = True
        Me.Pojazd_IdComboBox.Location = New System.Drawing.Point(87, 34)
        Me.Pojazd_IdComboBox.Name = "Pojazd_IdComboBox"
        Me.Pojazd_IdComboBox.Size = New System.Drawing.Size(280, 21)
        Me.Pojazd_IdComboBox.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Pojazd"
        '
        'Polisa_UbezpieczycielComboBox
        '
        Me.Polisa_UbezpieczycielComboBox.FormattingEnabled = True
        Me.Polisa_UbezpieczycielComboBox.Location = New System.Drawing.Point(87, 61)
        Me.Polisa_UbezpieczycielComboBox.Name = "Polisa_UbezpieczycielComboBox"
        Me.Polisa_UbezpieczycielComboBox.Size = New System.Drawing.Size(280, 21)
        Me.Polisa_UbezpieczycielComboBox.TabIndex = 2
        '
        'Polisa_AgentComboBox
        '
        Me.Polisa_AgentComboBox.FormattingEnabled = True
        Me.Polisa_AgentComboBox.Location = New System.Drawing.Point(87, 88)
        Me.Polisa_AgentComboBox.Name = "Polisa_AgentComboBox"
        Me.Polisa_AgentComboBox.Size = New System.Drawing.Size(280, 21)
        Me.Polisa_AgentComboBox.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Firma"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 91)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Agent"
        '
        'Polisa_NumerTextBox
        '
        Me.Polisa_NumerTextBox.Location = New System.Drawing.Point(87, 115)
        Me.Polisa_NumerTextBox.Name = "Polisa_NumerTextBox"
        Me.Polisa_NumerTextBox.Size = New System.Drawing.Size(280, 20)
        Me.Polisa_NumerTextBox.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Nr polisy"
        '
        'Polisa_WaznaOdTextBox
        '
        Me.Polisa_WaznaOdTextBox.Location = New System.Drawing.Point(86, 141)
        Me.Polisa_WaznaOdTextBox.Name = "Polisa_WaznaOdTextBox"
        Me.Polisa_WaznaOdTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Polisa_WaznaOdTextBox.TabIndex = 5
        '
        'Polisa_WaznaDoTextBox
        '
        Me.Polisa_WaznaDoTextBox.Location = New System.Drawing.Point(245, 141)
        Me.Polisa_WaznaDoTextBox.Name = "Polisa_WaznaDoTextBox"
        Me.Polisa_WaznaDoTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Polisa_WaznaDoTextBox.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Od"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(221, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(21, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Do"
        '
        'Polisa_UwagiRichTextBox
        '
        Me.Polisa_UwagiRichTextBox.Location = New System.Drawing.Point(31, 284)
        Me.Polisa_UwagiRichTextBox.Name = "Polisa_UwagiRichTextBox"
        Me.Polisa_UwagiRichTextBox.Size = New System.Drawing.Size(336, 78)
        Me.Polisa_UwagiRichTextBox.TabIndex = 18
        Me.Polisa_UwagiRichTextBox.Text = ""
        '
        'Polisa_OC_StawkaTextBox
        '
        Me.Polisa_OC_StawkaTextBox.Location = New System.Drawing.Point(105, 190)
        Me.Polisa_OC_StawkaTextBox.Name = "Polisa_OC_StawkaTextBox"
        Me.Polisa_OC_StawkaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Polisa_OC_StawkaTextBox.TabIndex = 10
        '
        'Polisa_OC_ZnizkaTextBox
        '
        Me.Polisa_OC_ZnizkaTextBox.Location = New System.Drawing.Point(267, 190)
        Me.Polisa_OC_ZnizkaTextBox.Name = "Polisa_OC_ZnizkaTextBox"
        Me.Polisa_OC_ZnizkaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Polisa_OC_ZnizkaTextBox.TabIndex = 11
        '
        'Polisa_AC_StawkaTextBox
        '
        Me.Polisa_AC_StawkaTextBox.Location = New System.Drawing.Point(105, 216)
        Me.Polisa_AC_StawkaTextBox.Name = "Polisa_AC_StawkaTextBox"
        Me.Polisa_AC_StawkaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Polisa_AC_StawkaTextBox.TabIndex = 13
        '
        'Polisa_AC_ZnizkaTextBox
        '
        Me.Polisa_AC_ZnizkaTextBox.Location = New System.Drawing.Point(267, 216)
        Me.Polisa_AC_ZnizkaTextBox.Name = "Polisa_AC_ZnizkaTextBox"
        Me.Polisa_AC_ZnizkaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Polisa_AC_ZnizkaTextBox.TabIndex = 14
        '
        'Polisa_NNW_StawkaTextBox
        '
        Me.Polisa_NNW_StawkaTextBox.Location = New System.Drawing.Point(105, 242)
        Me.Polisa_NNW_StawkaTextBox.Name = "Polisa_NNW_StawkaTextBox"
        Me.Polisa_NNW_StawkaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Polisa_NNW_StawkaTextBox.TabIndex = 16
        '
        'Polisa_NNW_ZnizkaTextBox
        '
        Me.Polisa_NNW_ZnizkaTextBox.Location = New System.Drawing.Point(267, 242)
        Me.Polisa_NNW_ZnizkaTextBox.Name = "Polisa_NNW_ZnizkaTextBox"
        Me.Polisa_NNW_ZnizkaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Polisa_NNW_ZnizkaTextBox.TabIndex = 17
        '
        'Polisa_OCCheckBox
        '
        Me.Polisa_OCCheckBox.AutoSize = True
        Me.Polisa_OCCheckBox.Location = New System.Drawing.Point(31, 193)
        Me.Polisa_OCCheckBox.Name = "Polisa_OCCheckBox"
        Me.Polisa_OCCheckBox.Size = New System.Drawing.Size(41, 17)
        Me.Polisa_OCCheckBox.TabIndex = 9
        Me.Polisa_OCCheckBox.Text = "OC"
        Me.Polisa_OCCheckBox.UseVisualStyleBackColor = True
        '
        'Polisa_ACCheckBox
        '
        Me.Polisa_ACCheckBox.AutoSize = True
        Me.Polisa_ACCheckBox.Location = New System.Drawing.Point(31, 219)
        Me.Polisa_ACCheckBox.Name = "Polisa_ACCheckBox"
        Me.Polisa_ACCheckBox.Size = New System.Drawing.Size(40, 17)
        Me.Polisa_ACCheckBox.TabIndex = 12
        Me.Polisa_ACCheckBox.Text = "AC"
        Me.Polisa_ACCheckBox.UseVisualStyleBackColor = True
        '
        'Polisa_NNWCheckBox
        '
        Me.Polisa_NNWCheckBox.AutoSize = True
        Me.Polisa_NNWCheckBox.Location = New System.Drawing.Point(31, 246)
        Me.Polisa_NNWCheckBox.Name = "Polisa_NNWCheckBox"
        Me.Polisa_NNWCheckBox.Size = New System.Drawing.Size(53, 17)
        Me.Polisa_NNWCheckBox.TabIndex = 15
        Me.Polisa_NNWCheckBox.Text = "NNW"
        Me.Polisa_NNWCheckBox.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(102, 174)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "Stawka"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(264, 174)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "Zniżka"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 174)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Posiadane polisy"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(30, 267)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Uwagi"
        '
        'btnAnuluj
        '
        Me.btnAnuluj.Image = My.Resources.Resources.FrmAnuluj
        Me.btnAnuluj.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnuluj.Location = New System.Drawing.Point(287, 368)
        Me.btnAnuluj.Name = "btnAnuluj"
        Me.btnAnuluj.Size = New System.Drawing.Size(80, 32)
        Me.btnAnuluj.TabIndex = 20
        Me.btnAnuluj.Text = "Anuluj"
        Me.btnAnuluj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAnuluj.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.frmZapisz
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(191, 368)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 32)
        Me.btnOK.TabIndex = 19
        Me.btnOK.Text = "Zapisz"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Polisa_IdTextBox
        '
        Me.Polisa_IdTextBox.Location = New System.Drawing.Point(26, 376)
        Me.Polisa_IdTextBox.Name = "Polisa_IdTextBox"
        Me.Polisa_IdTextBox.ReadOnly = True
        Me.Polisa_IdTextBox.Size = New System.Drawing.Size(0, 20)
        Me.Polisa_IdTextBox.TabIndex = 53
        '
        'Polisa_DataZawarciaTextBox
        '
        Me.Polisa_DataZawarciaTextBox.Location = New System.Drawing.Point(86, 8)
        Me.Polisa_DataZawarciaTextBox.Name = "Polisa_DataZawarciaTextBox"
        Me.Polisa_DataZawarciaTextBox.Size = New System.Drawing.Size(100, 20)
        Me.Polisa_DataZawarciaTextBox.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 13)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "Data zawarcia"
        '
        'btnWaznaOd
        '
        Me.btnWaznaOd.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnWaznaOd.Image = My.Resources.Resources.Down
        Me.btnWaznaOd.Location = New System.Drawing.Point(184, 140)
        Me.btnWaznaOd.Name = "btnWaznaOd"
        Me.btnWaznaOd.Size = New System.Drawing.Size(25, 22)
        Me.btnWaznaOd.TabIndex = 6
        Me.btnWaznaOd.UseVisualStyleBackColor = False
        '
        'btnWaznaDo
        '
        Me.btnWaznaDo.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnWaznaDo.Image = My.Resources.Resources.Down
        Me.btnWaznaDo.Location = New System.Drawing.Point(342, 140)
        Me.btnWaznaDo.Name = "btnWaznaDo"
        Me.btnWaznaDo.Size = New System.Drawing.Size(25, 22)
        Me.btnWaznaDo.TabIndex = 8
        Me.btnWaznaDo.UseVisualStyleBackColor = False
        '
        'btnDataZawarcia
        '
        Me.btnDataZawarcia.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.btnDataZawarcia.Image = My.Resources.Resources.Down
        Me.btnDataZawarcia.Location = New System.Drawing.Point(184, 7)
        Me.btnDataZawarcia.Name = "btnDataZawarcia"
        Me.btnDataZawarcia.Size = New System.Drawing.Size(25, 22)
        Me.btnDataZawarcia.TabIndex = 56
        Me.btnDataZawarcia.UseVisualStyleBackColor = False
        '
        'frmPolisy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 407)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDataZawarcia)
        Me.Controls.Add(Me.btnWaznaDo)
        Me.Controls.Add(Me.btnWaznaOd)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Polisa_DataZawarciaTextBox)
        Me.Controls.Add(Me.Polisa_IdTextBox)
        Me.Controls.Add(Me.btnAnuluj)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Polisa_NNWCheckBox)
        Me.Controls.Add(Me.Polisa_ACCheckBox)
        Me.Controls.Add(Me.Polisa_OCCheckBox)
        Me.Controls.Add(Me.Polisa_NNW_ZnizkaTextBox)
        Me.Controls.Add(Me.Polisa_NNW_StawkaTextBox)
        Me.Controls.Add(Me.Polisa_AC_ZnizkaTextBox)
        Me.Controls.Add(Me.Polisa_AC_StawkaTextBox)
        Me.Controls.Add(Me.Polisa_OC_ZnizkaTextBox)
        Me.Controls.Add(Me.Polisa_OC_StawkaTextBox)
        Me.Controls.Add(Me.Polisa_UwagiRichTextBox)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Polisa_WaznaDoTextBox)
        Me.Controls.Add(Me.Polisa_WaznaOdTextBox)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Polisa_NumerTextBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Polisa_AgentComboBox)
        Me.Controls.Add(Me.Polisa_UbezpieczycielComboBox)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Pojazd_IdComboBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPolisy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPolisy"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pojazd_IdComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Polisa_UbezpieczycielComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Polisa_AgentComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Polisa_NumerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Polisa_WaznaOdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Polisa_WaznaDoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Polisa_UwagiRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Polisa_OC_StawkaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Polisa_OC_ZnizkaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Polisa_AC_StawkaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Polisa_AC_ZnizkaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Polisa_NNW_StawkaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Polisa_NNW_ZnizkaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Polisa_OCCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Polisa_ACCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Polisa_NNWCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnAnuluj As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Polisa_IdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Polisa_DataZawarciaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnWaznaOd As System.Windows.Forms.Button
    Friend WithEvents btnWaznaDo As System.Windows.Forms.Button
    Friend WithEvents btnDataZawarcia As System.Windows.Forms.Button

End Class
