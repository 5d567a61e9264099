' A dialog that shows a reference key and the width, height and depth given to its constructor,
' then asks for two further values, AC and FC. Pressing OK with both boxes filled stores them in
' the AC and FC properties and closes the form, where the caller can read them. Every close,
' including the window's own close box, is cancelled until that has happened.
Imports System.ComponentModel

Public Class frmEC_I_CVI

    Private _Ancho As String
    Public Property Ancho() As String
        Get
            Return _Ancho
        End Get
        Set(ByVal value As String)
            _Ancho = value
        End Set
    End Property

    Private _Alto As String
    Public Property Alto() As String
        Get
            Return _Alto
        End Get
        Set(ByVal value As String)
            _Alto = value
        End Set
    End Property


    Private _FI As String
    Public Property FI() As String
        Get
            Return _FI
        End Get
        Set(ByVal value As String)

            Dim myValue = value
            ' The given value is never stored, only one of the two fixed strings.
            If Val(value) > 500 Then
                myValue = "308"
            Else
                myValue = "132"
            End If

            _FI = myValue
        End Set
    End Property

    Private _FD As String
    Public Property FD() As String
        Get
            Return _FD
        End Get
        Set(ByVal value As String)
            _FD = value
        End Set
    End Property


    Private _AC As String = Nothing
    Public Property AC() As String
        Get
            Return _AC
        End Get
        Set(ByVal value As String)
            _AC = value
        End Set
    End Property

    Private _FC As String = Nothing
    Public Property FC() As String
        Get
            Return _FC
        End Get
        Set(ByVal value As String)
            _FC = value
        End Set
    End Property


    Private _refClave As String
    ''' <summary>
    ''' Starts True, so the Closing handler blocks every close until bOK_Click has seen both fields
    ''' filled.
    ''' </summary>
    Private _FaltanDatos As Boolean = True

    Public Sub New(ByVal refClave As String, ByVal ancho As String, ByVal alto As String, ByVal fondo As String)
        InitializeComponent()
        _refClave = refClave
        Me.Ancho = ancho
        Me.Alto = alto
        Me.FD = fondo
        ' FI gets the same depth as FD, but its setter keeps only one of its two fixed strings.
        Me.FI = fondo
    End Sub

    Private Sub frmEC_I_CVI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lbReferencia.Text = _refClave
        tA.Text = Me.Ancho
        tH.Text = Me.Alto
        tFD.Text = Me.FD
        tFI.Text = Me.FI
    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click

        ' Cleared before the check so that the Close on success is not cancelled by the Closing
        ' handler.
        _FaltanDatos = False
        ' A field holding only spaces counts as filled.
        If tAC.Text = "" Or tFC.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
        Else
            Me.AC = tAC.Text
            Me.FC = tFC.Text

            Me.Close()
        End If

    End Sub

    Private Sub frmEC_I_CVI_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        If _FaltanDatos Then
            ' Keeps the form open, so AC and FC are only ever set through OK.
            e.Cancel = True
        End If
    End Sub
End Class
