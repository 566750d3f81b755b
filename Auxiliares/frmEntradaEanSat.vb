' Lists the barcodes flagged for a service notice and lets the user add or remove them by scanning
' or deleting. A scanned barcode is first looked up among OrdenesCargaEAN rows with numSalidas
' above zero, and only a single match sets bolAvisoEnvioSat to 1. Pressing Delete on a grid row
' clears that flag. Each change, and each activation of the form, ends in CargarAvisosEan, which
' rebuilds the grid from the database so it always matches the stored flags.
Imports Funciones
Public Class frmEntradaEanSat

    ''' <summary>
    ''' Starts False and is set True after the first grid build, so the first call to
    ''' CrearColumnasGrid gets False and every later refresh gets True.
    ''' </summary>
    Dim bPrimeraVezAlq As Boolean
    Public sNumPedido As String

    ''' <summary>
    ''' Reloads the grid on every activation, so changes made elsewhere show up when the user
    ''' returns to the form.
    ''' </summary>
    Private Sub frmEntradaEanSat_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Call CargarAvisosEan()
        txtCodBarras.Focus()
    End Sub

    Private Sub frmEntradaEanSat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call objFunciones.InicializaForm(Me, "")
        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' Loads only rows flagged with bolAvisoEnvioSat=1, ordered by order number and then by EAN
    ''' descending. The LEFT OUTER JOIN keeps rows that have no matching PedClientes record, leaving
    ''' their strObserva and strNomCliente empty.
    ''' </summary>
    Private Sub CargarAvisosEan()
        Dim sCampos As DiseñoGrid = Nothing

        Dim dsOrdenesCarga As New DataSet, sSql As String

        sSql = "SELECT OrdenesCargaEAN.memDescriAveriaSat, OrdenesCargaEAN.bolSubAlquiler, OrdenesCargaEAN.numID, " &
            "OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strReferencia, " &
            "OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numCantidad, OrdenesCargaEAN.strEan, " &
            "OrdenesCargaEAN.strLote, OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.numLeidos, " &
            "OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.bolRevision, " &
            "OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.strIdOperario, " &
            "PedClientes.strObserva, PedClientes.strNomCliente " &
            "FROM OrdenesCargaEAN " &
            "LEFT OUTER JOIN PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido " &
            "WHERE OrdenesCargaEAN.bolAvisoEnvioSat=1 ORDER BY OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strEan DESC"

        ' Each entry gives the column caption, the source field, the width in pixels and the
        ' display type.
        sCampos.sDatosGridView = {
                {"Nº Pedido", "strNumPedido", "95", "Texto"},
                {"Avería", "memDescriAveriaSat", "300", "Memo"},
                {"Código Barras", "strEan", "120", "Memo"},
                {"Descripción", "strDescripcion", "210", "Memo"},
                {"Evento", "strObserva", "290", "Texto"},
                {"F. Carga", "fecFechaCarga", "90", "Fecha"},
                {"Hora", "Hora", "80", "Hora"},
                {"Usuario", "strIdOperario", "90", "Texto"},
                {"Almacen", "numCdAlmacen", "100", "Entero"},
                {"Lote", "strLote", "90", "Texto"},
                {"Referencia", "strReferencia", "90", "Texto"},
                {"Alquiladas", "numSalidas", "100", "Entero"},
                {"Cliente", "strNomCliente", "175", "Texto"},
                {"ID", "numID", "80", "Entero"}
            }

        GridAlquilado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlquilado, GridAlquiladoView, "", sCampos.sDatosGridView, "", "OrdenesCargaEAN", sSql, True, bPrimeraVezAlq, False, False, False, Nothing)
        bPrimeraVezAlq = True

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Links the numCdAlmacen column to the Almacenes table, so the grid can show strNomAlmacen
        ' for each store code.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridAlquiladoView, "numCdAlmacen", "Almacen", 60,
                                                      "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        GridAlquiladoView.Columns("numID").Visible = False
        GridAlquiladoView.ExpandAllGroups()
    End Sub

    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown
        If e.KeyCode = Keys.Return Then

            ' An empty scan runs no query and only keeps the focus in the box.
            If txtCodBarras.Text = "" Then
                txtCodBarras.Focus()
                Exit Sub
            End If

            ' Single quotes are doubled so that a quote in the scan stays inside the SQL literal.
            ' For example, A'B becomes 'A''B'.
            Dim sSql As String = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") &
                                "' AND numSalidas>0 "
            Dim dtLeidos As DataTable = objFunciones.LlenarDataTable(sSql)
            ' The number of pending rows for this EAN decides the outcome: with none, nothing
            ' changes. With exactly one, the flag is set and the box is cleared.
            Select Case dtLeidos.Rows.Count
                Case 0
                    objMsgBoxVoz.Show("El Código de Barras no está Pendiente de Devolución o no existe", False, False, False, "", "")
                    Exit Sub
                Case 1
                    ' This marks the row with this EAN whose numSalidas is above 0.
                    sSql = "UPDATE OrdenesCargaEAN SET bolAvisoEnvioSat=1 WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") &
                          "' AND numSalidas>0"
                    objFunciones.ExecuteSql(sSql)
                    txtCodBarras.Text = ""
                    Call CargarAvisosEan()
                ' When more than one pending row shares the EAN, nothing is updated and the
                ' scanned text stays in the box.
                Case > 1
                    objMsgBoxVoz.Show("No se Permiten los ArticuloS de 'Confirmar Cantidad'", False, False, False, "", "")
            End Select
        End If
    End Sub

    Private Sub GridAlquiladoView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridAlquiladoView.KeyDown
        If e.KeyCode = Keys.Delete Then
            ' Clears the flag on every row that has the focused row's EAN, not only on the focused
            ' row, and then reloads the grid.
            Dim sSql As String = "UPDATE OrdenesCargaEAN SET bolAvisoEnvioSat=0 WHERE strEan='" &
                Replace(Convert.ToString(GridAlquiladoView.GetFocusedRowCellValue("strEan")), "'", "''") & "' "
            objFunciones.ExecuteSql(sSql)
            Call CargarAvisosEan()
        End If
    End Sub

End Class
