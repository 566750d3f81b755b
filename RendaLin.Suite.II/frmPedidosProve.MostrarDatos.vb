' Loads a supplier purchase order into the form: default header values, the detail lines from
' ConPedProveedores, the supplier's header fields from Proveedores, and the computed totals. Lines
' are keyed by the order number in txtNumeroDoc, or by objFunciones.UsuarioNum while the number is
' blank, so MostrarDetalles and MostrarTotales read the same rows. MostrarDatosProveedor stops and
' cancels the document for a blocked or inactive supplier; otherwise it fills payment, address,
' bank and tax controls and then runs the pending and mandatory-field checks. MostrarTotales hands
' the calculation to CtlResumenIva1 and writes the resulting discount back to PedProveedores.
Imports System.Data.SqlClient
Imports Funciones.clsDocumentos
Imports DevExpress.XtraGrid.Columns
Imports Informes.ClsGbp
Imports DevExpress.XtraBars
Imports DevExpress.Utils

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Funciones"


    ''' <summary>
    ''' Only empty controls get a default, so values already loaded from the supplier or the order
    ''' are kept.
    ''' </summary>
    Private Sub AsignarValoresDefecto()

        'Mostrar los Valores Por Defecto
        If cboRegiIva.Text = "" Then cboRegiIva.EditValue = "General"
        If cboMesNcobro.Text = "" Then cboMesNcobro.EditValue = "00-Ninguno"
        ' A year of zero is replaced by the current year.
        If CInt(txtAño.EditValue) = 0 Then txtAño.EditValue = Year(Now)

    End Sub

    ''' <summary>
    ''' Reloads the detail grid for the current order, then sets the lock state, the line-number
    ''' sort and the price visibility.
    ''' </summary>
    Public Sub MostrarDetalles()

        Dim strSql As String
        Dim strWhere As String

        'Chequear si es Alta
        If txtNumeroDoc.Text <> "" Then
            ' Blank order number means a new document, whose lines are stored under the user's
            ' number until the order gets its own.
            strWhere = txtNumeroDoc.Text
        Else
            strWhere = objFunciones.UsuarioNum
        End If
        'Limpiar ordenaciones de la tabla
        GridDetallesView.ClearSorting()

        'Mostrar Detalles
        strSql = "SELECT strFormulaDto, sDispo, nIdConPedProve, bolItalica, bolTachado, bolNegrita, bolSubRayado, strFuenteDescri, numFuenteSize, numColorFuente, numColorFondo, numCdAlmacen, strNumPedido, strReferencia, strRefFabricante, strDescripcion, numCantidad, numServidas, numCoste, numDto, numImporte, numDiasAlq, numCoeficiente, fecFechaInicio, fecFechaFin, strLote, bolLote, nIdLoteCon, nNumLineaDocumento, strGrupoRef, " & _
                        " strSubGrupoRef, strGrupoRef AS GrupoRef, bNoImprimirLinea, strSubGrupoRef AS SubGrupoRef, sNumPresupuesto, nIdConPreProve FROM ConPedProveedores WHERE strNumPedido='" & Replace(strWhere, "'", "''") & "' ORDER BY nNumLineaDocumento"
        ' Single quotes in the key are doubled, so a number containing an apostrophe still forms a
        ' valid SQL literal.
        MostrarDetallesDOCUMENTOS(strSql, "Proveedor: ", "ConPedProveedores", "nIdConPedProve", "Albaranadas", "sNumPresupuesto", "nIdConPreProve", "Pedido Compra", "numCoste")

        GridDetalles.Visible = True
        NavigationFramePie.Visible = True

        'Mostrar Bloqueado o Desbloqueado
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            ' Only in ALTAS mode: a new order with no lines gets BloquearDesbloquear(False), and
            ' one that already has lines gets True.
            If GridDetallesView.RowCount = 0 Then
                BloquearDesbloquear(False)
            Else
                BloquearDesbloquear(True)
            End If
        End If

        'Ordenar por número de línea, siempre que se consulta
        GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        'Restringir
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            ' Users configured with bNoVerPrecios lose the footer totals, the pending panel, the
            ' VAT summary and the special-prices action.
            NavigationFramePie.Visible = False
            nbInfoPendientes.Visible = False
            CtlBarraMtoGestion1.aceResumenIva.Visible = False
            CtlBarraMtoGestion1.acePreciosEspeciales.Visible = False
        End If

        'Ir al último registro
        GridDetallesView.MoveLast()

    End Sub
    ''' <summary>
    ''' sWhere is appended straight after "FROM Proveedores ", so it must be a complete clause
    ''' starting with WHERE. Only the first returned row is used. With no rows the controls are left
    ''' as they were, but the pending and validation checks still run.
    ''' </summary>
    Private Sub MostrarDatosProveedor(ByVal sWhere As String)
        Dim dtDatos As DataTable
        Dim strSql As String
        Dim drDatos As DataRow

        'Datos para Vista de Pedido Proveedor
        strSql = "SELECT strBancoPago, numCdProveedor, strNif, strNombre, numCdDomiReco, numCdCtaBancaria, strCtaContable, numRiesMax, numRiesAct, strSeriePed, numCdFormaPago, numCdDivisa, strNotas, numCdTransportista, numCdRepresentante, numTipoIva, strRegiIva, numDiasCobro1, numDiasCobro2, bolMonoIva, bolPortesPagados, strWEB, strMesNcobro, numIrpf, numPorRecFin, bolBloqueado, bolInactivo, numTarifa FROM Proveedores " & sWhere
        dtDatos = objFunciones.LlenarDataTable(strSql)

        For Each drDatos In dtDatos.Rows
            ' The blocked check runs before the inactive check. Either one shows a message,
            ' cancels the document and leaves before the pending and validation checks.
            If drDatos("bolBloqueado") = True Then
                objMsgBoxVoz.Show("Proveedor Bloqueado", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If
            ' Ver si esta inactivo
            If drDatos("bolInactivo") = True Then
                objMsgBoxVoz.Show("Proveedor Inactivo", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If
            'Mostrarlos en sus Controles
            txtCodigo.EditValue = objFunciones.QuitarNuloN(drDatos("numCdProveedor"))
            txtCif.EditValue = objFunciones.QuitarNulo(drDatos("strNif"))
            slueNombre.EditValue = objFunciones.QuitarNulo(drDatos("strNombre"))
            txtCtaContable.Text = objFunciones.QuitarNulo(drDatos("strCtaContable"))
            ' The address and bank lookups are reloaded for the new supplier code before their
            ' EditValues are set further down, so GetRowByKeyValue can find the matching rows.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
            objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Proveedor", "BancosProveedores")
            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(drDatos("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(drDatos("numDiasCobro2"))
            cboMesNcobro.Text = objFunciones.QuitarNulo(drDatos("strMesNcobro"))
            slueFormaPago.EditValue = objFunciones.QuitarNuloN(drDatos("numCdFormaPago"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(drDatos("numCdTransportista"))
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(drDatos("numTipoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(drDatos("strRegiIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(drDatos("bolMonoIva"))
            nbWeb.Caption = objFunciones.QuitarNulo(drDatos("strWeb"))
            ' The web link is shown only when the supplier has one.
            If nbWeb.Caption = "" Then
                nbWeb.Visible = False
            Else
                nbWeb.Visible = True
            End If
            'Serie
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                ' The supplier's order series is applied only to new documents. A blank series
                ' becomes "A", and in ALTAS mode a non-empty user SerieVentas overrides both. For
                ' example, supplier series "" with user series "B" gives "B"; with no user series
                ' it gives "A".
                slueSerie.EditValue = objFunciones.QuitarNulo(drDatos("strSeriePed"))
            End If
            'Chequear si el campo vienen en blanco
            If slueSerie.Text = "" Then slueSerie.Text = "A"
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" AndAlso objConfiguracion.struConfiUsuarios.SerieVentas <> "" Then slueSerie.Text = objConfiguracion.struConfiUsuarios.SerieVentas
            'Chequear si es el Alquiler
            ControlCheckAlquiler(slueSerie.Text)

            ' Non-empty supplier notes are copied to the info memo and also raised as an alert.
            If objFunciones.QuitarNulo(drDatos("strNotas")) <> "" Then
                memNotasInfo.Text = objFunciones.QuitarNulo(drDatos("strNotas"))
                objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(drDatos("strNotas")), Nothing)
            End If

            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(drDatos("numCdDomiReco"))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(drDatos("numCdCtaBancaria"))
            ' nPorIRPF holds the supplier's IRPF percentage until MostrarTotales resets it to 0.
            nPorIRPF = objFunciones.QuitarNuloN(drDatos("numIrpf"))
            CtlResumenIva1.txtPorIrpf.EditValue = objFunciones.QuitarNuloN(drDatos("numIrpf"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(drDatos("numPorRecFin"))
            slueBancoCobro.EditValue = objFunciones.QuitarNulo(drDatos("strBancoPago"))
            ' The bank summary uses columns 1 and 2 of the lookup row, so it depends on the column
            ' order of the BancosProveedores source.
            Dim dataView2 As DataRowView = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If dataView2 Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = dataView2.Row.ItemArray(1)
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & dataView2.Row.ItemArray(2)
            End If
            Dim dataView3 As DataRowView = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If dataView3 Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                ' The address summary joins columns 1, 3, 4, 5 and 6 of the lookup row, separated
                ' by three spaces.
                txtInfoDomicilio.Text = dataView3.Row.ItemArray(1)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & dataView3.Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & dataView3.Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & dataView3.Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & dataView3.Row.ItemArray(6)

            End If
            ' Stops after the first supplier row, even if the WHERE clause matched several.
            Exit For
        Next
        'Mostrar que documentos estan pendientes
        ComprobarPendientes()
        'Mostrar si hay campos obligatios
        ComprobarControlesObligados(False)
        'Validamos los controles obligatorios
        DxValidationProvider1.Validate()

    End Sub
    ''' <summary>
    ''' Recalculates the document totals from the stored lines and copies them into the footer
    ''' editors.
    ''' </summary>
    Private Sub MostrarTotales()

        Dim nIdPedido As String
        'Chequear si es Alta o no
        If txtNumeroDoc.Text <> "" Then
            nIdPedido = txtNumeroDoc.Text
        Else
            nIdPedido = objFunciones.UsuarioNum
        End If

        'Calculamos Resumen de Iva
        CtlResumenIva1.CalcularResumenIva(txtImporteTotal.Tag, "Ped Com", nIdPedido, "PedProveedores", "ConPedProveedores", "strNumPedido", txtPortes.EditValue, chkMonoIva.Checked, 0, 0, 0, txtPorDtoComerial.EditValue, chkAlquiler.Checked, "numCoste", CtlResumenIva1.txtPorRecargoFin.EditValue, 0, CtlResumenIva1.txtPorIrpf.EditValue, chkDtoPorImp.EditValue, txtImpDtoComercial.EditValue)
        ' The IRPF percentage loaded with the supplier is cleared once the totals have been
        ' calculated.
        nPorIRPF = 0
        ' Each footer editor takes its value from the property CtlResumenIva1 computed in the call
        ' above. txtImpDtoComercial and txtPortes are both inputs to that call and are overwritten
        ' here with the recalculated values.
        txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
        txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
        txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP
        txtPortes.EditValue = CtlResumenIva1.Portes
        txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
        txtTotalIva.EditValue = CtlResumenIva1.TotalIva
        txtTotalRe.EditValue = CtlResumenIva1.TotalRe
        ' The discount saved next is txtDtoMaterial, that is TotalDto. PuntosXComas formats it for
        ' the SQL text, and the order key is quoted the same way as in MostrarDetalles.
        txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento
        'Guardar el descuento total en el pedido
        objFunciones.ExecuteSql("UPDATE PedProveedores SET numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False) & " WHERE strNumPedido='" & Replace(nIdPedido, "'", "''") & "'")

    End Sub

#End Region

End Class
