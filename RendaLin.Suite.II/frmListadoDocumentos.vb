' Lists customer or supplier documents, or their cash receipts and payments, for a date range and
' a range of customer or supplier codes. The caller sets bCliente before the form loads; Load then
' uses it to build the document grid's columns and the dtDatos schema, and to fill the "from" and
' "to" code lookups from the customer or supplier table. RadioGroup1 indexes 0–3 choose a document
' kind, which CargaGrid loads through LLenarRejilla into gridDatos (page 0). Index 4 shows
' receipts and index 5 shows payments: the sFiltro field is built first, and then CargarCobros or
' CargarPagos rebuilds grdCobrosPagos (page 1). Both btnFiltrar_Click and a change of radio option
' trigger this, after validating the inputs, and grdCobrosPagos headers are painted by hand.
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Public Class frmListadoDocumentos
    ''' <summary>
    ''' Holds the table returned by CrearColumnas. LLenarRejilla appends rows to this same instance
    ''' and returns it, so CargaGrid rebinds the object it already had.
    ''' </summary>
    Private dtDatos As New DataTable
    ''' <summary>
    ''' Must be set before the form loads, because Load, CrearColumnas and LLenarRejilla all read
    ''' it. True selects customer tables and columns; False selects supplier ones.
    ''' </summary>
    Public bCliente As Boolean

    ' Columna del código en los buscadores: la del cliente o la del proveedor.
    Private ReadOnly Property CampoCodigo As String
        Get
            ' For example, with bCliente False this yields "numCdProveedor", which is the key
            ' column loaded into both lookup views in the Else branch of Load, so
            ' GetFocusedRowCellValue reads the selected code.
            Return If(bCliente, "numCdCliente", "numCdProveedor")
        End Get
    End Property
    ''' <summary>
    ''' Table name passed to CrearColumnasGridView. CrearColumnas switches it to the supplier
    ''' invoice table; LLenarRejilla declares its own local sTabla, so the document kind chosen
    ''' there never changes this field.
    ''' </summary>
    Private sTabla As String = "FacClientes"
    ''' <summary>
    ''' Extra AND conditions on CajaMovi, appended after the fixed WHERE clause in CargarCobros and
    ''' CargarPagos; it must be assigned before either of those is called.
    ''' </summary>
    Private sFiltro As String

    Private Sub frmListadoDocumentos_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Form-wide setup runs before the grids, search controls and lookups are configured.
        objFunciones.InicializaForm(Me, "")
        'Inicializamos controlBuscar
        objBuscarGrid.InicializaControlBuscar(gridDatos, gridDatosView, Me.Name, ctlBuscar, False)
        ' Each grid gets its own search control: gridDatos uses ctlBuscar and grdCobrosPagos uses
        ' CtlBuscar1, both registered under this form's name.
        objBuscarGrid.InicializaControlBuscar(grdCobrosPagos, grdCobrosPagosView, Me.Name, CtlBuscar1, False)

        'Creamos los Campos de las Tablas
        CrearColumnas()

        'Llenamos los Slues de las busquedas(Clientes/Proveedores)
        If bCliente Then
            ' Both range lookups are loaded from the same table with the same key column, so the
            ' start and end codes are picked from one list and compared through CampoCodigo.
            objSlueGrid.CargarCliPro(slueDeClienteView, slueDeCliente, "Clientes", "numCdCliente", False)
            objSlueGrid.CargarCliPro(slueAClienteView, slueACliente, "Clientes", "numCdCliente", False)
        Else
            objSlueGrid.CargarCliPro(slueDeClienteView, slueDeCliente, "Proveedores", "numCdProveedor", False)
            objSlueGrid.CargarCliPro(slueAClienteView, slueACliente, "Proveedores", "numCdProveedor", False)
        End If

        ' The document view gets the GridView event helper and the receipts/payments view gets the
        ' banded-grid helper.
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(gridDatosView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdCobrosPagosView, False)
    End Sub

    ''' <summary>
    ''' Describes the 17 document columns as a matrix with one row per column (title, field, width,
    ''' editor type) and hands it to CrearColumnasGridView, which returns the table stored in
    ''' dtDatos. LLenarRejilla adds rows positionally with 17 values in this same order, so
    ''' inserting or reordering a row here needs the same change in every Rows.Add there.
    ''' </summary>
    Private Sub CrearColumnas()
        Dim DatosDiseñoFac As New DiseñoGrid

        ' Customer mode keeps the field's initial value; supplier mode points the layout at the
        ' supplier invoice table.
        If Not bCliente Then
            sTabla = "FacProveedores"
        End If

        ' The bounds (16, 3) give indexes 0–16 by 0–3, which is 17 columns with 4 attributes each.
        ReDim DatosDiseñoFac.sDatosGridView(16, 3)
        ' This check box is bound to bolUtilPREesp, the same flag LLenarRejilla tests to choose
        ' between the regular totals and the *esp totals for each row.
        DatosDiseñoFac.sDatosGridView(0, 0) = "PE" 'Titulo
        DatosDiseñoFac.sDatosGridView(0, 1) = "bolUtilPREesp" 'Campo
        DatosDiseñoFac.sDatosGridView(0, 2) = "25" 'Ancho
        DatosDiseñoFac.sDatosGridView(0, 3) = "CheckBox"


        DatosDiseñoFac.sDatosGridView(1, 0) = "Nº Documento" 'Titulo
        DatosDiseñoFac.sDatosGridView(1, 1) = "strNumFactura" 'Campo
        DatosDiseñoFac.sDatosGridView(1, 2) = "110" 'Ancho
        DatosDiseñoFac.sDatosGridView(1, 3) = "Texto" 'Tipo

        DatosDiseñoFac.sDatosGridView(2, 0) = "Fecha" 'Titulo
        DatosDiseñoFac.sDatosGridView(2, 1) = "fecFecha" 'Campo
        DatosDiseñoFac.sDatosGridView(2, 2) = "90" 'Ancho
        DatosDiseñoFac.sDatosGridView(2, 3) = "Fecha" 'Tipo

        DatosDiseñoFac.sDatosGridView(3, 0) = "Base Imponible" 'Titulo
        DatosDiseñoFac.sDatosGridView(3, 1) = "BaseImponible" 'Campo
        DatosDiseñoFac.sDatosGridView(3, 2) = "100" 'Ancho
        DatosDiseñoFac.sDatosGridView(3, 3) = "Importe" 'Tipo

        DatosDiseñoFac.sDatosGridView(4, 0) = "I.V.A." 'Titulo
        DatosDiseñoFac.sDatosGridView(4, 1) = "Iva" 'Campo
        DatosDiseñoFac.sDatosGridView(4, 2) = "100" 'Ancho
        DatosDiseñoFac.sDatosGridView(4, 3) = "Importe" 'Tipo

        DatosDiseñoFac.sDatosGridView(5, 0) = "R.E." 'Titulo
        DatosDiseñoFac.sDatosGridView(5, 1) = "Re" 'Campo
        DatosDiseñoFac.sDatosGridView(5, 2) = "100" 'Ancho
        DatosDiseñoFac.sDatosGridView(5, 3) = "Importe" 'Tipo

        DatosDiseñoFac.sDatosGridView(6, 0) = "Importe Total" 'Titulo
        DatosDiseñoFac.sDatosGridView(6, 1) = "Total" 'Campo
        DatosDiseñoFac.sDatosGridView(6, 2) = "100" 'Ancho
        DatosDiseñoFac.sDatosGridView(6, 3) = "Importe" 'Tipo

        DatosDiseñoFac.sDatosGridView(7, 0) = "% Retención" 'Titulo
        DatosDiseñoFac.sDatosGridView(7, 1) = "numPorRetencion" 'Campo
        DatosDiseñoFac.sDatosGridView(7, 2) = "100" 'Ancho
        DatosDiseñoFac.sDatosGridView(7, 3) = "Porcentaje" 'Tipo

        DatosDiseñoFac.sDatosGridView(8, 0) = "Imp. Retención" 'Titulo
        DatosDiseñoFac.sDatosGridView(8, 1) = "numImpRectencion" 'Campo
        DatosDiseñoFac.sDatosGridView(8, 2) = "110" 'Ancho
        DatosDiseñoFac.sDatosGridView(8, 3) = "Importe" 'Tipo

        ' The field is named "Codigo" and not a customer or supplier key, because LLenarRejilla
        ' fills it from numCdCliente or numCdProveedor depending on the mode.
        DatosDiseñoFac.sDatosGridView(9, 0) = "Codigo" 'Titulo
        DatosDiseñoFac.sDatosGridView(9, 1) = "Codigo" 'Campo
        DatosDiseñoFac.sDatosGridView(9, 2) = "80" 'Ancho
        DatosDiseñoFac.sDatosGridView(9, 3) = "Entero" 'Tipo

        DatosDiseñoFac.sDatosGridView(10, 0) = "Nombre" 'Titulo
        DatosDiseñoFac.sDatosGridView(10, 1) = "strNombre" 'Campo
        DatosDiseñoFac.sDatosGridView(10, 2) = "400" 'Ancho
        DatosDiseñoFac.sDatosGridView(10, 3) = "Texto" 'Tipo

        DatosDiseñoFac.sDatosGridView(11, 0) = "Cif" 'Titulo
        DatosDiseñoFac.sDatosGridView(11, 1) = "strNif" 'Campo
        DatosDiseñoFac.sDatosGridView(11, 2) = "80" 'Ancho
        DatosDiseñoFac.sDatosGridView(11, 3) = "Texto" 'Tipo

        DatosDiseñoFac.sDatosGridView(12, 0) = "Dirección" 'Titulo
        DatosDiseñoFac.sDatosGridView(12, 1) = "strDomici" 'Campo
        DatosDiseñoFac.sDatosGridView(12, 2) = "350" 'Ancho
        DatosDiseñoFac.sDatosGridView(12, 3) = "Texto" 'Tipo

        DatosDiseñoFac.sDatosGridView(13, 0) = "CP" 'Titulo
        DatosDiseñoFac.sDatosGridView(13, 1) = "strCodPos" 'Campo
        DatosDiseñoFac.sDatosGridView(13, 2) = "80" 'Ancho
        DatosDiseñoFac.sDatosGridView(13, 3) = "Texto" 'Tipo

        DatosDiseñoFac.sDatosGridView(14, 0) = "Poblacion" 'Titulo
        DatosDiseñoFac.sDatosGridView(14, 1) = "strPoblaci" 'Campo
        DatosDiseñoFac.sDatosGridView(14, 2) = "250" 'Ancho
        DatosDiseñoFac.sDatosGridView(14, 3) = "Texto" 'Tipo

        DatosDiseñoFac.sDatosGridView(15, 0) = "Provincia" 'Titulo
        DatosDiseñoFac.sDatosGridView(15, 1) = "strProvinc" 'Campo
        DatosDiseñoFac.sDatosGridView(15, 2) = "200" 'Ancho
        DatosDiseñoFac.sDatosGridView(15, 3) = "Texto" 'Tipo

        DatosDiseñoFac.sDatosGridView(16, 0) = "Pais" 'Titulo
        DatosDiseñoFac.sDatosGridView(16, 1) = "strPais" 'Campo
        DatosDiseñoFac.sDatosGridView(16, 2) = "100" 'Ancho
        DatosDiseñoFac.sDatosGridView(16, 3) = "Texto" 'Tipo

        ' The table returned here becomes dtDatos, and its columns are the targets of the
        ' positional Rows.Add calls.
        dtDatos = objDesignerGridBand.CrearColumnasGridView(gridDatos, gridDatosView, DatosDiseñoFac.sDatosGridView, "Datos", sTabla, False, False, False)

        If Not bCliente Then
            ' In supplier mode the retention columns stay in the table, where LLenarRejilla writes
            ' 0 and 0, but they are hidden because the supplier query selects no retention fields.
            gridDatosView.Columns("numPorRetencion").Visible = False
            gridDatosView.Columns("numImpRectencion").Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Validates the inputs, refills dtDatos for the chosen document kind, binds it and rebuilds
    ''' the footer sums. The checks run in this order: start date, end date, start not after end,
    ''' start code chosen, end code chosen, start code not above end code. The first failing check
    ''' shows a message, opens the relevant picker when there is one, and stops before any query
    ''' runs.
    ''' </summary>
    Private Sub CargaGrid()

        If Not IsDate(dtDeFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha Inicial", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Sub
        End If

        If Not IsDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha Final", False, False, False, "", "")
            dtAFecha.ShowPopup()
            Exit Sub
        End If

        ' Both values are dates at this point, so only their order is checked. For example, a
        ' start day later in the month than the end day shows the message and returns without
        ' opening a popup.
        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la Fecha Final", False, False, False, "", "")
                Exit Sub
            End If
        End If

        If slueDeCliente.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Código Inicial", False, False, False, "", "")
            slueDeCliente.ShowPopup()
            Exit Sub
        End If

        If slueACliente.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Código Final", False, False, False, "", "")
            slueACliente.ShowPopup()
            Exit Sub
        End If

        ' Compares the codes in the focused rows of the two lookup views. For example, a start of
        ' 120 and an end of 45 shows the message and reopens the start lookup.
        If slueDeClienteView.GetFocusedRowCellValue(CampoCodigo) > slueAClienteView.GetFocusedRowCellValue(CampoCodigo) Then
            objMsgBoxVoz.Show("El Código Final no puede ser Menor que el Inicial", False, False, False, "", "")
            slueDeCliente.ShowPopup()
            Exit Sub
        End If

        ' Clearing is needed because LLenarRejilla appends to dtDatos; without it, rows from the
        ' previous filter would remain above the new ones.
        dtDatos.Clear()
        dtDatos = LLenarRejilla()
        gridDatos.DataSource = dtDatos
        gridDatos.Visible = True

        'Creamos el Resumen
        gridDatosView.Columns("BaseImponible").Summary.Clear()
        gridDatosView.Columns("Iva").Summary.Clear()
        gridDatosView.Columns("Re").Summary.Clear()
        gridDatosView.Columns("Total").Summary.Clear()
        gridDatosView.Columns("numImpRectencion").Summary.Clear()

        'Creamos el resumen
        objFunciones.CrearSumatorioGrupoGRIDView(gridDatos, gridDatosView, "BaseImponible", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        ' One sum group summary is created per amount column with currency format {0:c2};
        ' numImpRectencion is included even when it is hidden in supplier mode.
        objFunciones.CrearSumatorioGrupoGRIDView(gridDatos, gridDatosView, "Iva", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRIDView(gridDatos, gridDatosView, "Re", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRIDView(gridDatos, gridDatosView, "Total", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRIDView(gridDatos, gridDatosView, "numImpRectencion", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)

        ' Column summaries are cleared again after the group summaries are created, then exactly
        ' one Sum item is added per amount column, so running the filter repeatedly does not stack
        ' duplicate footer totals.
        gridDatosView.Columns("BaseImponible").Summary.Clear()
        gridDatosView.Columns("Iva").Summary.Clear()
        gridDatosView.Columns("Re").Summary.Clear()
        gridDatosView.Columns("Total").Summary.Clear()
        gridDatosView.Columns("numImpRectencion").Summary.Clear()

        gridDatosView.Columns("BaseImponible").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "BaseImponible", "{0:c2}")})
        gridDatosView.Columns("Iva").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Iva", "{0:c2}")})
        gridDatosView.Columns("Re").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Re", "{0:c2}")})
        gridDatosView.Columns("Total").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Total", "{0:c2}")})
        gridDatosView.Columns("numImpRectencion").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImpRectencion", "{0:c2}")})
        ' The column Sum items only show once the footer is turned on.
        gridDatosView.OptionsView.ShowFooter = True

        'Expandimos los grupos
        gridDatosView.ExpandAllGroups()
    End Sub

    ''' <summary>
    ''' Repeats CargaGrid's input checks so that the receipts and payments options, which never
    ''' reach CargaGrid, are validated before sFiltro is built. It then dispatches on the radio
    ''' option and switches NavigationFrame1 to the matching page.
    ''' </summary>
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        If Not IsDate(dtDeFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha Inicial", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Sub
        End If

        If Not IsDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha Final", False, False, False, "", "")
            dtAFecha.ShowPopup()
            Exit Sub
        End If

        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la Fecha Final", False, False, False, "", "")
                Exit Sub
            End If
        End If

        If slueDeCliente.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Código Inicial", False, False, False, "", "")
            slueDeCliente.ShowPopup()
            Exit Sub
        End If

        If slueACliente.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Código Final", False, False, False, "", "")
            slueACliente.ShowPopup()
            Exit Sub
        End If

        If slueDeClienteView.GetFocusedRowCellValue(CampoCodigo) > slueAClienteView.GetFocusedRowCellValue(CampoCodigo) Then
            objMsgBoxVoz.Show("El Código Final no puede ser Menor que el Inicial", False, False, False, "", "")
            slueDeCliente.ShowPopup()
            Exit Sub
        End If

        ' Indexes 0–3 are document kinds loaded into gridDatos on page 0; 4 is receipts and 5 is
        ' payments, both shown in grdCobrosPagos on page 1.
        Select Case RadioGroup1.SelectedIndex

            Case 0, 1, 2, 3
                CargaGrid()
                NavigationFrame1.SelectedPageIndex = 0

            Case 4
                ' The dates go in as quoted dd/MM/yyyy literals and the range codes as bare
                ' numbers on CajaMovi.numCodigo. For example, codes 10 and 20 yield
                ' "CajaMovi.numCodigo>=10" and "CajaMovi.numCodigo<=20".
                sFiltro = " AND CajaMovi.fecFechaCaja>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.fecFechaCaja<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.numCodigo>=" & slueDeClienteView.GetFocusedRowCellValue(CampoCodigo) &
                " AND CajaMovi.fecFechaCaja>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.fecFechaCaja<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.numCodigo<=" & slueAClienteView.GetFocusedRowCellValue(CampoCodigo)

                ' CargarCobros reads sFiltro, so the assignment above must come first.
                CargarCobros()
                NavigationFrame1.SelectedPageIndex = 1

            Case 5
                sFiltro = " AND CajaMovi.fecFechaCaja>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.fecFechaCaja<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.numCodigo>=" & slueDeClienteView.GetFocusedRowCellValue(CampoCodigo) &
                " AND CajaMovi.fecFechaCaja>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.fecFechaCaja<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.numCodigo<=" & slueAClienteView.GetFocusedRowCellValue(CampoCodigo)

                ' CargarPagos uses the same sFiltro built just above.
                CargarPagos()
                NavigationFrame1.SelectedPageIndex = 1

        End Select
    End Sub

    ''' <summary>
    ''' Chooses the document table and its number and total columns from the mode and radio option,
    ''' builds a join with the customer or supplier master, runs it through LlenarDataTable, and
    ''' copies each result row into dtDatos in CrearColumnas order. It returns dtDatos itself and is
    ''' only reached from CargaGrid, which is called for options 0–3, the cases handled here.
    ''' </summary>
    Private Function LLenarRejilla() As DataTable
        ' Column used to read each row's customer or supplier code into the grid's "Codigo"
        ' column.
        Dim sCampoCdClienteMaster As String = "numCdCliente"
        Dim sCampos As String
        Dim sTabla As String
        Dim sFiltros As String
        Dim sSql As String
        Dim dtTabla As DataTable
        Dim drFila As DataRow

        Dim sCampoNumCdDocumento As String
        Dim sCampoNumTotalImporte As String

        If Not bCliente Then
            sCampoCdClienteMaster = "numCdProveedor"
        End If

        If bCliente Then
            ' For example, customer mode with option 1 selects AlbClientes, numTotalAlbaran and
            ' strNumAlbaran.
            Select Case RadioGroup1.SelectedIndex
                Case 0
                    sTabla = "FacClientes"
                    sCampoNumTotalImporte = "numTotalFactura"
                    sCampoNumCdDocumento = "strNumFactura"

                Case 1
                    sTabla = "AlbClientes"
                    sCampoNumTotalImporte = "numTotalAlbaran"
                    sCampoNumCdDocumento = "strNumAlbaran"

                Case 2
                    sTabla = "PedClientes"
                    sCampoNumTotalImporte = "numTotalPedido"
                    sCampoNumCdDocumento = "strNumPedido"

                Case 3
                    sTabla = "PreClientes"
                    sCampoNumTotalImporte = "numTotalPresupuesto"
                    sCampoNumCdDocumento = "strNumPresupuesto"

            End Select

            ' Restricts fecFecha to the two dates, written as dd/MM/yyyy literals, and
            ' numCdCliente to the codes focused in the two lookups.
            sFiltros = " WHERE " & sTabla & ".fecFecha>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND " & sTabla & ".fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND Clientes.numCdCliente>=" & slueDeClienteView.GetFocusedRowCellValue("numCdCliente") & " AND Clientes.numCdCliente<=" & slueAClienteView.GetFocusedRowCellValue("numCdCliente")

            ' The customer select includes numPorRetencion and numImpRectencion, which the
            ' customer Rows.Add reads. The regular totals and the *esp totals are both selected so
            ' the per-row choice below can use either set.
            sCampos = "SELECT " & sTabla & ".numPorRetencion, " & sTabla & ".numImpRectencion, Clientes.numCdCliente, Clientes.strNombre, Clientes.strNif, Clientes.strDomici, Clientes.strCodPos, Clientes.strPoblaci, Clientes.strProvinc, Clientes.strPais, " & sTabla & "." & sCampoNumCdDocumento & ", " & sTabla & ".strSuDocumento, " & sTabla & ".strSerie, " & sTabla & ".fecFecha, " & sTabla & ".numTotalImporte, " & sTabla & ".numTotalRE, " & sTabla & ".numTotalIva, " & sTabla & "." & sCampoNumTotalImporte & ", " & sTabla & ".bolUtilPREesp, " & sTabla & ".numBIesp, " & sTabla & ".numIVAesp, " & sTabla & ".numREesp, " & sTabla & ".numIMPTOTALesp"
            ' Rows come back ordered by customer name, which is the order they are appended to
            ' dtDatos.
            sSql = sCampos & " FROM Clientes INNER JOIN " & sTabla & " ON Clientes.numCdCliente = " & sTabla & ".numCdCliente" & sFiltros & " ORDER BY Clientes.strNombre "
        Else
            Select Case RadioGroup1.SelectedIndex
                Case 0
                    sTabla = "FacProveedores"
                    sCampoNumTotalImporte = "numTotalFactura"
                    sCampoNumCdDocumento = "strNumFactura"

                Case 1
                    sTabla = "AlbProveedores"
                    sCampoNumTotalImporte = "numTotalAlbaran"
                    sCampoNumCdDocumento = "strNumAlbaran"

                Case 2
                    sTabla = "PedProveedores"
                    sCampoNumTotalImporte = "numTotalPedido"
                    sCampoNumCdDocumento = "strNumPedido"

                Case 3
                    sTabla = "PreProveedores"
                    sCampoNumTotalImporte = "numTotalPresupuesto"
                    sCampoNumCdDocumento = "strNumPresupuesto"

            End Select

            ' Supplier version of the same filter, with numCdProveedor as the code column.
            sFiltros = " WHERE " & sTabla & ".fecFecha>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND " & sTabla & ".fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND Proveedores.numCdProveedor>=" & slueDeClienteView.GetFocusedRowCellValue("numCdProveedor") & " AND " & sTabla & ".fecFecha>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND " & sTabla & ".fecFecha<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND Proveedores.numCdProveedor<=" & slueAClienteView.GetFocusedRowCellValue("numCdProveedor")

            ' No retention fields are selected here, which is why the supplier rows below write 0
            ' for both retention columns.
            sCampos = "SELECT " & sTabla & ".bolUtilPREesp, Proveedores.numCdProveedor, Proveedores.strNombre, Proveedores.strNif, Proveedores.strDomici, Proveedores.strCodPos, Proveedores.strPoblaci, Proveedores.strProvinc, Proveedores.strPais, " & sTabla & "." & sCampoNumCdDocumento & ", " & sTabla & ".strSuDocumento, " & sTabla & ".strSerie, " & sTabla & ".fecFecha, " & sTabla & ".numTotalImporte, " & sTabla & ".numTotalRE, " & sTabla & ".numTotalIva, " & sTabla & "." & sCampoNumTotalImporte & ",  " & sTabla & ".numBIesp, " & sTabla & ".numIVAesp, " & sTabla & ".numREesp, " & sTabla & ".numIMPTOTALesp"
            sSql = sCampos & " FROM Proveedores INNER JOIN " & sTabla & " ON Proveedores.numCdProveedor = " & sTabla & ".numCdProvedor" & sFiltros & " ORDER BY Proveedores.strNombre "
        End If

        ' The query runs against the database; the copy loop below reads this table's columns by
        ' name.
        dtTabla = objFunciones.LlenarDataTable(sSql)

        ' With no matching rows, nothing is appended and dtDatos is returned as CargaGrid left it.
        If dtTabla.Rows.Count > 0 Then
            drFila = dtTabla.Rows(0)
            For Each drFila In dtTabla.Rows
                ' Rows with bolUtilPREesp False take the regular base, VAT, RE and document total.
                ' Rows with it True take numBIesp, numIVAesp, numREesp and numIMPTOTALesp, and get
                ' zero retention in both modes.
                If drFila("bolUtilPREesp") = False Then
                    If bCliente Then
                        ' The values follow the layout order: flag, number, date, base, VAT, RE,
                        ' total, retention %, retention amount, code, name, NIF, address,
                        ' postcode, town, province, country. The date is stored as a dd/MM/yyyy
                        ' string.
                        dtDatos.Rows.Add(drFila("bolUtilPREesp"), drFila(sCampoNumCdDocumento), Format(drFila("fecFecha"), "dd/MM/yyyy"), drFila("numTotalImporte"), drFila("numTotalIva"), drFila("numTotalRE"), drFila(sCampoNumTotalImporte), drFila("numPorRetencion"), drFila("numImpRectencion"), drFila(sCampoCdClienteMaster), drFila("strNombre"), drFila("strNif"), drFila("strDomici"), drFila("strCodPos"), drFila("strPoblaci"), drFila("strProvinc"), drFila("strPais"))
                    Else
                        ' Suppliers have no retention fields in the query, so 0 fills both
                        ' retention positions.
                        dtDatos.Rows.Add(drFila("bolUtilPREesp"), drFila(sCampoNumCdDocumento), Format(drFila("fecFecha"), "dd/MM/yyyy"), drFila("numTotalImporte"), drFila("numTotalIva"), drFila("numTotalRE"), drFila(sCampoNumTotalImporte), 0, 0, drFila(sCampoCdClienteMaster), drFila("strNombre"), drFila("strNif"), drFila("strDomici"), drFila("strCodPos"), drFila("strPoblaci"), drFila("strProvinc"), drFila("strPais"))
                    End If
                Else
                    ' The *esp amounts occupy the same positions as the regular totals, so the
                    ' footer sums add both kinds of rows together.
                    dtDatos.Rows.Add(drFila("bolUtilPREesp"), drFila(sCampoNumCdDocumento), Format(drFila("fecFecha"), "dd/MM/yyyy"), drFila("numBIesp"), drFila("numIVAesp"), drFila("numREesp"), drFila("numIMPTOTALesp"), 0, 0, drFila(sCampoCdClienteMaster), drFila("strNombre"), drFila("strNif"), drFila("strDomici"), drFila("strCodPos"), drFila("strPoblaci"), drFila("strProvinc"), drFila("strPais"))
                End If
            Next
        End If

        Return dtDatos
    End Function

    ''' <summary>
    ''' Changing the radio option reloads the view at once, after the same date and selection
    ''' checks; only the messages' wording differs. For options 0–3 the code-order check runs inside
    ''' CargaGrid.
    ''' </summary>
    Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGroup1.SelectedIndexChanged
        If Not IsDate(dtDeFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha Inicial", False, False, False, "", "")
            dtDeFecha.ShowPopup()
            Exit Sub
        End If

        If Not IsDate(dtAFecha.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha Final", False, False, False, "", "")
            dtAFecha.ShowPopup()
            Exit Sub
        End If

        If IsDate(dtDeFecha.EditValue) And IsDate(dtAFecha.EditValue) Then
            If dtDeFecha.EditValue > dtAFecha.EditValue Then
                objMsgBoxVoz.Show("La Fecha Inicial no puede ser Mayor a la fecha Final", False, False, False, "", "")
                Exit Sub
            End If
        End If

        If slueDeCliente.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Cliente Inicial", False, False, False, "", "")
            slueDeCliente.ShowPopup()
            Exit Sub
        End If

        If slueACliente.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Cliente Final", False, False, False, "", "")
            slueACliente.ShowPopup()
            Exit Sub
        End If

        ' The dispatch is the same as in btnFiltrar_Click: 0–3 go to page 0, and 4 or 5 build
        ' sFiltro and go to page 1.
        Select Case RadioGroup1.SelectedIndex

            Case 0, 1, 2, 3
                CargaGrid()
                NavigationFrame1.SelectedPageIndex = 0

            Case 4
                sFiltro = " AND CajaMovi.fecFechaCaja>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.fecFechaCaja<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.numCodigo>=" & slueDeClienteView.GetFocusedRowCellValue(CampoCodigo) &
                " AND CajaMovi.fecFechaCaja>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.fecFechaCaja<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.numCodigo<=" & slueAClienteView.GetFocusedRowCellValue(CampoCodigo)

                CargarCobros()
                NavigationFrame1.SelectedPageIndex = 1

            Case 5
                sFiltro = " AND CajaMovi.fecFechaCaja>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.fecFechaCaja<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.numCodigo>=" & slueDeClienteView.GetFocusedRowCellValue(CampoCodigo) &
                " AND CajaMovi.fecFechaCaja>= '" & Format(dtDeFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.fecFechaCaja<='" & Format(dtAFecha.EditValue, "dd/MM/yyyy") & "' AND CajaMovi.numCodigo<=" & slueAClienteView.GetFocusedRowCellValue(CampoCodigo)

                CargarPagos()
                NavigationFrame1.SelectedPageIndex = 1

        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds grdCobrosPagos with customer receipts. The query joins VtosClientes to CajaMovi on
    ''' the receipt number and keeps movements with bolDirecto 0 and bolCobro 1, plus sFiltro,
    ''' newest due date first. A 13-column layout and the SQL go to CrearColumnasGrid, and lookups
    ''' are then attached for payment method and cash box.
    ''' </summary>
    Private Sub CargarCobros()
        Dim DatosDiseñoDoc As New DiseñoGrid
        Dim sSql As String
        Dim ds As New DataSet

        sSql = "SELECT VtosClientes.strNumRecibo, VtosClientes.strNumAgrupacion, VtosClientes.numCdFormaPago, CajaMovi.strCdCaja, CajaMovi.fecFechaCaja, CajaMovi.fecFechaDoc, VtosClientes.fecFechaVto, CajaMovi.numCodigo, CajaMovi.strNombre, CajaMovi.numImporte, CajaMovi.strFormaPago, CajaMovi.bolPago, CajaMovi.numAsiento, CajaMovi.bolDirecto, CajaMovi.strNumDocDirecto, CajaMovi.bolCobro, CajaMovi.strCuentaCaja, CajaMovi.strOperario, CajaMovi.strCuentaConta, CajaMovi.strNotas FROM VtosClientes INNER JOIN CajaMovi ON VtosClientes.strNumRecibo = CajaMovi.strNumRecibo WHERE CajaMovi.bolDirecto = 0 AND CajaMovi.bolCobro = 1 " & sFiltro & " ORDER BY VtosClientes.fecFechaVto DESC"

        ' The bounds (12, 3) give 13 columns with 4 attributes each.
        ReDim DatosDiseñoDoc.sDatosGridView(12, 3) 'Definimos el número posic matriz del array
        DatosDiseñoDoc.sDatosGridView(0, 0) = "Caja" 'Titulo
        DatosDiseñoDoc.sDatosGridView(0, 1) = "strCdCaja" 'Campo
        DatosDiseñoDoc.sDatosGridView(0, 2) = "120" 'Ancho
        DatosDiseñoDoc.sDatosGridView(0, 3) = "Texto" 'Tipo

        DatosDiseñoDoc.sDatosGridView(1, 0) = "Fecha Caja" 'Titulo
        DatosDiseñoDoc.sDatosGridView(1, 1) = "fecFechaCaja" 'Campo
        DatosDiseñoDoc.sDatosGridView(1, 2) = "95" 'Ancho
        DatosDiseñoDoc.sDatosGridView(1, 3) = "Fecha" 'Tipo

        DatosDiseñoDoc.sDatosGridView(2, 0) = "Cuenta Caja" 'Titulo
        DatosDiseñoDoc.sDatosGridView(2, 1) = "strCuentaCaja" 'Campo
        DatosDiseñoDoc.sDatosGridView(2, 2) = "100" 'Ancho
        DatosDiseñoDoc.sDatosGridView(2, 3) = "Texto" 'Tipo

        DatosDiseñoDoc.sDatosGridView(3, 0) = "Nº Recibo" 'Titulo
        DatosDiseñoDoc.sDatosGridView(3, 1) = "strNumRecibo" 'Campo
        DatosDiseñoDoc.sDatosGridView(3, 2) = "130" 'Ancho
        DatosDiseñoDoc.sDatosGridView(3, 3) = "Texto" 'Tipo

        DatosDiseñoDoc.sDatosGridView(4, 0) = "Importe" 'Titulo
        DatosDiseñoDoc.sDatosGridView(4, 1) = "numImporte" 'Campo
        DatosDiseñoDoc.sDatosGridView(4, 2) = "95" 'Ancho
        DatosDiseñoDoc.sDatosGridView(4, 3) = "Importe" 'Tipo

        DatosDiseñoDoc.sDatosGridView(5, 0) = "Documento" 'Titulo
        DatosDiseñoDoc.sDatosGridView(5, 1) = "strFormaPago" 'Campo
        DatosDiseñoDoc.sDatosGridView(5, 2) = "120" 'Ancho
        DatosDiseñoDoc.sDatosGridView(5, 3) = "Texto" 'Tipo

        DatosDiseñoDoc.sDatosGridView(6, 0) = "Forma de Pago" 'Titulo
        DatosDiseñoDoc.sDatosGridView(6, 1) = "numCdFormaPago" 'Campo
        DatosDiseñoDoc.sDatosGridView(6, 2) = "120" 'Ancho
        DatosDiseñoDoc.sDatosGridView(6, 3) = "Entero" 'Tipo

        ' This column and "Fecha Caja" are both bound to fecFechaCaja, so they show the same value
        ' under different titles.
        DatosDiseñoDoc.sDatosGridView(7, 0) = "Fecha Cobro" 'Titulo
        DatosDiseñoDoc.sDatosGridView(7, 1) = "fecFechaCaja" 'Campo
        DatosDiseñoDoc.sDatosGridView(7, 2) = "95" 'Ancho
        DatosDiseñoDoc.sDatosGridView(7, 3) = "Fecha" 'Tipo

        DatosDiseñoDoc.sDatosGridView(8, 0) = "Fecha Vencimiento" 'Titulo
        DatosDiseñoDoc.sDatosGridView(8, 1) = "fecFechaVto" 'Campo
        DatosDiseñoDoc.sDatosGridView(8, 2) = "95" 'Ancho
        DatosDiseñoDoc.sDatosGridView(8, 3) = "Fecha" 'Tipo

        DatosDiseñoDoc.sDatosGridView(9, 0) = "Código" 'Titulo
        DatosDiseñoDoc.sDatosGridView(9, 1) = "numCodigo" 'Campo
        DatosDiseñoDoc.sDatosGridView(9, 2) = "90" 'Ancho
        DatosDiseñoDoc.sDatosGridView(9, 3) = "Entero" 'Tipo

        DatosDiseñoDoc.sDatosGridView(10, 0) = "Nombre" 'Titulo
        DatosDiseñoDoc.sDatosGridView(10, 1) = "strNombre" 'Campo
        DatosDiseñoDoc.sDatosGridView(10, 2) = "300" 'Ancho
        DatosDiseñoDoc.sDatosGridView(10, 3) = "Texto" 'Tipo

        ' Only the receipts query selects strOperario, so this column is absent from the payments
        ' layout.
        DatosDiseñoDoc.sDatosGridView(11, 0) = "Usuario" 'Titulo
        DatosDiseñoDoc.sDatosGridView(11, 1) = "strOperario" 'Campo
        DatosDiseñoDoc.sDatosGridView(11, 2) = "95" 'Ancho
        DatosDiseñoDoc.sDatosGridView(11, 3) = "Texto" 'Tipo

        DatosDiseñoDoc.sDatosGridView(12, 0) = "Observaciones" 'Titulo
        DatosDiseñoDoc.sDatosGridView(12, 1) = "strNotas" 'Campo
        DatosDiseñoDoc.sDatosGridView(12, 2) = "500" 'Ancho
        DatosDiseñoDoc.sDatosGridView(12, 3) = "Memo" 'Tipo

        ' The whole grid, columns and data, is rebuilt from the layout and SQL on each call,
        ' replacing whatever CargarPagos or an earlier call left.
        grdCobrosPagos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdCobrosPagos, grdCobrosPagosView, "Caja", DatosDiseñoDoc.sDatosGridView, "Movimientos Caja", "VtosClientes", sSql, False, False, False, False, False, Nothing)
        grdCobrosPagosView.OptionsView.ShowViewCaption = False

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        ' The numCdFormaPago column gets a lookup from FormasPago that shows code and name.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdCobrosPagosView, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCodigo, strNombre FROM Cajas"
        ' The Cajas lookup shows numCodigo and strNombre and is passed strCdCaja in the same
        ' argument position where the payment-method call passes numCdFormaPago.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdCobrosPagosView, "numCodigo", "Código", 80, "strNombre", "Caja", 300, "strCdCaja", False, False, False, "", "", 0, False, Nothing)

    End Sub

    ''' <summary>
    ''' Payments counterpart of CargarCobros: it uses VtosProveedores and keeps CajaMovi rows with
    ''' bolDirecto 0 and bolPago 1, filtered by the same sFiltro. It has a 12-column layout without
    ''' the user column.
    ''' </summary>
    Private Sub CargarPagos()
        Dim DatosDiseñoDoc As New DiseñoGrid
        Dim sSql As String
        Dim ds As New DataSet

        sSql = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.strNumAgrupacion, VtosProveedores.numCdFormaPago, CajaMovi.strCdCaja, CajaMovi.fecFechaCaja, CajaMovi.fecFechaDoc, VtosProveedores.fecFechaVto, CajaMovi.numCodigo, CajaMovi.strNombre, CajaMovi.numImporte, CajaMovi.strFormaPago, CajaMovi.bolPago, CajaMovi.numAsiento, CajaMovi.bolDirecto, CajaMovi.strNumDocDirecto, CajaMovi.bolCobro, CajaMovi.strCuentaCaja, CajaMovi.strCuentaConta, CajaMovi.strNotas FROM VtosProveedores INNER JOIN CajaMovi ON VtosProveedores.strNumRecibo = CajaMovi.strNumRecibo WHERE CajaMovi.bolDirecto = 0 AND CajaMovi.bolPago = 1 " & sFiltro & " ORDER BY VtosProveedores.fecFechaVto DESC"

        ' The bounds (11, 3) give 12 columns with 4 attributes each.
        ReDim DatosDiseñoDoc.sDatosGridView(11, 3) 'Definimos el número posic matriz del array
        DatosDiseñoDoc.sDatosGridView(0, 0) = "Caja" 'Titulo
        DatosDiseñoDoc.sDatosGridView(0, 1) = "strCdCaja" 'Campo
        DatosDiseñoDoc.sDatosGridView(0, 2) = "120" 'Ancho
        DatosDiseñoDoc.sDatosGridView(0, 3) = "Texto" 'Tipo

        DatosDiseñoDoc.sDatosGridView(1, 0) = "Fecha Caja" 'Titulo
        DatosDiseñoDoc.sDatosGridView(1, 1) = "fecFechaCaja" 'Campo
        DatosDiseñoDoc.sDatosGridView(1, 2) = "95" 'Ancho
        DatosDiseñoDoc.sDatosGridView(1, 3) = "Fecha" 'Tipo

        DatosDiseñoDoc.sDatosGridView(2, 0) = "Cuenta Caja" 'Titulo
        DatosDiseñoDoc.sDatosGridView(2, 1) = "strCuentaCaja" 'Campo
        DatosDiseñoDoc.sDatosGridView(2, 2) = "100" 'Ancho
        DatosDiseñoDoc.sDatosGridView(2, 3) = "Texto" 'Tipo

        DatosDiseñoDoc.sDatosGridView(3, 0) = "Nº Recibo" 'Titulo
        DatosDiseñoDoc.sDatosGridView(3, 1) = "strNumRecibo" 'Campo
        DatosDiseñoDoc.sDatosGridView(3, 2) = "130" 'Ancho
        DatosDiseñoDoc.sDatosGridView(3, 3) = "Texto" 'Tipo

        DatosDiseñoDoc.sDatosGridView(4, 0) = "Importe" 'Titulo
        DatosDiseñoDoc.sDatosGridView(4, 1) = "numImporte" 'Campo
        DatosDiseñoDoc.sDatosGridView(4, 2) = "95" 'Ancho
        DatosDiseñoDoc.sDatosGridView(4, 3) = "Importe" 'Tipo

        DatosDiseñoDoc.sDatosGridView(5, 0) = "Documento" 'Titulo
        DatosDiseñoDoc.sDatosGridView(5, 1) = "strFormaPago" 'Campo
        DatosDiseñoDoc.sDatosGridView(5, 2) = "120" 'Ancho
        DatosDiseñoDoc.sDatosGridView(5, 3) = "Texto" 'Tipo

        DatosDiseñoDoc.sDatosGridView(6, 0) = "Forma de Pago" 'Titulo
        DatosDiseñoDoc.sDatosGridView(6, 1) = "numCdFormaPago" 'Campo
        DatosDiseñoDoc.sDatosGridView(6, 2) = "120" 'Ancho
        DatosDiseñoDoc.sDatosGridView(6, 3) = "Entero" 'Tipo

        ' The receipts title is reused here, still bound to fecFechaCaja like "Fecha Caja".
        DatosDiseñoDoc.sDatosGridView(7, 0) = "Fecha Cobro" 'Titulo
        DatosDiseñoDoc.sDatosGridView(7, 1) = "fecFechaCaja" 'Campo
        DatosDiseñoDoc.sDatosGridView(7, 2) = "95" 'Ancho
        DatosDiseñoDoc.sDatosGridView(7, 3) = "Fecha" 'Tipo

        DatosDiseñoDoc.sDatosGridView(8, 0) = "Fecha Vencimiento" 'Titulo
        DatosDiseñoDoc.sDatosGridView(8, 1) = "fecFechaVto" 'Campo
        DatosDiseñoDoc.sDatosGridView(8, 2) = "95" 'Ancho
        DatosDiseñoDoc.sDatosGridView(8, 3) = "Fecha" 'Tipo

        DatosDiseñoDoc.sDatosGridView(9, 0) = "Código" 'Titulo
        DatosDiseñoDoc.sDatosGridView(9, 1) = "numCodigo" 'Campo
        DatosDiseñoDoc.sDatosGridView(9, 2) = "90" 'Ancho
        DatosDiseñoDoc.sDatosGridView(9, 3) = "Entero" 'Tipo

        DatosDiseñoDoc.sDatosGridView(10, 0) = "Nombre" 'Titulo
        DatosDiseñoDoc.sDatosGridView(10, 1) = "strNombre" 'Campo
        DatosDiseñoDoc.sDatosGridView(10, 2) = "300" 'Ancho
        DatosDiseñoDoc.sDatosGridView(10, 3) = "Texto" 'Tipo

        DatosDiseñoDoc.sDatosGridView(11, 0) = "Observaciones" 'Titulo
        DatosDiseñoDoc.sDatosGridView(11, 1) = "strNotas" 'Campo
        DatosDiseñoDoc.sDatosGridView(11, 2) = "500" 'Ancho
        DatosDiseñoDoc.sDatosGridView(11, 3) = "Memo" 'Tipo

        ' Like in CargarCobros, this replaces the grid's columns and data source entirely.
        grdCobrosPagos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdCobrosPagos, grdCobrosPagosView, "Caja", DatosDiseñoDoc.sDatosGridView, "Movimientos Caja", "VtosProveedores", sSql, False, False, False, False, False, Nothing)
        grdCobrosPagosView.OptionsView.ShowViewCaption = False

        sSql = "SELECT numCdFormaPago, strNombre FROM FormasPago"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdCobrosPagosView, "numCdFormaPago", "Forma de Pago", 80, "strNombre", "Nombre", 150, "numCdFormaPago", False, False, False, "", "", 0, False, Nothing)

        sSql = "SELECT numCodigo, strNombre FROM Cajas"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdCobrosPagosView, "numCodigo", "Código", 80, "strNombre", "Caja", 300, "strCdCaja", False, False, False, "", "", 0, False, Nothing)

    End Sub

    ''' <summary>
    ''' Paints some headers by hand: numCodigo always gets a light-green border, and other columns
    ''' only when they are not editable and their header BackColor is not LimeGreen, in which case
    ''' the border is light gray. Each painted header gets a border on the full bounds, a vertical
    ''' gradient fill inside it, the caption and the inner glyphs, then Handled stops default
    ''' painting; any other header keeps the default look.
    ''' </summary>
    Private Sub grdCobrosPagosView_CustomDrawColumnHeader(sender As Object, e As ColumnHeaderCustomDrawEventArgs) Handles grdCobrosPagosView.CustomDrawColumnHeader
        ' The event can arrive with no column; those areas keep default drawing.
        If e.Column Is Nothing Then Exit Sub

        Dim sColumna As String = e.Column.FieldName

        Select Case sColumna
            Case "numCodigo"
                ' Setting GradientMode on the column's appearance persists, so it also applies to
                ' later paints of this header.
                e.Column.AppearanceHeader.GradientMode = LinearGradientMode.Vertical

                Dim r As Rectangle, brush As Brush
                r = e.Bounds

                ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.LightGreen, ButtonBorderStyle.Solid) 'Este es el color del borde

                brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
                ' The fill is shrunk one pixel per side so the border stays visible; for example,
                ' a 100×20 header at (0,0) is filled from (1,1) with a 98×18 rectangle.
                r.Inflate(-1, -1)

                e.Graphics.FillRectangle(brush, r)

                e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)

                ' Because Handled skips default painting, the inner elements such as sort or
                ' filter glyphs must be drawn here or they would vanish.
                For Each ei As DrawElementInfo In e.Info.InnerElements
                    If ei.Visible Then ObjectPainter.DrawObject(e.Cache, ei.ElementPainter, ei.ElementInfo)
                Next

                e.Handled = True
            Case Else
                ' Editable columns and headers already colored LimeGreen keep default drawing;
                ' only the remaining read-only headers get the gray-bordered gradient.
                If e.Column.OptionsColumn.AllowEdit = False And e.Column.AppearanceHeader.BackColor <> Color.LimeGreen Then
                    e.Column.AppearanceHeader.GradientMode = LinearGradientMode.Vertical

                    Dim r As Rectangle, brush As Brush
                    r = e.Bounds

                    ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.LightGray, ButtonBorderStyle.Solid) 'Este es el color del borde

                    brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
                    r.Inflate(-1, -1)

                    e.Graphics.FillRectangle(brush, r)

                    e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)

                    For Each ei As DrawElementInfo In e.Info.InnerElements
                        If ei.Visible Then ObjectPainter.DrawObject(e.Cache, ei.ElementPainter, ei.ElementInfo)
                    Next

                    ' Marks the header as drawn so the grid does not paint over the custom result.
                    e.Handled = True
                End If
        End Select

    End Sub
End Class
