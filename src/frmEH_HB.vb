''' <summary>
''' Modal-style input form that shows the reference key from its constructor and returns a single
''' text value through HH. Closing is cancelled while _FaltanDatos stays True; only OK with a
''' non-empty box clears it, stores the value and closes, while an empty box gives an error message.
''' </summary>
Public Class frmEH_HB

    Public Property HH As String
        Get
            Return _HH
        End Get
        Set(value As String)
            _HH = value
        End Set
    End Property

    Private _HH As String
    Private _refClave As String
    Private _FaltanDatos As Boolean = True

    Sub New(ByVal refClave As String)

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _refClave = refClave
    End Sub

    Private Sub frmEH_HB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbReferencia.Text = _refClave
    End Sub

    Private Sub bOK_Click(sender As Object, e As EventArgs) Handles bOK.Click
        _FaltanDatos = False

        ' A value such as " " passes this test, because only the empty string counts as missing.
        If (tHH.Text = "") Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Return
        End If

        HH = tHH.Text

        Me.Close()
    End Sub

    Private Sub frmEH_HB_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' This also cancels the window's close button, so OK with a value is the only way out.
        If _FaltanDatos Then
            e.Cancel = True
        End If
    End Sub
End Class
