''' <summary>
''' Shows the reference key passed to the constructor and collects two text values, which it exposes
''' through AC and FC. The window refuses to close until OK is pressed with both boxes filled,
''' because frmCVI_Closing cancels every close while _FaltanDatos is true.
''' </summary>
Public Class frmCVI

    Private _AC As String = Nothing
    Private _FC As String = Nothing
    Private _refClave As String
    ''' <summary>
    ''' Starts True so that any close attempt before a valid OK is cancelled.
    ''' </summary>
    Private _FaltanDatos As Boolean = True

    Public Property AC() As String
        Get
            Return _AC
        End Get
        Set(ByVal value As String)
            _AC = value
        End Set
    End Property
    Public Property FC() As String
        Get
            Return _FC
        End Get
        Set(ByVal value As String)
            _FC = value
        End Set
    End Property


    Public Sub New(ByVal refClave As String)
        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _refClave = refClave
    End Sub

    Private Sub frmCVI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbReferencia.Text = _refClave
    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        _FaltanDatos = False
        ' If either box is empty, the flag goes back to True and the dialog stays open.
        If tAC.Text = "" Or tFC.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")

            Return
        End If
        ' These values are stored before Close so the caller can read them once the dialog has
        ' closed.
        AC = tAC.Text

        FC = tFC.Text
        Me.Close()

    End Sub

    Private Sub frmCVI_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If (_FaltanDatos) Then e.Cancel = True
    End Sub


End Class
