Public Class frmER_CVD

    Private _AC, _FC, _refClave As String

    Public Property AC() As String
        Get
            Return _AC
        End Get
        Set(ByVal Value As String)
            _AC = Value
        End Set
    End Property

    Public Property FC() As String
        Get
            Return _FC
        End Get
        Set(ByVal Value As String)
            _FC = Value
        End Set
    End Property

    Public Sub New(ByVal refClave As String)
        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _refClave = refClave
    End Sub

    ''' <summary>
    ''' Starts True so the Closing handler blocks every close until OK succeeds with both fields
    ''' filled.
    ''' </summary>
    Dim _FaltanDatos As Boolean = True

    Private Sub frmER_CVD_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbReferencia.Text = _refClave
    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        ' Comprueba que no queda ningún campo vacío:
        _FaltanDatos = False
        ' Only empty text is rejected; both values stay strings exactly as typed, with no numeric
        ' parsing.
        If tAC.Text = "" Or tFC.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Exit Sub
        End If

        ' These are set only after validation and just before closing, so the caller reads them
        ' after the dialog returns.
        AC = tAC.Text
        FC = tFC.Text

        Me.Close()
    End Sub

    Private Sub frmER_CVD_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Si no ha introducido toda la información, no deja al usuario cerrar el Form
        If _FaltanDatos Then e.Cancel = True
    End Sub
End Class
