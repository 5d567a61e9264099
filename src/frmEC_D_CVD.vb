Imports System.Windows.Forms

Public Class frmEC_D_CVD

  Property Ancho As String
  Property Alto As String
  Property FI As String

  Dim _FD As String
  Property FD As String
    Get
      Return _FD
    End Get
    Set(ByVal value As String)
      Dim valor As String = value
      If Val(value) > 500 Then
        valor = "308"
      Else
        valor = "132"
      End If
      _FD = valor
    End Set
  End Property

  Property AC As String = Nothing
  Property FC As String = Nothing

  Dim _refClave As String
  Dim _FaltanDatos As Boolean = True

  Sub New(ByVal refClave As String, ByVal ancho As String, ByVal alto As String, ByVal fondo As String)

    ' Llamada necesaria para el diseñador.
    InitializeComponent()

    ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
    _refClave = refClave
    Me.Ancho = ancho
    Me.Alto = alto
    ' Through the setter, FD stores one of two fixed values rather than fondo itself; FI keeps
    ' fondo unchanged.
    FD = fondo
    FI = fondo

  End Sub

  Private Sub frmEC_D_CVD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    lbReferencia.Text = _refClave
    tA.Text = Me.Ancho
    tH.Text = Me.Alto
    tFD.Text = FD
    tFI.Text = FI
  End Sub

  Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
    _FaltanDatos = False
    ' Only emptiness is checked; any non-empty text is accepted.
    If tAC.Text = "" Or tFC.Text = "" Then
      _FaltanDatos = True
      MessageBox.Show("Falta introducir algún parámetro.", "Error")
    Else
      AC = tAC.Text
      FC = tFC.Text
      Me.Close()
    End If
  End Sub

  ''' <summary>
  ''' Cancels every close, including the title-bar button, until OK has found both AC and FC filled,
  ''' so the caller always gets them set.
  ''' </summary>
  Private Sub frmEC_D_CVD_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
    If _FaltanDatos Then
      e.Cancel = True
    End If
  End Sub


End Class
