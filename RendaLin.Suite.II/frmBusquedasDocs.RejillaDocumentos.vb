' Lets the user browse, restyle and edit the list of sales or purchase documents (quotes, orders,
' delivery notes, invoices) shown in BandedGridView1. Two shared values steer every path: sTipoDoc
' names the document type and ssTipoComprasVentas picks the sales ("Ventas") or purchase side,
' while the grid's Tag holds the table used by the archive and sent flags. Edits to a few columns
' are written straight to the database with an UPDATE keyed by the row's document number.
' CargarDocumentos reloads the grid through one loader per side and type, and the filter
' checkboxes call it again. The new-document button closes the form with bNuevoDocumento set.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraSpreadsheet.Import.Xlsx
Imports DevExpress.XtraSpreadsheet.Model
Imports DevExpress.XtraNavBar
Imports System.Linq

Partial Public Class frmBusquedasDocs
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Writes certain cell edits to the database as soon as they happen, keyed by the document
    ''' number in the edited row. Only bolArchivado, bolEnviado, numOrdenAvisosAlq and strInfo are
    ''' written here; edits to any other column stay in the grid only.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        Dim sSQL As String
        Dim sDoc As String = Nothing

        ' Picks the column that holds the document number, for example "Pedidos" gives
        ' strNumPedido. It serves both as the WHERE column and as the grid field the key value is
        ' read from. Any other sTipoDoc leaves sDoc as Nothing.
        Select Case sTipoDoc
            Case "Presupuestos"
                sDoc = "strNumPresupuesto"
            Case "Pedidos"
                sDoc = "strNumPedido"
            Case "Albaranes"
                sDoc = "strNumAlbaran"
            Case "Facturas"
                sDoc = "strNumFactura"
        End Select

        ' The flag branches take the table name from BandedGridView1.Tag, so Tag must name the
        ' table that matches sTipoDoc and the current side. A checked box stores 1 and an
        ' unchecked one stores 0.
        If e.Column.FieldName = "bolArchivado" Then
            If e.Value = True Then
                sSQL = "UPDATE " & BandedGridView1.Tag & " SET bolArchivado=1 WHERE " & sDoc & "='" & BandedGridView1.GetRowCellValue(e.RowHandle, sDoc) & "'"
            Else
                sSQL = "UPDATE " & BandedGridView1.Tag & " SET bolArchivado=0 WHERE " & sDoc & "='" & BandedGridView1.GetRowCellValue(e.RowHandle, sDoc) & "'"
            End If

            objFunciones.ExecuteSql(sSQL)
            ' After the archive flag is stored, the selected rows are removed from the grid so the
            ' document leaves the current list. This acts on the selection, not on e.RowHandle.
            ' UpdateCurrentRow then commits the focused row.
            BandedGridView1.DeleteSelectedRows()
            BandedGridView1.UpdateCurrentRow()
        ElseIf e.Column.FieldName = "bolEnviado" Then
            ' Same pattern for the sent flag, except that the row stays in the list.
            If e.Value = True Then
                sSQL = "UPDATE " & BandedGridView1.Tag & " SET bolEnviado=1 WHERE " & sDoc & "='" & BandedGridView1.GetRowCellValue(e.RowHandle, sDoc) & "'"
            Else
                sSQL = "UPDATE " & BandedGridView1.Tag & " SET bolEnviado=0 WHERE " & sDoc & "='" & BandedGridView1.GetRowCellValue(e.RowHandle, sDoc) & "'"
            End If
            objFunciones.ExecuteSql(sSQL)
        ElseIf e.Column.FieldName = "numOrdenAvisosAlq" Then
            ' The alert order is stored only on the sales side and only for quotes, orders and
            ' delivery notes. For invoices, or on the purchase side, the edit is not saved here.
            If ssTipoComprasVentas = "Ventas" Then
                Select Case sTipoDoc
                    Case "Presupuestos"
                        ' The new value is read back from the row, passed through PuntosXComas
                        ' with False, and placed in the SQL without quotes because it is a number.
                        objFunciones.ExecuteSql("UPDATE PreClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), False) & " WHERE strNumPresupuesto='" & BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto") & "'")
                    Case "Pedidos"
                        objFunciones.ExecuteSql("UPDATE PedClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), False) & " WHERE strNumPedido='" & BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido") & "'")
                    Case "Albaranes"
                        objFunciones.ExecuteSql("UPDATE AlbClientes SET numOrdenAvisosAlq=" & objFunciones.PuntosXComas(BandedGridView1.GetRowCellValue(e.RowHandle, "numOrdenAvisosAlq"), False) & " WHERE strNumAlbaran='" & BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran") & "'")
                End Select
            End If
        ElseIf e.Column.FieldName = "strInfo" Then
            ' strInfo is saved for all four types on both sides. Sales use the *Clientes tables
            ' and purchases the matching *Proveedores tables. The text goes through
            ' CaracterNoValido and is then placed in single quotes.
            If ssTipoComprasVentas = "Ventas" Then
                Select Case sTipoDoc
                    Case "Presupuestos"
                        objFunciones.ExecuteSql("UPDATE PreClientes SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumPresupuesto='" & BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto") & "'")
                    Case "Pedidos"
                        objFunciones.ExecuteSql("UPDATE PedClientes SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumPedido='" & BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido") & "'")
                    Case "Albaranes"
                        objFunciones.ExecuteSql("UPDATE AlbClientes SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumAlbaran='" & BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran") & "'")
                    Case "Facturas"
                        objFunciones.ExecuteSql("UPDATE FacClientes SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumFactura='" & BandedGridView1.GetRowCellValue(e.RowHandle, "strNumFactura") & "'")

                End Select
            Else
                Select Case sTipoDoc
                    Case "Presupuestos"
                        objFunciones.ExecuteSql("UPDATE PreProveedores SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumPresupuesto='" & BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPresupuesto") & "'")
                    Case "Pedidos"
                        objFunciones.ExecuteSql("UPDATE PedProveedores SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumPedido='" & BandedGridView1.GetRowCellValue(e.RowHandle, "strNumPedido") & "'")
                    Case "Albaranes"
                        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumAlbaran='" & BandedGridView1.GetRowCellValue(e.RowHandle, "strNumAlbaran") & "'")
                    Case "Facturas"
                        objFunciones.ExecuteSql("UPDATE FacProveedores SET strInfo='" & objFunciones.CaracterNoValido(BandedGridView1.GetRowCellValue(e.RowHandle, "strInfo")) & "' WHERE strNumFactura='" & BandedGridView1.GetRowCellValue(e.RowHandle, "strNumFactura") & "'")
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets colors each time a cell is painted. Three separate rules run in order: pending amount,
    ''' status columns, then numeric columns. Because the numeric rule runs last, it can override
    ''' what the first rule set on ImpPend.
    ''' </summary>
    Private Sub BandedGridView1_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles BandedGridView1.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        View = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        '//COLOR DE FONDO Y DE LAS FILAS
        If e.Column.FieldName = "ImpPend" Then
            ' A nonzero pending amount gets a Gainsboro background on the Calmness palette and
            ' white elsewhere, always with black text. A zero or null amount keeps the skin's
            ' default colors.
            If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "ImpPend")) <> 0 Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Appearance.BackColor = Color.Gainsboro
                    e.Appearance.ForeColor = Color.Black
                Else
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.Black
                End If
            End If
        End If

        '// ESTADOS DE LOS DOCUMENTOS
        If e.Column.FieldName = "strEstado" Then
            ' Maps document status to colors. For example "Confirmado" gives gold with black text,
            ' and any text not listed, including an empty value, gives white with dim gray text.
            Dim sEstado = objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strEstado"))
            Select Case sEstado
                Case "Pendiente"
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Case "Confirmado"
                    e.Appearance.BackColor = Color.Gold
                    e.Appearance.ForeColor = Color.Black
                Case "Finalizado"
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                Case "Rechazado"
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                Case Else
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.DimGray
            End Select
        End If
        '// ESTADOS DE LOS CONTRATOS
        If e.Column.FieldName = "strEstadoContrato" Then
            ' Contract status uses the same four color pairs with different words. "Firmado /
            ' Recibido" is gold and "Enviado" is green.
            Dim sEstado = objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strEstadoContrato"))
            Select Case sEstado
                Case "Pendiente"
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Case "Firmado / Recibido"
                    e.Appearance.BackColor = Color.Gold
                    e.Appearance.ForeColor = Color.Black
                Case "Enviado"
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                Case "Rechazado"
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                Case Else
                    e.Appearance.BackColor = Color.White
                    e.Appearance.ForeColor = Color.DimGray
            End Select
        End If

        '//COLOR DE LOS CAMPOS NºS
        Select Case e.Column.ColumnType
            ' Only Single, Decimal and Int32 columns match this case; columns of other numeric
            ' types are left unchanged.
            Case System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal"), System.Type.GetType("System.Int32")
                If e.Column.ColumnType <> System.Type.GetType("System.String") Then
                    If Not IsDBNull((e.CellValue)) Then
                        ' A zero is hidden by painting its text in the cell's own background
                        ' color. For example, an Int32 cell holding 0 looks blank, and a zero
                        ' ImpPend cell takes whatever background the earlier rule left.
                        If e.CellValue = 0 Then
                            e.Appearance.ForeColor = e.Appearance.BackColor
                        End If
                        ' Negative numbers get red text. On the Sharpness palette the background
                        ' is also forced to white so the red stays readable.
                        If e.CellValue < 0 Then
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If
                        End If
                    End If
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Closes every expanded detail view when focus moves to another row object, so details opened
    ''' under an earlier row don't stay open.
    ''' </summary>
    Private Sub BandedGridView1_FocusedRowObjectChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowObjectChangedEventArgs) Handles BandedGridView1.FocusedRowObjectChanged
        BandedGridView1.CollapseAllDetails()
    End Sub

    ''' <summary>
    ''' Reloads the grid by calling one of eight loaders, chosen by side and document type, with the
    ''' wait form shown around the load. If sTipoDoc is unmatched, nothing is loaded but the wait
    ''' form still opens and closes. CerrarFrmEspere runs only if the loader returns normally.
    ''' </summary>
    Public Sub CargarDocumentos()
        AbrirFrmEspere()

        If ssTipoComprasVentas = "Ventas" Then
            Select Case sTipoDoc
                Case "Presupuestos"
                    PresupuestoV()
                Case "Pedidos"
                    PedidoV()
                Case "Albaranes"
                    AlbaranV()
                Case "Facturas"
                    FacturaV()
            End Select
        Else
            Select Case sTipoDoc
                Case "Presupuestos"
                    PresupuestoC()
                Case "Pedidos"
                    PedidoC()
                Case "Albaranes"
                    AlbaranC()
                Case "Facturas"
                    FacturaC()
            End Select
        End If

        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Each of the three filter checkboxes triggers a full reload, then focus goes back to the
    ''' search box.
    ''' </summary>
    Private Sub chkVinculos_CheckedChanged(sender As Object, e As EventArgs) Handles chkPendientes.CheckedChanged, chkVinculos.CheckedChanged, chkArchivados.CheckedChanged
        CargarDocumentos()
        scBuscar.Focus()
    End Sub

    Private Sub frmBuscarDocsNew_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Puts focus in the search box whenever the form is activated.
        scBuscar.Focus()
    End Sub

    ''' <summary>
    ''' Starts a new document only after the license check passes. For invoices, the user's
    ''' bNoAltasFacturas setting must also be off. The form then closes with bNuevoDocumento set to
    ''' True, and the wait form opened here is not closed in this method.
    ''' </summary>
    Private Sub nbNuevo_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbNuevo.ElementClick
        Dim bAutorizado = ControlLicencia()
        If bAutorizado = False Then Exit Sub

        If sTipoDoc = "Facturas" Then
            If objConfiguracion.struConfiUsuarios.bNoAltasFacturas Then
                objMsgBoxVoz.Show("No tiene Permisos para Crear FACTURAS", False, False, False, "", "")
                Exit Sub
            End If
        End If

        AbrirFrmEspere()

        bNuevoDocumento = True
        Me.Close()
    End Sub

End Class
