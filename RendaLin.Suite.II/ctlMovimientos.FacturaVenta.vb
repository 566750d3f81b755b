' Fills the movements grid with sales-invoice article lines and, when the linked-documents toggle
' is on, nests linked delivery-note, order, quote, due-date and journal rows beneath them as
' detail levels. Each level runs its own SQL through objDesignerGridBand and takes its column
' layout either from MovimientosGrid or from an inline array. Every resulting table goes into one
' DataSet. DataRelations then chain invoice line to delivery-note line to order line to quote
' line, and tie due dates and journal entries to the invoice number. The top table is bound last,
' and footer sums and visibility depend on whether any invoice line came back.
Imports Funciones

Partial Public Class ctlMovimientos
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Sub FacturaV()
        '-----ARTÍCULOS VENDIDOS EN FACTURAS--------------------
        Dim objDatset As New DataSet
        Dim objDiseñoGrid As New DiseñoGrid
        Dim sOrdenCom As String = ""
        Dim sSql As String = ""
        ' Records in state held outside this method that the current view is sales invoices.
        ssTipoComprasVentas = "Ventas"
        sTipoDoc = "Facturas"

        ' MovimientosGrid is called once per level with a document label, the document-number
        ' column, the customer code and name columns and the price column. This invoice level
        ' passes fixed column names, while the linked levels pass names taken from IniCtlDoc.
        objDiseñoGrid = MovimientosGrid("Factura", "strNumFactura", "numCdCliente", "strNomCliente", "numPrecio")

        objDesignerGridBand.CrearColumnasBandedGridView(Me.GridControl, Me.BandedGridView1, "Articulos", objDiseñoGrid.sDatosGridView, "Articulos", "ConFacClientes")

        sSql = "SELECT FacClientes.strObserva,  FacClientes.strNomCliente, ConFacClientes.strNumFactura, ConFacClientes.strReferencia, ConFacClientes.strDescripcion, ConFacClientes.numCdAlmacen, ConFacClientes.numDto, 
                ConFacClientes.numCantidad, ConFacClientes.numServidas, ConFacClientes.numImporte, ConFacClientes.numPrecio, ConFacClientes.nIdConFacCliente, FacClientes.fecFecha, 
                FacClientes.numCdCliente, ConFacClientes.numDiasAlq, ConFacClientes.numCoeficiente, ConFacClientes.fecFechaInicio, ConFacClientes.fecFechaFin, ConFacClientes.strGrupoRef, 
                ConFacClientes.strSubGrupoRef, ConFacClientes.nIdConAlbCliente FROM ConFacClientes INNER JOIN FacClientes ON ConFacClientes.strNumFactura = FacClientes.strNumFactura"

        sOrdenCom = " ORDER BY ConFacClientes.strReferencia"

        ' sFiltro is glued straight after the JOIN condition with no separator, so it must be
        ' empty or begin with a space, for example " WHERE ...". It narrows only this invoice
        ' query; none of the linked queries below use it.
        sSql = sSql + sFiltro + sOrdenCom

        Me.GridControl.DataSource = objDesignerGridBand.LlenarTablaGrid("ConFacClientes", sSql)
        ' The DataSource is read back as a DataTable because the relations below need a table
        ' object to place in objDatset.
        Dim dt0 As DataTable = Me.GridControl.DataSource
        ' Every table added to objDatset needs a distinct TableName, because DataSet.Tables.Add
        ' rejects duplicates and each relation below looks its tables up by that name.
        objDatset.Tables.Add(dt0)

        ' The button's back colour serves as its on/off state: only LimeGreen builds the linked
        ' levels. Otherwise the grid shows invoice lines alone.
        If cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen Then
            ' Runs before any IniCtlDoc name is read, since every linked query below is assembled
            ' from IniCtlDoc table and column names.
            CargarConfiVinculosClientes()

            '---------ALBARANES VINCULADOS--------------------
            sSql = "SELECT " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran, " & IniCtlDoc.sTablaConAlb & ".strReferencia, " & IniCtlDoc.sTablaConAlb & ".strDescripcion, " & IniCtlDoc.sTablaConAlb & ".numCdAlmacen, " & IniCtlDoc.sTablaConAlb & ".numDto, " & IniCtlDoc.sTablaConAlb & ".numCantidad, " & IniCtlDoc.sTablaConAlb & ".numServidas, " & IniCtlDoc.sTablaConAlb & ".numImporte, " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaAlb & ", " & IniCtlDoc.sTablaAlb & ".fecFecha, " & IniCtlDoc.sTablaAlb & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConAlb & ".numDiasAlq," & IniCtlDoc.sTablaConAlb & ".numCoeficiente, " & IniCtlDoc.sTablaConAlb & ".fecFechaInicio, " & IniCtlDoc.sTablaConAlb & ".fecFechaFin,   " & IniCtlDoc.sTablaConAlb & ".strGrupoRef, " & IniCtlDoc.sTablaConAlb & ".strSubGrupoRef," & IniCtlDoc.sTablaConAlb & "." & IniCtlDoc.sIdLineaPed & " FROM " & IniCtlDoc.sTablaConAlb & " INNER JOIN " & IniCtlDoc.sTablaAlb & " ON " & IniCtlDoc.sTablaConAlb & ".strNumAlbaran = " & IniCtlDoc.sTablaAlb & ".strNumAlbaran "

            objDiseñoGrid = MovimientosGrid("Albaranes", "strNumAlbaran", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            Dim dt1 As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView2, "Referencias", objDiseñoGrid.sDatosGridView, "Albaranes Vinculados", IniCtlDoc.sTablaConAlb, sSql, False, False, False, False, False, Nothing)
            objDatset.Tables.Add(dt1)
            ' Passing False for createConstraints adds no unique or foreign-key constraint.
            ' Duplicate line ids in the parent, or child rows with no parent, therefore do not
            ' throw. The sIdLineaAlb column must still exist in both tables, or the lookup returns
            ' Nothing and Add fails.
            objDatset.Relations.Add("Level2", objDatset.Tables(dt0.TableName).Columns(IniCtlDoc.sIdLineaAlb), objDatset.Tables(dt1.TableName).Columns(IniCtlDoc.sIdLineaAlb), False)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Loads warehouse code and name pairs for the numCdAlmacen column of the delivery-note
            ' view. The same call is repeated for the order and quote views.
            objDesignerGridBand.LlenarSlueEnGrid(sSql, Me.BandedGridView2, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            '---------PEDIDOS VINCULADOS--------------------

            sSql = "SELECT " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPed & ".strNumPedido, " & IniCtlDoc.sTablaConPed & ".strReferencia, " & IniCtlDoc.sTablaConPed & ".strDescripcion, " & IniCtlDoc.sTablaConPed & ".numCdAlmacen, " & IniCtlDoc.sTablaConPed & ".numDto, " & IniCtlDoc.sTablaConPed & ".numCantidad, " & IniCtlDoc.sTablaConPed & ".numServidas, " & IniCtlDoc.sTablaConPed & ".numImporte, " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPed & ", " & IniCtlDoc.sTablaPed & ".fecFecha, " & IniCtlDoc.sTablaPed & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPed & ".numDiasAlq," & IniCtlDoc.sTablaConPed & ".numCoeficiente, " & IniCtlDoc.sTablaConPed & ".fecFechaInicio, " & IniCtlDoc.sTablaConPed & ".fecFechaFin,   " & IniCtlDoc.sTablaConPed & ".strGrupoRef, " & IniCtlDoc.sTablaConPed & ".strSubGrupoRef," & IniCtlDoc.sTablaConPed & "." & IniCtlDoc.sIdLineaPre & " FROM " & IniCtlDoc.sTablaConPed & " INNER JOIN " & IniCtlDoc.sTablaPed & " ON " & IniCtlDoc.sTablaConPed & ".strNumPedido = " & IniCtlDoc.sTablaPed & ".strNumPedido "

            objDiseñoGrid = MovimientosGrid("Pedidos", "strNumPedido", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            ' The table name is replaced with an empty string when IniCtlDoc.sTablaConPed is
            ' Nothing. The neighbouring levels pass their names unchanged.
            Dim dt2 As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView3, "Referencias", objDiseñoGrid.sDatosGridView, "Pedidos Vinculados", If(IniCtlDoc.sTablaConPed, ""), sSql, False, False, False, False, False, Nothing)
            objDatset.Tables.Add(dt2)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, Me.BandedGridView3, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            ' Links delivery-note lines to order lines on sIdLineaPed, which both queries select.
            ' That is why the delivery-note query includes that column.
            objDatset.Relations.Add("Level3", objDatset.Tables(dt1.TableName).Columns(IniCtlDoc.sIdLineaPed), objDatset.Tables(dt2.TableName).Columns(IniCtlDoc.sIdLineaPed), False)

            '---------PRESUPUESTOS VINCULADOS--------------------
            sSql = "SELECT " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCliPro & ", " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto, " & IniCtlDoc.sTablaConPre & ".strReferencia, " & IniCtlDoc.sTablaConPre & ".strDescripcion, " & IniCtlDoc.sTablaConPre & ".numCdAlmacen, " & IniCtlDoc.sTablaConPre & ".numDto, " & IniCtlDoc.sTablaConPre & ".numCantidad, " & IniCtlDoc.sTablaConPre & ".numServidas, " & IniCtlDoc.sTablaConPre & ".numImporte, " & IniCtlDoc.sTablaConPre & "." & IniCtlDoc.sNombrePrecio & ", " & IniCtlDoc.sIdLineaPre & ", " & IniCtlDoc.sTablaPre & ".fecFecha, " & IniCtlDoc.sTablaPre & "." & IniCtlDoc.sNombreCampoCdCliPro & ", " & IniCtlDoc.sTablaConPre & ".numDiasAlq," & IniCtlDoc.sTablaConPre & ".numCoeficiente, " & IniCtlDoc.sTablaConPre & ".fecFechaInicio, " & IniCtlDoc.sTablaConPre & ".fecFechaFin,   " & IniCtlDoc.sTablaConPre & ".strGrupoRef, " & IniCtlDoc.sTablaConPre & ".strSubGrupoRef FROM " & IniCtlDoc.sTablaConPre & " INNER JOIN " & IniCtlDoc.sTablaPre & " ON " & IniCtlDoc.sTablaConPre & ".strNumPresupuesto = " & IniCtlDoc.sTablaPre & ".strNumPresupuesto "

            objDiseñoGrid = MovimientosGrid("Presupuestos", "strNumPresupuesto", IniCtlDoc.sNombreCampoCdCliPro, IniCtlDoc.sNombreCampoCliPro, IniCtlDoc.sNombrePrecio)

            Dim dt3 As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView4, "Referencias", objDiseñoGrid.sDatosGridView, "Presupuestos Vinculados", IniCtlDoc.sTablaConPre, sSql, False, False, False, False, False, Nothing)
            objDatset.Tables.Add(dt3)

            objDatset.Relations.Add("Level4", objDatset.Tables(dt2.TableName).Columns(IniCtlDoc.sIdLineaPre), objDatset.Tables(dt3.TableName).Columns(IniCtlDoc.sIdLineaPre), False)

            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, Me.BandedGridView4, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            '---------VENCIMIENTOS VINCULADOS--------------------
            sSql = "SELECT " & IniCtlDoc.sTablaVtos & ".strNumRecibo, " & IniCtlDoc.sTablaVtos & ".fecFechaVto, " & IniCtlDoc.sTablaVtos & ".numImporteVto, " & IniCtlDoc.sTablaVtos & ".numPendienteVto, " & IniCtlDoc.sTablaVtos & ".bolDevolucion, " & IniCtlDoc.sTablaVtos & ".bolAgrupado, " & IniCtlDoc.sTablaVtos & ".bolPendiente, " & IniCtlDoc.sTablaVtos & ".bolCobrado, " & IniCtlDoc.sTablaVtos & ".bolRemesado, " & IniCtlDoc.sTablaVtos & ".strNumFactura, " & IniCtlDoc.sTablaVtos & ".fecFechaFactura, " & IniCtlDoc.sTablaVtos & ".numCdFormaPago, " & IniCtlDoc.sTablaVtos & ".strConcepto FROM " & IniCtlDoc.sTablaVtos


            ' Replaces the layout left over from the quote level. Each row gives a heading, the
            ' field, a width and a type name, in that order.
            objDiseñoGrid.sDatosGridView = {{"Nº Recibo", "strNumRecibo", "140", "Texto"}, {"Fecha Vencimiento", "fecFechaVto", "95", "Fecha"},
                                       {"Importe Vencimiento", "numImporteVto", "95", "Importe"},
                                       {"Importe Pendiente", "numPendienteVto", "95", "Importe"},
                                       {"Nº Factura", "strNumFactura", "95", "Texto"},
                                       {"Fecha Factura", "fecFechaFactura", "95", "Fecha"},
                                       {"Forma Pago", "numCdFormaPago", "150", "Texto"},
                                       {"Devolución", "bolDevolucion", "80", "CheckBox"},
                                       {"Agrupado", "bolAgrupado", "80", "CheckBox"},
                                       {"Pendiente", "bolPendiente", "80", "CheckBox"},
                                       {"Cobrado", "bolCobrado", "80", "CheckBox"},
                                       {"Remesado", "bolRemesado", "80", "CheckBox"},
                                       {"Concepto", "strConcepto", "200", "Memo"}}

            Dim dt9 As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView9, "Recibos", objDiseñoGrid.sDatosGridView, "Vencimientos Vinculados", IniCtlDoc.sTablaVtos, sSql, False, False, False, False, False, Nothing)
            ' Footer sums for the pending and total amounts, formatted "{0:c2}" (currency with two
            ' decimals). They only show because ShowFooter is switched on a few lines below.
            BandedGridView9.Columns("numPendienteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPendienteVto", "{0:c2}")})
            BandedGridView9.Columns("numImporteVto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteVto", "{0:c2}")})

            sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, Me.BandedGridView9, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 300, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)
            BandedGridView9.OptionsView.ShowFooter = True

            objDatset.Tables.Add(dt9)
            ' The parent column strNumFactura repeats on every line of an invoice, which is
            ' allowed because constraints are off. As a result, an invoice with three article
            ' lines shows the same due dates under each of the three.
            objDatset.Relations.Add("Level9", objDatset.Tables(dt0.TableName).Columns("strNumFactura"), objDatset.Tables(dt9.TableName).Columns("strNumFactura"), False)

            '---------ASIENTOS VINCULADOS--------------------
            sSql = "SELECT ASIEN, FECHA, SUBCTA, TITULO, CONCEPTO, EURODEBE, EUROHABER, BOLTRAS, BASEEURO, IVA, RECEQUIV, sDOCUMENTO, sCLAVE, DOCUMENTO, TABLA
                FROM XDiario "

            ' Fourteen columns, in the same heading, field, width and type order as the due-date
            ' layout. BOLTRAS is selected in the query but placed last here.
            objDiseñoGrid.sDatosGridView = {{"Nº Asiento", "ASIEN", "80", "Entero"},
                                       {"Fecha", "FECHA", "90", "Fecha"},
                                       {"Cuenta", "SUBCTA", "90", "Texto"},
                                       {"Título", "TITULO", "150", "Texto"},
                                       {"Concepto", "CONCEPTO", "150", "Texto"},
                                       {"Debe", "EURODEBE", "90", "Importe"},
                                       {"Haber", "EUROHABER", "90", "Importe"},
                                       {"Base Imponible", "BASEEURO", "90", "Importe"},
                                       {"% IVA.", "IVA", "70", "Porcentaje"},
                                       {"% RE", "RECEQUIV", "70", "Porcentaje"},
                                       {"Nº Factura", "sDOCUMENTO", "90", "Texto"},
                                       {"Serie", "sCLAVE", "50", "Texto"},
                                       {"Su Documento", "DOCUMENTO", "95", "Texto"},
                                       {"Traspasado", "BOLTRAS", "80", "CheckBox"}}


            Dim dt10 As DataTable = objDesignerGridBand.CrearColumnasGrid(Me.GridControl, Me.BandedGridView10, "Asiento", objDiseñoGrid.sDatosGridView, "Asiento Vinculado", "XDiario", sSql, False, False, False, False, False, Nothing)
            ' Debit and credit sums sit side by side in the footer, so a balanced entry shows
            ' equal totals.
            BandedGridView10.Columns("EURODEBE").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EURODEBE", "{0:c2}")})
            BandedGridView10.Columns("EUROHABER").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "EUROHABER", "{0:c2}")})
            BandedGridView10.OptionsView.ShowFooter = True
            objDatset.Tables.Add(dt10)
            ' Same one-to-many effect as Level9: every line of an invoice repeats that invoice's
            ' journal rows.
            objDatset.Relations.Add("Level10", objDatset.Tables(dt0.TableName).Columns("strNumFactura"), objDatset.Tables(dt10.TableName).Columns("sDOCUMENTO"), False)

        End If


        ' dt0 is bound again now that it sits in objDatset with its child relations added. This
        ' happens on both branches of the toggle.
        Me.GridControl.DataSource = dt0
        cmdIncluirVinculos.Visible = True


        ' RowCount counts only the invoice lines returned by the filtered top query. Linked rows
        ' have no effect on whether the grid and search panel are shown.
        If BandedGridView1.RowCount = 0 Then
            Me.GridControl.Visible = False
            Me.scBuscar.Visible = False
        Else
            Me.GridControl.Visible = True
            Me.scBuscar.Visible = True
            BandedGridView1.OptionsView.ShowFooter = True
            ' The footer total of numImporte is added only when there are invoice lines to sum.
            BandedGridView1.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        End If
        ' The pending-only button is hidden for this view.
        cmdSoloPend.Visible = False

    End Sub

End Class
