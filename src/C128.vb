''' <summary>
''' Holds a String Código, an Int16 Valor and a String Patrón in read-write properties with no
''' checks or links between them. Until set, both strings are Nothing and Valor is zero, because the
''' constructor is empty.
''' </summary>
Friend Class C128

    Private mvarCódigo As String
    Private mvarValor As Int16
    Private mvarPatrón As String

    Public Sub New()
    End Sub

    Public Property Patrón() As String
        Get
            Return mvarPatrón
        End Get
        Set(ByVal value As String)
            mvarPatrón = value
        End Set
    End Property
    Public Property Valor() As Int16
        Get
            Return mvarValor
        End Get
        Set(ByVal value As Int16)
            mvarValor = value
        End Set
    End Property
    Public Property Código() As String
        Get
            Return mvarCódigo
        End Get
        Set(ByVal value As String)
            mvarCódigo = value
        End Set
    End Property

End Class
