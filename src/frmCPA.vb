Public Class frmCPA

    ' Propiedades (obtenemos valores necesarios para la clase llamadora)
    Public Property HC As String
    Public Property FC As String

    '---------------

    Private _refClave As String
    Private _FaltanDatos As Boolean

    ''' <summary>
    ''' HC and FC stay Nothing until both values are captured together.
    ''' </summary>
    Sub New(refClave As String)
        ' Importante
        HC = Nothing
        FC = Nothing
        _FaltanDatos = True
        '--------------
        ' Inicializa form, etc.
        InitializeComponent()
        _refClave = refClave
    End Sub

    Private Sub frmCPA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbReferencia.Text = _refClave
    End Sub

    Private Sub bOK_Click(sender As Object, e As EventArgs) Handles bOK.Click
        _FaltanDatos = False

        ' Only empty text is rejected. Resetting the flag to True keeps closing blocked.
        If tHC.Text = "" Or tFC.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Exit Sub
        End If

        ' Captura datos
        HC = tHC.Text
        FC = tFC.Text

        Me.Close()
    End Sub

    ''' <summary>
    ''' Every close, including the title-bar button, is cancelled until bOK_Click finds both boxes
    ''' filled.
    ''' </summary>
    Private Sub frmCPA_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If _FaltanDatos Then
            e.Cancel = True
        End If
    End Sub
End Class
