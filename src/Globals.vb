Module Globals

    ''' <summary>
    ''' Application-wide value that starts as Nothing until something assigns it.
    ''' </summary>
    Public Property SciazkaBazy As String

End Module
