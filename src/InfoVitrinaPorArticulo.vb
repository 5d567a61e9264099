''' <summary>
''' Holds showcase data for one article: a flag, a reference, a code and a list of InfoVitrina
''' entries. The list is created on first read, so the property never returns Nothing. The
''' properties are independent plain storage, and TieneVitrina is not derived from the list's
''' contents.
''' </summary>
Public Class InfoVitrinaPorArticulo


    Private _TieneVitrina As Boolean
    Private _Referencia As String

    Private _ListaInfoVitrina As List(Of InfoVitrina) = Nothing

    Private _CodigoVitrina As String

    Public Property TieneVitrina As Boolean
        Get
            Return _TieneVitrina
        End Get
        Set(ByVal value As Boolean)
            _TieneVitrina = value
        End Set
    End Property

    Public Property Referencia As String
        Get
            Return _Referencia
        End Get
        Set(ByVal value As String)
            _Referencia = value
        End Set
    End Property

    Public ReadOnly Property ListaInfoVitrina As List(Of InfoVitrina)
        Get
            If IsNothing(_ListaInfoVitrina) Then
                _ListaInfoVitrina = New List(Of InfoVitrina)
            End If

            Return _ListaInfoVitrina
        End Get
    End Property

    Public Property CodigoVitrina As String
        Get
            Return _CodigoVitrina
        End Get
        Set(ByVal value As String)
            _CodigoVitrina = value
        End Set
    End Property

End Class
