' Loads a client's record into the quote form and recalculates the quote's totals.
' MostrarDatosCliente reads one Clientes row, turns away blocked or inactive clients through
' Cancelar, and fills the header, payment, tax and delivery controls. It then runs the pending,
' required-field and validation checks. MostrarTotales has CtlResumenIva1 compute the tax summary
' from the quote lines and copies its totals back onto the form. It also writes the total discount
' into PreClientes. The two methods share state through the form's controls: portes, discount and
' retention values set from the client become inputs to the totals calculation.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports RendaLin.Informes
Imports System.Data.Odbc
Imports DevExpress.XtraEditors
Imports Auxiliares
Imports Funciones
Imports NodaTime

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' sWhere is appended verbatim after "FROM Clientes", so it must carry its own WHERE keyword.
    ''' Only the first returned row is used because of the Exit For. With no rows the loop is
    ''' skipped, the controls keep their previous values, and the final checks still run.
    ''' </summary>
    Private Sub MostrarDatosCliente(ByVal sWhere As String)

        Dim dt As DataTable
        Dim dr As DataRow
        Dim Sql As String
        Dim nVendedor As Integer

        Sql = "SELECT bGastosGenerales, strBancocobro, numCdCliente, strNif, strNombre, numCdDomiEnvio, numCdCtaBancaria, " _
                 & "strCtaContable, numRiesMax, numRiesAct, strSeriePre, numCdFormaPago, numCdDivisa, strNotas, " _
                 & "numCdTransportista, numCdRepresentante, numTipoIva, strRegiIva, numDiasCobro1, numDiasCobro2, " _
                 & "bolMonoIva, bolPortesPagados, numDtoPP, numPortes, numCdGrupo, strWEB, strMesNcobro, numPorRetencion, " _
                 & "numPorRecFin, bolBloqueado, bolInactivo, numTarifa FROM Clientes " & sWhere
        dt = objFunciones.LlenarDataTable(Sql)

        For Each dr In dt.Rows

            'Comprobamos si está bloqueado o inactivo
            If dr.Item("bolBloqueado") = True Then
                ' A blocked client cancels the document and leaves at once, so the final checks
                ' and validation are skipped.
                objMsgBoxVoz.Show("Cliente Bloqueado", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If

            If dr.Item("bolInactivo") = True Then
                objMsgBoxVoz.Show("Cliente Inactivo", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Exit Sub
            End If

            Me.txtCodigo.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdCliente"))
            Me.txtCif.EditValue = objFunciones.QuitarNulo(dr.Item("strNif"))
            Me.slueNombre.EditValue = objFunciones.QuitarNulo(dr.Item("strNombre"))
            Me.txtCtaContable.Text = objFunciones.QuitarNulo(dr.Item("strCtaContable"))
            ' The address and bank lookups are filled from the client code before their EditValue
            ' is set further down. The later GetRowByKeyValue calls depend on that order to find
            ' the selected rows.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, Me.txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
            objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, Me.txtCodigo.EditValue, "Cliente", "BancosClientes")
            Me.txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(dr.Item("numDiasCobro1"))
            Me.txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(dr.Item("numDiasCobro2"))
            Me.cboMesNcobro.Text = objFunciones.QuitarNulo(dr.Item("strMesNcobro"))
            Me.txtTarifa.EditValue = objFunciones.QuitarNuloN(dr.Item("numTarifa"))
            Me.slueFormaPago.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdFormaPago"))
            Me.slueTransportista.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdTransportista"))

            ' A representative linked to the logged-in user takes precedence over the client's
            ' own. A result of 0 falls back to the client's representative.
            nVendedor = objFunciones.Vinculo("Representantes", "numCdRepresentante", "numCdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Numerico, "")
            If nVendedor <> 0 Then
                Me.slueRepresentante.EditValue = nVendedor
            Else
                Me.slueRepresentante.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdRepresentante"))
            End If

            Me.slueTipoIva.EditValue = objFunciones.QuitarNuloN(dr.Item("numTipoIva"))
            Me.cboRegiIva.Text = objFunciones.QuitarNulo(dr.Item("strRegiIva"))
            Me.chkMonoIva.Checked = objFunciones.QuitarNuloN(dr.Item("bolMonoIva"))
            Me.chkPortesPagados.Checked = objFunciones.QuitarNuloN(dr.Item("bolPortesPagados"))
            Me.nbWeb.Caption = objFunciones.QuitarNulo(dr.Item("strWeb"))
            Me.CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(dr.Item("numPorRetencion"))
            Me.CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(dr.Item("numPorRecFin"))
            ' The web link is shown only when the client has a web address.
            If Me.nbWeb.Caption = "" Then
                Me.nbWeb.Visible = False
            Else
                Me.nbWeb.Visible = True
            End If

            ' The series is taken from the client only in ALTAS mode, then defaults to "A" when
            ' empty, and the user's configured sales series overrides both. For example, client
            ' "B" with user series "C" ends as "C". The final series is what ControlCheckAlquiler
            ' receives.
            If Me.CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then Me.slueSerie.EditValue = objFunciones.QuitarNulo(dr.Item("strSeriePre"))
            If Me.slueSerie.Text = "" Then slueSerie.Text = "A"

            If objConfiguracion.struConfiUsuarios.SerieVentas <> "" Then Me.slueSerie.Text = objConfiguracion.struConfiUsuarios.SerieVentas
            ControlCheckAlquiler(Me.slueSerie.Text)

            If objFunciones.QuitarNulo(dr.Item("strNotas")) <> "" Then
                memNotasInfo.Text = objFunciones.QuitarNulo(dr.Item("strNotas"))
                objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(dr.Item("strNotas")), Nothing)
            End If
            Me.slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdDomiEnvio"))
            Me.slueIdBanco.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdCtaBancaria"))

            'Corrección esporádica
            If Me.txtPorDtoComerial.EditValue = 0 Then
                Me.txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(dr.Item("numDtoPP"))
            End If
            If Me.txtPortes.EditValue = 0 Then
                Me.txtPortes.EditValue = objFunciones.QuitarNuloN(dr.Item("numPortes"))
            End If
            ' A blank retention is forced to 0 first so the numeric comparison below has a value
            ' to test.
            If Me.CtlResumenIva1.txtPorRetencion.Text = "" Then Me.CtlResumenIva1.txtPorRetencion.EditValue = 0
            If Me.CtlResumenIva1.txtPorRetencion.EditValue = 0 Then
                Me.CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(dr.Item("numPorRetencion"))
            End If

            ' The group code is turned into its name through the Grupos table.
            Me.cboGrupoDoc.Text = objFunciones.Vinculo("Grupos", "strNombre", "numCdGrupo", objFunciones.QuitarNuloN(dr.Item("numCdGrupo")), NumTipoDato.Numerico, NumTipoDato.Texto, "")

            Me.chkGastosGenerales.Checked = objFunciones.QuitarNuloN(dr.Item("bGastosGenerales"))
            Me.slueBancoCobro.Text = objFunciones.QuitarNulo(dr.Item("strBancoCobro"))

            Dim dr1 As Object
            ' The bank summary joins columns 1 and 2 of the selected lookup row. If the key is not
            ' in the lookup, the summary is cleared.
            dr1 = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If dr1 Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                txtInfoBanco.Text = objFunciones.QuitarNulo(CType(dr1, System.Data.DataRowView).Row.ItemArray(1))
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(dr1, System.Data.DataRowView).Row.ItemArray(2)
            End If

            Dim dr2 As Object
            dr2 = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If dr2 Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                ' The address summary joins columns 1, 3, 4, 5 and 6 of the selected lookup row,
                ' separated by three spaces.
                txtInfoDomicilio.Text = objFunciones.QuitarNulo(CType(dr2, System.Data.DataRowView).Row.ItemArray(1))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dr2, System.Data.DataRowView).Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dr2, System.Data.DataRowView).Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dr2, System.Data.DataRowView).Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dr2, System.Data.DataRowView).Row.ItemArray(6)
            End If
            Exit For    'debemos saber el cliente elegiro, puede ser nulo el registro
        Next

        ' These run once per call, after the loop, whether or not a client row was found, unless a
        ' blocked or inactive client already exited.
        ComprobarPendientes()
        ComprobarControlesObligados(False)
        Me.DxValidationProvider1.Validate()

    End Sub

    ''' <summary>
    ''' Recomputes totals from the lines stored in ConPreClientes and pushes the results into the
    ''' form's total fields.
    ''' </summary>
    Private Sub MostrarTotales()

        Dim sNumPresupuesto As String
        Dim Sql As String
        Dim dt As DataTable
        Dim dr As DataRow

        'Llamamos a la función que obtiene los resultados y los muestra
        If Me.txtNumeroDoc.Text <> "" Then
            sNumPresupuesto = Me.txtNumeroDoc.Text
        Else
            sNumPresupuesto = objFunciones.UsuarioNum
        End If

        ' Current form values drive the calculation: portes, single-IVA flag, commercial discount
        ' percent and amount, discount-by-amount flag, rental flag, financial surcharge and
        ' retention. The three literal zeros are passed as given.
        Me.CtlResumenIva1.CalcularResumenIva(Me.txtImporteTotal.Tag, "Pre Ven", sNumPresupuesto, "PreClientes", "ConPreClientes", "strNumPresupuesto", Me.txtPortes.EditValue, Me.chkMonoIva.Checked, 0, 0, 0, Me.txtPorDtoComerial.EditValue, Me.chkAlquiler.Checked, "numPrecio", Me.CtlResumenIva1.txtPorRecargoFin.EditValue, Me.CtlResumenIva1.txtPorRetencion.EditValue, 0, Me.chkDtoPorImp.EditValue, Me.txtImpDtoComercial.EditValue)

        ' txtPortes and txtImpDtoComercial are overwritten with the calculated values, so the next
        ' call starts from them.
        Me.txtImpBruto.EditValue = Me.CtlResumenIva1.TotalBruto
        Me.txtDtoMaterial.EditValue = Me.CtlResumenIva1.TotalDto
        Me.txtImpDtoComercial.EditValue = Me.CtlResumenIva1.TotalDtoPP
        Me.txtPortes.EditValue = Me.CtlResumenIva1.Portes
        Me.txtBaseImponible.EditValue = Me.CtlResumenIva1.BaseImponible
        Me.txtTotalIva.EditValue = Me.CtlResumenIva1.TotalIva
        Me.txtTotalRe.EditValue = Me.CtlResumenIva1.TotalRe
        Me.txtImporteTotal.EditValue = Me.CtlResumenIva1.TotalDocumento

        'Actualizamos la disponibilidad
        If Me.txtNumeroDoc.Text <> "" And chkAlquiler.Checked = True Then
            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then CtlBarraMtoGestion1.aceDisponibilidad.Visible = True
        End If
        'Mostramos los importes si el control es chkCalculoAvanzado

        If Me.chkCalculoAvanzado.Checked = True Then
            ' Single quotes are doubled so the key stays a valid SQL literal; for example, O'B
            ' becomes O''B. With no matching lines, SUM returns null and the fields receive it as
            ' is.
            Sql = "SELECT SUM(numBene) AS nBene, SUM(numSubTotal) AS nCoste FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "'"
            dt = objFunciones.LlenarDataTable(Sql)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                Me.txtTotalCosteCA.EditValue = dr.Item("nCoste")
                Me.txtTotalBeneCA.EditValue = dr.Item("nBene")
            End If
        End If

        ' The total material discount is written to the quote header. This runs even when the key
        ' is the user number.
        Sql = "UPDATE PreClientes SET numDtoTotal=" & objFunciones.PuntosXComas(Me.txtDtoMaterial.EditValue, False) & " WHERE strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "'"
        objFunciones.ExecuteSql(Sql)

    End Sub

End Class
