''' <summary>
''' Fills an about dialog when it loads, using the application's assembly information and an image
''' resource; the OK button closes it.
''' </summary>
Public Class frm_Stat_About

    Private Sub frm_Stat_About_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        PictureBox1.Image = My.Resources.AboutImg
        lblTytul.Text = My.Application.Info.Title
        lblWersja.Text = "Wersja " & My.Application.Info.Version.ToString()
        lblOpis.Text = My.Application.Info.Description
        lblCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub btnOK_Click(sender As Object, e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
