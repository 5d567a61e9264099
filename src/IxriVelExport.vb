' Builds an order export in XML from the items of the current scene and writes it to disk.
' GenerarExportacion fills one company, one customer and one order record, then walks Articulos to
' build one numbered order line per item, plus variable rows for items marked special in the
' supplied list. While a line is filled, the plugin loads the item's catalog whenever the catalog
' changes, because the line type is read from that catalog's section table. That type then decides
' the opening side, interior, carcass, structure flag and corrections. GuardaArchivo serializes
' the document in ISO-8859-1, then rewrites the file to strip the schema namespace attributes from
' the root element. Config must be set before GenerarExportacion, because order and line filling
' both read it.
Imports KD.SDK
Imports InsituUtils
Imports InsituUtils.Application
Imports System.Collections.Generic
Imports System.Linq

Imports System.IO
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Text

Public Class IxriVelExport
 Inherits InsituUtils.Scene

 Private Const CABECERA As String = ""
 Private Const LINEA_PEDIDO As String = ""

 ''' <summary>
 ''' Created on first access through DocumentoXml and kept afterwards, so a second export assigns
 ''' its arrays to the same object.
 ''' </summary>
 Private _DocumentoXml As Datos
 Private _DirSave As String
 Private _Config As IniConfig

 Private _ListaEspeciales As List(Of InfoEspecialPorArticulo)

 ''' <summary>
 ''' Name of the last catalog file loaded into the plugin. A catalog is loaded only when the current
 ''' item's catalog differs from the previous item's, so items that alternate between catalogs
 ''' trigger a reload on every line.
 ''' </summary>
 Private _CatalogoActual As String = String.Empty

 Private _Plugin As Plugin

 Public Sub New(modo As Integer, rutaFichero As String, listaEspeciales As List(Of InfoEspecialPorArticulo), plugin As Plugin)
  MyBase.New(modo, rutaFichero)
  _ListaEspeciales = listaEspeciales
  _Plugin = plugin
 End Sub

 Public ReadOnly Property DocumentoXml() As Datos
  Get
   If _DocumentoXml Is Nothing Then
    _DocumentoXml = New Datos()
   End If
   Return _DocumentoXml
  End Get
 End Property

 Public Property Config As IniConfig
  Get
   Return _Config
  End Get
  Set(value As IniConfig)
   _Config = value
  End Set
 End Property

 ''' <summary>
 ''' RellenaPedido always sets N_Pedido to "9999", so the result is True whenever the method reaches
 ''' its end. Failures surface as exceptions instead, such as the one GuardaArchivo throws for an
 ''' empty path.
 ''' </summary>
 Public Function GenerarExportacion(dirSave As String) As Boolean

  ' GuardaArchivo checks this path only after every line has been filled and its catalogs loaded.
  _DirSave = dirSave

  Dim listaEmpresas As New List(Of DatosEmpresa)
  Dim empresa As New DatosEmpresa()

  Dim listaClientes As New List(Of DatosCliente)
  Dim cliente As New DatosCliente()

  Dim listaPedidos As New List(Of DatosPedido)
  Dim pedido As New DatosPedido()

  Dim listaLineasPedido As New List(Of DatosLineas_PedidoLinea)
  Dim lineaPedido As DatosLineas_PedidoLinea = Nothing

  ' Puertas. 
  Dim listaPuertas As New List(Of DatosPuertasFrente)

  Dim listaDatosVariables As New List(Of DatosVariablesVariable)

  '-- Carga datos-- '
  RellenaEmpresa(empresa)
  RellenaCliente(cliente)
  RellenaPedido(pedido)

  listaEmpresas.Add(empresa)
  listaClientes.Add(cliente)
  listaPedidos.Add(pedido)

  ' LINEAS DE PEDIDO... 
  Dim contador As Integer = 0
  ' contador gives 1-based line numbers: three items produce N_Linea "1", "2" and "3". Variable
  ' rows copy these numbers to point back at their line.
  For Each article As Item In Articulos
   ' Special info is matched by ItemId. If several entries share an id, the first one wins.
   Dim infoEsp As InfoEspecialPorArticulo = _ListaEspeciales.Where(Function(x) x.ItemId = article.ItemId).FirstOrDefault()

   contador += 1
   lineaPedido = New DatosLineas_PedidoLinea()
   RellenaLineaPedido(lineaPedido, article, contador, infoEsp)

   listaLineasPedido.Add(lineaPedido)

   If infoEsp.EsEspecial Then
    RellenaDatosVariables(listaDatosVariables, article, infoEsp, lineaPedido)
   End If

  Next

  ' Empresa, Cliente and Pedido each end up as a one-element array.
  DocumentoXml.Empresa = listaEmpresas.ToArray()
  DocumentoXml.Cliente = listaClientes.ToArray()
  DocumentoXml.Pedido = listaPedidos.ToArray()
  DocumentoXml.Lineas_Pedido = listaLineasPedido.ToArray()
  DocumentoXml.Puertas = listaPuertas.ToArray()
  DocumentoXml.Variables = listaDatosVariables.ToArray()


  GuardaArchivo()

  ' Index 0 is the single order record added above.
  Return Not String.IsNullOrEmpty(DocumentoXml.Pedido(0).N_Pedido)

 End Function

