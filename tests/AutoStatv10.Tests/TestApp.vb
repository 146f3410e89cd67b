Imports System.IO
Imports System.Reflection
Imports AutoStatv1._0
Imports Mono.Data.Sqlite

''' <summary>
''' Shared by the tests: a new data file written from the program's own DanePuste/DaneDemo
''' resources, the main window started on it, message boxes answered (Answer) and recorded
''' (Messages), and plain reads of the data file.
''' </summary>
Public Module TestApp

    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Private WithEvents Closer As Timer

    ''' <summary>A new data file in a temp folder, made current as the start makes it.</summary>
    Public Function NewDataFile(demo As Boolean) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "autostat-" & Guid.NewGuid().ToString("N") & ".stat")
        File.WriteAllBytes(path, If(demo, AutoStatv1._0.My.Resources.Resources.DaneDemo, AutoStatv1._0.My.Resources.Resources.DanePuste))
        Globals.SciezkaBazy = path
        clsData.DataModule = New clsData
        Messages.Clear()
        Answer = DialogResult.OK
        If Closer Is Nothing Then
            Closer = New Timer With {.Interval = 50}
            Closer.Start()
        End If
        Return path
    End Function

    ''' <summary>The main window (frmMain's default instance) shown on a new data file.</summary>
    Public Function StartMain(demo As Boolean) As frmMain
        NewDataFile(demo)
        Dim f As frmMain = AutoStatv1._0.My.Forms.frmMain
        f.Show()
        Pump()
        Return f
    End Function

    ''' <summary>Lets the forms handle their pending messages.</summary>
    Public Sub Pump(Optional ms As Integer = 100)
        Dim until As DateTime = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While DateTime.Now < until
    End Sub

    ''' <summary>Closes every open window without asking, the main window last.</summary>
    Public Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            f.Dispose()
        Next
        Pump(50)
    End Sub

    ' A message box is a modal form: it is answered with Answer and its texts are recorded.
    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim texts = f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).
                    Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) CStr(x.GetValue(f))).Where(Function(s) s <> "")
                Messages.Add(String.Join(" | ", texts))
                f.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>Rows of a query run straight on the current data file.</summary>
    Public Function Rows(sql As String) As DataRowCollection
        Using c As New SqliteConnection("Data Source=" & Globals.SciezkaBazy & ";DateTimeFormat=JulianDay")
            Dim t As New DataTable
            Using a As New SqliteDataAdapter(sql, c)
                a.Fill(t)
            End Using
            Return t.Rows
        End Using
    End Function

End Module
