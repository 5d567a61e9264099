' A dialog that shows a reference key and several dimension values derived from the constructor
' arguments, then asks the user for two more values. The constructor stores its arguments through
' the properties, so the FI and FD setters reduce them to fixed values before the Load handler
' copies them into the text boxes. The OK handler copies tFIC and tFDC into FIC and FDC, then
' closes the form. While _FaltanDatos is true, the Closing handler cancels every close, so the
' form closes only after an OK with both fields filled in.
Imports System.ComponentModel

Public Class frmER_AHFD_CVC

    Private _Ancho As String
    Private _H As String
    Private _Fondo As String

    Private _AI As String
    Private _AD As String
    Private _FI As String
    Private _FD As String

    Private _AG As String
    Private _FIC As String
    Private _FDC As String
    Private _RIC As String
    Private _RDC As String
    Private _RVI As String
    Private _RVD As String
    Private _DC As String

    Private _refClave As String

    ''' <summary>
    ''' Starts True so that any attempt to close before a successful OK is cancelled by the Closing
    ''' handler.
    ''' </summary>
    Private _FaltanDatos As Boolean = True

    ''' <summary>
    ''' Assigns through the properties rather than the fields, so FI and FD pass through their
    ''' setters' rule. AD receives fondo, FI and FD both receive ancho, and Ancho and Fondo are left
    ''' unset.
    ''' </summary>
    Sub New(ByVal refClave As String, ByVal ancho As String, ByVal alto As String, ByVal fondo As String)
        InitializeComponent()
        _refClave = refClave
        Me.AI = ancho
        Me.AD = fondo
        Me.H = alto
        Me.FI = ancho
        Me.FD = ancho

    End Sub

    ''' <summary>
    ''' Runs after the constructor, so the text boxes show the stored values, with FI and FD already
    ''' reduced to "580" or "330".
    ''' </summary>
    Private Sub frmER_AHFD_CVC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbReferencia.Text = _refClave
        tAI.Text = Me.AI
        tAD.Text = Me.AD
        tH.Text = Me.H
        tFI.Text = Me.FI
        tFD.Text = Me.FD
    End Sub

#Region "GETTERS Y SETTERS"
    Property Ancho() As String
        Get
            Return _Ancho
        End Get
        Set(ByVal value As String)
            _Ancho = value
        End Set
    End Property

    Property H() As String
        Get
            Return _H
        End Get
        Set(ByVal value As String)
            _H = value
        End Set
    End Property

    Property Fondo() As String
        Get
            Return _Fondo
        End Get
        Set(ByVal value As String)
            _Fondo = value
        End Set
    End Property

    Property AI() As String
        Get
            Return _AI
        End Get
        Set(ByVal value As String)
            _AI = value
        End Set
    End Property

    Property AD() As String
        Get
            Return _AD
        End Get
        Set(ByVal value As String)
            _AD = value
        End Set
    End Property

    Property FI() As String
        Get
            Return _FI
        End Get
        Set(ByVal value As String)
            ' Val reads only the leading numeric part and gives 0 for text without one. So "750"
            ' stores "580", while "600", "abc" or "" store "330"; the incoming text itself is
            ' never kept.
            If Val(value) > 600 Then
                value = "580"
            Else
                value = "330"
            End If
            _FI = value
        End Set
    End Property

    Property FD() As String
        Get
            Return _FD
        End Get
        Set(ByVal value As String)
            ' Same rule as FI: above 600 stores "580", anything else stores "330".
            If Val(value) > 600 Then
                value = "580"
            Else
                value = "330"
            End If
            _FD = value
        End Set
    End Property

    Property AG() As String
        Get
            Return _AG
        End Get
        Set(ByVal value As String)
            _AG = value
        End Set
    End Property

    Property FIC() As String
        Get
            Return _FIC
        End Get
        Set(ByVal value As String)
            _FIC = value
        End Set
    End Property

    Property FDC() As String
        Get
            Return _FDC
        End Get
        Set(ByVal value As String)
            _FDC = value
        End Set
    End Property

    Property RIC() As String
        Get
            Return _RIC
        End Get
        Set(ByVal value As String)
            _RIC = value
        End Set
    End Property

    Property RDC() As String
        Get
            Return _RDC
        End Get
        Set(ByVal value As String)
            _RDC = value
        End Set
    End Property

    Property RVI() As String
        Get
            Return _RVI
        End Get
        Set(ByVal value As String)
            _RVI = value
        End Set
    End Property

    Property RVD() As String
        Get
            Return _RVD
        End Get
        Set(ByVal value As String)
            _RVD = value
        End Set
    End Property

    Property DC() As String
        Get
            Return _DC
        End Get
        Set(ByVal value As String)
            _DC = value
        End Set
    End Property

#End Region


    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOK.Click
        ' Cleared first so that a complete entry lets the later Close go through; it is set back
        ' to True below if a field is blank.
        _FaltanDatos = False
        ' Only checks for empty text, so a space or a non-numeric entry is accepted.
        If tFIC.Text = "" Or tFDC.Text = "" Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Return
        End If

        Me.FIC = tFIC.Text
        Me.FDC = tFDC.Text


        ' Close raises Closing, which now sees the flag as False and lets the form close.
        Me.Close()
    End Sub

    Private Sub frmER_AHFD_CVC_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Applies to every close route, including the window's close button.
        If _FaltanDatos Then
            e.Cancel = True
        End If
    End Sub

End Class
