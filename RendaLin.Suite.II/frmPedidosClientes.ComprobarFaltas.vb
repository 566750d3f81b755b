' Handles part of the customer-order form: copying carrier names into the shipping fields,
' rebuilding stock availability for the order's lines, signing, duplicating, adding packs and
' applying discount formulas. The availability routines read lines from either the detail grid
' GridDetallesView or the ConPedClientes table. They hand each pending quantity (numCantidad minus
' numServidas) to objDisponibilidad.CrearDisponibilidad, with lstProcesos as the list it writes
' to. txtNumeroDoc holds the document number used as the key; the grid rebuild and the pack
' addition fall back to objFunciones.UsuarioNum when it is empty. Duplication is allowed only
' while the mode caption in nbModoBarra reads CONSULTAS, and ControlInfoModo colours that caption.
Imports System.ComponentModel
Imports DevExpress.Utils.Controls
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid


Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs as the pickup-carrier lookup is about to close and copies the focused row's strNombre
    ''' into txtRecogida; e is left untouched, so the popup still closes.
    ''' </summary>
    Private Sub slueTransportistaRec_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportistaRec.QueryCloseUp
        txtRecogida.Text = slueViewTransportistaRec.GetFocusedRowCellValue("strNombre")
    End Sub
    ''' <summary>
    ''' Same as the pickup handler, but for the delivery carrier, writing into txtEnvio.
    ''' </summary>
    Private Sub slueTransportista_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTransportista.QueryCloseUp
        txtEnvio.Text = slueViewTransportista.GetFocusedRowCellValue("strNombre")
    End Sub

    ''' <summary>
    ''' Walks every grid row and re-registers availability for the linked budget line and the order
    ''' line. It shows navigation page 6 while working and returns to page 0 at the end.
    ''' </summary>
    Private Sub ReconstruirDisponibilidadRejilla()
        Dim sSql As String
        With GridDetallesView
            NavigationFrameDetalle.SelectedPageIndex = 6
            ' Clearing lstProcesos and calling DoEvents lets the form repaint the page switch and
            ' the emptied list before the loop blocks the UI thread.
            lstProcesos.Items.Clear()
            Application.DoEvents()
            Dim sNumero As String
            ' A document without a number yet is keyed by objFunciones.UsuarioNum, so its lines
            ' still get an identifier.
            If txtNumeroDoc.Text <> "" Then
                sNumero = txtNumeroDoc.Text
            Else
                sNumero = objFunciones.UsuarioNum
            End If
            For i As Integer = 0 To .RowCount - 1
                ' Rows whose reference is "." are skipped entirely; the same test is repeated in
                ' the condition below.
                If objFunciones.QuitarNulo(.GetRowCellValue(i, "strReferencia")) <> "." Then
                    Dim nIdLinea As Long = objFunciones.QuitarNuloN(.GetRowCellValue(i, "nIdConPedCliente"))
                    Dim sReferencia As String = objFunciones.QuitarNulo(.GetRowCellValue(i, "strReferencia"))
                    Dim sDescripcion As String = objFunciones.QuitarNulo(.GetRowCellValue(i, "strDescripcion"))
                    ' Every row uses the form-level start and return dates, not per-line dates.
                    Dim dFechaInicio As Date = dtFechaInicio.EditValue
                    Dim dFechaFin As Date = dtFechaDevol.EditValue
                    Dim nAlmacen As Integer = objFunciones.QuitarNuloN(.GetRowCellValue(i, "numCdAlmacen"))
                    Dim nCantidad As Single = objFunciones.QuitarNuloN(.GetRowCellValue(i, "numCantidad"))
                    Dim nServidas As Single = objFunciones.QuitarNuloN(.GetRowCellValue(i, "numServidas"))
                    Dim sPresupuesto As String = objFunciones.QuitarNulo(.GetRowCellValue(i, "sNumPresupuesto"))
                    Dim nIdLineaPTO As Long = objFunciones.QuitarNuloN(.GetRowCellValue(i, "nIdConPreCliente"))
                    ' All three conditions must hold: the global ControlDisponibilidad setting, a
                    ' real reference, and the rental checkbox ticked. Otherwise the row is left
                    ' untouched.
                    If objConfiguracion.struConfiGeneral.ControlDisponibilidad And sReferencia <> "." And chkAlquiler.Checked = True Then
                        ' Single quotes in the budget number are doubled so the value stays a
                        ' valid SQL string literal; the line id is numeric and concatenated as is.
                        sSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPresupuesto, nIdConPreCliente " _
                             & "FROM ConPreClientes WHERE strNumPresupuesto = '" & Replace(sPresupuesto, "'", "''") & "' AND nIdConPreCliente=" & nIdLineaPTO
                        Dim dtbPresupuesto As DataTable = objFunciones.LlenarDataTable(sSql)
                        ' Only an exact single match is used; zero or several matching budget
                        ' lines skip the budget step.
                        If dtbPresupuesto.Rows.Count = 1 Then
                            Dim dtrPresupuesto As DataRow
                            dtrPresupuesto = dtbPresupuesto.Rows(0)
                            ' Pending quantity is ordered minus served. For example, 10 and 4 pass
                            ' 6 with "CREAR", while 10 and 10 give 0 and the call is skipped.
                            If (dtrPresupuesto("numCantidad") - dtrPresupuesto("numServidas")) <> 0 Then
                                objDisponibilidad.CrearDisponibilidad("Presupuesto", dtrPresupuesto("strNumPresupuesto"), dtrPresupuesto("strReferencia"), dtrPresupuesto("nIdConPreCliente"), dtrPresupuesto("numCdAlmacen"), dtrPresupuesto("fecFechaInicio"), dtrPresupuesto("fecFechaFin"), (dtrPresupuesto("numCantidad") - dtrPresupuesto("numServidas")), "CREAR", lstProcesos)
                            End If
                        End If
                        ' The order line's pending quantity is passed with "MODIFICAR", using the
                        ' order number chosen above and the row's own nIdConPedCliente.
                        objDisponibilidad.CrearDisponibilidad("Pedido", sNumero, sReferencia, nIdLinea, nAlmacen, dFechaInicio, dFechaFin, (nCantidad - nServidas), "MODIFICAR", lstProcesos)
                        ' The budget line is read again after the order call, so this second pass
                        ' works from whatever the table holds at that point rather than from the
                        ' earlier row.
                        sSql = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPresupuesto, nIdConPreCliente " _
                             & "FROM ConPreClientes WHERE strNumPresupuesto = '" & Replace(sPresupuesto, "'", "''") & "' AND nIdConPreCliente=" & nIdLineaPTO
                        dtbPresupuesto = objFunciones.LlenarDataTable(sSql)
                        If dtbPresupuesto.Rows.Count = 1 Then
                            Dim dtrPresupuesto As DataRow
                            dtrPresupuesto = dtbPresupuesto.Rows(0)
                            If (dtrPresupuesto("numCantidad") - dtrPresupuesto("numServidas")) <> 0 Then
                                objDisponibilidad.CrearDisponibilidad("Presupuesto", dtrPresupuesto("strNumPresupuesto"), dtrPresupuesto("strReferencia"), dtrPresupuesto("nIdConPreCliente"), dtrPresupuesto("numCdAlmacen"), dtrPresupuesto("fecFechaInicio"), dtrPresupuesto("fecFechaFin"), (dtrPresupuesto("numCantidad") - dtrPresupuesto("numServidas")), "CREAR", lstProcesos)
                            End If
                        End If
                    End If
                End If
            Next
            NavigationFrameDetalle.SelectedPageIndex = 0
        End With
    End Sub


    ''' <summary>
    ''' Toolbar entry point for the availability check; it only delegates.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickComprobarDisponibilidad() Handles CtlBarraMtoGestion1.ClickComprobarDisponibilidad
        ComprobarFaltas()
    End Sub
    ''' <summary>
    ''' Esta Función rehace la Disponibilidad en los almacenes para este Pedido.
    ''' O sea:  Comprueba lo consumido de este pedido.
    ''' No lo hace con las Reservas de Presupuestos.
    ''' </summary>
    Private Sub ComprobarFaltas()
        ' The wait form opened here is closed at the end whether or not any lines were found.
        AbrirFrmEspere()
        ' Only order lines with a real reference that are flagged sDispo = 'NO' are selected,
        ' keyed by the number in txtNumeroDoc with quotes doubled.
        Dim sSql As String = "SELECT strReferencia, nIdConPedCliente, numCdAlmacen, numCantidad, numServidas, fecFechaInicio, fecFechaFin " _
                          & "FROM ConPedClientes WHERE strReferencia<>'.' AND strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND sDispo ='NO' "
        Dim dtbNoDispoOcu As DataTable = objFunciones.LlenarDataTable(sSql)
        Dim dtrNoDispoOcu As DataRow
        Dim dtpFecha1, dtpFecha2, dtpFechaL As Date
        If dtbNoDispoOcu.Rows.Count > 0 Then
            dtrNoDispoOcu = dtbNoDispoOcu.Rows(0)
            For Each dtrNoDispoOcu In dtbNoDispoOcu.Rows
                ' Formatting to a dd/MM/yyyy string and converting back to Date drops the time of
                ' day, so both bounds fall on midnight and the day loop lands on whole days.
                Dim dFechaInicio As Date = Format(dtrNoDispoOcu("fecFechaInicio"), "dd/MM/yyyy")
                Dim dFechaFin As Date = Format(dtrNoDispoOcu("fecFechaFin"), "dd/MM/yyyy")
                dtpFecha1 = dFechaInicio
                dtpFecha2 = dFechaFin
                Dim nTickInicio As Long = dFechaInicio.Ticks
                ' The step is the tick length of one day (24 × 3600 × 10,000,000 = 864,000,000,000
                ' ticks).
                Dim nTickFin As Long = dFechaInicio.AddDays(1).Ticks
                Dim nTicksADia As Long = nTickFin - nTickInicio
                ' Runs once per calendar day, inclusive of both ends. A start and end three days
                ' apart gives four iterations.
                For l As Long = dtpFecha1.Ticks To dtpFecha2.Ticks Step nTicksADia
                    dtpFechaL = New DateTime(l)
                    objDisponibilidad.CrearDisponibilidad("Pedido", txtNumeroDoc.Text, dtrNoDispoOcu("strReferencia"), dtrNoDispoOcu("nIdConPedCliente"), dtrNoDispoOcu("numCdAlmacen"), dFechaInicio, dFechaFin, (dtrNoDispoOcu("numCantidad") - dtrNoDispoOcu("numServidas")), "MODIFICAR", lstProcesos)
                Next
            Next
            ' The detail grid is refreshed only when at least one line was processed.
            MostrarDetalles()
        End If
        CerrarFrmEspere()

    End Sub

    Private Sub nbFirma_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbFirma.ElementClick
        ' The document number and type are placed in MainWindow's shared fields before the dialog
        ' opens.
        MainWindow.sNumDocumento = txtNumeroDoc.Text
        MainWindow.sTipoDocumento = "Pedido Venta"
        MainWindow.ShowDialog()
        ' With digital signatures enabled, the stored picFirma image is loaded into picVerFirma
        ' and then written back through GuardarImagen, using the same document number.
        If objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
            picVerFirma.Image = objFunciones.Vinculo("PedClientes", "picFirma", "strNumPedido", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Imagen, "")
            objFunciones.GuardarImagen("PedClientes", "strNumPedido", "picFirma", 1, picVerFirma.Image, txtNumeroDoc.Text, picVerFirma.ToolTipTitle)
        End If
    End Sub

    Private Sub ControlInfoModo()
        ' Any caption not listed keeps its current colours.
        Select Case nbModoBarra.Caption
            Case "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = System.Drawing.Color.LimeGreen
                nbModoBarra.AppearanceDisabled.ForeColor = System.Drawing.Color.White
            Case "EDICIÓN", "CAMBIO SERIE", "CAMBIO EMPRESA", "DUPLICAR"
                nbModoBarra.AppearanceDisabled.BackColor = System.Drawing.Color.Gold
                nbModoBarra.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
            Case "ALTAS"
                nbModoBarra.AppearanceDisabled.BackColor = System.Drawing.Color.Red
                nbModoBarra.AppearanceDisabled.ForeColor = System.Drawing.Color.White
            Case "ELIMINAR"
                nbModoBarra.AppearanceDisabled.BackColor = System.Drawing.Color.Black
                nbModoBarra.AppearanceDisabled.ForeColor = System.Drawing.Color.White
        End Select
    End Sub

    Private Sub nbDuplicarDoc_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDuplicarDoc.ElementClick
        ' Users restricted to an assigned client leave silently, with no message.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Return
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar un Pedido en MODO CONSULTAS.", False, False, False, "", "")

        Else
            If CInt(txtCodigo.EditValue) = 0 Then
                objMsgBoxVoz.Show("Seleccione un Cliente para Duplicar", False, False, False, "", "")

            Else
                Dim iRsp As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Duplicar este Pedido?", False, True, False, "", "")
                ' Any answer other than No continues with the duplication.
                If iRsp <> MsgBoxResult.No Then
                    iRsp = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual del Pedido?", False, True, False, "NOTA:", "Cuando se Active el MODO DUPLICAR, Antes de Validar puede cambiar El Año, la Serie, Cliente, Forma de Pago, etc...")
                    BloquearControlesCONSULTA(True)
                    If iRsp = MsgBoxResult.Yes Then
                        ' Takes characters 2 to 5 of the current document number as the year.
                        txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)
                    Else
                        txtAño.EditValue = Format(Now, "yyyy")
                    End If
                    bMoverLineasActivado = True
                    ' The line-moving flag is set before RenumerarLineas runs, so the renumbering
                    ' happens with moving enabled.
                    RenumerarLineas(False)
                    ' Keeps the original number, client name and date as text, so the source
                    ' document can still be shown after the number is reset.
                    sCambiosAntiguos = txtNumeroDoc.Text & "  (" & slueNombre.Text & "   Fecha:  " & objFunciones.QuitarNulo(dtFecha.EditValue) & ")"
                    'DESBLOQUEAR LA INTRODUCCIÓN DE DATOS:
                    CtlBarraMtoGestion1.ControlModo("DUPLICAR")
                    nbModoBarra.Caption = "DUPLICAR"
                    cmdRegAnterior.Visible = False : cmdRegSiguiente.Visible = False
                    cmdFacturarDoc.Visible = False
                    txtHora.Text = ""  'N.B.  La forzamos para que recoja la que le de el sistema (la actual).
                    ' Zeroing and disabling the number leaves numbering to the save step instead
                    ' of the user.
                    txtNumero.EditValue = 0
                    txtNumero.Enabled = False

                    GridDetalles.Enabled = False ' Hasta que no toque TAB
                    txtNumero.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub nbClasi_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbClasi.ElementClick

        NavigationFrameDatos.SelectedPageIndex = 1
    End Sub

    Private Sub nbVolverDatos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVolverDatos.ElementClick

        NavigationFrameDatos.SelectedPageIndex = 0
    End Sub

    ''' <summary>
    ''' Opens the pack dialog set up for this order's line table, then recalculates every line of
    ''' the document.
    ''' </summary>
    Private Sub cmdAddPack_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdAddPack.ElementClick
        Dim frmAP As New frmAñadirPacks
        Dim sNumero As String
        Dim sSql As String

        If txtNumeroDoc.Text <> "" Then
            sNumero = txtNumeroDoc.Text
        Else
            sNumero = objFunciones.UsuarioNum
        End If
        frmAP.sTablaCon = "ConPedClientes"
        frmAP.sNombreCampoDoc = "strNumPedido"
        frmAP.sIdLineaCon = "nIdConPedCliente"
        frmAP.sNumero = sNumero
        frmAP.sRegimen = cboRegiIva.Text
        frmAP.nAlma = slueAlmacen.EditValue
        frmAP.bAlquiler = chkAlquiler.Checked
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            ' Rental days count both ends inclusively: a return on the same day gives 1, two days
            ' later gives 3. Invalid or missing dates fall back to 1.
            frmAP.numDiasAlq = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1 'Fecha Inicio / Fecha Fin.
            slueCoeficientes.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1 'Fecha Inicio / Fecha Fin.
        Else
            frmAP.numDiasAlq = 1
            slueCoeficientes.EditValue = 1
        End If
        ' The coefficient is read back from slueCoeficientes after it was set above, so it matches
        ' the day count unless the editor changes the value.
        frmAP.numCoeficiente = slueCoeficientes.EditValue
        frmAP.fecFechaInicio = dtFechaInicio.EditValue
        frmAP.fecFechaFin = dtFechaDevol.EditValue
        frmAP.sModo = CtlBarraMtoGestion1.ModoBarra
        frmAP.ShowDialog()
        frmAP.Dispose()



        'AQUI HAY QUE RECALCULAR TODAS LAS LINEAS POR SI EXISTE ALGUNA CONDICION ESPECIAL QUE NO ES PACK.
        If txtNumeroDoc.Text <> "" Then
            sNumero = txtNumeroDoc.Text
        Else
            sNumero = objFunciones.UsuarioNum
        End If

        sSql = "SELECT * FROM ConPedClientes WHERE strNumPedido='" & Replace(sNumero, "'", "''") & "'"
        ' All lines of the document are repriced, not only those the pack dialog added.
        RecalcularPrecios(sSql, "strNumPedido", "nIdConPedCliente", sNumero, "ConPedClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)
        MostrarDetalles()
    End Sub

    Private Sub cmdDescuentos_Click(sender As Object, e As EventArgs) Handles cmdDescuentos.Click
        'FORMULA DTO
        Dim nIdLinea As Integer
        Dim nId As Integer
        ' The focused line's article is looked up in Articulos; if bolSinDto is set, no formula
        ' dialog opens.
        Dim bSinDes As Boolean = objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", GridDetallesView.GetFocusedRowCellValue("strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
        If bSinDes = True Then
            objMsgBoxVoz.Show("Este Artículo NO Admite Descuentos", False, False, False, "", "")
        Else
            ' The focused row handle is saved so focus can be restored after the grid cells are
            ' changed.
            nIdLinea = GridDetallesView.FocusedRowHandle
            nId = GridDetallesView.GetFocusedRowCellValue("nIdConPedCliente")
            Dim frmFdto As New Auxiliares.frmFormulaDto
            frmFdto.ShowDialog()
            ' The formula text is stored in the database first; the grid's numDto and
            ' strFormulaDto are then updated from the dialog's fields.
            objFunciones.ExecuteSql("UPDATE ConPedClientes SET strFormulaDto='" & Replace(frmFdto.txtFormula.Text, "'", "''") & "' WHERE nIdConPedCliente=" & nId)
            GridDetallesView.SetRowCellValue(GridDetallesView.FocusedRowHandle, "numDto", frmFdto.txtDtoReal.EditValue)
            GridDetallesView.SetRowCellValue(GridDetallesView.FocusedRowHandle, "strFormulaDto", frmFdto.txtFormula.Text)
            ' The dialog is disposed only after its txtDtoReal and txtFormula values have been
            ' read.
            frmFdto.Dispose()
            GridDetallesView.FocusedRowHandle = nIdLinea

        End If
    End Sub

    ''' <summary>
    ''' Groups Single quantities and Boolean flags for a single article; nMinimoCompra pairs with
    ''' bMinCompra and nMinimoVenta with bMinVenta, while bNoAplicarCoef and bolNoAplicarCoef are
    ''' separate fields.
    ''' </summary>
    Private Structure struControlArt
        Public nStock As Single
        Public nBultosPalets As Single
        Public nMinimoCompra As Single
        Public bMinCompra As Boolean
        Public nMinimoVenta As Single
        Public bMinVenta As Boolean
        Public numUniCaja As Single
        Public numPeso As Single
        Public nPrecioReal As Single
        Public nDtoReal As Single
        Public bNoAplicarCoef As Boolean
        Public bCoeficientePorUno As Boolean
        Public bolNoAplicarCoef As Boolean
        Public bSinDto As Boolean
    End Structure

End Class
