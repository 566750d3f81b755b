' Invoices a customer repair order and runs the order's side panels: the order search grid, the
' repair history grid, the image gallery and the used-material list. The Facturar button checks
' the client, series, amount and description and asks for confirmation. If the order exists in
' SAT_Clientes, it then calls ComprobarControlesObligados, InsertarLineaDetalle and
' CrearCabeceraFactura in that order. CrearCabeceraFactura inserts the invoice header, moves
' detail rows held under the user's number to the new invoice number, and writes that number onto
' the order. Material rows are inserted from the entry fields and the grid is reloaded through
' MaterialUtilizado. TextoSql doubles quotes in every text value placed inside a SQL literal here.
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.Svg
Imports Funciones.clsFunciones
Imports Google.Apis.Drive.v3
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraExport
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit.Fields
Imports DevExpress.LookAndFeel
Imports System.Data.SqlClient
Imports System.Net.NetworkInformation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.XtraSpreadsheet
Imports Google.Apis.Calendar.v3
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraCharts
Imports DevExpress.XtraGrid
Imports System.ServiceModel.Syndication
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Menu
Imports Google.Apis.Gmail.v1
Imports DevExpress.ExpressApp
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.BonusSkins
Imports Google.Apis.Drive.v3.Data
Imports DevExpress.Diagram.Core
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmSATclientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds and runs the FacClientes INSERT from the client row and the form fields, then links
    ''' the detail lines and the repair order to the new invoice number.
    ''' </summary>
    Private Sub CrearCabeceraFactura()

        Dim lSql As String
        Dim DtDatosTer As DataTable
        Dim DrDatos As DataRow
        ' nCdCliente is concatenated without quotes, so it must hold a numeric client code.
        lSql = "SELECT * FROM Clientes WHERE numCdCliente=" & nCdCliente
        DtDatosTer = objFunciones.LlenarDataTable(lSql)
        ' With no client row the method stops before the invoice counter is read, so this method
        ' writes nothing.
        If DtDatosTer.Rows.Count = 0 Then
            objMsgBoxVoz.Show("El Cliente no Existe", False, False, False, "", "")
            Exit Sub
        End If
        DrDatos = DtDatosTer.Rows(0)

        Dim sFecha, sCampos, sDatos, sAño As String

        sAño = Year(Now)
        ' The counter name carries the year. In 2024 it is "FACTURAVENTAS2024", combined with the
        ' selected series, so each year and series has its own counter key. ComponerNumeroDoc then
        ' joins series, year and counter value into the full invoice number.
        sNFactura = objFunciones.Contador("FACTURAVENTAS" & Year(Now), slueSerieFac.Text)
        sNFactura = objFunciones.ComponerNumeroDoc(slueSerieFac.Text, Year(Now), sNFactura)


        ' Column names and values are appended in step. Each name added to sCampos needs exactly
        ' one matching value at the same position in sDatos, or the INSERT fails.
        sCampos = "strNumFactura"
        sDatos = "'" & objFunciones.QuitarNulo(sNFactura) & "'"


        sCampos = sCampos & ",fecFecha"
        ' The date is written day first. For 5 March 2024 the literal is '05/03/2024'.
        sDatos = sDatos & ",'" & Format(Now, ("dd/MM/yyyy")) & "'"

        sCampos = sCampos & ",strSerie"
        sDatos = sDatos & ",'" & TextoSql(slueSerieFac.Text) & "'"

        sCampos = sCampos & ",strObserva"
        sDatos = sDatos & ",'" & objFunciones.CaracterNoValido(memDiagnostico.Text) & "'"

        sCampos = sCampos & ",numCdCliente"
        ' Numeric values, including the client code and the client's numeric columns passed
        ' through QuitarNuloN, go into the SQL without quotes.
        sDatos = sDatos & "," & nCdCliente

        sCampos = sCampos & ",numCdRepresentante"
        sDatos = sDatos & "," & objFunciones.QuitarNuloN(DrDatos("numCdRepresentante"))

        sCampos = sCampos & ",numCdDivisa"
        sDatos = sDatos & "," & objFunciones.QuitarNuloN(DrDatos("numCdDivisa"))


        sCampos = sCampos & ",numCdFormaPago"
        sDatos = sDatos & "," & objFunciones.QuitarNuloN(DrDatos("numCdFormaPago"))


        sCampos = sCampos & ",numCdTransportista"
        sDatos = sDatos & "," & objFunciones.QuitarNuloN(DrDatos("numCdTransportista"))


        sCampos = sCampos & ",numTotalImporte"
        ' Amounts and rates pass through PuntosXComas before being placed unquoted in the VALUES
        ' list.
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtImporteRepa.EditValue, False)

        sCampos = sCampos & ",strRegiIva"
        sDatos = sDatos & ",'" & TextoSql(objFunciones.QuitarNulo(DrDatos("strRegiIva"))) & "'"

        sCampos = sCampos & ",numTipoIva"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(DrDatos("numTipoIva"), False)

        sCampos = sCampos & ",strNomCliente"
        sDatos = sDatos & ",'" & TextoSql(objFunciones.QuitarNulo(slueNombre.EditValue)) & "'"

        sCampos = sCampos & ",numTarifa"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(DrDatos("numTarifa"), False)

        sCampos = sCampos & ",bolMonoIva"
        ' A Boolean True from the client row converts to -1 and False to 0. A DBNull in bolMonoIva
        ' makes CLng throw.
        sDatos = sDatos & "," & CLng(DrDatos("bolMonoIva"))

        sCampos = sCampos & ",strNifCif"
        ' The client's strNif fills strNifCif, and numCdDomiEnvio below fills numIdDomEnvio. The
        ' column names differ between the two tables.
        sDatos = sDatos & ",'" & TextoSql(objFunciones.QuitarNulo(DrDatos("strNif"))) & "'"

        sCampos = sCampos & ",numIdDomEnvio"
        sDatos = sDatos & "," & objFunciones.QuitarNuloN(DrDatos("numCdDomiEnvio"))

        sCampos = sCampos & ",strIdOperario"
        ' The current user fills both the operator and the user column.
        sDatos = sDatos & ",'" & objFunciones.QuitarNulo(objFunciones.Usuario) & "'"

        sCampos = sCampos & ",strUsuario"
        sDatos = sDatos & ",'" & objFunciones.QuitarNulo(objFunciones.Usuario) & "'"

        sCampos = sCampos & ",numCdCtaBancaria"
        sDatos = sDatos & "," & objFunciones.QuitarNuloN(DrDatos("numCdCtaBancaria"))


        ' strNumOrden links the invoice back to the repair order it came from.
        sCampos = sCampos & ",strNumOrden"
        sDatos = sDatos & ",'" & TextoSql(txtNumeroDoc.Text) & "'"

        lSql = "INSERT INTO FacClientes (" & sCampos &
                ") VALUES (" & sDatos & ")"


        objFunciones.ExecuteSql(lSql)

        ' Detail rows in ConFacClientes that are keyed by the user's number are moved to the new
        ' invoice number. This only works after sNFactura has been obtained and the header exists.
        lSql = "UPDATE ConFacClientes SET strNumFactura='" & sNFactura & "'" &
                " WHERE strNumFactura='" & objFunciones.UsuarioNum & "'"

        objFunciones.ExecuteSql(lSql)
        ' Filling txtNumFactura fires txtNumFactura_TextChanged, which disables sbFacturar so the
        ' same order cannot be invoiced twice from this screen.
        txtNumFactura.Text = sNFactura


        ' Stamps the invoice number on the repair order so it shows as invoiced when reloaded.
        lSql = "UPDATE SAT_Clientes SET strNumFactura='" & sNFactura & "'" &
               " WHERE strNumOrdenCli='" & TextoSql(txtNumeroDoc.Text) & "'"
        objFunciones.ExecuteSql(lSql)

    End Sub
    ''' <summary>
    ''' Nothing becomes "" and each quote is doubled. For example, O'Neil becomes O''Neil, which
    ''' keeps the value a single SQL string literal.
    ''' </summary>
    Private Function TextoSql(sValor As String) As String
        If sValor Is Nothing Then Return ""
        Return sValor.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Checks are made in order: client, series, amount, then description. The first one that fails
    ''' shows a message, moves focus or opens the popup, and stops.
    ''' </summary>
    Private Sub sbFacturar_Click(sender As Object, e As EventArgs) Handles sbFacturar.Click
        Dim dtDatos As DataTable
        Dim drDatos As DataRow

        If txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Cliente", False, False, False, "", "")
            slueNombre.ShowPopup()
            Exit Sub
        End If
        If slueSerieFac.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Serie", False, False, False, "", "")
            slueSerieFac.ShowPopup()
            Exit Sub
        End If
        If txtImporteRepa.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca un Importe", False, False, False, "", "")
            txtImporteRepa.Focus()
            Exit Sub
        End If
        If memDiagnostico.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Descripción del Trabajo Realizado", False, False, False, "", "")
            memDiagnostico.Focus()
            Exit Sub
        End If
        Dim eBox As MsgBoxResult
        ' Only an explicit No cancels. Any other answer goes on to invoice.
        eBox = objMsgBoxVoz.Show("¿Desea Facturar esta Orden de Reparación?", False, True, False, "", "")
        If eBox = vbNo Then Exit Sub

        ' If the order number is not found in SAT_Clientes, nothing is invoiced and no message is
        ' shown.
        lSql = "SELECT * FROM SAT_Clientes WHERE strNumOrdenCli='" & TextoSql(txtNumeroDoc.Text) & "'"
        dtDatos = objFunciones.LlenarDataTable(lSql)

        If dtDatos.Rows.Count > 0 Then
            drDatos = dtDatos.Rows(0)

            ' Switches validation back to Auto and clears any error marks on the description and
            ' client fields.
            ComprobarControlesObligados(True)
            ' InsertarLineaDetalle runs before CrearCabeceraFactura, whose UPDATE of
            ' ConFacClientes moves rows keyed by the user's number onto the new invoice number.
            InsertarLineaDetalle()
            CrearCabeceraFactura()
            ' The client code is reset even when CrearCabeceraFactura stopped because the client
            ' was missing.
            nCdCliente = 0

        End If

    End Sub
    ''' <summary>
    ''' False attaches one IsNotBlank warning rule to the description and client fields and sets
    ''' Manual validation. True sets Auto mode and removes the error marks, while the rules stay
    ''' attached to both controls.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)

        ' The same rule object is shared by both controls.
        Dim objCondicion As New ConditionValidationRule

        If bCancelar = False Then
            With objCondicion
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
            End With

            DxValidationProvider1.ValidationMode = ValidationMode.Manual
            DxValidationProvider1.SetValidationRule(memDiagnostico, objCondicion)
            DxValidationProvider1.SetValidationRule(slueNombre, objCondicion)
        Else
            DxValidationProvider1.ValidationMode = ValidationMode.Auto
            DxValidationProvider1.RemoveControlError(memDiagnostico)
            DxValidationProvider1.RemoveControlError(slueNombre)

        End If

    End Sub
    ''' <summary>
    ''' Marks the order Realizado with an end date, then reloads the repair history for the same
    ''' serial number and client.
    ''' </summary>
    Private Sub FinalizarOrden()

        ' A missing or invalid end date becomes the current date and time before it is written.
        If Not IsDate(dtFechaFin.EditValue) Then
            dtFechaFin.EditValue = Now
        End If

        objFunciones.ExecuteSql("UPDATE SAT_Clientes SET strEstado='Realizado'," _
        & "fecFechaFinal='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'" _
        & " WHERE strNumOrdenCli='" & TextoSql(txtNumeroDoc.Text) & "'")
        ' The client code is concatenated unquoted, so txtCodigo must hold a number.
        CargaReparacionesRef("SELECT * FROM SAT_Clientes WHERE strNumSerie='" & TextoSql(txtNumSerie.Text) & "'" _
                            & " AND numCdCliente= " & txtCodigo.EditValue)

    End Sub
    ''' <summary>
    ''' Facturar is enabled only while the order has no invoice number.
    ''' </summary>
    Private Sub txtNumFactura_TextChanged(sender As Object, e As EventArgs) Handles txtNumFactura.TextChanged

        If txtNumFactura.Text = "" Then
            sbFacturar.Enabled = True
        Else
            sbFacturar.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' The invoice number is handed over through sItemBuscarKeyDown, the same field the search grid
    ''' uses before CargarDocumento, before AbrirFacturaVenta is called.
    ''' </summary>
    Private Sub btnNumFactura_Click_1(sender As Object, e As EventArgs) Handles btnNumFactura.Click
        If txtNumFactura.Text = "" Then
            Exit Sub
        End If
        sItemBuscarKeyDown = txtNumFactura.Text
        AbrirFacturaVenta(frmFacturasClientes, True)
    End Sub

    'FUNCIONES PARA LA BUSQUEDA DE ORDENES DE REPARACION

    Private Sub CargarOrdenesPendientes(sFiltro As String)

        Dim sSelectRep As String
        Dim sDatosGridView(,) As String
        Dim objDatosGridView As New DiseñoGrid
        Dim sWhere As String

        ' An empty filter leaves sWhere as Nothing, which concatenates as "", so every order is
        ' listed. "Pendiente" lists only pending orders.
        If sFiltro <> "" Then
            sWhere = " WHERE SAT_Clientes.strEstado = '" & TextoSql(sFiltro) & "'"
        End If

        ' Orders are listed newest number first, ordered by strNumOrdenCli descending.
        sSelectRep = "SELECT strNomCliente, strNumOrdenCli, strModelo, strMarca, strNumSerie, strDescripcion, strSerie, fecFecha, fecFechaEntrega, strIdOperario, Hora, strEstado, strObservaciones, strDiagnostico, strTrabajo, strNumFactura, numCdCliente, strNomCliente, numBaseImponible, bolEnvioSat, fecEnvioSat, numCdProveedor, strNombrePro, fecFechaFinal, bolPedirMaterial, numHRuso, numHRlampara, strEmail FROM SAT_Clientes " & sWhere & " ORDER BY SAT_Clientes.strNumOrdenCli DESC"


        'Columnas para previsualizar el Grid
        objDatosGridView.sDatosGridView = New String(,) {{"Cliente", "strNomCliente", "250", "Texto"}, {"Nº Orden", "strNumOrdenCli", "90", "Texto"},
                                       {"Estado", "strEstado", "80", "Texto"}, {"F. Recepción", "fecFecha", "100", "Fecha"}, {"F. Prevista", "fecFechaEntrega", "95", "Fecha"},
                                       {"F. Finalización", "fecFechaFinal", "115", "Fecha"}, {"Artículo", "strDescripcion", "217", "Texto"},
                                       {"Marca", "strMarca", "91", "Texto"}, {"Modelo", "strModelo", "90", "Texto"}, {"Nº Serie", "strNumSerie", "102", "Texto"},
                                       {"Horas Lámpara", "numHRlampara", "110", "Cantidad"}, {"Horas Uso", "numHRuso", "87", "Cantidad"},
                                       {"Descripción de la Avería", "strDiagnostico", "177", "Memo"},
                                       {"Trabajo a Realizar", "strTrabajo", "203", "Memo"}, {"Observaciones", "strObservaciones", "200", "Memo"}}

        ' Each grid entry is caption, field, width and data type. bGridSoloconsulta is passed as
        ' it stands and then set to True, so every reload after the first one passes True.
        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "Listado de Ordenes de Reparación",
                                                                      objDatosGridView.sDatosGridView, "Listado de Ordenes de Reparación",
                                                                      "SAT_Clientes", sSelectRep, False, bGridSoloconsulta, False, False, False, Nothing)
        bGridSoloconsulta = True
        CtlBusquedas1.cmdTodoSatClientes.Visible = True

    End Sub
    '-------------------------------------------------------------------------------------------------------------

    'FUNCIONES DE LA VENTANA

    Private Sub CargaReparacionesRef(lSql As String)

        Dim sDatosGridView(,) As String
        Dim objDatosGridView As New DiseñoGrid

        'Columnas para previsualizar el Grid
        objDatosGridView.sDatosGridView = New String(,) {{"Nº Orden", "strNumOrdenCli", "90", "Texto"}, {"Estado", "strEstado", "90", "Texto"},
                                       {"F. Recepción", "fecFecha", "110", "Fecha"}, {"F. Entrega", "fecFechaEntrega", "110", "Fecha"}, {"Descripción", "strDescripcion", "200", "Texto"},
                                       {"Marca", "strMarca", "110", "Texto"},
                                       {"Modelo", "strModelo", "100", "Texto"}, {"Nº Serie", "strNumSerie", "120", "Texto"},
                                       {"Horas Lámpara", "numHRlampara", "110", "Cantidad"}, {"Horas Uso", "numHRuso", "100", "Cantidad"},
                                       {"Descripción de la Avería", "strDiagnostico", "200", "Memo"},
                                       {"Trabajo a Realizar", "strTrabajo", "219", "Memo"}, {"Observaciones", "strObservaciones", "200", "Memo"}}


        ' The history grid shows whatever query the caller passes. FinalizarOrden passes orders
        ' with the same serial number for the same client.
        grdReparaciones.DataSource = objDesignerGridBand.CrearColumnasGrid(grdReparaciones, grdReparacionesView, "Ordenes de Reparación",
                                                                     objDatosGridView.sDatosGridView, "Ordenes de Reparación",
                                                                     "SAT_Clientes", lSql, False, False, False, False, False, Nothing)

        ' Saved column positions are applied only after CrearColumnasGrid has built the columns,
        ' because they would have nothing to act on earlier.
        objBuscarGrid.CargaConfiguracionPosicionColGrid(grdReparaciones, grdReparacionesView)

    End Sub
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick

        ' Rows with an empty order number are ignored. Otherwise the number is handed to
        ' CargarDocumento through sItemBuscarKeyDown, and the form page is shown.
        If objFunciones.QuitarNulo(CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("strNumOrdenCli")) <> "" Then
            sItemBuscarKeyDown = objFunciones.QuitarNulo(CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("strNumOrdenCli"))
            CargarDocumento()
            NavigationMAIN.SelectedPageIndex = 1
        End If

    End Sub
    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla

        ' The edit mode is chosen from the button caption, so the caption text must match exactly
        ' for editing to be switched on.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
    End Sub
    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        'Recargar rejilla
        CargarOrdenesPendientes("Pendiente")
    End Sub
    ''' <summary>
    ''' The whole view becomes editable, but only the three memo columns have AllowEdit set here.
    ''' </summary>
    Private Sub EditarColumnas(bEditar As Boolean)
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strDiagnostico").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strTrabajo").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strObservaciones").OptionsColumn.AllowEdit = bEditar
    End Sub
    Private Sub EnciendeBotonesBarra(bMostrar As Boolean)
        'Ocultar aceUtilidades
        CtlBarraMto.aceUtilidades.Visible = False

    End Sub

    Private Sub CargarImagenes()
        Dim Sfrmgaleriaimg As frmGaleriaImagenes = New frmGaleriaImagenes()
        Dim sbusqueda As String

        ' The gallery filter uses the order number as strReferencia and "SAT" as both document
        ' type and document number. The same values are set on the gallery properties below.
        sbusqueda = " WHERE sTipoDoc='SAT' AND strReferencia='" & TextoSql(txtNumeroDoc.Text) & "' AND strNumDocumento='SAT' "

        CtlGaleriaImagenes1.strReferencia = txtNumeroDoc.Text
        CtlGaleriaImagenes1.sTipoDoc = "SAT"
        CtlGaleriaImagenes1.sNumDocumento = "SAT"


        CtlGaleriaImagenes1.CargaImagenes(sbusqueda)

    End Sub
    Private Sub CtlBarraMto_ClickImprimir() Handles CtlBarraMto.ClickImprimir
        Imprimir()
    End Sub
    Private Sub nbImagenes_ElementClick_1(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbImagenes.ElementClick

        ' The button's back colour doubles as the state flag: LimeGreen means the image page is
        ' showing. Under a palette other than Calmness or Sharpness, the colours are left
        ' unchanged in the else branch.
        If nbImagenes.Appearance.BackColor <> Color.LimeGreen Then
            CargarImagenes()
            NavigationUtilidades.SelectedPageIndex = 0
            nbImagenes.Appearance.BackColor = Color.LimeGreen
            nbImagenes.Appearance.ForeColor = Color.Transparent
        Else
            NavigationUtilidades.SelectedPageIndex = 1
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                'Color cuando el tema es claro
                nbImagenes.Appearance.BackColor = Color.WhiteSmoke
                nbImagenes.Appearance.ForeColor = Color.Black
            End If

            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbImagenes.Appearance.BackColor = Color.Transparent
                nbImagenes.Appearance.ForeColor = Color.White
            End If

        End If

    End Sub
    Private Sub cmdNuevoCliente_Click(sender As Object, e As EventArgs) Handles cmdNuevoCliente.Click
        Dim sFrmDarAlta As frmDarAltaCliente = New frmDarAltaCliente()

        ' After the new-client dialog closes, the client lookup is reloaded and reopened so the
        ' new client can be picked.
        sFrmDarAlta.ShowDialog()
        sFrmDarAlta.Dispose()

        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Clientes", "numCdCliente", True)
        slueNombre.ShowPopup()

    End Sub
    ''' <summary>
    ''' Lists the material used on this order, then replaces the numCdAlmacen column with a lookup
    ''' that shows warehouse names from Almacenes.
    ''' </summary>
    Private Sub MaterialUtilizado()

        Dim dsMueble As DataSet = New DataSet()
        Dim strSelect As String
        Dim sDatosGridView(,) As String
        Dim objDatosGridView As New DiseñoGrid

        strSelect = " SELECT numId, numCdAlmacen, strReferencia, strRefProve," _
                    & " strDescripcion, strNumOrdenCli, numCantidad, fecFechaEnt," _
                    & " memNotasEnt, strNumSeries" _
                    & " FROM SAT_Clientes_MatUtil" _
                    & " WHERE strNumOrdenCli='" & TextoSql(txtNumeroDoc.Text) & "'"

        'Columnas para previsualizar el Grid
        objDatosGridView.sDatosGridView = New String(,) {{"Almacen", "numCdAlmacen", "150", "Entero"},
                                         {"Nº Orden", "strNumOrdenCli", "90", "Texto"},
                                         {"Referencia", "strReferencia", "120", "Texto"},
                                         {"Referencia Proveedor", "strRefProve", "120", "Texto"},
                                         {"Descripción", "strDescripcion", "300", "Texto"},
                                         {"Cantidad", "numCantidad", "95", "Entero"},
                                         {"Fecha Entrega", "fecFechaEnt", "95", "Fecha"},
                                         {"Nº Serie", "strNumSeries", "150", "Memo"},
                                         {"Notas", "memNotasEnt", "300", "Memo"}}

        grdMuestras.DataSource = objDesignerGridBand.CrearColumnasGrid(grdMuestras, grdMuestrasView, "Listado de Material Utilizado",
                                                                     objDatosGridView.sDatosGridView, "Listado de Material Utilizado",
                                                                     "SAT_Clientes_MatUtil", strSelect, False, False, False, False, False, Nothing)

        strSelect = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(strSelect, grdMuestrasView, "numCdAlmacen",
                                                                 "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen",
                                                                 False, False, False, "", "", 0, False, Nothing)

    End Sub
    Private Sub cmdCancelarMuestra_Click(sender As Object, e As EventArgs) Handles cmdCancelarMuestra.Click
        CancelarMuestra()
    End Sub

    ''' <summary>
    ''' Clears the material entry fields and hides the accept and cancel buttons, then reopens the
    ''' reference popup for the next item. txtNSerie and dtFechaMuestra keep their values.
    ''' </summary>
    Private Sub CancelarMuestra()
        slueRef.Text = ""
        txtDescri.Text = ""
        txtRefFabricante.Text = ""
        txtCantidad.EditValue = 0
        slueAlmacen.Text = ""
        memNotasMuestra.Text = ""

        cmdCancelarMuestra.Visible = False
        cmdAceptarMuestra.Visible = False

        slueRef.ShowPopup()
    End Sub
    Private Sub cmdAceptarMuestra_Click(sender As Object, e As EventArgs) Handles cmdAceptarMuestra.Click

        ' A reference and a warehouse are required. The quantity and date get defaults instead.
        If slueRef.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia", False, False, False, "", "")
            slueRef.Focus()
            Exit Sub
        End If

        If slueAlmacen.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Almacen", False, False, False, "", "")
            slueAlmacen.Focus()
            Exit Sub
        End If

        ' A quantity of 0 is stored as 1.
        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If

        If Not IsDate(dtFechaMuestra.EditValue) Then
            dtFechaMuestra.EditValue = Now
        End If

        Dim sCampos, sDatos, strInsert As String

        ' The new row's numId comes from ContadorPorMaximo on the numId column of
        ' SAT_Clientes_MatUtil. It is written as the first value, and the Long converts to text
        ' when assigned to sDatos.
        Dim numId As Long = objFunciones.ContadorPorMaximo("SAT_Clientes_MatUtil", "numId")
        sDatos = numId
        sCampos = "numID"

        sCampos = sCampos & ",strNumOrdenCli"
        sDatos = sDatos & ",'" & TextoSql(txtNumeroDoc.Text) & "'"


        sCampos = sCampos & ",numCdAlmacen"
        sDatos = sDatos & "," & objFunciones.QuitarNuloN(slueAlmacen.EditValue)


        sCampos = sCampos & ",strReferencia"
        sDatos = sDatos & ",'" & TextoSql(objFunciones.QuitarNulo(slueRef.Text)) & "'"

        sCampos = sCampos & ",strRefProve"
        sDatos = sDatos & ",'" & TextoSql(objFunciones.QuitarNulo(txtRefFabricante.Text)) & "'"


        sCampos = sCampos & ",strDescripcion"
        sDatos = sDatos & ",'" & TextoSql(objFunciones.QuitarNulo(txtDescri.Text)) & "'"

        sCampos = sCampos & ",numCantidad"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtCantidad.EditValue, False)


        sCampos = sCampos & ",memNotasEnt"
        sDatos = sDatos & ",'" & TextoSql(objFunciones.QuitarNulo(memNotasMuestra.Text)) & "'"


        sCampos = sCampos & ",fecFechaEnt"
        ' The delivery date is written day first, for example '05/03/2024' for 5 March 2024.
        sDatos = sDatos & ",'" & Format(dtFechaMuestra.EditValue, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",strNumSeries"
        sDatos = sDatos & ",'" & TextoSql(objFunciones.QuitarNulo(txtNSerie.Text)) & "'"

        strInsert = "INSERT INTO SAT_Clientes_MatUtil (" & sCampos &
                ") VALUES (" & sDatos & ")"

        objFunciones.ExecuteSql(strInsert)

        ' The grid is reloaded before the entry fields are cleared, so the new row shows straight
        ' away.
        MaterialUtilizado()

        CancelarMuestra()

    End Sub
    Private Sub grdMuestrasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdMuestrasView.KeyDown

        ' Delete removes the focused material row by its numId, but only after the user answers
        ' Yes. Any other answer keeps the row.
        If e.KeyCode = Keys.Delete Then
            Dim eBox As MsgBoxResult
            eBox = objMsgBoxVoz.Show("¿Desea Eliminar el Artículo?", False, True, False, "", "")
            If eBox <> MsgBoxResult.Yes Then Exit Sub

            objFunciones.ExecuteSql("DELETE FROM SAT_Clientes_MatUtil WHERE numId=" & grdMuestrasView.GetFocusedRowCellValue("numId"))

            MaterialUtilizado()

        End If

    End Sub
    '-----------------------------------------------
End Class
