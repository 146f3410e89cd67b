' Stand-in for the COM object WScript.Shell (Windows Script Host; there is no COM here):
' CreateObject("WScript.Shell") makes this class through its ProgId. SpecialFolders(name)
' gives that folder's path; CreateShortcut(path) gives a shortcut whose Save writes, at that
' path, a plain-text file instead of a Windows .lnk:
'   [Shortcut]
'   TargetPath=...
'   WorkingDirectory=...
'   WindowStyle=...
'   IconLocation=...
Namespace Global.IWshRuntimeLibrary

    <System.Runtime.InteropServices.ProgId("WScript.Shell")>
    Public Class WshShell

        ' The folder names WScript knows (Desktop, Favorites, Fonts, MyDocuments, Programs,
        ' Recent, SendTo, StartMenu, Startup, Templates) are names of Environment.SpecialFolder.
        Public Function SpecialFolders(name As String) As String
            Return Environment.GetFolderPath(DirectCast([Enum].Parse(GetType(Environment.SpecialFolder), name, True), Environment.SpecialFolder))
        End Function

        Public Function CreateShortcut(path As String) As WshShortcut
            Return New WshShortcut With {.FullName = path}
        End Function

    End Class

    Public Class WshShortcut

        Public Property FullName As String
        Public Property TargetPath As String
        Public Property WorkingDirectory As String
        Public Property WindowStyle As Integer
        Public Property IconLocation As String

        Public Sub Save()
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FullName))
            IO.File.WriteAllText(FullName, "[Shortcut]" & vbCrLf &
                "TargetPath=" & TargetPath & vbCrLf &
                "WorkingDirectory=" & WorkingDirectory & vbCrLf &
                "WindowStyle=" & WindowStyle & vbCrLf &
                "IconLocation=" & IconLocation & vbCrLf)
        End Sub

    End Class

End Namespace
