Imports AutoStatv1._0

Public Class StartTests

    ' The program's start (My.MyApplication.OnCreateMainForm) picks the main form.
    Private Class StartApp
        Inherits AutoStatv1._0.My.MyApplication

        ''' <summary>
        ''' Calls the protected start hook and returns the MainForm it set, without running the
        ''' application.
        ''' </summary>
        Public Function MainFormAtStart() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub StartWithNoDataFileOpensTheFileChooser()
        Dim f As Form = New StartApp().MainFormAtStart()

        ' With SciezkaBazy empty, the start picks the data-file chooser.
        Assert.Equal("", Globals.SciezkaBazy)
        Assert.IsType(Of frm_Stat_SzukajBazy)(f)
        f.Show()
        Assert.True(f.Visible)
        f.Close()
    End Sub

End Class
