' Sustituto del anfitrión KD (KD.SDK): el catálogo abierto, leído de un fichero de texto en lugar
' de un .cat real. Cada línea es una sección: "nombre de la sección;tipo FM".
Public Class Catalog

    Private _Secciones As New List(Of String())

    ''' <summary>
    ''' La contraseña se recibe y no se comprueba.
    ''' </summary>
    Public Function FileLoad(ByVal ruta As String, ByVal password As String) As Boolean
        If Not IO.File.Exists(ruta) Then Return False
        _Secciones = IO.File.ReadAllLines(ruta).Where(Function(l) l.Contains(";")).Select(Function(l) l.Split(";"c)).ToList()
        Return True
    End Function

    ''' <summary>
    ''' Rango de la sección de ese nombre, o -1 si no existe.
    ''' </summary>
    Public Function TableGetLineRankFromName(ByVal tabla As CatalogEnum.TableId, ByVal padre As Integer, ByVal columna As Integer,
                                             ByVal nombre As String, ByVal distinguirMayusculas As Boolean) As Integer
        Return _Secciones.FindIndex(Function(s) String.Compare(s(0), nombre, Not distinguirMayusculas) = 0)
    End Function

    Public Function TableGetLineInfo(ByVal tabla As CatalogEnum.TableId, ByVal padre As Integer, ByVal rango As Integer,
                                     ByVal info As CatalogEnum.TableSectionInfo) As String
        If rango < 0 OrElse rango >= _Secciones.Count Then Return ""
        Return _Secciones(rango)(1)
    End Function

End Class
