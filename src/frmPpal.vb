' Shows the articles of a scene's general supplier in a grid. Each article row is followed by its
' sub-item rows, and all rows are numbered consecutively. The constructor that takes a scene loads
' the item list; the form's Load event then calls CargarDatos. CargarDatos rebuilds the columns
' and hands the rows to AnyadirElementos, which tracks the current grid row through a shared ByRef
' counter.
Imports InsituUtils
Imports KD.SDK

Public Class frmPpal

    Public Property Escena As IxriVelExport

    Private _Proveedor
    ''' <summary>
    ''' Starts as an empty list, so the grid fill still works when no items are loaded.
    ''' </summary>
    Private _ListaItems = New List(Of Item)

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New(ByVal escena As IxriVelExport)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        _Escena = escena

        _Proveedor = _Escena.ProveedorGeneral

        ' The item list is loaded only when the scene has a general supplier; otherwise
        ' _ListaItems stays empty.
        If Not IsNothing(_Proveedor) Then
            _ListaItems = _Escena.ArticulosPorProveedor(_Proveedor.Identificador)
        End If
    End Sub

    Private Sub frmPpal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CargarDatos()
    End Sub

    Private Sub CargarDatos()

        dgvArticulos.Rows.Clear()
        ' Clearing rows and columns first lets the later row indexing start at 0 and keeps a
        ' reload from duplicating columns.
        dgvArticulos.Columns.Clear()

        dgvArticulos.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        dgvArticulos.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        With dgvArticulos
            ' Columnas
            .Columns.Add("numero", "Nº")
            .Columns("numero").Width = 30

            .Columns.Add("referencia", "Referencia")
            .Columns("referencia").Width = 100

            .Columns.Add("cantidad", "Cant.")
            .Columns("cantidad").Width = 35

            .Columns.Add("apertura", "S")
            .Columns("apertura").Width = 35

            .Columns.Add("ancho", "Ancho")
            .Columns("ancho").Width = 50

            .Columns.Add("descripcion", "Descripción")
            .Columns("descripcion").Width = 500

            .Columns.Add("puntos", "PUNTOS")
            .Columns("puntos").Width = 80

            Dim lineaActual As Integer = 0

            ' lineaActual starts at 0 to match the freshly cleared grid; the fill routine advances
            ' it by ByRef as rows are added.
            AnyadirElementos(dgvArticulos, _ListaItems, lineaActual)


#Region "ALINEAMIENTO"

            ' Numero
            .Columns("numero").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter

            ' Referencia
            .Columns("referencia").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft

            ' Cantidad
            .Columns("cantidad").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter

            ' Apertura
            .Columns("apertura").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter

            ' Ancho
            .Columns("ancho").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter

            ' Descripcion
            .Columns("descripcion").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopLeft

            ' Puntos
            .Columns("puntos").DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight

#End Region

        End With


    End Sub

    Private Sub AnyadirElementos(ByVal dgvArticulos As DataGridView, ByVal articulosAux As List(Of Item), ByRef lineaActual As Integer)

        ' The main rows come from _ListaItems while the sub-items come from articulosAux; the only
        ' caller passes _ListaItems, so both refer to the same list. Each Rows.Add appends one
        ' row, and lineaActual must point at that new row.
        For i As Integer = 0 To _ListaItems.Count - 1

            With dgvArticulos
                .Rows.Add()

                .Item("numero", lineaActual).Value = lineaActual + 1
                .Item("referencia", lineaActual).Value = _ListaItems.Item(i).ReferenciaClave
                .Item("cantidad", lineaActual).Value = _ListaItems.Item(i).Cantidad
                .Item("apertura", lineaActual).Value = _ListaItems.Item(i).Apertura
                .Item("ancho", lineaActual).Value = _ListaItems.Item(i).Ancho
                .Item("descripcion", lineaActual).Value = _ListaItems.Item(i).Descripcion
                .Item("puntos", lineaActual).Value = _ListaItems.Item(i).Puntos

                ' Hago que procese los subItems

                For j = 0 To articulosAux(i).SubItems.Count - 1

                    .Rows.Add()

                    ' The counter moves to the new sub-item row before it is filled, so an article
                    ' with two sub-items fills rows 0, 1 and 2, numbered 1 to 3.
                    lineaActual = lineaActual + 1

                    .Item("numero", lineaActual).Value = lineaActual + 1
                    ' Sub-item references are cut at their first "-" (for example "ABC-12" shows
                    ' as "ABC"), while main article references are shown whole.
                    .Item("referencia", lineaActual).Value = GlobalesVariables.FormatearArticleCode(articulosAux(i).SubItems(j).ReferenciaClave, "-")
                    .Item("cantidad", lineaActual).Value = articulosAux(i).SubItems(j).Cantidad
                    .Item("apertura", lineaActual).Value = articulosAux(i).SubItems(j).Apertura
                    .Item("ancho", lineaActual).Value = articulosAux(i).SubItems(j).Ancho
                    .Item("descripcion", lineaActual).Value = articulosAux(i).SubItems(j).Descripcion
                    .Item("puntos", lineaActual).Value = articulosAux(i).SubItems(j).Puntos

                Next

                ' Moves past the last row written for this article, so the next article starts on
                ' the row that the next Rows.Add creates; continuing the earlier example, the next
                ' article goes in row 3.
                lineaActual = lineaActual + 1

            End With

        Next

    End Sub

End Class
