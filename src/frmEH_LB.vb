Public Class frmEH_LB
    Private _HH As String
    Private _HM As String
    Private _refClave As String
    ''' <summary>
    ''' Starts True, so any attempt to close the form before a successful OK is cancelled by the
    ''' Closing handler.
    ''' </summary>
    Private _FaltanDatos As Boolean = True

    Property HH As String
        Get
            Return _HH
        End Get
        Set(value As String)
            _HH = value
        End Set
    End Property

    Property HM As String
        Get
            Return _HM
        End Get
        Set(value As String)
            _HM = value
        End Set
    End Property

    Sub New(refClave As String)

        ' Llamada requerida por el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _refClave = refClave

    End Sub

    Private Sub frmEH_LB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbReferencia.Text = _refClave
    End Sub

    ''' <summary>
    ''' The flag is cleared first so that Me.Close below is not cancelled; the empty-field check
    ''' sets it back.
    ''' </summary>
    Private Sub bOK_Click(sender As Object, e As EventArgs) Handles bOK.Click
        _FaltanDatos = False
        If tHH.Text = "" Or tHM.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Exit Sub
        End If
        ' The properties are only assigned after both fields pass the check.
        HH = tHH.Text
        HM = tHM.Text
        Me.Close()
    End Sub

    Private Sub frmEH_LB_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Because the flag only clears on a valid OK, the form cannot close any other way.
        If _FaltanDatos Then e.Cancel = True
    End Sub
End Class
