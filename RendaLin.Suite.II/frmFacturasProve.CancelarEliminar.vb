' Cancel and delete handling for the supplier invoice form. Cancelar leaves the current mode. For
' a new invoice it first undoes the stock and delivery-note effects of the draft lines and drops
' them, and every mode that gets past its case then resets the form to browsing. Eliminar runs a
' chain of guards, tests the record lock and asks for confirmation. It then reverses linked
' delivery notes and stock, writes an audit entry and deletes the invoice with its dependent rows.
' Both rely on AlmacenYDocsVinculados running while the invoice lines still exist, and on TextoSql
' to quote values placed into SQL text.
Imports System.Drawing.Printing.PrinterSettings
Imports Funciones
Imports RendaLin.Auxiliares

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Turns a cell value into text for a single-quoted SQL literal. Nothing or DBNull give an
    ''' empty string, and each single quote is doubled, so O'Neil becomes O''Neil and cannot end the
    ''' literal early.
    ''' </summary>
    Private Shared Function TextoSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return CStr(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Returns True only when the user refuses to drop the lines of a new invoice; every other path
    ''' that finishes returns False. In EDITAR mode it exits after a message, leaving the form and
    ''' the lock untouched.
    ''' </summary>
    Private Function Cancelar() As Boolean
        Cancelar = False
        Select Case CtlBarraMtoGestion1.ModoBarra
            Case "ALTAS"
                ' The confirmation is asked only when the draft has lines, so an empty new invoice
                ' is cancelled without asking.
                If GridDetallesView.RowCount > 0 Then
                    Dim Respuesta As Integer = objMsgBoxVoz.Show("la Factura se encuentra en MODO " _
                                        & CtlBarraMtoGestion1.ModoBarra _
                            & ", si Cancela se Perderán Todos los Registros del mismo." & vbCrLf _
                            & "¿Desea Continuar?", False, True, False, "", "")
                    If Respuesta = MsgBoxResult.No Then
                        Cancelar = True
                        Exit Function
                    End If
                End If
                ' Must run before the ConFacProveedores rows are deleted below, because it reads
                ' those rows to give the invoiced quantities back to the delivery-note lines.
                AlmacenYDocsVinculados()
                'liberar stock
                For i As Integer = 0 To GridDetallesView.RowCount - 1
                    Dim bCompraVenta As Boolean
                    ' Reads the article's bolCompraVenta flag by reference. Flagged articles have
                    ' their quantity moved out of the line's warehouse with
                    ' MoverAlmacenCompraVenta. Unflagged ones go through the serial-number branch
                    ' when bEanVencom is on.
                    bCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta",
                        "strReferencia",
                        GridDetallesView.GetRowCellValue(i, "strReferencia"), 1, 3, "")
                    If bCompraVenta Then
                        objFunciones.MoverAlmacenCompraVenta("SALIDA", objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strReferencia")), CInt(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCdAlmacen")))), CSng(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCantidad")))), 0)
                    End If
                    If bCompraVenta = False Then
                        If objConfiguracion.struConfiGeneral.bEanVencom = True Then
                            If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strNumSeries")) <> "" Then
                                Dim strSeries As String
                                strSeries = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strNumSeries"))
                                ' Serials are stored as one "#"-separated string. "S1#S2"
                                ' therefore gives two iterations: two Articulos_Ean rows are
                                ' deleted, and numStock and nDisponibleEans each drop by 2 in
                                ' total.
                                Dim MisSeries() As String = Split(strSeries, "#")
                                Dim Sql As String
                                For Cont As Integer = 0 To MisSeries.Count - 1
                                    objFunciones.ExecuteSql("DELETE FROM Articulos_Ean WHERE strReferencia='" & TextoSql(GridDetallesView.GetRowCellValue(i, "strReferencia")) & "' AND strNumSerieFabrica='" & TextoSql(MisSeries(Cont)) & "'")

                                    ' The table name is "Almacen" plus the line's numCdAlmacen.
                                    Sql = "UPDATE Almacen" & CInt(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCdAlmacen")))).ToString & " SET numStock=numStock-(1), nDisponibleEans=nDisponibleEans-(1)" _
                                           & " WHERE IdArticulo='" & TextoSql(GridDetallesView.GetRowCellValue(i, "strReferencia")) & "'"
                                    objFunciones.ExecuteSql(Sql)
                                Next
                            End If
                        End If
                    End If
                Next i
                ' While in ALTAS, the draft lines are stored under the user's number rather than a
                ' document number, matching the fallback in AlmacenYDocsVinculados.
                objFunciones.Eliminar_Registro("ConFacProveedores", "strNumFactura", CStr(objFunciones.UsuarioNum), "'", "", "")
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                objMsgBoxVoz.Show("la Factura se encuentra en MODO " _
                                  & CtlBarraMtoGestion1.ModoBarra _
                          & "" & vbCrLf _
                          & "No se puede Cancelar. Pulse F6 para Validar.", False, False, False, "", "")
                Exit Function
            ' Browsing-type modes only release this user's lock on the invoice before the common
            ' reset, and the change modes below only reset the toolbar.
            Case "CONSULTAS", "DUPLICAR", "CATEGORIZAR"
                objBloqueos.EliminaBloqueo("FacProveedores", CStr(txtNumeroDoc.Text), objFunciones.UsuarioNum)
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Case "CAMBIO SERIE", "CAMBIO CODIGO", "CAMBIO DIVISA"
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End Select

        ' Common reset, reached by every mode except EDITAR and a refused ALTAS. It releases the
        ' lock on the shown number, clears the form, reloads linked data and returns to series "A"
        ' and the current year.
        VisualizacionBotonesBarra("CANCELAR")
        nbModoBarra.Caption = "CONSULTAS"
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        objBloqueos.EliminaBloqueo("FacProveedores", CStr(txtNumeroDoc.Text), objFunciones.UsuarioNum)
        BorrarDatos()
        NavigationFrameDetalle.SelectedPageIndex = 0
        NavigationFramePie.SelectedPageIndex = 0
        NavigationAltasRef.SelectedPageIndex = 0

        ComprobarControlesObligados(True)
        objFunciones.BorrarPantalla(Me)

        CargarDatosVinculados()

        nbInfoPendientes.Visible = False
        GridDetalles.Enabled = True
        BloquearControlesCONSULTA(False)
        BloquearDesbloquear(False)
        txtAño.EditValue = Year(Now())
        EditarColumnas(False)
        CtlBarraMtoGestion1.aceVinculos.Visible = False
        CargarSeries("")
        slueSerie.EditValue = "A"

        chkAlquiler.Checked = False
        'Panel de Altas
        nbAltaCliPro.Visible = False
        cmdOcultarPanelAltas.Visible = False

        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False
        ' Shows the value read from the Contadores row whose NomTabla is "FACTURACOMPRAS" followed
        ' by the year. The column read is named after the chosen series, so series A reads column
        ' A of that year's row.
        lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "FACTURACOMPRAS" & CInt(txtAño.EditValue), 1, 0, ""))
        txtNumero.Focus()
    End Function

    ''' <summary>
    ''' Fills the series lookup from SeriesPro, optionally narrowed by sFiltro.
    ''' </summary>
    Private Sub CargarSeries(Optional ByVal sFiltro As String = "")
        objSlueGrid.CargarSeries("SeriesPro", slueViewSerie, slueSerie, sFiltro)
    End Sub

    ''' <summary>
    ''' Deletion stops at the first failed check, in this order: the user's configuration forbids
    ''' it, the user declines to unlink an event, a line has numServidas above zero, the invoice is
    ''' posted to accounts, or a receipted due date is no longer pending. Only after these checks is
    ''' the record lock tested.
    ''' </summary>
    Private Sub Eliminar()
        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Documentos", False, False, False, "", "")
            Exit Sub
        End If
        ' A nonzero txtIdEvento links the invoice to an event, and any answer but Yes stops here.
        If txtIdEvento.EditValue <> 0 Then
            Dim Botones As MsgBoxResult = objMsgBoxVoz.Show("Esta Factura está Vinculado a un Evento" & vbCrLf _
                & "¿Desea Eliminarlo?" & vbCrLf & vbCrLf _
                & "NOTA:" & vbCrLf _
                & "Se Recalculará el Evento", False, True, False, "", "")
            If Botones <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If
        '-------------_validacion stock_-------
        For i As Integer = 0 To GridDetallesView.RowCount - 1
            If CInt(GridDetallesView.GetRowCellValue(i, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Eliminar una Factura con Cantidades Facturadas.", False, False, False, "", "")
                Exit Sub
            End If

        Next
        If chkContabilizada.Checked = True Then
            objMsgBoxVoz.Show("No se puede Eliminar una Factura Contabilizada", False, False, False, "", "")
            Exit Sub
        End If
        VerVencimientos(False)
        If CtlVencimientosII1.GridVtosViewT.RowCount > 0 Then
            For i As Integer = 0 To CtlVencimientosII1.GridVtosViewT.RowCount - 1
                ' Due dates without a receipt number are ignored. One with a receipt number and
                ' bolPendiente False blocks deletion.
                If objFunciones.QuitarNulo(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(i, "strNumRecibo")) <> "" Then
                    If CBool(CtlVencimientosII1.GridVtosViewT.GetRowCellValue(i, "bolPendiente")) = False Then
                        objMsgBoxVoz.Show("No se puede Eliminar una Factura con Vencimentos Cobrados o Remesados", False, False, False, "", "")
                        Exit Sub
                    End If
                End If
            Next i
        End If

        Dim EstadoBloqueo As Boolean
        ' True means the invoice is locked, so nothing is changed. Otherwise the bar enters
        ' ELIMINAR mode before the final question.
        EstadoBloqueo = objBloqueos.BloqueoDeRegistro("FacProveedores", CStr(txtNumeroDoc.Text))
        If EstadoBloqueo = True Then
            objMsgBoxVoz.Show("Factura Bloqueada por el Usuario " & objFunciones.Usuario, False, False, False, "", "")
        Else
            CtlBarraMtoGestion1.ControlModo("ELIMINAR")
            nbModoBarra.Caption = "ELIMINAR"
            If objMsgBoxVoz.Show("Desea Eliminar la Factura?", False, True, False, "", "") = MsgBoxResult.Yes Then
                If chkAlquiler.Checked = True Then
                    ' A rental invoice gets a control line for the deletion, passed the current
                    ' bar mode, which is ELIMINAR at this point.
                    modCrearDocumentoAuto.InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Factura Compra", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
                End If
                'liberar stock

                AlmacenYDocsVinculados()

                ' detallemail collects one two-line entry per grid line for the audit record:
                ' reference and description, then quantity, cost, discount and amount. It is built
                ' from the grid while the lines are still shown.
                Dim detallemail As String
                For i As Integer = 0 To GridDetallesView.RowCount - 1
                    detallemail = detallemail & "   " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strReferencia")) & " " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strDescripcion")) & vbCrLf &
                        "Cantidad: " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCantidad"))) & "     Precio :  " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCoste"))) & "     % Dto: " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numDto"))) & "     Importe: " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numImporte"))) & vbCrLf
                    Dim bCompraVenta As Boolean
                    bCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta",
                        "strReferencia",
                        GridDetallesView.GetRowCellValue(i, "strReferencia"), 1, 3, "")
                    ' Stock of a bolCompraVenta article is moved out only for lines not taken from
                    ' a delivery note (nIdConAlbProve 0). Linked lines are handled by
                    ' AlmacenYDocsVinculados above.
                    If bCompraVenta Then
                        If objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "nIdConAlbProve")) = 0 Then
                            objFunciones.MoverAlmacenCompraVenta("SALIDA", objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strReferencia")), CInt(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCdAlmacen")))), CSng(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCantidad")))), 0)
                        End If
                    End If
                    If bCompraVenta = False Then
                        If objConfiguracion.struConfiGeneral.bEanVencom = True Then
                            If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strNumSeries")) <> "" Then
                                Dim strSeries As String
                                strSeries = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(i, "strNumSeries"))
                                Dim MisSeries() As String = Split(strSeries, "#")
                                Dim Sql As String

                                ' Each "#"-separated serial removes its Articulos_Ean row and
                                ' lowers numStock and nDisponibleEans by one in the line's
                                ' warehouse table.
                                For Cont As Integer = 0 To MisSeries.Count - 1
                                    objFunciones.ExecuteSql("DELETE FROM Articulos_Ean WHERE strReferencia='" & TextoSql(GridDetallesView.GetRowCellValue(i, "strReferencia")) & "' AND strNumSerieFabrica='" & TextoSql(MisSeries(Cont)) & "'")
                                    Sql = "UPDATE Almacen" & CInt(CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(i, "numCdAlmacen")))).ToString & " SET numStock=numStock-(1), nDisponibleEans=nDisponibleEans-(1)" _
                                           & " WHERE IdArticulo='" & TextoSql(GridDetallesView.GetRowCellValue(i, "strReferencia")) & "'"
                                    objFunciones.ExecuteSql(Sql)

                                Next
                            End If
                        End If
                    End If
                Next i
                ' The heading is put in front of the collected lines, so the audit text starts
                ' with the invoice number.
                detallemail = "Factura Compra Nº: " & txtNumeroDoc.Text & " ELIMINADO" & vbCrLf &
                    "COPOSICIÓN:" & vbCrLf &
                    detallemail

                ' The audit entry is written before any row is deleted.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "FACTURAS COMPRAS", txtNumeroDoc.Text, detallemail)
                ' Removes the header, lines, ResumenIva rows typed "Fac Com", due dates and
                ' XDiario entries for this number, then agenda reminders. For invoice F-10 the
                ' reminder delete compares LEFT(nIdDocumento, 5) with 'F-10·', so F-10·1 matches
                ' and F-100·1 does not.
                objFunciones.Eliminar_Registro("FacProveedores", "strNumFactura", txtNumeroDoc.Text, "'", "", "")
                objFunciones.Eliminar_Registro("ConFacProveedores", "strNumFactura", txtNumeroDoc.Text, "'", "", "")
                objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", txtNumeroDoc.Text, "'", "strTipoDocumento", "Fac Com")
                objFunciones.ExecuteSql("DELETE FROM VtosProveedores WHERE strNumFactura='" & TextoSql(txtNumeroDoc.Text) & "'")
                objFunciones.ExecuteSql("DELETE FROM XDiario WHERE sDOCUMENTO='" & TextoSql(txtNumeroDoc.Text) & "' AND TABLA='FacProveedores'")

                ' Agenda payment reminders are matched on their document id's prefix up to and
                ' including the "·", against the invoice number.
                objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='PAGO PENDIENTE' AND LEFT(nIdDocumento, " & Len(txtNumeroDoc.Text) + 1 & ")='" & TextoSql(txtNumeroDoc.Text) & "·'")

                ' CategoriasAyto_Hucha rows are removed only when the configured CifEmp is one of
                ' the two listed values.
                Select Case objConfiguracion.struConfiGeneral.CifEmp
                    Case "B03507647", "B54590831"
                        objFunciones.ExecuteSql("DELETE FROM CategoriasAyto_Hucha WHERE strNumFactura='" & TextoSql(txtNumeroDoc.Text) & "'")
                End Select

                ' After deletion the form goes back to browsing with series "A", the current year
                ' and linked data reloaded.
                objFunciones.BorrarPantalla(Me)
                slueSerie.EditValue = "A"
                txtAño.EditValue = Year(Now())
                CargarDatosVinculados()
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
                VisualizacionBotonesBarra("CANCELAR")
                nbModoBarra.Caption = "CONSULTAS"
                nbInfoPendientes.Visible = False
                txtNumero.Focus()
            Else
                ' Declining the final question restores browsing mode and column editing state and
                ' releases this user's lock on the invoice.
                BloquearControlesCONSULTA(False)
                BloquearDesbloquear(False)
                CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                nbModoBarra.Caption = "CONSULTAS"
                objBloqueos.EliminaBloqueo("FacProveedores", CStr(txtNumeroDoc.Text), objFunciones.UsuarioNum)
                EditarColumnas(False)
            End If
        End If
    End Sub

    Private Sub AlmacenYDocsVinculados()
        'entrada devolver valores al documento de des
        Dim Sql As String
        Dim NumDocDesti As String = ""
        Dim RsConfac As DataRow
        Dim dt As DataTable
        ' An invoice with no number yet has its lines stored under the user's number, so that
        ' number is used instead.
        If txtNumeroDoc.Text <> "" Then NumDocDesti = txtNumeroDoc.Text Else NumDocDesti = CStr(objFunciones.UsuarioNum)
        Sql = "SELECT * FROM ConFacProveedores WHERE strNumFactura='" & TextoSql(NumDocDesti) & "' AND nIdConAlbProve>0"
        dt = objFunciones.LlenarDataTable(Sql)
        If dt.Rows.Count > 0 Then
            RsConfac = dt.Rows(0)
            For Each RsConfac In dt.Rows
                ' The quantity goes through CSng and PuntosXComas before it is placed into the SQL
                ' text.
                Sql = "UPDATE ConAlbProveedores" _
                        & " Set numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(RsConfac("numCantidad")), False) & ")" _
                        & " WHERE strReferencia='" & TextoSql(objFunciones.QuitarNulo(RsConfac("strReferencia"))) & "'" _
                        & " AND nIdConAlbProve=" & CInt(RsConfac("nIdConAlbProve")) _
                        & " AND strNumAlbaran='" & TextoSql(objFunciones.QuitarNulo(RsConfac("sNumAlbaran"))) & "'"
                objFunciones.ExecuteSql(Sql)
            Next
        End If
    End Sub
End Class
