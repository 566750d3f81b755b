Imports DevExpress.Charts.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports System.Data.SqlClient
Imports DevExpress.Printing.ExportHelpers
Imports Funciones
Imports Auxiliares
Imports Informes

Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the rental-only columns and actions when True. The EAN grid's description column
    ''' always takes the opposite state, so it is visible only in the buy-and-sell view.
    ''' </summary>
    Private Sub ColumnasVisibles(ByVal bVisible As Boolean)
        grdArtiView.Columns("imgImpresionRec").Visible = bVisible
        grdArtiView.Columns("numAlquiladasVen").Visible = bVisible
        grdArtiView.Columns("nDisponibleEans").Visible = bVisible

        grdArtiView.Columns("nReparaciones").Visible = bVisible
        grdArtiView.Columns("numEnRevision").Visible = bVisible
        grdArtiView.Columns("numValorInven").Visible = bVisible

        If bVisible = True Then
            grdEanView.Columns("strDescripcion").Visible = False
        Else
            grdEanView.Columns("strDescripcion").Visible = True
        End If

        aceCrear.Visible = bVisible
        aceDisponibilidad.Visible = bVisible
        aceImprimir.Visible = bVisible
        aceAgrupaciones.Visible = bVisible
        aceControlInven.Visible = bVisible
        aceRecalcular.Visible = bVisible

        PanelInfo.Visible = bVisible
    End Sub

    Private Sub grdReparView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdReparView.RowCellStyle
        Dim View As GridView = TryCast(sender, GridView)
        ' Only rows whose status is exactly "Pendiente" get red text on white. A null status
        ' becomes an empty string and keeps the default look.
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strEstado")) = "Pendiente" Then
            e.Appearance.BackColor = Color.White
            e.Appearance.ForeColor = Color.Red
            e.Appearance.FontStyleDelta = FontStyle.Regular
        End If
    End Sub

    Private Sub cmdRefrescar_Click(sender As Object, e As EventArgs) Handles cmdRefrescar.Click
        Revisiones()
    End Sub

    Private Sub Revisiones()
        Dim ds As New DataSet
        Dim vDatos As New DiseñoGrid
        Dim sCondi As String = ""

        ' A zero day count falls back to a 15-day window.
        If txtDias.EditValue = 0 Then
            txtDias.EditValue = 15
        End If

        ' Both bounds are cut to whole days, so the list covers items due from today up to today
        ' plus N days. For example, 15 gives the next 15 days, both ends included. Val returns 0
        ' for text with no leading number, which narrows the window to today only.
        Dim sSQL As String = "Select DISTINCT fecFechaRevision, numID, strDescripcion, strReferencia, strNumSerie, strCodFamilia, " +
                                 "strCodSubFamilia, strEan, sTagRfid, strNumSerieFabrica " +
                             "FROM Articulos_Ean " +
                             "WHERE (fecFechaRevision >= CONVERT(Date, GETDATE())) And (fecFechaRevision <= CONVERT(Date, DATEADD(dd, " & CInt(Val(Convert.ToString(txtDias.EditValue))) & ", GETDATE())))"

        vDatos.sDatosGridView = {
            {"id", "numID", "50", "Entero"},
            {" ", "imgToolTip", "25", "Object"},
            {"Próxima Revisión", "fecFechaRevision", "90", "Fecha"},
            {"Referencia", "strReferencia", "100", "Texto"},
            {"Descripción", "strDescripcion", "300", "Memo"},
            {"EAN", "strEan", "120", "Texto"},
            {"TAG RFID", "sTagRfid", "120", "Texto"},
            {"Nº de Serie Interno", "strNumSerie", "150", "Texto"},
            {"Nº de Serie Fabricante", "strNumSerieFabrica", "150", "Texto"}
            }

        Dim dt = objDesignerGridBand.CrearColumnasGrid(GridAvisos, GridAvisosView, "Códigos de Barras Pendientes de Revisión",
                                                            vDatos.sDatosGridView, "Códigos de Barras Pendientes de Revisión",
                                                            "Articulos_Ean",
                                                            sSQL, False, False, False, False, False, Nothing)
        GridAvisos.DataSource = dt

        GridAvisosView.OptionsView.ShowBands = False
        GridAvisosView.Columns("numID").Visible = False

        GridAvisos.Visible = True

        ' The RFID column stays in the layout but is hidden when RFID tags are not in use.
        If bTagsRfid = False Then GridAvisosView.Columns("sTagRfid").Visible = False
    End Sub

    Private Sub aceBuscar_Click(sender As Object, e As EventArgs) Handles aceActualizar.Click
        AbrirFrmEspere()

        ' The page index picks the data to reload: 0 is barcodes, 1 is the listing and 2 is
        ' revisions.
        Select Case TabPane.SelectedPageIndex
            Case 0 'EAN
                Select Case rgOpciones.SelectedIndex
                    Case 0 'TODOS
                        chkCompraVenta.Checked = False
                        chkSoloRefConfirmCant.Checked = False
                        CargarEanReferencia(False)
                        ColumnasVisibles(True)
                        ' The sale-barcode flag column is shown for "all" and hidden for "confirm
                        ' quantity only". The buy-and-sell option leaves it as it is.
                        grdEanView.Columns("bEanVenta").Visible = True

                    Case 1 'SOLO CONFIRMAR CANTIDAD
                        chkSoloRefConfirmCant.Checked = True
                        chkCompraVenta.Checked = False
                        CargarEanReferencia(False)
                        ColumnasVisibles(True)
                        grdEanView.Columns("bEanVenta").Visible = False

                    Case 2 'COMPRA-VENTA
                        chkSoloRefConfirmCant.Checked = False
                        chkCompraVenta.Checked = True
                        CargarEanReferencia(True)
                        ColumnasVisibles(False)

                End Select

            Case 1 'LISTADO
                CargarListadoEan()

            Case 2 'REVISIONES
                Revisiones()

        End Select

        CerrarFrmEspere()
    End Sub

    Private Sub slueFormatos_Popup(sender As Object, e As EventArgs) Handles slueFormatos.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Public Sub grdEanView_PopupMenuShowing(sender As Object, e As PopupMenuShowingEventArgs)
        If e.HitInfo.HitTest = GridHitTest.Row Then
            e.Allow = False     ' do not show a default grid view menu
            ' Only clicks on a row replace the grid menu with PopupMenu1. Clicks elsewhere keep
            ' the default menu.
            PopupMenu1.ShowPopup(grdEan.PointToScreen(e.Point))
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Every value used below is read from the focused row of the grid's second view.
        Dim View As GridView = TryCast(grdEan.Views(1), GridView)
        ' With no label format chosen, nothing is printed. The print section is opened and the
        ' format lookup is dropped down instead.
        If slueFormatos.Text = "" Then
            aceImprimir.Expanded = True
            objMsgBoxVoz.Show("Seleccione un Formato de Etiquetas", False, False, False, "", "")
            If AccordionControl1.Visible = False Then AccordionControl1.Visible = True
            AccordionControl1.OptionsMinimizing.State = DevExpress.XtraBars.Navigation.AccordionControlState.Normal
            ' Lets pending layout and paint messages run before the lookup popup opens.
            Application.DoEvents()
            slueFormatos.ShowPopup()
        Else
            ' The user's configured label printer is made the default before MuestraFormatos runs.
            SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strEtiqueta)
            ' Labels are filtered by barcode only. Single quotes are doubled so that the value
            ' stays inside the SQL literal.
            objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas", " WHERE Articulos_Ean.strEan='" & Replace(Convert.ToString(View.GetRowCellValue(View.FocusedRowHandle, "strEan")), "'", "''") & "'", chkVistaPrevia.Checked, "")
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Dim View As GridView = TryCast(grdEan.Views(1), GridView)

        ' Articles flagged for quantity confirmation skip the per-barcode checks. For them only
        ' the available-unit count of the warehouse is checked.
        Dim bCantConfir As Boolean = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia",
                                                      View.GetFocusedRowCellValue("strReferencia"), 1, 3, "")

        Dim sRespuesta As Byte
        If bCantConfir = False Then

            ' The checks run in order and stop at the first one that fails: rented, in the loss
            ' agenda, already in repair, or already holding a pending repair order.
            If objFunciones.QuitarNuloN(View.GetRowCellValue(View.FocusedRowHandle, "numCantidad")) <> 0 Then
                objMsgBoxVoz.Show("Este Código de Barras está Alquilado" + vbCrLf +
                                  "No se puede Enviar al S.A.T.", False, False, False, "", "")
                Exit Sub
            End If

            If objFunciones.QuitarNuloN(View.GetRowCellValue(View.FocusedRowHandle, "nAgendaPend")) <> 0 Then
                objMsgBoxVoz.Show("Este Código de Barras se Encuentra en la Agenda de Pérdidas" +
                                  vbCrLf + "No se puede Enviar al S.A.T.", False, False, False, "", "")
                Exit Sub
            End If

            If objFunciones.QuitarNuloN(View.GetRowCellValue(View.FocusedRowHandle, "nReparaciones")) <> 0 Then
                objMsgBoxVoz.Show("Este Código de Barras se Encuentra en el S.A.T.", False, False, False, "", "")
                Exit Sub
            End If

            'comprobar que no haya orden de reparacion con este ean
            Dim sConsulta As String = "SELECT strReferencia, strEan, strNumOrden " +
                                   "FROM OrdenReparacion " +
                                   "WHERE strReferencia = '" & Replace(Convert.ToString(View.GetFocusedRowCellValue("strReferencia")), "'", "''") &
                                   "' AND strEan = '" & Replace(Convert.ToString(View.GetFocusedRowCellValue("strEan")), "'", "''") & "' AND strEstado='Pendiente'"

            ' Any pending order for this reference and barcode blocks a new one. Only the first
            ' order number found is shown.
            Dim dt As DataTable = objFunciones.LlenarDataTable(sConsulta)
            If dt.Rows.Count > 0 Then
                Dim dr As DataRow = dt.Rows(0)
                objMsgBoxVoz.Show("Ya existe una Orden de Reparación para este Código de Barras" + vbCrLf + vbCrLf +
                                  "Orden de Reparación Nº " & dr("strNumOrden"), False, False, False, "", "")
                Exit Sub
            End If
        Else
            ' The table name is built from the selected warehouse code. For example, warehouse 3
            ' gives table Almacen3.
            Dim nCant As Single = objFunciones.Vinculo("Almacen" & slueAlmacen.EditValue, "nDisponibleEans", "IdArticulo",
                                                      View.GetRowCellValue(View.FocusedRowHandle, "strReferencia"), 1, 0, "")
            ' Zero or negative availability blocks the repair.
            If nCant <= 0 Then
                objMsgBoxVoz.Show("No se Encuentran Unidades Disponibles para Enviar al S.A.T.",
                                  False, False, False, "", "")
                Exit Sub
            End If
        End If

        sRespuesta = objMsgBoxVoz.Show("¿Desea Generar una Orden de Reparación?", False, True, False, "", "")
        ' Only an explicit No cancels. Any other answer goes on to create the order.
        If sRespuesta = MsgBoxResult.No Then Exit Sub

        'nuevo contador
        Dim sNumOrdenRepara As String = objFunciones.Contador("ORDENREPARACION" + Year(Now).ToString, "A")
        sNumOrdenRepara = objFunciones.ComponerNumeroDoc("A", Year(Now), sNumOrdenRepara)

        'Crear Orden de reparacion con datos del articulo
        Dim sCampos, sSQL As String
        sCampos = "strNumOrden"
        sSQL = "'" + sNumOrdenRepara + "'"
        sCampos += ",strSerie"
        sSQL += ",'A'"
        sCampos += ",fecFecha"
        ' The date is written as day/month/year text, so the database's date settings decide how
        ' it is read.
        sSQL += ",'" + Format(Now, "dd/MM/yyyy") + "'"
        sCampos += ",numCdAlmacen"
        ' Inserted unquoted, as a number, so the row must have a warehouse code.
        sSQL &= "," & View.GetRowCellValue(View.FocusedRowHandle, "numCdAlmacen")
        sCampos += ",strIdOperario"
        sSQL += ",'" + Replace(objFunciones.Usuario, "'", "''") + "'"
        sCampos += ",strObservaciones"
        sSQL += ",'Reparación Enviada desde el Generador de Códigos de Barras'"
        sCampos += ",strReferencia"
        sSQL += ",'" + Replace(objFunciones.QuitarNulo(View.GetRowCellValue(View.FocusedRowHandle, "strReferencia")), "'", "''") + "'"
        sCampos += ",strDescripcion"
        sSQL += ",'" + Replace(objFunciones.QuitarNulo(View.GetRowCellValue(View.FocusedRowHandle, "strDescripcion")), "'", "''") + "'"
        sCampos += ",strNumSerie"
        sSQL += ",'" + Replace(objFunciones.QuitarNulo(View.GetRowCellValue(View.FocusedRowHandle, "strNumSerie")), "'", "''") + "'"
        sCampos += ",strEan"
        sSQL += ",'" + Replace(objFunciones.QuitarNulo(View.GetRowCellValue(View.FocusedRowHandle, "strEan")), "'", "''") + "'"
        sCampos += ",strEstado"
        sSQL += ",'Pendiente'"
        ' The order is saved before the counters are changed. Each statement runs on its own.
        objFunciones.ExecuteSql("INSERT INTO OrdenReparacion (" + sCampos + ") VALUES (" + sSQL + ")")

        'acumulamos las reparaciones por codigo de barras de Almacen y Articulos_Ean
        objFunciones.ExecuteSql("UPDATE " + sTablaAlma + " SET nReparaciones=nReparaciones+1 WHERE IdArticulo='" & Replace(Convert.ToString(View.GetRowCellValue(View.FocusedRowHandle, "strReferencia")), "'", "''") & "'")
        ' The barcode counter is limited to reference, barcode and warehouse. The warehouse table
        ' update above matches on reference only.
        objFunciones.ExecuteSql("UPDATE Articulos_Ean SET nReparaciones=nReparaciones+1 " +
                   "WHERE strReferencia='" & Replace(Convert.ToString(View.GetRowCellValue(View.FocusedRowHandle, "strReferencia")), "'", "''") & "'" &
                         " AND strEan='" & Replace(Convert.ToString(View.GetRowCellValue(View.FocusedRowHandle, "strEan")), "'", "''") & "'" &
                         " AND numCdAlmacen=" & View.GetRowCellValue(View.FocusedRowHandle, "numCdAlmacen"))
        ' Setting the grid value to 1 makes a second click on this row stop at the "already in
        ' repair" check, without reloading the grid.
        View.SetRowCellValue(View.FocusedRowHandle, View.Columns("nReparaciones").FieldName, 1)

        'acumulamos un EAN en el Almacen X y en la tabla de Articulos de ese almacen ademas de Almacenes
        'para pantalla Almacenes11
        objFunciones.ExecuteSql("UPDATE " + sTablaAlma + " SET nDisponibleEans = nDisponibleEans - 1 " +
                   "WHERE IdArticulo='" & Replace(Convert.ToString(View.GetRowCellValue(View.FocusedRowHandle, "strReferencia")), "'", "''") & "'")

        ' The order is already saved at this point. What follows only decides whether it is
        ' displayed.
        Dim bAbierto As Boolean
        bAbierto = GetOpenFormTitles("ORDENES DE REPARACIÓN")
        If bAbierto = True Then
            ' If the repair orders screen is open in any mode other than query, the new order is
            ' not loaded into it.
            If frmSAT.CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede Consultar el Documento" + vbCrLf +
                                  "Hay uno en MODO " + frmSAT.CtlBarraMto.ModoBarra, False, False, False, "", "")
            Else
                ' CargarDocumento takes no argument. The order number is handed over through this
                ' shared field, so the field is set first.
                clsFunciones.sItemBuscarKeyDown = sNumOrdenRepara
                frmSAT.CargarDocumento()

                frmSAT.Focus()
            End If

        Else
            frmSAT.MdiParent = frmPrincipal
            frmSAT.Show()
            clsFunciones.sItemBuscarKeyDown = sNumOrdenRepara
            frmSAT.CargarDocumento()
            ' Only a newly opened screen is switched to its second page.
            frmSAT.NavigationMAIN.SelectedPageIndex = 1
            frmSAT.Focus()
        End If
    End Sub

    Private Sub CargarListadoEan()
        Dim ds As New DataSet
        Dim vDatos As New DiseñoGrid
        Dim sCondi As String = ""

        Dim sSQL As String = "SELECT numID, strReferencia, strDescripcion, strEan, sTagRfid, strNumSerie, strCodFamilia, strCodSubFamilia, " +
                                    "strObservaciones, nAgendaPend, nReparaciones, fecFechaRevision, fecFechaCompra, numCoste, " +
                                    "strNumSerieFabrica, bLoteAsociado, bolConfirCantLaser, numStock, bMostrar, fFechaInventario, " +
                                    "fFechaUltLeida, numCdAlmacen " +
                             "FROM Articulos_Ean " +
                             "WHERE numCdAlmacen=" & slueAlmacen.EditValue & " ORDER BY strReferencia, strEan "

        vDatos.sDatosGridView = {
            {"Almacen", "numCdAlmacen", "110", "Entero"},
            {"Referencia", "strReferencia", "100", "Texto"},
            {"Descripción", "strDescripcion", "250", "Texto"},
            {"EAN", "strEan", "90", "Texto"},
            {"TAG RFID", "sTagRfid", "200", "Texto"},
            {"Ultimo Registro", "fFechaUltLeida", "90", "Fecha"},
            {"Fecha Inventario", "fFechaInventario", "90", "Fecha"},
            {"Nº Serie", "strNumSerie", "130", "Memo"},
            {"Nº Serie Fabricante", "strNumSerieFabrica", "130", "Memo"},
            {"Observaciones", "strObservaciones", "200", "Memo"},
            {"Perdidas", "nAgendaPend", "110", "Entero"},
            {"S.A.T.", "nReparaciones", "110", "Entero"},
            {"Fecha Revisión", "fecFechaRevision", "90", "Fecha"},
            {"Fecha Compra", "fecFechaCompra", "90", "Fecha"},
            {"Coste", "numCoste", "90", "Precio"},
            {"Confirmar Cantidad", "bolConfirCantLaser", "100", "CheckBox"},
            {"Familia", "strCodFamilia", "200", "Texto"},
            {"Sub Familia", "strCodSubFamilia", "300", "Texto"}
            }

        Dim dt = objDesignerGridBand.CrearColumnasGrid(GridListado, GridListadoView, "Listado EAN",
                                                           vDatos.sDatosGridView, "Listado EAN", "Articulos_Ean",
                                                           sSQL, False, False, False, False, False, Nothing)
        GridListado.DataSource = dt

        'Select strCdFamilia, strDescripcion From Familias Order By strCdFamilia
        sSQL = "Select strCdFamilia, strDescripcion From Familias Order By strCdFamilia "
        ' Attaches lookups to the family, subfamily and warehouse columns, so codes are shown with
        ' their descriptions.
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, GridListadoView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia", False, False, False, "", "", 0, 0, 0)

        'Select strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia
        sSQL = "Select strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGridView(sSQL, GridListadoView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False, False, False, "", "", 0, 0, 0)

        'Select numCdAlmacen, strNomAlmacen FROM Almacenes
        sSQL = "Select numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridListadoView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        If bTagsRfid = False Then GridListadoView.Columns("sTagRfid").Visible = False
    End Sub

    Private Sub cmdCambiarPatron_Click(sender As Object, e As EventArgs) Handles cmdCambiarPatron.Click
        ' Unlocks the pattern field for editing.
        txtPatron.Enabled = True
        txtPatron.BackColor = Color.White
    End Sub
End Class
