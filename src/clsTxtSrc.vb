''' <summary>
''' Declares a class with no members.
''' </summary>
Public Class clsTxtSrc

End Class
