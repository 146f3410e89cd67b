Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox3_Kartoteki As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4_Kartoteki As System.Windows.Forms.Panel
    Friend WithEvents Label4_Kartoteki_Text As System.Windows.Forms.Label
    Friend WithEvents Label4_Kartoteki_Title As System.Windows.Forms.Label
    Friend WithEvents PictureBox4_Kartoteki As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5_Kartoteki As System.Windows.Forms.Panel
    Friend WithEvents Label5_Kartoteki_Text As System.Windows.Forms.Label
    Friend WithEvents Label5_Kartoteki_Title As System.Windows.Forms.Label
    Friend WithEvents PictureBox5_Kartoteki As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6_Kartoteki As System.Windows.Forms.Panel
    Friend WithEvents Label6_Kartoteki_Text As System.Windows.Forms.Label
    Friend WithEvents Label6_Kartoteki_Title As System.Windows.Forms.Label
    Friend WithEvents PictureBox6_Kartoteki As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7_Kartoteki As System.Windows.Forms.Panel
    Friend WithEvents Label7_Kartoteki_Text As System.Windows.Forms.Label
    Friend WithEvents Label7_Kartoteki_Title As System.Windows.Forms.Label
    Friend WithEvents PictureBox7_Kartoteki As System.Windows.Forms.PictureBox
    Friend WithEvents PanelMain_Prawy_Statystyka As System.Windows.Forms.Panel
    Friend WithEvents TableLayout_Stat1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1_Stat As System.Windows.Forms.Panel
    Friend WithEvents Label1_Stat_Text As System.Windows.Forms.Label
    Friend WithEvents Label1_Stat_Title As System.Windows.Forms.Label
    Friend WithEvents PictureBox1_Stat As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2_Stat As System.Windows.Forms.Panel
    Friend WithEvents Label2_Stat_Text As System.Windows.Forms.Label
    Friend WithEvents Label2_Stat_Title As System.Windows.Forms.Label
    Friend WithEvents PictureBox2_Stat As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4_Stat As System.Windows.Forms.Panel
    Friend WithEvents Label4_Stat_Text As System.Windows.Forms.Label
    Friend WithEvents Label4_Stat_Title As System.Windows.Forms.Label
End Class
