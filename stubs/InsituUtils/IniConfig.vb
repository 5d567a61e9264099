' Sustituto de la librería InsituUtils, que no está disponible: lectura y escritura de ficheros ini.
Namespace Application

    Public Class IniConfig

        Private ReadOnly _Ruta As String
        Private ReadOnly _Lineas As List(Of String)

        Public Sub New(ByVal ruta As String)
            _Ruta = ruta
            _Lineas = IO.File.ReadAllLines(ruta).ToList()
        End Sub

        ''' <summary>
        ''' El valor de la clave en la sección, o "" si no está.
        ''' </summary>
        Public Function GetConfigValue(ByVal seccion As String, ByVal clave As String) As String
            Dim i = Buscar(seccion, clave)
            If i < 0 Then Return ""
            Return _Lineas(i).Substring(_Lineas(i).IndexOf("="c) + 1).Trim()
        End Function

        ''' <summary>
        ''' El valor de la clave en la primera sección que la tenga, o "" si no está.
        ''' </summary>
        Public Function GetConfigValue(ByVal clave As String) As String
            Return GetConfigValue(Nothing, clave)
        End Function

        ''' <summary>
        ''' Escribe el valor y guarda el fichero; una clave o sección nueva se añade.
        ''' </summary>
        Public Sub SetConfigValue(ByVal seccion As String, ByVal clave As String, ByVal valor As String)
            Dim i = Buscar(seccion, clave)
            If i >= 0 Then
                _Lineas(i) = clave & "=" & valor
            Else
                _Lineas.AddRange({"[" & seccion & "]", clave & "=" & valor})
            End If
            IO.File.WriteAllLines(_Ruta, _Lineas)
        End Sub

        ''' <summary>
        ''' Línea de la clave dentro de la sección (de cualquiera si seccion es Nothing), o -1.
        ''' Secciones y claves no distinguen mayúsculas.
        ''' </summary>
        Private Function Buscar(ByVal seccion As String, ByVal clave As String) As Integer
            Dim actual As String = ""
            For i = 0 To _Lineas.Count - 1
                Dim linea = _Lineas(i).Trim()
                If linea.StartsWith("[") Then
                    actual = linea.Trim("["c, "]"c)
                ElseIf linea.Contains("=") AndAlso (seccion Is Nothing OrElse String.Compare(actual, seccion, True) = 0) AndAlso
                       String.Compare(linea.Substring(0, linea.IndexOf("="c)).Trim(), clave, True) = 0 Then
                    Return i
                End If
            Next
            Return -1
        End Function

    End Class

End Namespace
