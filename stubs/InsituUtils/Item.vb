' Sustituto de la librería InsituUtils, que no está disponible: un artículo o subartículo de la
' escena exportada. Cada propiedad se lee del atributo de su mismo nombre en el elemento Item.
Public Class Item

    Public ReadOnly Property ItemId As Integer
    Public ReadOnly Property ReferenciaClave As String
    Public ReadOnly Property Referencia As String
    Public ReadOnly Property ReferenciaArticulo As String
    Public ReadOnly Property Descripcion As String
    Public ReadOnly Property Cantidad As Double
    Public ReadOnly Property Apertura As String
    Public ReadOnly Property Ancho As Double
    Public ReadOnly Property Alto As Double
    Public ReadOnly Property Fondo As Double
    Public ReadOnly Property AnchoEnCatalogo As Double
    Public ReadOnly Property AltoEnCatalogo As Double
    Public ReadOnly Property FondoEnCatalogo As Double
    ''' <summary>
    ''' El precio actual del objeto, en puntos.
    ''' </summary>
    Public ReadOnly Property Puntos As Double
    Public ReadOnly Property CatalogName As String
    Public ReadOnly Property BlockCode As String
    Public ReadOnly Property Modelo As Modelo
    Public ReadOnly Property Acabados As List(Of FinishModel)
    Public ReadOnly Property SubItems As List(Of Item)
    Friend ReadOnly Property Proveedor As String

    ''' <summary>
    ''' Sin elemento Modelo propio, el artículo toma el de la cabecera.
    ''' </summary>
    Friend Sub New(ByVal x As XElement, ByVal modeloCabecera As Modelo)
        ItemId = CInt(x.@ItemId)
        ReferenciaClave = If(x.@ReferenciaClave, "")
        Referencia = If(x.@Referencia, "")
        ReferenciaArticulo = If(x.@ReferenciaArticulo, "")
        Descripcion = If(x.@Descripcion, "")
        Cantidad = Val(If(x.@Cantidad, "1"))
        Apertura = If(x.@Apertura, "")
        Ancho = Val(x.@Ancho)
        Alto = Val(x.@Alto)
        Fondo = Val(x.@Fondo)
        AnchoEnCatalogo = Val(x.@AnchoEnCatalogo)
        AltoEnCatalogo = Val(x.@AltoEnCatalogo)
        FondoEnCatalogo = Val(x.@FondoEnCatalogo)
        Puntos = Val(x.@Puntos)
        CatalogName = If(x.@CatalogName, "")
        BlockCode = If(x.@BlockCode, "")
        Proveedor = x.@Proveedor
        Modelo = If(x.Element("Modelo") Is Nothing, modeloCabecera, New Modelo(x.Element("Modelo")))
        Acabados = FinishModel.Leer(x)
        SubItems = x.Elements("Item").Select(Function(s) New Item(s, Modelo)).ToList()
    End Sub

    ''' <summary>
    ''' El primer acabado de ese tipo, o uno vacío si no tiene.
    ''' </summary>
    Public Function AcabadoPorTipo(ByVal tipo As String) As FinishModel
        Return FinishModel.PorTipo(Acabados, tipo)
    End Function

    Public ReadOnly Property Frente As FinishModel
        Get
            Return AcabadoPorTipo("1")
        End Get
    End Property

    Public ReadOnly Property TiposCristal As List(Of FinishModel)
        Get
            Return Acabados.FindAll(Function(a) a.Tipo = "6")
        End Get
    End Property

End Class

''' <summary>
''' Un acabado: elemento Acabado con Tipo, Codigo y Nombre.
''' </summary>
Public Class FinishModel

    Public Property Tipo As String = ""
    Public Property Codigo As String = ""
    Public Property Nombre As String = ""

    Friend Shared Function Leer(ByVal x As XElement) As List(Of FinishModel)
        Return x.Elements("Acabado").Select(Function(a) New FinishModel With {.Tipo = a.@Tipo, .Codigo = a.@Codigo, .Nombre = a.@Nombre}).ToList()
    End Function

    Friend Shared Function PorTipo(ByVal acabados As List(Of FinishModel), ByVal tipo As String) As FinishModel
        Return If(acabados.Find(Function(a) a.Tipo = tipo), New FinishModel)
    End Function

End Class
