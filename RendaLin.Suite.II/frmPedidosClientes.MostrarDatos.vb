' Loads a customer sales order into this form and refreshes what it shows. MostrarDetalles reads
' the order's lines from ConPedClientes and passes them to the shared MostrarDetallesDOCUMENTOS
' loader. MostrarDatosCliente fills the header controls from one Clientes row and then runs the
' pending-item and required-field checks. MostrarTotales sends the current header values to
' CtlResumenIva1, copies its totals back into the footer, and saves the discount total to
' PedClientes. MostrarDetalles and MostrarTotales key on txtNumeroDoc, or on
' objFunciones.UsuarioNum when that box is empty.
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.VisualEffects
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.SearchLookUpEdit
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraReports.UI
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Views.Base
Imports Funciones

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Line-number column that the grid is re-sorted on after each load. It matches the ORDER BY of
    ''' the detail query.
    ''' </summary>
    Private Const OrderFieldName As String = "nNumLineaDocumento"

    Friend WithEvents slueFormaPago As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueRepresentante As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueDomiEnvio As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewDomicilio As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueTransportista As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents cboGrupoDoc As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents slueBancoCobro As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents cboMesNcobro As DevExpress.XtraEditors.ComboBoxEdit
    Private WithEvents txtDiasCobro2 As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtDiasCobro1 As DevExpress.XtraEditors.TextEdit


    ''' <summary>
    ''' Reloads the detail grid and then resets grid sorting, visibility and the ALTAS lock state to
    ''' match the new rows.
    ''' </summary>
    Public Sub MostrarDetalles()
        Dim strWhere As String
        Dim strNumDoc As String

        ' An order with no number yet is looked up under objFunciones.UsuarioNum. MostrarTotales
        ' uses the same fallback, so both read the same lines.
        If txtNumeroDoc.Text <> "" Then
            strNumDoc = txtNumeroDoc.Text
        Else
            strNumDoc = objFunciones.UsuarioNum
        End If

        ' Any user sort is dropped before reloading. The ascending sort on the line number is set
        ' again further down.
        GridDetallesView.ClearSorting()

        ' Single quotes in the order number are doubled before it goes into the SQL text, so O'B
        ' becomes O''B. strGrupoRef and strSubGrupoRef are each selected twice, the second time
        ' under the aliases GrupoRef and SubGrupoRef.
        strWhere = "SELECT strFormulaDto, sDispo, numPorDtoGasto1, numPorDtoGasto2, numLeidas," &
                        "nIdConPedCliente, bolItalica, bolTachado, bolNegrita, bolSubRayado, strFuenteDescri, numFuenteSize, numColorFuente, numColorFondo, numCdAlmacen, strNumPedido, strReferencia, strRefFabricante, strDescripcion, numCantidad, numServidas, " &
                        "numPrecio, numDto, numImporte, numDiasAlq, numCoeficiente, fecFechaInicio, fecFechaFin, numPrecioCoste, strLote, bolLote, nIdLoteCon, " &
                        "nNumLineaDocumento, strGrupoRef,  strSubGrupoRef, strGrupoRef AS GrupoRef, strSubGrupoRef AS SubGrupoRef, bNoImprimirLinea, " &
                        "sNumPresupuesto, nIdConPreCliente " &
                        "FROM ConPedClientes " &
                        "WHERE strNumPedido='" & strNumDoc.Replace("'", "''") & "' " &
                        "ORDER BY nNumLineaDocumento"

        ' Hands the query to the shared loader with this document's table, line key, linked quote
        ' columns, caption text and price column.
        MostrarDetallesDOCUMENTOS(strWhere, "Cliente: ", "ConPedClientes",
                                  "nIdConPedCliente",
                                  "Albaranadas",
                                  "sNumPresupuesto",
                                  "nIdConPreCliente",
                                  "Pedido Venta",
                                  "numPrecio")

        GridDetalles.Visible = True
        NavigationFramePie.Visible = True

        ' Only in ALTAS mode does the row count decide the lock: BloquearDesbloquear(True) when
        ' lines exist, False when the grid is empty.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            If GridDetallesView.RowCount = 0 Then
                BloquearDesbloquear(False)
            Else
                BloquearDesbloquear(True)
            End If
        End If

        GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

        ' This runs after the footer was made visible above, so users whose configuration hides
        ' prices end up without the footer, the pending-items bar, the VAT summary action or the
        ' special-prices action.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            NavigationFramePie.Visible = False
            nbInfoPendientes.Visible = False
            CtlBarraMtoGestion1.aceResumenIva.Visible = False
            CtlBarraMtoGestion1.acePreciosEspeciales.Visible = False
        End If

        ' Leaves the last line, the highest nNumLineaDocumento, focused.
        GridDetallesView.MoveLast()


    End Sub

    ''' <summary>
    ''' sWhere is appended directly after FROM Clientes, so the caller must supply the whole WHERE
    ''' clause. Only the first returned row is used. A blocked or inactive customer cancels the
    ''' document and returns before the final checks and validation run.
    ''' </summary>
    Private Sub MostrarDatosCliente(sWhere As String)
        Dim dr As DataRow
        Dim dtClientes As DataTable
        Dim strSql As String
        Dim strCampo As String

        ' The shipping-address column is held in a variable because it is used both in the SELECT
        ' and when setting slueDomiEnvio below.
        strCampo = "numCdDomiEnvio"

        strSql = "SELECT bGastosGenerales, strBancocobro, numCdCliente, strNif, strNombre, " & strCampo & ", numCdCtaBancaria, " &
                 "strCtaContable, numRiesMax, numRiesAct, strSeriePed, numCdFormaPago, numCdDivisa, " &
                 "strNotas, numCdTransportista, numCdRepresentante, numTipoIva, strRegiIva, " &
                 "numDiasCobro1, numDiasCobro2, bolMonoIva, bolPortesPagados, numDtoPP, numPortes, " &
                 "numCdGrupo, strWEB, strMesNcobro, numPorRetencion, numPorRecFin, bolBloqueado, bolInactivo, numTarifa " &
                  "FROM Clientes " & sWhere

        dtClientes = objFunciones.LlenarDataTable(strSql)

        ' The Exit For at the end limits this loop to at most one row. When no row is found, no
        ' header field changes, but the checks after the loop still run.
        For Each dr In dtClientes.Rows
            ' The blocked and inactive checks come before any control is filled, so a rejected
            ' customer leaves no data on the form.
            If dr.Item("bolBloqueado") = True Then
                objMsgBoxVoz.Show("Cliente Bloqueado", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Return
            End If

            If dr.Item("bolInactivo") = True Then
                objMsgBoxVoz.Show("Cliente Inactivo", False, False, False, "No se Permite Realizar Documentos", "")
                Cancelar()
                Return
            End If

            txtCodigo.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdCliente"))
            txtCif.EditValue = objFunciones.QuitarNulo(dr.Item("strNif"))

            slueNombre.EditValue = objFunciones.QuitarNulo(dr.Item("strNombre"))
            txtCtaContable.Text = objFunciones.QuitarNulo(dr.Item("strCtaContable"))

            ' The address and bank lookups are loaded for this customer first. This lets the key
            ' values set further down find their rows when the info text is built.
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio,
                                           slueDomiEnvio, txtCodigo.EditValue,
                                           "DomEnvioClien", "Cliente",
                                           "numIdDomEnvio",
                                           "numIdCliente")

            objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")

            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(dr.Item("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(dr.Item("numDiasCobro2"))
            cboMesNcobro.Text = objFunciones.QuitarNulo(dr.Item("strMesNcobro"))

            txtTarifa.EditValue = objFunciones.QuitarNuloN(dr.Item("numTarifa"))

            slueFormaPago.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdFormaPago"))
            slueTransportista.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdTransportista"))

            Dim intNumeroUsuario As Integer
            ' Looks up a representative in Representantes for objFunciones.UsuarioNum. Any nonzero
            ' result overrides the customer's own numCdRepresentante.
            intNumeroUsuario = objFunciones.Vinculo("Representantes", "numCdRepresentante", "numCdUsuario", objFunciones.UsuarioNum,
                                                    NumTipoDato.EsString,
                                                    NumTipoDato.Numerico, "")
            If intNumeroUsuario <> 0 Then
                slueRepresentante.EditValue = intNumeroUsuario
            Else
                slueRepresentante.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdRepresentante"))
            End If

            slueTipoIva.EditValue = objFunciones.QuitarNuloN(dr.Item("numTipoIva"))
            cboRegiIva.Text = objFunciones.QuitarNulo(dr.Item("strRegiIva"))
            chkMonoIva.Checked = objFunciones.QuitarNuloN(dr.Item("bolMonoIva"))
            chkPortesPagados.Checked = objFunciones.QuitarNuloN(dr.Item("bolPortesPagados"))
            CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(dr.Item("numPorRetencion"))
            CtlResumenIva1.txtPorRecargoFin.EditValue = objFunciones.QuitarNuloN(dr.Item("numPorRecFin"))
            nbWeb.Caption = objFunciones.QuitarNulo(dr.Item("strWeb"))
            ' The web link is shown only when the customer has a web address.
            If nbWeb.Caption = "" Then
                nbWeb.Visible = False
            Else
                nbWeb.Visible = True
            End If

            ' The series is chosen by priority. In ALTAS mode it comes from the customer's
            ' strSeriePed. An empty series becomes "A". A nonempty SerieVentas in the user
            ' configuration then overrides both. For example, customer series "B" with user series
            ' "C" gives "C".
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                slueSerie.EditValue = objFunciones.QuitarNulo(dr.Item("strSeriePed"))
            End If

            If slueSerie.Text = "" Then
                slueSerie.Text = "A"
            End If

            If objConfiguracion.struConfiUsuarios.SerieVentas <> "" Then
                slueSerie.Text = objConfiguracion.struConfiUsuarios.SerieVentas
            End If

            ' Runs after the final series is chosen, so the rental check sees the series that
            ' actually applies.
            ControlCheckAlquiler(slueSerie.Text)

            ' Customer notes are put in the info memo and also raised as an alert.
            If objFunciones.QuitarNulo(dr.Item("strNotas")) <> "" Then
                memNotasInfo.Text = objFunciones.QuitarNulo(dr.Item("strNotas"))
                objMsgBoxVoz.Alerta(objFunciones.QuitarNulo(dr.Item("strNotas")), Nothing)
            End If

            slueDomiEnvio.EditValue = objFunciones.QuitarNuloN(dr.Item(strCampo))
            slueIdBanco.EditValue = objFunciones.QuitarNuloN(dr.Item("numCdCtaBancaria"))

            ' The discount and carriage values are taken from the customer only when the
            ' document's value is zero, so amounts already entered are kept.
            If txtPorDtoComerial.EditValue = 0 Then
                txtPorDtoComerial.EditValue = objFunciones.QuitarNuloN(dr.Item("numDtoPP"))
            End If
            If txtPortes.EditValue = 0 Then
                txtPortes.EditValue = objFunciones.QuitarNuloN(dr.Item("numPortes"))
            End If
            ' An empty retention box is set to 0 so the comparison below works. The box was
            ' already filled from numPorRetencion earlier, so that branch only rewrites a zero
            ' with the same source.
            If CtlResumenIva1.txtPorRetencion.Text = "" Then
                CtlResumenIva1.txtPorRetencion.EditValue = 0
            End If
            If CtlResumenIva1.txtPorRetencion.EditValue = 0 Then
                CtlResumenIva1.txtPorRetencion.EditValue = objFunciones.QuitarNuloN(dr.Item("numPorRetencion"))
            End If

            ' Shows the name of the customer's numCdGrupo as found in Grupos.
            cboGrupoDoc.Text = objFunciones.Vinculo("Grupos", "strNombre",
                                                    "numCdGrupo", objFunciones.QuitarNuloN(dr.Item("numCdGrupo")),
                                                    NumTipoDato.EsString,
                                                    NumTipoDato.EsNum, "")

            chkGastosGenerales.Checked = objFunciones.QuitarNuloN(dr.Item("bGastosGenerales"))

            slueBancoCobro.Text = objFunciones.QuitarNulo(dr.Item("strBancoCobro"))

            ' The bank info text is built from columns 1 and 2 of the matching lookup row, joined
            ' by three spaces. It is cleared when no row matches the key.
            Dim rowObj As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If rowObj Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                Dim row As DataRowView = DirectCast(rowObj, DataRowView)
                txtInfoBanco.Text = row.Row.ItemArray(1)
                txtInfoBanco.Text += "   " & row.Row.ItemArray(2)
            End If

            ' The address info text uses columns 1, 3, 4, 5 and 6 of the matching lookup row;
            ' column 2 is skipped.
            Dim rowObj2 As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If rowObj2 Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                Dim row As DataRowView = DirectCast(rowObj2, DataRowView)
                txtInfoDomicilio.Text = row.Row.ItemArray(1)
                txtInfoDomicilio.Text += "   " & row.Row.ItemArray(3)
                txtInfoDomicilio.Text += "   " & row.Row.ItemArray(4)
                txtInfoDomicilio.Text += "   " & row.Row.ItemArray(5)
                txtInfoDomicilio.Text += "   " & row.Row.ItemArray(6)
            End If
            Exit For
        Next dr

        ' These checks and the validation run once after the loop, whether or not a customer row
        ' was found.
        ComprobarPendientes()
        ComprobarControlesObligados(False)

        DxValidationProvider1.Validate()

    End Sub


    ''' <summary>
    ''' Recalculates the order totals and writes the discount total back to the order header.
    ''' </summary>
    Private Sub MostrarTotales()
        Dim strNumDoc As String

        If txtNumeroDoc.Text <> "" Then
            strNumDoc = txtNumeroDoc.Text
        Else
            strNumDoc = objFunciones.UsuarioNum
        End If

        ' Current header inputs go in, including carriage, the commercial discount percentage or
        ' amount, the single-VAT and rental flags, and the retention and financial surcharge
        ' rates. The results are read back from the control's properties.
        CtlResumenIva1.CalcularResumenIva(txtImporteTotal.Tag, "Ped Ven", strNumDoc, "PedClientes", "ConPedClientes", "strNumPedido",
                                          txtPortes.EditValue, chkMonoIva.Checked, 0, 0, 0, txtPorDtoComerial.EditValue, chkAlquiler.Checked, "numPrecio",
                                          CtlResumenIva1.txtPorRecargoFin.EditValue,
                                          CtlResumenIva1.txtPorRetencion.EditValue, 0, chkDtoPorImp.EditValue, txtImpDtoComercial.EditValue)

        ' txtImpDtoComercial and txtPortes were inputs to the calculation and are overwritten here
        ' with the computed values.
        txtImpBruto.EditValue = CtlResumenIva1.TotalBruto
        txtDtoMaterial.EditValue = CtlResumenIva1.TotalDto
        txtImpDtoComercial.EditValue = CtlResumenIva1.TotalDtoPP
        txtPortes.EditValue = CtlResumenIva1.Portes
        txtBaseImponible.EditValue = CtlResumenIva1.BaseImponible
        txtTotalIva.EditValue = CtlResumenIva1.TotalIva
        txtTotalRe.EditValue = CtlResumenIva1.TotalRe
        txtImporteTotal.EditValue = CtlResumenIva1.TotalDocumento

        ' The availability action is shown only for a saved rental order when the company is set
        ' up for rentals. If the order is saved and rental but the company is not, the action's
        ' visibility is left as it was.
        If txtNumeroDoc.Text <> "" And chkAlquiler.Checked = True Then
            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
                CtlBarraMtoGestion1.aceDisponibilidad.Visible = True
            End If
        Else
            CtlBarraMtoGestion1.aceDisponibilidad.Visible = False
        End If

        ' Saves the material discount total to the order header using the same order-number
        ' fallback and quote doubling as the detail query. The value is passed through
        ' PuntosXComas before it goes into the SQL text.
        objFunciones.ExecuteSql("UPDATE PedClientes SET numDtoTotal=" & objFunciones.PuntosXComas(txtDtoMaterial.EditValue, False) & " WHERE strNumPedido='" & strNumDoc.Replace("'", "''") & "'")


    End Sub

End Class
