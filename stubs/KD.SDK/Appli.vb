' Sustituto del anfitrión KD (KD.SDK): no es el programa real de diseño de cocinas, solo lo que
' el plug-in llama. Todas las Appli comparten la única escena y el único catálogo abiertos.
Public Class Appli

    Private Shared ReadOnly _Scene As New Scene
    Private Shared ReadOnly _Catalog As New Catalog

    ''' <summary>
    ''' Elementos de menú que los plug-ins han insertado: título, DLL, clase y método.
    ''' </summary>
    Public Shared ReadOnly ElementosMenu As New List(Of String())

    Public ReadOnly Property Scene As Scene
        Get
            Return _Scene
        End Get
    End Property

    Public ReadOnly Property Catalog As Catalog
        Get
            Return _Catalog
        End Get
    End Property

    Public Function InsertMenuItem(ByVal caption As String, ByVal controlKey As AppliEnum.ControlKey,
                                   ByVal virtualKeyCode As AppliEnum.VirtualKeyCode, ByVal helpText As String,
                                   ByVal position As Integer, ByVal menuId As Integer, ByVal dllPath As String,
                                   ByVal className As String, ByVal methodName As String) As Boolean
        ElementosMenu.Add({caption, dllPath, className, methodName})
        Return True
    End Function

End Class
