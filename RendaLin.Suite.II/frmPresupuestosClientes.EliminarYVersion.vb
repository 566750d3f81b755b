' Deletes the customer quote shown on the form and records quote line versions. Eliminar stops if
' the user's settings forbid deletions, asks for confirmation when the quote is linked to an
' event, and stops with a message when BloqueoDeRegistro returns True. Once the user confirms, it
' logs a text snapshot of the grid lines, then deletes the availability, header, line, VAT summary
' and version rows and resets the form. If the user declines, it returns the form to query mode
' and releases the lock. AnotarVersion works out the next version number and copies the current
' lines under it.
Imports System.Deployment.Internal
Imports DevExpress.Spreadsheet
Imports Funciones
Imports DevExpress.XtraEditors

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub Eliminar()

        Dim bEliminar As Boolean
        Dim msgResul As MsgBoxResult

        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal = True Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Documentos")
            Exit Sub
        End If


        ' Only a nonzero event id triggers this extra question; any answer other than Yes leaves
        ' before the lock check.
        If txtIdEvento.EditValue <> 0 Then
            msgResul = objMsgBoxVoz.Show("Este Presupuesto está Vinculado a un Evento" &
                                       vbCrLf & "¿Desea Eliminarlo?" & vbCrLf & vbCrLf &
                                       "NOTA:" & vbCrLf &
                                       "Se Recalcularán los Beneficos del Evento", False, True)
            If msgResul <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If


        bEliminar = objBloqueos.BloqueoDeRegistro("PreClientes", txtNumeroDoc.Text)
        If bEliminar = True Then
            objMsgBoxVoz.Show("Presupuesto Bloqueado por el Usuario " & objFunciones.Usuario)
        Else
            CtlBarraMtoGestion1.ControlModo("ELIMINAR")
            nbModoBarra.Caption = "ELIMINAR"
            ControlInfoModo()


            ' Cleared before the confirmation question, so it stays False whichever answer
            ' follows.
            bCrearVersion = False


            Dim sResulMsgBox As MsgBoxResult
            sResulMsgBox = objMsgBoxVoz.Show("Desea Eliminar el Presupuesto?", False, True)
            If sResulMsgBox = vbYes Then
                If chkAlquiler.Checked = True Then
                    InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Presupuesto Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
                End If
                Dim dr As Integer
                Dim gv As Integer
                Dim strComposicion As String
                ' On an empty grid dr is -1 and the loop never runs, so the log holds only the
                ' header. A line with reference A1, description Mesa, quantity 2, price 10,
                ' discount 0 and amount 20 adds "   A1 Mesa" and then "Cantidad: 2     Precio :
                ' 10     % Dto: 0     Importe: 20".
                dr = gridDetallesView.RowCount - 1
                For gv = 0 To dr Step 1
                    strComposicion = strComposicion & "   " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(gv, "strReferencia")) & " " & objFunciones.QuitarNulo(gridDetallesView.GetRowCellValue(gv, "strDescripcion")) & vbCrLf &
                                        "Cantidad: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(gv, "numCantidad"))) &
                                        "     Precio :  " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(gv, "numPrecio"))) &
                                        "     % Dto: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(gv, "numDto"))) &
                                        "     Importe: " & CSng(objFunciones.QuitarNuloN(gridDetallesView.GetRowCellValue(gv, "numImporte"))) & vbCrLf

                Next
                ' The header is put in front only after the loop, so it appears once above every
                ' line.
                strComposicion = "Presupuesto Venta Nº: " & txtNumeroDoc.Text & " ELIMINADO" & vbCrLf & "COPOSICIÓN:" & vbCrLf & strComposicion
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc.Text, strComposicion)

                ' Availability is removed only when availability control is enabled and the quote
                ' is a rental.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then objDisponibilidad.EliminarDisponibilidad("Presupuesto", txtNumeroDoc.Text)

                objFunciones.Eliminar_Registro("PreClientes", "strNumPresupuesto", txtNumeroDoc.Text)
                objFunciones.Eliminar_Registro("ConPreClientes", "strNumPresupuesto", txtNumeroDoc.Text)
                ' The VAT summary is shared by document types, so rows are filtered by number and
                ' by type "Pre Ven".
                objFunciones.Eliminar_Registro("ResumenIva", "strNumDocumento", txtNumeroDoc.Text, "'", "strTipoDocumento", "Pre Ven")

                ' Single quotes are doubled so the number is a valid SQL string literal.
                objFunciones.ExecuteSql("DELETE FROM ConPreClientes_Versiones WHERE strNumPresupuesto='" & txtNumeroDoc.Text.Replace("'", "''") & "'")

                'Alquileres Avisos
                objAvisosAlquiler.PresupuestosConfirmados(txtNumeroDoc.Text, True)

                objFunciones.BorrarPantalla(Me)

                ' After clearing, the series and year get default values before linked data is
                ' reloaded.
                slueSerie.EditValue = "A"
                txtAño.EditValue = Year(Now)
                CargarDatosVinculados()

                CtlBarraMtoGestion1.ControlModo("CANCELAR")

                VisualizacionBotonesBarra("CANCELAR")
                nbModoBarra.Caption = "CONSULTAS"

                nbInfoPendientes.Visible = False

                txtNumero.Focus()
            Else
                BloquearControlesCONSULTA(False)
                BloquearDesbloquear(False)
                CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                nbModoBarra.Caption = "CONSULTAS"
                ControlInfoModo()

                ' Releasing the lock with the user's number lets the quote be edited or deleted
                ' later.
                objBloqueos.EliminaBloqueo("PreClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)

                EditarColumnas(False)

            End If
        End If


    End Sub

    Private Sub AnotarVersion()
        If txtVersion.Visible = True Then

            Dim dtDatos As DataTable
            Dim drDatos As DataRow
            ' MAX returns one row even when there are no versions, with a null that QuitarNuloN
            ' makes 0, so numbering starts at 1. If the maximum is 3, the new version is 4.
            dtDatos = objFunciones.LlenarDataTable("SELECT MAX(numVersion) AS nUlt FROM ConPreClientes_Versiones WHERE strNumPresupuesto='" & txtNumeroDoc.Text.Replace("'", "''") & "'")
            If dtDatos.Rows.Count > 0 Then
                drDatos = dtDatos.Rows.Item(0)

                If objFunciones.QuitarNuloN(drDatos.Item("nUlt")) > 0 Then
                    txtVersion.EditValue = drDatos.Item("nUlt") + 1
                Else
                    txtVersion.EditValue = 1
                End If

            End If

        End If
        ' The copy runs even when txtVersion is hidden, using whatever value the field already
        ' holds.
        CopiarLineaPresupuesto(txtNumeroDoc.Text, "ConPreClientes", "ConPreClientes_Versiones", CInt(txtVersion.EditValue))
    End Sub
End Class
