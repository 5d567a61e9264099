' Holds shared settings and helpers for the plugin. ExecutablePath is the base that ConfigPath and
' XMLPath are built on. Catalog names, file names and fixed numeric keys for catalog tables and
' object info sit beside them. It also has two helpers: one cuts an article code at a pattern, and
' one reads a scene object's script to sort it into a showcase kind.
Imports InsituUtils
Imports KD.SDK

Module GlobalesVariables

    Public ReadOnly Property ExecutablePath() As String
        Get
            Return Environment.Location
        End Get
    End Property

    Public ReadOnly Property ConfigPath() As String
        Get
            ' Both paths are built by plain concatenation onto ExecutablePath with no separator
            ' added, so they only resolve as intended if that value ends with a backslash.
            Return ExecutablePath() & "Plugins\IxriVel\IxriVel.ini"
        End Get
    End Property

    Public ReadOnly Property XMLPath() As String
        Get
            Return ExecutablePath() & "Plugins\IxriVel\xmlFromSceneTemp.xml"
        End Get
    End Property

#Region "Cat"
    Public CatalogName As String

    Public CatalogFile As String
    Public CatalogName_Gola As String

    Public CatalogFile_Gola As String

    Public Const CAT_NAME = "pico17s3"
    Public Const CAT_NAME_FILE = "pico17s3.cat"
    Public Const CAT_PASS = "<catalog-password>"

    Public Const CAT_NAME_GOLA = "pico17g3"
    Public Const CAT_NAME_FILE_GOLA = "pico17g3.cat"
    Public Const CAT_PASS_GOLA = "<catalog-password>"

    Public Const CATTABLE_ARTICLES As Long = 3
#End Region

#Region "Item Values"
    Public Const OBJINFO_KEYREF As Long = 7
    Public Const OBJINFO_PRICE As Long = 43
    Public Const OBJINFO_DESCRIPTION As Long = 49
    Public Const OBJINFO_POINTVALUE As Long = 194
#End Region

#Region "Métodos"

    Public Function FormatearArticleCode(ByVal code As String, ByVal patron As String) As String
        Dim auxInicio As Integer
        Dim codeAux As String

        ' InStr is 1-based, so the match position minus one is the length of the text before the
        ' first match; for example "ABC-12" with "-" gives 4, then Substring(0, 3) returns "ABC",
        ' and a code without the pattern comes back whole.
        auxInicio = InStr(1, code, patron)

        If auxInicio > 0 Then
            codeAux = code.Substring(0, auxInicio - 1)
        Else
            codeAux = code
        End If


        Return codeAux
    End Function

    ''' <summary>
    ''' Returns 2 when the object's script contains "VITR(SI2)", 1 for "VITR(SI)", and 0 otherwise.
    ''' miScene is late-bound and must expose ObjectGetScript.
    ''' </summary>
    Public Function EsVitrina(ByVal miScene As Object, ByVal sesion As Long, ByVal id As Long) As Integer
        Dim scriptAux As String = Nothing
        Dim retorno As Integer = 0

        scriptAux = miScene.ObjectGetScript(id)

        ' When a script carries both markers the first test wins, so the result is 2.
        If scriptAux.Contains("VITR(SI2)") Then
            ' Poner objeto 2
            retorno = 2
        ElseIf scriptAux.Contains("VITR(SI)") Then
            ' Poner objeto 1
            retorno = 1
        End If

        Return retorno
    End Function

#End Region


End Module
