Imports AutoStatv1._0

Public Class StartMainTests

    <Fact>
    Public Sub StartPageShowsRemindersDueAndSixMonthsOfFuelCosts()
        Dim f As frmMain = StartMain(True)
        Try
            ' The demo data holds reminders due, so the start list is not empty.
            Assert.True(f.LVStart.Items.Count > 0)
            Dim t As DataTable = CType(f.ChartStart.DataSource, DataTable)
            ' The start chart's table holds one row per month for six months.
            Assert.Equal(6, t.Rows.Count)
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub AHandledErrorIsShownAndLoggedInTheUsersDocuments()
        NewDataFile(False)
        If IO.Directory.Exists("C:") Then IO.Directory.Delete("C:", True) ' no writable drive root
        ' Err.txt in the user's Documents is deleted first, so the check cannot pass on a file
        ' left from earlier.
        Dim log As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Err.txt")
        IO.File.Delete(log)
        ' A new clsLogFile is set as the shared instance before the error is handled.
        clsLogFile.DataModule = New clsLogFile
        clsLogFile.DataModule.ErrHandle(New IO.IOException("Próba zapisu"))
        Assert.Contains("Próba zapisu", IO.File.ReadAllText(log))
        ' The message box shown for the error is recorded by the test timer.
        Assert.Contains("Próba zapisu", Messages(0))
    End Sub

    <Fact>
    Public Sub AboutOpensAndTheMainWindowClosesOnlyWhenNoOtherWindowIsOpen()
        Dim f As frmMain = StartMain(False)
        Try
            f.Pomoc_OProgramieToolStripMenuItem.PerformClick()
            Pump()
            Dim about As frm_Stat_About = AutoStatv1._0.My.Forms.frm_Stat_About
            Assert.True(about.Visible)
            Assert.Equal("AutoStat", about.lblTytul.Text)

            ' While About is open, closing the main window is refused with a message, and the
            ' window stays undisposed.
            f.Close()
            Pump()
            Assert.False(f.IsDisposed)
            Assert.Contains("Zamknij wszystkie otwarte okna", Messages.Single())

            ' Once About is closed, the same Close call disposes the main window.
            about.btnOK.PerformClick()
            f.Close()
            Pump()
            Assert.True(f.IsDisposed)
        Finally
            CloseAll()
        End Try
    End Sub

End Class
