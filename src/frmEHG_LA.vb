''' <summary>
''' Dialog that shows the reference key passed to New and collects two required values, HH and HM,
''' from two boxes. Closing cancels every close while the flag is True; OK clears it only when both
''' boxes are non-empty, copies them into the properties and then closes, so callers can read HH and
''' HM after the dialog returns.
''' </summary>
Public Class frmEHG_LA
    Private _HH As String
    Public Property HH() As String
        Get
            Return Me._HH
        End Get
        Set(ByVal value As String)
            Me._HH = value
        End Set
    End Property

    Private _HM As String
    Public Property HM() As String
        Get
            Return Me._HM
        End Get
        Set(ByVal value As String)
            Me._HM = value
        End Set
    End Property

    Private _refClave As String
    Public Sub New(ByVal refClave As String)
        Me.InitializeComponent()
        Me._refClave = refClave
    End Sub

    Private Sub frmEHG_LA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.lbReferencia.Text = Me._refClave
    End Sub

    Dim _FaltanDatos As Boolean = True
    Private Sub bOK_Click(sender As Object, e As EventArgs) Handles bOK.Click
        _FaltanDatos = False
        ' Or evaluates both sides. If either box is empty the flag goes back to True, so the form
        ' stays open and neither property is written.
        If Me.tHH.Text = "" Or Me.tHM.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error") : Exit Sub
        End If

        HH = Me.tHH.Text
        HM = Me.tHM.Text
        Me.Close()
    End Sub

    Private Sub frmEHG_LA_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If _FaltanDatos Then
            e.Cancel = True
        End If
    End Sub

End Class
