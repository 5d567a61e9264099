Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports KD.SDK
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the plug-in as the host stand-in does: the host's files beside the running program, the
''' scene opened, OnAppStartAfter, then the registered menu item called by name. A timer answers
''' the windows the run opens and records what they showed.
''' </summary>
Public Module Anfitrion

    Public ReadOnly Carpeta As String = Path.GetDirectoryName(Application.ExecutablePath)
    Public ReadOnly Pedido As String = Path.Combine(Path.GetTempPath(), "IxriVelPedido.xml")

    Public Mensajes As New List(Of String)
    Public Dialogos As New List(Of String)
    Public Referencias As New List(Of String)
    Public Cerrados As New List(Of String)
    Public Lista As New List(Of String)
    Private ReadOnly _EnCurso As New HashSet(Of Form)

    ''' <summary>
    ''' Lays out what the host keeps beside it, with the order file going to Pedido.
    ''' </summary>
    Public Sub Preparar()
        Dim base = AppDomain.CurrentDomain.BaseDirectory
        Directory.CreateDirectory(Path.Combine(Carpeta, "Plugins", "IxriVel"))
        Directory.CreateDirectory(Path.Combine(Carpeta, "Catalogs"))
        File.Copy(Path.Combine(base, "Space.ini"), Path.Combine(Carpeta, "Space.ini"), True)
        File.Copy(Path.Combine(base, "Catalogs", "pico17s3.cat"), Path.Combine(Carpeta, "Catalogs", "pico17s3.cat"), True)
        File.WriteAllText(Path.Combine(Carpeta, "Plugins", "IxriVel", "IxriVel.ini"),
                          File.ReadAllText(Path.Combine(base, "IxriVel.ini")).Replace("DirSave=", "DirSave=" & Pedido))
    End Sub

    ''' <summary>
    ''' Opens escena (Nothing: no scene) and clicks the menu item. Each dialog is first closed, then
    ''' OK'd empty, then OK'd with every box at 5.
    ''' </summary>
    Public Function Ejecutar(ByVal escena As String, Optional ByVal plugin As Plugin = Nothing) As Plugin
        For Each lista In {Mensajes, Dialogos, Referencias, Cerrados, Lista}
            lista.Clear()
        Next
        File.Delete(Pedido)
        Preparar()
        If plugin Is Nothing Then
            Dim appli As New Appli
            appli.Scene.Abrir(escena)
            plugin = New Plugin
            Assert.True(plugin.OnAppStartAfter(0))
        End If
        Dim elemento = Appli.ElementosMenu.Last()
        Vigilar(Sub() CallByName(plugin, elemento(3), CallType.Method, 0))
        Return plugin
    End Function

    ' Runs accion with a timer answering the windows it opens. A timer doesn't tick inside its own
    ' Tick, so each nested step gets its own.
    Private Sub Vigilar(ByVal accion As Action)
        Using reloj As New Timer With {.Interval = 20}
            AddHandler reloj.Tick, AddressOf Responder
            reloj.Start()
            accion()
        End Using
    End Sub

    Private Sub Responder(ByVal sender As Object, ByVal e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible And Not _EnCurso.Contains(x)).ToList()
            _EnCurso.Add(f)
            If f.GetType().Name = "MessageBoxForm" Then
                Mensajes.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                f.Close()
            ElseIf TypeOf f Is frmPpal Then
                For Each fila As DataGridViewRow In CType(f.Controls("dgvArticulos"), DataGridView).Rows
                    If fila.Cells("referencia").Value IsNot Nothing Then Lista.Add(fila.Cells("referencia").Value & " " & fila.Cells("puntos").Value)
                Next
                f.Close()
            Else
                Dialogos.Add(f.Name)
                Referencias.Add(f.Controls("lbReferencia").Text)
                f.Close()
                If Not f.Visible Then Cerrados.Add(f.Name) : Continue For
                Dim ok = CType(f.Controls("bOK"), Button)
                Dim cajas = f.Controls.OfType(Of TextBox).ToList()
                cajas.ForEach(Sub(c) c.Text = "")
                Vigilar(AddressOf ok.PerformClick)
                cajas.ForEach(Sub(c) c.Text = "5")
                ok.PerformClick()
            End If
            _EnCurso.Remove(f)
        Next
    End Sub

    ''' <summary>
    ''' A scene file with one base unit B60 (400 points) holding a sub-item for each code; codigos
    ''' Nothing gives a scene with no articles.
    ''' </summary>
    Public Function Escena(ByVal catalogo As String, ByVal alto As Integer, ByVal ParamArray codigos() As String) As String
        Dim articulo = <Item ItemId="1" ReferenciaClave="B60" Referencia="B60" ReferenciaArticulo="B60" Descripcion="Bajo 60"
                           Puntos="400" Ancho="600" Alto=<%= alto %> Fondo="580" AnchoEnCatalogo="600" AltoEnCatalogo=<%= alto %>
                           FondoEnCatalogo="580" CatalogName="Fabricante Ejemplo" Proveedor="FEJ" Seccion="Muebles bajos"/>
        For i = 0 To If(codigos, {}).Length - 1
            articulo.Add(<Item ItemId=<%= i + 2 %> ReferenciaClave=<%= codigos(i) & "-1" %> Descripcion="Especial" Puntos="10" Proveedor="FEJ"/>)
        Next
        Dim ruta = Path.Combine(Path.GetTempPath(), "IxriVelEscena.xml")
        Dim raiz = <Escena Nombre="Prueba"><Heading FicheroCatalogo=<%= catalogo %> NombreModelo="NOVA" Proveedor="FEJ"/></Escena>
        If codigos IsNot Nothing Then raiz.Add(articulo)
        raiz.Save(ruta)
        Return ruta
    End Function

    ''' <summary>
    ''' The scene object's current attribute, as the host keeps it.
    ''' </summary>
    Public Function Objeto(ByVal id As Integer, ByVal atributo As String) As String
        Return New Appli().Scene.Objetos.First(Function(o) o.@ItemId = CStr(id)).Attribute(atributo).Value
    End Function

End Module
