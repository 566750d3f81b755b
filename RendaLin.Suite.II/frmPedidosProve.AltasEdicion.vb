' Runs the supplier purchase order screen through its lifecycle: new order, edit, cancel, delete,
' print and opening from another form, and it keeps the order's start and return dates consistent.
' The shared state is the mode string in CtlBarraMtoGestion1.ModoBarra ("ALTAS", "EDITAR",
' "CONSULTAS" and others). Each routine reads it to decide what is allowed and changes it through
' ControlModo. Detail lines live in ConPedProveedores keyed by strNumPedido. While a new order has
' no number yet, its lines sit under objFunciones.UsuarioNum, which is why date propagation and
' cancellation use that key. Record locks from objBloqueos are checked before editing or deleting
' and are released when cancelling or declining a delete.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Control de Fechas"
    ''' <summary>
    ''' Keeps the start date no later than the return date, can push changed dates onto every detail
    ''' line, recomputes rental days and copies the dates into the Gantt range controls. Nothing
    ''' happens in consultation mode.
    ''' </summary>
    Private Sub ControlFechas(ByVal bCambioFechas As Boolean)
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            Return
        End If

        ' If the start date is later than the return date, the return date is set equal to the
        ' start date and the method exits. On that call, line propagation, the rental-day count
        ' and the Gantt copy are all skipped.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then
                dtFechaDevol.EditValue = dtFechaInicio.EditValue
                Exit Sub
            End If
        End If

        If bCambioFechas = True Then

            If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then

                Dim i As Integer
                Dim sql As String
                Dim strReferencia As String

                If GridDetallesView.RowCount > 0 Then

                    Dim ResRaw As MsgBoxResult
                    Dim strCodDoc As String

                    ' An unsaved order has no number yet, and its detail lines are stored under
                    ' the user number, so that value becomes the key for the UPDATE below.
                    If txtNumeroDoc.Text = "" Then
                        strCodDoc = objFunciones.UsuarioNum
                    Else
                        strCodDoc = txtNumeroDoc.Text
                    End If

                    ' The user is only asked when the grid has lines. Answering anything but Yes
                    ' leaves the lines untouched but still recomputes days and the Gantt copy
                    ' below.
                    ResRaw = objMsgBoxVoz.Show("¿Desea Actualizar las nuevas Fechas de Inicio y Devolución en Todas las Líneas?", False, True, False, "", "")

                    If ResRaw = vbYes Then
                        For i = 0 To GridDetallesView.RowCount - 1
                            strReferencia = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strReferencia"))
                            ' Rows whose reference is "." are not checked for a budget origin.
                            If Not strReferencia = "." Then

                                ' All rows are checked before anything is written. A single line
                                ' that came from a budget (nIdConPreProve not zero) aborts the
                                ' whole update, so either every line gets the new dates or none
                                ' does.
                                If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "nIdConPreProve")) <> 0 Then

                                    objMsgBoxVoz.Show("No se puede Modificar las Fechas en las Líneas de Detalles que vengan de un Presupuesto", False, False, False, "", "")

                                    ' dtInicio and dtFin still hold the previous dates here,
                                    ' because they are only updated at the end of this method. A
                                    ' saved order instead reloads its stored request and delivery
                                    ' dates from PedProveedores.
                                    If txtNumeroDoc.Text = "" Then
                                        dtFechaInicio.EditValue = dtInicio.EditValue
                                        dtFechaDevol.EditValue = dtFin.EditValue
                                    Else
                                        dtFechaInicio.EditValue = CDate(objFunciones.Vinculo("PedProveedores", "fecFechaSolicitud", "strNumPedido", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, ""))
                                        dtFechaDevol.EditValue = CDate(objFunciones.Vinculo("PedProveedores", "fecFechaEntrega", "strNumPedido", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, ""))
                                    End If

                                    Exit Sub
                                End If

                            End If
                        Next

                        'Actualizo la Rejilla con las Fechas
                        ReconstruirDisponibilidadRejilla()

                        'Actualizo la Base de Datos
                        sql = "UPDATE ConPedProveedores SET fecFechaInicio='" _
                        & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "', fecFechaFin='" _
                        & Format(dtFechaDevol.EditValue, "dd/MM/yyyy") & "' WHERE strNumPedido='" _
                        & Replace(strCodDoc, "'", "''") & "'"

                        ' The dates are written as dd/MM/yyyy text literals, and apostrophes in
                        ' the key are doubled. MostrarDetalles then reloads the grid so it shows
                        ' what was saved.
                        objFunciones.ExecuteSql(sql)
                        MostrarDetalles()
                    End If
                End If

            End If
        End If

        ' Rental days count both ends: a start on day 1 and a return on day 3 give DateDiff 2 + 1
        ' = 3. This is skipped while creating a new order.
        If chkAlquiler.Checked = True And Not CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
        End If

        'También Controlo las Fechas de la RejillaGantt
        dtInicio.EditValue = dtFechaInicio.EditValue
        ' The Gantt range follows the order dates on every path that gets here, whether or not
        ' bCambioFechas was set.
        dtFin.EditValue = dtFechaDevol.EditValue

    End Sub
#End Region

#Region "Abrir Desde Otro Formulario"
    ''' <summary>
    ''' Opens a given order from elsewhere. It refuses while this form is in any mode other than
    ''' consultation or an unset mode; a Nothing comparison also matches an empty mode string.
    ''' </summary>
    Public Sub AbrirDesdeOtroFormulario(ByVal strCodigo As String)

        If Not CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And Not CtlBarraMtoGestion1.ModoBarra = Nothing Then
            objMsgBoxVoz.Show("No se Puede Cargar el Pedido en este Momento", False, False, False, "", "")
            Focus()
            Exit Sub
        End If

        'Mostrando el Form
        MdiParent = modInicio.frmPrincipal
        ' The form is made an MDI child and shown before the load, and the order code is placed in
        ' the shared field sItemBuscarKeyDown just before CargarDocumento runs.
        Show()

        'Doy Valor a la Variable sItemBuscarKeyDown
        Funciones.clsFunciones.sItemBuscarKeyDown = strCodigo

        'Cargo el Documento
        CargarDocumento()

        'Situo el Form al Frente
        Me.Focus()

    End Sub
#End Region

#Region "Informes Txt o Rpt"

    ''' <summary>
    ''' Opens the report list registered under the name "Pedido de Compras".
    ''' </summary>
    Private Sub Informes()

        'Informes desde .txt
        objInformes.MuestraInformes("Pedido de Compras")

    End Sub

