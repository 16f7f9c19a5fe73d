''' <summary>
''' Stores one Boolean and raises VariableChanged with the new value on every assignment, even when
''' the value is unchanged.
''' </summary>
Public Class boolChangeEvent
    Private mValue As Object
    Public Event VariableChanged(ByVal mvalue As Boolean)
    Property Variable() As Boolean
        Get
            Variable = mValue
        End Get
        Set(value As Boolean)
            mValue = value
            RaiseEvent VariableChanged(mValue)
        End Set
    End Property
End Class
