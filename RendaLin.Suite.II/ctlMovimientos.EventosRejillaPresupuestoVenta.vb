' Builds and runs the sales quotes view of the movements control, and relays the main banded
' grid's events to the control's own events so the host can react to them. PresupuestoV sets the
' shared ssTipoComprasVentas and sTipoDoc fields, which the CellValueChanged handler later reads
' to pick the header table it updates. It loads quote lines into BandedGridView1. When the links
' button is lit, it also loads linked order, delivery note and invoice lines into nested views,
' chained through DataSet relations on line id columns. Both toggle buttons count as on only when
' their BackColor is LimeGreen.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub BandedGridView1_CustomDrawColumnHeader(sender As Object, e As ColumnHeaderCustomDrawEventArgs) Handles BandedGridView1.CustomDrawColumnHeader

        ' Header painting is left entirely to the host's handler; nothing is drawn here.
        RaiseEvent EventoCustomDrawColumnHeader(sender, e)

    End Sub

    Private Sub BandedGridView1_RowClick(sender As Object, e As RowClickEventArgs) Handles BandedGridView1.RowClick

        RaiseEvent EventoRowClick(sender, e)

    End Sub

    Private Sub BandedGridView1_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView1.DoubleClick

        RaiseEvent EventoDobleClick()

    End Sub

    Private Sub BandedGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles BandedGridView1.KeyDown

        RaiseEvent EventoKeyDown(sender, e)

    End Sub

    ''' <summary>
    ''' Fires while the user edits a cell, before the value is posted, and sends keystrokes so some
    ''' editors commit their value at once.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanging

        ' Skipped when the auto filter row is visible, so no Enter or Tab keystrokes are pushed
        ' into a filter cell being typed.
        If BandedGridView1.OptionsView.ShowAutoFilterRow = False Then

            ' A column with no repository editor makes ColumnEdit Nothing, so the access throws;
            ' the empty Catch lets the type check below still run.
            Try

                If BandedGridView1.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then

                    ' SendKeys queues the keystroke to the window with focus, so Enter reaches the
                    ' open lookup editor and closes it with the chosen value.
                    SendKeys.Send("{ENTER}")

                End If

            Catch ex As Exception

            End Try

            Try

                ' Compares the column's Type object with the runtime types. Any other type, for
                ' example String, gets no keystroke.
                Select Case e.Column.ColumnType

                    Case Type.GetType("System.DateTime")

                        SendKeys.Send("{ENTER}")

                    Case Type.GetType("System.Boolean")

                        ' A check box edit is committed by moving to the next cell rather than by
                        ' pressing Enter.
                        SendKeys.Send("{TAB}")

                End Select

            Catch ex As Exception

            End Try

        End If


    End Sub

    ''' <summary>
    ''' Writes the reminder order value straight to the database as soon as the cell changes,
    ''' without waiting for a save.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged

        If e.Column.FieldName = "numOrdenAvisosAlq" Then

            ' Only the sales side is handled; on the purchases side the edit stays in the grid
            ' only.
            If ssTipoComprasVentas = "Ventas" Then

                ' sTipoDoc chooses the header table and its key column. For example, "Pedidos"
                ' updates PedClientes using the row's strNumPedido. Any other value writes
                ' nothing.
                Select Case sTipoDoc

                    Case "Presupuestos"

                        ' PuntosXComas formats the value for the SQL text; an empty cell gives 0.
                        objFunciones.ExecuteSql("UPDATE PreClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), False) & " WHERE strNumPresupuesto='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto")), "'", "''") & "'")

                    Case "Pedidos"

                        ' Replace doubles single quotes inside the key, so a number such as A'1
                        ' becomes the SQL literal 'A''1'.
                        objFunciones.ExecuteSql("UPDATE PedClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), False) & " WHERE strNumPedido='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido")), "'", "''") & "'")

                    Case "Albaranes"

                        objFunciones.ExecuteSql("UPDATE AlbClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), False) & " WHERE strNumAlbaran='" & Replace(Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran")), "'", "''") & "'")

                End Select

            End If

        End If

    End Sub

    Private Sub BandedGridView1_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles BandedGridView1.FocusedRowChanged

        RaiseEvent EventoFocusedRowChanged(sender, e)

    End Sub

    ''' <summary>
    ''' Rebuilds the whole quotes view from the database each time it is called. Call it again after
    ''' toggling either button to apply the change.
    ''' </summary>
    Public Sub PresupuestoV()
        Dim ds As New DataSet()

        Dim bandDesigner As New DiseñoGrid

        Dim ssWhere As String = ""
        Dim ssFecha As String = ""

        Dim dt As DataTable
        Dim dtCab As DataTable

        ' Lets pending UI messages run before the blocking queries below.
        Application.DoEvents()

        ' These two fields drive the table choice in CellValueChanged, so they must be set before
        ' the grid can be edited.
        ssTipoComprasVentas = "Ventas"

        sTipoDoc = "Presupuestos"

        ' bandDesigner is reused for each level; each MovimientosGrid call replaces the previous
        ' layout.
        bandDesigner = MovimientosGrid("Presupuesto", "strNumPresupuesto", "numCdCliente", "strNomCliente", "numPrecio")

        ' Creates the master view's columns before any data is bound.
        objDesignerGridBand.CrearColumnasBandedGridView(GridControl, BandedGridView1, "Articulos", bandDesigner.sDatosGridView, "Articulos", "ConPreClientes")

        ' Header fields are joined onto each quote line. sFiltro is appended after the join and is
        ' expected to begin with WHERE when it is not empty.
        ssFecha = "SELECT PreClientes.strObserva, PreClientes.strNomCliente, ConPreClientes.strNumPresupuesto, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCdAlmacen, ConPreClientes.numDto, ConPreClientes.numCantidad, ConPreClientes.numServidas, ConPreClientes.numImporte, ConPreClientes.numPrecio, ConPreClientes.nIdConPreCliente, PreClientes.fecFecha, PreClientes.numCdCliente, ConPreClientes.numDiasAlq, ConPreClientes.numCoeficiente, ConPreClientes.fecFechaInicio, ConPreClientes.fecFechaFin, ConPreClientes.strGrupoRef, " & vbCrLf & "               ConPreClientes.strSubGrupoRef FROM ConPreClientes INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto"

        If cmdSoloPend.Appearance.BackColor = Color.LimeGreen Then

            ' With an empty sFiltro the pending condition opens the WHERE clause. With sFiltro "
            ' WHERE PreClientes.numCdCliente=5", it is chained with AND instead.
            If sFiltro = "" Then

                ssWhere = " WHERE ConPreClientes.numCantidad<>ConPreClientes.numServidas "

            Else

                ssWhere = " AND ConPreClientes.numCantidad<>ConPreClientes.numServidas "

            End If

        End If

        ' Line order is filter, then the pending condition, then sorting.
        ssFecha = ssFecha & sFiltro & ssWhere & " ORDER BY ConPreClientes.strReferencia"

        GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("ConPreClientes", ssFecha)

        ' DataSource is read back as a DataTable so the same table can become the parent in ds.
        dtCab = GridControl.DataSource

        ds.Tables.Add(dtCab)

        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then

            ' Runs before any IniCtlDoc table or column name is read below, since every linked
            ' query is built from those names.
            CargarConfiVinculosClientes()

            ' --- Pedidos ---

            ssFecha = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " & IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & IniCtlDoc.sTablaConPed & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " & IniCtlDoc.sTablaConPed & ".numImporte, " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " & IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPed & ".numDiasAlq," & IniCtlDoc.sTablaConPed & ".numCoeficiente, " & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,   " & IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre &
                " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "

            bandDesigner = MovimientosGrid("Pedido", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            ' Unlike the master view, this call returns the loaded table; that table is added to
            ' ds as the second level.
            dt = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView2, "Referencias", bandDesigner.sDatosGridView, "Pedidos Vinculados", IniCtlDoc.sTablaConPed, ssFecha, False, False, False, False, False, Nothing)

            ds.Tables.Add(dt)

            ssFecha = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

            ' Shows the warehouse code in the nested view through a lookup of Almacenes names.
            objDesignerGridBand.LlenarSlueEnGrid(ssFecha, BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            ' Links each quote line to its order lines on sIdLineaPre. The False argument creates
            ' no constraints, so an order line whose quote line was filtered out raises no error.
            ds.Relations.Add("Level2", ds.Tables(dtCab.TableName).Columns(IniCtlDoc.sIdLineaPre), ds.Tables(dt.TableName).Columns(IniCtlDoc.sIdLineaPre), False)

            ' --- Albaranes ---

            ssFecha = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " & IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " & IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed &
                " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "

            bandDesigner = MovimientosGrid("Albarán", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            Dim dtAlb As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView3, "Referencias", bandDesigner.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, ssFecha, False, False, False, False, False, Nothing)

            ds.Tables.Add(dtAlb)

            ' Order line id to delivery note lines. The chain is therefore quote line, then order
            ' line, then delivery note line.
            ds.Relations.Add("Level3", ds.Tables(dt.TableName).Columns(IniCtlDoc.sIdLineaPed), ds.Tables(dtAlb.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

            ssFecha = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

            objDesignerGridBand.LlenarSlueEnGrid(ssFecha, BandedGridView3, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            ' --- Facturas ---

            ssFecha = "SELECT " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConFac & ".strNumFactura, " & IniCtlDoc.sTablaConFac & ".strReferencia, " & IniCtlDoc.sTablaConFac & ".strDescripcion, " & IniCtlDoc.sTablaConFac & ".numCdAlmacen, " & IniCtlDoc.sTablaConFac & ".numDto, " & IniCtlDoc.sTablaConFac & ".numCantidad, " & IniCtlDoc.sTablaConFac & ".numServidas, " & IniCtlDoc.sTablaConFac & ".numImporte, " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaFac & ", " & IniCtlDoc.sTablaFac & ".fecFecha, " & IniCtlDoc.sTablaFac & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConFac & ".numDiasAlq," & IniCtlDoc.sTablaConFac & ".numCoeficiente, " & IniCtlDoc.sTablaConFac & ".fecFechaInicio, " & IniCtlDoc.sTablaConFac & ".fecFechaFin,   " & IniCtlDoc.sTablaConFac & ".strGrupoRef, " & IniCtlDoc.sTablaConFac & ".strSubGrupoRef," & IniCtlDoc.sTablaConFac & "." & IniCtlDoc.sIdLineaAlb &
                "  FROM " & IniCtlDoc.sTablaConFac & " INNER JOIN " & IniCtlDoc.sTablaFac & " ON " & IniCtlDoc.sTablaConFac & ".strNumFactura = " & IniCtlDoc.sTablaFac & ".strNumFactura "

            bandDesigner = MovimientosGrid("Factura", "strNumFactura", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            Dim dtFac As DataTable = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView4, "Referencias", bandDesigner.sDatosGridView, "Facturas Vinculadas", IniCtlDoc.sTablaConFac, ssFecha, False, False, False, False, False, Nothing)

            ds.Tables.Add(dtFac)

            ' Delivery note line id to invoice lines, the fourth and last level of the chain.
            ds.Relations.Add("Level4", ds.Tables(dtAlb.TableName).Columns(IniCtlDoc.sIdLineaAlb), ds.Tables(dtFac.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

            ssFecha = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"

            objDesignerGridBand.LlenarSlueEnGrid(ssFecha, BandedGridView4, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        End If

        ' Rebinds to the master table now that it sits in ds with its relations, so the grid can
        ' reach the child levels.
        GridControl.DataSource = dtCab

        cmdIncluirVinculos.Visible = True

        cmdSoloPend.Visible = True

        ' An empty result hides both the grid and the search panel instead of showing an empty
        ' grid.
        If BandedGridView1.RowCount = 0 Then

            GridControl.Visible = False

            scBuscar.Visible = False

        Else

            GridControl.Visible = True

            scBuscar.Visible = True

            BandedGridView1.OptionsView.ShowFooter = True

            ' Adds a footer total of numImporte, formatted as currency with two decimals.
            BandedGridView1.Columns("numImporte").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})

        End If

        ControlBotones(1)

    End Sub

End Class
