' Dialog that shows a reference and the given dimensions, then requires two text fields before it
' may close; the entered values are left in AC and FC for the caller, and every close attempt is
' cancelled until OK succeeds.
Imports System.ComponentModel
Public Class frmEC_I_CVD
    Public Property Ancho As String    'En milímetros
    Public Property Alto As String    'En milímetros
    Private _FI As String
    Public Property FI As String
        Get
            Return _FI
        End Get
        Set(sFondo As String)
            ' Val("600") gives 600, so FI stores "308"; 500, blank or non-numeric input (Val gives
            ' 0) stores "132", so FI never keeps the value passed.
            If Val(sFondo) > 500 Then
                sFondo = "308"
            Else
                sFondo = "132"
            End If
            _FI = sFondo
        End Set
    End Property
    Public Property FD As String
    Public Property AC As String = Nothing
    Public Property FC As String = Nothing
    Private _refClave As String
    Private _FaltanDatos As Boolean = True
    Public Sub New(refClave As String, ancho As String, alto As String, fondo As String)

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _refClave = refClave
        Me.Ancho = ancho
        Me.Alto = alto
        ' FD keeps the raw depth, while FI receives the mapped value.
        Me.FD = fondo
        Me.FI = fondo
    End Sub

    Private Sub frmEC_I_CVD_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbReferencia.Text = _refClave
        tA.Text = Me.Ancho
        tH.Text = Me.Alto
        tFD.Text = Me.FD
        tFI.Text = Me.FI
    End Sub

    Private Sub bOK_Click(sender As Object, e As EventArgs) Handles bOK.Click
        _FaltanDatos = False
        ' Either field being empty keeps the flag set, so the form stays open.
        If tAC.Text = "" Or tFC.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Return
        End If
        Me.AC = tAC.Text
        Me.FC = tFC.Text
        Me.Close()
    End Sub
    ''' <summary>
    ''' Also blocks the window's close button, since the flag starts True.
    ''' </summary>
    Private Sub frmEC_I_CVD_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        If _FaltanDatos Then
            e.Cancel = True
        End If
    End Sub
End Class
