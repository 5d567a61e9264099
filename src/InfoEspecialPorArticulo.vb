' Gathers the InfoEspecial entries for one scene item and turns them into a single special article
' code. Callers add entries through Add, assign Config, then call ObtenerReferenciaEspecial. That
' method picks a base reference from the entries, adds an oversize suffix and a box-cut code taken
' from the other entries, and renames "E_F…" to "E_AHF" when both cabinet and handle articles are
' present. It then looks the resulting code up in the "SpecialTypes" section of Config to fill
' Incremento. The measurement properties are stored strings with no logic attached.
Imports KD.SDK
Imports InsituUtils

Imports System.Linq
Imports InsituUtils.Application

Public Class InfoEspecialPorArticulo

    Private _TieneSobredimensionados As Boolean

    Private _ItemId As String
    Private _Referencia As String
    ''' <summary>
    ''' Created on first read of ListaInfoEspecial, so code that uses the field directly sees
    ''' Nothing until something is added or the property is read.
    ''' </summary>
    Private _ListaInfoEspecial As List(Of InfoEspecial) = Nothing

    Private _CodigoEspecial As String

    Private _Incremento As String

    Private _Config As IniConfig

#Region "Mediciones Físicas"
    ''' <summary>
    ''' Measurements are kept as raw strings; nothing in this class parses or checks them.
    ''' </summary>
    Private _Ancho As String
    Private _Alto As String
    Private _Fondo As String

    ' Manilla
    Private _AC As String
    Private _FC As String
    Private _ACD As String
    Private _FCD As String
    Private _ACI As String
    Private _FCI As String
    Private _HC As String
    Private _HH As String
    Private _HM As String
    Private _AI As String
    Private _AD As String
    Private _FI As String
    Private _FD As String
    Private _AG As String

    ' Cara oculta
    Private _FIC As String
    Private _FDC As String

    ' Ranuras
    Private _RIC As String
    Private _RDC As String
    Private _RVI As String
    Private _RVD As String

    Private _DC As String
    Private _RI As String
    Private _RD As String
    Private _D As String

#End Region

    Public ReadOnly Property ItemId As String
        Get
            Return _ItemId
        End Get
    End Property

    Public ReadOnly Property Referencia As String
        Get
            Return _Referencia
        End Get
    End Property

    Public ReadOnly Property Incremento As String
        Get
            Return _Incremento
        End Get
    End Property

    Public ReadOnly Property CodigoEspecial As String
        Get
            Return _CodigoEspecial
        End Get
    End Property

    Public Property TieneSobredimensionados As Boolean
        Get
            Return _TieneSobredimensionados
        End Get
        Set(ByVal value As Boolean)
            _TieneSobredimensionados = value
        End Set
    End Property

    Public ReadOnly Property ListaInfoEspecial As List(Of InfoEspecial)
        Get
            If IsNothing(_ListaInfoEspecial) Then
                _ListaInfoEspecial = New List(Of InfoEspecial)
            End If

            Return _ListaInfoEspecial
        End Get
    End Property

    Public ReadOnly Property EsEspecial
        Get
            ' Reading this creates the list if it does not exist yet.
            Return ListaInfoEspecial.Count > 0
        End Get
    End Property

#Region "Mediciones Físicas"

    Public Property Ancho() As String
        Get
            Return _Ancho
        End Get
        Set(value As String)
            _Ancho = value
        End Set
    End Property

    Public Property Alto() As String
        Get
            Return _Alto
        End Get
        Set(value As String)
            _Alto = value
        End Set
    End Property

    Public Property Fondo() As String
        Get
            Return _Fondo
        End Get
        Set(value As String)
            _Fondo = value
        End Set
    End Property


    Public Property AC() As String
        Get
            Return _AC
        End Get
        Set(value As String)
            _AC = value
        End Set
    End Property

    Public Property FC() As String
        Get
            Return _FC
        End Get
        Set(value As String)
            _FC = value
        End Set
    End Property

    Public Property ACD() As String
        Get
            Return _ACD
        End Get
        Set(value As String)
            _ACD = value
        End Set
    End Property

    Public Property FCD() As String
        Get
            Return _FCD
        End Get
        Set(value As String)
            _FCD = value
        End Set
    End Property


    Public Property ACI() As String
        Get
            Return _ACI
        End Get
        Set(value As String)
            _ACI = value
        End Set
    End Property

    Public Property FCI() As String
        Get
            Return _FCI
        End Get
        Set(value As String)
            _FCI = value
        End Set
    End Property

    Public Property HC() As String
        Get
            Return _HC
        End Get
        Set(value As String)
            _HC = value
        End Set
    End Property

    Public Property HH() As String
        Get
            Return _HH
        End Get
        Set(value As String)
            _HH = value
        End Set
    End Property

    Public Property HM() As String
        Get
            Return _HM
        End Get
        Set(value As String)
            _HM = value
        End Set
    End Property

    Public Property AI() As String
        Get
            Return _AI
        End Get
        Set(value As String)
            _AI = value
        End Set
    End Property


    Public Property AD() As String
        Get
            Return _AD
        End Get
        Set(value As String)
            _AD = value
        End Set
    End Property

    Public Property FI() As String
        Get
            Return _FI
        End Get
        Set(value As String)
            _FI = value
        End Set
    End Property

    Public Property FD() As String
        Get
            Return _FD
        End Get
        Set(value As String)
            _FD = value
        End Set
    End Property


    Public Property AG() As String
        Get
            Return _AG
        End Get
        Set(value As String)
            _AG = value
        End Set
    End Property


    Public Property FIC() As String
        Get
            Return _FIC
        End Get
        Set(value As String)
            _FIC = value
        End Set
    End Property

    Public Property FDC() As String
        Get
            Return _FDC
        End Get
        Set(value As String)
            _FDC = value
        End Set
    End Property


    Public Property RIC() As String
        Get
            Return _RIC
        End Get
        Set(value As String)
            _RIC = value
        End Set
    End Property

    Public Property RDC() As String
        Get
            Return _RDC
        End Get
        Set(value As String)
            _RDC = value
        End Set
    End Property

    Public Property RVI() As String
        Get
            Return _RVI
        End Get
        Set(value As String)
            _RVI = value
        End Set
    End Property

    Public Property RVD() As String
        Get
            Return _RVD
        End Get
        Set(value As String)
            _RVD = value
        End Set
    End Property


    Public Property DC() As String
        Get
            Return _DC
        End Get
        Set(value As String)
            _DC = value
        End Set
    End Property


    Public Property RI() As String
        Get
            Return _RI
        End Get
        Set(value As String)
            _RI = value
        End Set
    End Property

    Public Property RD() As String
        Get
            Return _RD
        End Get
        Set(value As String)
            _RD = value
        End Set
    End Property

    Public Property D() As String
        Get
            Return _D
        End Get
        Set(value As String)
            _D = value
        End Set
    End Property

#End Region

    Public Property Config As IniConfig
        Get
            Return _Config
        End Get
        Set(value As IniConfig)
            _Config = value
        End Set
    End Property

    Public Sub New(ByVal itemId As String)
        _ItemId = itemId
    End Sub

    ''' <summary>
    ''' Referencia is assigned before TipoEspecial so the passed special type overrides the "_SB"
    ''' value the Referencia setter may derive. EsCodigoBase is not set here, so entries added this
    ''' way stay non-base.
    ''' </summary>
    Public Sub Add(ByVal incremento As Double, ByVal tipoPrecio As String, ByVal id As String, ByVal referencia As String, ByVal tipoEspecial As String, ByVal referenciaPadre As String)
        Dim info As New InfoEspecial

        info.Incremento = incremento

        info.TipoPrecio = tipoPrecio
        info.Id = id
        info.Referencia = referencia
        info.TipoEspecial = tipoEspecial
        info.ReferenciaPadre = referenciaPadre

        Add(info)
    End Sub

    Public Sub Add(ByVal info As InfoEspecial)
        ' Each Add overwrites Referencia, so it ends up holding the parent reference of the last
        ' entry added.
        _Referencia = info.ReferenciaPadre

        If info.EsSobredimensionado Then
            ' The flag is only ever raised here, never cleared, so it stays True once any oversize
            ' entry has been added.
            _TieneSobredimensionados = True
        End If

        ListaInfoEspecial.Add(info)
    End Sub

    ''' <summary>
    ''' Needs at least one entry and a Config set beforehand. Returns the built code and also stores
    ''' it in CodigoEspecial, updating Incremento when Config has a value for it.
    ''' </summary>
    Public Function ObtenerReferenciaEspecial() As String
        Dim referenciaPadre As String = ""

        For Each infoEsp In _ListaInfoEspecial
            If infoEsp.EsCodigoBase Then
                Dim referencia As String = infoEsp.Referencia

                If referenciaPadre.Contains(referencia) Then
                    referenciaPadre = referencia
                End If
            End If
        Next


        ' The fallback takes the first entry flagged as base code; with none flagged, it takes the
        ' first entry's reference. A list that was never created makes this throw.
        If String.IsNullOrEmpty(referenciaPadre) Then

            ' Verificamos si alguno de los hijos tiene código base
            Dim infoAux As InfoEspecial = _ListaInfoEspecial.Where(Function(x) x.EsCodigoBase).FirstOrDefault

            If Not IsNothing(infoAux) Then
                referenciaPadre = infoAux.Referencia
            End If

            If String.IsNullOrEmpty(referenciaPadre) Then
                ' Si no tiene elemento base, se coge el primero
                referenciaPadre = _ListaInfoEspecial(0).Referencia
            End If
        End If


        Dim referenciaEspecial As String = referenciaPadre

        ' ---- Apartado de código bases     

        If String.IsNullOrEmpty(referenciaEspecial) Then
            ' Reached only when the chosen reference is itself empty.
            Throw New Exception("No se puede generar especial sin código base.")
        Else

            Dim llevaCajeo As Boolean = False
            Dim tieneSobredimensionado As Boolean = False

            Dim articuloEnElArmario As Boolean = False
            Dim articuloManillaEnElArmario As Boolean = False

            ' These two flags turn on the "E_AHF" handling below; both must be true, and any entry
            ' in the list counts, including the base one.
            articuloEnElArmario = _ListaInfoEspecial.Where(Function(x) (x.Referencia.Contains("E_F10") Or x.Referencia.Contains("ED_F10"))).Any
            articuloManillaEnElArmario = _ListaInfoEspecial.Where(Function(x) x.Referencia.Contains("E_AHF")).Any

            For Each infoEsp In _ListaInfoEspecial
                ' The base reference itself contributes no suffix or box-cut code.
                If infoEsp.Referencia <> referenciaPadre Then

                    If infoEsp.EsSobredimensionado Then

                        Dim sobredimensionAux As String = infoEsp.TipoSobredimensionado

                        If articuloManillaEnElArmario And articuloEnElArmario Then
                            ' With both cabinet and handle articles present, the last character is
                            ' dropped, for example "_SB1" becomes "_SB".
                            sobredimensionAux = sobredimensionAux.Substring(0, sobredimensionAux.Length - 1)
                        End If

                        tieneSobredimensionado = True

                        ' Only the first oversize suffix is appended; for example base "E_F10"
                        ' with child "X_SB1" becomes "E_F10_SB1", and later oversize entries are
                        ' skipped once "_SB" is present.
                        If Not infoEsp.EsSobredimensionadoF(referenciaEspecial) Then
                            referenciaEspecial = referenciaEspecial & sobredimensionAux
                        End If

                    End If

                    If infoEsp.LlevaCajeo Then

                        llevaCajeo = True

                        ' When the code already ends in an oversize suffix, the box-cut type goes
                        ' in front of it. For example "E_F10_SB1" with a child whose TipoCajeo is
                        ' "CVC" becomes "E_F10_CVC_SB1". Replace acts on every occurrence of that
                        ' suffix text.
                        If infoEsp.EsSobredimensionadoF(referenciaEspecial) Then

                            Dim sobredimensionAux As String = infoEsp.TipoSobredimensionadoF(referenciaEspecial)

                            ' A suffix already shortened to "_SB" above is not shortened again.
                            If articuloManillaEnElArmario And articuloEnElArmario And sobredimensionAux <> InfoEspecial.SB Then
                                sobredimensionAux = sobredimensionAux.Substring(0, sobredimensionAux.Length - 1)
                            End If

                            referenciaEspecial = referenciaEspecial.Replace(infoEsp.TipoSobredimensionadoF(referenciaEspecial), "_" & infoEsp.TipoCajeo & sobredimensionAux)


                        Else
                            ' An "EDCOD_AHF" child replaces the whole code with its own prefix
                            ' plus type; any other child appends its type, for example "E_F10"
                            ' with "CVI" becomes "E_F10_CVI".
                            If infoEsp.Referencia.Contains("EDCOD_AHF") Then
                                referenciaEspecial = "EDCOD_AHF_" & infoEsp.TipoCajeo
                            Else
                                referenciaEspecial += "_" & infoEsp.TipoCajeo
                            End If

                        End If

                    End If

                End If

                ' Sustituimos las referencias con armario con la nueva versión
                If articuloManillaEnElArmario And articuloEnElArmario Then

                    ' "E_F10" is tested first so it becomes "E_AHF" rather than "E_AHF10". This
                    ' runs on every pass, even for the base entry, and a result that already holds
                    ' "E_AHF" no longer matches either test.
                    If referenciaEspecial.Contains("E_F10") Then
                        referenciaEspecial = referenciaEspecial.Replace("E_F10", "E_AHF")
                    ElseIf referenciaEspecial.Contains("E_F") Then
                        referenciaEspecial = referenciaEspecial.Replace("E_F", "E_AHF")
                    End If

                End If

                ' Once an oversize suffix and a box-cut code have both been applied, the remaining
                ' entries are ignored.
                If llevaCajeo And tieneSobredimensionado Then
                    Exit For
                End If

            Next

            _CodigoEspecial = referenciaEspecial

            ' The finished code is the key looked up in the "SpecialTypes" section, so Config must
            ' be assigned before this call.
            Dim incrementoAux As String = _Config.GetConfigValue("SpecialTypes", _CodigoEspecial)

            If Not String.IsNullOrEmpty(incrementoAux) Then
                ' Only the first non-empty comma-separated value is kept, for example "12.5,x"
                ' gives "12.5". When the lookup yields nothing, Incremento keeps whatever it held
                ' before.
                _Incremento = incrementoAux.Split({","}, StringSplitOptions.RemoveEmptyEntries)(0)
            End If

        End If

        Return referenciaEspecial

    End Function
End Class
