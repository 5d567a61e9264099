''' <summary>
''' Dialog that shows the reference key given to its constructor and collects two text values into
''' HH and HM. The OK button clears _FaltanDatos only when both boxes are non-empty, copies their
''' text and closes the form; the Closing handler cancels every close while that flag is still True.
''' </summary>
Public Class frmEH_L

    Private _HH As String
    Property HH() As String
        Get
            Return _HH
        End Get
        Set(ByVal value As String)
            _HH = value
        End Set
    End Property

    Private _HM As String
    Property HM() As String
        Get
            Return _HM
        End Get
        Set(ByVal value As String)
            _HM = value
        End Set
    End Property

    Dim _refClave As String
    ''' <summary>
    ''' Starts True, so any close tried before a successful OK, such as the window's close box, is
    ''' cancelled by frmEH_L_Closing.
    ''' </summary>
    Dim _FaltanDatos As Boolean = True

    Sub New(ByVal refClave As String)
        InitializeComponent()
        ' Ponemos los valores copiados desde el cuadro de diálogo.
        _refClave = refClave

    End Sub

    Private Sub frmEH_L_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lbReferencia.Text = _refClave

    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        _FaltanDatos = False
        If tHH.Text = "" Or tHM.Text = "" Then
            ' Falta asignar el valor de algún parámetro
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Exit Sub
        End If
        HH = tHH.Text
        HM = tHM.Text
        Me.Close()
    End Sub

    Private Sub frmEH_L_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If _FaltanDatos = True Then
            e.Cancel = True
        End If
    End Sub

End Class
