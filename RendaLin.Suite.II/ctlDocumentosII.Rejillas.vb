' Builds the document list grid for sales and purchase documents and writes some cell edits
' straight back to the database. Each of the six InicializaRejilla methods sets the shared fields
' ssTipoComprasVentas and sTipoDoc, lays out the banded view's columns and opens a few flag
' columns for editing. The CellValueChanged handler then reads those same two fields to pick the
' table and key column for its UPDATE, so an initializer must run before any edit reaches it.
' Focus changes are passed on to the host through EventoFocusedRowChanged.
Imports Funciones
Imports Funciones.clsDesignerGridBand
Imports Funciones.DiseñoGrid
Imports Funciones.STANDAR
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors

Partial Public Class ctlDocumentosII
    Inherits XtraUserControl

    ''' <summary>
    ''' Saves one edited cell per call with an UPDATE whose WHERE clause matches the row's document
    ''' number. Single quotes in that number are doubled so it stays a valid SQL literal; for
    ''' example A'1 becomes A''1.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        Dim ssCampo As String,
            ssSql As String

        ' Maps the document type to its key column; for example Pedidos gives strNumPedido. The
        ' archive and sent branches use this name both to read the row's number and in the WHERE
        ' clause.
        Select Case sTipoDoc

            Case "Presupuestos"
                ssCampo = "strNumPresupuesto"

            Case "Pedidos"
                ssCampo = "strNumPedido"

            Case "Albaranes"
                ssCampo = "strNumAlbaran"

            Case "Facturas"
                ssCampo = "strNumFactura"

        End Select

        ' The archive flag is written to the table named by the view's Tag, so the same statement
        ' serves both client and supplier tables.
        If e.Column.FieldName = "bolArchivado" Then
            If e.Value = True Then
                ssSql = "UPDATE " & BandedGridView1.Tag & " SET bolArchivado=1 WHERE " & ssCampo & "='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, ssCampo)).Replace("'", "''") & "'"
            Else
                ssSql = "UPDATE " & BandedGridView1.Tag & " SET bolArchivado=0 WHERE " & ssCampo & "='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, ssCampo)).Replace("'", "''") & "'"
            End If

            objFunciones.ExecuteSql(ssSql)

            ' The selected rows are removed from the view for a true value and for a false value
            ' alone. This acts on the selection, not on e.RowHandle, and the grid stops listing
            ' the row until it is reloaded.
            BandedGridView1.DeleteSelectedRows()
            BandedGridView1.UpdateCurrentRow()

        ElseIf e.Column.FieldName = "bolEnviado" Then
            ' Unlike archiving, a change to the sent flag leaves the row in the grid.
            If e.Value = True Then
                ssSql = "UPDATE " & BandedGridView1.Tag & " SET bolEnviado=1 WHERE " & ssCampo & "='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, ssCampo)).Replace("'", "''") & "'"
            Else
                ssSql = "UPDATE " & BandedGridView1.Tag & " SET bolEnviado=0 WHERE " & ssCampo & "='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, ssCampo)).Replace("'", "''") & "'"
            End If

            objFunciones.ExecuteSql(ssSql)

        ElseIf e.Column.FieldName = "numOrdenAvisosAlq" Then
                ' This handler saves the notice order only for sales quotes, orders and delivery
                ' notes; invoice and purchase edits of this column are not written here. The table
                ' names are fixed in each case instead of being taken from the Tag.
                If ssTipoComprasVentas = "Ventas" Then
                    Select Case sTipoDoc
                        Case "Presupuestos"
                            ' The numeric value goes through PuntosXComas with False and is placed
                            ' unquoted in the SQL text.
                            objFunciones.ExecuteSql("UPDATE PreClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), False) & " WHERE strNumPresupuesto='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto")).Replace("'", "''") & "'")

                        Case "Pedidos"
                            objFunciones.ExecuteSql("UPDATE PedClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), False) & " WHERE strNumPedido='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido")).Replace("'", "''") & "'")

                        Case "Albaranes"
                            objFunciones.ExecuteSql("UPDATE AlbClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), False) & " WHERE strNumAlbaran='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran")).Replace("'", "''") & "'")

                    End Select
                End If
            ElseIf e.Column.FieldName = "strInfo" Then
                ' Free-text info is saved for all four document types. Any value of
                ' ssTipoComprasVentas other than Ventas sends the update to the Proveedores
                ' tables.
                If ssTipoComprasVentas = "Ventas" Then
                    Select Case sTipoDoc
                        Case "Presupuestos"
                            ' The info text goes through CaracterNoValido before it is placed
                            ' between quotes, while the key is escaped by doubling its quotes.
                            objFunciones.ExecuteSql("UPDATE PreClientes SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumPresupuesto='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto")).Replace("'", "''") & "'")

                        Case "Pedidos"
                            objFunciones.ExecuteSql("UPDATE PedClientes SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumPedido='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido")).Replace("'", "''") & "'")

                        Case "Albaranes"
                            objFunciones.ExecuteSql("UPDATE AlbClientes SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumAlbaran='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran")).Replace("'", "''") & "'")

                        Case "Facturas"
                            objFunciones.ExecuteSql("UPDATE FacClientes SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumFactura='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumFactura")).Replace("'", "''") & "'")
                    End Select
                Else
                    Select Case sTipoDoc
                        Case "Presupuestos"
                            objFunciones.ExecuteSql("UPDATE PreProveedores SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumPresupuesto='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto")).Replace("'", "''") & "'")

                        Case "Pedidos"
                            objFunciones.ExecuteSql("UPDATE PedProveedores SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumPedido='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido")).Replace("'", "''") & "'")

                        Case "Albaranes"
                            objFunciones.ExecuteSql("UPDATE AlbProveedores SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumAlbaran='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran")).Replace("'", "''") & "'")

                        Case "Facturas"
                            objFunciones.ExecuteSql("UPDATE FacProveedores SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumFactura='" & Convert.ToString(BandedGridView1.GetRowCellValue(e.RowHandle, "strNumFactura")).Replace("'", "''") & "'")
                    End Select
                End If
            End If
    End Sub

    ''' <summary>
    ''' Re-raises the view's focus change to the control's host with the same sender and arguments,
    ''' so the host can react to the newly focused document.
    ''' </summary>
    Private Sub BandedGridView1_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles BandedGridView1.FocusedRowChanged
        RaiseEvent EventoFocusedRowChanged(sender, e)
    End Sub