#Region "Carga de datos"

 ''' <summary>
 ''' The company record is filled with fixed defaults only. It reads nothing from the scene, and its
 ''' numeric fields are stored as strings.
 ''' </summary>
 Private Sub RellenaEmpresa(ByRef empresa As DatosEmpresa)
  empresa.NIF = ""
  empresa.Nombre = ""
  empresa.Direccion = ""
  empresa.Pais = ""
  empresa.Localidad = ""
  empresa.Provincia = ""
  empresa.Cp = ""
  empresa.Telefono = ""
  empresa.Fax = ""
  empresa.N_Entrega = ""
  empresa.D_Entrega = ""
  empresa.L_Entrega = ""
  empresa.P_Entrega = ""
  empresa.Pa_Entrega = ""
  empresa.Cp_Entrega = ""
  empresa.T_Entrega = ""
  empresa.Iva = "0"
  empresa.Des_Consumo = "0"
  empresa.Margen = "0"
  empresa.Pesetas_Punto = "255"
  empresa.Des_Pronto_Pago = "0"
  empresa.Des_Transporte = "0"
  empresa.Recargo_Equi = "0"
  empresa.Cod_Empresa = ""
  empresa.Clave = ""
 End Sub

 Private Sub RellenaCliente(ByRef cliente As DatosCliente)
  cliente.NIF = ""
  cliente.Nombre = ""
  cliente.Direccion = ""
  cliente.Localidad = ""
  cliente.Provincia = ""
  cliente.Pais = ""
  cliente.Cp = ""
  cliente.Telefono = ""
  cliente.Fax = ""
  cliente.Fax = ""
  cliente.N_Entrega = ""
  cliente.D_Entrega = ""
  cliente.L_Entrega = ""
  cliente.P_Entrega = ""
  cliente.Pa_Entrega = ""
  cliente.Cp_Entrega = ""
  cliente.T_Entrega = ""
  cliente.Iva = "0"
 End Sub

 ''' <summary>
 ''' Order-level values come from the scene's model, carcass, contour, finish, glass types, handles
 ''' and drawer colour.
 ''' </summary>
 Private Sub RellenaPedido(ByRef pedido As DatosPedido)
  Dim nombreCasco As String = Casco.Codigo

  pedido.N_Pedido = "9999"
  pedido.Ref_Pedido = Nombre
  pedido.Obs_Pedido = pedido.Ref_Pedido
  pedido.Nota_Pedido = ""
  pedido.Fe_Pedido = System.DateTime.Now.ToString("dd/MM/yyyy")
  pedido.C_Material = Heading.Modelo.Descripcion
  ' Splitting on "(" keeps the text before the first parenthesis, trailing space included: "BASE
  ' (X)" gives "BASE ".
  pedido.N_Modelo = Heading.NombreModelo.Split("("c)(0)
  pedido.Grupo = Heading.Modelo.ColumnaPuntos
  pedido.N_Estructura = Casco.Nombre
  ' The structure increment is looked up in the "Estructura" config section, keyed by the carcass
  ' code.
  pedido.Inc_Estructura = _Config.GetConfigValue("Estructura", nombreCasco)

  Dim nombreContorno As String = Contorno.Nombre
  ' When the contour has no name, the profile name is used instead.
  If String.IsNullOrEmpty(nombreContorno) Then
   nombreContorno = Perfiles.Nombre
  End If
  pedido.N_Canto = nombreContorno

  ' Takes the first glass type whose code contains "JUNQUILL"; if none does, the field is left
  ' empty.
  Dim tipoCristalJU = TiposCristal.FirstOrDefault(Function(x) x.Codigo.Contains("JUNQUILL"))
  If Not IsNothing(tipoCristalJU) Then
   pedido.N_Junquillo = tipoCristalJU.Nombre
  Else
   pedido.N_Junquillo = ""
  End If

  pedido.N_Color_Ter = Frente.Nombre
  ' Only the "MUESTRA" finish takes an increment from config; every other finish gets "0".
  If pedido.N_Color_Ter = "MUESTRA" Then
   pedido.Inc_Color_Ter = _Config.GetConfigValue("Incrementos", pedido.N_Color_Ter)
  Else
   pedido.Inc_Color_Ter = "0"
  End If

  pedido.N_Plafon = ""
  pedido.Inc_Plafon = "0"
  pedido.N_Trasera = ""


  ' The text is upper-cased first, so the match ignores case.
  If Heading.Modelo.Descripcion.ToUpper.Contains("TRASERA MELAMINA BLANCA") Then
   pedido.N_Trasera = "MELAMINA BLANCA"
  End If

  pedido.Inc_Trasera = "0"
  pedido.N_Cristal = ""
  pedido.Id_Cliente = ""
  pedido.Id_Empresa = ""
  pedido.Comentario = ""
  pedido.Internet = "Falso"
  pedido.NFactura = ""
  pedido.Descuento = "0"
  pedido.RecEqu = "0"
  pedido.Fe_Fac = ""
  pedido.Ruta = ""
  pedido.N_Tirador = "NN"
  ' Uses the code of the last handle. Correcciones later cuts it down to its first word.
  If Not Tiradores.Count = 0 Then
   pedido.N_Tirador = Tiradores.Last.Codigo
  End If
  pedido.Idioma = "ES"
  pedido.NProFac = "0"
  pedido.Fe_NProFac = ""
  pedido.Pro_Descuento = "0"
  pedido.Pro_RecEqu = "0"
  pedido.C_Modelo = ""
  pedido.Pesetas_Punto = "0"
  pedido.Camion = "0"
  pedido.RutaCamion = "0"
  pedido.FechaRuta = " "
  pedido.Flujo = "NN"
  pedido.Semana = "0"
  pedido.Ped_Expert = "0"
  pedido.Ruta_Cli = "0"
  pedido.LINPRO = "CC"
  pedido.N_CAJON = ColoridoCajon.Nombre

  Correcciones(pedido)
 End Sub


 ''' <summary>
 ''' Order matters here. The catalog must be loaded before ProcesarTipo reads its section table, and
 ''' Tipo must be set before the opening side, interior, carcass, structure flag and Correcciones,
 ''' because each of them branches on it.
 ''' </summary>
 Private Sub RellenaLineaPedido(ByRef linea As DatosLineas_PedidoLinea, articulo As Item, contadorLineas As Integer, ByRef infoEsp As InfoEspecialPorArticulo)

  linea.N_Pedido = "9999"
  linea.Codigo = articulo.ReferenciaArticulo
  linea.N_Linea = contadorLineas.ToString()
  linea.Cantidad = articulo.Cantidad
  linea.Descripcion = ""
  linea.C_Material_Ele = articulo.Modelo.Descripcion
  linea.N_Modelo_Ele = articulo.Modelo.Nombre.Split("("c)(0)
  linea.Grupo_Ele = articulo.Modelo.ColumnaPuntos
  ' Finish type "2" supplies the edge name, and type "3" further down supplies the carcass name.
  linea.N_Canto_Ele = articulo.AcabadoPorTipo("2").Nombre
  ' The last glass type fills the bead field and the first fills Cristal. With a single glass
  ' type, both get the same name.
  If articulo.TiposCristal.LastOrDefault() IsNot Nothing Then
   linea.N_Junquillo_Ele = articulo.TiposCristal.Last().Nombre
  Else
   linea.N_Junquillo_Ele = ""
  End If
  linea.N_Color_Ter_Ele = articulo.Frente.Nombre
  linea.Inc_Color_Ter_Ele = "0"
  linea.N_Plafon_Ele = ""
  linea.Inc_Plafon_Ele = "0"
  linea.N_Trasera_Ele = ""


  If articulo.Modelo.Descripcion.ToUpper.Contains("TRASERA MELAMINA BLANCA") Then
   linea.N_Trasera_Ele = "MELAMINA BLANCA"
  End If

  linea.Inc_Trasera_Ele = "0"
  linea.Cristal = ""
  Dim tipoCristal = articulo.TiposCristal.FirstOrDefault()
  If tipoCristal IsNot Nothing Then
   linea.Cristal = tipoCristal.Nombre
  End If
  linea.Especial_Ele = "Falso"
  If infoEsp.EsEspecial Then
   linea.Especial_Ele = "Verdadero"
  End If
  linea.EspecialCar_Ele = "Falso"
  linea.Alto = "0"
  linea.Ancho = "0"
  linea.Tirador_Ele = "NN"
  linea.Ref_Ele = ""
  linea.Puntos = "0"
  linea.Incremento = ""
  If infoEsp.EsEspecial Then
   linea.Incremento = infoEsp.Incremento
  End If
  linea.Ele_Est = "0"
  linea.Especial_Est = ""
  linea.Fondo_Est = "0"


  Dim rutaCatalogo As String = articulo.CatalogName

  ' Spaces in the catalog name become underscores to form the config key, and ".cat" is appended
  ' to the configured value: "MI CAT" becomes key "MI_CAT", and a value "abc" becomes "abc.cat".
  rutaCatalogo = _Config.GetConfigValue(rutaCatalogo.Replace(" ", "_")) + ".cat"

  If rutaCatalogo <> _CatalogoActual Then
   _CatalogoActual = rutaCatalogo
   ' The file is searched for under the Catalogs folder beside the executable. The load result
   ' goes into GbOk and is not checked here.
   Dim rutaRealPlugin = ObtenerRutaCatalogo(_CatalogoActual, GlobalesVariables.ExecutablePath + "Catalogs")
   _Plugin.GbOk = _Plugin.GoCatalog.FileLoad(rutaRealPlugin, GlobalesVariables.CAT_PASS)
  End If

  ' TIPO: 
  linea.Tipo = ProcesarTipo(_Plugin.GoScene.ObjectGetInfo(articulo.ItemId, SceneEnum.ObjectInfo.poiItemDescriptionClass), articulo.ReferenciaClave)

  ' LADO: 
  linea.Lado_Est = AperturaMueble(articulo, linea.Tipo)

  ' INTERIOR: 
  linea.Interior_Est = ""

  ' Only MUE, DEC and EST lines get interior "N"; all other types leave it empty.
  If linea.Tipo = "MUE" Or linea.Tipo = "DEC" Or linea.Tipo = "EST" Then
   linea.Interior_Est = "N"
  End If

  ' EXTERIOR: 
  linea.Exterior_Est = PartesVistas(articulo)
  linea.Observacion_Est = ""

  linea.Rejilla_Est = ""
  linea.Casco_Est = articulo.AcabadoPorTipo("3").Nombre
  ' MUE and DEC lines take the scene's carcass name instead of the item's own type "3" finish.
  If linea.Tipo = "MUE" Or linea.Tipo = "DEC" Then
   linea.Casco_Est = Casco.Nombre
  End If
  linea.Tipo_Esp = "NN"
  If infoEsp.EsEspecial Then
   linea.Tipo_Esp = infoEsp.ObtenerReferenciaEspecial()
   linea.Incremento = infoEsp.Incremento
  End If
  linea.Estructura_SS = "Falso"

  If linea.Tipo = "DEC" Then
   linea.Estructura_SS = "Verdadero"
  End If

  linea.D_Encimera = ""
  linea.D_Costados = "0"
  linea.D_01 = "0"
  linea.N_Cajon = ColoridoCajon.Nombre
  linea.Tipo_Caj = ""
  linea.Tir_Can = "0"
  linea.D_05 = ""

  ' Runs last, so its Codigo and Grupo_Ele values override those set above.
  Correcciones(linea, articulo)
 End Sub


 Private Sub RellenaDatosFrente(ByRef datosFrente As DatosPuertasFrente, articulo As Item)

 End Sub

 ''' <summary>
 ''' Adds one row for each non-empty field, in the fixed order AI, AD, A, H, F, FI, FD, AG, AC, FC,
 ''' RI, RD, D. An item with only Ancho and Alto set yields two rows, "A" then "H".
 ''' </summary>
 Private Sub RellenaDatosVariables(ByRef lineasVariables As List(Of DatosVariablesVariable), articulo As Item, ByRef infoEsp As InfoEspecialPorArticulo, linea As DatosLineas_PedidoLinea)
  Dim lineaVariable As DatosVariablesVariable = Nothing

  If Not String.IsNullOrEmpty(infoEsp.AI) Then
   lineaVariable = RellenaDatosVariable("AI", "ANCHO IZQUIERDO", infoEsp.AI, articulo, linea)
   lineasVariables.Add(lineaVariable)
  End If

  If Not String.IsNullOrEmpty(infoEsp.AD) Then
   lineaVariable = RellenaDatosVariable("AD", "ANCHO DERECHO", infoEsp.AD, articulo, linea)
   lineasVariables.Add(lineaVariable)
  End If

  If Not String.IsNullOrEmpty(infoEsp.Ancho) Then
   lineaVariable = RellenaDatosVariable("A", "ANCHO", infoEsp.Ancho, articulo, linea)
   lineasVariables.Add(lineaVariable)
  End If

  If Not String.IsNullOrEmpty(infoEsp.Alto) Then
   lineaVariable = RellenaDatosVariable("H", "ALTO", infoEsp.Alto, articulo, linea)
   lineasVariables.Add(lineaVariable)
  End If


  If Not String.IsNullOrEmpty(infoEsp.Fondo) Then
   lineaVariable = RellenaDatosVariable("F", "FONDO", infoEsp.Fondo, articulo, linea)
   lineasVariables.Add(lineaVariable)
  End If

  If Not String.IsNullOrEmpty(infoEsp.FI) Then
   lineaVariable = RellenaDatosVariable("FI", "FONDO IZQUIERDO", infoEsp.FI, articulo, linea)
   lineasVariables.Add(lineaVariable)
  End If


  If Not String.IsNullOrEmpty(infoEsp.FD) Then
   lineaVariable = RellenaDatosVariable("FD", "FONDO DERECHO", infoEsp.FD, articulo, linea)
   lineasVariables.Add(lineaVariable)
  End If

  If Not String.IsNullOrEmpty(infoEsp.AG) Then
   lineaVariable = RellenaDatosVariable("AG", "ANGULO", infoEsp.AG, articulo, linea)
   lineasVariables.Add(lineaVariable)
  End If

  If Not String.IsNullOrEmpty(infoEsp.AC) Then
   lineaVariable = RellenaDatosVariable("AC", "ANCHO CALA", infoEsp.AC, articulo, linea)
   lineasVariables.Add(lineaVariable)
  End If

  If Not String.IsNullOrEmpty(infoEsp.FC) Then
   lineaVariable = RellenaDatosVariable("FC", "FONDO CALA", infoEsp.FC, articulo, linea)
   lineasVariables.Add(lineaVariable)
  End If


  If Not String.IsNullOrEmpty(infoEsp.RI) Then
   lineaVariable = RellenaDatosVariable("RI", "REFERENCIA IZQUIERDA", infoEsp.RI, articulo, linea)
   lineasVariables.Add(lineaVariable)
  End If

  If Not String.IsNullOrEmpty(infoEsp.RD) Then
   lineaVariable = RellenaDatosVariable("RD", "REFERENCIA DERECHA", infoEsp.RD, articulo, linea)
   lineasVariables.Add(lineaVariable)
  End If

  If Not String.IsNullOrEmpty(infoEsp.D) Then
   lineaVariable = RellenaDatosVariable("D", "DIAGONAL", infoEsp.D, articulo, linea)
   lineasVariables.Add(lineaVariable)
  End If


 End Sub

 ''' <summary>
 ''' The row carries the line and order numbers of its owning line so a reader can join the two.
 ''' </summary>
 Private Function RellenaDatosVariable(variable As String, desc As String, valorVariable As String, articulo As Item, linea As DatosLineas_PedidoLinea) As DatosVariablesVariable

  Dim lineaVariable As New DatosVariablesVariable()
  lineaVariable.N_Linea = linea.N_Linea
  lineaVariable.N_Pedido = linea.N_Pedido
  lineaVariable.Descripcion = desc
  lineaVariable.Variable = variable
  lineaVariable.Valor = valorVariable

  Return lineaVariable
 End Function

 ''' <summary>
 ''' Works in two passes: it serializes to the file, then reads the file back and rewrites it line
 ''' by line. The path is required, and an exception is thrown without it.
 ''' </summary>
 Private Sub GuardaArchivo()
  If Not String.IsNullOrEmpty(_DirSave) Then
   Dim serializador As New XmlSerializer(GetType(Datos))
   Dim writerSettings As New XmlWriterSettings()

   writerSettings.Indent = True
   writerSettings.OmitXmlDeclaration = False
   ' The same encoding is used to write, read back and rewrite the file, so accented characters
   ' keep their bytes through both passes.
   writerSettings.Encoding = Encoding.GetEncoding("iso-8859-1")

   Using xtw As XmlWriter = XmlWriter.Create(_DirSave, writerSettings)
    serializador.Serialize(xtw, DocumentoXml)
   End Using

   Dim sr As New StreamReader(_DirSave, Encoding.GetEncoding("iso-8859-1"))
   Dim lista As New List(Of String)
   While (sr.EndOfStream = False)
    ' Leading spaces are trimmed from every line, so the final file loses the indentation added by
    ' Indent = True.
    Dim linea As String = sr.ReadLine().TrimStart(" "c)
    If linea.StartsWith("<Datos") Then
     ' Only the root element's line is edited, to remove the two namespace declarations that
     ' XmlSerializer adds.
     linea = linea.Replace(" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance""", "").Replace(" xmlns:xsd=""http://www.w3.org/2001/XMLSchema""", "")
    End If
    lista.Add(linea)
   End While
   sr.Close()

   ' False means the file is overwritten rather than appended to.
   Dim sw As New StreamWriter(_DirSave, False, Encoding.GetEncoding("iso-8859-1"))
   For Each str As String In lista
    sw.WriteLine(str)
   Next
   sw.Close()

  Else
   Throw New Exception("No se especificó ruta para guardar el archivo XML.")

  End If
 End Sub


