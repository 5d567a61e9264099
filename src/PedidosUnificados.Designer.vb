<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true), _
 Global.System.Xml.Serialization.XmlRootAttribute(Namespace:="", IsNullable:=false)>  _
Public Class NewDataSet
    
    Private itemsField() As Datos
    
    <Global.System.Xml.Serialization.XmlElementAttribute("Datos")>  _
    Public Property Items() As Datos()
        Get
            Return Me.itemsField
        End Get
        Set
            Me.itemsField = value
        End Set
    End Property
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class DatosVariablesVariable
    
    Private n_PedidoField As String
    
    Private n_LineaField As String
    
    Private variableField As String
    
    Private descripcionField As String
    
    Private valorField As String
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Pedido() As String
        Get
            Return Me.n_PedidoField
        End Get
        Set
            Me.n_PedidoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Linea() As String
        Get
            Return Me.n_LineaField
        End Get
        Set
            Me.n_LineaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Variable() As String
        Get
            Return Me.variableField
        End Get
        Set
            Me.variableField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me.descripcionField
        End Get
        Set
            Me.descripcionField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Valor() As String
        Get
            Return Me.valorField
        End Get
        Set
            Me.valorField = value
        End Set
    End Property
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class DatosPuertasFrente
    
    Private n_PedidoField As String
    
    Private n_LineaField As String
    
    Private n_PueField As String
    
    Private c_PueField As String
    
    Private des_PueField As String
    
    Private c_MaterialField As String
    
    Private n_ModeloField As String
    
    Private grupoField As String
    
    Private n_CantoField As String
    
    Private n_JunquilloField As String
    
    Private n_Color_TerField As String
    
    Private inc_Color_TerField As String
    
    Private n_PlafonField As String
    
    Private inc_PlafonField As String
    
    Private n_TraseraField As String
    
    Private inc_TraseraField As String
    
    Private n_CristalField As String
    
    Private especialField As String
    
    Private especialCarField As String
    
    Private alto_PueField As String
    
    Private ancho_PueField As String
    
    Private tirador_PueField As String
    
    Private posicionField As String
    
    Private puntosField As String
    
    Private puntos_OldField As String
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Pedido() As String
        Get
            Return Me.n_PedidoField
        End Get
        Set
            Me.n_PedidoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Linea() As String
        Get
            Return Me.n_LineaField
        End Get
        Set
            Me.n_LineaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Pue() As String
        Get
            Return Me.n_PueField
        End Get
        Set
            Me.n_PueField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property C_Pue() As String
        Get
            Return Me.c_PueField
        End Get
        Set
            Me.c_PueField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Des_Pue() As String
        Get
            Return Me.des_PueField
        End Get
        Set
            Me.des_PueField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property C_Material() As String
        Get
            Return Me.c_MaterialField
        End Get
        Set
            Me.c_MaterialField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Modelo() As String
        Get
            Return Me.n_ModeloField
        End Get
        Set
            Me.n_ModeloField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Grupo() As String
        Get
            Return Me.grupoField
        End Get
        Set
            Me.grupoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Canto() As String
        Get
            Return Me.n_CantoField
        End Get
        Set
            Me.n_CantoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Junquillo() As String
        Get
            Return Me.n_JunquilloField
        End Get
        Set
            Me.n_JunquilloField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Color_Ter() As String
        Get
            Return Me.n_Color_TerField
        End Get
        Set
            Me.n_Color_TerField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Inc_Color_Ter() As String
        Get
            Return Me.inc_Color_TerField
        End Get
        Set
            Me.inc_Color_TerField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Plafon() As String
        Get
            Return Me.n_PlafonField
        End Get
        Set
            Me.n_PlafonField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Inc_Plafon() As String
        Get
            Return Me.inc_PlafonField
        End Get
        Set
            Me.inc_PlafonField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Trasera() As String
        Get
            Return Me.n_TraseraField
        End Get
        Set
            Me.n_TraseraField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Inc_Trasera() As String
        Get
            Return Me.inc_TraseraField
        End Get
        Set
            Me.inc_TraseraField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Cristal() As String
        Get
            Return Me.n_CristalField
        End Get
        Set
            Me.n_CristalField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Especial() As String
        Get
            Return Me.especialField
        End Get
        Set
            Me.especialField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property EspecialCar() As String
        Get
            Return Me.especialCarField
        End Get
        Set
            Me.especialCarField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Alto_Pue() As String
        Get
            Return Me.alto_PueField
        End Get
        Set
            Me.alto_PueField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Ancho_Pue() As String
        Get
            Return Me.ancho_PueField
        End Get
        Set
            Me.ancho_PueField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Tirador_Pue() As String
        Get
            Return Me.tirador_PueField
        End Get
        Set
            Me.tirador_PueField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Posicion() As String
        Get
            Return Me.posicionField
        End Get
        Set
            Me.posicionField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Puntos() As String
        Get
            Return Me.puntosField
        End Get
        Set
            Me.puntosField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Puntos_Old() As String
        Get
            Return Me.puntos_OldField
        End Get
        Set
            Me.puntos_OldField = value
        End Set
    End Property
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class DatosLineas_PedidoLinea
    
    Private n_PedidoField As String
    
    Private n_LineaField As String
    
    Private cantidadField As String
    
    Private codigoField As String
    
    Private descripcionField As String
    
    Private c_Material_EleField As String
    
    Private n_Modelo_EleField As String
    
    Private grupo_EleField As String
    
    Private n_Canto_EleField As String
    
    Private n_Junquillo_EleField As String
    
    Private n_Color_Ter_EleField As String
    
    Private inc_Color_Ter_EleField As String
    
    Private n_Plafon_EleField As String
    
    Private inc_Plafon_EleField As String
    
    Private n_Trasera_EleField As String
    
    Private inc_Trasera_EleField As String
    
    Private cristalField As String
    
    Private especial_EleField As String
    
    Private especialCar_EleField As String
    
    Private altoField As String
    
    Private anchoField As String
    
    Private tirador_EleField As String
    
    Private ref_EleField As String
    
    Private puntosField As String
    
    Private incrementoField As String
    
    Private ele_EstField As String
    
    Private especial_EstField As String
    
    Private fondo_EstField As String
    
    Private lado_EstField As String
    
    Private interior_EstField As String
    
    Private exterior_EstField As String
    
    Private observacion_EstField As String
    
    Private rejilla_EstField As String
    
    Private casco_EstField As String
    
    Private tipoField As String
    
    Private tipo_EspField As String
    
    Private estructura_SSField As String
    
    Private d_EncimeraField As String
    
    Private d_CostadosField As String
    
    Private d_01Field As String
    
    Private n_CajonField As String
    
    Private tipo_CajField As String
    
    Private tir_CanField As String
    
    Private d_05Field As String
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Pedido() As String
        Get
            Return Me.n_PedidoField
        End Get
        Set
            Me.n_PedidoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Linea() As String
        Get
            Return Me.n_LineaField
        End Get
        Set
            Me.n_LineaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Cantidad() As String
        Get
            Return Me.cantidadField
        End Get
        Set
            Me.cantidadField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Codigo() As String
        Get
            Return Me.codigoField
        End Get
        Set
            Me.codigoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Descripcion() As String
        Get
            Return Me.descripcionField
        End Get
        Set
            Me.descripcionField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property C_Material_Ele() As String
        Get
            Return Me.c_Material_EleField
        End Get
        Set
            Me.c_Material_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Modelo_Ele() As String
        Get
            Return Me.n_Modelo_EleField
        End Get
        Set
            Me.n_Modelo_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Grupo_Ele() As String
        Get
            Return Me.grupo_EleField
        End Get
        Set
            Me.grupo_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Canto_Ele() As String
        Get
            Return Me.n_Canto_EleField
        End Get
        Set
            Me.n_Canto_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Junquillo_Ele() As String
        Get
            Return Me.n_Junquillo_EleField
        End Get
        Set
            Me.n_Junquillo_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Color_Ter_Ele() As String
        Get
            Return Me.n_Color_Ter_EleField
        End Get
        Set
            Me.n_Color_Ter_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Inc_Color_Ter_Ele() As String
        Get
            Return Me.inc_Color_Ter_EleField
        End Get
        Set
            Me.inc_Color_Ter_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Plafon_Ele() As String
        Get
            Return Me.n_Plafon_EleField
        End Get
        Set
            Me.n_Plafon_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Inc_Plafon_Ele() As String
        Get
            Return Me.inc_Plafon_EleField
        End Get
        Set
            Me.inc_Plafon_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Trasera_Ele() As String
        Get
            Return Me.n_Trasera_EleField
        End Get
        Set
            Me.n_Trasera_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Inc_Trasera_Ele() As String
        Get
            Return Me.inc_Trasera_EleField
        End Get
        Set
            Me.inc_Trasera_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Cristal() As String
        Get
            Return Me.cristalField
        End Get
        Set
            Me.cristalField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Especial_Ele() As String
        Get
            Return Me.especial_EleField
        End Get
        Set
            Me.especial_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property EspecialCar_Ele() As String
        Get
            Return Me.especialCar_EleField
        End Get
        Set
            Me.especialCar_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Alto() As String
        Get
            Return Me.altoField
        End Get
        Set
            Me.altoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Ancho() As String
        Get
            Return Me.anchoField
        End Get
        Set
            Me.anchoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Tirador_Ele() As String
        Get
            Return Me.tirador_EleField
        End Get
        Set
            Me.tirador_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Ref_Ele() As String
        Get
            Return Me.ref_EleField
        End Get
        Set
            Me.ref_EleField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Puntos() As String
        Get
            Return Me.puntosField
        End Get
        Set
            Me.puntosField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Incremento() As String
        Get
            Return Me.incrementoField
        End Get
        Set
            Me.incrementoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Ele_Est() As String
        Get
            Return Me.ele_EstField
        End Get
        Set
            Me.ele_EstField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Especial_Est() As String
        Get
            Return Me.especial_EstField
        End Get
        Set
            Me.especial_EstField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Fondo_Est() As String
        Get
            Return Me.fondo_EstField
        End Get
        Set
            Me.fondo_EstField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Lado_Est() As String
        Get
            Return Me.lado_EstField
        End Get
        Set
            Me.lado_EstField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Interior_Est() As String
        Get
            Return Me.interior_EstField
        End Get
        Set
            Me.interior_EstField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Exterior_Est() As String
        Get
            Return Me.exterior_EstField
        End Get
        Set
            Me.exterior_EstField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Observacion_Est() As String
        Get
            Return Me.observacion_EstField
        End Get
        Set
            Me.observacion_EstField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Rejilla_Est() As String
        Get
            Return Me.rejilla_EstField
        End Get
        Set
            Me.rejilla_EstField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Casco_Est() As String
        Get
            Return Me.casco_EstField
        End Get
        Set
            Me.casco_EstField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Tipo() As String
        Get
            Return Me.tipoField
        End Get
        Set
            Me.tipoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Tipo_Esp() As String
        Get
            Return Me.tipo_EspField
        End Get
        Set
            Me.tipo_EspField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Estructura_SS() As String
        Get
            Return Me.estructura_SSField
        End Get
        Set
            Me.estructura_SSField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property D_Encimera() As String
        Get
            Return Me.d_EncimeraField
        End Get
        Set
            Me.d_EncimeraField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property D_Costados() As String
        Get
            Return Me.d_CostadosField
        End Get
        Set
            Me.d_CostadosField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property D_01() As String
        Get
            Return Me.d_01Field
        End Get
        Set
            Me.d_01Field = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Cajon() As String
        Get
            Return Me.n_CajonField
        End Get
        Set
            Me.n_CajonField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Tipo_Caj() As String
        Get
            Return Me.tipo_CajField
        End Get
        Set
            Me.tipo_CajField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Tir_Can() As String
        Get
            Return Me.tir_CanField
        End Get
        Set
            Me.tir_CanField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property D_05() As String
        Get
            Return Me.d_05Field
        End Get
        Set
            Me.d_05Field = value
        End Set
    End Property
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class DatosCliente
    
    Private nIFField As String
    
    Private nombreField As String
    
    Private direccionField As String
    
    Private localidadField As String
    
    Private provinciaField As String
    
    Private paisField As String
    
    Private cpField As String
    
    Private telefonoField As String
    
    Private faxField As String
    
    Private n_EntregaField As String
    
    Private d_EntregaField As String
    
    Private l_EntregaField As String
    
    Private p_EntregaField As String
    
    Private pa_EntregaField As String
    
    Private cp_EntregaField As String
    
    Private t_EntregaField As String
    
    Private ivaField As String
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me.nIFField
        End Get
        Set
            Me.nIFField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Nombre() As String
        Get
            Return Me.nombreField
        End Get
        Set
            Me.nombreField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Direccion() As String
        Get
            Return Me.direccionField
        End Get
        Set
            Me.direccionField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Localidad() As String
        Get
            Return Me.localidadField
        End Get
        Set
            Me.localidadField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Provincia() As String
        Get
            Return Me.provinciaField
        End Get
        Set
            Me.provinciaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Pais() As String
        Get
            Return Me.paisField
        End Get
        Set
            Me.paisField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Cp() As String
        Get
            Return Me.cpField
        End Get
        Set
            Me.cpField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Telefono() As String
        Get
            Return Me.telefonoField
        End Get
        Set
            Me.telefonoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Fax() As String
        Get
            Return Me.faxField
        End Get
        Set
            Me.faxField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Entrega() As String
        Get
            Return Me.n_EntregaField
        End Get
        Set
            Me.n_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property D_Entrega() As String
        Get
            Return Me.d_EntregaField
        End Get
        Set
            Me.d_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property L_Entrega() As String
        Get
            Return Me.l_EntregaField
        End Get
        Set
            Me.l_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property P_Entrega() As String
        Get
            Return Me.p_EntregaField
        End Get
        Set
            Me.p_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Pa_Entrega() As String
        Get
            Return Me.pa_EntregaField
        End Get
        Set
            Me.pa_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Cp_Entrega() As String
        Get
            Return Me.cp_EntregaField
        End Get
        Set
            Me.cp_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property T_Entrega() As String
        Get
            Return Me.t_EntregaField
        End Get
        Set
            Me.t_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Iva() As String
        Get
            Return Me.ivaField
        End Get
        Set
            Me.ivaField = value
        End Set
    End Property
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class DatosPedido
    
    Private n_PedidoField As String
    
    Private ref_PedidoField As String
    
    Private obs_PedidoField As String
    
    Private nota_PedidoField As String
    
    Private fe_PedidoField As String
    
    Private c_MaterialField As String
    
    Private n_ModeloField As String
    
    Private grupoField As String
    
    Private n_EstructuraField As String
    
    Private inc_EstructuraField As String
    
    Private n_CantoField As String
    
    Private n_JunquilloField As String
    
    Private n_Color_TerField As String
    
    Private inc_Color_TerField As String
    
    Private n_PlafonField As String
    
    Private inc_PlafonField As String
    
    Private n_TraseraField As String
    
    Private inc_TraseraField As String
    
    Private n_CristalField As String
    
    Private id_ClienteField As String
    
    Private id_EmpresaField As String
    
    Private comentarioField As String
    
    Private internetField As String
    
    Private nFacturaField As String
    
    Private descuentoField As String
    
    Private recEquField As String
    
    Private fe_FacField As String
    
    Private rutaField As String
    
    Private n_TiradorField As String
    
    Private idiomaField As String
    
    Private nProFacField As String
    
    Private fe_NProFacField As String
    
    Private pro_DescuentoField As String
    
    Private pro_RecEquField As String
    
    Private c_ModeloField As String
    
    Private pesetas_PuntoField As String
    
    Private camionField As String
    
    Private rutaCamionField As String
    
    Private fechaRutaField As String
    
    Private flujoField As String
    
    Private semanaField As String
    
    Private ped_ExpertField As String
    
    Private ruta_CliField As String
    
    Private lINPROField As String
    
    Private n_CAJONField As String
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Pedido() As String
        Get
            Return Me.n_PedidoField
        End Get
        Set
            Me.n_PedidoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Ref_Pedido() As String
        Get
            Return Me.ref_PedidoField
        End Get
        Set
            Me.ref_PedidoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Obs_Pedido() As String
        Get
            Return Me.obs_PedidoField
        End Get
        Set
            Me.obs_PedidoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Nota_Pedido() As String
        Get
            Return Me.nota_PedidoField
        End Get
        Set
            Me.nota_PedidoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Fe_Pedido() As String
        Get
            Return Me.fe_PedidoField
        End Get
        Set
            Me.fe_PedidoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property C_Material() As String
        Get
            Return Me.c_MaterialField
        End Get
        Set
            Me.c_MaterialField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Modelo() As String
        Get
            Return Me.n_ModeloField
        End Get
        Set
            Me.n_ModeloField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Grupo() As String
        Get
            Return Me.grupoField
        End Get
        Set
            Me.grupoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Estructura() As String
        Get
            Return Me.n_EstructuraField
        End Get
        Set
            Me.n_EstructuraField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Inc_Estructura() As String
        Get
            Return Me.inc_EstructuraField
        End Get
        Set
            Me.inc_EstructuraField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Canto() As String
        Get
            Return Me.n_CantoField
        End Get
        Set
            Me.n_CantoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Junquillo() As String
        Get
            Return Me.n_JunquilloField
        End Get
        Set
            Me.n_JunquilloField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Color_Ter() As String
        Get
            Return Me.n_Color_TerField
        End Get
        Set
            Me.n_Color_TerField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Inc_Color_Ter() As String
        Get
            Return Me.inc_Color_TerField
        End Get
        Set
            Me.inc_Color_TerField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Plafon() As String
        Get
            Return Me.n_PlafonField
        End Get
        Set
            Me.n_PlafonField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Inc_Plafon() As String
        Get
            Return Me.inc_PlafonField
        End Get
        Set
            Me.inc_PlafonField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Trasera() As String
        Get
            Return Me.n_TraseraField
        End Get
        Set
            Me.n_TraseraField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Inc_Trasera() As String
        Get
            Return Me.inc_TraseraField
        End Get
        Set
            Me.inc_TraseraField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Cristal() As String
        Get
            Return Me.n_CristalField
        End Get
        Set
            Me.n_CristalField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Id_Cliente() As String
        Get
            Return Me.id_ClienteField
        End Get
        Set
            Me.id_ClienteField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Id_Empresa() As String
        Get
            Return Me.id_EmpresaField
        End Get
        Set
            Me.id_EmpresaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Comentario() As String
        Get
            Return Me.comentarioField
        End Get
        Set
            Me.comentarioField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Internet() As String
        Get
            Return Me.internetField
        End Get
        Set
            Me.internetField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NFactura() As String
        Get
            Return Me.nFacturaField
        End Get
        Set
            Me.nFacturaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Descuento() As String
        Get
            Return Me.descuentoField
        End Get
        Set
            Me.descuentoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RecEqu() As String
        Get
            Return Me.recEquField
        End Get
        Set
            Me.recEquField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Fe_Fac() As String
        Get
            Return Me.fe_FacField
        End Get
        Set
            Me.fe_FacField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Ruta() As String
        Get
            Return Me.rutaField
        End Get
        Set
            Me.rutaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Tirador() As String
        Get
            Return Me.n_TiradorField
        End Get
        Set
            Me.n_TiradorField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Idioma() As String
        Get
            Return Me.idiomaField
        End Get
        Set
            Me.idiomaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NProFac() As String
        Get
            Return Me.nProFacField
        End Get
        Set
            Me.nProFacField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Fe_NProFac() As String
        Get
            Return Me.fe_NProFacField
        End Get
        Set
            Me.fe_NProFacField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Pro_Descuento() As String
        Get
            Return Me.pro_DescuentoField
        End Get
        Set
            Me.pro_DescuentoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Pro_RecEqu() As String
        Get
            Return Me.pro_RecEquField
        End Get
        Set
            Me.pro_RecEquField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property C_Modelo() As String
        Get
            Return Me.c_ModeloField
        End Get
        Set
            Me.c_ModeloField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Pesetas_Punto() As String
        Get
            Return Me.pesetas_PuntoField
        End Get
        Set
            Me.pesetas_PuntoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Camion() As String
        Get
            Return Me.camionField
        End Get
        Set
            Me.camionField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property RutaCamion() As String
        Get
            Return Me.rutaCamionField
        End Get
        Set
            Me.rutaCamionField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FechaRuta() As String
        Get
            Return Me.fechaRutaField
        End Get
        Set
            Me.fechaRutaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Flujo() As String
        Get
            Return Me.flujoField
        End Get
        Set
            Me.flujoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Semana() As String
        Get
            Return Me.semanaField
        End Get
        Set
            Me.semanaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Ped_Expert() As String
        Get
            Return Me.ped_ExpertField
        End Get
        Set
            Me.ped_ExpertField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Ruta_Cli() As String
        Get
            Return Me.ruta_CliField
        End Get
        Set
            Me.ruta_CliField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property LINPRO() As String
        Get
            Return Me.lINPROField
        End Get
        Set
            Me.lINPROField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_CAJON() As String
        Get
            Return Me.n_CAJONField
        End Get
        Set
            Me.n_CAJONField = value
        End Set
    End Property
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true),  _
 Global.System.Xml.Serialization.XmlRootAttribute([Namespace]:="", IsNullable:=false)>  _
