''' <summary>
''' Shows the reference passed to the constructor and collects two text values into AC and FC; the
''' Closing handler cancels each close until bOK finds both fields non-empty.
''' </summary>
Public Class frmER_CVI
    Public Property AC As String
    Public Property FC As String

    Private _refClave As String
    ''' <summary>
    ''' Starts True so any close before a successful bOK is cancelled.
    ''' </summary>
    Private _FaltanDatos As Boolean = True

    Public Sub New(ByVal refClave As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        Me._refClave = refClave
    End Sub

    Private Sub frmER_CVI_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        lbReferencia.Text = Me._refClave
    End Sub

    Private Sub bOK_Click(sender As Object, e As System.EventArgs) Handles bOK.Click
        Me._FaltanDatos = False

        If tAC.Text = "" Or tFC.Text = "" Then
            ' Restoring True keeps the form open while either field is blank.
            Me._FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Exit Sub
        Else
            Me.AC = tAC.Text
            Me.FC = tFC.Text
        End If
        Me.Close()
    End Sub

    Private Sub frmER_CVI_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me._FaltanDatos = True Then
            e.Cancel = True
        End If
    End Sub
End Class
