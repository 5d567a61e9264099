' Collects four text values for the reference passed to the constructor, which is shown in a label
' when the form loads. Clicking OK copies the four text boxes into the ACD, FCD, ACI and FCI
' properties only when none is empty. Until that succeeds, every attempt to close the form is
' cancelled, so callers can read the properties once it closes.
Imports System.ComponentModel
Public Class frmCVDI

    Private _ACD As String = Nothing
    Private _FCD As String = Nothing
    Private _ACI As String = Nothing
    Private _FCI As String = Nothing
    Private _refClave As String
    ''' <summary>
    ''' Starts True, so even the window's close box is refused until OK has accepted all four
    ''' values.
    ''' </summary>
    Private _FaltanDatos As Boolean = True

    Public Property ACD() As String
        Get
            Return _ACD
        End Get
        Set(ByVal value As String)
            _ACD = value
        End Set
    End Property

    Public Property FCD() As String
        Get
            Return _FCD
        End Get
        Set(ByVal value As String)
            _FCD = value
        End Set
    End Property

    Public Property ACI() As String
        Get
            Return _ACI
        End Get
        Set(ByVal value As String)
            _ACI = value
        End Set
    End Property

    Public Property FCI() As String
        Get
            Return _FCI
        End Get
        Set(ByVal value As String)
            _FCI = value
        End Set
    End Property

    Public Sub New(ByVal refClave As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        Me._refClave = refClave
    End Sub

    Private Sub frmCVDI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.lbReferencia.Text = _refClave
    End Sub

    Private Sub bOK_Click(sender As Object, e As EventArgs) Handles bOK.Click
        _FaltanDatos = False
        ' Only empty text is rejected, so a box holding just spaces passes.
        If tACD.Text = "" Or tFCD.Text = "" Or tACI.Text = "" Or tFCI.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Exit Sub
        End If
        ACD = tACD.Text
        FCD = tFCD.Text
        ACI = tACI.Text
        FCI = tFCI.Text
        ' This close goes through because _FaltanDatos was set False above.
        Me.Close()
    End Sub

    Private Sub frmCVDI_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        If _FaltanDatos Then
            e.Cancel = True
        End If
    End Sub

End Class
