''' <summary>
''' Holds three strings (model, type and serial), each read and written through its own property
''' with no checks or conversion.
''' </summary>
Public Class discoduro
    Private l_Modelo As String
    Private l_Tipo As String
    Private l_Serial As String

    ''' <summary>
    ''' Each field starts as Nothing, so a getter returns Nothing, not an empty string, until its
    ''' setter has run.
    ''' </summary>
    Sub New()
        l_Modelo = Nothing
        l_Tipo = Nothing
        l_Serial = Nothing
    End Sub

    Public Property Tipo() As String
        Get
            Return l_Tipo
        End Get
        Set(ByVal value As String)
            l_Tipo = value
        End Set
    End Property

    Public Property Modelo() As String
        Get
            Return l_Modelo
        End Get
        Set(ByVal value As String)
            l_Modelo = value
        End Set
    End Property

    Public Property Serial() As String
        Get
            Return l_Serial
        End Get
        Set(ByVal value As String)
            l_Serial = value
        End Set
    End Property

End Class
