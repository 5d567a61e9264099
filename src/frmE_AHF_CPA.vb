''' <summary>
''' Collects HC and FC for the reference key and sizes passed to the constructor; Load shows the key
''' in lbReferencia and the sizes in tA, tH and tF. Edits to those three boxes are never copied
''' back, so Ancho, Alto and Fondo keep the constructor values. bOK_Click clears _FaltanDatos before
''' checking so that Me.Close is not refused. If tHC or tFC is empty, it sets the flag again, shows
''' the error and returns without filling HC or FC. The Closing handler cancels any close while
''' _FaltanDatos is True, so the form stays open until OK succeeds. A box holding only spaces counts
''' as filled.
''' </summary>
Public Class frmE_AHF_CPA
    Private _Ancho As String
    Private _Alto As String
    Private _Fondo As String
    Private _HC As String = Nothing
    Private _FC As String = Nothing
    Private _refClave As String
    Private _FaltanDatos As Boolean = True

    Public Property Ancho() As String
        Set(ByVal a As String)
            _Ancho = a
        End Set
        Get
            Return _Ancho
        End Get
    End Property
    Public Property Alto() As String
        Set(ByVal a As String)
            _Alto = a
        End Set
        Get
            Return _Alto
        End Get
    End Property
    Public Property Fondo() As String
        Set(ByVal a As String)
            _Fondo = a
        End Set
        Get
            Return _Fondo
        End Get
    End Property
    Public Property HC() As String
        Set(ByVal a As String)
            _HC = a
        End Set
        Get
            Return _HC
        End Get
    End Property
    Public Property FC() As String
        Set(ByVal a As String)
            _FC = a
        End Set
        Get
            Return _FC
        End Get
    End Property
    Public Sub New(ByVal refClave As String, ByVal ancho As String, ByVal alto As String, ByVal fondo As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _refClave = refClave
        Me.Ancho = ancho
        Me.Alto = alto
        Me.Fondo = fondo
    End Sub

    Private Sub frmE_AHF_CPA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbReferencia.Text = _refClave
        tA.Text = Ancho
        tH.Text = Alto
        tF.Text = Fondo
    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        _FaltanDatos = False
        If tHC.Text = "" Or tFC.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Exit Sub
        End If
        HC = tHC.Text
        FC = tFC.Text
        Me.Close()
    End Sub

    Private Sub frmE_AHF_CPA_Closing(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If _FaltanDatos Then e.Cancel = True
    End Sub
End Class
