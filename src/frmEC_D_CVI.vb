''' <summary>
''' Shows a reference key and the width, height and depth given to the constructor, and asks the
''' user for two further values, AC and FC. The constructor stores the incoming values in the
''' properties, Load copies them into the text boxes, and OK copies the two entries back into AC and
''' FC. The form cannot be closed until OK has found both entries filled.
''' </summary>
Public Class frmEC_D_CVI
#Region "Propiedades"
    Private _Ancho As String
    Public Property Ancho() As String
        Get
            Return _Ancho
        End Get
        Set(ByVal Value As String)
            _Ancho = Value
        End Set
    End Property
    Private _Alto As String
    Public Property Alto() As String
        Get
            Return _Alto
        End Get
        Set(ByVal Value As String)
            _Alto = Value
        End Set
    End Property

    Private _FI As String
    Public Property FI() As String
        Get
            Return _FI
        End Get
        Set(ByVal Value As String)
            _FI = Value
        End Set
    End Property
    Private _FD As String
    Public Property FD() As String
        Get
            Return _FD
        End Get
        Set(ByVal Value As String)
            ' Never stores the value passed in: "308" when it is above 500, else "132".
            If Val(Value) > 500 Then
                Value = "308"
            Else
                Value = "132"
            End If

            _FD = Value
        End Set
    End Property

    Private _AC As String = Nothing
    Public Property AC() As String
        Get
            Return _AC
        End Get
        Set(ByVal Value As String)
            _AC = Value
        End Set
    End Property
    Private _FC As String = Nothing
    Public Property FC() As String
        Get
            Return _FC
        End Get
        Set(ByVal Value As String)
            _FC = Value
        End Set
    End Property

#End Region
    Private _refClave As String
    ''' <summary>
    ''' Starts as True so that Closing cancels every attempt to close, including the title-bar
    ''' button, until bOK_Click accepts the input.
    ''' </summary>
    Private _FaltanDatos As Boolean = True
    Public Sub New(ByVal refClave As String, ByVal ancho As String, ByVal alto As String, ByVal fondo As String)
        MyBase.New()
        InitializeComponent()
        _refClave = refClave
        Me.Ancho = ancho
        Me.Alto = alto
        ' The same depth goes to FD and FI, but only FD is recoded. For example, fondo "600" gives
        ' FD "308" and FI "600". A non-numeric fondo makes Val return 0, so FD becomes "132".
        Me.FD = fondo
        Me.FI = fondo
    End Sub

    Private Sub frmEC_D_CVI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lbReferencia.Text = _refClave
        tA.Text = Me.Ancho
        tH.Text = Me.Alto
        tFD.Text = Me.FD
        tFI.Text = Me.FI
    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        ' Cleared first so that a valid OK lets Closing through; a failed check below sets it back
        ' to True.
        _FaltanDatos = False
        ' Only empty text fails this check; a space or any non-numeric text is accepted as it
        ' stands.
        If tAC.Text = "" Or tFC.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Exit Sub
        End If
        Me.AC = tAC.Text
        Me.FC = tFC.Text
        Me.Close()
    End Sub

    Private Sub frmEC_D_CVI_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Cancelling keeps the form open with the user's entries intact.
        If _FaltanDatos Then e.Cancel = True

    End Sub
End Class
