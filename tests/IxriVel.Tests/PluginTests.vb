Imports System.IO
Imports KD.SDK
Imports Xunit

''' <summary>
''' Runs the plug-in end to end through Anfitrion. It covers menu registration, warnings on a
''' missing, empty or foreign scene, a full pricing and export of the sample scene, a repeat run,
''' and an unknown combined code. Results are read from the host scene via Appli and Objeto, and
''' from the order file Pedido as XML.
''' </summary>
Public Class PluginTests

    <Fact>
    Sub AlArrancarRegistraElMenu()
        Preparar()
        Assert.True(New Plugin().OnAppStartAfter(0))
        ' The fourth entry is the method name Ejecutar later invokes with CallByName on the last
        ' registered item.
        Assert.Equal({"Calcular precios Fabricante Ejemplo", "IxriVel.dll", "Plugin", "MenuPrincipal"}, Appli.ElementosMenu.Last())
    End Sub

    <Theory>
    <InlineData(Nothing, "Debe abrir una escena para realizar el enlace.")>
    <InlineData("vacia", "No hay elementos en la escena para procesar.")>
    <InlineData("otro", "Imposible procesar. La escena debe pertenecer a Fabricante Ejemplo.")>
    Sub SinEscenaValidaAvisaYNoExporta(ByVal caso As String, ByVal mensaje As String)
        ' Nothing leaves Abrir with no scene. "vacia" omits the B60 unit. "otro" swaps the catalog
        ' file for one other than pico17s3.
        Dim ruta As String = Nothing
        If caso = "vacia" Then ruta = Escena("pico17s3", 720, Nothing)
        If caso = "otro" Then ruta = Escena("otro", 720, "E_AHF")
        Ejecutar(ruta)
        Assert.Equal({mensaje}, Mensajes)
        ' Ejecutar deletes Pedido first, so its absence proves this run exported nothing.
        Assert.False(File.Exists(Pedido))
    End Sub

    <Fact>
    Sub LaEscenaDeEjemploSePreciaListaYExporta()
        Ejecutar(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Ejemplo.xml"))

        Assert.Equal({"frmE_AHF_CVC"}, Dialogos)
        Assert.Equal({"Falta introducir algún parámetro.", "Enlace generado correctamente."}, Mensajes)
        ' Points: E_AHF adds 15; the tall unit's E_F10_SB1 + E_CVC become ED_F10_CVC_SB1, 25 %;
        ' the display case is 0.6 x 0.72 m at 50; the specials' own lines go to 0.
        ' The other supplier's oven (10) stays as loaded, out of the list and the order.
        Assert.Equal({"415", "0", "1125", "0", "0", "520", "350", "21.6", "300", "0"},
                     New Appli().Scene.Objetos.Select(Function(o) o.@Puntos))
        ' EndsWith is used because the unit's own description text comes first.
        Assert.EndsWith("Incremento: E_AHF - 15 puntos", Objeto(1, "Descripcion"))
        Assert.Contains("AC: 5 - FC: 5 - RDC: 5" & vbCrLf & "Incremento: ED_F10_CVC_SB1 - 25 %", Objeto(3, "Descripcion"))
        Assert.EndsWith("CRISTAL TRANSPARENTE - 21.6 puntos", Objeto(7, "Descripcion"))
        ' The other supplier's oven keeps its description untouched.
        Assert.Equal("Horno multifunción 60", Objeto(10, "Descripcion"))
        ' These come from the grid's rows that have a reference, with specials shown at 0; the
        ' oven is absent.
        Assert.Equal({"B60 415", "E_AHF 0", "C60H 1125", "E_F10_SB1 0", "E_CVC 0", "A60V 350", "PV60 21.6", "B40 300", "CS_B40 0"}, Lista)

        ' The plug-in wrote this to Pedido, the DirSave path that Preparar put into IxriVel.ini.
        Dim datos = XDocument.Load(Pedido).Root
        Assert.Null(datos.Attribute(XNamespace.Xmlns + "xsi"))
        Assert.Equal({"Empresa", "Cliente", "Pedido"}, datos.Elements().Take(3).Select(Function(x) x.Name.LocalName))
        Assert.Equal("T120", datos.<Pedido>.@N_Tirador)
        Dim lineas = datos.<Lineas_Pedido>.<PedidoLinea>.ToList()
        ' Only cabinets get order lines; specials appear as Tipo_Esp, and NN marks a cabinet with
        ' none.
        Assert.Equal({"B60 MUE E_AHF 15 I", "C60H MUE E_F10_CVC_SB1 20 D", "A60V MUE NN  I", "B40 MUE NN  D"},
                     lineas.Select(Function(l) l.@Codigo & " " & l.@Tipo & " " & l.@Tipo_Esp & " " & l.@Incremento & " " & l.@Lado_Est))
        Assert.Equal("D", lineas(3).@Exterior_Est)
        Assert.Equal({"1 A 600", "1 H 720", "1 F 580", "2 A 600", "2 H 2100", "2 F 640", "2 AC 5", "2 FC 5"},
                     datos.<Variables>.<Variable>.Select(Function(v) v.@N_Linea & " " & v.@Variable & " " & v.@Valor))
    End Sub

    <Fact>
    Sub UnaSegundaPasadaNoAcumula()
        Dim plugin = Ejecutar(Escena("pico17s3", 720, "E_AHF"))
        ' Passing the plug-in skips opening a scene and OnAppStartAfter, so the menu item reruns
        ' on the scene already priced.
        Ejecutar(Nothing, plugin)
        ' 400 plus 15 once; a cumulative second pass would give 430.
        Assert.Equal("415", Objeto(1, "Puntos"))
        Assert.Equal("Bajo 60" & vbCrLf & "Incremento: E_AHF - 15 puntos", Objeto(1, "Descripcion"))
    End Sub

    <Fact>
    Sub UnEspecialCombinadoDesconocidoSeAvisaYNoSePrecia()
        ' The E_H10_SB2 entry next to E_AHF combines into E_AHF_SB2, which the first message
        ' reports as unknown.
        Ejecutar(Escena("pico17s3", 720, "E_AHF", "E_H10_SB2"))
        Assert.Contains("Se generaron los siguientes códigos erroneos: " & System.Environment.NewLine &
                        "  - Mueble: B60 - Cod. Especial: E_AHF_SB2", Mensajes(0))
        ' The unit stays at its loaded 400, while the sub-items, loaded at 10, still drop to 0.
        Assert.Equal({"400", "0", "0"}, New Appli().Scene.Objetos.Select(Function(o) o.@Puntos))
    End Sub

End Class