#Region "Rejillas"

    ''' <summary>
    ''' Sets up the sales quote grid. The two shared fields are set first because CellValueChanged
    ''' reads them on every edit.
    ''' </summary>
    Public Sub InicializaRejillaPresupuestosV()
        Dim LoTAR As DiseñoGrid = Nothing

        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Presupuestos"

        ' DocumentosGrid receives the caption word and the names of the number, party code, party
        ' name and total fields. Its sDatosGridView then feeds the column builder together with
        ' the view caption and the table name.
        LoTAR = DocumentosGrid("Presupuesto", "strNumPresupuesto", "numCdCliente", "strNomCliente", "numTotalPresupuesto")

        objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, Me.BandedGridView1, "Presupuestos (Clientes)", LoTAR.sDatosGridView, "Presupuestos (Clientes)", "PreClientes")

        ' The type-specific call runs before the column options below, so the editing and disposal
        ' steps that follow are applied after it.
        Call PresupuestoV()

        ' These editable columns are the ones whose changes CellValueChanged writes to the
        ' database at once, and an archive edit also drops the row from the grid.
        Me.BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True

        Me.BandedGridView1.Columns("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True

        ' Both retention columns are disposed in each of the six grids, always after the
        ' type-specific call.
        Me.BandedGridView1.Columns("numPorRetencion").Dispose()
        Me.BandedGridView1.Columns("numImpRectencion").Dispose()
    End Sub

    ''' <summary>
    ''' Follows the sales quote sequence for sales orders on PedClientes, but also hides strEstado
    ''' before PedidoV runs.
    ''' </summary>
    Public Sub InicializaRejillaPedidoV()
        Dim LoTAR As DiseñoGrid = Nothing

        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Pedidos"

        LoTAR = DocumentosGrid("Pedido", "strNumPedido", "numCdCliente", "strNomCliente", "numTotalPedido")

        objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, Me.BandedGridView1, "Pedidos (Clientes)", LoTAR.sDatosGridView, "Pedidos (Clientes)", "PedClientes")

        Me.BandedGridView1.Columns("strEstado").Visible = False

        Call PedidoV()

        Me.BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True

        Me.BandedGridView1.Columns("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True

        Me.BandedGridView1.Columns("numPorRetencion").Dispose()
        Me.BandedGridView1.Columns("numImpRectencion").Dispose()
    End Sub

    ''' <summary>
    ''' Sets up sales delivery notes on AlbClientes; as with orders, strEstado is hidden before the
    ''' type-specific call.
    ''' </summary>
    Public Sub InicializaRejillaAlbaranV()
        Dim LoTAR As DiseñoGrid = Nothing

        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Albaranes"

        LoTAR = DocumentosGrid("Albarán", "strNumAlbaran", "numCdCliente", "strNomCliente", "numTotalAlbaran")

        objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, Me.BandedGridView1, "Albaranes (Clientes)", LoTAR.sDatosGridView, "Albaranes (Clientes)", "AlbClientes")

        Me.BandedGridView1.Columns("strEstado").Visible = False

        Call AlbaranV()

        Me.BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True
        Me.BandedGridView1.Columns("bolEnviado").OptionsColumn.AllowEdit = True

        Me.BandedGridView1.Columns("numOrdenAvisosAlq").OptionsColumn.AllowEdit = True

        Me.BandedGridView1.Columns("numPorRetencion").Dispose()
        Me.BandedGridView1.Columns("numImpRectencion").Dispose()
    End Sub

    ''' <summary>
    ''' Purchase quotes on PreProveedores use the supplier code and name fields. The notice order
    ''' column is hidden because the handler saves it only for sales, and no column is made editable
    ''' here.
    ''' </summary>
    Public Sub InicializaRejillaPresupuestosC()
        Dim LoTAR As DiseñoGrid = Nothing

        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Presupuestos"

        LoTAR = DocumentosGrid("Presupuesto", "strNumPresupuesto", "numCdProvedor", "strNomProve", "numTotalPresupuesto")

        objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, Me.BandedGridView1, "Presupuestos (Proveedores)", LoTAR.sDatosGridView, "Presupuestos (Proveedores)", "PreProveedores")

        Me.BandedGridView1.Columns("numOrdenAvisosAlq").Visible = False

        Call PresupuestoC()

        Me.BandedGridView1.Columns("numPorRetencion").Dispose()
        Me.BandedGridView1.Columns("numImpRectencion").Dispose()
    End Sub

    ''' <summary>
    ''' Purchase orders hide strEstado and the notice order, and only the archive flag is opened for
    ''' editing. Archiving therefore removes the row from the grid, as it does in the sales grids.
    ''' </summary>
    Public Sub InicializaRejillaPedidoC()
        Dim LoTAR As DiseñoGrid = Nothing

        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Pedidos"

        LoTAR = DocumentosGrid("Pedido", "strNumPedido", "numCdProvedor", "strNomProve", "numTotalPedido")

        objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, Me.BandedGridView1, "Pedidos (Proveedores)", LoTAR.sDatosGridView, "Pedidos (Proveedores)", "PedProveedores")

        Me.BandedGridView1.Columns("strEstado").Visible = False
        Me.BandedGridView1.Columns("numOrdenAvisosAlq").Visible = False

        Call PedidoC()

        Me.BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True

        Me.BandedGridView1.Columns("numPorRetencion").Dispose()
        Me.BandedGridView1.Columns("numImpRectencion").Dispose()
    End Sub

    ''' <summary>
    ''' Purchase delivery notes on AlbProveedores repeat the purchase order setup: two hidden
    ''' columns, only the archive flag editable, and the retention columns disposed.
    ''' </summary>
    Public Sub InicializaRejillaAlbaranC()
        Dim LoTAR As DiseñoGrid = Nothing

        ssTipoComprasVentas = "Compras"
        sTipoDoc = "Albaranes"

        LoTAR = DocumentosGrid("Albarán", "strNumAlbaran", "numCdProvedor", "strNomProve", "numTotalAlbaran")

        objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, Me.BandedGridView1, "Albaranes (Proveedores)", LoTAR.sDatosGridView, "Albaranes (Proveedores)", "AlbProveedores")

        Me.BandedGridView1.Columns("strEstado").Visible = False
        Me.BandedGridView1.Columns("numOrdenAvisosAlq").Visible = False

        Call AlbaranC()

        Me.BandedGridView1.Columns("bolArchivado").OptionsColumn.AllowEdit = True

        Me.BandedGridView1.Columns("numPorRetencion").Dispose()
        Me.BandedGridView1.Columns("numImpRectencion").Dispose()
    End Sub

#End Region

End Class
