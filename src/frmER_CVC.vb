Public Class frmER_CVC


    Private _FDC, _FIC, _refClave As String

    Public Property FDC() As String
        Get
            Return _FDC
        End Get
        Set(ByVal Value As String)
            _FDC = Value
        End Set
    End Property

    Public Property FIC() As String
        Get
            Return _FIC
        End Get
        Set(ByVal Value As String)
            _FIC = Value
        End Set
    End Property

    Public Sub New(ByVal refClave As String)
        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _refClave = refClave
    End Sub

    ''' <summary>
    ''' Starts True so every close, including the title-bar button, is cancelled until OK has
    ''' accepted both fields.
    ''' </summary>
    Dim _FaltanDatos As Boolean = True

    Private Sub frmER_CVC_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbReferencia.Text = _refClave
    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        ' Comprueba que no queda ningún campo vacío:
        _FaltanDatos = False
        ' Only empty text is rejected; the values are kept as typed and are never parsed as
        ' numbers here.
        If tFDC.Text = "" Or tFIC.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Exit Sub
        End If

        ' These are filled only here, after the check passes, so the caller reads them once the
        ' dialog has closed.
        FDC = tFDC.Text
        FIC = tFIC.Text

        Me.Close()
    End Sub

    Private Sub frmER_CVC_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Si no ha introducido toda la información, no deja al usuario cerrar el Form
        If _FaltanDatos Then e.Cancel = True

    End Sub
End Class
