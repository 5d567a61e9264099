' Sustituto del anfitrión KD (KD.SDK): la escena abierta, leída de un fichero de escena XML propio
' (su formato está en el README). Los precios, descripciones y datos que el plug-in escribe se
' guardan en los elementos Item de la escena, y FileExportXML los exporta tal como están.
Public Class Scene

    Private _Ruta As String
    Private _Documento As XDocument

    ''' <summary>
    ''' Abre el fichero de escena; con Nothing, el anfitrión queda sin escena abierta. La
    ''' descripción de catálogo de cada objeto es la que trae el fichero.
    ''' </summary>
    Public Sub Abrir(ByVal ruta As String)
        _Ruta = ruta
        _Documento = If(ruta Is Nothing, Nothing, XDocument.Load(ruta))
        If _Documento Is Nothing Then Return
        For Each elemento In _Documento.Descendants("Item").Where(Function(o) o.Attribute("DescripcionCatalogo") Is Nothing)
            elemento.SetAttributeValue("DescripcionCatalogo", elemento.@Descripcion)
        Next
    End Sub

    ''' <summary>
    ''' Objetos de la escena, artículos y subartículos, en el orden del fichero.
    ''' </summary>
    Public ReadOnly Property Objetos As IEnumerable(Of XElement)
        Get
            If _Documento Is Nothing Then Return New XElement() {}
            Return _Documento.Descendants("Item")
        End Get
    End Property

    ''' <summary>
    ''' La raíz lleva SetupFullFileName si hay escena abierta y Headings si tiene artículos.
    ''' </summary>
    Public Function FileExportXML(ByVal ruta As String, ByVal flag As Boolean) As Boolean
        Dim raiz As New XElement("Escena")
        If _Documento IsNot Nothing Then
            raiz = New XElement(_Documento.Root)
            raiz.AddFirst(New XElement("SetupFullFileName", _Ruta))
            Dim cabecera = raiz.Element("Heading")
            cabecera.Remove()
            If raiz.Elements("Item").Any() Then raiz.Add(New XElement("Headings", cabecera))
        End If
        raiz.Save(ruta)
        Return True
    End Function

    Public Function ObjectGetInfo(ByVal id As Integer, ByVal info As SceneEnum.ObjectInfo) As String
        Return If(Objeto(id).Attribute(NombreInfo(info))?.Value, "")
    End Function

    Public Function ObjectSetInfo(ByVal id As Integer, ByVal valor As String, ByVal info As SceneEnum.ObjectInfo) As Boolean
        Objeto(id).SetAttributeValue(NombreInfo(info), valor)
        Return True
    End Function

    Public Function ObjectGetCustomInfo(ByVal id As Integer, ByVal nombre As String) As String
        Return If(Objeto(id).Attribute("Info_" & nombre)?.Value, "")
    End Function

    Public Function ObjectSetCustomInfo(ByVal id As Integer, ByVal valor As String, ByVal nombre As String) As Boolean
        Objeto(id).SetAttributeValue("Info_" & nombre, valor)
        Return True
    End Function

    Public Function ObjectRestoreDescription(ByVal id As Integer) As Boolean
        Objeto(id).@Descripcion = Objeto(id).@DescripcionCatalogo
        Return True
    End Function

    Public Function ObjectGetScript(ByVal id As Integer) As String
        Return If(Objeto(id).@Script, "")
    End Function

    Private Function Objeto(ByVal id As Integer) As XElement
        Return Objetos.First(Function(o) o.@ItemId = CStr(id))
    End Function

    Private Shared Function NombreInfo(ByVal info As SceneEnum.ObjectInfo) As String
        Select Case info
            Case SceneEnum.ObjectInfo.DESC_1
                Return "Descripcion"
            Case SceneEnum.ObjectInfo.poiItemDescriptionClass
                Return "Seccion"
            Case Else
                Return "Puntos"
        End Select
    End Function

End Class
