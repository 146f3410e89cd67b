Namespace My

    ' The start: frmMain's default instance is the main window when the data file named by
    ' appSettings SciezkaBazy exists; on first run the file chooser opens instead, and the program
    ' ends when its last window closes.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThrough()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterAllFormsClose
        End Sub

        <Global.System.Diagnostics.DebuggerStepThrough()> _
        Protected Overrides Sub OnCreateMainForm()
            Globals.SciezkaBazy = Global.System.Configuration.ConfigurationManager.AppSettings("SciezkaBazy")
            If Global.System.IO.File.Exists(Globals.SciezkaBazy) Then
                Me.MainForm = Global.AutoStatv1._0.My.Forms.frmMain
            Else
                Me.MainForm = Global.AutoStatv1._0.My.Forms.frm_Stat_SzukajBazy
            End If
        End Sub

    End Class

End Namespace
