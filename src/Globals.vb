Module Globals

    ''' <summary>
    ''' Application-wide value that starts as Nothing until something assigns it.
    ''' </summary>
    Public Property SciezkaBazy As String

    ''' <summary>
    ''' Mono: EndCurrentEdit does not pull values from the controls, so a value set by code on a
    ''' control the user never focused would not reach the row. A form calls this with its binding
    ''' manager before it ends its edit: each binding writes its control's value, in the order the
    ''' bindings were added; an empty control writes nothing (Mono cannot parse it into a number and
    ''' would write 0001-01-01 into a date).
    ''' </summary>
    Public Sub ZapiszPowiazania(ByVal bm As BindingManagerBase)
        For Each b As Binding In bm.Bindings
            If b.Control.Text <> "" Then b.WriteValue()
        Next
    End Sub

End Module