#End Region

#Region "Imprimir"
    ''' <summary>
    ''' Prints only a saved order. The special-price notice is informational, and printing continues
    ''' after it.
    ''' </summary>
    Private Sub Imprimir()

        If txtNumeroDoc.Text = "" Then
            Exit Sub
        End If

        'Utiliza Precios Especiales
        If chkUtilPREesp.Checked = True Then
            objMsgBoxVoz.Show("Este Pedido Utiliza Precios Especiales", False, False, False,
                              "Seleccione el Informe adecuado", "")
        End If

        ' When line moving is enabled, lines are renumbered first so the printed order matches the
        ' grid.
        If bMoverLineasActivado = True Then
            RenumerarLineas(True)
        End If

        ' The rental flag is passed along so the preview can take rental orders into account.
        objInformes.VistaPrevia("PedProveedores",
                                txtNumeroDoc.Text, txtCodigo.EditValue, "strNumPedido", chkAlquiler.Checked, "", False)

    End Sub
#End Region

#Region "Altas"
    ''' <summary>
    ''' Prepares the form for a new order. It clears the screen, sets defaults, switches the bar to
    ''' ALTAS, loads linked data and details, and shows the last used number for the year and
    ''' series. Passing bNoDesplegar = True stops the supplier dropdown from opening automatically.
    ''' </summary>
    Public Sub Altas(Optional ByVal bNoDesplegar As Boolean = False)

        objFunciones.BorrarPantalla(Me)

        NavigationFrameDetalle.SelectedPageIndex = 0

        ' Series "A" is the default. The last-number lookup below uses it together with the year.
        slueSerie.Text = "A"

        'AsignarValoresDefecto : Asigno el Valor del Almacén y de la Empresa
        AsignarValoresDefecto()
        ' The document date starts as the current date and time.
        dtFecha.EditValue = Now

        'Colores de Botones y Barra
        '---------------------------
        CtlBarraMtoGestion1.aceVinculos.Visible = False

        'Control del Navigation Dinámico
        ComprobarControlesObligados(False)

        ' Validation runs after ComprobarControlesObligados, so the required-field marks follow
        ' the rules just applied.
        DxValidationProvider1.Validate()

        'Dejo el cursor en el primer campo
        slueNombre.Focus()

        'Cargo Datos Vinculados
        CargarDatosVinculados()

        'Permito la Edición de Cantidades y Precios
        EditarColumnas(True)

        ' Selects the second page of the add-references panel.
        NavigationAltasRef.SelectedPageIndex = 1

        'Forzamos pintado Pantalla
        System.Windows.Forms.Application.DoEvents()

        'Habilito los Botones de la Barra
        VisualizacionBotonesBarra("CANCELAR")

        'Activo el Botón Cancelar , ya que el Módo ha Cambiado
        CtlBarraMtoGestion1.ControlModo("ALTAS")
        ' The caption is set by hand, alongside the bar's own mode change.
        nbModoBarra.Caption = "ALTAS"

        ' Record navigation is hidden because there is no stored record to move between yet.
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False

        slueNombre.Enabled = True

        'Habilito los Botones
        VisualizacionBotonesBarra("ALTAS")

        'Comprobar si hay Pedientes
        ComprobarPendientes()

        'Visualizo la Pestaña INFO CLIENTE/PROVEEDOR
        nbAltaCliPro.Visible = True
        NavigationFrameDetalle.SelectedPageIndex = 0

        ' Creating a document from another document is only offered when the bar actually reports
        ' ALTAS.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            CtlBarraMtoGestion1.BotonCrearDocDeDoc = True
        End If

        'Cargo el Último Nº de Pedido por Año y Serie
        lblUltimoNum.Caption = "Ultimo Número: " &
        CStr(objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla",
        "PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, ""))

        'Mostrando Detalles
        MostrarDetalles()

        ' Details and utilities actions become available once the detail grid has been loaded
        ' above.
        CtlBarraMtoGestion1.aceDetalles.Visible = True
        CtlBarraMtoGestion1.aceUtilidades.Visible = True

        'Cargo los Datos de Modo
        ControlInfoModo()

        ' The add-references panel is reopened here because the calls above may have changed its
        ' page.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            NavigationAltasRef.SelectedPageIndex = 1
            tnpAñadir.Visible = True
        End If

        'Añadimos las Columnas Grupo y SubGrupo de Ref
        GridDetallesView.Columns("GrupoRef").Visible = True
        ' The group and subgroup columns, with their image column, are shown only while adding or
        ' editing.
        GridDetallesView.Columns("SubGrupoRef").Visible = True
        GridDetallesView.Columns("imgGrupoRef").Visible = True

        'Forzamos pintado Pantalla
        System.Windows.Forms.Application.DoEvents()

        'Bloquear y Desbloquear Controles
        BloquearControlesCONSULTA(True)

        ' By default the supplier lookup opens at once, so the user can start by choosing a
        ' supplier.
        If bNoDesplegar = False Then
            slueNombre.ShowPopup()
        End If

    End Sub
#End Region

#Region "Editar"
    ''' <summary>
    ''' Switches a saved order to edit mode. Closed orders and orders locked by a flag are refused.
    ''' The record is reloaded from the database into the controls before the lock check, so the
    ''' screen shows current data even when editing is refused.
    ''' </summary>
    Private Sub Editar()

        'Controlar Nº Registro
        If txtNumeroDoc.Text = "" Then Exit Sub

        'Compruebo si se puede Editar
        '------------------------------
        If chkCerrado.Checked = True Then
            ' bNoCambiar is set on refusal and also on the lock path below.
            objMsgBoxVoz.Show("No se puede Modificar un Pedido Cerrado", False, False, False, "", "")
            bNoCambiar = True
            Exit Sub
        End If

        'Con esta Función recupero todos los datos del Registro
        'todos los controles de la pantalla se cargan
        'con los datos del SQL.
        '======================================

        obRegistros = objFunciones.ConsultarRegistroNew("PedProveedores", "strNumPedido", txtNumeroDoc.Text, 1)

        'Compruebo que la consulta ha obtenido datos
        If Not obRegistros.dsDatos Is Nothing Then

            'Obtengo la posición actual del registro
            iPos = obRegistros.dsDatos.Tables("PedProveedores").Rows.IndexOf(obRegistros.drFila)

            ' iPos is the row's index inside the returned PedProveedores table, so that row is the
            ' one loaded into the controls.
            objFunciones.CargarDatosNew(Me, "PedProveedores", obRegistros.dsDatos, iPos)

            'Compruebo si el registro a Editar está bloqueado por flag
            If objBloqueos.BloqueoDeRegistro("PedProveedores", txtNumeroDoc.Text) = True Then

                ' The method returns before any mode change, so the form stays in its current
                ' mode.
                bNoCambiar = True
                objMsgBoxVoz.Show("Registro Bloqueado por el Usuario " & objFunciones.Usuario, False, False, False, "", "")
                NavigationFrameDetalle.SelectedPageIndex = 0
                Exit Sub

            End If

            ' ControlModo is only called when the bar is not already in EDITAR.
            If CtlBarraMtoGestion1.ModoBarra <> "EDITAR" Then CtlBarraMtoGestion1.ControlModo("EDITAR")

            'Control del Navigation Dinámico
            ComprobarControlesObligados(False)

            DxValidationProvider1.Validate()

            'Bloqueo de Campos y Desbloqueo
            BloquearControlesCONSULTA(True)
            ' Consultation locks are lifted and the edit unlock is applied.
            BloquearDesbloquear(True)

            'Colores de Botones y Barra
            CtlBarraMtoGestion1.aceVinculos.Visible = False

            'Permito la Edición de Cantidades y Precios
            EditarColumnas(True)

            ' Creating a document from this one is allowed while editing.
            CtlBarraMtoGestion1.BotonCrearDocDeDoc = True

            'Controlo los Botones
            VisualizacionBotonesBarra("EDITAR")
            ' Record navigation is hidden below while editing.
            nbModoBarra.Caption = "EDICIÓN"

            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False

            CtlBarraMtoGestion1.aceImprimir.Visible = True

            'Desplegando la Rejilla Automáticamente
            NavigationFrameDetalle.SelectedPageIndex = 0
            '--------------------------------------------------------------------------

            'Botones Grises
            '----------------------
            BotonesGris()

            'Si no hay Envio se lo grabo
            If txtEnvio.Text = "" Then
                ' If the shipping text is empty, it is filled from the second column (index 1) of
                ' the carrier lookup row for the selected key. It is written straight to
                ' PedProveedores, outside any later save.
                Dim dr As Object = Me.slueTransportista.Properties.GetRowByKeyValue(Me.slueTransportista.EditValue)
                If dr Is Nothing Then
                    txtEnvio.Text = ""
                Else
                    txtEnvio.Text = CStr(CType(dr, DataRowView).Row.ItemArray(1))
                    objFunciones.ExecuteSql("UPDATE PedProveedores SET strEnvio='" _
                                          & Replace(txtEnvio.Text, "'", "''") & "' WHERE strNumPedido='" _
                                          & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If

            End If

            'Si no hay Recogida se la grabo
            If txtRecogida.Text = "" Then
                ' The pickup text is filled the same way from the pickup carrier lookup and saved
                ' at once.
                Dim dr As Object = Me.slueTransportistaRec.Properties.GetRowByKeyValue(Me.slueTransportistaRec.EditValue)
                If dr Is Nothing Then
                    txtRecogida.Text = ""
                Else
                    txtRecogida.Text = CStr(CType(dr, DataRowView).Row.ItemArray(1))
                    objFunciones.ExecuteSql("UPDATE PedProveedores SET strRecogida='" _
                                          & Replace(txtRecogida.Text, "'", "''") & "' WHERE strNumPedido='" _
                                          & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If

            End If

            ' Purchase orders are never invoiced from this screen.
            cmdFacturarDoc.Visible = False 'No se puede Facturar un Pedido de Compra

        End If

        ' The lines below run even when the record query returned no data.
        tnpAñadir.Visible = True

        ' Orders with special prices open the second footer page and highlight the special-prices
        ' button.
        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = System.Drawing.Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = System.Drawing.Color.White
        End If

        'Añadimos las Columnas Grupo y SubGrupo de Ref
        GridDetallesView.Columns("GrupoRef").Visible = True
        ' The group columns are shown just as when adding a new order.
        GridDetallesView.Columns("SubGrupoRef").Visible = True
        GridDetallesView.Columns("imgGrupoRef").Visible = True

    End Sub
#End Region

#Region "Cancelar"
    ''' <summary>
    ''' Returns True only when the user declines to cancel a new order that has lines. That abort
    ''' result is the only case that returns True. Edit mode also returns False, and it exits
    ''' without resetting the form.
    ''' </summary>
    Private Function Cancelar() As Boolean

        Cancelar = False

        Select Case CtlBarraMtoGestion1.ModoBarra

            Case "ALTAS"

                Dim ResRaw As Integer

                ' Confirmation is only asked when the new order already has lines.
                If GridDetallesView.RowCount > 0 Then
                    ResRaw = objMsgBoxVoz.Show("El Pedido se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False,
                        True, False,
                        "Si Cancela se Perderán Todos los Registros del mismo.", "¿Desea Continuar?")

                    If ResRaw = vbNo Then
                        Cancelar = True
                        Exit Function
                    End If
                End If

                'Actualizamos Almacen y los documentos dependientes
                AlmacenYDocsVinculados()

                'Delete de los campos que hayan sido modificados en la rejilla de disponibilidad
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked Then
                    ' Availability entries are removed only when availability control is enabled
                    ' and the order is a rental.
                    objDisponibilidad.EliminarDisponibilidad("PedidoProve", txtNumeroDoc.Text)
                End If
                ' Deletes the lines of the unsaved order, which are stored under the user number
                ' rather than an order number.
                objFunciones.Eliminar_Registro("ConPedProveedores", _
                "strNumPedido", objFunciones.UsuarioNum, "'", "", "")

                'Cambiando Modo Botones
                CtlBarraMtoGestion1.ControlModo("CANCELAR")

                'Borro Pantalla
                objFunciones.BorrarPantalla(Me)

            ' An order being edited cannot be cancelled. The method exits before the common reset,
            ' so the form stays in edit mode.
            Case "EDITAR"

                objMsgBoxVoz.Show("El Pedido se encuentra en MODO " & CtlBarraMtoGestion1.ModoBarra, False, False, False, _
                "No se puede Cancelar. Pulse F6 para Validar.", "")
                Exit Function

            Case "CONSULTAS", "DUPLICAR", "CATEGORIZAR"

                'Eliminado el Bloqueo
                objBloqueos.EliminaBloqueo("PedProveedores", txtNumeroDoc.Text, objFunciones.UsuarioNum)
                ' These modes only release the lock and return the bar to consultation.
                CtlBarraMtoGestion1.ControlModo("CANCELAR")

            Case "CAMBIO SERIE", "CAMBIO CODIGO", "CAMBIO DIVISA" 'Para que no realice nada

                ' Changes of series, code or currency just return the bar to consultation, with no
                ' data work.
                CtlBarraMtoGestion1.ControlModo("CANCELAR")

        End Select

        ' Common reset to consultation, reached by every path except edit mode and an aborted new
        ' order.
        VisualizacionBotonesBarra("CANCELAR")
        nbModoBarra.Caption = "CONSULTAS"
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        objBloqueos.EliminaBloqueo("PedProveedores", txtNumeroDoc.Text, objFunciones.UsuarioNum)

        BorrarDatos()

        NavigationFrameDetalle.SelectedPageIndex = 0
        NavigationFramePie.SelectedPageIndex = 0
        NavigationAltasRef.SelectedPageIndex = 0

        'Control del Navigation Dinámico
        ComprobarControlesObligados(True)

        objFunciones.BorrarPantalla(Me)

        CargarDatosVinculados()

        ' The pending-items panel is hidden because no order is loaded.
        nbInfoPendientes.Visible = False

        GridDetalles.Enabled = True

        'Bloquear y Desbloquear Controles
        BloquearControlesCONSULTA(False)
        BloquearDesbloquear(False)

        ' The year goes back to the current one before the last-number lookup. That lookup reads
        ' the column named after the series, in the Contadores row whose NomTabla is
        ' "PEDIDOSCOMPRAS" followed by the year.
        txtAño.EditValue = Year(Now)

        EditarColumnas(False)

        CtlBarraMtoGestion1.aceVinculos.Visible = False

        'LLamo a la Funcion que me Carga la Tabla de Series de Stocks
        CargarSeries("")

        ' The series goes back to the default "A" before the series-dependent lookup below.
        slueSerie.EditValue = "A"

        chkAlquiler.Checked = False

        nbAltaCliPro.Visible = False

        ' The add-references panel is collapsed and its show button is made available again.
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False

        'Cargo el Último Nº de Pedido por Año y Serie
        lblUltimoNum.Caption = "Ultimo Número: " &
            CStr(objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla",
            "PEDIDOSCOMPRAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, ""))

        'Situando el cursor en el Nº de Ref
        txtNumero.Focus()

    End Function
#End Region

#Region "Cargar Series"
    ''' <summary>
    ''' Fills the series lookup from SeriesPro. An empty filter is passed straight through to the
    ''' loader.
    ''' </summary>
    Private Sub CargarSeries(Optional ByVal sFiltro As String = "")

        objSlueGrid.CargarSeries("SeriesPro", slueViewSerie, slueSerie, sFiltro)

    End Sub
#End Region

#Region "Eliminar"
    ''' <summary>
    ''' Deletes the current order after a permission check, an extra confirmation for orders linked
    ''' to an event, a lock check and a final confirmation. On confirmation it logs the order's
    ''' contents, removes its availability entries and the header, line and VAT summary rows, then
    ''' resets. On refusal it returns to consultation and releases the lock.
    ''' </summary>
    Private Sub Eliminar()

        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Documentos", False, False, False, "", "")
            Exit Sub
        End If

        'Esta eliminación es más compleja, ya que pueden haber unidades del pedido recepcionadas
        If txtIdEvento.EditValue <> 0 Then
            Dim ResRaw0 As MsgBoxResult

            ResRaw0 = objMsgBoxVoz.Show("Este Pedido está Vinculado a un Evento" & vbNewLine &
                                       "¿Desea Eliminarlo?" & vbNewLine & vbNewLine & "NOTA:" & vbNewLine & "Se Recalculará el Evento", False,
                                       True, False, "", "")

            If ResRaw0 <> vbYes Then
                Exit Sub
            End If
        End If

        'Compruebo si se puede Eliminar
        If objBloqueos.BloqueoDeRegistro("PedProveedores", txtNumeroDoc.Text) = True Then
            objMsgBoxVoz.Show("Pedido Bloqueado por el Usuario " & objFunciones.Usuario, False, False, False, "", "")
            Exit Sub
        End If

        ' The bar switches to ELIMINAR before the final question, so that mode is still active
        ' when it is passed to the rental control call below.
        CtlBarraMtoGestion1.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"

        'Mensaje de Confirmación
        If objMsgBoxVoz.Show("Desea Eliminar el Pedido?", False, True, False, "", "") = vbYes Then
            'Modifico el Control de Alquiler que esta asociado al Presupuesto, en el caso de que el Pedido este sobre el mismo
            If chkAlquiler.Checked = True Then
                ' For rental orders, a rental control line is recorded while the mode is still
                ' ELIMINAR.
                InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Pedido Compra", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
            End If

            'Actualizamos Almacen y los documentos dependientes
            AlmacenYDocsVinculados()
            Dim strSql As String = ""
            ' Builds the incident text from the grid before the screen is cleared: one block per
            ' line with reference and description, then quantity, cost, discount and amount as
            ' Single. For example, a line REF1 "Chair" with quantity 10 and cost 2.5 gives "
            ' REF1 Chair", a line break, then "Cantidad: 10     Precio :  2.5 ...".
            For i As Integer = 0 To GridDetallesView.RowCount - 1
                strSql = strSql & "   " _
                & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strReferencia")) _
                & " " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strDescripcion")) _
                & vbNewLine & "Cantidad: " _
                & CStr(CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCantidad")))) _
                & "     Precio :  " & CStr(CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCoste")))) _
                & "     % Dto: " & CStr(CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numDto")))) _
                & "     Importe: " & CStr(CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numImporte")))) _
                & vbNewLine

            Next

            'Registrar Incidencia
            strSql = "Pedido CompraNº: " & txtNumeroDoc.Text & " ELIMINADO" & vbNewLine & "COPOSICIÓN:" _
                & vbNewLine & strSql

            ' The incident is logged before any row is deleted.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS COMPRAS", txtNumeroDoc.Text, strSql)

            ' Availability is removed under the same conditions as when cancelling a new order.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked Then
                objDisponibilidad.EliminarDisponibilidad("PedidoProve", txtNumeroDoc.Text)
            End If
            ' Removes the header, then its lines, then the VAT summary rows whose document type is
            ' "Ped Com".
            objFunciones.Eliminar_Registro("PedProveedores", "strNumPedido", txtNumeroDoc.Text, "'", "", "")
            objFunciones.Eliminar_Registro("ConPedProveedores", "strNumPedido", txtNumeroDoc.Text, "'", "", "")
            objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", txtNumeroDoc.Text, "'",
                                            "strTipoDocumento", "Ped Com")

            'Control de Pedientes
            objAvisosAlquiler.SalidasPendientesProve(txtNumeroDoc.Text, True)

            ' Once cleared, the screen is set back to series "A" and the current year, ready for
            ' the next lookup.
            objFunciones.BorrarPantalla(Me)

            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)

            'Para que siga cargando los datos vinculados, como el Almacén
            CargarDatosVinculados()

            ' After a successful delete the form returns to consultation with buttons and caption
            ' matching.
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            VisualizacionBotonesBarra("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbInfoPendientes.Visible = False

            'Para que Pueda Abrir el Nombre
            txtNumero.Focus()

        Else

            'Bloquear y Desbloquear Controles
            BloquearControlesCONSULTA(False)
            ' On refusal the loaded order stays on screen and is just returned to consultation.
            BloquearDesbloquear(False)

            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"

            ' The lock is released because the delete did not go ahead.
            objBloqueos.EliminaBloqueo("PedProveedores", txtNumeroDoc.Text, objFunciones.UsuarioNum)

            EditarColumnas(False)

        End If

    End Sub
#End Region

End Class