#End Region

#Region "Funciones Auxiliares"

 ''' <summary>
 ''' True when the item's finish differs from the scene's Frente.
 ''' </summary>
 Private Function AddFrente(itemFrente As Item) As Boolean
  Return Not itemFrente.Frente.Equals(Frente)
 End Function


 Private Function AddVariable(itemVariable As Item) As Object
  Return False
 End Function

 ''' <summary>
 ''' Searches recursively and matches by substring anywhere in the full path. Among matches, it
 ''' keeps the most recently accessed file, and on equal times the later file in the listing wins.
 ''' If nothing matches, it returns an empty string.
 ''' </summary>
 Private Function ObtenerRutaCatalogo(nombreCatalogo As String, rutaCatalogos As String) As String
  Dim ficheroElegido As FileInfo = Nothing
  Dim rutaEncontrada As String = String.Empty
  Dim ficheros As String() = Directory.GetFiles(rutaCatalogos, "*", SearchOption.AllDirectories)
  For Each fichero As String In ficheros
   Dim infoFichero As New FileInfo(fichero)
   If fichero.Contains(nombreCatalogo) Then
    If ficheroElegido Is Nothing Then
     ficheroElegido = New FileInfo(fichero)
     rutaEncontrada = fichero
    ElseIf DateTime.Compare(ficheroElegido.LastAccessTime, infoFichero.LastAccessTime) <= 0 Then
     ficheroElegido = New FileInfo(fichero)
     rutaEncontrada = fichero
    End If
   End If
  Next
  Return rutaEncontrada
 End Function

 ''' <summary>
 ''' Finds the section row by name and reads its FM type. A "TZD" type whose reference contains
 ''' "ZOCAL" is reported as "ENC".
 ''' </summary>
 Private Function ProcesarTipo(ByRef nmSeccion As String, ByRef ref As String) As String
  Dim lineRank = _Plugin.GoCatalog.TableGetLineRankFromName(CatalogEnum.TableId.tiTableSection, -1, 0, nmSeccion, False)
  Dim fmtype = _Plugin.GoCatalog.TableGetLineInfo(CatalogEnum.TableId.tiTableSection, -1, lineRank, CatalogEnum.TableSectionInfo.tsiFMType)
  If fmtype = "TZD" And ref.Contains("ZOCAL") Then
   fmtype = "ENC"
  End If
  Return fmtype
 End Function

 ''' <summary>
 ''' Opening "0" gives "I" and "1" gives "D", whatever the type. Otherwise DEC and EST give "N". A
 ''' MUE with an empty opening gives "2" if any sub-item's reference contains "_2P", and "N" if none
 ''' does. Every other case returns "".
 ''' </summary>
 Public Function AperturaMueble(articulo As Item, tipo As String) As String
  Dim apertura As String = ""

  If articulo.Apertura = "0" Then
   apertura = "I"
  ElseIf articulo.Apertura = "1" Then
   apertura = "D"
  ElseIf tipo = "DEC" Or tipo = "EST" Then
   apertura = "N"
  ElseIf articulo.Apertura = "" AndAlso tipo = "MUE" Then
   If articulo.SubItems.Where(Function(x) x.ReferenciaClave.Contains("_2P")).Any() Then
    apertura = "2"
   Else
    apertura = "N"
   End If

  End If
  Return apertura
 End Function

 Public Function PartesVistas(articulo As Item) As String
  Dim izq As String = ""
  Dim der As String = ""
  Dim sueloVisto As String = ""
  Dim techoVisto As String = ""
  For Each hijo As Item In articulo.SubItems
   If hijo.BlockCode.StartsWith("CS_") Then
    If hijo.Apertura = "0" Then
     izq = "I"
    Else
     der = "D"
    End If
   End If

   If hijo.ReferenciaClave.StartsWith("_TECHO") Then
    techoVisto = "T"
   End If

   If hijo.ReferenciaClave.StartsWith("_SUELO") Then
    sueloVisto = "S"
   End If

  Next
  Return String.Format("{0}{1}{2}{3}", izq, der, techoVisto, sueloVisto)
 End Function
#End Region

#Region "Correcciones"
 ''' <summary>
 ''' Keeps the first space-separated word of the handle code: "TIR 128 NEGRO" becomes "TIR".
 ''' One-word codes are left unchanged.
 ''' </summary>
 Private Sub Correcciones(ByRef pedido As DatosPedido)
  If pedido.N_Tirador.Split({" "}, StringSplitOptions.RemoveEmptyEntries).Count > 1 Then
   pedido.N_Tirador = pedido.N_Tirador.Split({" "}, StringSplitOptions.RemoveEmptyEntries)(0)
  End If
 End Sub

 ''' <summary>
 ''' Plinth items (ZOCAL or ZOCAR) and ENA lines take their group from the scene model. ENA lines
 ''' also switch their code to Referencia in place of ReferenciaArticulo.
 ''' </summary>
 Private Sub Correcciones(ByRef linea As DatosLineas_PedidoLinea, articulo As Item)
  If articulo.ReferenciaClave.Contains("ZOCAL") Or articulo.ReferenciaClave.Contains("ZOCAR") Then
   linea.Grupo_Ele = Heading.Modelo.ColumnaPuntos
  End If

  If linea.Tipo = "ENA" Then
   linea.Codigo = articulo.Referencia
   linea.Grupo_Ele = Heading.Modelo.ColumnaPuntos
  End If

 End Sub

#End Region

End Class
