''' <summary>
''' Holds identifying text fields, a numeric TipoVitrina, a parent reference and an Incremento rate,
''' and computes an area-based increment from those last two, so both should be set before
''' CalcularIncrementoVitrina is called.
''' </summary>
Public Class InfoVitrina
    Private _Id As String
    Property Id() As String
        Get
            Return _Id
        End Get
        Set(ByVal value As String)
            _Id = value
        End Set
    End Property

    Private _Codigo As String
    Property Codigo() As String
        Get
            Return _Codigo
        End Get
        Set(ByVal value As String)
            _Codigo = value
        End Set
    End Property

    Private _Nombre As String
    Property Nombre() As String
        Get
            Return _Nombre
        End Get
        Set(ByVal value As String)
            _Nombre = value
        End Set
    End Property

    ''' <summary>
    ''' Read by CalcularIncrementoVitrina, where only 1 and 2 produce a nonzero result.
    ''' </summary>
    Private _TipoVitrina As Integer
    Property TipoVitrina() As Integer
        Get
            Return _TipoVitrina
        End Get
        Set(ByVal value As Integer)
            _TipoVitrina = value
        End Set
    End Property

    Private _ReferenciaPadre As String
    Property ReferenciaPadre() As String
        Get
            Return _ReferenciaPadre
        End Get
        Set(ByVal value As String)
            _ReferenciaPadre = value
        End Set
    End Property

    Private _Incremento As Double
    Property Incremento() As Double
        Get
            Return _Incremento
        End Get
        Set(ByVal value As Double)
            _Incremento = value
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 for any TipoVitrina other than 1 or 2.
    ''' </summary>
    Public Function CalcularIncrementoVitrina(ancho As Double, alto As Double) As Double
        ' Dividing by 1,000,000 turns 1000 by 2000 into an area of 2.
        Dim Area As Double = (ancho * alto / 1000000)

        Dim IncrementoTotal As Double = 0


        ' With area 2 and Incremento 15.5, type 1 gives 31 and type 2 gives half of that, 15.5,
        ' each rounded to two decimals.
        If (TipoVitrina = 1) Then
            IncrementoTotal += Math.Round(Area * Incremento, 2)
        ElseIf (TipoVitrina = 2) Then
            'Aplica solo para el costado
            IncrementoTotal += Math.Round(Area * Incremento / 2, 2)
        End If

        Return IncrementoTotal
    End Function


End Class
