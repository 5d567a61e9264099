' Adds a menu command to the host application; when run, it prices the special codes found in the
' open scene and writes an export file. MenuPrincipal exports the scene to the XML path in
' GlobalesVariables and checks that a scene is open and not empty. It also checks that the scene
' heading names one of the two configured catalogues, then calls TratarItems. TratarItems walks
' the supplier's articles, collects each article's special sub-items and showcase finishes, asks
' the user for measurements through MostrarEspecial and its forms, and writes the raised price and
' a longer description back into the scene. The scene is then exported again and wrapped in an
' IxriVelExport carrying the collected specials, which the main form and GenerarXmlPino use to
' write the final file, while _Config supplies catalogue names, increments per code and the save
' directory.
Imports KD.SDK
Imports System.Xml
Imports System.Xml.Serialization
Imports System.IO
Imports System.Windows.Forms
Imports System.Math
Imports IxriVel.GlobalesVariables
Imports InsituUtils
Imports System.Environment
Imports System.Xml.Linq

''' <summary>
''' The menu item registered in OnAppStartAfter names this DLL, this class and MenuPrincipal as
''' strings, so renaming any of them detaches the command from this code.
''' </summary>
Public Class Plugin

#Region "propiedades del plugin"
    ''' <summary>
    ''' Host application handle; GoScene and GoCatalog read through it on every access, so assigning
    ''' GoAppli also changes the scene and catalogue every later call works on.
    ''' </summary>
    Private _Appli As New Appli


    ''' <summary>
    ''' Specials collected per article by TratarItems and handed to IxriVelExport in MenuPrincipal;
    ''' it is cleared before each TratarItems run so entries from an earlier run are not exported
    ''' again.
    ''' </summary>
    Dim _ListaEspeciales As New List(Of InfoEspecialPorArticulo)

    Public Property GoAppli() As Appli
        Get
            Return _Appli
        End Get
        Set(ByVal oPropertyValue As Appli)
            _Appli = oPropertyValue
        End Set
    End Property

    Public ReadOnly Property GoScene() As KD.SDK.Scene
        Get
            GoScene = _Appli.Scene

        End Get


    End Property

    Public ReadOnly Property GoCatalog() As Catalog
        Get
            GoCatalog = _Appli.Catalog
        End Get
    End Property

    ''' <summary>
    ''' Holds the result of the latest host call; each call overwrites it, so it reflects only the
    ''' last one made.
    ''' </summary>
    Public GbOk As Boolean

    ''' <summary>
    ''' Passed to GlobalesVariables.EsVitrina; its nonzero value also makes the If in
    ''' OnAppStartAfter true, which is what inserts the menu item.
    ''' </summary>
    Public GiSessionId As Integer = 1
    ''' <summary>
    ''' Built in OnAppStartAfter; MenuPrincipal, TratarItems and GenerarXmlPino all read it, so
    ''' OnAppStartAfter has to have run before the menu command is used.
    ''' </summary>
    Public _Config As InsituUtils.Application.IniConfig
    ''' <summary>
    ''' Parsed view of the exported scene XML; MenuPrincipal replaces it up to twice per run, the
    ''' second time with the specials list and configuration attached.
    ''' </summary>
    Public Escena As IxriVelExport

#End Region

    ''' <summary>
    ''' Runs at host start-up: registers the menu command and loads the configuration and catalogue
    ''' paths the rest of the class depends on. Returns True when it completes.
    ''' </summary>
    Public Function OnAppStartAfter(ByVal lCallParamsBlock As Integer) As Boolean
        Dim l_sCaption As String = "Calcular precios Fabricante Ejemplo"
        Dim l_sDllPath As String = "IxriVel.dll"

        ' añadimos el item de menú en catálogo
        If Me.GiSessionId Then

            ' Registers MenuPrincipal of this DLL's Plugin class under the caption, with no
            ' control or virtual key shortcut.
            Me.GbOk = Me.GoAppli.InsertMenuItem(l_sCaption, AppliEnum.ControlKey.NONE, AppliEnum.VirtualKeyCode.NONE, "",
            0, 20, l_sDllPath, "Plugin",
            "MenuPrincipal")
        End If

        Dim conf As New Environment
        ' The configuration object built here is the one every later method of this class reads.
        _Config = New InsituUtils.Application.IniConfig(ConfigPath)
        'rutas del catalogo
        CatalogFile = conf.CatalogsDir + _Config.GetConfigValue("Config", "CatNameFile")
        CatalogFile_Gola = conf.CatalogsDir + _Config.GetConfigValue("Config", "CatNameFile_Gola")
        Return (True)
    End Function

    ''' <summary>
    ''' Menu handler. It exports the scene, validates it, runs TratarItems, exports again so the
    ''' export holds the prices just written, shows the main form and then writes the output file.
    ''' Returns True when it completes; problems are reported only through message boxes.
    ''' </summary>
    Public Function MenuPrincipal(ByVal lCallParamsBlock As Integer) As Boolean

        Dim l_bEscenaAbierta As Boolean = False
        Dim l_bEscenaVacia As Boolean = False

        Try
            ' This first export only feeds the open and empty checks and the heading read below;
            ' it is taken before any price is changed.
            GbOk = GoScene.FileExportXML(GlobalesVariables.XMLPath, False)
            l_bEscenaAbierta = EscenaAbierta()
            l_bEscenaVacia = EscenaVacia()

            If l_bEscenaAbierta And Not l_bEscenaVacia Then
                ' Built without specials, only so that Heading can be read at the catalogue check
                ' further down.
                Me.Escena = New IxriVelExport(0, GlobalesVariables.XMLPath, Nothing, Me)
            End If

            If Not l_bEscenaAbierta Then
                ' Throwing here routes the not-open case into the same Catch as a failed export or
                ' XML load, so one message covers all of them.
                Throw New Exception("")
            End If

        Catch ex As Exception
            MessageBox.Show("Debe abrir una escena para realizar el enlace.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Clearing the flag keeps both later blocks from running after any failure in the Try.
            l_bEscenaAbierta = False
        End Try

        ' An open scene without a Headings element gets this message, and the catalogue block
        ' below is skipped for it.
        If l_bEscenaVacia And l_bEscenaAbierta Then
            MessageBox.Show("No hay elementos en la escena para procesar.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

#Region "Cogemos el catálogo usado, si es del proveedor"

        ' Both names are read on every run and compared with the catalogue file named in the scene
        ' heading.
        GlobalesVariables.CatalogName = _Config.GetConfigValue("CatName")
        GlobalesVariables.CatalogName_Gola = _Config.GetConfigValue("CatName_Gola")

        If l_bEscenaAbierta And Not l_bEscenaVacia Then
            'Debe pertenecer al catálogo del proveedor
            If Me.Escena.Heading.FicheroCatalogo = GlobalesVariables.CatalogName Or Me.Escena.Heading.FicheroCatalogo = GlobalesVariables.CatalogName_Gola Then

                ' TratarItems appends one entry per article, so the list is emptied first.
                _ListaEspeciales.Clear()
                TratarItems()
                ' This export follows TratarItems, so the XML read by the new IxriVelExport
                ' carries the prices and descriptions it wrote.
                GbOk = GoScene.FileExportXML(GlobalesVariables.XMLPath, False)
                Me.Escena = New IxriVelExport(0, GlobalesVariables.XMLPath, _ListaEspeciales, Me)
                ' Config is set after construction, so the constructor itself runs without it.
                Me.Escena.Config = _Config
                ' ShowDialog blocks, so the output file is written only after the user closes the
                ' main form.
                Call New frmPpal(Me.Escena).ShowDialog()
                GenerarXmlPino(Me.Escena)

            Else
                MessageBox.Show("Imposible procesar. La escena debe pertenecer a " & "Fabricante Ejemplo" & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If

#End Region 'cogemos el catálogo usado

        Return True

    End Function

#Region "Comprobar que hay algo que enlazar"
    ''' <summary>
    ''' A scene counts as open when the exported root has a SetupFullFileName element. The file is
    ''' loaded again on each call, so this has to follow the export in MenuPrincipal.
    ''' </summary>
    Private Function EscenaAbierta() As Boolean
        Dim doc As XDocument = XDocument.Load(GlobalesVariables.XMLPath)
        Return Not IsNothing(doc.Root.Element("SetupFullFileName"))
    End Function

    ''' <summary>
    ''' A scene counts as empty when the exported root has no Headings element; the file is reloaded
    ''' here as well.
    ''' </summary>
    Private Function EscenaVacia() As Boolean
        Dim doc As XDocument = XDocument.Load(GlobalesVariables.XMLPath)
        Return IsNothing(doc.Root.Element("Headings"))
    End Function
#End Region

    ''' <summary>
    ''' Prices the specials of every article of the general supplier. For each article it records
    ''' the special codes of its sub-items, prices showcase sub-items, then sets the article's
    ''' UPS_PRICE and description by how many specials it found: one, more than one, or none. It
    ''' ends with an XML export of the scene.
    ''' </summary>
    Private Sub TratarItems()


        Dim proveedor As Supplier = Escena.ProveedorGeneral
        Dim articulos As List(Of Item) = Nothing
        'Obtenemos items por proveedor seleccionado
        If Not IsNothing(proveedor.Identificador) Then
            articulos = Escena.ArticulosPorProveedor(proveedor.Identificador)
        Else
            MessageBox.Show("Proveedor no encontrado. Revisa la configuración", "¡Atención!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' especial starts as Nothing and each sub-item resets it to an empty string, so once any
        ' sub-item has been seen it is no longer Nothing; the more-than-one branch tests this.
        Dim especial As String = Nothing
        Dim puntosEnCatalogo As String = Nothing
        ' Lines for codes with no SpecialTypes entry accumulate here over all articles and are
        ' shown together once after the loop.
        Dim especialesErroneos As String = String.Empty

        Dim listaInfoEsp As List(Of InfoEspecial)
        Dim listaInfoVitr As List(Of InfoVitrina)
        Dim listaVitrinasPorArt As New List(Of InfoVitrinaPorArticulo)

        'Obtenemos cada uno de los elementos de la escena, y miramos si tienen especial o no
        If Not IsNothing(articulos) Then

            For Each art In articulos

                ' One record per article, keyed by the article's ItemId; its list receives this
                ' article's specials, and MostrarEspecial later fills the same record with the
                ' values the user enters.
                Dim infoEspecialPorArt As New InfoEspecialPorArticulo(art.ItemId)
                infoEspecialPorArt.Config = _Config
                _ListaEspeciales.Add(infoEspecialPorArt)
                listaInfoEsp = infoEspecialPorArt.ListaInfoEspecial

                ' Showcase entries are gathered in listaVitrinasPorArt, which lives only for this
                ' call, unlike _ListaEspeciales.
                Dim infoVitrinaPorArt As New InfoVitrinaPorArticulo
                listaVitrinasPorArt.Add(infoVitrinaPorArt)
                listaInfoVitr = infoVitrinaPorArt.ListaInfoVitrina

                'Cogemos los puntos y dimensiones originales del catálogo, anteriores al proceso de anotación de los especiales
                'Esto para que si cuando se anota un especial la medida del mueble varía en la catedra, no se vea afectado el cálculo del incremento que lleva
                Dim m_anchoOrig As Double = art.Ancho

                Dim m_anchoEnCatalogo = art.AnchoEnCatalogo
                Dim m_fondoOrig As Double = art.Fondo
                Dim m_fondoEnCatalogo As Double = art.FondoEnCatalogo
                Dim m_altoOrig As Double = art.Alto
                Dim m_altoEnCatalogo As Double = art.AltoEnCatalogo

                ' Counts detected specials for this article only; its value picks the branch taken
                ' after the sub-item loop.
                Dim numEspeciales As Integer = 0

                'Puntos del artículo
                puntosEnCatalogo = GoScene.ObjectGetCustomInfo(art.ItemId, "PuntosEnCatalogo")
                ' The article's catalogue points are cached in custom info only when none are
                ' stored yet. Later runs therefore keep that first value even though UPS_PRICE is
                ' overwritten further down, and every increment below is computed from it.
                If puntosEnCatalogo = "" Then
                    GbOk = GoScene.ObjectSetCustomInfo(art.ItemId, art.Puntos, "PuntosEnCatalogo")
                    puntosEnCatalogo = art.Puntos.ToString
                End If

                'Buscamos especial
                For Each itemSubItem In art.SubItems

                    especial = ""

                    Dim refItem As String = itemSubItem.ReferenciaClave

                    'Comprobamos si hay un cambio en el código del mueble para el caso en que el mueble sea de alto 90
                    refItem = GlobalesVariables.FormatearArticleCode(refItem, "-")

                    'Nos preparamos para recoger los especiales detectados en este artículo
                    Dim especialInfo As New InfoEspecial
                    Dim vitrinaInfo As New InfoVitrina
                    Dim especialDetectado As Boolean = False
                    Dim vitrina As Integer
                    Dim finishModels As List(Of FinishModel)

                    ' Matches the sub-item code as formatted by FormatearArticleCode, not the raw
                    ' ReferenciaClave. Cases that also set especial yield base-code entries, and
                    ' cases that only set especialDetectado yield non-base entries. Cases with no
                    ' body, and codes with no Case, add no entry and no count, just like ordinary
                    ' sub-items.
                    Select Case refItem

                        Case "E_AHF"
                            especialDetectado = True
                            especial = refItem
                            numEspeciales += 1

                        Case "E_AHF_SB"
                            especial = refItem
                            especialDetectado = True
                            numEspeciales += 1

                        Case "E_F"
                            especial = refItem
                            especialDetectado = True
                            numEspeciales += 1

                        Case "E_F10_SB1"

                            especial = refItem
                            especialDetectado = True
                            numEspeciales += 1

                        Case "E_H10_SB2"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "E_CVC"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "E_CVD"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "E_CVDI"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "E_CVI"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "E_AHF_CPA"
                            especialDetectado = True
                            especial = refItem
                            numEspeciales += 1

                        Case "E_AHF_CPA_SB"


                        Case "E_AHF_CVC"


                        Case "E_AHF_CVC_SB"


                        Case "E_AHF_CVD"


                        Case "E_AHF_CVD_SB"


                        Case "E_AHF_CVDI"


                        Case "E_AHF_CVDI_SB"


                        Case "E_AHF_CVI"


                        Case "E_AHF_CVI_SB"


                        Case "E_AHF_CVPD_SB"


                        Case "E_AHF_CVPI_SB"


                        Case "E_F10_CVC_SB1"


                        Case "E_F10_CVI_SB1"


                        Case "E_F10_CVD_SB1"


                        Case "E_F10_CVDI_SB1"


                        Case "ER_AHFD"

                            especialDetectado = True
                            especial = refItem
                            numEspeciales += 1

                        Case "ER_AHFD_SB"
                            especialDetectado = True
                            especial = refItem
                            numEspeciales += 1

                        Case "ER_CVC"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "ER_CVD"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "ER_CVI"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "ERD_CVC"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "ERD_CVD"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "ERD_CVI"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "ER_AHFD_CVC"


                        Case "ER_AHFD_CVC_SB"


                        Case "ER_AHFD_CVD"


                        Case "ER_AHFD_CVD_SB"


                        Case "ER_AHFD_CVI"


                        Case "ER_AHFD_CVI_SB"


                        Case "ER_B"


                        Case "ER_O"


                        Case "ER_SL"


                        Case "EC_D_AHF"
                            especial = refItem
                            especialDetectado = True
                            numEspeciales += 1

                        Case "EC_D_AHF_SB"
                            especial = refItem
                            especialDetectado = True
                            numEspeciales += 1

                        Case "EC_I_AHF"
                            especial = refItem
                            especialDetectado = True
                            numEspeciales += 1

                        Case "EC_I_AHF_SB"
                            especial = refItem
                            especialDetectado = True
                            numEspeciales += 1

                        Case "EC_D_AHF_CVD"
                            especial = refItem
                            especialDetectado = True
                            numEspeciales += 1

                        Case "EC_D_AHF_CVD_SB"


                        Case "EC_D_AHF_CVI"
                            especial = refItem
                            especialDetectado = True
                            numEspeciales += 1

                        Case "EC_D_AHF_CVI_SB"


                        Case "EC_I_AHF_CVD"
                            especial = refItem
                            especialDetectado = True
                            numEspeciales += 1

                        Case "EC_I_AHF_CVD_SB"


                        Case "EC_I_AHF_CVI"
                            especial = refItem
                            especialDetectado = True
                            numEspeciales += 1

                        Case "EC_I_AHF_CVI_SB"


                        Case "EC_D_B"


                        Case "EC_D_O"


                        Case "EC_D_SL"


                        Case "EC_I_B"


                        Case "EC_I_O"


                        Case "EC_I_SL"


                        Case "ED_CVC"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "ED_CVD"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "ED_CVDI"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "ED_CVI"
                            especialDetectado = True
                            numEspeciales += 1

                        Case "ED_F_CVC"


                        Case "ED_F_CVD"


                        Case "ED_F_CVDI"


                        Case "ED_F_CVI"


                        Case "ED_F10_CVC_SB1"


                        Case "ED_F10_CVDI_SB1"


                        Case "ED_F10_CVD_SB1"


                        Case "ED_F10_CVI_SB1"


                        Case "EDCO_AHF"

                            especial = refItem
                            especialDetectado = True
                            numEspeciales += 1

                        Case "EDCOC_D_AHF"


                        Case "EDCOC_I_AHF"


                        Case "EDCOR_AHFD"


                        Case "EDCO_AHF_CVC"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EDCO_AHF_CVD"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EDCO_AHF_CVI"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EDCO_AHF_CVDI"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EDCOD_AHF_CVC"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EDCOD_AHF_CVD"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EDCOD_AHF_CVDI"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EDCOD_AHF_CVI"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EH_H"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EH_HA"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EH_HB"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EH_HP"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EH_L"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EH_LA"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EH_LB"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EHG_HA"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "EHG_LA"

                            especialDetectado = True
                            numEspeciales += 1

                        Case "E_B"

                        Case "E_B_AHF"

                        Case "E_B_AHF_SB"


                        Case "E_O"

                        Case "E_SL"

                        Case "E_TOPSIDE01"

                        Case "E_TOPSIDE02"

                        Case "EB_AHF"


                        Case "EB_AHF_2SF"

                        Case "EB_AHF_2SF_SB"

                        Case "EB_AHF_SB"

                        Case "EB_AHF_SF"

                        Case "EB_AHF_SF_SB"

                        Case "EB_FAMILIA"

                        Case "EB_LA"

                        Case "EB_LA_SB"

                    End Select

                    'Si detecta un cod. especial el diccionario relleno en la referencia de incremento, obteniendo la ref del padre
                    If especialDetectado Then

                        ' The SpecialTypes value for the code is read as increment and price type
                        ' separated by a comma: with "40,PUN" the increment is "40" and the type
                        ' "PUN". RemoveEmptyEntries drops blank fields, so "40,,PUN" gives the
                        ' same result.
                        especialInfo.Referencia = refItem
                        especialInfo.Id = itemSubItem.ItemId
                        especialInfo.Incremento = (_Config.GetConfigValue("SpecialTypes", refItem)).Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)(0)

                        especialInfo.TipoPrecio = (_Config.GetConfigValue("SpecialTypes", refItem)).Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)(1)
                        ' The parent reference is the article's own key, so all entries of one
                        ' article share it.
                        especialInfo.ReferenciaPadre = art.ReferenciaClave
                        ' True only for codes whose Case also set especial.
                        especialInfo.EsCodigoBase = Not String.IsNullOrEmpty(especial)

                        listaInfoEsp.Add(especialInfo)

                    End If

                    'Comprobamos si es vitrina
                    vitrina = GlobalesVariables.EsVitrina(GoScene, GiSessionId, itemSubItem.ItemId)
                    ' EsVitrina returns a number; any value above zero is treated as a showcase
                    ' and stored as TipoVitrina.
                    finishModels = itemSubItem.Acabados

                    'Si es vitrina obtenemos el incremento a partir del acabado vitrina y de las medidas de la vitrina
                    If vitrina > 0 Then

                        ' Code and name come from the first finish whose Tipo is "30"; the code
                        ' keys the VitrinaTypes entry whose first comma field becomes the
                        ' increment.
                        vitrinaInfo.Codigo = finishModels.Find(Function(x) x.Tipo = "30").Codigo
                        vitrinaInfo.Nombre = finishModels.Find(Function(x) x.Tipo = "30").Nombre
                        vitrinaInfo.Id = itemSubItem.ItemId
                        vitrinaInfo.ReferenciaPadre = art.ReferenciaClave
                        vitrinaInfo.TipoVitrina = vitrina
                        vitrinaInfo.Incremento = (_Config.GetConfigValue("VitrinaTypes", vitrinaInfo.Codigo)).Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)(0)

                        listaInfoVitr.Add(vitrinaInfo)

                        ' The showcase increment is computed from the article's width and height
                        ' as read before this run changed anything.
                        Dim incrementoVitrina As Double = vitrinaInfo.CalcularIncrementoVitrina(m_anchoOrig, m_altoOrig)

                        ' The showcase increment goes onto the sub-item's own UPS_PRICE, not onto
                        ' the article's.
                        GbOk = GoScene.ObjectSetInfo(itemSubItem.ItemId, incrementoVitrina.ToString, SceneEnum.ObjectInfo.UPS_PRICE)

                        'Conservamos la descripción antes de actualizarla
                        GbOk = GoScene.ObjectRestoreDescription(itemSubItem.ItemId)

                        Dim desc = GoScene.ObjectGetInfo(itemSubItem.ItemId, SceneEnum.ObjectInfo.DESC_1)

                        ' Appends the finish name and increment as a new line, for example a name
                        ' followed by " - 35 puntos", after the restored description.
                        desc = desc & vbCrLf & vitrinaInfo.Nombre & " - " & incrementoVitrina & " puntos"

                        GbOk = GoScene.ObjectSetInfo(itemSubItem.ItemId, desc, SceneEnum.ObjectInfo.DESC_1)

                    End If

                Next

                ' Holds the increment line appended to the article description in the one-special
                ' and many-special branches.
                Dim descInc As String = Nothing

                ' Exactly one special: its code may be remapped by AlterKeyRefItem90 for tall
                ' articles. If the code changes, increment and type are reloaded from the
                ' SpecialTypes entry of the new code.
                If listaInfoEsp.Count = 1 Then

                    ' The unremapped code is kept because MostrarEspecial chooses its form by it.
                    Dim referenciaBase = listaInfoEsp(0).Referencia

                    'Cambiamos la referencia a lo que haga falta
                    listaInfoEsp(0).Referencia = AlterKeyRefItem90(art, listaInfoEsp(0).Referencia)
                    ' Reloading happens only on change, so the values read during the sub-item
                    ' loop stay when the code is unchanged.
                    If listaInfoEsp(0).Referencia <> referenciaBase Then
                        listaInfoEsp(0).Incremento = (_Config.GetConfigValue("SpecialTypes", listaInfoEsp(0).Referencia)).Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)(0)
                        listaInfoEsp(0).TipoPrecio = (_Config.GetConfigValue("SpecialTypes", listaInfoEsp(0).Referencia)).Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)(1)
                    End If

                    Dim incremento As Double = 0
                    'Si el incremento es en puntos se le suman 00 al valor. Si es % restamos el valor de %, tantos por cientos de los puntos originales
                    If listaInfoEsp(0).TipoPrecio = "PUN" Then
                        ' PUN adds the increment as points: with cached points 1000 and an
                        ' increment of 40, the article ends up at 1040.
                        incremento = listaInfoEsp(0).Incremento
                        descInc = vbCrLf & "Incremento: " & listaInfoEsp(0).Referencia & " - " & listaInfoEsp(0).Incremento & " puntos"

                    Else
                        ' Any other type is a percentage of the cached points: 1000 points at 15
                        ' gives 1000 × 15 / 100 = 150, so the article ends up at 1150.
                        incremento = CDbl(puntosEnCatalogo) * listaInfoEsp(0).Incremento / 100
                        descInc = vbCrLf & "Incremento: " & listaInfoEsp(0).Referencia & " - " & listaInfoEsp(0).Incremento & " %"

                    End If

                    ' The special sub-item's own price is zeroed so the increment is carried only
                    ' by the parent article.
                    GbOk = GoScene.ObjectSetInfo(listaInfoEsp(0).Id, "0", SceneEnum.ObjectInfo.UPS_PRICE)
                    'Conservamos la descripción antes de actualizarla
                    GbOk = GoScene.ObjectRestoreDescription(art.ItemId)
                    ' Read after the restore, so the lines appended below go onto the restored
                    ' text.
                    Dim desc = GoScene.ObjectGetInfo(art.ItemId, SceneEnum.ObjectInfo.DESC_1)

                    ' MostrarEspecial may open a form for the code and appends its values to desc
                    ' through ByRef; the increment line is added after it.
                    MostrarEspecial(referenciaBase, art.ReferenciaClave, m_anchoOrig, m_altoOrig, m_fondoOrig,
                                    desc, infoEspecialPorArt)

                    desc = desc & descInc

                    GbOk = GoScene.ObjectSetInfo(art.ItemId, desc, SceneEnum.ObjectInfo.DESC_1)


                    'Le ponemos el incremento al artículo padre
                    Dim pInc = puntosEnCatalogo + incremento


                    ' puntosEnCatalogo is a String; adding the Double converts it to a number, so
                    ' "1000" plus 150 gives 1150 rather than text.
                    GbOk = GoScene.ObjectSetInfo(art.ItemId, pInc.ToString, SceneEnum.ObjectInfo.UPS_PRICE)


                ElseIf numEspeciales > 1 Then
                    'Si es mayor que uno es porque tiene varios códigos base, es inadmisible
                    'Ponemos a cero sólo los códigos base
                    If Not IsNothing(especial) Then
                        ' More than one special. The record gets the configuration if it has none
                        ' before ObtenerReferenciaEspecial is asked for the article's code.
                        If IsNothing(infoEspecialPorArt.Config) Then
                            infoEspecialPorArt.Config = _Config
                        End If
                        Dim referenciaBase As String
                        ' The code comes from the article's record rather than from one list
                        ' entry, and is then remapped for tall articles by AlterKeyRefItem90.
                        Dim referencia = infoEspecialPorArt.ObtenerReferenciaEspecial

                        referenciaBase = AlterKeyRefItem90(art, referencia)

                        ' Every detected special sub-item of this article has its price zeroed,
                        ' whether or not a config entry is found below.
                        Dim j As Integer = 0
                        'Reseteamos los especiales base
                        Do While j < listaInfoEsp.Count
                            GbOk = GoScene.ObjectSetInfo(listaInfoEsp(j).Id, "0", SceneEnum.ObjectInfo.UPS_PRICE)
                            j = j + 1
                        Loop

                        ' The remapped code needs its own SpecialTypes entry; without one the
                        ' article is listed for the error message and its price and description
                        ' are left as they were.
                        Dim especiales = _Config.GetConfigValue("SpecialTypes", referenciaBase)

                        If String.IsNullOrEmpty(especiales) Then
                            especialesErroneos = especialesErroneos & "  - Mueble: " & art.Referencia & " - Cod. Especial: " & referenciaBase & System.Environment.NewLine
                        Else
                            ' Split here keeps empty fields, so the price type has to be exactly
                            ' the second comma field.
                            Dim datosEspecial As String() = Split(especiales, ",")

                            Dim incremento As Double = 0

                            descInc = Nothing
                            'Si el incremento es en puntos se le suman 00
                            'Si es porcentual se suma x tantos por ciento
                            If datosEspecial(1) = "PUN" Then
                                incremento = datosEspecial(0)
                                descInc = vbCrLf & "Incremento: " & referenciaBase & " - " & datosEspecial(0) & " puntos"

                            Else
                                ' Percentage path: the cached points string is converted for the
                                ' multiplication, for example "800" × 10 / 100 = 80, giving 880
                                ' below.
                                incremento = puntosEnCatalogo * datosEspecial(0) / 100
                                descInc = vbCrLf & "Incremento: " & referenciaBase & " - " & datosEspecial(0) & " %"

                            End If
                            Dim pInc = puntosEnCatalogo + incremento

                            'Conservamos la descripción antes de actualizarla
                            GbOk = GoScene.ObjectRestoreDescription(art.ItemId)
                            Dim desc = GoScene.ObjectGetInfo(art.ItemId, SceneEnum.ObjectInfo.DESC_1)
                            ' The form is chosen by the unremapped code, while the price above
                            ' used the remapped one.
                            MostrarEspecial(referencia, art.ReferenciaClave, m_anchoOrig, m_altoOrig, m_fondoOrig,
                                            desc, infoEspecialPorArt)

                            desc = desc & descInc

                            GbOk = GoScene.ObjectSetInfo(art.ItemId, desc, SceneEnum.ObjectInfo.DESC_1)

                            'Le ponemos el incremento al artículo padre
                            GbOk = GoScene.ObjectSetInfo(art.ItemId, pInc.ToString, SceneEnum.ObjectInfo.UPS_PRICE)

                        End If

                    End If


                ElseIf numEspeciales = 0 Then
                    'Si no hay especiales hacemos que vuelva a mostrar los puntos orginales
                    GbOk = GoScene.ObjectRestoreDescription(art.ItemId)

                    ' No specials: the description is restored and UPS_PRICE goes back to the
                    ' cached catalogue points, replacing any increment written by an earlier run.
                    GbOk = GoScene.ObjectSetInfo(art.ItemId, puntosEnCatalogo, SceneEnum.ObjectInfo.UPS_PRICE)


                End If

            Next

        End If

        If Not String.IsNullOrEmpty(especialesErroneos) Then
            ' Shown once, after all articles, listing every article whose code had no
            ' configuration.
            MessageBox.Show("Se generaron los siguientes códigos erroneos: " & System.Environment.NewLine & especialesErroneos, "Especiales no reconocidos", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' Exports the scene with the prices and descriptions written above.
        GbOk = GoScene.FileExportXML(GlobalesVariables.XMLPath, False)

    End Sub


    ''' <summary>
    ''' True when the scene measure exceeds the catalogue measure by any positive amount; equal or
    ''' smaller gives False.
    ''' </summary>
    Private Function EsSB(ByVal medidaEnEscena As Double, ByVal medidaEnCatalogo As Double) As Boolean
        EsSB = False
        If medidaEnEscena - medidaEnCatalogo > 0.0# Then EsSB = True

    End Function

    '"Armario alto inferior siempre(excepcto fríos)con SB1 en el fondo.
    Private Function EsF10_SB1(ByVal fondoEnEscena As Double, ByVal fondoEnCatalogo As Double) As Boolean
        ' True when the scene depth exceeds the catalogue depth by more than 0 and at most 100:
        ' 600 against 560 (40) gives True, 700 against 560 (140) gives False.
        EsF10_SB1 = False
        If fondoEnEscena - fondoEnCatalogo > 0.0# And fondoEnEscena - fondoEnCatalogo <= 100 Then EsF10_SB1 = True

    End Function

    Private Function EsH10_SB2(ByVal altoEnEscena As Double, ByVal altoEnCatalogo As Double) As Boolean
        EsH10_SB2 = False
        ' Same rule for height: 820 against 720 (exactly 100) gives True, 821 against 720 gives
        ' False.
        If altoEnEscena - altoEnCatalogo > 0.0# And altoEnEscena - altoEnCatalogo <= 100 Then EsH10_SB2 = True

    End Function

    Private Function PuntosDeCatalogo(ByVal id As Long) As Double
        ' ExportPrice is converted with CDbl, so a value that is not numeric throws.
        PuntosDeCatalogo = CDbl(Me.GoScene.ObjectGetInfo(id, SceneEnum.ObjectInfo.ExportPrice))

    End Function

    ''' <summary>
    ''' Opens the form for the special code with the furniture reference, reads back the values the
    ''' user enters, and appends a warning block to des. It then stores those values in infoEsp
    ''' through RellenaEspecial. des is ByRef, so the caller's description grows; codes with no Case
    ''' leave both untouched, and the Double measures arrive converted to the String parameters.
    ''' </summary>
    Private Sub MostrarEspecial(ByVal refEspecial As String, ByVal refMueble As String, ByVal ancho As String, ByVal alto As String, ByVal fondo As String,
                                ByRef des As String, ByRef infoEsp As InfoEspecialPorArticulo)

        Select Case refEspecial


            Case "E_AHF"
                ' No form for this code: only the article's measures are stored in the record.
                RellenaEspecial(infoEsp, ancho:=ancho, alto:=alto, fondo:=fondo)


            Case "E_CVC", "ED_CVC"

                ' ShowDialog blocks, so the form's properties are read only after the user closes
                ' it.
                Dim fcvc As New frmCVC(refMueble)
                fcvc.ShowDialog()
                Dim AC As String = fcvc.AC
                Dim FC As String = fcvc.FC
                Dim rdc As String = fcvc.RDC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC & " - RDC: " & rdc
                RellenaEspecial(infoEsp, aC:=AC, fC:=FC, RDC:=rdc)


            Case "E_CVD", "ED_CVD"

                Dim fcvd As New frmCVD(refMueble)
                fcvd.ShowDialog()
                Dim AC As String = fcvd.AC
                Dim FC As String = fcvd.FC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC

                ' Positional arguments: the two values fill the first two optional parameters of
                ' RellenaEspecial, in that order.
                RellenaEspecial(infoEsp, AC, FC)


            Case "E_CVI", "ED_CVI"

                Dim fCVI As New frmCVI(refMueble)
                fCVI.ShowDialog()
                Dim AC As String = fCVI.AC
                Dim FC As String = fCVI.FC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC
                RellenaEspecial(infoEsp, aC:=AC, fC:=FC)


            Case "E_CVDI", "ED_CVDI"

                Dim fCVDI As New frmCVDI(refMueble)
                fCVDI.ShowDialog()
                Dim acd As String = fCVDI.ACD
                Dim fcd As String = fCVDI.FCD
                Dim aci As String = fCVDI.ACI
                Dim fci As String = fCVDI.FCI

                ' The description breaks this group over two lines, with FCD starting the second.
                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "ACD: " & acd & " - FCD: " & vbCrLf & fcd & " - ACI: " & aci & " - FCI: " & fci
                RellenaEspecial(infoEsp, aCD:=acd, fCD:=fcd, aCI:=aci, fCI:=fci)


            Case "E_AHF_CPA"

                Dim fCPA As New frmCPA(refMueble)
                fCPA.ShowDialog()
                Dim HC As String = fCPA.HC
                Dim FC As String = fCPA.FC
                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "HC: " & HC & " - FC: " & FC
                RellenaEspecial(infoEsp, fC:=FC, hC:=HC)


            Case "EC_I_AHF_CVD", "EC_I_AHF_CVD_SB"

                ' These forms also receive the article measures, and the width and height they
                ' return replace those in the record.
                Dim fEC_I_CVD As New frmEC_I_CVD(refMueble, ancho, alto, fondo)
                fEC_I_CVD.ShowDialog()

                Dim AC = fEC_I_CVD.AC
                Dim FC = fEC_I_CVD.FC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC
                ' After AC and FC, the third and fourth positional arguments fill Ancho and Alto;
                ' depth is not passed and is stored as empty.
                RellenaEspecial(infoEsp, AC, FC, fEC_I_CVD.Ancho, fEC_I_CVD.Alto, fI:=fEC_I_CVD.FI, fD:=fEC_I_CVD.FD)


            Case "EC_I_AHF_CVI", "EC_I_AHF_CVI_SB"

                Dim fEC_I_CVI As New frmEC_I_CVI(refMueble, ancho, alto, fondo)
                fEC_I_CVI.ShowDialog()

                Dim AC = fEC_I_CVI.AC
                Dim FC = fEC_I_CVI.FC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC
                RellenaEspecial(infoEsp, AC, FC, fEC_I_CVI.Ancho, fEC_I_CVI.Alto, fI:=fEC_I_CVI.FI, fD:=fEC_I_CVI.FD)


            Case "EC_D_AHF_CVD", "EC_D_AHF_CVD_SB"

                Dim fEC_D_CVD As New frmEC_D_CVD(refMueble, ancho, alto, fondo)
                fEC_D_CVD.ShowDialog()

                Dim AC = fEC_D_CVD.AC
                Dim FC = fEC_D_CVD.FC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC
                RellenaEspecial(infoEsp, AC, FC, fEC_D_CVD.Ancho, fEC_D_CVD.Alto, fI:=fEC_D_CVD.FI, fD:=fEC_D_CVD.FD)

            Case "EC_D_AHF_CVI", "EC_D_AHF_CVI_SB"

                Dim fEC_D_CVI As New frmEC_D_CVI(refMueble, ancho, alto, fondo)
                fEC_D_CVI.ShowDialog()

                Dim AC = fEC_D_CVI.AC
                Dim FC = fEC_D_CVI.FC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC
                RellenaEspecial(infoEsp, AC, FC, fEC_D_CVI.Ancho, fEC_D_CVI.Alto, fI:=fEC_D_CVI.FI, fD:=fEC_D_CVI.FD)


            Case "ER_CVC", "ERD_CVC"

                Dim fER_CVC As New frmER_CVC(refMueble)
                fER_CVC.ShowDialog()
                Dim FDC = fER_CVC.FDC
                Dim FIC = fER_CVC.FIC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "FDC: " & FDC & " - FIC: " & FIC
                RellenaEspecial(infoEsp, fDC:=fER_CVC.FDC, fIC:=fER_CVC.FIC)


            Case "ER_CVD", "ERD_CVD"

                Dim fER_CVD As New frmER_CVD(refMueble)
                fER_CVD.ShowDialog()
                Dim AC = fER_CVD.AC
                Dim FC = fER_CVD.FC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC
                RellenaEspecial(infoEsp, AC, FC)


            Case "ER_CVI", "ERD_CVI"

                Dim fER_CVI As New frmER_CVI(refMueble)
                fER_CVI.ShowDialog()
                Dim AC = fER_CVI.AC
                Dim FC = fER_CVI.FC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC
                RellenaEspecial(infoEsp, AC, FC)


            ' Oven-space codes store only HH, or HH and HM for the variants with an L.
            Case "EH_H"

                Dim fEH_H As New frmEH_H(refMueble)
                fEH_H.ShowDialog()
                Dim HH = fEH_H.HH
                des = des & vbCrLf & "¡¡¡ATENCIÓN HUECO HORNO!!!" & vbCrLf & "HH: " & HH
                RellenaEspecial(infoEsp, hH:=HH)

            Case "EH_HA"

                Dim fEH_HA As New frmEH_HA(refMueble)
                fEH_HA.ShowDialog()
                Dim HH = fEH_HA.HH
                des = des & vbCrLf & "¡¡¡ATENCIÓN HUECO HORNO!!!" & vbCrLf & "HH: " & HH
                RellenaEspecial(infoEsp, hH:=HH)

            Case "EH_HB", "EH_HP"

                Dim fEH_HB As New frmEH_HB(refMueble)
                fEH_HB.ShowDialog()
                Dim HH = fEH_HB.HH
                des = des & vbCrLf & "¡¡¡ATENCIÓN HUECO HORNO!!!" & vbCrLf & "HH: " & HH
                RellenaEspecial(infoEsp, hH:=HH)


            Case "EH_L"

                Dim fEH_L As New frmEH_L(refMueble)
                fEH_L.ShowDialog()

                Dim HH = fEH_L.HH
                Dim hm = fEH_L.HM
                des = des & vbCrLf & "¡¡¡ATENCIÓN HUECO HORNO/MICRO!!!" & vbCrLf & "HH: " & HH & " - HM: " & hm
                RellenaEspecial(infoEsp, hH:=HH, HM:=hm)


            Case "EH_LA"

                Dim fEH_LA As New frmEH_LA(refMueble)
                fEH_LA.ShowDialog()

                Dim HH = fEH_LA.HH
                Dim hm = fEH_LA.HM
                des = des & vbCrLf & "¡¡¡ATENCIÓN HUECO HORNO/MICRO!!!" & vbCrLf & "HH: " & HH & " - HM: " & hm
                RellenaEspecial(infoEsp, hH:=HH, HM:=hm)


            Case "EH_LB"

                Dim fEH_LB As New frmEH_LB(refMueble)
                fEH_LB.ShowDialog()

                Dim HH = fEH_LB.HH
                Dim hm = fEH_LB.HM
                des = des & vbCrLf & "¡¡¡ATENCIÓN HUECO HORNO/MICRO!!!" & vbCrLf & "HH: " & HH & " - HM: " & hm

                RellenaEspecial(infoEsp, hH:=HH, HM:=hm)

            Case "EHG_HA"

                Dim fEHG_HA As New frmEHG_HA(refMueble)
                fEHG_HA.ShowDialog()

                Dim HH = fEHG_HA.HH
                des = des & vbCrLf & "¡¡¡ATENCIÓN HUECO HORNO/MICRO!!!" & vbCrLf & "HH: " & HH

                RellenaEspecial(infoEsp, hH:=HH)

            Case "EHG_LA"

                Dim fEHG_LA As New frmEHG_LA(refMueble)
                fEHG_LA.ShowDialog()

                Dim HH = fEHG_LA.HH
                Dim hM = fEHG_LA.HM

                des = des & vbCrLf & "¡¡¡ATENCIÓN HUECO HORNO/MICRO!!!" & vbCrLf & "HH: " & HH & " - HM: " & hM
                RellenaEspecial(infoEsp, hH:=HH, HM:=hM)

            ' One form serves every code of this group, SB suffixes included; it returns width,
            ' height and depth alongside the values.
            Case "E_AHF_CVC", "E_AHF_CVC_SB", "E_F_CVC", "E_F10_CVC_SB1", "EDCO_AHF_CVC", "EDCO_AHF_CVC_SB", "EDCOD_AHF_CVC", "EDCOD_AHF_CVC_SB"

                Dim fE_AHF_CVC As New frmE_AHF_CVC(refMueble, ancho, alto, fondo)
                fE_AHF_CVC.ShowDialog()

                Dim AC = fE_AHF_CVC.AC
                Dim FC = fE_AHF_CVC.FC
                Dim rdc = fE_AHF_CVC.RDC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC & " - RDC: " & rdc
                ' Positional order matters: AC, FC, Ancho, Alto and Fondo follow RellenaEspecial's
                ' parameter list, and RDC is passed by name.
                RellenaEspecial(infoEsp, AC, FC, fE_AHF_CVC.Ancho, fE_AHF_CVC.Alto, fE_AHF_CVC.Fondo, rDC:=rdc)


            Case "E_AHF_CVI", "E_AHF_CVI_SB", "E_F_CVI", "E_F10_CVI_SB1", "EDCO_AHF_CVI", "EDCO_AHF_CVI_SB", "EDCOD_AHF_CVI", "EDCOD_AHF_CVI_SB"

                Dim fE_AHF_CVI As New frmE_AHF_CVI(refMueble, ancho, alto, fondo)
                fE_AHF_CVI.ShowDialog()

                Dim AC = fE_AHF_CVI.AC
                Dim FC = fE_AHF_CVI.FC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC
                RellenaEspecial(infoEsp, AC, FC, fE_AHF_CVI.Ancho, fE_AHF_CVI.Alto, fE_AHF_CVI.Fondo)


            Case "E_AHF_CVD", "E_AHF_CVD_SB", "E_F_CVD", "E_F10_CVD_SB1", "EDCO_AHF_CVD", "EDCO_AHF_CVD_SB", "EDCOD_AHF_CVD", "EDCOD_AHF_CVD_SB"

                Dim fE_AHF_CVD As New frmE_AHF_CVD(refMueble, ancho, alto, fondo)
                fE_AHF_CVD.ShowDialog()

                Dim AC = fE_AHF_CVD.AC
                Dim FC = fE_AHF_CVD.FC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC
                RellenaEspecial(infoEsp, AC, FC, fE_AHF_CVD.Ancho, fE_AHF_CVD.Alto, fE_AHF_CVD.Fondo)


            Case "E_AHF_CVDI", "E_AHF_CVDI_SB", "E_F_CVDI", "E_F10_CVDI_SB1", "EDCO_AHF_CVDI", "EDCO_AHF_CVDI_SB", "EDCOD_AHF_CVDI", "EDCOD_AHF_CVDI_SB"

                Dim fE_AHF_CVDI As New frmE_AHF_CVDI(refMueble, ancho, alto, fondo)
                fE_AHF_CVDI.ShowDialog()

                Dim fci = fE_AHF_CVDI.FCI
                Dim aci = fE_AHF_CVDI.ACI

                Dim aCD = fE_AHF_CVDI.ACD
                Dim fCD = fE_AHF_CVDI.FCD

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "ACI: " & aci & " - FCI: " & fci & " - ACD: " & aCD & " - FCD: " & fCD
                ' All arguments are named; VB matches argument names case-insensitively, so aCI
                ' binds to ACI.
                RellenaEspecial(infoEsp, ancho:=fE_AHF_CVDI.Ancho, alto:=fE_AHF_CVDI.Alto, fondo:=fE_AHF_CVDI.Fondo,
                                aCI:=aci, fCI:=fci, aCD:=aCD, fCD:=fCD)


            Case "E_AHF_CPA_SB"

                Dim fE_AHF_CPA As New frmE_AHF_CPA(refMueble, ancho, alto, fondo)
                fE_AHF_CPA.ShowDialog()
                Dim HC = fE_AHF_CPA.HC
                Dim FC = fE_AHF_CPA.FC

                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "HC: " & HC & " - FC: " & FC
                RellenaEspecial(infoEsp, fC:=FC, ancho:=fE_AHF_CPA.Ancho, alto:=fE_AHF_CPA.Alto, fondo:=fE_AHF_CPA.Fondo, hC:=HC)


            Case "ER_AHFD_CVC", "ER_AHFD_CVC_SB"

                Dim fER_AHFD_CVC As New frmER_AHFD_CVC(refMueble, ancho, alto, fondo)
                fER_AHFD_CVC.ShowDialog()

                Dim FIC = fER_AHFD_CVC.FIC
                Dim FDC = fER_AHFD_CVC.FDC
                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "FIC: " & FIC & " - FDC: " & FDC
                ' The form's H is stored as Alto; width and depth are left empty.
                RellenaEspecial(infoEsp, alto:=fER_AHFD_CVC.H, fIC:=fER_AHFD_CVC.FIC, fDC:=fER_AHFD_CVC.FDC,
                                aI:=fER_AHFD_CVC.AI, aD:=fER_AHFD_CVC.AD, fI:=fER_AHFD_CVC.FI, fD:=fER_AHFD_CVC.FD,
                                aG:=fER_AHFD_CVC.AG,
                                rIC:=fER_AHFD_CVC.RIC, rDC:=fER_AHFD_CVC.RDC, rVI:=fER_AHFD_CVC.RVI, rVD:=fER_AHFD_CVC.RVD,
                                dC:=fER_AHFD_CVC.DC)


            Case "ER_AHFD_CVD", "ER_AHFD_CVD_SB"

                Dim fER_AHFD_CVD As New frmER_AHFD_CVD(refMueble, ancho, alto, fondo)
                fER_AHFD_CVD.ShowDialog()

                Dim AC = fER_AHFD_CVD.AC
                Dim FC = fER_AHFD_CVD.FC
                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC
                RellenaEspecial(infoEsp, AC, FC, alto:=fER_AHFD_CVD.H, aI:=fER_AHFD_CVD.AI, aD:=fER_AHFD_CVD.AD, fI:=fER_AHFD_CVD.FI, fD:=fER_AHFD_CVD.FD, aG:=fER_AHFD_CVD.AG, rI:=fER_AHFD_CVD.RI, rD:=fER_AHFD_CVD.RD, d:=fER_AHFD_CVD.D)


            Case "ER_AHFD_CVI", "ER_AHFD_CVI_SB"

                Dim fER_AHFD_CVI As New frmER_AHFD_CVI(refMueble, ancho, alto, fondo)
                fER_AHFD_CVI.ShowDialog()

                Dim AC = fER_AHFD_CVI.AC
                Dim FC = fER_AHFD_CVI.FC
                des = des & vbCrLf & "¡¡¡ATENCIÓN CAJEO!!!" & vbCrLf & "AC: " & AC & " - FC: " & FC
                RellenaEspecial(infoEsp, AC, FC, alto:=fER_AHFD_CVI.H, aI:=fER_AHFD_CVI.AI, aD:=fER_AHFD_CVI.AD, fI:=fER_AHFD_CVI.FI, fD:=fER_AHFD_CVI.FD, aG:=fER_AHFD_CVI.AG, rI:=fER_AHFD_CVI.RI, rD:=fER_AHFD_CVI.RD, d:=fER_AHFD_CVI.D)

        End Select

    End Sub

#Region "Rellenadora de especiales"
    ''' <summary>
    ''' Copies every argument into the record, so each call replaces the whole set. Any parameter
    ''' not passed is stored as an empty string, clearing a value set by an earlier call for the
    ''' same article.
    ''' </summary>
    Private Sub RellenaEspecial(ByRef infoEsp As InfoEspecialPorArticulo, Optional ByVal AC As String = "", Optional ByVal FC As String = "",
                                Optional ByVal Ancho As String = "", Optional ByVal Alto As String = "",
                                Optional ByVal Fondo As String = "",
                                Optional ByVal HC As String = "",
                                Optional ByVal HH As String = "", Optional ByVal HM As String = "", Optional ByVal ACD As String = "",
                                Optional ByVal FCD As String = "", Optional ByVal ACI As String = "", Optional ByVal FCI As String = "",
                                Optional ByVal FIC As String = "", Optional ByVal FDC As String = "", Optional ByVal AI As String = "",
                                Optional ByVal AD As String = "", Optional ByVal FI As String = "", Optional ByVal FD As String = "",
                                Optional ByVal AG As String = "", Optional ByVal RIC As String = "", Optional ByVal RDC As String = "",
                                Optional ByVal RVI As String = "", Optional ByVal RVD As String = "", Optional ByVal DC As String = "",
                                Optional ByVal RI As String = "", Optional ByVal RD As String = "", Optional ByVal D As String = "")

        infoEsp.AC = AC
        infoEsp.FC = FC
        infoEsp.Ancho = Ancho
        infoEsp.Alto = Alto
        infoEsp.Fondo = Fondo
        infoEsp.HC = HC
        infoEsp.HH = HH
        infoEsp.HM = HM
        infoEsp.ACD = ACD
        infoEsp.FCD = FCD
        infoEsp.ACI = ACI
        infoEsp.FCI = FCI
        infoEsp.FIC = FIC
        infoEsp.FDC = FDC
        infoEsp.AI = AI
        infoEsp.AD = AD
        infoEsp.FI = FI
        infoEsp.FD = FD
        infoEsp.AG = AG
        infoEsp.RIC = RIC
        infoEsp.RDC = RDC
        infoEsp.RVI = RVI
        infoEsp.RVD = RVD
        infoEsp.DC = DC
        infoEsp.RI = RI
        infoEsp.RD = RD
        infoEsp.D = D

    End Sub
#End Region

    ''' <summary>
    ''' Writes the final export file. The directory comes from the DirSave key, and if reading it
    ''' throws the key is reset to empty. With no path configured the user picks a file; a cancelled
    ''' dialog leaves the path empty before GenerarExportacion is called.
    ''' </summary>
    Private Sub GenerarXmlPino(ByVal escenaExport As IxriVelExport)

        Dim path As String = ""
        Try
            path = _Config.GetConfigValue("Config", "DirSave")
        Catch ex As Exception
            _Config.SetConfigValue("Config", "DirSave", "")
            path = ""
        End Try

        If String.IsNullOrEmpty(path) Then
            Dim saveDlg As New SaveFileDialog
            saveDlg.FileName = ""
            saveDlg.Filter = "Archivos Xml (*.xml) | *.xml"

            If saveDlg.ShowDialog() = DialogResult.OK Then
                path = saveDlg.FileName
            End If

        End If

        ' The Boolean result of GenerarExportacion alone decides which message is shown.
        If escenaExport.GenerarExportacion(path) Then
            MessageBox.Show("Enlace generado correctamente.")
        Else
            MessageBox.Show("Se produjo un error en la generación del archivo.")
        End If

    End Sub

    ''' <summary>
    ''' Tall-unit remap: when the article's Alto is over 900 and the code has a _CVC, _CVD or _CVI
    ''' part (a _CVDI part also matches _CVD), a "D" is appended to the first segment. Examples:
    ''' "E_CVC" becomes "ED_CVC", "ER_CVD" becomes "ERD_CVD", "EDCO_AHF_CVI" becomes
    ''' "EDCOD_AHF_CVI". At 900 or below, without those parts, or when the first segment already
    ''' ends in "D" (a tall code such as "ED_CVC"), the key comes back unchanged.
    ''' </summary>
    Private Function AlterKeyRefItem90(ByVal articulo As InsituUtils.Item, ByVal keyRef As String) As String
        ' Returned unchanged unless both conditions below hold.
        Dim keyRefDevuelta = keyRef

        If articulo.Alto > 900 Then
            If keyRef.Contains("_CVC") Or keyRef.Contains("_CVD") Or keyRef.Contains("_CVI") Then
                keyRefDevuelta = ""
                ' RemoveEmptyEntries drops empty pieces, so a doubled underscore collapses to one
                ' in the rebuilt code.
                Dim tkeyRef = keyRef.Split("_".ToCharArray, StringSplitOptions.RemoveEmptyEntries)
                If Not tkeyRef(0).EndsWith("D") Then tkeyRef(0) = tkeyRef(0) & "D"

                For Each parte In tkeyRef
                    keyRefDevuelta &= parte & "_"

                Next
                ' The loop leaves a trailing underscore, removed here: "ED_CVC_" becomes "ED_CVC".
                keyRefDevuelta = keyRefDevuelta.Substring(0, keyRefDevuelta.Length - 1)

            End If

        End If
        Return keyRefDevuelta
    End Function

End Class
