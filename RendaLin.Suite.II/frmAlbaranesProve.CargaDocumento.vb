' Loads a supplier delivery note into this form and refreshes its line grid, supplier fields and
' totals. CargarDocumento reads the search key left in clsFunciones.sItemBuscarKeyDown. In
' CONSULTAS mode it loads the AlbProveedores header, fills the carrier, bank and address display
' text (writing some back to the table), and clears the key on every path. MostrarDetalles queries
' the ConAlbProveedores lines for the current number and hands the SQL to
' MostrarDetallesDOCUMENTOS. MostrarDatosProveedor copies one Proveedores row into the header and
' refuses blocked or inactive suppliers. MostrarTotales takes its figures from CtlResumenIva1 and
' stores the discount total.
#Region "********************* DECLARACIONES *********************"

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports Funciones

#End Region

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

#Region "********************* PROCEDIMIENTOS *********************"

    ''' <summary>
    ''' Rebuilds the detail grid for the current note and then adjusts grid visibility, edit locking
    ''' and the price-related panels to the mode and the user configuration.
    ''' </summary>
    Public Sub MostrarDetalles()
        Dim sWhere As String
        Dim strCodigo As String

        ' With no document number yet, lines are looked up under objFunciones.UsuarioNum as the
        ' strNumAlbaran key instead.
        If Me.txtNumeroDoc.Text <> "" Then
            strCodigo = Me.txtNumeroDoc.Text
        Else
            strCodigo = objFunciones.UsuarioNum
        End If

        'Limpiamos los ordenamientos para que no nos de ningun error
        GridDetallesView.ClearSorting()

        ' Single quotes in the key are doubled so the literal stays closed; for example O'1
        ' becomes 'O''1'. Rows come back in nNumLineaDocumento order, which the sort shown later
        ' on OrderFieldName reflects.
        sWhere = "SELECT strFormulaDto, sDispo, nIdConAlbProve, bolItalica, bolTachado, bolNegrita, " &
                 "bolSubRayado, strFuenteDescri, numFuenteSize, numColorFuente, numColorFondo, numCdAlmacen, strNumAlbaran, " &
                 "strReferencia, strDescripcion, numCantidad, numServidas, numDevAlq, numCoste, numDto, " &
                 "numImporte, numDiasAlq, numCoeficiente, fecFechaInicio, fecFechaFin, strLote, bolLote, " &
                 "nIdLoteCon, nNumLineaDocumento, strGrupoRef, strSubGrupoRef, strGrupoRef AS GrupoRef, " &
                 "strSubGrupoRef AS SubGrupoRef, sNumPedido, nIdConPedProve, strNumSeries FROM ConAlbProveedores WHERE " &
                 "strNumAlbaran='" & Replace(strCodigo, "'", "''") & "'" & " ORDER BY nNumLineaDocumento"

        ' Passes the query together with this document's table, key column, linked-order columns,
        ' caption and cost column, so the shared routine knows which document type it is filling.
        MostrarDetallesDOCUMENTOS(sWhere, "Proveedor: ", "ConAlbProveedores", "nIdConAlbProve",
                                  "Facturadas", "sNumPedido", "nIdConPedProve", "Albarán Compra", "numCoste")

        Me.GridDetalles.Visible = True
        Me.NavigationFramePie.Visible = True

        ' Only when adding a note does the row count decide the lock state:
        ' BloquearDesbloquear(False) for an empty grid and True once at least one line exists.
        If Me.CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            If GridDetallesView.RowCount = 0 Then
                BloquearDesbloquear(False)
            Else
                BloquearDesbloquear(True)
            End If
        End If

        'MOSTRAMOS EL ORDENAMIENTO QUE SE HA ECHO POR DETRAS
        GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        'PRECIOS
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            ' Users configured with bNoVerPrecios get the totals footer, pending info and the VAT
            ' summary and special-price actions hidden, even though MostrarDetalles made the
            ' footer visible just above.
            Me.NavigationFramePie.Visible = False
            Me.nbInfoPendientes.Visible = False
            Me.CtlBarraMtoGestion1.aceResumenIva.Visible = False
            Me.CtlBarraMtoGestion1.acePreciosEspeciales.Visible = False
        End If

        ' Leaves the focus on the last line, which in nNumLineaDocumento order is the highest line
        ' number.
        GridDetallesView.MoveLast()

    End Sub

    ''' <summary>
    ''' sWhere must be a complete WHERE clause, keyword included, because it is appended directly
    ''' after "FROM Proveedores ".
    ''' </summary>
    Private Sub MostrarDatosProveedor(sWhere As String)
        Dim dtProveedor As DataTable
        Dim drFila As DataRow
        Dim strCampo As String
        Dim sSql As String

        ' Holds the pickup-address column name so that the same name is used in the SELECT and
        ' when setting slueDomiEnvio further down.
        strCampo = "numCdDomiReco"

        sSql = "SELECT strBancoPago, numCdProveedor, strNif, strNombre, " & strCampo & ", numCdCtaBancaria, strCtaContable, " &
               "numRiesMax, numRiesAct, strSerieAlb, numCdFormaPago, numCdDivisa, strNotas, numCdTransportista, " &
               "numCdRepresentante, numTipoIva, strRegiIva, numDiasCobro1, numDiasCobro2, bolMonoIva, bolPortesPagados, " &
               "strWEB, strMesNcobro, numIrpf, numPorRecFin, bolBloqueado, bolInactivo, numTarifa " &
               "FROM Proveedores " & sWhere

        dtProveedor = objFunciones.LlenarDataTable(sSql)

        ' Only the first row is used because of the Exit For at the end of the Else branch. An
        ' empty result fills nothing but still reaches the pending and validation checks after the
        ' loop.
        For Each drFila In dtProveedor.Rows

            ' Blocked is checked before inactive. Either case calls Cancelar and leaves the
            ' method, so the pending and validation checks at the end are skipped.
            If drFila("bolBloqueado") = True Then
                objMsgBoxVoz.Show("Proveedor Bloqueado", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            ElseIf drFila("bolInactivo") = True Then
                objMsgBoxVoz.Show("Proveedor Inactivo", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            Else
                Me.txtCodigo.EditValue = objFunciones.QuitarNuloN(drFila("numCdProveedor"))
                Me.txtCif.EditValue = objFunciones.QuitarNulo(drFila("strNif"))
                Me.slueNombre.EditValue = objFunciones.QuitarNulo(drFila("strNombre"))
                Me.txtCtaContable.Text = objFunciones.QuitarNulo(drFila("strCtaContable"))

                ' The address and bank lookups are loaded for this supplier code before their
                ' EditValue is set below; otherwise GetRowByKeyValue would find no row to build
                ' the info text from.
                Call objSlueGrid.CargarDomicilioCli(Me.slueViewDomicilio, Me.slueDomiEnvio, Me.txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
                Call objSlueGrid.CargarBancoCli(Me.slueViewIdBanco, Me.slueIdBanco, Me.txtCodigo.EditValue, "Proveedor", "BancosProveedores")

                Me.txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(drFila("numDiasCobro1"))
                Me.txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(drFila("numDiasCobro2"))
                Me.cboMesNcobro.Text = objFunciones.QuitarNulo(drFila("strMesNcobro"))
                Me.slueFormaPago.EditValue = objFunciones.QuitarNuloN(drFila("numCdFormaPago"))
                Me.slueTransportista.EditValue = objFunciones.QuitarNuloN(drFila("numCdTransportista"))
                Me.slueTipoIva.EditValue = objFunciones.QuitarNuloN(drFila("numTipoIva"))
                Me.cboRegiIva.Text = objFunciones.QuitarNulo(drFila("strRegiIva"))
                Me.chkMonoIva.Checked = objFunciones.QuitarNuloN(drFila("bolMonoIva"))
                Me.nbWeb.Caption = objFunciones.QuitarNulo(drFila("strWeb"))

                If Me.nbWeb.Caption = "" Then
                    Me.nbWeb.Visible = False
                Else
                    Me.nbWeb.Visible = True
                End If

                ' The supplier's default series is applied only when creating a note; an existing
                ' note keeps its own series.
                If Me.CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                    Me.slueSerie.EditValue = objFunciones.QuitarNulo(drFila("strSerieAlb"))
                End If

                ' The series falls back to "A" when empty. On a new note, a non-empty SerieVentas in
                ' the user configuration then overrides both the supplier series and that default.
                If Me.slueSerie.Text = "" Then
                    Me.slueSerie.Text = "A"
                End If

                If Me.CtlBarraMtoGestion1.ModoBarra = "ALTAS" AndAlso objConfiguracion.struConfiUsuarios.SerieVentas <> "" Then
                    Me.slueSerie.Text = objConfiguracion.struConfiUsuarios.SerieVentas
                End If

                ' Runs with the series as finally chosen after the supplier value, the "A" default
                ' and the user override.
                ControlCheckAlquiler(Me.slueSerie.Text)

                If objFunciones.QuitarNulo(drFila("strNotas")) <> "" Then
                    Me.memNotasInfo.Text = objFunciones.QuitarNulo(drFila("strNotas"))
                    ' Non-empty supplier notes are both shown in the info memo and raised as an
                    ' alert.
                    objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(drFila("strNotas")), Nothing)
                End If

                Me.slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(drFila(strCampo))
                Me.slueIdBanco.EditValue = objFunciones.QuitarNuloN(drFila("numCdCtaBancaria"))
                ' nPorIRPF carries the supplier's withholding percentage; MostrarTotales resets it
                ' to 0 after computing totals.
                nPorIRPF = objFunciones.QuitarNuloN(drFila("numIrpf"))

                Me.CtlResumenIva1.txtPorIrpf.EditValue = objFunciones.QuitarNuloN(drFila("numIrpf"))
                Me.CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(drFila("numPorRecFin"))

                Me.slueBancoCobro.EditValue = objFunciones.QuitarNulo(drFila("strBancoPago"))

                Dim myrow As Object
                ' The bank info text is columns 1 and 2 of the selected lookup row, separated by
                ' three spaces, or empty when the key matches no row.
                myrow = Me.slueIdBanco.Properties.GetRowByKeyValue(Me.slueIdBanco.EditValue)

                If myrow Is Nothing Then
                    Me.txtInfoBanco.Text = ""
                Else
                    Me.txtInfoBanco.Text = CType(myrow, DataRowView).Row.ItemArray(1)
                    Me.txtInfoBanco.Text = Me.txtInfoBanco.Text & "   " & CType(myrow, DataRowView).Row.ItemArray(2)
                End If


                Dim myrow1 As Object
                ' The address info text joins columns 1, 3, 4, 5 and 6 of the lookup row with
                ' three spaces, skipping column 2. Unlike CargarDocumento, this always overwrites
                ' any existing text.
                myrow1 = Me.slueDomiEnvio.Properties.GetRowByKeyValue(Me.slueDomiEnvio.EditValue)

                If myrow1 Is Nothing Then
                    Me.txtInfoDomicilio.Text = ""
                Else
                    Me.txtInfoDomicilio.Text = CType(myrow1, DataRowView).Row.ItemArray(1)
                    Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(myrow1, DataRowView).Row.ItemArray(3)
                    Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(myrow1, DataRowView).Row.ItemArray(4)
                    Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(myrow1, DataRowView).Row.ItemArray(5)
                    Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(myrow1, DataRowView).Row.ItemArray(6)
                End If

                Exit For
            End If

        Next

        'Aquí comprobaremos Pendientes
        ComprobarPendientes()
        ' Runs after the fields are filled so the required-field check and the validation provider
        ' see the supplier's values.
        ComprobarControlesObligados(False)
        Me.DxValidationProvider1.Validate()
    End Sub

    ''' <summary>
    ''' Recomputes the note totals for the current number, using the same UsuarioNum fallback as
    ''' MostrarDetalles, and copies them into the footer fields.
    ''' </summary>
    Private Sub MostrarTotales()
        Dim strCodigo As String

        If Me.txtNumeroDoc.Text <> "" Then
            strCodigo = Me.txtNumeroDoc.Text
        Else
            strCodigo = objFunciones.UsuarioNum
        End If

        ' The calculation reads the header and line tables through the table and key names passed
        ' here, along with the header's carriage, mono-VAT, commercial discount, rental, financial
        ' surcharge and IRPF settings. The literal zeros fill the parameters this document type
        ' does not use.
        CtlResumenIva1.CalcularResumenIva(Me.txtImporteTotal.Tag, "Alb Com", strCodigo, "AlbProveedores",
        "ConAlbProveedores", "strNumAlbaran", Me.txtPortes.EditValue, Me.chkMonoIva.Checked, 0, 0, 0, Me.txtPorDtoComerial.EditValue, Me.chkAlquiler.Checked, "numCoste", Me.CtlResumenIva1.txtPorRecargoFin.EditValue, 0, Me.CtlResumenIva1.txtPorIrpf.EditValue, Me.chkDtoPorImp.EditValue, Me.txtImpDtoComercial.EditValue)

        ' Clears the IRPF percentage set by MostrarDatosProveedor once it has gone into this
        ' calculation.
        nPorIRPF = 0

        ' The results are read back from the control's properties after CalcularResumenIva, so
        ' this order must be kept.
        Me.txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
        Me.txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
        Me.txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP
        Me.txtPortes.EditValue = CtlResumenIva1.Portes
        Me.txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
        Me.txtTotalIva.EditValue = CtlResumenIva1.TotalIva
        Me.txtTotalRe.EditValue = CtlResumenIva1.TotalRe
        Me.txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento

        ' Stores the material discount total on the header, with the number passed through
        ' PuntosXComas (False) before it is embedded in the SQL.
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET numDtoTotal=" & objFunciones.PuntosXComas(Me.txtDtoMaterial.EditValue, False) & " WHERE strNumAlbaran='" & Replace(strCodigo, "'", "''") & "'")
    End Sub

    'CARGA DOCUMENTO
    Public Sub CargarDocumento()

        ' In VB a String compared with Nothing also matches an empty string, so both a missing and
        ' an empty key reset the detail and footer frames to their first page and then fall
        ' through to the clearing branch below.
        If clsFunciones.sItemBuscarKeyDown = Nothing Then
            clsFunciones.sItemBuscarKeyDown = ""
            Me.NavigationFrameDetalle.SelectedPageIndex = 0
            Me.NavigationFramePie.SelectedPageIndex = 0
        End If

        If clsFunciones.sItemBuscarKeyDown <> "" Then
            ' A key only loads a note in CONSULTAS mode. In any other mode nothing is loaded and
            ' the key is just cleared at the end.
            If Me.CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                ' A Nothing dsDatos means no header matched the key; otherwise drFila is the
                ' matching row inside dsDatos.
                obRegistros = objFunciones.ConsultarRegistroNew("AlbProveedores", "strNumAlbaran", clsFunciones.sItemBuscarKeyDown, 1)

                If Not obRegistros.dsDatos Is Nothing Then
                    Me.memObservaciones.Text = ""
                    ' CargarDatosNew needs the row's index inside the AlbProveedores table to bind
                    ' the form to that row.
                    iPos = obRegistros.dsDatos.Tables("AlbProveedores").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "AlbProveedores", obRegistros.dsDatos, iPos)

                    ' When the stored carrier text is blank, it is rebuilt from column 1 of the
                    ' carrier lookup row and saved back so later loads already have it. The
                    ' collection carrier below follows the same pattern.
                    If Me.txtEnvio.Text = "" Then
                        Dim myrowEnvio As Object
                        myrowEnvio = Me.slueTransportista.Properties.GetRowByKeyValue(Me.slueTransportista.EditValue)

                        If myrowEnvio Is Nothing Then
                            Me.txtEnvio.Text = ""
                        Else
                            Me.txtEnvio.Text = CType(myrowEnvio, DataRowView).Row.ItemArray(1)
                            objFunciones.ExecuteSql("UPDATE AlbProveedores SET strEnvio='" & Replace(Me.txtEnvio.Text, "'", "''") & "' WHERE strNumAlbaran='" & Replace(Me.txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If

                    If Me.txtRecogida.Text = "" Then
                        Dim myrowRecogida As Object
                        myrowRecogida = Me.slueTransportistaRec.Properties.GetRowByKeyValue(Me.slueTransportistaRec.EditValue)

                        If myrowRecogida Is Nothing Then
                            Me.txtRecogida.Text = ""
                        Else
                            Me.txtRecogida.Text = CType(myrowRecogida, DataRowView).Row.ItemArray(1)
                            objFunciones.ExecuteSql("UPDATE AlbProveedores SET strRecogida='" & Replace(Me.txtRecogida.Text, "'", "''") & "' WHERE strNumAlbaran='" & Replace(Me.txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If

                    'CARGAMOS PEDIDO, PRESUPUESTO, ALBARAN Y FACTURA VINCULADOS
                    CargarDatosVinculados()

                    Me.CtlBarraMtoGestion1.aceVinculos.Visible = True

                    ' The series is taken as the first character of the note number; for example a
                    ' number starting with "B" selects series B.
                    Me.slueSerie.EditValue = Microsoft.VisualBasic.Left(txtNumeroDoc.Text, 1)
                    ControlCheckAlquiler(Me.slueSerie.EditValue)

                    Dim myrow As Object
                    myrow = Me.slueIdBanco.Properties.GetRowByKeyValue(Me.slueIdBanco.EditValue)

                    If myrow Is Nothing Then
                        Me.txtInfoBanco.Text = ""
                    Else
                        Me.txtInfoBanco.Text = CType(myrow, DataRowView).Row.ItemArray(1)
                        Me.txtInfoBanco.Text = Me.txtInfoBanco.Text & "   " & CType(myrow, DataRowView).Row.ItemArray(2)
                    End If

                    'Comprobar si hay que poner domicilio
                    Dim myrow1 As Object
                    myrow1 = Me.slueDomiEnvio.Properties.GetRowByKeyValue(Me.slueDomiEnvio.EditValue)

                    If myrow1 Is Nothing Then
                        Me.txtInfoDomicilio.Text = ""
                    Else
                        ' An address text that is already stored is kept. Only a blank one is
                        ' rebuilt from the lookup row, using the same columns as
                        ' MostrarDatosProveedor, and then persisted.
                        If Me.txtInfoDomicilio.Text = "" Then
                            Me.txtInfoDomicilio.Text = CType(myrow1, DataRowView).Row.ItemArray(1)
                            Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(myrow1, DataRowView).Row.ItemArray(3)
                            Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(myrow1, DataRowView).Row.ItemArray(4)
                            Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(myrow1, DataRowView).Row.ItemArray(5)
                            Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(myrow1, DataRowView).Row.ItemArray(6)
                            objFunciones.ExecuteSql("UPDATE AlbProveedores SET strDomicilio='" & Replace(Me.txtInfoDomicilio.Text, "'", "''") & "' WHERE strNumAlbaran='" & Replace(Me.txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If

                    ' Shows the Contadores value found for the current series and a table name of
                    ' "ALBARANESCOMPRAS" with the note's year appended.
                    lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(Me.slueSerie.EditValue), "NomTabla", "ALBARANESCOMPRAS" & CInt(Me.txtAño.EditValue), NumTipoDato.CadenaSTR, NumTipoDato.Criterio, ""))

                    'calcula el nº de dias de alquiler
                    If IsDate(Me.dtFechaInicio.EditValue) And IsDate(Me.dtFechaDevol.EditValue) Then
                        If chkAlquiler.Checked = True Then
                            ' The rental day count includes both ends: a return on the start day
                            ' gives 1, and a start on the 1st with a return on the 3rd gives 3.
                            Me.txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(Me.dtFechaInicio.EditValue), CDate(Me.dtFechaDevol.EditValue), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1
                        End If
                    End If

                    ComprobarPendientes()

                    ' Muestra el menú utilidades de gestión.
                    If Not Me.CtlBarraMtoGestion1.aceUtilidades.Visible Then
                        Me.CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                    End If

                    VisualizacionBotonesBarra("CONSULTAS")

                    Me.CtlBarraMtoGestion1.Visible = True
                    BloquearControlesCONSULTA(False)

                Else
                    ' For an unknown number the screen is cleared and MostrarDetalles runs with an
                    ' empty number, so it reads lines under the UsuarioNum key. Series and year
                    ' then return to "A" and the current year.
                    objMsgBoxVoz.Show("El Albarán no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    MostrarDetalles()
                    Me.slueSerie.EditValue = "A"
                    Me.txtAño.EditValue = Year(Now)
                    Me.txtCodigo.Focus()
                End If
            End If
        Else
            If clsFunciones.sItemBuscarKeyDown <> "" Then
                objMsgBoxVoz.Show("El Albarán no Existe", False, False, False, "", "")
            End If
            ' Without a search key the form is reset to a blank note: the bar is cancelled, links
            ' are hidden and the series and year defaults are applied before the linked data is
            ' reloaded.
            objFunciones.BorrarPantalla(Me)
            Me.CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Me.CtlBarraMtoGestion1.aceVinculos.Visible = False
            Me.slueSerie.EditValue = "A"
            Me.txtAño.EditValue = Year(Now)
            CargarDatosVinculados()
            Me.txtCodigo.Focus()
        End If

        ' Cleared on every path so that a later call does not reload the same note from a stale
        ' key.
        clsFunciones.sItemBuscarKeyDown = ""
    End Sub

#End Region

End Class
