' Sustituto de la librería InsituUtils, que no está disponible: lee el XML que exporta la escena
' del anfitrión (KD.SDK.Scene.FileExportXML). El formato está en el README.
Public Class Scene

    Private ReadOnly _Acabados As List(Of FinishModel)
    Private ReadOnly _Todos As List(Of Item)

    Public ReadOnly Property Nombre As String
    Public ReadOnly Property Heading As Heading
    ''' <summary>
    ''' Los artículos de primer nivel del proveedor general: los del pedido.
    ''' </summary>
    Public ReadOnly Property Articulos As List(Of Item)

    ''' <summary>
    ''' Solo se conoce el modo 0: leer el fichero rutaFichero.
    ''' </summary>
    Public Sub New(ByVal modo As Integer, ByVal rutaFichero As String)
        Dim raiz = XDocument.Load(rutaFichero).Root
        Dim cabecera = raiz.Element("Headings").Element("Heading")
        Nombre = raiz.@Nombre
        Heading = New Heading(cabecera)
        _Acabados = FinishModel.Leer(cabecera)
        _Todos = raiz.Elements("Item").Select(Function(x) New Item(x, Heading.Modelo)).ToList()
        Articulos = ArticulosPorProveedor(Heading.Proveedor)
    End Sub

    Public ReadOnly Property ProveedorGeneral As Supplier
        Get
            Return New Supplier With {.Identificador = Heading.Proveedor}
        End Get
    End Property

    Public Function ArticulosPorProveedor(ByVal identificador As String) As List(Of Item)
        Return _Todos.Where(Function(a) a.Proveedor = identificador).ToList()
    End Function

    Public ReadOnly Property Frente As FinishModel
        Get
            Return FinishModel.PorTipo(_Acabados, "1")
        End Get
    End Property

    Public ReadOnly Property Contorno As FinishModel
        Get
            Return FinishModel.PorTipo(_Acabados, "2")
        End Get
    End Property

    Public ReadOnly Property Casco As FinishModel
        Get
            Return FinishModel.PorTipo(_Acabados, "3")
        End Get
    End Property

    Public ReadOnly Property Perfiles As FinishModel
        Get
            Return FinishModel.PorTipo(_Acabados, "4")
        End Get
    End Property

    Public ReadOnly Property ColoridoCajon As FinishModel
        Get
            Return FinishModel.PorTipo(_Acabados, "5")
        End Get
    End Property

    Public ReadOnly Property TiposCristal As List(Of FinishModel)
        Get
            Return _Acabados.FindAll(Function(a) a.Tipo = "6")
        End Get
    End Property

    Public ReadOnly Property Tiradores As List(Of FinishModel)
        Get
            Return _Acabados.FindAll(Function(a) a.Tipo = "7")
        End Get
    End Property

End Class

''' <summary>
''' La cabecera de la escena: catálogo, modelo y proveedor general.
''' </summary>
Public Class Heading

    Public ReadOnly Property FicheroCatalogo As String
    Public ReadOnly Property NombreModelo As String
    Public ReadOnly Property Modelo As Modelo
    Friend ReadOnly Property Proveedor As String

    Friend Sub New(ByVal x As XElement)
        FicheroCatalogo = x.@FicheroCatalogo
        NombreModelo = If(x.@NombreModelo, "")
        Proveedor = x.@Proveedor
        Modelo = New Modelo(x.Element("Modelo"))
    End Sub

End Class

Public Class Modelo

    Public ReadOnly Property Nombre As String
    Public ReadOnly Property Descripcion As String
    Public ReadOnly Property ColumnaPuntos As String

    Friend Sub New(ByVal x As XElement)
        Nombre = If(x?.@Nombre, "")
        Descripcion = If(x?.@Descripcion, "")
        ColumnaPuntos = If(x?.@ColumnaPuntos, "")
    End Sub

End Class

Public Class Supplier
    Public Property Identificador As String
End Class
