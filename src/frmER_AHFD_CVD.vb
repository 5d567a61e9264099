''' <summary>
''' Dialog that receives a reference key plus width, height and depth, shows them (with the derived
''' FI and FD) in text boxes on load, and collects AC, FC, D and AG from the user. The caller reads
''' the public properties after the form closes. Edits to the prefilled boxes are never copied back.
''' The form cannot close until OK succeeds, because Closing cancels whenever _FaltanDatos is True.
''' </summary>
Public Class frmER_AHFD_CVD
    Public Property Ancho As String
    Public Property H As String
    Public Property Fondo As String
    Public Property AI As String
    Public Property AD As String

    Private _FI As String
    Private _FD As String

    Public Property FI As String
        Get
            Return _FI
        End Get
        Set(ByVal value As String)
            ' The value is always replaced: above 600 gives "580", anything else "330".
            If Val(value) > 600 Then
                value = "580"
            Else
                value = "330"
            End If
            _FI = value
        End Set
    End Property

    Public Property FD As String
        Get
            Return _FD
        End Get
        Set(ByVal value As String)
            ' Same rule as FI.
            If Val(value) > 600 Then
                value = "580"
            Else
                value = "330"
            End If
            _FD = value
        End Set
    End Property

    Public Property AG As String
    Public Property AC As String
    Public Property FC As String
    Public Property RI As String
    Public Property RD As String
    Public Property DC As String
    Public Property D As String

    Dim _refClave As String
    ''' <summary>
    ''' Starts True, so closing the window by any route before a successful OK is cancelled.
    ''' </summary>
    Dim _FaltanDatos As Boolean = True

    Public Sub New(ByVal refClave As String, ByVal ancho As String, ByVal alto As String, ByVal fondo As String)
        InitializeComponent()
        _refClave = refClave
        AI = ancho
        AD = fondo
        H = alto
        ' FI and FD both derive from the width, so they only ever hold "580" or "330".
        FI = ancho
        FD = ancho
        ' RI and RD keep the raw width. For example, a width of "700" gives RI "700" but FI "580".
        RI = ancho
        RD = ancho
    End Sub

    Private Sub frmER_AHFD_CVD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbReferencia.Text = _refClave

        tAI.Text = AI
        tAD.Text = AD
        tH.Text = H
        tFI.Text = FI
        tFD.Text = FD

    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        ' Cleared before validation so that the success path leaves it False and the Close below
        ' is allowed.
        _FaltanDatos = False
        ' Only AC and FC are required; D and AG keep their designer defaults.
        If tAC.Text = "" Or tFC.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
        Else
            AC = tAC.Text
            FC = tFC.Text
            D = tD.Text

            AG = tANG.Text
        End If

        If Not _FaltanDatos Then
            Me.Close()
        End If
    End Sub

    Private Sub frmER_AHFD_CVD_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Blocks the close until OK has stored the required values.
        If _FaltanDatos Then e.Cancel = True
    End Sub
End Class
