' Lets an operator review loaded goods by scanning barcodes against load-order lines
' (OrdenesCargaEAN) that still have units pending review, optionally limited to one order number
' in sNumPedido. Each accepted scan lowers numEnRevision on one order line and on the article's
' row in that line's per-warehouse table, where it also raises nDisponibleEans. After each scan
' the grid and the pending-units total are reloaded. A SqlDependency on OrdenesCargaEAN also
' refreshes the grid when the table changes from elsewhere. Each handler fires only once, so
' CrearDependencia must re-arm it on every activation and every refresh.
Imports DevExpress.Utils
Imports DevExpress.Utils.Animation
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGauges.Core.Model
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils.Controls
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraPrinting.Native
Imports Funciones

Public Class frmOrdenCargaEANRevision
    ''' <summary>
    ''' False until the first grid build finishes, and passed to CrearColumnasGrid, so only the
    ''' first call builds the grid as a first-time load.
    ''' </summary>
    Dim bPrimeraVezAlq As Boolean
    ''' <summary>
    ''' Order-number filter used by every query here; an empty value means lines of all orders are
    ''' shown and counted.
    ''' </summary>
    Public sNumPedido As String
    ''' <summary>
    ''' Holds the table from the latest live refresh, which becomes the grid's data source.
    ''' </summary>
    Dim dt As DataTable
    ''' <summary>
    ''' When True, the next RefrescaGrid call does nothing and clears the flag, so exactly one
    ''' refresh is skipped.
    ''' </summary>
    Dim bNoRefrescarGrid As Boolean
    ''' <summary>
    ''' The dependency currently armed; it is replaced on each CrearDependencia and cleared once it
    ''' fires.
    ''' </summary>
    Dim dep As SqlClient.SqlDependency = Nothing


    ''' <summary>
    ''' On every activation the grid is rebuilt, the change notification re-armed and the pending
    ''' total recounted. The focus then returns to the barcode box so the scanner can type straight
    ''' into it.
    ''' </summary>
    Private Sub frmOrdenCargaEANEntrada_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        CargarOrdenAlquilada()
        CrearDependencia()

        FaltanPorleer()

        Application.DoEvents()

        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' Fills the user lookup and selects the current user by default, sets up the grid's search
    ''' control, and attaches the grid colouring helper before the first activation loads the data.
    ''' </summary>
    Private Sub frmOrdenCargaEANEntrada_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)

        objBuscarGrid.InicializaControlBuscar(GridAlquilado, GridAlquiladoView, Me.Name, ctlBuscar, False)

        slueUsuario.EditValue = objFunciones.UsuarioNum

        Application.DoEvents()

        clsColorearRejilla = New clsEventosBANDEDGRID(GridAlquiladoView, False)

        txtCodBarras.Focus()

    End Sub
    ''' <summary>
    ''' The lines still in review, with the order's client and notes, for the grid's first load and its
    ''' live refresh.
    ''' </summary>
    Private Function SqlOrdenEnRevision() As String
        Dim sSqlPed As String = ""

        ' Single quotes in the order number are doubled so it stays a literal. With no order
        ' number, lines of every order still in review are returned.
        If sNumPedido <> "" Then
            sSqlPed = " AND OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' "
        End If

        ' Sorting by order and then barcode descending keeps each order's lines together in the
        ' grid.
        Return "SELECT OrdenesCargaEAN.numID, OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.numCdAlmacen, OrdenesCargaEAN.strReferencia, " &
               "OrdenesCargaEAN.strDescripcion, OrdenesCargaEAN.numCantidad, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, " &
               "OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.numEnRevision, " &
               "OrdenesCargaEAN.bolRevision, OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, OrdenesCargaEAN.strIdOperario, " &
               "PedClientes.strObserva, PedClientes.strNomCliente " &
               "FROM OrdenesCargaEAN LEFT OUTER JOIN PedClientes ON OrdenesCargaEAN.strNumPedido = PedClientes.strNumPedido " &
               "WHERE OrdenesCargaEAN.numEnRevision>0 " & sSqlPed & " " &
               "ORDER BY OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strEan DESC"
    End Function

    ''' <summary>
    ''' Rebuilds the grid from SqlOrdenEnRevision through the shared grid designer. The column table
    ''' has one row per grid column, each holding the caption, field name, width and editor type.
    ''' </summary>
    Private Sub CargarOrdenAlquilada()

        Dim Rg As DiseñoGrid
        Dim dtsGrid As New DataSet
        Dim dc As DataColumn
        Dim dr As DataRow
        Dim sSql As String

        sSql = SqlOrdenEnRevision()

        ' Bounds are inclusive, so this gives 16 columns (0 to 15) with 4 attributes each.
        ReDim Rg.sDatosGridView(15, 3)
        Rg.sDatosGridView(0, 0) = "Nº Pedido" : Rg.sDatosGridView(0, 1) = "strNumPedido" : Rg.sDatosGridView(0, 2) = "95" : Rg.sDatosGridView(0, 3) = "Texto"
        Rg.sDatosGridView(1, 0) = "Fecha Carga" : Rg.sDatosGridView(1, 1) = "fecFechaCarga" : Rg.sDatosGridView(1, 2) = "90" : Rg.sDatosGridView(1, 3) = "Fecha"
        Rg.sDatosGridView(2, 0) = "Hora" : Rg.sDatosGridView(2, 1) = "Hora" : Rg.sDatosGridView(2, 2) = "80" : Rg.sDatosGridView(2, 3) = "Hora"
        Rg.sDatosGridView(3, 0) = "Usuario" : Rg.sDatosGridView(3, 1) = "strIdOperario" : Rg.sDatosGridView(3, 2) = "90" : Rg.sDatosGridView(3, 3) = "Texto"
        Rg.sDatosGridView(4, 0) = "Almacen" : Rg.sDatosGridView(4, 1) = "numCdAlmacen" : Rg.sDatosGridView(4, 2) = "150" : Rg.sDatosGridView(4, 3) = "Entero"
        Rg.sDatosGridView(5, 0) = "Lote" : Rg.sDatosGridView(5, 1) = "strLote" : Rg.sDatosGridView(5, 2) = "90" : Rg.sDatosGridView(5, 3) = "Texto"
        Rg.sDatosGridView(6, 0) = "Referencia" : Rg.sDatosGridView(6, 1) = "strReferencia" : Rg.sDatosGridView(6, 2) = "95" : Rg.sDatosGridView(6, 3) = "Texto"
        Rg.sDatosGridView(7, 0) = "Descripción" : Rg.sDatosGridView(7, 1) = "strDescripcion" : Rg.sDatosGridView(7, 2) = "210" : Rg.sDatosGridView(7, 3) = "Memo"
        Rg.sDatosGridView(8, 0) = "Articulo Añadido" : Rg.sDatosGridView(8, 1) = "bAñadido" : Rg.sDatosGridView(8, 2) = "100" : Rg.sDatosGridView(8, 3) = "CheckBox"
        Rg.sDatosGridView(9, 0) = "Confirmar Cantidad" : Rg.sDatosGridView(9, 1) = "bolConfirCantLaser" : Rg.sDatosGridView(9, 2) = "100" : Rg.sDatosGridView(9, 3) = "CheckBox"
        Rg.sDatosGridView(10, 0) = "Código de Barras" : Rg.sDatosGridView(10, 1) = "strEan" : Rg.sDatosGridView(10, 2) = "100" : Rg.sDatosGridView(10, 3) = "Memo"
        Rg.sDatosGridView(11, 0) = "En Revisión" : Rg.sDatosGridView(11, 1) = "numEnRevision" : Rg.sDatosGridView(11, 2) = "90" : Rg.sDatosGridView(11, 3) = "Entero"
        Rg.sDatosGridView(12, 0) = "Revisión" : Rg.sDatosGridView(12, 1) = "bolRevision" : Rg.sDatosGridView(12, 2) = "90" : Rg.sDatosGridView(12, 3) = "CheckBox"
        Rg.sDatosGridView(13, 0) = "Cliente" : Rg.sDatosGridView(13, 1) = "strNomCliente" : Rg.sDatosGridView(13, 2) = "175" : Rg.sDatosGridView(13, 3) = "Texto"
        Rg.sDatosGridView(14, 0) = "Evento" : Rg.sDatosGridView(14, 1) = "strObserva" : Rg.sDatosGridView(14, 2) = "250" : Rg.sDatosGridView(14, 3) = "Texto"
        Rg.sDatosGridView(15, 0) = "ID" : Rg.sDatosGridView(15, 1) = "numID" : Rg.sDatosGridView(15, 2) = "80" : Rg.sDatosGridView(15, 3) = "Entero"

        GridAlquilado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridAlquilado, GridAlquiladoView, "", Rg.sDatosGridView, "", "OrdenesCargaEAN", sSql, True, bPrimeraVezAlq, False, False, False, Nothing)

        ' Set after the call so the first build runs with False and every later rebuild with True.
        bPrimeraVezAlq = True

        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Turns the warehouse column into a lookup that stores numCdAlmacen but shows the
        ' warehouse name from Almacenes.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridAlquiladoView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' The line ID is loaded with the data but hidden from the operator.
        GridAlquiladoView.Columns("numID").Visible = False

        GridAlquiladoView.ExpandAllGroups()

    End Sub
    ''' <summary>
    ''' Shows in VisorDevol the total units still pending review for the selected order, or across
    ''' all orders.
    ''' </summary>
    Private Sub FaltanPorleer()

        Dim sSql As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sSqlPed As String

        ' When sNumPedido is empty, sSqlPed stays Nothing, which concatenates as an empty string,
        ' so the sum covers the whole table.
        If sNumPedido <> "" Then
            sSqlPed = " WHERE OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' "
        End If


        ' SUM returns a single row even when nothing matches, with a NULL value, so the NULL is
        ' handled by QuitarNuloN rather than by the row check.
        sSql = "SELECT SUM(numEnRevision) AS nFaltan FROM OrdenesCargaEAN " & sSqlPed

        dt = objFunciones.LlenarDataTable(sSql)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            VisorDevol.Text = objFunciones.QuitarNuloN(dr.Item("nFaltan"))
        End If

    End Sub
    ''' <summary>
    ''' Processes one scan from txtCodBarras with the quantity in txtCantidad. It picks a matching
    ''' pending order line, lowers its pending count and the warehouse table's count, then reloads
    ''' the view. Every path that gets past the empty-barcode check ends by resetting the quantity
    ''' controls and clearing the barcode box.
    ''' </summary>
    Private Sub BuscarCodigoBarras()

        Dim sSql, sEan As String
        Dim nCant, nAlmacen As Integer
        Dim sIdArticulo As String
        Dim sAlmacen As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim bolConfirCantLaser As Boolean
        Dim sStrEan As String
        Dim sSqlPed As String
        Dim sObserva As String
        Dim bError As Boolean

        If txtCodBarras.Text = "" Then
            txtCodBarras.Focus()
            Exit Sub
        End If

        ' An empty or zero quantity is treated as one unit, so a plain scan counts once.
        If txtCantidad.Text = "" Then
            txtCantidad.EditValue = 1
        End If

        If sNumPedido <> "" Then
            sSqlPed = " AND OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' "
        End If

        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If

        'Leemos el [codigo de barras] que nos pasen

        sSql = "SELECT strReferencia, strDescripcion, strEan FROM Articulos_Ean WHERE strEan='" & Replace(txtCodBarras.Text, "'", "''") & "' "
        ' The barcode must exist in Articulos_Ean; otherwise the scan is rejected as an unknown
        ' code.
        dt = objFunciones.LlenarDataTable(sSql)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)

            sEan = txtCodBarras.Text

            If sEan <> "" Then

                nCant = txtCantidad.EditValue
                sStrEan = sEan

                ' sEan now holds the article reference, not the barcode; the barcode itself is
                ' kept in sStrEan.
                sEan = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", sEan, NumTipoDato.tstr, NumTipoDato.tstr, "")
                bolConfirCantLaser = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", sEan, NumTipoDato.tstr, NumTipoDato.tbool, "")

                ' Articles that do not need quantity confirmation must appear in OrdenesCargaEAN
                ' at all, in any order and with any pending count. Articles that do need it skip
                ' this check, and an unmatched one ends in Case Else below.
                If bolConfirCantLaser = False Then

                    sAlmacen = objFunciones.Vinculo("OrdenesCargaEAN", "strEan", "strEan", sStrEan, NumTipoDato.tstr, NumTipoDato.tstr, "")

                    If sAlmacen = "" Then
                        objMsgBoxVoz.Alerta("Este Código de Barras No está en Revisión", Nothing)
                        objMsgBoxVoz.AlertaSonoraError("")

                        lblAvisoRef.Visible = False
                        txtCantidad.Visible = False
                        lblCantidad.Visible = False
                        cmdCancel.Visible = False
                        txtCantidad.EditValue = 1
                        txtCodBarras.Text = ""
                        txtCodBarras.Focus()
                        Exit Sub
                    End If

                End If

                ' Only lines that still have units pending review, within the order filter if one
                ' is set, are candidates.
                sSql = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & Replace(sStrEan, "'", "''") & "' AND numEnRevision>0 " & sSqlPed

                dt = objFunciones.LlenarDataTable(sSql)

                ' The number of candidate lines chooses the path: one line, several lines, or
                ' none.
                Select Case dt.Rows.Count

                    Case = 1
                        dr = dt.Rows(0)

                        ' With one line, the quantity is capped at what is pending. For example, 5
                        ' scanned against 2 pending subtracts 2, so the count never goes below
                        ' zero.
                        nCant = txtCantidad.EditValue

                        If dr.Item("numEnRevision") < nCant Then
                            nCant = dr.Item("numEnRevision")
                        End If

                        ' The table name is built from the line's warehouse code, so each
                        ' warehouse has its own stock table. The amount pending review moves into
                        ' nDisponibleEans for that article.
                        sSql = "UPDATE Almacen" & dr.Item("numCdAlmacen") & " SET numEnRevision=numEnRevision-(" & objFunciones.PuntosXComas(nCant, False) & "), nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(nCant, False) &
                                ")  WHERE IdArticulo='" & TextoSql(dr.Item("strReferencia")) & "'"

                        objFunciones.ExecuteSql(sSql)

                        ' Matching on numID together with the other keys limits the decrement to
                        ' the exact line that was read.
                        sSql = "UPDATE OrdenesCargaEAN SET  numEnRevision=numEnRevision-(" & objFunciones.PuntosXComas(nCant, False) & ") " &
                               "WHERE strEan='" & TextoSql(dr.Item("strEan")) & "' AND  " &
                               "strReferencia='" & TextoSql(dr.Item("strReferencia")) & "' AND " &
                               "strNumPedido='" & TextoSql(dr.Item("strNumPedido")) & "' AND " &
                               "numID=" & dr.Item("numID") & " AND " &
                               "numCdAlmacen=" & dr.Item("numCdAlmacen")

                        objFunciones.ExecuteSql(sSql)

                        ' The grid and the pending total are reloaded right away instead of
                        ' waiting for the dependency notification.
                        CargarOrdenAlquilada()
                        FaltanPorleer()

                        sObserva = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", dr.Item("strNumPedido"), NumTipoDato.tstr, NumTipoDato.tstr, "")

                    Case > 1

                        ' With several lines, they are re-read with the largest pending count
                        ' first. The loop takes the first line that can absorb the whole quantity.
                        ' With pending counts 5 and 2, a quantity of 3 reduces the first line to
                        ' 2. A quantity of 6 fits neither line, so bError stays True and nothing
                        ' is changed.
                        sSql = "SELECT * FROM OrdenesCargaEAN WHERE strEan='" & Replace(sStrEan, "'", "''") & "' AND numEnRevision>0 " & sSqlPed & " ORDER BY numEnRevision DESC"
                        dt = objFunciones.LlenarDataTable(sSql)

                        If dt.Rows.Count > 0 Then

                            dr = dt.Rows(0)
                            ' Assumed to fail until a line that can absorb the quantity is found.
                            bError = True

                            For Each dr In dt.Rows

                                If dr.Item("numEnRevision") >= nCant Then
                                    bError = False

                                    sSql = "UPDATE Almacen" & dr.Item("numCdAlmacen") & " SET numEnRevision=numEnRevision-(" & objFunciones.PuntosXComas(nCant, False) & "), nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(nCant, False) &
                                        ")  WHERE IdArticulo='" & TextoSql(dr.Item("strReferencia")) & "'"

                                    objFunciones.ExecuteSql(sSql)

                                    sSql = "UPDATE OrdenesCargaEAN SET  numEnRevision=numEnRevision-(" & objFunciones.PuntosXComas(nCant, False) & ") " &
                                       "WHERE strEan='" & TextoSql(dr.Item("strEan")) & "' AND  " &
                                       "strReferencia='" & TextoSql(dr.Item("strReferencia")) & "' AND " &
                                       "strNumPedido='" & TextoSql(dr.Item("strNumPedido")) & "' AND " &
                                       "numID=" & dr.Item("numID") & " AND " &
                                       "numCdAlmacen=" & dr.Item("numCdAlmacen")

                                    objFunciones.ExecuteSql(sSql)

                                    CargarOrdenAlquilada()
                                    FaltanPorleer()

                                    ' Only one line is decremented per scan, even if several could
                                    ' absorb the quantity.
                                    Exit For

                                End If

                            Next

                        End If

                        If bError Then
                            objMsgBoxVoz.Alerta("La cantidad supera la pendiente de revisión", Nothing)
                            objMsgBoxVoz.AlertaSonoraError("")
                        End If

                        sObserva = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", dr.Item("strNumPedido"), NumTipoDato.tstr, NumTipoDato.tstr, "")

                    Case Else
                        objMsgBoxVoz.Alerta("Este Código de Barras No está en Revisión", Nothing)
                        objMsgBoxVoz.AlertaSonoraError("")
                        bError = True

                End Select

                ' The success sound plays only when no line was rejected. In the single-line case
                ' bError was never set, so it is always False there.
                If Not bError Then objMsgBoxVoz.AlertaSonoraOK("")

            End If

        Else

            objMsgBoxVoz.Alerta("Este Código de Barras No existe", Nothing)
            objMsgBoxVoz.AlertaSonoraError("")

        End If

        ' The quantity controls are hidden again and the quantity goes back to 1, ready for the
        ' next plain scan.
        lblAvisoRef.Visible = False
        txtCantidad.Visible = False
        lblCantidad.Visible = False
        cmdCancel.Visible = False
        txtCantidad.EditValue = 1
        txtCodBarras.Text = ""
        txtCodBarras.Focus()

    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can be placed inside a SQL literal. A DBNull or Nothing
    ''' value converts to an empty string.
    ''' </summary>
    Private Function TextoSql(ByVal valor As Object) As String
        Return Replace(Convert.ToString(valor), "'", "''")
    End Function

    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Quantities above 10000 are ignored, and the entry stays open for correction.
            If txtCantidad.EditValue > 10000 Then
                Exit Sub
            End If
            BuscarCodigoBarras()
        End If
    End Sub

    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown

        If e.KeyCode = Keys.Enter Then
            CodBarras()
        End If

    End Sub
    ''' <summary>
    ''' First step of a scan. Articles flagged bolConfirCantLaser open the quantity prompt and wait
    ''' for Enter in txtCantidad; any other article is processed at once with the default quantity.
    ''' When chkLotesAso is checked and the article is a lot, each barcode linked to it in
    ''' Lotes_Eans_Relacion is then processed as a separate scan.
    ''' </summary>
    Private Sub CodBarras()

        Dim sRef, sEan, sSql As String
        Dim bolConfirCantLaser, bolLote As Boolean
        Dim dr As DataRow
        Dim dt As DataTable

        If txtCodBarras.Text = "" Then
            txtCodBarras.Focus()
            Exit Sub
        End If

        sEan = txtCodBarras.Text

        sRef = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", txtCodBarras.Text, NumTipoDato.tstr, NumTipoDato.tstr, "")
        bolConfirCantLaser = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", sRef, NumTipoDato.tstr, NumTipoDato.tbool, "")

        If bolConfirCantLaser = True Then
            lblAvisoRef.Visible = True
            txtCantidad.Visible = True
            lblCantidad.Visible = True
            cmdCancel.Visible = True
            txtCantidad.Focus()
            Exit Sub
        End If

        ' For articles that need quantity confirmation this is reached only through
        ' txtCantidad_KeyDown, after the quantity has been entered.
        BuscarCodigoBarras()

        If chkLotesAso.Checked Then
            bolLote = objFunciones.Vinculo("Articulos", "bolLote", "strReferencia", sRef, NumTipoDato.tstr, NumTipoDato.tbool, "")

            If bolLote = True Then

                AbrirFrmEspere()

                ' The lot is looked up by the article reference resolved from the scanned barcode.
                sSql = "SELECT strEan FROM Lotes_Eans_Relacion WHERE strLote='" & Replace(sRef, "'", "''") & "'"
                dt = objFunciones.LlenarDataTable(sSql)

                If dt.Rows.Count > 0 Then
                    For Each dr In dt.Rows
                        ' BuscarCodigoBarras reads the barcode box and clears it afterwards, so
                        ' each linked barcode is written back into it before the call. The
                        ' quantity is reset to 1 after each call, so each linked barcode counts as
                        ' one unit.
                        txtCodBarras.Text = dr.Item("strEan")
                        BuscarCodigoBarras()
                        Application.DoEvents()
                    Next
                End If

                CerrarFrmEspere()

            End If
        End If

    End Sub
    ''' <summary>
    ''' Colours cells by value. numLeidos is green when it equals numCantidad and red otherwise.
    ''' Lot, added, quantity-confirmation and review flags each highlight their own cell. Numeric
    ''' zeros are hidden by drawing them in the background colour, and negative numbers are shown in
    ''' red.
    ''' </summary>
    Private Sub GridAlquiladoView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs)

        Dim view As GridView = TryCast(sender, GridView)

        If e.Column.FieldName = "numLeidos" Then
            If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numLeidos")) = objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "numCantidad")) Then
                e.Appearance.BackColor = Color.Green
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            Else
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If
        End If

        If objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strLote")) <> "" Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bAñadido")) = True Then
            If e.Column.FieldName = "bAñadido" Then
                e.Appearance.BackColor = Color.Gold
            End If
        End If

        If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bolConfirCantLaser")) = True Then
            If e.Column.FieldName = "bolConfirCantLaser" Then
                e.Appearance.BackColor = Color.Turquoise
            End If
        End If

        If objFunciones.QuitarNuloN(view.GetRowCellValue(e.RowHandle, "bolRevision")) = True Then
            If e.Column.FieldName = "bolRevision" Then
                e.Appearance.BackColor = Color.Orange
            End If
        End If

        Select Case (e.Column.ColumnType)
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")

                If e.Column.ColumnType <> Type.GetType("System.String") AndAlso Not IsDBNull(e.CellValue) Then
                    If e.CellValue = 0 Then
                        e.Appearance.ForeColor = e.Appearance.BackColor
                    End If

                    If e.CellValue < 0 Then
                        ' Under the Sharpness skin the background is also forced to white so the
                        ' red text stays readable.
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.BackColor = Color.White
                            e.Appearance.ForeColor = Color.Red
                        Else
                            e.Appearance.ForeColor = Color.Red
                        End If
                    End If
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Reloads the in-review lines into the grid while keeping the scroll position and the focused
    ''' row. The dependency is re-armed before the query so that changes made during the reload
    ''' still raise a notification.
    ''' </summary>
    Private Sub RefrescaGrid()
        If bNoRefrescarGrid Then
            bNoRefrescarGrid = False
            Exit Sub
        End If

        ProgressPanel1.Visible = True
        Application.DoEvents()


        Dim nAgr, nFoc As Integer
        Dim sSql As String

        ' Saved before the data source is replaced, because rebinding resets the view's scroll
        ' position and focus.
        nAgr = GridAlquiladoView.TopRowIndex
        nFoc = GridAlquiladoView.FocusedRowHandle

        GridAlquilado.BeginUpdate()

        CrearDependencia()

        sSql = SqlOrdenEnRevision()

        dt = objFunciones.LlenarDataTable(sSql)

        GridAlquilado.DataSource = dt

        Application.DoEvents()
        GridAlquiladoView.FocusedRowHandle = nFoc
        GridAlquiladoView.TopRowIndex = nAgr

        GridAlquilado.EndUpdate()

        GridAlquiladoView.ExpandAllGroups()

        ProgressPanel1.Visible = False
        Application.DoEvents()


    End Sub
    ''' <summary>
    ''' Arms a fresh query notification on OrdenesCargaEAN.numEnRevision and moves the handler to
    ''' it. The old subscription is removed first, so only one dependency at a time can trigger a
    ''' refresh.
    ''' </summary>
    Sub CrearDependencia()

        Dim sSql As String


        'Es OBLIGATORIO seleccionar la clave del Alias en el Select, si no, no se actualiza cuando hay cambios!!!! 
        sSql = "SELECT dbo.[OrdenesCargaEAN].numEnRevision  FROM dbo.[OrdenesCargaEAN] "

        If dep IsNot Nothing Then RemoveHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
        dep = ExecuteSqlConSqlDependency(sSql)
        AddHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL

    End Sub
    ''' <summary>
    ''' SqlDependency fires only once. This handler unhooks the dependency that fired and clears dep
    ''' when it is that one, so no further change is seen until CrearDependencia runs again.
    ''' </summary>
    Private Sub EventoRecibeDependenciaSQL(sender As Object, e As SqlClient.SqlNotificationEventArgs)

        ' A notification that arrives after dep has been cleared is ignored.
        If dep Is Nothing Then Exit Sub

        RemoveHandler DirectCast(sender, SqlClient.SqlDependency).OnChange, AddressOf EventoRecibeDependenciaSQL
        If dep Is sender Then dep = Nothing

        ' Notifications arrive on a background thread, so the refresh is marshalled to the grid's
        ' UI thread. If no invoke is required, no refresh is made here.
        If Me.InvokeRequired Then
            GridAlquilado.BeginInvoke(New MethodInvoker(AddressOf RefrescaGrid))
        End If

    End Sub

    Private Sub cmdSalir_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdSalir.ElementClick
        Me.Close()
    End Sub
    ''' <summary>
    ''' Abandons a pending quantity prompt: hides its controls and clears both boxes. The empty
    ''' quantity is read as 1 on the next scan.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        txtCantidad.Visible = False
        lblCantidad.Visible = False
        cmdCancel.Visible = False
        lblAvisoRef.Visible = False
        txtCodBarras.Text = ""
        txtCantidad.Text = ""
        txtCodBarras.Focus()
    End Sub
End Class
