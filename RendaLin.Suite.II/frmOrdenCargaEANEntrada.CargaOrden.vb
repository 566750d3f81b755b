' Lists rented-out EAN load-order lines, shows how many units are still out, and moves a scanned
' barcode's stock from its source warehouse to the delegation warehouse chosen in
' slueAlmaDelegacion. All three routines filter OrdenesCargaEAN on numSalidas>0 and narrow the
' rows by the shared sNumPedido field: if it is set, only that order's rows are used; if it is
' empty, other flags decide which rows count. CargarOrdenAlquilada binds the grid through
' objDesignerGridBand and uses the bPrimeraVezAlq flag to tell its first call from later ones.
' TraspasarCodigoAuto reads txtCodBarras and may write txtCantidad, then issues several stock
' UPDATEs in a fixed order against per-warehouse tables whose names are built from the warehouse
' code.
Imports System.Data.SqlClient
Imports Funciones
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Columns

Partial Public Class frmOrdenCargaEANEntrada
    Inherits DevExpress.XtraEditors.XtraForm

#Region "VARIABLES GLOBALES"
#End Region
#Region "METODOS Y FUNCIONES"
    Private Sub CargarOrdenAlquilada()
        Dim GridLay As New DiseñoGrid
        Dim SqlMas As String
        Dim Dt As DataTable
        Dim Ds As New DataSet
        Dim sWhere As String

        ' When bNoCargarOrden is set, the routine does nothing and the grid keeps its current
        ' contents.
        If bNoCargarOrden = True Then Exit Sub
        ' Quotes in the order number are doubled before being placed in the SQL text, so O'12
        ' becomes 'O''12'. With no order, only lines that are neither sub-rented nor confirmed are
        ' listed.
        If sNumPedido <> "" Then sWhere = " AND OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' " Else sWhere = " AND OrdenesCargaEAN.bolSubAlquiler=0 AND OrdenesCargaEAN.bolConfirCantLaser=0 "
        SqlMas = "SELECT  OrdenesCargaEAN.bolAvisoEnvioSat, OrdenesCargaEAN.bolSubAlquiler," _
      & " OrdenesCargaEAN.numID," _
      & " OrdenesCargaEAN.strNumPedido, " _
        & "OrdenesCargaEAN.numCdAlmacen," _
      & " OrdenesCargaEAN.strReferencia," _
      & " OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numCantidad," _
      & " OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, OrdenesCargaEAN.bolConfirCantLaser," _
      & " OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.bAñadido," _
      & " OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.bolRevision," _
      & " OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.strIdOperario," _
      & " PedClientes.strObserva, PedClientes.strNomCliente, PedClientes.numIdEvento," _
      & " Articulos_Ean.strNumSerie" _
      & " FROM OrdenesCargaEAN LEFT OUTER JOIN" _
      & " Articulos_Ean ON OrdenesCargaEAN.strEan = Articulos_Ean.strEan LEFT OUTER JOIN" _
      & " PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido" _
      & " WHERE OrdenesCargaEAN.numSalidas>0 " & sWhere _
      & "  ORDER BY OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strEan DESC"
        GridLay.sDatosGridView = {{"Nº Pedido", "strNumPedido", "95", "Texto"}, {"F. Carga", "fecFechaCarga", "85", "Fecha"}, {"Hora", "Hora", "80", "Hora"}, {"Usuario", "strIdOperario", "90", "Texto"}, {"Articulo SubAlquilado", "bolSubAlquiler", "80", "CheckBox"}, {" ", "imgDevolSubAlquiler", "25", "Object"}, {"Envío S.A.T.", "bolAvisoEnvioSat", "93", "CheckBox"}, {" ", "imgAñadir", "25", "Object"}, {"Referencia", "strReferencia", "95", "Texto"}, {"Descripción", "strDescripcion", "210", "Memo"}, {"Articulo Añadido", "bAñadido", "121", "CheckBox"}, {"Confirmar Cantidad", "bolConfirCantLaser", "135", "CheckBox"}, {"Código Barras", "strEan", "106", "Memo"}, {"Nº Serie", "strNumSerie", "120", "Memo"}, {"Alquiladas", "numSalidas", "100", "Entero"}, {"Revisión", "bolRevision", "100", "CheckBox"}, {" ", "imgEliminarEan", "25", "Object"}, {" ", "imgOrdenRepa", "25", "Object"}, {"Evento", "strObserva", "187", "Texto"}, {"Cliente", "strNomCliente", "273", "Texto"}, {"Lote", "strLote", "80", "Texto"}, {"Almacen", "numCdAlmacen", "120", "Entero"}, {"Nº Evento", "numIdEvento", "120", "Entero"}, {"ID", "numID", "80", "Entero"}}
        ' CrearColumnasGrid builds the columns from the layout array and runs SqlMas, and its
        ' result becomes the grid's data source; bPrimeraVezAlq is passed through so it can tell a
        ' first build from a reload.
        GridAlquilado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlquilado, GridAlquiladoView, "", GridLay.sDatosGridView, "", "OrdenesCargaEAN", SqlMas, True, bPrimeraVezAlq)
        SqlMas = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Turns numCdAlmacen into a lookup column that shows strNomAlmacen from Almacenes while
        ' storing the code.
        objDesignerGridBand.LlenarSlueEnGrid(SqlMas, GridAlquiladoView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")
        GridAlquiladoView.Columns("numID").Visible = False
        GridAlquiladoView.Columns("numIdEvento").Visible = False
        GridAlquiladoView.Columns("bolSubAlquiler").Visible = False
        If bPrimeraVezAlq = False Then objBuscarGrid.CargaConfiguracionPosicionColGrid(GridAlquilado, GridAlquiladoView)
        If sNumPedido <> "" Then
            ' For a single order, the event notes and client name come straight from PedClientes,
            ' not from the grid rows.
            memObservaciones.Text = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", sNumPedido, NumTipoDato.Texto, NumTipoDato.Texto)
            lblCliente.Text = "     " & objFunciones.Vinculo("PedClientes", "strNomCliente", "strNumPedido", sNumPedido, NumTipoDato.Texto, NumTipoDato.Texto)
        Else
            ' Without an order, the query has already filtered to bolConfirCantLaser=0, so the
            ' confirm and sub-rental return columns are hidden.
            GridAlquiladoView.Columns("bolConfirCantLaser").Visible = False
            GridAlquiladoView.Columns("imgDevolSubAlquiler").Visible = False
        End If
        bPrimeraVezAlq = True
    End Sub

    Private Sub FaltanPorleer()
        Dim SqlSat As String 'Variable String
        Dim DtSat As DataTable
        Dim DrSat As DataRow 'Datarow
        Dim sWhere As String
        If sNumPedido <> "" Then sWhere = " WHERE OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' AND OrdenesCargaEAN.numSalidas>0" Else sWhere = " WHERE OrdenesCargaEAN.numSalidas>0 AND bolConfirCantLaser=0 "
        ' SUM adds up all outstanding units, not rows: two lines with numSalidas 3 and 2 give
        ' nFaltan 5.
        SqlSat = "SELECT SUM(numSalidas) AS nFaltan FROM OrdenesCargaEAN " & sWhere
        DtSat = objFunciones.LlenarDataTable(SqlSat)
        ' An aggregate query returns one row even when nothing matches, so this check passes and
        ' nFaltan is NULL in that case.
        If DtSat.Rows.Count > 0 Then
            DrSat = DtSat.Rows(0)
            ' The panel is shown only when a positive count remains; NULL or 0 hides it.
            If objFunciones.QuitarNuloN(DrSat("nFaltan")) > 0 Then
                VisorDevol.Text = DrSat("nFaltan")
                PanelVisorSalir.Visible = True
            Else
                PanelVisorSalir.Visible = False
            End If
        End If

    End Sub
    Private Sub TraspasarCodigoAuto(ByVal AlmacenOrigen As Integer, ByVal sReferencia As String, ByVal sDescripcion As String, ByVal nCanti As Integer, ByVal bPorCantidad As Boolean)
        Dim Sql As String
        Dim Dt As DataTable
        Dim Dr As DataRow
        Dim sWhere As String
        Dim sDelOpe As String

        If sNumPedido <> "" Then sWhere = " AND OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' "
        Sql = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numSalidas>0 " & sWhere
        Dt = objFunciones.LlenarDataTable(Sql)
        ' The barcode must have an outstanding line, within the current order if one is set, or
        ' nothing is changed.
        If Dt.Rows.Count = 0 Then Call objMsgBoxVoz.Show("Este Código de Barras no está Alquilado") : Exit Sub
        objMsgBoxVoz.AlertaSonoraTraspaso()
        ' A count of 0 is treated as one unit, so accepting without a quantity moves 1.
        If nCanti = 0 Then nCanti = 1 'Cuando aceptamos sin cantidad
        Dim sNomDelOri As String

        sNomDelOri = objFunciones.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", AlmacenOrigen, NumTipoDato.Numero, NumTipoDato.Texto)

        'Buscar Almacenes antes de Cambiar
        objFunciones.AltaAlmacen(slueAlmaDelegacion.EditValue, sReferencia) 'Coloca Stock de Almacen si no Existe....Fdo.2014.07.02
        ' The incident is recorded before any stock is changed, so it is logged even if a later
        ' UPDATE fails.
        Dim sObse As String = "Traspaso del Código de Barras " & txtCodBarras.Text & " del Almacen: " & sNomDelOri & " al Almacen: " & slueAlmaDelegacion.Text & " (" & sReferencia & " " & sDescripcion & ")" _
          & vbCrLf & "Proceso Realizado Desde la Delegación de: " & slueAlmaDelegacion.Text & " En el Proceso de Devolución de Material"
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase("TRASPASO EANS"), sReferencia, sObse)

        If bPorCantidad = False Then
            ' In per-unit mode, the EAN row itself is reassigned to the destination warehouse, but
            ' only if it is still in AlmacenOrigen.
            Sql = "UPDATE Articulos_Ean SET numCdAlmacen=" & slueAlmaDelegacion.EditValue & " " _
          & " WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numCdAlmacen=" & AlmacenOrigen
            objFunciones.ExecuteSql(Sql)
        End If

        If bPorCantidad = True Then
            If sNumPedido <> "" Then sWhere = " AND OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' "
            Sql = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' AND numSalidas>0 " & sWhere
            Dt = objFunciones.LlenarDataTable(Sql)
            ' In quantity mode, the outstanding numSalidas replaces nCanti and is shown in
            ' txtCantidad, but only when exactly one line matches; with several matching lines,
            ' the passed count is kept.
            If Dt.Rows.Count = 1 Then
                Dr = Dt.Rows(0)
                txtCantidad.EditValue = Dr("numSalidas")
                nCanti = Dr("numSalidas")
            End If
        End If
        'Si el Art. esta alquilado NO Retiramos Stock sino que: 
        '1º Anyadimos Stock a la Del Destino
        '2º Repogemos Stock el Almacen Original
        '3º Lo Quitamos en el Almacen Original
        Sql = "UPDATE Almacen" & AlmacenOrigen & " SET numAlquiladasVen=numAlquiladasVen-" & nCanti & "," _
          & " numStock=numStock-" & nCanti _
          & " WHERE IdArticulo='" & Replace(sReferencia, "'", "''") & "'"
        objFunciones.ExecuteSql(Sql)
        Sql = "UPDATE Articulos_Ean SET numStock=numStock-" & nCanti _
          & " WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "' AND numCdAlmacen=" & AlmacenOrigen
        objFunciones.ExecuteSql(Sql)
        ' nDisponibleEans is recalculated after the decrement above, so it reflects the reduced
        ' stock of the source warehouse.
        Sql = "UPDATE Almacen" & AlmacenOrigen & " SET nDisponibleEans = numStock - numAlquiladasVen - nReparaciones - nAgendaPend - numEnRevision WHERE IdArticulo='" & Replace(sReferencia, "'", "''") & "'"
        objFunciones.ExecuteSql(Sql)
        ' The destination EAN totals go up by the same nCanti that was taken from the source, so
        ' the total across the two warehouses stays the same.
        Sql = "UPDATE Articulos_Ean SET numStock=numStock+" & nCanti _
        & " WHERE strReferencia='" & Replace(sReferencia, "'", "''") & "' AND numCdAlmacen=" & slueAlmaDelegacion.EditValue
        objFunciones.ExecuteSql(Sql)
        ' The destination warehouse table receives the units both as stock and as rented-out,
        ' mirroring the source decrement.
        Sql = "UPDATE Almacen" & slueAlmaDelegacion.EditValue _
          & " SET numAlquiladasVen=numAlquiladasVen+(" & objFunciones.PuntosXComas(nCanti) & ")," _
          & " numStock=numStock+(" & objFunciones.PuntosXComas(nCanti) & ")" _
          & " WHERE IdArticulo='" & Replace(sReferencia, "'", "''") & "'"
        objFunciones.ExecuteSql(Sql)

    End Sub

#End Region

End Class
