' Describes one special part attached to an article: its price increase, price type, id,
' reference, special type and parent reference. The reference string drives every derived value.
' It is searched for the oversize markers "_SB", "_SB1" and "_SB2" and for the box-cut codes CVC,
' CVI, CVD, CVID and CPA, and it is split on underscores to pull out the box-cut type and the
' trailing suffix. InfoEspecialPorArticulo groups these objects and reads the derived properties
' to build a combined special code.
Imports KD.SDK
Imports InsituUtils

Imports System.Linq
Imports InsituUtils.Application

Public Class InfoEspecial

#Region "Info incremento"
    Public Const SB = "_SB"
    Public Const SB1 = "_SB1"
    Public Const SB2 = "_SB2"

    Public Const CVC = "CVC"
    Public Const CVI = "CVI"
    Public Const CVD = "CVD"
    Public Const CVID = "CVID"
    Public Const CPA = "CPA"
#End Region

    Private _Incremento As Double
    Private _TipoPrecio As String
    Private _Id As String
    Private _Referencia As String
    Private _TipoEspecial As String
    Private _ReferenciaPadre As String
    Private _TipoCajeo As String
    Private _EsCodigoBase As Boolean


    Public Property Incremento() As Double
        Get
            Return _Incremento
        End Get
        Set(value As Double)
            _Incremento = value

        End Set
    End Property

    Public Property TipoPrecio() As String
        Get
            Return _TipoPrecio
        End Get
        Set(value As String)
            _TipoPrecio = value

        End Set
    End Property

    Public Property Id() As String
        Get
            Return _Id
        End Get
        Set(value As String)
            _Id = value

        End Set
    End Property

    Public Property Referencia() As String
        Get
            Return _Referencia
        End Get
        Set(value As String)
            _Referencia = value

            ' Setting the reference marks the special type as "_SB" only for a plain "_SB"
            ' reference; "_SB1" or "_SB2" references leave TipoEspecial as it was, and a later
            ' TipoEspecial assignment still overrides this.
            If Not String.IsNullOrEmpty(_Referencia) Then
                If _Referencia.Contains(SB) And Not _Referencia.Contains(SB1) And Not _Referencia.Contains(SB2) Then
                    _TipoEspecial = SB
                End If
            End If

        End Set
    End Property

    Public Property EsCodigoBase() As Boolean
        Get
            Return _EsCodigoBase
        End Get
        Set(value As Boolean)
            _EsCodigoBase = value

        End Set
    End Property

    Public Property TipoEspecial() As String
        Get
            Return _TipoEspecial
        End Get
        Set(value As String)
            _TipoEspecial = value
        End Set
    End Property

    Public Property ReferenciaPadre() As String
        Get
            Return _ReferenciaPadre
        End Get
        Set(value As String)
            _ReferenciaPadre = value
        End Set
    End Property

    Public ReadOnly Property LlevaCajeo() As Boolean
        Get
            Return LlevaCajeoF(_Referencia)
        End Get
    End Property

    Public ReadOnly Property EsSobredimensionado() As Boolean
        Get
            Return EsSobredimensionadoF(_Referencia)
        End Get
    End Property

    Public ReadOnly Property TipoCajeo() As String
        Get
            ' Recomputed from the reference on every read; the stored field only keeps the last
            ' result.
            _TipoCajeo = TipoCajeoF(_Referencia)

            Return _TipoCajeo
        End Get
    End Property

    Public ReadOnly Property TipoSobredimensionado() As String
        Get
            Return TipoSobredimensionadoF(_Referencia)
        End Get
    End Property

    Public Function LlevaCajeoF(ByVal ref As String)
        ' Uses the non-short-circuit Or, so every test runs; a null reference throws here.
        Return ref.Contains(CVC) Or ref.Contains(CVI) Or ref.Contains(CVD) Or ref.Contains(CVID) Or ref.Contains(CPA)
    End Function

    Public Function EsSobredimensionadoF(ByVal str As String)
        ' "_SB1" and "_SB2" both contain "_SB", so in practice this is true exactly when the
        ' string contains "_SB".
        Return str.Contains(SB) Or str.Contains(SB1) Or str.Contains(SB2)
    End Function

    Public Function TipoCajeoF(ByVal ref As String) As String
        ' By default the second underscore token is returned. An "EC" first token takes the fourth
        ' token and a first token containing "EDCO" takes the third; for example "EDCOD_AHF_CVC"
        ' gives "CVC". References with too few tokens throw IndexOutOfRangeException.
        Dim aux() As String = ref.Split("_"c)
        Dim codigo As String = aux(1)

        If aux(0) = "EC" Then
            codigo = aux(3)
        ElseIf aux(0).Contains("EDCO") Then
            codigo = aux(2)
        End If

        Return codigo
    End Function

    Public Function TipoSobredimensionadoF(ByVal ref) As String
        Dim retorno As String = String.Empty

        ' Returns the last underscore token with a leading "_", for example "X_Y_SB2" gives
        ' "_SB2". It does not check that the token is an oversize marker. A reference with no
        ' underscore gives an empty string.
        Dim aux() As String = Split(ref, "_")

        If aux.Count > 1 Then
            retorno = "_" & aux(aux.Count - 1)
        End If

        Return retorno
    End Function

End Class