Public Class Datos
    
    Private empresaField() As DatosEmpresa
    
    Private clienteField() As DatosCliente
    
    Private pedidoField() As DatosPedido
    
    Private lineas_PedidoField() As DatosLineas_PedidoLinea
    
    Private puertasField() As DatosPuertasFrente
    
    Private variablesField() As DatosVariablesVariable
    
    <Global.System.Xml.Serialization.XmlElementAttribute("Empresa")>  _
    Public Property Empresa() As DatosEmpresa()
        Get
            Return Me.empresaField
        End Get
        Set
            Me.empresaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute("Cliente")>  _
    Public Property Cliente() As DatosCliente()
        Get
            Return Me.clienteField
        End Get
        Set
            Me.clienteField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlElementAttribute("Pedido")>  _
    Public Property Pedido() As DatosPedido()
        Get
            Return Me.pedidoField
        End Get
        Set
            Me.pedidoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlArrayItemAttribute("PedidoLinea", IsNullable:=false)>  _
    Public Property Lineas_Pedido() As DatosLineas_PedidoLinea()
        Get
            Return Me.lineas_PedidoField
        End Get
        Set
            Me.lineas_PedidoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlArrayItemAttribute("Frente", IsNullable:=false)>  _
    Public Property Puertas() As DatosPuertasFrente()
        Get
            Return Me.puertasField
        End Get
        Set
            Me.puertasField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlArrayItemAttribute("Variable", IsNullable:=false)>  _
    Public Property Variables() As DatosVariablesVariable()
        Get
            Return Me.variablesField
        End Get
        Set
            Me.variablesField = value
        End Set
    End Property
