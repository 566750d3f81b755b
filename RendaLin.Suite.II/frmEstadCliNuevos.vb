' Builds a statistic of new clients. It takes the clients whose sign-up date falls in the chosen
' range and works out, for each one, its invoiced total without freight and commercial discount.
' Each result becomes one row in Ventas_Clientes_Nuevos, which is cleared first. That table is
' then shown as the master level of grdAuxiliar. Under each client it shows the client's invoices
' with their lines, all of its invoiced lines, and delivery-note lines that are not fully served.
' All these are DataTables in one DataSet, linked by relations on the client code. The selection
' handler must fill the table before DatosVentasCompras reads it, and the chart is fed from the
' master view after the grid is bound.
Imports System.Data.SqlClient

''' <summary>
''' Each run of the selection rebuilds the data from the database into a new DataSet that is bound
''' to grdAuxiliar.
''' </summary>
Public Class frmEstadCliNuevos
    Dim TotalMes(12) As Single

    ''' <summary>
    ''' Prepares the form once on load: general initialisation, optional scrolling, the search box
    ''' over the master view, and a colouring helper for each banded view of the grid.
    ''' </summary>
    Private Sub frmEstadCliPro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        'VERIFICAMOS SI SE IMPLEMENTA EL SCROLL *****************************************
        If objConfiguracion.struConfiUsuarios.UsarScrollsForm = True Then
            ' Scrolling is set up only when the user configuration asks for it, with the sizes 840
            ' and 1880 passed to ScrollForm.
            objFunciones.ScrollForm(Me, 840, 1880, XtraScrollableControl1)
        End If
        'Campos de BuscarGrid
        objBuscarGrid.InicializaControlBuscar(grdAuxiliar, grdCliProView, Me.Name, ctlBuscar, True)
        'De auxiliar
        For Each Grid As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView In Me.grdAuxiliar.ViewCollection
            ' A helper object is built for every banded view in ViewCollection, but the variable
            ' keeps only the one made for the last view.
            clsColorearRejilla = New clsEventosBANDEDGRID(Grid, False)
        Next
    End Sub


    ''' <summary>
    ''' Builds every level of the grid from scratch. sTablaEstadComVen is the filled statistics
    ''' table, sTablaFac the invoice header table, and "Con" plus sTablaFac its line table.
    ''' sTablaAlb and "Con" plus sTablaAlb play the same parts for delivery notes. sTablaCampoCdFac
    ''' is the client code field that links all the levels. sNombrePrecio and sIdLinea name the
    ''' price and line id fields of the line tables.
    ''' </summary>
    Private Sub DatosVentasCompras(ByVal sTipo As String, ByVal sTablaFac As String, ByVal sTablaAlb As String, ByVal sCampoCliPro As String,
                                   ByVal sTablaCliPro As String, ByVal sTablaEstadComVen As String, ByVal sTablaCampoCdFac As String,
                                    ByVal sNombrePrecio As String, ByVal sIdLinea As String)
        Dim savDatos(12) As Single
        Dim miConexion As SqlConnection
        Dim sSql As String


        'definiciones de las rejillas
        Dim m_typBand1 As Funciones.DiseñoGrid = Nothing

        'Para Rellenar las Columnas de la Rejilla
        Dim ds As New DataSet


        ' Reads back what LLenaTablaTempo inserted, so these field names must match the columns of
        ' that INSERT.
        sSql = "SELECT " & sTablaCampoCdFac & ", strNombre, nTotal,numCdRepresentante, numCdZona, fecFechaAlta " &
               " FROM " & sTablaEstadComVen

        '---------------------------------------------------------------------------------------------------------------
        ReDim m_typBand1.sDatosGridView(5, 3)
        ' Each row of sDatosGridView describes one grid column: caption, field name, width as text
        ' and format keyword. ReDim (5,3) gives 6 columns by 4 attributes, and ReDim without
        ' Preserve clears any earlier layout before each grid is described.
        m_typBand1.sDatosGridView(0, 0) = "Fecha Alta" : m_typBand1.sDatosGridView(0, 1) = "fecFechaAlta" : m_typBand1.sDatosGridView(0, 2) = "100" : m_typBand1.sDatosGridView(0, 3) = "Fecha"
        ' The code column uses sTablaCampoCdFac, the same field that all the relations further
        ' down use as the parent key.
        m_typBand1.sDatosGridView(1, 0) = "Código" : m_typBand1.sDatosGridView(1, 1) = sTablaCampoCdFac : m_typBand1.sDatosGridView(1, 2) = "100" : m_typBand1.sDatosGridView(1, 3) = "Entero"
        m_typBand1.sDatosGridView(2, 0) = "Nombre" : m_typBand1.sDatosGridView(2, 1) = "strNombre" : m_typBand1.sDatosGridView(2, 2) = "350" : m_typBand1.sDatosGridView(2, 3) = "Texto"
        m_typBand1.sDatosGridView(3, 0) = "Total Cliente " : m_typBand1.sDatosGridView(3, 1) = "nTotal" : m_typBand1.sDatosGridView(3, 2) = "120" : m_typBand1.sDatosGridView(3, 3) = "Importe"
        ' Only numeric codes are stored for the sales rep and the zone; the lookup editors set up
        ' after this show their names instead.
        m_typBand1.sDatosGridView(4, 0) = "Comercial" : m_typBand1.sDatosGridView(4, 1) = "numCdRepresentante" : m_typBand1.sDatosGridView(4, 2) = "300" : m_typBand1.sDatosGridView(4, 3) = "Entero"
        m_typBand1.sDatosGridView(5, 0) = "Zona" : m_typBand1.sDatosGridView(5, 1) = "numCdZona" : m_typBand1.sDatosGridView(5, 2) = "150" : m_typBand1.sDatosGridView(5, 3) = "Entero"

        'Añadimos los sumatorios
        Dim dt As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdCliProView, "Estadística de " & sTablaCliPro, _
                                                                    m_typBand1.sDatosGridView, "Estadísticas", _
                                                                    sTablaEstadComVen, sSql, False, False, False, False, False, Nothing)
        ' CrearColumnasGrid returns the table filled by sSql. The relations later find it by
        ' dt.TableName, so it must be in ds before any relation is added.
        ds.Tables.Add(dt)
        ' Footer total of the client amounts in currency format with two decimals; for example,
        ' rows of 300.50 and 120 give 420.50.
        grdCliProView.Columns("nTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "nTotal", "{0:c2}")})
        grdCliProView.OptionsView.ShowFooter = True
        ' The caption is hidden because each level's title is already passed to CrearColumnasGrid.
        grdCliProView.OptionsView.ShowViewCaption = False

        'SELECT TODOS 
        sSql = "SELECT numCdZona, strNombre FROM Zonas"
        ' Turns the numCdZona column into a lookup that keeps the code and shows the name from
        ' Zonas.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdCliProView, "numCdZona", "Código", 80, "strNombre", "Zona", 150, "numCdZona", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCdRepresentante, strNombre FROM Representantes"
        ' Same lookup for the sales rep column, filled from Representantes.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdCliProView, "numCdRepresentante", "Código", 80, "strNombre", "Comercial", 150, "numCdRepresentante", False, False, False, "", "", 0, False, Nothing)


        'OJO Esta es la primera de todos los grids********************************
        sSql = "SELECT DISTINCT " & sTablaFac & ".strNumFactura," & _
                                 sTablaFac & ".numPortes, " & _
                                 sTablaFac & "." & sTablaCampoCdFac & ", " & _
                                 sTablaFac & ".strSuDocumento, " & _
                                 sTablaFac & ".strSerie, " & _
                                 sTablaFac & ".fecFecha, " & _
                                 sTablaFac & ".fecFechaEntrega, " & _
                                 sTablaFac & ".fecFechaSolicitud, " & _
                                 sTablaFac & ".numImpBruto, " & _
                                 sTablaFac & ".numDtoTotal, " & _
                                 sTablaFac & ".numPorDtoPP, " & _
                                 sTablaFac & ".numDescuentoPP, " & _
                                 sTablaFac & ".numTotalImporte, " & _
                                 sTablaFac & ".numCdFormaPago, " & _
                                 sTablaFac & ".numCdRepresentante, " & _
                                 sTablaFac & ".numTotalIva, " & _
                                 sTablaFac & ".numTotalFactura, " & _
                                 sTablaFac & ".strObserva, " & _
                                 sTablaFac & ".memNotas " & _
                                 " FROM " & sTablaFac & _
                                 " INNER JOIN Con" & sTablaFac & _
                                 " ON " & sTablaFac & ".strNumFactura = Con" & sTablaFac & ".strNumFactura"
        ' The invoice header query above joins headers with their lines, so an invoice with three
        ' lines yields three rows. DISTINCT folds them into one, and invoices with no lines drop
        ' out. The layout has 17 columns (0 to 16).
        ReDim m_typBand1.sDatosGridView(16, 3)
        m_typBand1.sDatosGridView(0, 0) = "Nº Factura" : m_typBand1.sDatosGridView(0, 1) = "strNumFactura" : m_typBand1.sDatosGridView(0, 2) = "110" : m_typBand1.sDatosGridView(0, 3) = "Texto"
        m_typBand1.sDatosGridView(1, 0) = "Su Documento" : m_typBand1.sDatosGridView(1, 1) = "strSuDocumento" : m_typBand1.sDatosGridView(1, 2) = "100" : m_typBand1.sDatosGridView(1, 3) = "Texto"
        m_typBand1.sDatosGridView(2, 0) = "Fecha" : m_typBand1.sDatosGridView(2, 1) = "fecFecha" : m_typBand1.sDatosGridView(2, 2) = "90" : m_typBand1.sDatosGridView(2, 3) = "Fecha"
        m_typBand1.sDatosGridView(3, 0) = "Fecha Inicio" : m_typBand1.sDatosGridView(3, 1) = "fecFechaSolicitud" : m_typBand1.sDatosGridView(3, 2) = "80" : m_typBand1.sDatosGridView(3, 3) = "Fecha"
        m_typBand1.sDatosGridView(4, 0) = "Fecha Devolución" : m_typBand1.sDatosGridView(4, 1) = "fecFechaEntrega" : m_typBand1.sDatosGridView(4, 2) = "80" : m_typBand1.sDatosGridView(4, 3) = "Fecha"
        m_typBand1.sDatosGridView(5, 0) = "Importe Bruto" : m_typBand1.sDatosGridView(5, 1) = "numImpBruto" : m_typBand1.sDatosGridView(5, 2) = "80" : m_typBand1.sDatosGridView(5, 3) = "Importe"
        m_typBand1.sDatosGridView(6, 0) = "Dto. Material" : m_typBand1.sDatosGridView(6, 1) = "numDtoTotal" : m_typBand1.sDatosGridView(6, 2) = "80" : m_typBand1.sDatosGridView(6, 3) = "Importe"
        m_typBand1.sDatosGridView(7, 0) = "% Dto. Comercial" : m_typBand1.sDatosGridView(7, 1) = "numPorDtoPP" : m_typBand1.sDatosGridView(7, 2) = "100" : m_typBand1.sDatosGridView(7, 3) = "Porcentaje"
        m_typBand1.sDatosGridView(8, 0) = "Importe Dto. Comercial" : m_typBand1.sDatosGridView(8, 1) = "numDescuentoPP" : m_typBand1.sDatosGridView(8, 2) = "90" : m_typBand1.sDatosGridView(8, 3) = "Importe"
        m_typBand1.sDatosGridView(9, 0) = "Portes" : m_typBand1.sDatosGridView(9, 1) = "numPortes" : m_typBand1.sDatosGridView(9, 2) = "95" : m_typBand1.sDatosGridView(9, 3) = "Importe"
        m_typBand1.sDatosGridView(10, 0) = "Base Imponible" : m_typBand1.sDatosGridView(10, 1) = "numTotalImporte" : m_typBand1.sDatosGridView(10, 2) = "95" : m_typBand1.sDatosGridView(10, 3) = "Importe"
        m_typBand1.sDatosGridView(11, 0) = "Total I.V.A." : m_typBand1.sDatosGridView(11, 1) = "numTotalIva" : m_typBand1.sDatosGridView(11, 2) = "95" : m_typBand1.sDatosGridView(11, 3) = "Importe"
        m_typBand1.sDatosGridView(12, 0) = "Importe Total" : m_typBand1.sDatosGridView(12, 1) = "numTotalFactura" : m_typBand1.sDatosGridView(12, 2) = "100" : m_typBand1.sDatosGridView(12, 3) = "Importe"
        m_typBand1.sDatosGridView(13, 0) = "Forma Pago" : m_typBand1.sDatosGridView(13, 1) = "numCdFormaPago" : m_typBand1.sDatosGridView(13, 2) = "150" : m_typBand1.sDatosGridView(13, 3) = "Entero"
        m_typBand1.sDatosGridView(14, 0) = "Comercial" : m_typBand1.sDatosGridView(14, 1) = "numCdRepresentante" : m_typBand1.sDatosGridView(14, 2) = "120" : m_typBand1.sDatosGridView(14, 3) = "Entero"
        m_typBand1.sDatosGridView(15, 0) = "Observaciones" : m_typBand1.sDatosGridView(15, 1) = "strObserva" : m_typBand1.sDatosGridView(15, 2) = "300" : m_typBand1.sDatosGridView(15, 3) = "Texto"
        m_typBand1.sDatosGridView(16, 0) = "Notas" : m_typBand1.sDatosGridView(16, 1) = "memNotas" : m_typBand1.sDatosGridView(16, 2) = "200" : m_typBand1.sDatosGridView(16, 3) = "Texto"
        'Añadimos los sumatorios
        Dim dtaux As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDocumentosView, _
                                                                       "Listado de Facturas", m_typBand1.sDatosGridView, _
                                                                       "Facturas de Ventas", "FacClientes", sSql, False, False, False, False, False, Nothing)
        ' Invoice headers and their lines are added to the DataSet only when the header query
        ' returns rows; otherwise neither level gets a table or relation.
        If dtaux.Rows.Count > 0 Then
            grdDocumentosView.OptionsView.ShowViewCaption = False
            ' The "Documentos" relation then links the client code in the master table to the same
            ' field in the invoices. With createConstraints False, the DataSet needs no unique
            ' parent key and accepts invoices of clients not in the master table. Such invoices,
            ' which exist because the query has no filter, stay loaded but hang under no client.
            ds.Tables.Add(dtaux)
            'Las Ralaciones:
            ds.Relations.Add("Documentos", ds.Tables(dt.TableName).Columns(sTablaCampoCdFac), ds.Tables(dtaux.TableName).Columns(sTablaCampoCdFac), False)

            ' Each money column of the invoice level gets its own currency sum in the footer shown
            ' below.
            grdDocumentosView.Columns("numPortes").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numPortes", "{0:c2}")})
            grdDocumentosView.Columns("numImpBruto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImpBruto", "{0:c2}")})
            grdDocumentosView.Columns("numDtoTotal").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDtoTotal", "{0:c2}")})
            grdDocumentosView.Columns("numDescuentoPP").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDescuentoPP", "{0:c2}")})
            grdDocumentosView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
            grdDocumentosView.Columns("numTotalIva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalIva", "{0:c2}")})
            grdDocumentosView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})
            ' The next query reads every invoice line with no filter and takes the invoice date
            ' from the joined header.
            grdDocumentosView.OptionsView.ShowFooter = True

            'OJO Esta es la primera de todos los grids********************************
            sSql = "SELECT Con" & sTablaFac & ".strNumFactura, " & _
                                 "Con" & sTablaFac & ".strReferencia, " & _
                                  "Con" & sTablaFac & ".strDescripcion, " & _
                                 "Con" & sTablaFac & ".numCdAlmacen, " & _
                                 "Con" & sTablaFac & ".numDto, " & _
                                 "Con" & sTablaFac & ".numCantidad, " & _
                                 "Con" & sTablaFac & ".numServidas, " & _
                                 "Con" & sTablaFac & ".numImporte, " & _
                                 "Con" & sTablaFac & "." & sNombrePrecio & ", " & _
                                 "Con" & sTablaFac & "." & sIdLinea & ", " & _
                                 "Con" & sTablaFac & "." & sIdLinea & ", " & _
                                  sTablaFac & ".fecFecha, Con" & _
                                  sTablaFac & ".numDiasAlq," & _
                                  "Con" & sTablaFac & ".numCoeficiente, " & _
                                 "Con" & sTablaFac & ".fecFechaInicio, " & _
                                 "Con" & sTablaFac & ".fecFechaFin, " & _
                                 "  Con" & sTablaFac & ".strGrupoRef, " & _
                                 "Con" & sTablaFac & ".strSubGrupoRef " & _
                                 "FROM Con" & sTablaFac & " INNER JOIN " & sTablaFac & _
                                 " ON Con" & sTablaFac & ".strNumFactura = " & sTablaFac & ".strNumFactura "

            ' Fifteen columns (0 to 14). The two image columns have no field in the query above.
            ReDim m_typBand1.sDatosGridView(14, 3)
            m_typBand1.sDatosGridView(0, 0) = "Almacen" : m_typBand1.sDatosGridView(0, 1) = "numCdAlmacen" : m_typBand1.sDatosGridView(0, 2) = "125" : m_typBand1.sDatosGridView(0, 3) = "Entero"
            m_typBand1.sDatosGridView(1, 0) = " " : m_typBand1.sDatosGridView(1, 1) = "imgToolTip" : m_typBand1.sDatosGridView(1, 2) = "25" : m_typBand1.sDatosGridView(1, 3) = "Object"
            m_typBand1.sDatosGridView(2, 0) = " " : m_typBand1.sDatosGridView(2, 1) = "imgEvolRefe" : m_typBand1.sDatosGridView(2, 2) = "25" : m_typBand1.sDatosGridView(2, 3) = "Object"
            m_typBand1.sDatosGridView(3, 0) = "Referencia" : m_typBand1.sDatosGridView(3, 1) = "strReferencia" : m_typBand1.sDatosGridView(3, 2) = "100" : m_typBand1.sDatosGridView(3, 3) = "Texto"
            m_typBand1.sDatosGridView(4, 0) = "Descripción" : m_typBand1.sDatosGridView(4, 1) = "strDescripcion" : m_typBand1.sDatosGridView(4, 2) = "300" : m_typBand1.sDatosGridView(4, 3) = "Memo"
            m_typBand1.sDatosGridView(5, 0) = "Cantidad" : m_typBand1.sDatosGridView(5, 1) = "numCantidad" : m_typBand1.sDatosGridView(5, 2) = "90" : m_typBand1.sDatosGridView(5, 3) = "Cantidad"
            ' The price column takes its field name from sNombrePrecio, the same name the line
            ' query selects.
            m_typBand1.sDatosGridView(6, 0) = "Precio" : m_typBand1.sDatosGridView(6, 1) = sNombrePrecio : m_typBand1.sDatosGridView(6, 2) = "95" : m_typBand1.sDatosGridView(6, 3) = "Precio"
            m_typBand1.sDatosGridView(7, 0) = "% Dto." : m_typBand1.sDatosGridView(7, 1) = "numDto" : m_typBand1.sDatosGridView(7, 2) = "80" : m_typBand1.sDatosGridView(7, 3) = "Cantidad"
            m_typBand1.sDatosGridView(8, 0) = "Importe" : m_typBand1.sDatosGridView(8, 1) = "numImporte" : m_typBand1.sDatosGridView(8, 2) = "95" : m_typBand1.sDatosGridView(8, 3) = "Importe"
            m_typBand1.sDatosGridView(9, 0) = "Días Alquiler" : m_typBand1.sDatosGridView(9, 1) = "numDiasAlq" : m_typBand1.sDatosGridView(9, 2) = "60" : m_typBand1.sDatosGridView(9, 3) = "Entero"
            m_typBand1.sDatosGridView(10, 0) = "Coeficiente" : m_typBand1.sDatosGridView(10, 1) = "numCoeficiente" : m_typBand1.sDatosGridView(10, 2) = "70" : m_typBand1.sDatosGridView(10, 3) = "Cantidad"
            m_typBand1.sDatosGridView(11, 0) = "Fecha Inicio" : m_typBand1.sDatosGridView(11, 1) = "fecFechaInicio" : m_typBand1.sDatosGridView(11, 2) = "95" : m_typBand1.sDatosGridView(11, 3) = "Fecha"
            m_typBand1.sDatosGridView(12, 0) = "Fecha Fin" : m_typBand1.sDatosGridView(12, 1) = "fecFechaFin" : m_typBand1.sDatosGridView(12, 2) = "95" : m_typBand1.sDatosGridView(12, 3) = "Fecha"
            m_typBand1.sDatosGridView(13, 0) = "Grupo Referencia" : m_typBand1.sDatosGridView(13, 1) = "strGrupoRef" : m_typBand1.sDatosGridView(13, 2) = "150" : m_typBand1.sDatosGridView(13, 3) = "Texto"
            ' As with the other levels, CrearColumnasGrid below fills the line table from sSql and
            ' lays out grdDetallesView.
            m_typBand1.sDatosGridView(14, 0) = "SubGrupo Referencia" : m_typBand1.sDatosGridView(14, 1) = "strSubGrupoRef" : m_typBand1.sDatosGridView(14, 2) = "150" : m_typBand1.sDatosGridView(14, 3) = "Texto"

            'Añadimos los sumatorios
            Dim dtd As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdDetallesView, _
                                                                         "Referencias", m_typBand1.sDatosGridView, _
                                                                         "Detalles de Facturas", "Con" & sTablaFac, sSql, False, False, False, False, False, Nothing)
            ' The warehouse code in the lines shows the warehouse name from Almacenes.
            sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGrid(sSql, Me.grdDetallesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

            ' Only the line amount is totalled at this level.
            grdDetallesView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
            grdDetallesView.OptionsView.ShowFooter = True

            ' After this table is added, the "Detalles" relation links invoice number to invoice
            ' number. Together with "Documentos" this gives three levels: client, then invoice,
            ' then its lines.
            ds.Tables.Add(dtd)

            'Las Ralaciones:
            ds.Relations.Add("Detalles", ds.Tables(dtaux.TableName).Columns("strNumFactura"), ds.Tables(dtd.TableName).Columns("strNumFactura"), False)
        End If


        ' Rental fields are still loaded but hidden when the company is not set up as a rental
        ' business.
        If Not objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            grdDetallesView.Columns("numCoeficiente").Visible = False
            grdDetallesView.Columns("numDiasAlq").Visible = False
            grdDetallesView.Columns("fecFechaFin").Visible = False
            ' The movements query that follows lists every invoice line together with its header's
            ' client, rep and payment method. The header is given the alias Movimientos, which
            ' lets the lines hang straight under the client without the invoice level.
            grdDetallesView.Columns("fecFechaInicio").Visible = False
        End If

        'OJO Esta es para Movimientos*********************************************

        sSql = "SELECT Con" & sTablaFac & ".strNumFactura, " & _
                                  "Con" & sTablaFac & ".strReferencia, " & _
                                  "Con" & sTablaFac & ".strDescripcion, " & _
                                  "Con" & sTablaFac & ".numCdAlmacen, " & _
                                  "Con" & sTablaFac & ".numDto, " & _
                                  "Con" & sTablaFac & ".numCantidad, " & _
                                  "Con" & sTablaFac & ".numServidas, " & _
                                  "Con" & sTablaFac & ".numImporte, " & _
                                  "Con" & sTablaFac & "." & sNombrePrecio & ", " & _
                                  "Con" & sTablaFac & ".numDiasAlq," & _
                                  "Con" & sTablaFac & ".numCoeficiente, " & _
                                  "Con" & sTablaFac & ".fecFechaInicio, " & _
                                  "Con" & sTablaFac & ".fecFechaFin, " & _
                                  "Movimientos.fecFecha, " & _
                                  "Movimientos." & sTablaCampoCdFac & ", " & _
                                  "Movimientos.numCdRepresentante, " & _
                                  "Movimientos.numCdFormaPago " & _
                                  "FROM Con" & sTablaFac & " INNER JOIN " & sTablaFac & " AS Movimientos" & _
                                  " ON Con" & sTablaFac & ".strNumFactura = Movimientos.strNumFactura"

        ' Eighteen columns (0 to 17) for the movements level.
        ReDim m_typBand1.sDatosGridView(17, 3)
        m_typBand1.sDatosGridView(0, 0) = "Nº Factura" : m_typBand1.sDatosGridView(0, 1) = "strNumFactura" : m_typBand1.sDatosGridView(0, 2) = "95" : m_typBand1.sDatosGridView(0, 3) = "Texto"
        m_typBand1.sDatosGridView(1, 0) = "Fecha" : m_typBand1.sDatosGridView(1, 1) = "fecFecha" : m_typBand1.sDatosGridView(1, 2) = "95" : m_typBand1.sDatosGridView(1, 3) = "Fecha"
        m_typBand1.sDatosGridView(2, 0) = " " : m_typBand1.sDatosGridView(2, 1) = "imgToolTip" : m_typBand1.sDatosGridView(2, 2) = "25" : m_typBand1.sDatosGridView(2, 3) = "Object"
        m_typBand1.sDatosGridView(3, 0) = " " : m_typBand1.sDatosGridView(3, 1) = "imgEvolRefe" : m_typBand1.sDatosGridView(3, 2) = "25" : m_typBand1.sDatosGridView(3, 3) = "Object"
        m_typBand1.sDatosGridView(4, 0) = "Referencia" : m_typBand1.sDatosGridView(4, 1) = "strReferencia" : m_typBand1.sDatosGridView(4, 2) = "100" : m_typBand1.sDatosGridView(4, 3) = "Texto"
        m_typBand1.sDatosGridView(5, 0) = "Descripción" : m_typBand1.sDatosGridView(5, 1) = "strDescripcion" : m_typBand1.sDatosGridView(5, 2) = "400" : m_typBand1.sDatosGridView(5, 3) = "Memo"
        m_typBand1.sDatosGridView(6, 0) = "Cantidad" : m_typBand1.sDatosGridView(6, 1) = "numCantidad" : m_typBand1.sDatosGridView(6, 2) = "90" : m_typBand1.sDatosGridView(6, 3) = "Cantidad"

        ' This field name is fixed as numPrecio, while the query selects sNombrePrecio; the only
        ' caller passes numPrecio.
        m_typBand1.sDatosGridView(7, 0) = "Precio" : m_typBand1.sDatosGridView(7, 1) = "numPrecio" : m_typBand1.sDatosGridView(7, 2) = "95" : m_typBand1.sDatosGridView(7, 3) = "Precio"
        m_typBand1.sDatosGridView(8, 0) = "% Dto." : m_typBand1.sDatosGridView(8, 1) = "numDto" : m_typBand1.sDatosGridView(8, 2) = "80" : m_typBand1.sDatosGridView(8, 3) = "Cantidad"
        m_typBand1.sDatosGridView(9, 0) = "Importe" : m_typBand1.sDatosGridView(9, 1) = "numImporte" : m_typBand1.sDatosGridView(9, 2) = "95" : m_typBand1.sDatosGridView(9, 3) = "Importe"

        m_typBand1.sDatosGridView(10, 0) = "Días Alquiler" : m_typBand1.sDatosGridView(10, 1) = "numDiasAlq" : m_typBand1.sDatosGridView(10, 2) = "60" : m_typBand1.sDatosGridView(10, 3) = "Entero"
        m_typBand1.sDatosGridView(11, 0) = "Coeficiente" : m_typBand1.sDatosGridView(11, 1) = "numCoeficiente" : m_typBand1.sDatosGridView(11, 2) = "70" : m_typBand1.sDatosGridView(11, 3) = "Cantidad"
        m_typBand1.sDatosGridView(12, 0) = "Fecha Inicio" : m_typBand1.sDatosGridView(12, 1) = "fecFechaInicio" : m_typBand1.sDatosGridView(12, 2) = "95" : m_typBand1.sDatosGridView(12, 3) = "Fecha"
        m_typBand1.sDatosGridView(13, 0) = "Fecha Fin" : m_typBand1.sDatosGridView(13, 1) = "fecFechaFin" : m_typBand1.sDatosGridView(13, 2) = "95" : m_typBand1.sDatosGridView(13, 3) = "Fecha"
        ' The client code must be in this table for the relation to the master table, even though
        ' the column is hidden below.
        m_typBand1.sDatosGridView(14, 0) = "Código" : m_typBand1.sDatosGridView(14, 1) = sTablaCampoCdFac : m_typBand1.sDatosGridView(14, 2) = "70" : m_typBand1.sDatosGridView(14, 3) = "Entero"
        m_typBand1.sDatosGridView(15, 0) = "Comercial" : m_typBand1.sDatosGridView(15, 1) = "numCdRepresentante" : m_typBand1.sDatosGridView(15, 2) = "120" : m_typBand1.sDatosGridView(15, 3) = "Entero"
        m_typBand1.sDatosGridView(16, 0) = "Forma Pago" : m_typBand1.sDatosGridView(16, 1) = "numCdFormaPago" : m_typBand1.sDatosGridView(16, 2) = "150" : m_typBand1.sDatosGridView(16, 3) = "Entero"
        m_typBand1.sDatosGridView(17, 0) = "Almacen" : m_typBand1.sDatosGridView(17, 1) = "numCdAlmacen" : m_typBand1.sDatosGridView(17, 2) = "100" : m_typBand1.sDatosGridView(17, 3) = "Entero"

        'Añadimos los sumatorios
        Dim dtMov As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdMovimientosView, _
                                                                       "Movimientos", m_typBand1.sDatosGridView, _
                                                                       "Articulos Facturados", "Movimientos", sSql, False, False, False, False, False, Nothing)
        ' Added before the relation that refers to it by dtMov.TableName.
        ds.Tables.Add(dtMov)


        If Not objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            grdMovimientosView.Columns("numCoeficiente").Visible = False
            grdMovimientosView.Columns("numDiasAlq").Visible = False
            grdMovimientosView.Columns("fecFechaFin").Visible = False
            grdMovimientosView.Columns("fecFechaInicio").Visible = False
        End If
        ' Hidden only from view; the data column stays because the "Movimientos" relation uses it.
        grdMovimientosView.Columns(sTablaCampoCdFac).Visible = False 'Para ocultar el Código de CliPro

        ' Warehouse, payment method and rep codes each get a lookup that shows names from their
        ' master tables.
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdMovimientosView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdMovimientosView, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCdRepresentante, strNombre FROM Representantes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdMovimientosView, "numCdRepresentante", "Código", 80, "strNombre", "Comercial", 150, "numCdRepresentante", False, False, False, "", "", 0, False, Nothing)

        ' A Count on numDto counts rows whatever the discount values, so five lines show "Total:
        ' 5".
        grdMovimientosView.Columns("numDto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "numDto", "Total: {0}")})
        grdMovimientosView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        ' After the footer, the "Movimientos" relation links master client code to line client
        ' code, again without constraints, so lines of clients outside the selection stay
        ' unlinked.
        grdMovimientosView.OptionsView.ShowFooter = True

        'Las Ralaciones:
        ds.Relations.Add("Movimientos", ds.Tables(dt.TableName).Columns(sTablaCampoCdFac), ds.Tables(dtMov.TableName).Columns(sTablaCampoCdFac), False)


        'OJO Esta es para Albaranes PEndientes *********************************************

        sSql = "SELECT Con" & sTablaAlb & ".strNumAlbaran, " & _
                                       "Con" & sTablaAlb & ".strReferencia, " & _
                                       "Con" & sTablaAlb & ".strDescripcion, " & _
                                       "Con" & sTablaAlb & ".numCdAlmacen, " & _
                                       "Con" & sTablaAlb & ".numDto, " & _
                                       "Con" & sTablaAlb & ".numCantidad, " & _
                                       "Con" & sTablaAlb & ".numServidas, " & _
                                       "Con" & sTablaAlb & ".numImporte, " & _
                                       "Con" & sTablaAlb & "." & sNombrePrecio & ", " & _
                                       "Con" & sTablaAlb & ".numDiasAlq," & _
                                       "Con" & sTablaAlb & ".numCoeficiente, " & _
                                       "Con" & sTablaAlb & ".fecFechaInicio, " & _
                                       "Con" & sTablaAlb & ".fecFechaFin, " & _
                                       "Movimientos.fecFecha, " & _
                                       "Movimientos." & sTablaCampoCdFac & ", " & _
                                       "Movimientos.numCdRepresentante, " & _
                                       "Movimientos.numCdFormaPago " & _
                                       "FROM Con" & sTablaAlb & " INNER JOIN " & sTablaAlb & " AS Movimientos" & _
                                       " ON Con" & sTablaAlb & ".strNumAlbaran = Movimientos.strNumAlbaran " + _
                                       "WHERE Con" & sTablaAlb & ".numCantidad<> Con" & sTablaAlb & ".numServidas"

        ' The delivery-note query keeps only lines whose quantity differs from the served amount.
        ' For example, 10 ordered and 4 served is listed, while 10 and 10 is not. The layout has
        ' 19 columns (0 to 18).
        ReDim m_typBand1.sDatosGridView(18, 3)
        m_typBand1.sDatosGridView(0, 0) = "Nº Albarán" : m_typBand1.sDatosGridView(0, 1) = "strNumAlbaran" : m_typBand1.sDatosGridView(0, 2) = "95" : m_typBand1.sDatosGridView(0, 3) = "Texto"
        m_typBand1.sDatosGridView(1, 0) = "Fecha" : m_typBand1.sDatosGridView(1, 1) = "fecFecha" : m_typBand1.sDatosGridView(1, 2) = "95" : m_typBand1.sDatosGridView(1, 3) = "Fecha"
        m_typBand1.sDatosGridView(2, 0) = " " : m_typBand1.sDatosGridView(2, 1) = "imgToolTip" : m_typBand1.sDatosGridView(2, 2) = "25" : m_typBand1.sDatosGridView(2, 3) = "Object"
        m_typBand1.sDatosGridView(3, 0) = " " : m_typBand1.sDatosGridView(3, 1) = "imgEvolRefe" : m_typBand1.sDatosGridView(3, 2) = "25" : m_typBand1.sDatosGridView(3, 3) = "Object"
        m_typBand1.sDatosGridView(4, 0) = "Referencia" : m_typBand1.sDatosGridView(4, 1) = "strReferencia" : m_typBand1.sDatosGridView(4, 2) = "100" : m_typBand1.sDatosGridView(4, 3) = "Texto"
        m_typBand1.sDatosGridView(5, 0) = "Descripción" : m_typBand1.sDatosGridView(5, 1) = "strDescripcion" : m_typBand1.sDatosGridView(5, 2) = "400" : m_typBand1.sDatosGridView(5, 3) = "Memo"
        m_typBand1.sDatosGridView(6, 0) = "Cantidad" : m_typBand1.sDatosGridView(6, 1) = "numCantidad" : m_typBand1.sDatosGridView(6, 2) = "90" : m_typBand1.sDatosGridView(6, 3) = "Cantidad"
        ' numServidas is shown here under the caption for invoiced units.
        m_typBand1.sDatosGridView(7, 0) = "Facturadas" : m_typBand1.sDatosGridView(7, 1) = "numServidas" : m_typBand1.sDatosGridView(7, 2) = "90" : m_typBand1.sDatosGridView(7, 3) = "Cantidad"

        m_typBand1.sDatosGridView(8, 0) = "Precio" : m_typBand1.sDatosGridView(8, 1) = "numPrecio" : m_typBand1.sDatosGridView(8, 2) = "95" : m_typBand1.sDatosGridView(8, 3) = "Precio"
        m_typBand1.sDatosGridView(9, 0) = "% Dto." : m_typBand1.sDatosGridView(9, 1) = "numDto" : m_typBand1.sDatosGridView(9, 2) = "80" : m_typBand1.sDatosGridView(9, 3) = "Cantidad"
        m_typBand1.sDatosGridView(10, 0) = "Importe" : m_typBand1.sDatosGridView(10, 1) = "numImporte" : m_typBand1.sDatosGridView(10, 2) = "95" : m_typBand1.sDatosGridView(10, 3) = "Importe"
        m_typBand1.sDatosGridView(11, 0) = "Días Alquiler" : m_typBand1.sDatosGridView(11, 1) = "numDiasAlq" : m_typBand1.sDatosGridView(11, 2) = "60" : m_typBand1.sDatosGridView(11, 3) = "Entero"
        m_typBand1.sDatosGridView(12, 0) = "Coeficiente" : m_typBand1.sDatosGridView(12, 1) = "numCoeficiente" : m_typBand1.sDatosGridView(12, 2) = "70" : m_typBand1.sDatosGridView(12, 3) = "Cantidad"
        m_typBand1.sDatosGridView(13, 0) = "Fecha Inicio" : m_typBand1.sDatosGridView(13, 1) = "fecFechaInicio" : m_typBand1.sDatosGridView(13, 2) = "95" : m_typBand1.sDatosGridView(13, 3) = "Fecha"
        m_typBand1.sDatosGridView(14, 0) = "Fecha Fin" : m_typBand1.sDatosGridView(14, 1) = "fecFechaFin" : m_typBand1.sDatosGridView(14, 2) = "95" : m_typBand1.sDatosGridView(14, 3) = "Fecha"
        m_typBand1.sDatosGridView(15, 0) = "Código" : m_typBand1.sDatosGridView(15, 1) = sTablaCampoCdFac : m_typBand1.sDatosGridView(15, 2) = "70" : m_typBand1.sDatosGridView(15, 3) = "Entero"
        m_typBand1.sDatosGridView(16, 0) = "Comercial" : m_typBand1.sDatosGridView(16, 1) = "numCdRepresentante" : m_typBand1.sDatosGridView(16, 2) = "120" : m_typBand1.sDatosGridView(16, 3) = "Entero"
        m_typBand1.sDatosGridView(17, 0) = "Forma Pago" : m_typBand1.sDatosGridView(17, 1) = "numCdFormaPago" : m_typBand1.sDatosGridView(17, 2) = "150" : m_typBand1.sDatosGridView(17, 3) = "Entero"
        m_typBand1.sDatosGridView(18, 0) = "Almacen" : m_typBand1.sDatosGridView(18, 1) = "numCdAlmacen" : m_typBand1.sDatosGridView(18, 2) = "100" : m_typBand1.sDatosGridView(18, 3) = "Entero"

        'Añadimos los sumatorios
        Dim dtAlb As DataTable = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAlbaranesView, _
                                                                       "Albaranes Pendientes", m_typBand1.sDatosGridView, _
                                                                       "Articulos en Albaranes Pendientes de Facturar", "Con" & sTablaAlb, sSql, False, False, False, False, False, Nothing)
        ' The table must be in ds before the "Albaranes" relation below looks it up by name.
        ds.Tables.Add(dtAlb)
        ' Hidden for the same reason as in the movements level: the relation needs the field.
        grdAlbaranesView.Columns(sTablaCampoCdFac).Visible = False 'Para ocultar el Código de CliPro


        ' Same rental-only columns hidden as in the other line levels.
        If Not objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            grdAlbaranesView.Columns("numCoeficiente").Visible = False
            grdAlbaranesView.Columns("numDiasAlq").Visible = False
            grdAlbaranesView.Columns("fecFechaFin").Visible = False
            grdAlbaranesView.Columns("fecFechaInicio").Visible = False
        End If

        ' Lookups for warehouse, payment method and rep, as in the movements level.
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAlbaranesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAlbaranesView, "numCdFormaPago", "Código", 80, "strNombre", "Forma Pago", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCdRepresentante, strNombre FROM Representantes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdAlbaranesView, "numCdRepresentante", "Código", 80, "strNombre", "Comercial", 150, "numCdRepresentante", False, False, False, "", "", 0, False, Nothing)

        ' Line count and amount total in the footer, as in the movements level.
        grdAlbaranesView.Columns("numDto").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "numDto", "Total: {0}")})
        grdAlbaranesView.Columns("numImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporte", "{0:c2}")})
        ' The "Albaranes" relation follows, linking master client code to the client code of each
        ' pending line.
        grdAlbaranesView.OptionsView.ShowFooter = True
        'Las Ralaciones:
        ds.Relations.Add("Albaranes", ds.Tables(dt.TableName).Columns(sTablaCampoCdFac), ds.Tables(dtAlb.TableName).Columns(sTablaCampoCdFac), False)

        ' Only the master table is bound; the child levels get their rows through the relations in
        ' ds.
        grdAuxiliar.DataSource = ds.Tables(dt.TableName)

        ' The search box is shown only when the master view has at least one client row.
        If Me.grdCliProView.RowCount > 0 Then
            Me.ctlBuscar.Visible = True
        Else
            Me.ctlBuscar.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Works out one client's net invoiced total and inserts one row into Ventas_Clientes_Nuevos
    ''' with name, total, code, sign-up date, zone and rep. The table is fixed to FacClientes and
    ''' numCdClient.
    ''' </summary>
    Private Sub LLenaTablaTempo(ByVal CdCliente As Integer, ByVal fechaAlta As Date)
        Dim sSql As String
        Dim miConexion As SqlConnection
        Dim misRegistros As DataTable
        Dim misRegistrosNew As DataRow
        Dim CadenaInsertar As String
        Dim lCodigo As Long
        Dim Valores As String
        Dim sNombre As String
        ' Decimal holds the sum exactly, so a sum such as 1234567.89 keeps its cents.
        Dim dImporte As Decimal
        Dim CdZona As Integer
        Dim CdRepre As Long
        Dim sTabla As String = "FacClientes"
        Dim sCampoCodigo As String = "numCdCliente"


        ' Groups the client's invoices by month and sums the invoice base minus freight minus
        ' commercial discount. DATEPART(mm) ignores the year, so January of different years falls
        ' in one group. Because every group is added up below, the result covers all the client's
        ' invoices, with no date limit.
        sSql = "SELECT  DATEPART(mm, " & sTabla & ".fecFecha) As Mes, " & _
               "SUM(" & sTabla & ".numTotalImporte-" & sTabla & ".numPortes-" & sTabla & ".numDescuentoPP) As Suma, " & _
               sTabla & "." & sCampoCodigo & _
               " FROM " & sTabla & _
               " WHERE (" & sTabla & "." & sCampoCodigo & " = " & CdCliente & ")" & _
               " GROUP BY DATEPART(mm, " & sTabla & ".fecFecha), " & sTabla & "." & sCampoCodigo & _
               " ORDER BY mes"

        ' One row per month with invoices; a client with no invoices gives no rows and a total of
        ' 0.
        misRegistros = objFunciones.LlenarDataTable(sSql)

        If misRegistros.Rows.Count > 0 Then
            For Each misRegistrosNew In misRegistros.Rows
                ' Adds the monthly sums together; for example, month 1 with 100.50 and month 3
                ' with 200 give 300.50.
                dImporte = dImporte + objFunciones.QuitarNuloN(misRegistrosNew("Suma"))
            Next
        End If

        ' Fetches the client's name from Clientes by code.
        sNombre = objFunciones.Vinculo("Clientes", "strNombre", sCampoCodigo, CdCliente, 0, 1, "")

        'generamos la insert
        CadenaInsertar = "strNombre"
        ' Single quotes are doubled so the name fits in a SQL string literal; for example, Bar
        ' l'Esquina becomes 'Bar l''Esquina'.
        Valores = "'" & Replace(objFunciones.QuitarNulo(sNombre), "'", "''") & "'"

        CadenaInsertar = CadenaInsertar & ",nTotal"
        ' The amount goes into the SQL text through PuntosXComas rather than plain string
        ' conversion. A comma decimal separator would otherwise split it into two items of the
        ' VALUES list.
        Valores = Valores & "," & objFunciones.PuntosXComas(dImporte, False)
        CadenaInsertar = CadenaInsertar & "," & sCampoCodigo
        ' The client code is written unquoted, as a number.
        Valores = Valores & "," & CdCliente

        CadenaInsertar = CadenaInsertar & "," & "fecFechaAlta"
        ' The sign-up date is written as quoted text in day/month/year form, so the server must
        ' read that order.
        Valores = Valores & "," & "'" & Format(fechaAlta, "dd/MM/yyyy") & "'"

        CadenaInsertar = CadenaInsertar & "," & "numCdZona"
        ' Zone and rep codes are read from the client record and stored, so the master grid can
        ' show them without a join.
        CdZona = objFunciones.Vinculo("Clientes", "numCdZona", "numCdCliente", CdCliente, 0, 0, "")
        Valores = Valores & "," & CdZona


        CadenaInsertar = CadenaInsertar & "," & "numCdRepresentante"
        CdRepre = objFunciones.Vinculo("Clientes", "numCdRepresentante", "numCdCliente", CdCliente, 0, 0, "")
        Valores = Valores & "," & CdRepre


        ' The column list and value list are built in the same order, and these columns must be
        ' the ones the master query of DatosVentasCompras reads.
        sSql = "INSERT INTO Ventas_Clientes_Nuevos (" & CadenaInsertar & ") VALUES (" & Valores & ")"
        objFunciones.ExecuteSql(sSql)
        dImporte = 0
        sNombre = ""


    End Sub

    ''' <summary>
    ''' Runs the whole statistic for the date range chosen in the two date editors.
    ''' </summary>
    Private Sub nbSeleccionar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbSeleccionar.ElementClick
        Dim sSql As String
        Dim misRegistros As DataTable
        Dim miRegistro As DataRow

        ' The date editors' values are placed into the SQL as text; both ends of the range are
        ' included.
        sSql = "SELECT DISTINCT numCdCliente, fecFechaAl " & _
               "FROM Clientes " & _
               "WHERE fecFechaAl>= '" & dtDeFechaAlta.EditValue & _
               "' AND fecFechaAl<='" & dtAFechaAlta.EditValue & "'  " & _
               "ORDER  BY numCdCliente"


        misRegistros = objFunciones.LlenarDataTable(sSql)
        ' If no client signed up in the range, nothing is cleared or rebuilt, and the previous
        ' table and grids stay as they were.
        If misRegistros.Rows.Count > 0 Then
            ' Clearing first leaves only this run's clients in the table.
            objFunciones.ExecuteSql("DELETE FROM Ventas_Clientes_Nuevos")

            For Each miRegistro In misRegistros.Rows
                ' The progress bar is started with the full client count on each pass of the loop.
                frmPrincipal.IniciaBarraProgreso(misRegistros.Rows.Count, "Calculando Estadística...")
                ' Must run for every client before the grids are built, since DatosVentasCompras
                ' reads the finished table.
                Call LLenaTablaTempo(miRegistro("numCdCliente"), miRegistro("fecFechaAl"))
            Next
            ' Sales setup: invoice and delivery-note tables, the statistics table just filled,
            ' numCdCliente as the link field and numPrecio as the price field.
            Call DatosVentasCompras("Ventas", "FacClientes", "AlbClientes", _
                                            "numCdCliente", _
                                            "Clientes", "Ventas_Clientes_Nuevos", "numCdCliente", "numPrecio", "nIdConFacCliente")
            ' The chart reads the master view, so it is filled only after the grid has been bound.
            CtlGraficoEsta.EstadisticaClieNuevos(grdCliProView)
        End If

        ' The result area is made visible even when no clients were found.
        SplitContainerControl1.Visible = True

    End Sub
End Class
