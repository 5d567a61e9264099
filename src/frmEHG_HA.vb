''' <summary>
''' Dialog that shows the reference key passed to New and collects one required value, returned
''' through HH once OK succeeds. A flag that starts True makes Closing cancel every close attempt
''' until OK finds the box filled, so HH is always set before the form can close.
''' </summary>
Public Class frmEHG_HA
    Private _HH As String
    Public Property HH() As String
        Get
            Return Me._HH
        End Get
        Set(ByVal value As String)
            Me._HH = value
        End Set
    End Property

    Private _refClave As String
    Public Sub New(ByVal refClave As String)
        Me.InitializeComponent()
        Me._refClave = refClave
    End Sub

    Private Sub frmEHG_HA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.lbReferencia.Text = Me._refClave
    End Sub

    Dim _FaltanDatos As Boolean = True
    Private Sub bOK_Click(sender As Object, e As EventArgs) Handles bOK.Click
        _FaltanDatos = False
        ' Only an empty string is rejected; a box holding just spaces passes and is copied into
        ' HH.
        If Me.tHH.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error") : Exit Sub
        End If

        HH = Me.tHH.Text
        Me.Close()
    End Sub

    Private Sub frmEHG_HA_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If _FaltanDatos Then
            e.Cancel = True
        End If
    End Sub

End Class
