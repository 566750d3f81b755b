' Deletes the supplier delivery note shown on the form, after checking the user's permission, any
' event link and the record lock. Once the user confirms, it reverses the served quantities on
' linked purchase order lines and moves stock out for buy-and-sell articles. It then logs an
' incident listing the note's lines, updates rental availability and pending returns, deletes the
' header, detail and VAT summary rows, and resets the form. The linked-order steps must run before
' the detail rows are deleted, because they read those rows. If the user declines, the form
' returns to consultation mode and the lock entry is removed.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraReports.UI

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Eliminar()
        '/// Función que Elimina el Documento ///
        Dim bolBloqueo As Boolean
        Dim Respuesta As MsgBoxResult
        Dim mensajeMail As String = ""
        'comprobamos parametros de configuracion
        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Documentos", False, False, False, "", "")
            Exit Sub
        End If
        ' A non-zero event id means the note belongs to an event, so the user must confirm first,
        ' because the event will be recalculated. Declining exits before the lock is checked.
        If txtIdEvento.EditValue <> 0 Then
            Respuesta = objMsgBoxVoz.Show("Este Albarán está Vinculado a un Evento" & vbNewLine &
                                          "¿Desea Eliminarlo?" & vbNewLine & vbNewLine &
                                          "NOTA:" & vbNewLine &
                                          "Se Recalculará el Evento", False, True, False, "", "")
            If Respuesta <> MsgBoxResult.Yes Then Exit Sub
        End If
        ' A True result means another user holds the record, and the routine stops before entering
        ' delete mode.
        bolBloqueo = objBloqueos.BloqueoDeRegistro("AlbProveedores", txtNumeroDoc.Text)
        If bolBloqueo Then
            '// registro bloqueado
            objMsgBoxVoz.Show("Albarán Bloqueado por otro Usuario", False, False, False, "", "")
            Exit Sub
        End If
        CtlBarraMtoGestion1.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        Respuesta = objMsgBoxVoz.Show("Desea Eliminar el Albarán?", False, True, False, "", "")
        If Respuesta = MsgBoxResult.Yes Then
            ' The rental control line is recorded with the bar mode, which was set to "ELIMINAR"
            ' just above.
            If chkAlquiler.Checked = True Then InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Albarán Compra", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
            ' This must run while the ConAlbProveedores rows for this note still exist, because it
            ' reads them to adjust the purchase order lines.
            AlmacenYDocsVinculados()
            '=============================================================
            'MOVER STOCK A SU ORIGEN (Si gestionamos en CONTROL STOCK)
            '=============================================================
            Dim bLinea As Integer
            ' The loop reads the grid rows rather than the database. It builds the incident text
            ' and, for a row with quantity 5 in store 2, calls MoverAlmacenCompraVenta("SALIDA",
            ' reference, "2", "5", 0).
            For bLinea = 0 To GridDetallesView.RowCount - 1
                'preparamos el mail
                mensajeMail &= "   " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(bLinea, "strReferencia")) & " " & objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(bLinea, "strDescripcion")) & vbNewLine & "Cantidad: " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(bLinea, "numCantidad"))) & "     Precio :  " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(bLinea, "numCoste"))) & "     % Dto: " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(bLinea, "numDto"))) & "     Importe: " & CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(bLinea, "numImporte"))) & vbNewLine
                Dim hReferenciaSPS As Boolean
                ' Only articles whose bolCompraVenta flag is set in Articulos have their stock
                ' moved.
                hReferenciaSPS = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", GridDetallesView.GetRowCellValue(bLinea, "strReferencia"), Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Booleano, "")
                If hReferenciaSPS Then
                    objFunciones.MoverAlmacenCompraVenta("SALIDA", objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(bLinea, "strReferencia")), CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(bLinea, "numCdAlmacen"))), CStr(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(bLinea, "numCantidad"))), 0)
                End If
            Next
            ' The heading is added after the loop so that it comes before the list of lines in the
            ' logged text.
            mensajeMail = "Albarán CompraNº: " & txtNumeroDoc.Text & " ELIMINADO" & vbNewLine & "COPOSICIÓN:" & vbNewLine & mensajeMail
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc.Text, mensajeMail)
            ' Availability is removed only when the general configuration enables availability
            ' control and the note is a rental.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then objDisponibilidad.EliminarDisponibilidad("AlbaránProve", txtNumeroDoc.Text)
            '//Comprobamos si proviene de un PEDIDO para borrar los vinculos en el Detalle
            Dim hPedido As String
            ' The extra condition skips detail rows with an empty order number, so an empty result
            ' means the note came from no order.
            hPedido = objFunciones.Vinculo("ConAlbProveedores", "sNumPedido", "strNumAlbaran", txtNumeroDoc.Text, Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Cadena, " AND sNumPedido<>''")
            If hPedido <> "" Then
                'Insertamos en ArticulosAlquiler que han sido devueltos
                InsertarLineaControlAlquiler(hPedido, "Pedido Compra", objFunciones.Usuario, "PRESUPUESTO PEDIDO")
                If chkAlquiler.Checked = True Then
                    'Modificamos Pend Devol
                    objAvisosAlquiler.SalidasPendientesProve(hPedido, False)
                End If
            End If
            ' Header, detail and VAT summary rows are deleted in turn. The VAT summary is further
            ' limited to the "Alb Com" document type.
            objFunciones.Eliminar_Registro("AlbProveedores", "strNumAlbaran", txtNumeroDoc.Text, "'", "", "")
            objFunciones.Eliminar_Registro("ConAlbProveedores", "strNumAlbaran", txtNumeroDoc.Text, "'", "", "")
            objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", txtNumeroDoc.Text, "'", "strTipoDocumento", "Alb Com")
            'Modificamos Pend Devol
            objAvisosAlquiler.DevolPendientesProve(txtNumeroDoc.Text, True)
            'Borramos Campos y Detalles
            objFunciones.BorrarPantalla(Me)
            ' After the screen is cleared, the series and year go back to "A" and the current
            ' year.
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
            'Cargamos todos los datos Vinculados
            CargarDatosVinculados()
            'Desbloqueamos Fichero
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            VisualizacionBotonesBarra("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbInfoPendientes.Visible = False
            txtNumero.Focus()
        Else
            ' The cancel path restores consultation mode and removes the lock entry under this
            ' user's number.
            BloquearControlesCONSULTA(False)
            BloquearDesbloquear(False)
            CtlBarraMtoGestion1.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            objBloqueos.EliminaBloqueo("AlbProveedores", txtNumeroDoc.Text, objFunciones.UsuarioNum)
            '// Bloquea los Campos del Detalle
            EditarColumnas(False)
        End If
    End Sub

    Private Sub AlmacenYDocsVinculados()
        Dim strConsulta As String
        Dim tablaLocal As DataTable
        Dim rowLocal As DataRow
        Dim strNumDocInterno As String
        ' With no document number on the form, the lookup key falls back to the user's number.
        If txtNumeroDoc.Text <> "" Then
            strNumDocInterno = txtNumeroDoc.Text
        Else
            strNumDocInterno = objFunciones.UsuarioNum
        End If
        '/// Ajuste de Servidas en ConPedProveedores ///
        strConsulta = "Select * FROM ConAlbProveedores WHERE strNumAlbaran='" & Replace(strNumDocInterno, "'", "''") & "' AND nIdConPedProve>0"
        tablaLocal = objFunciones.LlenarDataTable(strConsulta)
        If tablaLocal.Rows.Count > 0 Then
            rowLocal = tablaLocal.Rows(0)
            '///Actualizamos numServidas en ConPedProve
            For Each rowLocal In tablaLocal.Rows
                ' Single quotes in the text values are doubled, and the quantity is formatted
                ' through PuntosXComas before it goes into the SQL.
                strConsulta = "UPDATE ConPedProveedores Set numServidas=numServidas-(" & objFunciones.PuntosXComas(CType(rowLocal("numCantidad"), Single), False) & ") WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(rowLocal("strReferencia")), "'", "''") & "' AND nIdConPedProve=" & CInt(rowLocal("nIdConPedProve")) & " AND strNumPedido='" & Replace(objFunciones.QuitarNulo(rowLocal("sNumPedido")), "'", "''") & "'"
                objFunciones.ExecuteSql(strConsulta)
            Next
        End If
    End Sub

End Class
