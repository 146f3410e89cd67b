Imports AutoStatv1._0

Public Class StartMainTests

    <Fact>
    Public Sub StartPageShowsRemindersDueAndSixMonthsOfFuelCosts()
        Dim f As frmMain = StartMain(True)
        Try
            Assert.True(f.LVStart.Items.Count > 0)
            Dim t As DataTable = CType(f.ChartStart.DataSource, DataTable)
            Assert.Equal(6, t.Rows.Count)
            Assert.Empty(Messages)
        Finally
            CloseAll()
        End Try
    End Sub

End Class
