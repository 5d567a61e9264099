' Dialog that takes a reference key and width, height and depth strings, shows them on load, and
' hands the user's entries back through public properties. The constructor seeds the properties,
' Load copies them into the text boxes, and OK reads AC, FC and D back before closing. The form
' will not close until OK succeeds.
Imports System.ComponentModel

Public Class frmER_AHFD_CVI

    Private _FI As String
    Private _FD As String

    Public Property Ancho As String
    Public Property H As String
    Public Property Fondo As String
    Public Property AI As String
    Public Property AD As String
    Public Property FI As String
        Get
            Return _FI
        End Get
        Set(value As String)
            Dim medida As String = value
            ' Val reads the leading number, so "650" gives "580", while "600", "abc" or "" give
            ' "330".
            Select Case Val(value)
                Case Is > 600
                    medida = "580"
                Case Else
                    medida = "330"
            End Select
            _FI = medida
        End Set
    End Property
    Public Property FD As String
        Get
            Return _FD
        End Get
        Set(value As String)
            Dim medida As String = value
            Select Case Val(value)
                Case Is > 600
                    medida = "580"
                Case Else
                    medida = "330"
            End Select
            _FD = medida
        End Set
    End Property
    Public Property AG As String
    Public Property AC As String
    Public Property FC As String
    Public Property RI As String
    Public Property RD As String
    Public Property DC As String
    Public Property D As String

    Private _refClave As String
    Private _FaltanDatos As Boolean = True

    Sub New(ByVal refClave As String, ByVal ancho As String, ByVal alto As String, ByVal fondo As String)
        InitializeComponent()
        _refClave = refClave
        Me.AI = ancho
        ' AD is filled from the depth argument, not the width.
        Me.AD = fondo
        Me.H = alto
        ' FI and FD go through their setters, so a width of "700" stores "580".
        Me.FI = ancho
        Me.FD = ancho
        Me.RI = ancho
        Me.RD = ancho
    End Sub

    Private Sub frmER_AHFD_CVI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbReferencia.Text = _refClave
        tAI.Text = AI
        tAD.Text = AD
        tH.Text = H
        tFI.Text = FI
        tFD.Text = FD
    End Sub

    Private Sub bOK_Click(sender As Object, e As EventArgs) Handles bOK.Click

        _FaltanDatos = False
        ' Only AC and FC are required; D may stay empty.
        If (tAC.Text = "" Or tFC.Text = "") Then
            _FaltanDatos = True
            MessageBox.Show("Falta introducir algún parámetro.", "Error")
            Exit Sub
        End If
        AC = tAC.Text
        FC = tFC.Text

        D = tD.Text

        Me.Close()
    End Sub

    Private Sub frmER_AHFD_CVI_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' _FaltanDatos starts True, so any close, including the title-bar button, is cancelled
        ' until OK passes validation.
        If _FaltanDatos Then e.Cancel = True
    End Sub
End Class
