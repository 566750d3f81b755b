' Keeps a customer's contracts, their partidas/lotes and the invoices linked to them in three
' grids. Loading wires search controls and row colouring. Picking a customer in the lookup shows
' the contract panels and fills the contract grid, and clicking a contract row shows and reloads
' the partida and invoice areas. Each accept button checks its entry fields in a fixed order,
' builds an INSERT from matching column and value lists, runs it, refreshes the grids and
' CtlContratos1, and clears the fields.
Imports Funciones

Partial Public Class frmContratos
	Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Each of these search controls is tied to one grid in the Load handler: ctlBuscar to
	''' contracts, CtlBuscarP to partidas, CtlBuscarF to invoices.
	''' </summary>
	Public WithEvents ctlBuscar As DevExpress.XtraEditors.SearchControl
	Public WithEvents CtlBuscarP As DevExpress.XtraEditors.SearchControl
	Public WithEvents CtlBuscarF As DevExpress.XtraEditors.SearchControl
	Public WithEvents LabelControl30 As DevExpress.XtraEditors.LabelControl

	Public Sub New()
		InitializeComponent()
	End Sub

	Private Sub frmContratos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
		objFunciones.InicializaForm(Me, "")

		' Fills the customer lookup from Clientes, keyed by numCdCliente, which the later handlers
		' read back from the focused lookup row.
		objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", False)

		objBuscarGrid.InicializaControlBuscar(grdContratos, grdContratosView, Me.Name, ctlBuscar, True)
		objBuscarGrid.InicializaControlBuscar(grdPartidas, grdPartidasView, Me.Name, CtlBuscarP, True)
		objBuscarGrid.InicializaControlBuscar(grdFacturas, grdFacturasView, Me.Name, CtlBuscarF, True)

		' The field is overwritten on each line, so after loading it refers only to the instance
		' built for grdFacturasView.
		clsColorearRejilla = New clsEventosBANDEDGRID(grdPartidasView, True)
		clsColorearRejilla = New clsEventosBANDEDGRID(grdContratosView, True)
		clsColorearRejilla = New clsEventosBANDEDGRID(grdFacturasView, True)

		' Contracts and partidas are read-only grids; grdFacturasView is not switched here.
		grdContratosView.OptionsBehavior.Editable = False
		grdPartidasView.OptionsBehavior.Editable = False

		CtlContratos1.PanelInfo.Visible = False
		CtlContratos1.CargarContratos(0)
	End Sub

	Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
		objFunciones.sluePopupIntro(sender, e)
	End Sub

	Private Sub slueNombre_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueNombre.QueryCloseUp
		' The contract panels open as soon as a customer is chosen, while the partida and invoice
		' panels stay hidden until a contract row is clicked.
		PanelBuscarContratos.Visible = True
		PanelAltasContratos.Visible = True


		' Both values come from the focused row of the lookup view, which is the customer just
		' chosen.
		CargarContratosCliente(slueViewNombre.GetFocusedRowCellValue("numCdCliente"))
		CargarPartidas(slueViewNombre.GetFocusedRowCellValue("numID"))

		PanelAltasPartidas.Visible = False
		PanelBuscarPartidas.Visible = False
		PanelFacturas.Visible = False
	End Sub

	Private Sub nbAceptarContrato_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAceptarContrato.ElementClick
		' The checks run in this order, and the first failure shows a message, sends the user to
		' that editor and leaves without writing anything.
		If slueNombre.Text = "" Then
			objMsgBoxVoz.Show("Seleccione un Cliente", False,,,, "")
			slueNombre.ShowPopup()
			Exit Sub
		End If
		If txtContrato.Text = "" Then
			objMsgBoxVoz.Show("Introduzca un contrato", False,,,, "")
			txtContrato.Focus()
			Exit Sub
		End If
		If Not IsDate(dtFechaInicio.EditValue) Then
			objMsgBoxVoz.Show("Seleccione una Fecha de Inicio", False,,,, "")
			dtFechaInicio.ShowPopup()
			Exit Sub
		End If
		If Not IsDate(dtFechaFin.EditValue) Then
			objMsgBoxVoz.Show("Seleccione una Fecha Final", False,,,, "")
			dtFechaFin.ShowPopup()
			Exit Sub
		End If
		' Equal start and end dates pass; only a start later than the end is rejected.
		If CDate(dtFechaInicio.EditValue) > CDate(dtFechaFin.EditValue) Then
			objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Final", False,,,, "")
			dtFechaInicio.ShowPopup()
			Exit Sub
		End If
		' A value of zero counts as missing, so a contract whose base, VAT or total is zero cannot
		' be saved.
		If txtBaseImp.EditValue = 0 Then
			objMsgBoxVoz.Show("Introduzca la Base Imponible", False,,,, "")
			txtBaseImp.Focus()
			Exit Sub
		End If
		If txtIva.EditValue = 0 Then
			objMsgBoxVoz.Show("Introduzca el I.V.A.", False,,,, "")
			txtIva.Focus()
			Exit Sub
		End If
		If txtTotal.EditValue = 0 Then
			objMsgBoxVoz.Show("Introduzca el Importe total", False,,,, "")
			txtTotal.Focus()
			Exit Sub
		End If

		Dim sValores As String, sCampos As String, sSql As String

		' The new key comes from Contador. Text values are wrapped in single quotes after
		' CaracterNoValido, and numbers are added unquoted.
		sCampos = "numID" : sValores = CLng(objFunciones.Contador("Contratos", "A"))
		sCampos = sCampos & ",numCdCliente" : sValores = sValores & "," & slueViewNombre.GetFocusedRowCellValue("numCdCliente")
		sCampos = sCampos & ",strNomCliente" : sValores = sValores & ",'" & objFunciones.CaracterNoValido(slueNombre.Text) & "'"
		sCampos = sCampos & ",strContrato" : sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtContrato.Text) & "'"
		' Both dates were already checked above, so these conditions hold here and both date
		' columns are always included.
		If IsDate(dtFechaInicio.EditValue) Then
			' Dates are written day first as two-digit day, two-digit month and four-digit year,
			' inside quotes.
			sCampos = sCampos & ",fecFechaInicio" : sValores = sValores & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
		End If
		If IsDate(dtFechaFin.EditValue) Then
			sCampos = sCampos & ",fecFechaFin" : sValores = sValores & ",'" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
		End If
		' Amounts pass through PuntosXComas before being placed in the SQL text.
		sCampos = sCampos & ",numBaseImp" : sValores = sValores & "," & objFunciones.PuntosXComas(txtBaseImp.EditValue, False)
		sCampos = sCampos & ",numIva" : sValores = sValores & "," & objFunciones.PuntosXComas(txtIva.EditValue, False)
		sCampos = sCampos & ",numTotal" : sValores = sValores & "," & objFunciones.PuntosXComas(txtTotal.EditValue, False)

		sSql = "INSERT INTO Contratos (" & sCampos & ") VALUES (" & sValores & ")"

		objFunciones.ExecuteSql(sSql)

		PanelAltasPartidas.Visible = False

		' The contract grid is rebuilt for the same customer so the new row appears, and the
		' summary control is reloaded.
		CargarContratosCliente(slueViewNombre.GetFocusedRowCellValue("numCdCliente"))
		CtlContratos1.CargarContratos(0)

		' The date editors are cleared with an empty string, and the amounts are set back to zero
		' so the checks above catch a second save left empty.
		txtContrato.Text = "" : dtFechaInicio.EditValue = "" : dtFechaFin.EditValue = ""
		txtBaseImp.EditValue = 0 : txtIva.EditValue = 0 : txtTotal.EditValue = 0
		txtContrato.Focus()
	End Sub

	Private Sub CargarContratosCliente(ByVal nCdCliente As Long)
		Dim sSql As String

		' LEFT OUTER JOIN keeps contracts with no invoices. Grouping on every contract column
		' gives one row per contract, with numTot as the sum of its invoice totals, ordered by
		' start date.
		Dim Diseño As New DiseñoGrid
		'DATOS DEL GRID 
		sSql = "SELECT DISTINCT SUM(FacClientes.numTotalFactura) AS numTot, Contratos.strContrato, Contratos.numID, Contratos.fecFechaInicio, Contratos.fecFechaFin, Contratos.numBaseImp, Contratos.numIva, Contratos.numTotal " &
			   "FROM Contratos LEFT OUTER JOIN FacClientes ON dbo.Contratos.numID = FacClientes.numCdContrato" & vbCrLf &
			   " WHERE Contratos.numCdCliente=" & nCdCliente &
			   " GROUP BY Contratos.strContrato, Contratos.numID, Contratos.fecFechaInicio, Contratos.fecFechaFin, Contratos.numBaseImp, Contratos.numIva, Contratos.numTotal " &
			   "ORDER BY fecFechaInicio  "

		' Each entry gives caption, field name, column width and display type for one grid column.
		Diseño.sDatosGridView = {
									{"ID", "numID", "50", "Entero"},
									{"Contrato", "strContrato", "240", "Texto"},
									{"Fecha Inicio", "fecFechaInicio", "80", "Fecha"},
									{"Fecha Fin", "fecFechaFin", "80", "Fecha"},
									{"B. Imponible", "numBaseImp", "100", "Importe"},
									{"I.V.A.", "numIva", "80", "Importe"},
									{"Importe Total", "numTotal", "80", "Importe"},
									{"Total Facturado", "numTot", "100", "Importe"}
								}

		' bPrimera is passed with its current value and set to True only afterwards, so only the
		' first build runs with the earlier value.
		grdContratos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdContratos, grdContratosView, "Contratos del Cliente : " & slueNombre.Text, Diseño.sDatosGridView, "Contratos del Cliente : " & slueNombre.Text, "Contratos", sSql, False, bPrimera)

		' The ID column is hidden but stays in the data, so the row click can still read numID
		' from the focused row.
		grdContratosView.Columns("numID").Visible = False

		bPrimera = True
	End Sub

	Private Sub grdContratosView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdContratosView.RowClick
		PanelAltasPartidas.Visible = True
		PanelBuscarPartidas.Visible = True
		PanelFacturas.Visible = True

		CargarPartidas(slueViewNombre.GetFocusedRowCellValue("numID"))

		' Invoices are filtered by the numID of the contract row that was clicked.
		CargarFacturas(grdContratosView.GetFocusedRowCellValue("numID"))
	End Sub
	Private Sub CargarFacturas(ByVal nIdContrato As Long)
		Dim sSql As String

		Dim Diseño As New DiseñoGrid
		'DATOS DEL GRID 
		sSql = "SELECT strObserva, memNotas, strNumFactura, numCdCliente, strNomCliente, fecFecha, fecFechaSolicitud, fecFechaEntrega, numTotalImporte, numTotalFactura, numCdPartida, numCdContrato " &
			   "FROM FacClientes WHERE numCdContrato=" & nIdContrato

		Diseño.sDatosGridView = {
									{"Nº Factura", "strNumFactura", "120", "Texto"},
									{"Contrato", "numCdContrato", "200", "Texto"},
									{"Partída / Lote", "numCdPartida", "190", "Texto"},
									{"Fecha Factura", "fecFecha", "90", "Fecha"},
									{"Fecha Inicio", "fecFechaSolicitud", "90", "Fecha"},
									{"Fecha Fin", "fecFechaEntrega", "90", "Fecha"},
									{"B. Imponible", "numTotalImporte", "100", "Importe"},
									{"Importe Total", "numTotalFactura", "80", "Importe"},
									{"Evento", "strObserva", "300", "Memo"},
									{"Notas", "memNotas", "400", "Memo"}
								}

		grdFacturas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdFacturas, grdFacturasView, "Facturas del Cliente : " & slueNombre.Text, Diseño.sDatosGridView, "Facturas del Cliente : " & slueNombre.Text, "FacClientes", sSql, False, bPrimeraF)

		' Saved column positions are applied only on the first build of the invoice grid, while
		' bPrimeraF is still False.
		If Not bPrimeraF Then
			objBuscarGrid.CargaConfiguracionPosicionColGrid(grdFacturas, grdFacturasView)
		End If
		bPrimeraF = True

		sSql = "SELECT numID, strContrato FROM Contratos"
		' Both calls turn the numCdContrato and numCdPartida code columns into lookups that show
		' the contract and partida names, each with an ID column 60 wide and a name column 150
		' wide.
		objDesignerGridBand.LlenarSlueEnGrid(sSql, grdFacturasView, "numID", "ID", 60, "strContrato", "Contrato", 150, "numCdContrato")
		sSql = "SELECT numID, strPartida FROM Contratos_Partidas"
		objDesignerGridBand.LlenarSlueEnGrid(sSql, grdFacturasView, "numID", "ID", 60, "strPartida", "Partída / Lote", 150, "numCdPartida")

		' The summaries are cleared first because this method runs on every contract click, and
		' adding without clearing would stack repeated sums.
		grdFacturasView.Columns("numTotalImporte").Summary.Clear() : grdFacturasView.Columns("numTotalFactura").Summary.Clear()

		' Column footers show the sum of the base and total amounts, formatted as currency with
		' two decimals.
		grdFacturasView.Columns("numTotalImporte").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalImporte", "{0:c2}")})
		grdFacturasView.Columns("numTotalFactura").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalFactura", "{0:c2}")})

		' Invoices are grouped by contract and then partida, and each group gets its own sums of
		' the two amount columns.
		objFunciones.CrearDOSGruposGRID(grdFacturas, grdFacturasView, "numCdContrato", "numCdPartida", True, 2, 2)
		objFunciones.CrearSumatorioGrupoGRID(grdFacturas, grdFacturasView, "numTotalImporte", "{0:c2}")
		objFunciones.CrearSumatorioGrupoGRID(grdFacturas, grdFacturasView, "numTotalFactura", "{0:c2}")

		grdFacturasView.OptionsView.ShowFooter = True
		' Groups start expanded, so every invoice row shows without opening groups by hand.
		grdFacturasView.ExpandAllGroups()
	End Sub

	''' <summary>
	''' Follows the same check, insert and reset steps as the contract save, for a partida of the
	''' contract row focused in grdContratosView.
	''' </summary>
	Private Sub nbAceptarPartida_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAceptarPartida.ElementClick
		If txtPartida.Text = "" Then
			objMsgBoxVoz.Show("Introduzca una Partída / Lote", False,,,, "")
			txtPartida.Focus()
			Exit Sub
		End If
		If Not IsDate(dtFechaInicioP.EditValue) Then
			objMsgBoxVoz.Show("Seleccione una Fecha de Inicio", False,,,, "")
			dtFechaInicioP.ShowPopup()
			Exit Sub
		End If
		If Not IsDate(dtFechaFinP.EditValue) Then
			objMsgBoxVoz.Show("Seleccione una Fecha Final", False,,,, "")
			dtFechaFinP.ShowPopup()
			Exit Sub
		End If
		' As with contracts, equal dates are allowed and only a start later than the end is
		' refused.
		If CDate(dtFechaInicioP.EditValue) > CDate(dtFechaFinP.EditValue) Then
			objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Final", False,,,, "")
			dtFechaInicioP.ShowPopup()
			Exit Sub
		End If
		' Zero amounts again count as missing, so each of the three values must be non-zero.
		If txtBaseImpP.EditValue = 0 Then
			objMsgBoxVoz.Show("Introduzca la Base Imponible", False,,,, "")
			txtBaseImpP.Focus()
			Exit Sub
		End If
		If txtIvaP.EditValue = 0 Then
			objMsgBoxVoz.Show("Introduzca el I.V.A.", False,,,, "")
			txtIvaP.Focus()
			Exit Sub
		End If
		If txtTotalP.EditValue = 0 Then
			objMsgBoxVoz.Show("Introduzca el Importe total", False,,,, "")
			txtTotalP.Focus()
			Exit Sub
		End If

		Dim sValores As String, sCampos As String, sSql As String

		' The key comes from the same Contador call used for contracts. numIDContrato links the
		' partida to the focused contract row.
		sCampos = "numID" : sValores = CLng(objFunciones.Contador("Contratos", "A"))
		sCampos = sCampos & ",numIDContrato" : sValores = sValores & "," & grdContratosView.GetFocusedRowCellValue("numID")
		sCampos = sCampos & ",strPartida" : sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtPartida.Text) & "'"
		If IsDate(dtFechaInicioP.EditValue) Then
			sCampos = sCampos & ",fecFechaInicio" : sValores = sValores & ",'" & Format(dtFechaInicioP.EditValue, "dd/MM/yyyy") & "'"
		End If
		If IsDate(dtFechaFinP.EditValue) Then
			sCampos = sCampos & ",fecFechaFin" : sValores = sValores & ",'" & Format(dtFechaFinP.EditValue, "dd/MM/yyyy") & "'"
		End If
		sCampos = sCampos & ",numBaseImp" : sValores = sValores & "," & objFunciones.PuntosXComas(txtBaseImpP.EditValue, False)
		sCampos = sCampos & ",numIva" : sValores = sValores & "," & objFunciones.PuntosXComas(txtIvaP.EditValue, False)
		sCampos = sCampos & ",numTotal" : sValores = sValores & "," & objFunciones.PuntosXComas(txtTotalP.EditValue, False)

		' Writes to Contratos_Partidas with the same column layout as Contratos, except that
		' numIDContrato replaces the customer columns.
		sSql = "INSERT INTO Contratos_Partidas (" & sCampos & ") VALUES (" & sValores & ")"

		objFunciones.ExecuteSql(sSql)

		CargarPartidas(slueViewNombre.GetFocusedRowCellValue("numID"))
		' After the insert the partida list and the summary control are reloaded so the new
		' partida shows at once.
		CtlContratos1.CargarContratos(0)

		' Clears the partida fields and puts focus back on the name field, ready for the next lot.
		txtPartida.Text = "" : dtFechaInicioP.EditValue = "" : dtFechaFinP.EditValue = ""
		txtBaseImpP.EditValue = 0 : txtIvaP.EditValue = 0 : txtTotalP.EditValue = 0
		txtPartida.Focus()
	End Sub
End Class
