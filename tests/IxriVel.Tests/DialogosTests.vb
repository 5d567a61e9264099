Imports Xunit

''' <summary>
''' Drives each special's measurement dialog through the full plug-in run, and checks the corner
''' dialogs' fixed depths by building the forms directly. For the theory, Escena builds a one-unit
''' scene and Ejecutar runs the menu item. The timer in Anfitrion fills the shared lists Dialogos,
''' Referencias, Cerrados and Mensajes, and Objeto reads the host scene back afterwards. Every
''' assertion relies on Ejecutar clearing those lists first.
''' </summary>
Public Class DialogosTests

    ''' <summary>
    ''' Each dialog opens on its special, shows the unit's reference, can't be closed and refuses
    ''' empty boxes until OK succeeds, and hands the typed values to the unit's description.
    ''' </summary>
    <Theory>
    <InlineData("E_CVC", 2100, "frmCVC", "AC: 5 - FC: 5 - RDC: 5" & vbCrLf & "Incremento: ED_CVC")>
    <InlineData("ED_CVC", 2100, "frmCVC", "AC: 5 - FC: 5 - RDC: 5" & vbCrLf & "Incremento: ED_CVC")>
    <InlineData("E_CVD", 720, "frmCVD", "AC: 5 - FC: 5")>
    <InlineData("E_CVI", 720, "frmCVI", "AC: 5 - FC: 5")>
    <InlineData("E_CVDI", 720, "frmCVDI", "ACI: 5 - FCI: 5")>
    <InlineData("E_AHF_CPA", 720, "frmCPA", "HC: 5 - FC: 5")>
    <InlineData("EC_I_AHF_CVD", 720, "frmEC_I_CVD", "AC: 5 - FC: 5")>
    <InlineData("EC_I_AHF_CVI", 720, "frmEC_I_CVI", "AC: 5 - FC: 5")>
    <InlineData("EC_D_AHF_CVD", 720, "frmEC_D_CVD", "AC: 5 - FC: 5")>
    <InlineData("EC_D_AHF_CVI", 720, "frmEC_D_CVI", "AC: 5 - FC: 5")>
    <InlineData("ER_CVC", 720, "frmER_CVC", "FDC: 5 - FIC: 5")>
    <InlineData("ER_CVD", 720, "frmER_CVD", "AC: 5 - FC: 5")>
    <InlineData("ER_CVI", 720, "frmER_CVI", "AC: 5 - FC: 5")>
    <InlineData("EH_H", 720, "frmEH_H", "HH: 5")>
    <InlineData("EH_HA", 720, "frmEH_HA", "HH: 5")>
    <InlineData("EH_HP", 720, "frmEH_HB", "HH: 5")>
    <InlineData("EH_L", 720, "frmEH_L", "HH: 5 - HM: 5")>
    <InlineData("EH_LA", 720, "frmEH_LA", "HH: 5 - HM: 5")>
    <InlineData("EH_LB", 720, "frmEH_LB", "HH: 5 - HM: 5")>
    <InlineData("EHG_HA", 720, "frmEHG_HA", "HH: 5")>
    <InlineData("EHG_LA", 720, "frmEHG_LA", "HH: 5 - HM: 5")>
    <InlineData("E_AHF,E_CVC", 720, "frmE_AHF_CVC", "AC: 5 - FC: 5 - RDC: 5" & vbCrLf & "Incremento: E_AHF_CVC")>
    <InlineData("E_AHF,E_CVI", 720, "frmE_AHF_CVI", "AC: 5 - FC: 5")>
    <InlineData("E_AHF,E_CVD", 720, "frmE_AHF_CVD", "AC: 5 - FC: 5")>
    <InlineData("E_AHF,E_CVDI", 720, "frmE_AHF_CVDI", "ACI: 5 - FCI: 5 - ACD: 5 - FCD: 5")>
    <InlineData("E_AHF_CPA,E_AHF_SB", 720, "frmE_AHF_CPA", "HC: 5 - FC: 5" & vbCrLf & "Incremento: E_AHF_CPA_SB")>
    <InlineData("ER_AHFD,ER_CVC", 720, "frmER_AHFD_CVC", "FIC: 5 - FDC: 5")>
    <InlineData("ER_AHFD,ER_CVD", 720, "frmER_AHFD_CVD", "AC: 5 - FC: 5")>
    <InlineData("ER_AHFD,ER_CVI", 720, "frmER_AHFD_CVI", "AC: 5 - FC: 5")>
    Sub CadaEspecialPideSusMedidas(ByVal codigos As String, ByVal alto As Integer, ByVal dialogo As String, ByVal texto As String)
        ' Splitting on the comma gives one sub-item per code under B60. The height matters because
        ' E_CVC at 2100 expects the increment ED_CVC.
        Ejecutar(Escena("pico17s3", alto, codigos.Split(","c)))
        ' Exactly one name is expected, so two codes such as "E_AHF,E_CVC" must open a single
        ' combined dialog, not one per code.
        Assert.Equal({dialogo}, Dialogos)
        Assert.Equal({"B60"}, Referencias)
        ' Responder adds a name to Cerrados only if Close left the form hidden, so an empty list
        ' means the dialog stayed open.
        Assert.Empty(Cerrados)
        ' The first message answers the OK with empty boxes, which the nested timer caught. The
        ' second follows the OK with every box at 5, and no other message appeared.
        Assert.Equal({"Falta introducir algún parámetro.", "Enlace generado correctamente."}, Mensajes)
        ' Contains is used because the description keeps the unit's own text around the added
        ' measurements.
        Assert.Contains(texto, Objeto(1, "Descripcion"))
    End Sub

    ''' <summary>
    ''' The corner dialogs' fixed depths follow the size as a number: 1000 is above the threshold, 60 below.
    ''' </summary>
    <Fact>
    Sub LosFondosFijosSiguenLaMedida()
        Dim medidas = {"1000", "60"}
        ' Assert.Equal enumerates the lazy Select, constructing each form without showing it. Here
        ' the size is the fourth argument.
        Assert.Equal({"308", "132"}, medidas.Select(Function(m) New frmEC_D_CVD("B60", "600", "720", m).FD))
        Assert.Equal({"308", "132"}, medidas.Select(Function(m) New frmEC_D_CVI("B60", "600", "720", m).FD))
        Assert.Equal({"308", "132"}, medidas.Select(Function(m) New frmEC_I_CVD("B60", "600", "720", m).FI))
        Assert.Equal({"308", "132"}, medidas.Select(Function(m) New frmEC_I_CVI("B60", "600", "720", m).FI))
        ' This form takes the size as its second argument and sets both depths to the same value:
        ' 580 for 1000, 330 for 60.
        Assert.Equal({"580 580", "330 330"}, medidas.Select(Function(m) New frmER_AHFD_CVD("B60", m, "720", "580")).Select(Function(f) f.FI & " " & f.FD))
    End Sub

End Class
