Module Globals

    ''' <summary>
    ''' Application-wide value that starts as Nothing until something assigns it.
    ''' </summary>
    Public Property SciazkaBazy As String

    ''' <summary>
    ''' Mono: BindingContext(...).EndCurrentEdit does not pull values from the controls, so a value
    ''' set by code on a control the user never focused would not reach the row. A form calls this
    ''' before it ends its edit: every binding of its controls writes its value.
    ''' </summary>
    Public Sub ZapiszPowiazania(ByVal ctl As Control)
        For Each b As Binding In ctl.DataBindings
            b.WriteValue()
        Next
        For Each c As Control In ctl.Controls
            ZapiszPowiazania(c)
        Next
    End Sub

End Module
