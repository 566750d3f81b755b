' Handles a repair order's invoicing and closing, the pending-orders browse grid, search-box and
' keyboard navigation, and the image gallery toggle. Invoicing checks the series, amount and work
' description, re-reads the order row, then clears the description check, inserts the detail line
' and creates the invoice header, in that order. FinalizarOrden writes the order state and, on
' completion, moves stock counters in the warehouse tables before reloading the completed-repairs
' grid. Several handlers set the shared Funciones.clsFunciones.sItemBuscarKeyDown just before
' calling CargarDocumento or AbrirFacturaVenta. The bGridSoloconsulta flag is set after the first
' pending-orders load, and the gallery button's back colour serves as its on/off state.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid
Partial Public Class frmSAT
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Facturas"

#Region "Facturar"
    ''' <summary>
    ''' Asks for confirmation first, then stops at the first failed check, showing a message and
    ''' moving focus to the missing field; answering No leaves everything untouched.
    ''' </summary>
    Private Sub sbFacturar_Click(sender As Object, e As EventArgs) Handles sbFacturar.Click

        Dim dtOrden As DataTable
        Dim dRowOrder As DataRow


        Dim ds As MsgBoxResult

        ds = objMsgBoxVoz.Show("¿Desea Facturar esta Orden de Reparación?", False, True, False, "", "")

        If ds = MsgBoxResult.No Then
            Exit Sub
        Else

            ' An empty series opens the series drop-down so the user can pick one straight away.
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

            ' Single quotes are doubled so an order number containing an apostrophe still gives
            ' valid SQL, e.g. O'1 becomes O''1.
            lSql = "SELECT * FROM OrdenReparacion WHERE strNumOrden='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"

            dtOrden = objFunciones.LlenarDataTable(lSql)

            ' If the order number is not in OrdenReparacion, nothing is invoiced and no message is
            ' shown.
            If dtOrden.Rows.Count > 0 Then
                dRowOrder = dtOrden.Rows(0)

                ' Passing True turns validation off and clears any warning on the description memo
                ' before the invoice is built.
                ComprobarControlesObligados(True)
                ' The detail line is inserted before the invoice header is created.
                InsertarLineaDetalle()
                CrearCabeceraFactura()

                ' The client code is reset to zero once invoicing has run.
                nCdCliente = 0
            End If
        End If

    End Sub


    ''' <summary>
    ''' False installs a not-blank warning rule on the description memo; True switches validation
    ''' off and removes any error already shown on it.
    ''' </summary>
    Private Sub ComprobarControlesObligados(ByVal bCancelar As Boolean)
        Dim notEmptyRule As New ConditionValidationRule
        If bCancelar = False Then
            With notEmptyRule
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With
            ' In Manual mode the rule is checked only when the provider is asked to validate, not
            ' when focus leaves the memo.
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            DxValidationProvider1.SetValidationRule(memDiagnostico, notEmptyRule)
        Else
            DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.None
            DxValidationProvider1.RemoveControlError(memDiagnostico)
        End If
    End Sub

    ''' <summary>
    ''' Answering No puts the order back to Pendiente in both the table and the status combo.
    ''' Answering Yes marks it Realizado with its end date, moves one unit from repairs to available
    ''' stock, and refreshes the completed-repairs grid.
    ''' </summary>
    Private Sub FinalizarOrden()
        Dim ds As MsgBoxResult

        ds = objMsgBoxVoz.Show("¿Desea Finalizar esta Orden de Reparación?", False, True, False, "", "")

        If ds = MsgBoxResult.No Then
            objFunciones.ExecuteSql("UPDATE OrdenReparacion SET strEstado='Pendiente' WHERE strNumOrden='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
            cboEstado.Text = "Pendiente"

        Else
            ' If no valid end date is entered, the current date and time are used.
            If IsDate(dtFechaFin.EditValue) = False Then
                dtFechaFin.EditValue = Now
            End If

            ' The end date is written as text in day/month/year form with two-digit day and month.
            objFunciones.ExecuteSql("UPDATE OrdenReparacion SET strEstado='Realizado',fecFechaFinal='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "' WHERE strNumOrden='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")


            ' The warehouse code is appended to the table name, e.g. code 1 gives Almacen1, so "0"
            ' is replaced by 1 before any table name is built.
            If slueAlmacen.EditValue = "0" Then
                slueAlmacen.EditValue = 1
            End If


            ' With EAN use on, the EAN's own repair counter is lowered only when an EAN is
            ' selected. In both branches the warehouse row gets one repair fewer and one more
            ' available unit.
            If objConfiguracion.struConfiGeneral.UtilEan Then

                If slueEan.Text <> "" Then
                    objFunciones.ExecuteSql("UPDATE Articulos_Ean SET nReparaciones=nReparaciones-1 WHERE strReferencia='" & Replace(slueRef.Text, "'", "''") & "' AND strEan='" & Replace(slueEan.Text, "'", "''") & "' AND numCdAlmacen=" & slueAlmacen.EditValue)
                End If

                objFunciones.ExecuteSql("UPDATE Almacen" & slueAlmacen.EditValue & " SET nDisponibleEans=nDisponibleEans+1, nReparaciones=nReparaciones-1 WHERE IdArticulo='" & Replace(slueRef.Text, "'", "''") & "'")

            Else
                objFunciones.ExecuteSql("UPDATE Almacen" & slueAlmacen.EditValue & " SET nReparaciones=nReparaciones-1, nDisponibleEans=nDisponibleEans+1 WHERE IdArticulo='" & Replace(slueRef.Text, "'", "''") & "'")
            End If

            ' Reloads the history so the order just marked Realizado appears in it.
            CargaReparacionesRef()

        End If

    End Sub


#End Region

    ''' <summary>
    ''' The invoice button is enabled only while the order has no invoice number, so an invoiced
    ''' order cannot be invoiced again from here.
    ''' </summary>
    Private Sub txtNumFactura_TextChanged(sender As Object, e As EventArgs) Handles txtNumFactura.TextChanged
        If txtNumFactura.Text = "" Then
            sbFacturar.Enabled = True
        Else
            sbFacturar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when the invoice number is empty; otherwise it stores the number in the shared
    ''' search key and opens the customer invoice.
    ''' </summary>
    Private Sub btnNumFactura_Click(sender As Object, e As EventArgs) Handles btnNumFactura.Click
        If txtNumFactura.Text = "" Then
            Exit Sub
        End If

        Funciones.clsFunciones.sItemBuscarKeyDown = txtNumFactura.Text

        AbrirFacturaVenta(frmFacturasClientes, True)

    End Sub
#End Region

#Region "Pestaña Reparaciones Pendientes"
    ''' <summary>
    ''' sFiltro is placed where the default WHERE would go and then extended with AND, so it must
    ''' begin with its own WHERE, e.g. " WHERE strNumOrden='X'" becomes " WHERE strNumOrden='X' AND
    ''' OrdenReparacion.strEstado &lt;&gt; 'Realizado' ".
    ''' </summary>
    Private Sub CargarOrdenesPendientes(Optional ByVal sFiltro As String = "")
        Dim lSql As String
        Dim DiseñoGrid As New Funciones.DiseñoGrid
        Dim lWhere As String = " WHERE OrdenReparacion.strEstado <> 'Realizado' "

        If sFiltro <> "" Then
            lWhere = sFiltro & " AND OrdenReparacion.strEstado <> 'Realizado' "
        End If


        ' The left outer join keeps orders whose article has no image; their imgFoto is null.
        lSql = "SELECT OrdenReparacion.strNumOrden, OrdenReparacion.strReferencia, OrdenReparacion.strEan, " &
               "OrdenReparacion.strNumSerie, OrdenReparacion.strDescripcion, OrdenReparacion.numCdAlmacen,      " &
               "OrdenReparacion.strSerie, OrdenReparacion.fecFecha, OrdenReparacion.fecFechaEntrega, OrdenReparacion.strIdOperario, OrdenReparacion.Hora, OrdenReparacion.strEstado, " & vbCrLf &
               "                OrdenReparacion.strObservaciones, OrdenReparacion.strDiagnostico, OrdenReparacion.strTrabajo, OrdenReparacion.strNumFactura, OrdenReparacion.numCdCliente, " &
               "OrdenReparacion.strNomCliente, OrdenReparacion.numBaseImponible, OrdenReparacion.bolEnvioSat, OrdenReparacion.fecEnvioSat, OrdenReparacion.numCdProveedor, OrdenReparacion.strNombrePro, " &
               "OrdenReparacion.fecFechaFinal, OrdenReparacion.bolPedirMaterial, OrdenReparacion.numHRuso, OrdenReparacion.numHRlampara, OrdenReparacion.strEmail, " &
               "OrdenReparacion.strColor, OrdenReparacion.strMarca, OrdenReparacion.strModelo, " &
               "ArticulosImagen.imgFoto FROM OrdenReparacion LEFT OUTER JOIN ArticulosImagen ON OrdenReparacion.strReferencia = ArticulosImagen.strReferencia " & lWhere & " ORDER BY OrdenReparacion.strNumOrden DESC"


        ' Each row gives caption, field name, width and column type for the grid builder.
        DiseñoGrid.sDatosGridView = {{"Nº Orden", "strNumOrden", "90", "Texto"},
                                     {"Estado", "strEstado", "80", "Texto"},
                                     {"F. Recepción", "fecFecha", "110", "Fecha"},
                                     {"F. Entrega", "fecFechaEntrega", "95", "Fecha"},
                                     {"F. Finalización", "fecFechaFinal", "115", "Fecha"},
                                     {"Imagen", "imgFoto", "100", "Imagen"},
                                     {"Articulo", "strReferencia", "90", "Texto"},
                                     {"Almacen", "numCdAlmacen", "90", "Entero"},
                                     {"Descripción", "strDescripcion", "217", "Texto"},
                                     {"EAN", "strEan", "91", "Texto"},
                                     {"Nº Serie", "strNumSerie", "102", "Texto"},
                                     {"Horas Lámpara", "numHRlampara", "110", "Cantidad"},
                                     {"Horas Uso", "numHRuso", "87", "Cantidad"},
                                     {"Descripción de la Avería", "strDiagnostico", "177", "Memo"},
                                     {"Trabajo a Realizar", "strTrabajo", "203", "Memo"},
                                     {"Observaciones", "strObservaciones", "200", "Memo"}}

        ' bGridSoloconsulta is passed in before it is set below, so the first load uses whatever
        ' value it held beforehand and later loads use True.
        CtlBusquedas1.grdBuscar.DataSource = (objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "Listado de Ordenes de Reparación",
                                                                                 DiseñoGrid.sDatosGridView, "Listado de Ordenes de Reparación", "OrdenReparacion", lSql, False, bGridSoloconsulta, False, False, False, Nothing))


        bGridSoloconsulta = True

        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Attaches a warehouse lookup to numCdAlmacen that shows the warehouse name instead of the
        ' bare code.
        objDesignerGridBand.LlenarSlueEnGridView(lSql, CtlBusquedas1.grdBuscarView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, 0, 0)

        ' The EAN column is hidden when EAN use is off.
        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            CtlBusquedas1.grdBuscarView.Columns("strEan").Visible = False
        End If

    End Sub

    ''' <summary>
    ''' On Enter, the bar mode decides what happens: CONSULTAS finds and loads an existing order,
    ''' ALTAS fills a new order from the article, and EDITAR only shows a warning.
    ''' </summary>
    Private Sub txtBuscar_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBuscar.KeyDown
        Dim sNumOrden As String
        Dim sReferencia As String

        If e.KeyCode = Keys.Enter Then

            Select Case CtlBarraMto.ModoBarra

                Case "CONSULTAS"

                    ' The typed code is matched against the order's reference or its EAN,
                    ' depending on the EAN setting.
                    If objConfiguracion.struConfiGeneral.UtilEan = False Then
                        sNumOrden = objFunciones.Vinculo("OrdenReparacion", "strNumOrden", "strReferencia", txtBuscar.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    Else
                        sNumOrden = objFunciones.Vinculo("OrdenReparacion", "strNumOrden", "strEan", txtBuscar.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    End If

                    ' The key is stored even when empty, so a failed search leaves an empty key.
                    Funciones.clsFunciones.sItemBuscarKeyDown = sNumOrden

                    If sNumOrden <> "" Then
                        CargarDocumento()
                    Else
                        objMsgBoxVoz.Show("No se ha Encontrado ninguna Orden de Reparación con este Código de Barras", False, False, False, "", "")

                        slueRef.Text = ""

                        ' A failed search clears the reference, cancels the form and returns focus
                        ' to the search box without clearing it.
                        Cancelar()
                        txtBuscar.Focus()

                        Exit Sub
                    End If

                Case "ALTAS"

                    If objConfiguracion.struConfiGeneral.UtilEan = False Then
                        sReferencia = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strReferencia", txtBuscar.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    Else
                        sReferencia = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", txtBuscar.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    End If

                    If sReferencia <> "" Then

                        ' Warehouse, description and serial number are looked up in Articulos_Ean
                        ' by the same column used to find the reference, EAN or reference.
                        slueAlmacen.EditValue = objFunciones.Vinculo("Articulos_Ean", "numCdAlmacen", If(objConfiguracion.struConfiGeneral.UtilEan, "strEan", "strReferencia"), txtBuscar.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numerico, "")

                        slueRef.Text = sReferencia
                        txtDescripcion.Text = objFunciones.Vinculo("Articulos_Ean", "strDescripcion", If(objConfiguracion.struConfiGeneral.UtilEan, "strEan", "strReferencia"), txtBuscar.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")

                        ' The EAN list for the reference and warehouse is loaded before the
                        ' scanned code is put into the EAN editor.
                        objSlueGrid.CargarEanReferencia(slueEanView, slueEan, sReferencia, "", CInt(slueAlmacen.EditValue))
                        picFoto.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", sReferencia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Imagen, "")

                        slueEan.Text = txtBuscar.Text
                        txtNumSerie.Text = objFunciones.Vinculo("Articulos_Ean", "strNumSerie", If(objConfiguracion.struConfiGeneral.UtilEan, "strEan", "strReferencia"), txtBuscar.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")

                    Else
                        objMsgBoxVoz.Show("No se ha Encontrado ninguna Orden de Reparación con este Código de Barras", False, False, False, "", "")

                        txtBuscar.Text = ""
                        txtBuscar.Focus()
                        Exit Sub
                    End If


                Case "EDITAR"
                    objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS para Realizar una Búsqueda", False, False, False, "", "")

            End Select


            ' Reached after a successful search, in EDITAR mode, and in any other mode; the
            ' not-found branches have already exited.
            txtBuscar.Text = ""

        End If

    End Sub
    ''' <summary>
    ''' Shows the completed repairs for the current reference, narrowed to the current EAN when EAN
    ''' use is on. Convert.ToString turns a null EditValue into an empty string before quoting.
    ''' </summary>
    Private Sub CargaReparacionesRef()
        Dim lSql As String
        Dim DiseñoGrid As New Funciones.DiseñoGrid

        '------------------------------------------------------------
        'Utilización de EAN
        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            lSql = "SELECT * FROM OrdenReparacion WHERE strEstado='Realizado' AND strReferencia='" & Replace(Convert.ToString(slueRef.EditValue), "'", "''") & "'"
        Else
            lSql = "SELECT * FROM OrdenReparacion WHERE strEstado='Realizado' AND strReferencia='" & Replace(Convert.ToString(slueRef.EditValue), "'", "''") & "' AND strEan='" & Replace(Convert.ToString(slueEan.EditValue), "'", "''") & "'"
        End If
        '------------------------------------------------------------


        DiseñoGrid.sDatosGridView = {{"Nº Orden", "strNumOrden", "90", "Texto"},
                                    {"Estado", "strEstado", "90", "Texto"},
                                    {"F. Recepción", "fecFecha", "110", "Fecha"},
                                    {"F. Entrega", "fecFechaEntrega", "110", "Fecha"},
                                    {"Articulo", "strReferencia", "110", "Texto"},
                                    {"Descripción", "strDescripcion", "200", "Texto"},
                                    {"EAN", "strEan", "100", "Texto"},
                                    {"Nº Serie", "strNumSerie", "120", "Texto"},
                                    {"Horas Lámpara", "numHRlampara", "110", "Cantidad"},
                                    {"Horas Uso", "numHRuso", "100", "Cantidad"},
                                    {"Descripción de la Avería", "strDiagnostico", "200", "Memo"},
                                    {"Trabajo a Realizar", "strTrabajo", "219", "Memo"},
                                    {"Almacen", "numCdAlmacen", "90", "Entero"},
                                    {"Observaciones", "strObservaciones", "200", "Memo"}}


        grdReparaciones.DataSource = (objDesignerGridBand.CrearColumnasGrid(grdReparaciones, grdReparacionesView, "Ordenes de Reparación",
                                                                            DiseñoGrid.sDatosGridView, "Ordenes de Reparación", "OrdenReparacion", lSql, False, False, False, False, False, Nothing))


        ' The EAN column is hidden when EAN use is off, as in the pending-orders grid.
        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            grdReparacionesView.Columns("strEan").Visible = False
        End If


        objBuscarGrid.CargaConfiguracionPosicionColGrid(grdReparaciones, grdReparacionesView)

        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Replaces the warehouse code column with a name lookup, as in the pending-orders grid.
        objDesignerGridBand.LlenarSlueEnGridView(lSql, grdReparacionesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, 0, 0)

    End Sub


    ''' <summary>
    ''' Does nothing in ALTAS mode and requires a supplier.
    ''' </summary>
    Private Sub cmdEtiquetasTrasnporte_Click(sender As Object, e As EventArgs) Handles cmdEtiquetasTrasnporte.Click

        If CtlBarraMto.ModoBarra = "ALTAS" Then Exit Sub

        If slueProveedor.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor", False, False, False, "", "")
            slueProveedor.Focus()
            Exit Sub

        Else
            Dim frmAX As New Auxiliares.frmEtiquetaTrans

            ' Preloads the label form with the supplier's pickup address, its list of pickup
            ' addresses, its carrier and this order's code, then shows it without blocking this
            ' form.
            frmAX.slueDomiEnvio.EditValue = objFunciones.Vinculo("Proveedores", "numCdDomiReco", "numCdProveedor", slueProveedor.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
            frmAX.CargarRegistros(slueProveedor.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
            frmAX.slueTransportista.EditValue = objFunciones.Vinculo("Proveedores", "numCdTransportista", "numCdProveedor", slueProveedor.EditValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Numerico, "")
            frmAX.nCodigo = txtCodigo.EditValue

            frmAX.Show()
        End If

    End Sub


#End Region

#Region "Navegador Rejilla"
    ''' <summary>
    ''' A double click on a row with no order number, such as on an empty grid, is ignored.
    ''' Otherwise it switches to the detail page before loading.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        If objFunciones.QuitarNulo(CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("strNumOrden")) = "" Then
            Exit Sub
        End If

        NavigationMAIN.SelectedPageIndex = 1
        CargarDocumento()
    End Sub

    ''' <summary>
    ''' Unlike the double click, this path has no empty-row check, and it loads the document before
    ''' switching page.
    ''' </summary>
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub
    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla

        ' The button caption tells the current state: the activate caption turns editing on, and
        ' any other caption turns it off.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If

    End Sub
    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        CargarOrdenesPendientes()
    End Sub
    ''' <summary>
    ''' Only the diagnosis, work and observations columns follow the flag; the view-level Editable
    ''' switch is set alongside them.
    ''' </summary>
    Private Sub EditarColumnas(ByVal bEditar As Boolean)

        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar

        CtlBusquedas1.grdBuscarView.Columns("strDiagnostico").OptionsColumn.AllowEdit = bEditar

        CtlBusquedas1.grdBuscarView.Columns("strTrabajo").OptionsColumn.AllowEdit = bEditar

        CtlBusquedas1.grdBuscarView.Columns("strObservaciones").OptionsColumn.AllowEdit = bEditar

    End Sub
#End Region

#Region "Botones Extra Consulta"
    Private Sub EnciendeBotones(ByVal bMostrar As Boolean)


    End Sub
    ''' <summary>
    ''' Hides the utilities button whatever bMostrar is.
    ''' </summary>
    Private Sub EnciendeBotonesBarra(ByVal bMostrar As Boolean)

        CtlBarraMto.aceUtilidades.Visible = False

    End Sub
#End Region

#Region "KeyDown Form"
    Private Sub frmOrdenRep_KeyDown(ByVal sender As System.Object, _
                                        ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Select Case e.KeyCode

            ' The case value is 13 And a Boolean: True is -1, so in CONSULTAS mode it is 13 and
            ' matches Enter, while in other modes it is 0 and Enter matches no case.
            Case 13 And CtlBarraMto.ModoBarra = "CONSULTAS"

                objProcesoKeyDownForm.ProcesosKeyDownForm(Me, "OrdenReparacion", nbModoBarra.Caption)
                ' Reloads the pending grid with the WHERE clause built from the form's fields.
                CargarOrdenesPendientes(objProcesoKeyDownForm.sWhereDevuelto)

                ' How Many Rows?

                Select Case CtlBusquedas1.grdBuscarView.RowCount
                    ' One matching row loads that order on the detail page; more than one shows
                    ' the browse page; zero rows changes nothing.
                    Case 1     ' if one then load
                        Funciones.clsFunciones.sItemBuscarKeyDown = CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("strNumOrden")
                        NavigationMAIN.SelectedPageIndex = 1
                        CargarDocumento()
                    Case Is > 1    ' select browse tab 
                        NavigationMAIN.SelectedPageIndex = 0
                End Select
            Case Keys.F2
                Altas()
            Case Keys.F3
                Editar()
            Case Keys.F4
                Eliminar()
            Case Keys.F5
                Cancelar()
            Case Keys.F6
                Validar()
            Case Keys.F9
                Imprimir()
            Case Keys.F10
                Me.Informes()

        End Select

    End Sub
#End Region


    ''' <summary>
    ''' The gallery is keyed by the order number with document type and document number both set to
    ''' SAT.
    ''' </summary>
    Private Sub CargarImagenes()
        Dim sWhere As String

        sWhere = " WHERE sTipoDoc='SAT' AND strReferencia='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND strNumDocumento='SAT' "

        Dim FrmGaleria As New frmGaleriaImagenes

        CtlGaleriaImagenes1.strReferencia = txtNumeroDoc.Text
        CtlGaleriaImagenes1.sTipoDoc = "SAT"
        CtlGaleriaImagenes1.sNumDocumento = "SAT"

        CtlGaleriaImagenes1.CargaImagenes(sWhere)


    End Sub

    Private Sub CtlBarraMto_ClickImprimir() Handles CtlBarraMto.ClickImprimir
        Imprimir()
    End Sub

    ''' <summary>
    ''' A LimeGreen back colour means the gallery page is showing; a click in that state returns to
    ''' the other page and restores the colours.
    ''' </summary>
    Private Sub nbImagenes_ElementClick_1(sender As Object, e As NavElementEventArgs) Handles nbImagenes.ElementClick
        If nbImagenes.Appearance.BackColor <> Color.LimeGreen Then
            CargarImagenes()
            NavigationUtilidades.SelectedPageIndex = 0

            nbImagenes.Appearance.BackColor = Color.LimeGreen
            nbImagenes.Appearance.ForeColor = Color.Transparent

        Else
            ' Colours are restored only for the Calmness and Sharpness palettes; under any other
            ' palette the button stays green, so the next click reloads the gallery.
            NavigationUtilidades.SelectedPageIndex = 1

            'Boton NORMAL
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbImagenes.Appearance.BackColor = Color.WhiteSmoke
                nbImagenes.Appearance.ForeColor = Color.Black
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbImagenes.Appearance.BackColor = Color.Transparent
                nbImagenes.Appearance.ForeColor = Color.White
            End If
        End If

    End Sub

    ''' <summary>
    ''' When the EAN popup closes, the serial number is taken from the focused EAN row and the
    ''' history is reloaded for that EAN.
    ''' </summary>
    Private Sub slueEan_Closed(sender As Object, e As ClosedEventArgs) Handles slueEan.Closed
        txtNumSerie.Text = slueEanView.GetFocusedRowCellValue("strNumSerie")
        CargaReparacionesRef()
    End Sub
End Class
