' Handles part of the customer delivery-note form: refreshing rental availability records,
' duplicating a note, adding packs, applying line discounts, capturing a signature and colouring
' the mode label. The two availability routines read detail lines, either from the grid or from
' ConAlbClientes, and pass each remaining quantity to objDisponibilidad.CrearDisponibilidad, which
' writes progress into lstProcesos. Several routines use txtNumeroDoc as the document key and fall
' back to objFunciones.UsuarioNum when it is empty. Most actions end with MostrarDetalles so the
' grid shows what was written to the database.
Imports DevExpress.XtraBars.Navigation

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub slueTransportista_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueTransportista.QueryCloseUp
        ' Copies the carrier name from the focused row of the lookup view into the shipping text
        ' box when the dropdown closes.
        txtEnvio.Text = slueViewTransportista.GetFocusedRowCellValue("strNombre")
    End Sub
    Private Sub ReconstruirDisponibilidadRejilla()
        Dim sConsulta As String
        With GridDetallesView
            ' Page 6 of the detail frame is where lstProcesos is shown, so the user sees progress
            ' messages while availability is rebuilt; page 0 is restored at the end.
            NavigationFrameDetalle.SelectedPageIndex = 6
            lstProcesos.Items.Clear()
            ' Lets the form repaint the page switch and the cleared list before the loop runs on
            ' the UI thread.
            Application.DoEvents()
            Dim sNumAlbaran As String
            ' An unsaved note has no number yet, so the user-specific number stands in as the
            ' document key.
            If txtNumeroDoc.Text <> "" Then
                sNumAlbaran = txtNumeroDoc.Text
            Else
                sNumAlbaran = modInicio.objFunciones.UsuarioNum
            End If
            For i As Integer = 0 To .RowCount - 1
                ' Lines whose reference is "." are skipped entirely.
                If modInicio.objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strReferencia")) <> "." Then
                    Dim lIdConAlbCliente As Long = CLng(modInicio.objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "nIdConAlbCliente")))
                    Dim sReferencia As String = modInicio.objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strReferencia"))
                    Dim sDescripcion As String = modInicio.objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strDescripcion"))
                    Dim fecFecha As Date = dtFechaInicio.EditValue
                    Dim fecFechaFin As Date = dtFechaDevol.EditValue
                    Dim numCdAlmacen As Integer = CInt(modInicio.objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCdAlmacen")))
                    Dim NumCantidad As Single = CSng(modInicio.objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCantidad")))
                    Dim numServida As Single = CSng(modInicio.objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numServidas")))
                    Dim sNumPedido As String = modInicio.objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "sNumPedido")) 'del pedido
                    Dim lIdConPedCliente As Long = CLng(modInicio.objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "nIdConPedCliente"))) 'del pedido
                    '************************************************************************************
                    If modInicio.objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And sReferencia <> "." And chkAlquiler.Checked = True Then
                        ' When EAN tracking is off, the returned-rental column replaces the served
                        ' quantity as the amount to subtract from the line quantity.
                        If modInicio.objConfiguracion.struConfiGeneral.UtilEan = False Then
                            numServida = CSng(modInicio.objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numDevAlq")))
                        End If
                        ' The linked order line is registered with the "CREAR" action before the
                        ' delivery-note line is processed.
                        sConsulta = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedCliente " _
                            & "FROM ConPedClientes WHERE strNumPedido = '" & Replace(sNumPedido, "'", "''") & "' AND nIdConPedCliente=" & lIdConPedCliente
                        Dim dTableP As DataTable = modInicio.objFunciones.LlenarDataTable(sConsulta)
                        Dim dRowP As DataRow
                        ' Only an exact single match is used; zero or duplicate order lines skip
                        ' the order step.
                        If dTableP.Rows.Count = 1 Then
                            dRowP = dTableP.Rows(0)
                            ' The order amount is ordered minus served, e.g. numCantidad 10 and
                            ' numServidas 4 pass 6.
                            modInicio.objDisponibilidad.CrearDisponibilidad("Pedido", dRowP("strNumPedido"), dRowP("strReferencia"), dRowP("nIdConPedCliente"), dRowP("numCdAlmacen"), dRowP("fecFechaInicio"), dRowP("fecFechaFin"), dRowP("numCantidad") - dRowP("numServidas"), "CREAR", lstProcesos)
                        End If
                        ' The note line is registered with "MODIFICAR" using the grid's dates and
                        ' warehouse, e.g. quantity 5 with 2 returned passes 3.
                        modInicio.objDisponibilidad.CrearDisponibilidad("Albarán", sNumAlbaran, sReferencia, lIdConAlbCliente, numCdAlmacen, fecFecha, fecFechaFin, NumCantidad - numServida, "MODIFICAR", lstProcesos)
                        ' The same order line is read again after the note call and registered a
                        ' second time with whatever numServidas the table holds at that moment.
                        sConsulta = "SELECT  strReferencia, numCantidad, numServidas, numCdAlmacen, fecFechaInicio, fecFechaFin, strNumPedido, nIdConPedCliente " _
                            & "FROM ConPedClientes WHERE strNumPedido = '" & Replace(sNumPedido, "'", "''") & "' AND nIdConPedCliente=" & lIdConPedCliente
                        dTableP = modInicio.objFunciones.LlenarDataTable(sConsulta)
                        If dTableP.Rows.Count = 1 Then
                            dRowP = dTableP.Rows(0)
                            modInicio.objDisponibilidad.CrearDisponibilidad("Pedido", dRowP("strNumPedido"), dRowP("strReferencia"), dRowP("nIdConPedCliente"), dRowP("numCdAlmacen"), dRowP("fecFechaInicio"), dRowP("fecFechaFin"), dRowP("numCantidad") - dRowP("numServidas"), "CREAR", lstProcesos)
                        End If
                    End If
                    '************************************************************************************
                End If
            Next
            NavigationFrameDetalle.SelectedPageIndex = 0
        End With
    End Sub


    Private Sub CtlBarraMtoGestion1_ClickComprobarDisponibilidad() Handles CtlBarraMtoGestion1.ClickComprobarDisponibilidad
        ComprobarFaltas()
    End Sub
    Private Sub ComprobarFaltas()
        ' Shows the wait form; it is closed at the end whether or not any line was found.
        modInicio.AbrirFrmEspere()
        ' Selects only this note's lines flagged sDispo = 'NO', excluding "." references.
        Dim sConsulta As String = "SELECT strReferencia, nIdConAlbCliente, numCdAlmacen, numCantidad, numServidas, fecFechaInicio, fecFechaFin " _
                & "FROM ConAlbClientes WHERE strReferencia<>'.' AND strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND sDispo ='NO' "
        Dim dTable As DataTable = modInicio.objFunciones.LlenarDataTable(sConsulta)
        Dim dRow As DataRow
        ' With no flagged lines nothing is recreated and the grid is not reloaded.
        If dTable.Rows.Count > 0 Then
            dRow = dTable.Rows(0)
            Dim FechaInicio, Contador As Date
            Dim fechaInicioTicks, fechaFinTicks, IncrementoTicks, Increments As Long
            Dim dtFechaInicioPlan, dtFechaFinPlan As Date
            For Each dRow In dTable.Rows
                ' Formatting to a date-only string and parsing it back drops the time part, so
                ' whole days are stepped.
                dtFechaInicioPlan = CDate(Format(dRow("fecFechaInicio"), "dd/MM/yyyy"))
                dtFechaFinPlan = CDate(Format(dRow("fecFechaFin"), "dd/MM/yyyy"))
                FechaInicio = dtFechaInicioPlan
                Contador = dtFechaFinPlan

                fechaInicioTicks = dtFechaInicioPlan.Ticks
                fechaFinTicks = dtFechaInicioPlan.AddDays(1).Ticks
                ' The step is the tick length of one day (864,000,000,000 ticks).
                IncrementoTicks = fechaFinTicks - fechaInicioTicks

                ' Loops once per day from start to end inclusive, e.g. the 1st to the 3rd gives
                ' three calls; each call passes the same row values and dates, and an end before
                ' the start gives none.
                For Increments = FechaInicio.Ticks To Contador.Ticks Step IncrementoTicks
                    modInicio.objDisponibilidad.CrearDisponibilidad("Albarán", txtNumeroDoc.Text, dRow("strReferencia"), dRow("nIdConAlbCliente"), dRow("numCdAlmacen"), dtFechaInicioPlan, dtFechaFinPlan, dRow("numCantidad") - dRow("numServidas"), "MODIFICAR", lstProcesos)
                Next
            Next
            ' Reloads the detail grid so the recreated availability is shown.
            MostrarDetalles()
        End If
        modInicio.CerrarFrmEspere()
    End Sub

    Private Sub nbFirma_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbFirma.ElementClick
        ' Hands the note number and document type to the signature window before opening it
        ' modally.
        MainWindow.sNumDocumento = txtNumeroDoc.Text
        MainWindow.sTipoDocumento = "Albarán Venta"
        MainWindow.ShowDialog()
        ' Only when digital signatures are enabled for the user is the stored signature image read
        ' back from AlbClientes and saved again with the picture's tooltip title.
        If modInicio.objConfiguracion.struConfiUsuarios.UsarFirmaDig Then
            picVerFirma.Image = modInicio.objFunciones.Vinculo("AlbClientes", "picFirma", "strNumAlbaran", txtNumeroDoc.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Imagen, "")
            modInicio.objFunciones.GuardarImagen("AlbClientes", "strNumAlbaran", "picFirma", 1, picVerFirma.Image, txtNumeroDoc.Text, picVerFirma.ToolTipTitle)
        End If
    End Sub
    Private Sub ControlInfoModo()
        ' Colours the disabled-state appearance of the mode label by its caption; any caption not
        ' listed keeps its current colours.
        Select Case nbModoBarra.Caption
            Case "CONSULTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
                nbModoBarra.AppearanceDisabled.ForeColor = Color.White
            Case "EDICIÓN", "CAMBIO SERIE", "CAMBIO EMPRESA", "DUPLICAR"
                nbModoBarra.AppearanceDisabled.BackColor = Color.Gold
                nbModoBarra.AppearanceDisabled.ForeColor = Color.Black
            Case "ALTAS"
                nbModoBarra.AppearanceDisabled.BackColor = Color.Red
                nbModoBarra.AppearanceDisabled.ForeColor = Color.White
            Case "ELIMINAR"
                nbModoBarra.AppearanceDisabled.BackColor = Color.Black
                nbModoBarra.AppearanceDisabled.ForeColor = Color.White
        End Select
    End Sub
    Private Sub nbDuplicarDoc_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbDuplicarDoc.ElementClick
        ' Users assigned to a specific client leave without any message.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Return
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite Duplicar un Albarán en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Cliente para Duplicar", False, False, False, "", "")
            Exit Sub
        End If
        Dim AnsData As MsgBoxResult
        AnsData = objMsgBoxVoz.Show("¿Desea Duplicar este Albarán?", False, True, False, "", "")
        ' Only a No answer stops; any other result carries on into duplication.
        If AnsData = vbNo Then
            Exit Sub
        End If
        AnsData = objMsgBoxVoz.Show("¿Desea Utilizar el Año Actual del Albarán?", False, True, False, "NOTA:", "Cuando se Active el MODO DUPLICAR, Antes de Validar puede Cambiar El Año, la Serie, Cliente, Forma de Pago, etc...")
        BloquearControlesCONSULTA(True)
        If AnsData = vbYes Then
            ' Yes takes four characters starting at the second character of the note number as the
            ' year; otherwise the current year is used.
            txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)
        Else
            txtAño.EditValue = Format(Now, "yyyy")
        End If
        ' Line moving is enabled before the lines are renumbered for the copy.
        bMoverLineasActivado = True
        RenumerarLineas(False)
        ' Keeps a description of the source note (number, customer name, date) before the form
        ' fields change.
        sCambiosAntiguos = txtNumeroDoc.Text & "  (" & slueNombre.Text & "   Fecha:  " & modInicio.objFunciones.QuitarNulo(dtFecha.EditValue) & ")"
        CtlBarraMtoGestion1.ControlModo("DUPLICAR")
        nbModoBarra.Caption = "DUPLICAR"
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        cmdFacturarDoc.Visible = False
        txtHora.Text = ""
        ' Number 0 is locked, navigation and invoicing are hidden, and the grid is disabled while
        ' in DUPLICAR mode.
        txtNumero.EditValue = 0
        txtNumero.Enabled = False
        GridDetalles.Enabled = False
        txtNumero.Focus()
    End Sub

    Private Sub nbClasi_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbClasi.ElementClick
        NavigationFrameDatos.SelectedPageIndex = 1
    End Sub

    Private Sub nbVolverDatos_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbVolverDatos.ElementClick
        NavigationFrameDatos.SelectedPageIndex = 0
    End Sub

    Private Sub cmdAddPack_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdAddPack.ElementClick
        Dim pnom As New frmAñadirPacks
        Dim sSQL, sNumDoc As String

        ' Same document key rule as the other routines: note number, or the user number for an
        ' unsaved note.
        If txtNumeroDoc.Text <> "" Then
            sNumDoc = txtNumeroDoc.Text
        Else
            sNumDoc = modInicio.objFunciones.UsuarioNum
        End If
        pnom.sTablaCon = "ConAlbClientes"
        pnom.sNombreCampoDoc = "strNumAlbaran"
        pnom.sIdLineaCon = "nIdConAlbCliente"
        pnom.sNumero = sNumDoc
        pnom.sRegimen = cboRegiIva.Text
        pnom.nAlma = slueAlmacen.EditValue
        pnom.bAlquiler = chkAlquiler.Checked
        ' Rental days count both ends, e.g. the 1st to the 5th gives 4 + 1 = 5; without two valid
        ' dates the count and the coefficient are 1.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            pnom.numDiasAlq = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
            slueCoeficientes.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
        Else
            pnom.numDiasAlq = 1
            slueCoeficientes.EditValue = 1
        End If
        pnom.numCoeficiente = slueCoeficientes.EditValue
        pnom.fecFechaInicio = dtFechaInicio.EditValue
        pnom.fecFechaFin = dtFechaDevol.EditValue
        pnom.sModo = CtlBarraMtoGestion1.ModoBarra
        pnom.ShowDialog()
        pnom.Dispose()
        ' The key is worked out again after the dialog closes, and every line of that document is
        ' repriced before the grid is reloaded.
        If txtNumeroDoc.Text <> "" Then
            sNumDoc = txtNumeroDoc.Text
        Else
            sNumDoc = modInicio.objFunciones.UsuarioNum
        End If
        sSQL = "SELECT * FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(sNumDoc, "'", "''") & "'"
        modCalculos.RecalcularPrecios(sSQL, "strNumAlbaran", "nIdConAlbCliente", sNumDoc, "ConAlbClientes", chkAlquiler.EditValue, "numPrecio", chkGastosGenerales.Checked)
        MostrarDetalles()
    End Sub

    Private Sub cmdDescuentos_Click(sender As Object, e As EventArgs) Handles cmdDescuentos.Click
        Dim lFicha As Integer
        ' Articles flagged as taking no discount stop here before the discount dialog opens.
        Dim bNoDto As Boolean = modInicio.objFunciones.Vinculo("Articulos", "bolSinDto", "strReferencia", GridDetallesView.GetFocusedRowCellValue("strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")
        If bNoDto = True Then
            objMsgBoxVoz.Show("Este Artículo NO Admite Descuentos", False, False, False, "", "")
            Exit Sub
        End If
        ' Remembers the focused row handle so focus can be restored after the cells are updated.
        lFicha = GridDetallesView.FocusedRowHandle
        Dim nIdLinea As Integer = GridDetallesView.GetFocusedRowCellValue("nIdConAlbCliente")
        Dim pDto As New Auxiliares.frmFormulaDto
        pDto.ShowDialog()
        ' The formula is written to the line after the dialog closes, with no check on how it was
        ' closed, then mirrored into the grid cells with the computed discount.
        modInicio.objFunciones.ExecuteSql("UPDATE ConAlbClientes SET strFormulaDto='" & Replace(pDto.txtFormula.Text, "'", "''") & "' WHERE nIdConAlbCliente=" & nIdLinea)
        GridDetallesView.SetRowCellValue(GridDetallesView.FocusedRowHandle, "numDto", pDto.txtDtoReal.EditValue)
        GridDetallesView.SetRowCellValue(GridDetallesView.FocusedRowHandle, "strFormulaDto", pDto.txtFormula.Text)
        pDto.Dispose()
        GridDetallesView.FocusedRowHandle = lFicha
    End Sub

    ''' <summary>
    ''' Groups per-article stock, packaging, minimum-purchase and minimum-sale amounts, price,
    ''' discount and control flags in one value type.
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
        Public bNoControlDispo As Boolean
        Public bSinDto As Boolean
    End Structure
End Class
