' Sustituto del anfitrión KD, el programa de diseño de cocinas: no lo es, solo hace su parte con el
' plug-in. Abre la escena indicada (sin ella, no hay escena abierta), carga
' Plugins\IxriVel\IxriVel.dll, llama a OnAppStartAfter, ejecuta el elemento de menú que el
' plug-in registró, como un clic, y muestra cada objeto de la escena con su precio y descripción.
Imports System.IO
Imports System.Reflection
Imports KD.SDK

Module Programa

    <STAThread>
    Sub Main(ByVal args As String())
        Dim appli As New Appli
        If args.Length > 0 Then appli.Scene.Abrir(Path.GetFullPath(args(0)))

        Dim dll = Assembly.LoadFrom(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Plugins", "IxriVel", "IxriVel.dll"))
        Dim plugin As Object = Activator.CreateInstance(dll.GetTypes().First(Function(t) t.Name = "Plugin"))
        plugin.OnAppStartAfter(0)

        For Each elemento In Appli.ElementosMenu
            Console.WriteLine("Menú: " & elemento(0))
            If elemento(1) = Path.GetFileName(dll.Location) And elemento(2) = plugin.GetType().Name Then
                CallByName(plugin, elemento(3), CallType.Method, 0)
            End If
        Next

        For Each objeto In appli.Scene.Objetos
            Console.WriteLine("{0} {1}: {2} puntos{3}{4}", objeto.@ItemId, objeto.@ReferenciaClave, objeto.@Puntos, vbCrLf, objeto.@Descripcion)
        Next
    End Sub

End Module
