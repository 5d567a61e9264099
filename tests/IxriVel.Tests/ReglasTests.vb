Imports System.IO
Imports InsituUtils.Application
Imports Xunit

Public Class ReglasTests

    Private Shared Function Codigo(ParamArray entradas() As String) As String
        Dim info As New InfoEspecialPorArticulo("1") With {.Config = New IniConfig(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "IxriVel.ini"))}
        For Each entrada In entradas
            info.Add(New InfoEspecial With {.Referencia = entrada.TrimEnd("*"c), .EsCodigoBase = entrada.EndsWith("*")})
        Next
        Return info.ObtenerReferenciaEspecial()
    End Function

    <Fact>
    Sub ElCodigoCombinadoSigueSusReglas()
        ' A cabinet with both an F10 and an E_AHF entry turns E_F10 into E_AHF.
        Assert.Equal("E_AHF_SB1", Codigo("E_F10_SB1*", "E_AHF*"))
        ' There the oversize suffix is shortened once, before or after the cut-out goes in.
        Assert.Equal("E_AHF_CPA_CVC_SB", Codigo("E_AHF_CPA*", "E_F10_SB1", "E_CVC"))
        ' An EDCOD_AHF cut-out replaces the whole code.
        Assert.Equal("EDCOD_AHF_CVC", Codigo("EDCO_AHF*", "EDCOD_AHF_CVC"))
        ' With no base entry the first one is the base.
        Assert.Equal("E_CVC_CVD", Codigo("E_CVC", "E_CVD"))
    End Sub

    <Fact>
    Sub ElTipoDeCajeoYDeSobredimensionSeLeenDelCodigo()
        Dim info As New InfoEspecial With {.Referencia = "E_AHF_SB"}
        Assert.Equal("_SB", info.TipoEspecial)
        Assert.Null(New InfoEspecial With {.Referencia = "E_F10_SB1"}.TipoEspecial)
        Assert.Equal({"CVD", "CVI", "CVC"}, {info.TipoCajeoF("EC_D_AHF_CVD"), info.TipoCajeoF("EDCOD_AHF_CVI"), info.TipoCajeoF("E_CVC")})
        Assert.Equal({"_SB2", ""}, {info.TipoSobredimensionadoF("E_F10_SB2"), info.TipoSobredimensionadoF("EAHF")})
    End Sub

    <Fact>
    Sub LaVitrinaDeCostadoCuentaLaMitad()
        Assert.Equal({30.0, 15.0, 0.0}, {1, 2, 3}.Select(Function(t) New InfoVitrina With {.TipoVitrina = t, .Incremento = 50}.CalcularIncrementoVitrina(600, 1000)))
    End Sub

    <Fact>
    Sub ElSpaceIniGuardaLaPrimeraClaveDeCadaSeccion()
        File.WriteAllLines(Path.Combine(Carpeta, "PruebaSpace.ini"), {"[InSitu]", "CatalogsDir=primero", "CatalogsDir=segundo", "[Remote]", "[InSitu]", "CatalogsDir=tercero", "[Remote]", "CatalogsDir=remoto"})
        Dim entorno As New Environment("PruebaSpace.ini")
        Assert.Equal("primero\", entorno.CatalogsDir)
        Assert.Equal("remoto\", entorno.CatalogsLocalDir)
    End Sub

End Class
