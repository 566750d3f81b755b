' Deletes a customer order, its lines, VAT summary and EAN load orders, after a series of guards:
' user permission, confirmation for event-linked orders, no started EAN load order, and no record
' lock. Eliminar runs the guards, asks for final confirmation, then calls AlmacenYDocsVinculados
' to return served quantities to linked quotes. That call must come before the ConPedClientes rows
' are deleted, because it reads those rows. It also logs an incident with the order's contents and
' resets the form. On refusal it returns the form to query mode and releases the lock.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Repository

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Eliminar()

        'Accion para Eliminar Pedido, Líneas y Control de los cambios realizados (Incidencia-Observación) que se han realizado
        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Pedidos", False, False, False, "", "")
            Exit Sub
        Else
            ' A nonzero event id means the order belongs to an event, so the user must explicitly
            ' answer Yes to continue.
            If txtIdEvento.EditValue <> 0 Then
                Dim EsBoton As Microsoft.VisualBasic.MsgBoxResult
                EsBoton = objMsgBoxVoz.Show("Este Pedido está Vinculado a un Evento" + vbCrLf + "¿Desea Eliminarlo?" + vbCrLf + vbCrLf + "NOTA:" + vbCrLf + "Se Recalculará el Evento", False, True, False, "", "")
                If EsBoton <> MsgBoxResult.Yes Then Exit Sub
            End If

            ' Load-order checks apply only under the EAN setting and only when the order is tied
            ' to a load order rather than "Independiente".
            If objConfiguracion.struConfiGeneral.UtilEan = True Then
                'Si Esta utilizando la Configuracion EAN, NO se podrá Eliminar Pedidos que tengan Num Leidos Num Salidas y Num Devueltas
                If cboOrdenCarga.Text <> "Independiente" Then
                    Dim SQL As String = "SELECT * FROM OrdenesCargaEAN WHERE strNumPedido = '" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                    Dim dtPedidos As DataTable = objFunciones.LlenarDataTable(SQL)
                    Dim drPedidos As DataRow
                    If dtPedidos.Rows.Count > 0 Then
                        drPedidos = dtPedidos.Rows(0)
                        For Each drPedidos In dtPedidos.Rows
                            ' Any row with a nonzero read, shipped or returned count blocks
                            ' deletion. For example, a row with numLeidos = 3 stops it, even if
                            ' every other row is all zeros.
                            If objFunciones.QuitarNuloN(drPedidos("numLeidos")) = 0 And _
                               objFunciones.QuitarNuloN(drPedidos("numSalidas")) = 0 And _
                               objFunciones.QuitarNuloN(drPedidos("numDevueltas")) = 0 Then
                            Else
                                objMsgBoxVoz.Show("No se puede Eliminar un Pedido con Orden de Carga Iniciada.", False, False, False, "", "")
                                Exit Sub
                            End If
                        Next
                    End If
                End If
            End If

            ' If the lock check returns True, the order is held elsewhere and nothing is deleted.
            Dim Bloqueo As Boolean = objBloqueos.BloqueoDeRegistro("PedClientes", txtNumeroDoc.Text)
            If Bloqueo = True Then
                objMsgBoxVoz.Show("Pedido Bloqueado por el Usuario " + objFunciones.Usuario, False, False, False, "", "")
                Exit Sub
            End If
            ' The bar switches to delete mode before the final question, so the cancel branch must
            ' restore query mode.
            CtlBarraMtoGestion1.ControlModo("ELIMINAR")
            nbModoBarra.Caption = "ELIMINAR"

            Dim EsBoton2 As Microsoft.VisualBasic.MsgBoxResult
            EsBoton2 = objMsgBoxVoz.Show("Desea Eliminar el Pedido?", False, True, False, "", "")
            If EsBoton2 = Microsoft.VisualBasic.MsgBoxResult.Yes Then

                If chkAlquiler.Checked Then
                    InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Pedido Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
                End If

                ' Reverses quote served quantities while the order lines still exist in
                ' ConPedClientes.
                Call AlmacenYDocsVinculados()
                Dim indice As Integer = 0
                Dim Composicion As String
                ' Builds the incident text from the visible grid rows. Composicion starts
                ' unassigned, and VB concatenation treats it as empty. An empty grid leaves only
                ' the header added below.
                For indice = 0 To GridDetallesView.RowCount - 1
                    ' Values pass through Single before CStr, so decimals are written with the
                    ' current culture's separator.
                    Composicion = Composicion + "   " + objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(indice, "strReferencia")) + " " _
                                        + objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(indice, "strDescripcion")) + vbCrLf _
                                        + "Cantidad: " + CStr(CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(indice, "numCantidad")))) + "     " _
                                        + "Precio :  " + CStr(CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(indice, "numPrecio")))) + "     " _
                                        + "% Dto: " + CStr(CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(indice, "numDto")))) + "     " _
                                        + "Importe: " + CStr(CSng(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(indice, "numImporte")))) _
                                        + vbCrLf
                Next indice
                Composicion = "Pedido Venta Nº: " + txtNumeroDoc.Text + " ELIMINADO" + vbCrLf + "COPOSICIÓN:" + vbCrLf + Composicion
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PEDIDOS VENTAS", txtNumeroDoc.Text, Composicion)

                ' Availability entries are removed only when availability control is enabled and
                ' the order is a rental.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
                    objDisponibilidad.EliminarDisponibilidad("Pedido", txtNumeroDoc.Text)
                End If
                objFunciones.Eliminar_Registro("PedClientes", "strNumPedido", txtNumeroDoc.Text, "'", "", "")
                objFunciones.Eliminar_Registro("ConPedClientes", "strNumPedido", txtNumeroDoc.Text, "'", "", "")
                ' VAT summary rows are filtered by both document number and document type "Ped
                ' Ven", so other document types sharing the number survive.
                objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", txtNumeroDoc.Text, "'", "strTipoDocumento", "Ped Ven")
                If objConfiguracion.struConfiGeneral.UtilEan = True Then
                    objFunciones.ExecuteSql("DELETE FROM OrdenesCargaEAN WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                End If
                objAvisosAlquiler.PedidosClientes(txtNumeroDoc.Text, True)
                ' After the screen is cleared, series and year are reset to defaults ("A" and the
                ' current year) so a new number can be entered.
                objFunciones.BorrarPantalla(Me)
                slueSerie.EditValue = "A"
                txtAño.EditValue = Year(Now)
                Call CargarDatosVinculados()
                CtlBarraMtoGestion1.ControlModo("CANCELAR")
                VisualizacionBotonesBarra("CANCELAR")
                nbModoBarra.Caption = "CONSULTAS"
                nbInfoPendientes.Visible = False
                txtNumero.Focus()
                Exit Sub
            Else
                ' Cancel path: unlocks the form and returns to query mode. It also releases the
                ' lock taken by the check above, using the user number.
                BloquearControlesCONSULTA(False)
                BloquearDesbloquear(False)
                CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                nbModoBarra.Caption = "CONSULTAS"
                objBloqueos.EliminaBloqueo("PedClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
                EditarColumnas(False)
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' For every order line linked to a quote line (nIdConPreCliente &gt; 0), subtracts that line's
    ''' quantity from numServidas on the matching quote line. The match uses reference, line id and
    ''' quote number.
    ''' </summary>
    Private Sub AlmacenYDocsVinculados()
        Dim SQL As String
        Dim NumDoc As String


        ' With no order number, the user number is used as the key instead.
        If txtNumeroDoc.Text = "" Then NumDoc = objFunciones.UsuarioNum Else NumDoc = txtNumeroDoc.Text

        SQL = "Select * FROM ConPedClientes " + _
               "WHERE strNumPedido='" + Replace(NumDoc, "'", "''") + "' AND nIdConPreCliente>0"
        Dim dtPresupuestos As DataTable = objFunciones.LlenarDataTable(SQL)
        Dim drPresupuestos As DataRow
        If dtPresupuestos.Rows.Count > 0 Then
            drPresupuestos = dtPresupuestos.Rows(0)
            For Each drPresupuestos In dtPresupuestos.Rows
                SQL = "UPDATE ConPreClientes " + _
                      "Set numServidas=numServidas-(" + objFunciones.PuntosXComas(CType(drPresupuestos("numCantidad"), Single), False) + ") " + _
                      "WHERE strReferencia='" + Replace(objFunciones.QuitarNulo(drPresupuestos("strReferencia")), "'", "''") + "'" + _
                      " AND nIdConPreCliente=" + CStr(CType(drPresupuestos("nIdConPreCliente"), Integer)) + _
                      " AND strNumPresupuesto='" + Replace(objFunciones.QuitarNulo(drPresupuestos("sNumPresupuesto")), "'", "''") + "'"
                objFunciones.ExecuteSql(SQL)
            Next
        End If
    End Sub

End Class
