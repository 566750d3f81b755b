' Loads a customer sales document (albarán) into the form: its lines, the customer's header data
' and the computed totals. MostrarDetalles and MostrarTotales both key on the document number, or
' on the current user's number while the document is unsaved, so lines and totals always refer to
' the same set of rows. MostrarDatosCliente reads the customer record and stops through Cancelar
' when the customer is blocked or inactive. MostrarTotales lets CtlResumenIva1 compute the VAT
' summary, copies its figures into the footer fields and stores the material discount back on
' AlbClientes.
Imports Funciones
Imports DevExpress.XtraEditors.DXErrorProvider

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Procedimientos Mostrar Datos"
    Public Sub MostrarDetalles()

        Dim strSql As String
        Dim nIdCabecera As String
        Dim sTituloVentana As String

        'Mostramos el numDocumento, debido a que en las tablas de ADD y Detalles
        'se almacena el numero de usuario para su identificación cuando los documentos no estan grabados.
        'Si el documento está grabado, se mostrará el numDocumento.
        If txtNumeroDoc.Text <> "" Then
            nIdCabecera = txtNumeroDoc.Text
        Else
            nIdCabecera = objFunciones.UsuarioNum
        End If

        ' Any user sort is cleared first so the rows appear in the query's nNumLineaDocumento
        ' order. The ascending sort on OrderFieldName is reapplied after loading.
        GridDetallesView.ClearSorting()
        ' Single quotes in the key are doubled so a value like O'B stays inside the SQL literal.
        ' strGrupoRef and strSubGrupoRef are selected twice, so the result also carries the
        ' columns GrupoRef and SubGrupoRef.
        strSql = "SELECT strFormulaDto, sDispo, numPorDtoGasto1, numPorDtoGasto2, nIdConAlbCliente, " &
            "bolItalica, bolTachado, bolNegrita, bolSubRayado, " &
            "strFuenteDescri, numFuenteSize, numColorFuente, numColorFondo, numCdAlmacen, " &
            "strNumAlbaran, strReferencia, strDescripcion, numCantidad, numServidas, numDevAlq, numPrecio, " &
            "numDto, numImporte, numDiasAlq, numCoeficiente, fecFechaInicio, " &
            "fecFechaFin, numPrecioCoste, bNoImprimirLinea, strLote, bolLote, " &
            "nIdLoteCon, nNumLineaDocumento, strGrupoRef, strSubGrupoRef, strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, " &
            "sNumPedido, nIdConPedCliente, strNumSeries " &
            "FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(nIdCabecera, "'", "''") & "' ORDER BY nNumLineaDocumento"

        sTituloVentana = "Cliente: "

        ' The arguments name the line table, its key column, the columns linking each line to a
        ' customer order, the window caption and the price column used by the shared loader.
        MostrarDetallesDOCUMENTOS(strSql, sTituloVentana, "ConAlbClientes", "nIdConAlbCliente", "Facturadas", _
                                    "sNumPedido", "nIdConPedCliente", "Albarán Venta", "numPrecio")

        GridDetalles.Visible = True
        NavigationFramePie.Visible = True

        ' Only in ALTAS mode: the lock state follows whether the grid has lines. An empty grid
        ' passes False and one or more rows pass True.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            If GridDetallesView.RowCount = 0 Then
                BloquearDesbloquear(False)
            Else
                BloquearDesbloquear(True)
            End If
        End If

        ' OrderFieldName must match a column already in the grid, or the indexer finds no column
        ' to sort.
        GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        ' This runs after the footer was made visible above, so users configured with
        ' bNoVerPrecios end up with the footer, pending info, VAT summary and special-price
        ' actions hidden.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            NavigationFramePie.Visible = False
            nbInfoPendientes.Visible = False
            CtlBarraMtoGestion1.aceResumenIva.Visible = False
            CtlBarraMtoGestion1.acePreciosEspeciales.Visible = False
        End If

        ' Focus ends on the last line.
        GridDetallesView.MoveLast()

    End Sub
    ''' <summary>
    ''' sWhere is appended verbatim after FROM Clientes, so it must include the WHERE keyword. Only
    ''' the first returned row is used. With no rows, nothing is filled, but the pending,
    ''' mandatory-field and validation checks still run.
    ''' </summary>
    Private Sub MostrarDatosCliente(sWhere As String)
        ' The same column name is used in the SELECT and when reading the delivery address, so the
        ' two cannot drift apart.
        Const campoDomicilio = "numCdDomiEnvio"

        Dim strSql As String            'Datos Albarán
        Dim rwDatos As DataRow
        Dim dtDatos As DataTable        'Tabla con Registros Datos
        Dim IdRepresentante As Integer

        strSql = "SELECT bGastosGenerales, strBancocobro, numCdCliente, strNif, strNombre, " &
                campoDomicilio & ", numCdCtaBancaria, strCtaContable, numRiesMax, numRiesAct, " &
                "strSerieAlb, numCdFormaPago, numCdDivisa, strNotas, numCdTransportista, " &
                "numCdRepresentante, numTipoIva, strRegiIva, numDiasCobro1, numDiasCobro2, " &
                "bolMonoIva, bolPortesPagados, numDtoPP, numPortes, numCdGrupo, strWEB, " &
                "strMesNcobro, numPorRetencion, numPorRecFin, bolBloqueado, bolInactivo, numTarifa " &
                "FROM Clientes " & sWhere

        dtDatos = objFunciones.LlenarDataTable(strSql)
        For Each rwDatos In dtDatos.Rows
            ' Blocked is tested before inactive. Either one calls Cancelar and leaves the method,
            ' which skips the checks after the loop.
            If rwDatos("bolBloqueado") = True Then
                objMsgBoxVoz.Show("Cliente Bloqueado", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If
            If rwDatos("bolInactivo") = True Then
                objMsgBoxVoz.Show("Cliente Inactivo", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If
            'Datos del Cliente
            txtCodigo.EditValue = objFunciones.QuitarNuloN(rwDatos("numCdCliente"))
            txtCif.EditValue = objFunciones.QuitarNulo(rwDatos("strNif"))
            slueNombre.EditValue = objFunciones.QuitarNulo(rwDatos("strNombre"))
            txtCtaContable.Text = objFunciones.QuitarNulo(rwDatos("strCtaContable"))
            ' The address and bank lists are loaded for this customer code before their EditValue
            ' is set further down. The row lookups for the info text depend on that order.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", _
                                            "Cliente", "numIdDomEnvio", "numIdCliente")
            'slueIdBanco
            objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")

            'Otros Datos -------------
            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(rwDatos("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(rwDatos("numDiasCobro2"))
            cboMesNcobro.Text = objFunciones.QuitarNulo(rwDatos("strMesNcobro"))

            txtTarifa.EditValue = objFunciones.QuitarNuloN(rwDatos("numTarifa"))

            'Forma de Pago, Transportista, Representante-------
            slueFormaPago.EditValue = objFunciones.QuitarNuloN(rwDatos("numCdFormaPago"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(rwDatos("numCdTransportista"))

            ' A representative linked to the current user takes precedence over the customer's
            ' own. Example: a user mapped to representative 4 gets 4, while a zero result falls
            ' back to numCdRepresentante.
            IdRepresentante = objFunciones.Vinculo("Representantes", "numCdRepresentante", "numCdUsuario",
                                                    objFunciones.UsuarioNum, NumTipoDato.PorCodigo,
                                                    NumTipoDato.PorCodigo, "")
            If IdRepresentante Then
                slueRepresentante.EditValue = IdRepresentante
            Else
                slueRepresentante.EditValue = objFunciones.QuitarNuloN(rwDatos("numCdRepresentante"))
            End If

            'Tipo iva, Régimén, monoIva-----------------
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(rwDatos("numTipoIva"))

            cboRegiIva.Text = objFunciones.QuitarNulo(rwDatos("strRegiIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(rwDatos("bolMonoIva"))

            chkPortesPagados.Checked = objFunciones.QuitarNuloN(rwDatos("bolPortesPagados"))

            'Dtos.
            nbWeb.Caption = objFunciones.QuitarNulo(rwDatos("strWeb"))
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(rwDatos("numPorRetencion"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(rwDatos("numPorRecFin"))

            If nbWeb.Caption = "" Then nbWeb.Visible = False Else nbWeb.Visible = True

            ' The series is resolved in three steps: the customer's strSerieAlb only in ALTAS
            ' mode, then "A" if still empty, then the user's SerieVentas overriding both. Example:
            ' customer "B" with user series "C" gives "C".
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                slueSerie.EditValue = objFunciones.QuitarNulo(rwDatos("strSerieAlb"))
            End If
            If slueSerie.Text = "" Then
                slueSerie.Text = "A"  'Por defecto
            End If
            If objConfiguracion.struConfiUsuarios.SerieVentas <> "" Then
                slueSerie.Text = objConfiguracion.struConfiUsuarios.SerieVentas
            End If

            ' ControlCheckAlquiler receives the series only after all three rules have been
            ' applied.
            ControlCheckAlquiler(slueSerie.Text)

            'Notas Internas
            If objFunciones.QuitarNulo(rwDatos("strNotas")) <> "" Then
                memNotasInfo.Text = objFunciones.QuitarNulo(rwDatos("strNotas"))
                objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(rwDatos("strNotas")), Nothing)
            End If

            'Domicilio de Envio
            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(rwDatos(campoDomicilio))

            slueIdBanco.EditValue = objFunciones.QuitarNuloN(rwDatos("numCdCtaBancaria"))


            'Descuentos
            If txtPorDtoComerial.EditValue = 0 Then
                txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(rwDatos("numDtoPP"))
            End If
            If txtPortes.EditValue = 0 Then
                txtPortes.EditValue = objFunciones.QuitarNuloN(rwDatos("numPortes"))
            End If
            ' Blank text is normalised to 0 so the numeric comparison on the next line does not
            ' meet an empty value.
            If CtlResumenIva1.txtPorRetencion.Text = "" Then CtlResumenIva1.txtPorRetencion.EditValue = 0
            If CtlResumenIva1.txtPorRetencion.EditValue = 0 Then
                CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(rwDatos("numPorRetencion"))
            End If

            ' The group code is translated to its name through Grupos.
            cboGrupoDoc.Text = objFunciones.Vinculo("Grupos", "strNombre", "numCdGrupo",
                                                    objFunciones.QuitarNuloN(rwDatos("numCdGrupo")),
                                                    NumTipoDato.PorCodigo, NumTipoDato.PorTexto, "")

            chkGastosGenerales.Checked = objFunciones.QuitarNuloN(rwDatos("bGastosGenerales"))
            slueBancoCobro.Text = objFunciones.QuitarNulo(rwDatos("strBancoCobro"))
            'Informacion del banco y domicilio
            Dim rwView As DataRowView
            ' The info text is built from the lookup's data row by column position: for the bank,
            ' columns 1 and 2; for the address, columns 1 and 3 to 6, joined with three spaces.
            ' Changing the column order of those lists changes this text.
            rwView = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If rwView Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = objFunciones.QuitarNulo(rwView.Row.ItemArray(1))
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & rwView.Row.ItemArray(2)
            End If

            Dim rwView2 As DataRowView
            rwView2 = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If rwView2 Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                txtInfoDomicilio.Text = objFunciones.QuitarNulo(rwView2.Row.ItemArray(1))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & rwView2.Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & rwView2.Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & rwView2.Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & rwView2.Row.ItemArray(6)
            End If

            Exit For
        Next
        ' These checks run once after the customer data is in place. They are not reached when the
        ' customer was rejected inside the loop.
        ComprobarPendientes()
        ComprobarControlesObligados(False)

        DxValidationProvider1.Validate()

    End Sub

    ''' <summary>
    ''' Uses the same document-or-user key as MostrarDetalles, so an unsaved document totals the
    ''' rows stored under the user's number.
    ''' </summary>
    Private Sub MostrarTotales()
        Dim strSql As String
        Dim nID As String

        If txtNumeroDoc.Text <> "" Then
            nID = txtNumeroDoc.Text
        Else
            nID = objFunciones.UsuarioNum
        End If

        'Calculamos el Resumen de IVA (para saber los Totales tenemos que calcular el resumen)
        CtlResumenIva1.CalcularResumenIva(txtImporteTotal.Tag, "Alb Ven", nID, "AlbClientes", "ConAlbClientes",
                                          "strNumAlbaran", txtPortes.EditValue, chkMonoIva.Checked, 0, 0, 0,
                                          txtPorDtoComerial.EditValue, chkAlquiler.Checked, "numPrecio",
                                          CtlResumenIva1.txtPorRecargoFin.EditValue,
                                          CtlResumenIva1.txtPorRetencion.EditValue, 0, chkDtoPorImp.EditValue,
                                          txtImpDtoComercial.EditValue)

        ' The totals are read back from CtlResumenIva1 after its calculation. txtPortes and
        ' txtImpDtoComercial were inputs to that calculation and are overwritten here with the
        ' computed values.
        txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
        txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
        txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP
        txtPortes.EditValue = CtlResumenIva1.Portes
        txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
        txtTotalIva.EditValue = CtlResumenIva1.TotalIva
        txtTotalRe.EditValue = CtlResumenIva1.TotalRe

        txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento

        ' The availability action is shown only for a saved rental document in a rental company.
        ' For a saved rental document in any other company, its visibility is left as it was. And
        ' evaluates both operands.
        If txtNumeroDoc.Text <> "" And chkAlquiler.Checked = True Then
            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
                CtlBarraMtoGestion1.aceDisponibilidad.Visible = True
            End If
        Else
            CtlBarraMtoGestion1.aceDisponibilidad.Visible = False
        End If

        'Este dto se me queda un poco anticuado
        strSql = "UPDATE AlbClientes SET numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False) & " WHERE strNumAlbaran='" & Replace(nID, "'", "''") & "'"
        ' The computed material discount is written to numDtoTotal of the header row with the same
        ' key, formatted through PuntosXComas. For an unsaved document this targets the row stored
        ' under the user's number.
        objFunciones.ExecuteSql(strSql)

    End Sub
#End Region


End Class
