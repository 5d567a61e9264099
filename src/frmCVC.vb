''' <summary>
''' Dialog that shows the reference given to its constructor and collects three text values into AC,
''' FC and RDC, which the caller reads after it closes; the form can only close once bOK_Click has
''' accepted input.
''' </summary>
Public Class frmCVC

    ' Propiedades (obtenemos valores necesarios para la clase llamadora)
    Public Property AC As String
    Public Property FC As String
    Public Property RDC As String

    '---------------

    Private _refClave As String
    Private _FaltanDatos As Boolean

    Sub New(refClave As String)
        AC = Nothing
        FC = Nothing
        RDC = Nothing
        _FaltanDatos = True

        InitializeComponent()

        _refClave = refClave
    End Sub

    Private Sub frmCVC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbReferencia.Text = _refClave
    End Sub

    Public Sub bOK_Click(sender As Object, e As EventArgs) Handles bOK.Click
        _FaltanDatos = False

        ' Any empty box leaves _FaltanDatos True, so the FormClosing handler keeps cancelling
        ' every close attempt, including the window's own close button.
        If tAC.Text = "" Or tFC.Text = "" Or tRDC.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Exit Sub
        End If

        ' Captura datos
        AC = tAC.Text
        FC = tFC.Text
        RDC = tRDC.Text

        Me.Close()
    End Sub

    Private Sub frmCVC_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If _FaltanDatos Then
            e.Cancel = True
        End If
    End Sub
End Class
