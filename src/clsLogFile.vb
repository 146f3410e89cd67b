''' <summary>
''' Reports an exception by building a text of the current time, the message, the stack trace and
''' the full ToString. It shows that text in a message box titled with the exception type. It then
''' appends the text to Err.txt in the user's documents folder, or creates that file when it is
''' absent, and shows a second message box.
''' </summary>
Public Class clsLogFile
    Public Shared DataModule As clsLogFile


    Public Sub ErrHandle(ByVal ex As Exception)
        Dim Txt As String
        ' The user's documents folder, which the user may write to (the drive root often not).
        Dim FileName As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Err.txt")
        Txt = Now() & vbNewLine
        Txt = Txt & ex.Message & vbNewLine
        Txt = Txt & ex.StackTrace & vbNewLine
        Txt = Txt & ex.ToString

        MsgBox(Txt, , ex.GetType.ToString)

        If IO.File.Exists(FileName) Then
            Dim writer As New IO.StreamWriter(FileName, True)
            writer.WriteLine(Txt)
            writer.Close()
            MsgBox("Text written to file")
        Else
            Dim writer As New IO.StreamWriter(FileName, False)
            writer.WriteLine(Txt)
            writer.Close()
            MsgBox("File Does Not Exist")
        End If
    End Sub

End Class
