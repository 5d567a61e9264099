''' <summary>
''' Loads an INI file from the executable's folder into a two-level dictionary, keyed by section and
''' then by key, and exposes catalog directory paths read from fixed sections. Each constructor
''' calls ReadIniFile, which wraps every line in IniData to classify it as blank, section header or
''' key=value pair before storing it. Lookups are plain indexers, so a missing section or key throws
''' KeyNotFoundException.
''' </summary>
Public Class Environment

    Private iniLines As List(Of String)
    Private _Values As Dictionary(Of String, Dictionary(Of String, String))

    Sub New()
        Me.ReadIniFile(Environment.Location + "Space.ini")
    End Sub
    Sub New(ByVal rutaSpaceIni As String)
        ' The argument is appended directly to the executable's directory, so it must be a path
        ' relative to that folder.
        Me.ReadIniFile(Environment.Location + rutaSpaceIni)
    End Sub

    Private Sub ReadIniFile(ByVal rutaArchivoIni As String)
        Dim spaceFile As New IO.FileInfo(rutaArchivoIni)
        iniLines = IO.File.ReadAllLines(spaceFile.FullName()).ToList()
        _Values = New Dictionary(Of String, Dictionary(Of String, String))()

        ' Pairs that appear before any header are stored under the empty-string section name.
        Dim seccion As String = ""

        For Each iniLine In Me.iniLines
            Dim iniData As New IniData(iniLine)

            ' Whitespace-only lines are not caught here, but they contain neither "[" nor "=", so
            ' no later branch applies to them.
            If iniData.IsEmptyLine Then
                Continue For
            End If

            If iniData.IsSection Then
                Dim seccionEncontrada = iniData.ReadSection()
                ' A repeated section header takes its keys back into that section.
                If Not _Values.ContainsKey(seccionEncontrada) Then
                    _Values.Add(seccionEncontrada, New Dictionary(Of String, String))
                End If
                seccion = seccionEncontrada
            End If

            If iniData.IsParKeyValue Then
                If String.IsNullOrEmpty(seccion) And Not _Values.ContainsKey(seccion) Then
                    _Values.Add(seccion, New Dictionary(Of String, String))
                End If
                Dim parKeyValues = _Values(seccion)
                Dim key = iniData.ReadKey()
                Dim value = iniData.ReadValue()
                ' The first occurrence of a key in a section wins, and later duplicates are
                ' ignored.
                If Not parKeyValues.ContainsKey(key) Then
                    parKeyValues.Add(key, value)
                End If
            End If
        Next

    End Sub

    Public Shared ReadOnly Property Location() As String
        Get
            Return IO.Path.GetDirectoryName(Application.ExecutablePath) + "\"
        End Get
    End Property

    Public ReadOnly Property CatalogsDir() As String
        Get
            ' A trailing backslash is appended, so "C:\Cat" becomes "C:\Cat\".
            Return _Values("InSitu")("CatalogsDir") + "\"
        End Get
    End Property

    Public ReadOnly Property CatalogsLocalDir() As String
        Get
            Return _Values("Remote")("CatalogsDir") + "\"
        End Get
    End Property


    Public ReadOnly Property CatalogsNetDir() As String
        Get
            Return Nothing
        End Get
    End Property


    Protected Class IniData

        Private _Data As String

        Sub New(ByVal data As String)
            Me._Data = data
        End Sub

        Public ReadOnly Property IsSection As Boolean
            Get
                Return _Data.Trim().StartsWith("[")
            End Get
        End Property

        Public ReadOnly Property IsParKeyValue As Boolean
            Get
                Return _Data.Trim().Contains("=")
            End Get
        End Property

        Public ReadOnly Property IsEmptyLine As Boolean
            Get
                Return String.IsNullOrEmpty(_Data)
            End Get
        End Property

        Function ReadSection() As String
            ' Every bracket is removed, not only the outer ones: "[ In[Situ] ]" yields "InSitu".
            Return _Data.Replace("[", "").Replace("]", "").Trim()
        End Function

        Function ReadKey() As String
            Return ReadKeyValue(0)
        End Function

        Function ReadValue() As String
            Return ReadKeyValue(1)
        End Function

        Private Function ReadKeyValue(ByVal index As Integer) As String
            ' The line is split on every "=" and empty pieces are dropped, so "a=b=c" gives key
            ' "a" and value "b". Spaces around "=" stay in the key and the value.
            Dim parKeyValues = _Data.Split("=".ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
            Dim returnValue As String = ""
            ' A single piece means the key has no value: "k=" gives key "k" and value "".
            If parKeyValues.Count() = 1 And index = 0 Then
                returnValue = parKeyValues(index)
            End If
            If parKeyValues.Count() > 1 Then
                returnValue = parKeyValues(index)
            End If
            Return returnValue
        End Function
    End Class

End Class