End Class

<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "4.6.1055.0"),  _
 Global.System.SerializableAttribute(),  _
 Global.System.Diagnostics.DebuggerStepThroughAttribute(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true)>  _
Public Class DatosEmpresa
    
    Private nIFField As String
    
    Private nombreField As String
    
    Private direccionField As String
    
    Private paisField As String
    
    Private localidadField As String
    
    Private provinciaField As String
    
    Private cpField As String
    
    Private telefonoField As String
    
    Private faxField As String
    
    Private n_EntregaField As String
    
    Private d_EntregaField As String
    
    Private l_EntregaField As String
    
    Private p_EntregaField As String
    
    Private pa_EntregaField As String
    
    Private cp_EntregaField As String
    
    Private t_EntregaField As String
    
    Private ivaField As String
    
    Private des_ConsumoField As String
    
    Private margenField As String
    
    Private pesetas_PuntoField As String
    
    Private des_Pronto_PagoField As String
    
    Private des_TransporteField As String
    
    Private recargo_EquiField As String
    
    Private cod_EmpresaField As String
    
    Private claveField As String
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property NIF() As String
        Get
            Return Me.nIFField
        End Get
        Set
            Me.nIFField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Nombre() As String
        Get
            Return Me.nombreField
        End Get
        Set
            Me.nombreField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Direccion() As String
        Get
            Return Me.direccionField
        End Get
        Set
            Me.direccionField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Pais() As String
        Get
            Return Me.paisField
        End Get
        Set
            Me.paisField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Localidad() As String
        Get
            Return Me.localidadField
        End Get
        Set
            Me.localidadField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Provincia() As String
        Get
            Return Me.provinciaField
        End Get
        Set
            Me.provinciaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Cp() As String
        Get
            Return Me.cpField
        End Get
        Set
            Me.cpField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Telefono() As String
        Get
            Return Me.telefonoField
        End Get
        Set
            Me.telefonoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Fax() As String
        Get
            Return Me.faxField
        End Get
        Set
            Me.faxField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property N_Entrega() As String
        Get
            Return Me.n_EntregaField
        End Get
        Set
            Me.n_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property D_Entrega() As String
        Get
            Return Me.d_EntregaField
        End Get
        Set
            Me.d_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property L_Entrega() As String
        Get
            Return Me.l_EntregaField
        End Get
        Set
            Me.l_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property P_Entrega() As String
        Get
            Return Me.p_EntregaField
        End Get
        Set
            Me.p_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Pa_Entrega() As String
        Get
            Return Me.pa_EntregaField
        End Get
        Set
            Me.pa_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Cp_Entrega() As String
        Get
            Return Me.cp_EntregaField
        End Get
        Set
            Me.cp_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property T_Entrega() As String
        Get
            Return Me.t_EntregaField
        End Get
        Set
            Me.t_EntregaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Iva() As String
        Get
            Return Me.ivaField
        End Get
        Set
            Me.ivaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Des_Consumo() As String
        Get
            Return Me.des_ConsumoField
        End Get
        Set
            Me.des_ConsumoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Margen() As String
        Get
            Return Me.margenField
        End Get
        Set
            Me.margenField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Pesetas_Punto() As String
        Get
            Return Me.pesetas_PuntoField
        End Get
        Set
            Me.pesetas_PuntoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Des_Pronto_Pago() As String
        Get
            Return Me.des_Pronto_PagoField
        End Get
        Set
            Me.des_Pronto_PagoField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Des_Transporte() As String
        Get
            Return Me.des_TransporteField
        End Get
        Set
            Me.des_TransporteField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Recargo_Equi() As String
        Get
            Return Me.recargo_EquiField
        End Get
        Set
            Me.recargo_EquiField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Cod_Empresa() As String
        Get
            Return Me.cod_EmpresaField
        End Get
        Set
            Me.cod_EmpresaField = value
        End Set
    End Property
    
    <Global.System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property Clave() As String
        Get
            Return Me.claveField
        End Get
        Set
            Me.claveField = value
        End Set
    End Property
End Class
