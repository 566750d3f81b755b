' Event handlers for the EAN warehouse form. They send one barcode unit to the losses agenda
' (AgendaPendienteDev), print barcode labels from two grids, stamp scanned barcodes for inventory,
' and reload the EAN list when the warehouse or a filter changes. Two grids share sColListado:
' their RowCellClick handlers store the clicked column name, and their DoubleClick handlers act
' only when that name is the print-image column. The warehouse picked in slueAlmacen sets the
' per-warehouse table, "Almacen" plus its EditValue, which both the availability checks and the
' counter updates use.
Imports System.Runtime.InteropServices
Imports DevExpress.Data
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports Funciones
Imports Auxiliares

Imports Informes

Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Sends the focused barcode row of grdEan's detail view to the losses agenda as one unit. Two
    ''' validation paths are chosen by the article's bolConfirCantLaser flag. After the user
    ''' confirms, three writes follow: the agenda row is inserted, the warehouse counters are
    ''' adjusted and the EAN counter is raised. The grid cell is then updated so the row's new state
    ''' shows without a reload.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Dim GridView As GridView, bolConfirCantLaser As Boolean

        ' Uses the second view in grdEan's Views collection, and every later read in this handler
        ' comes from that view's focused row.
        GridView = TryCast(Me.grdEan.Views.Item(1), GridView)
        bolConfirCantLaser = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", GridView.GetRowCellValue(GridView.FocusedRowHandle, "strReferencia"), NumTipoDato.Char, NumTipoDato.Logico, "")

        ' For articles without the flag, each barcode is a tracked unit, so it is refused if it is
        ' already in some other state. The checks exit at the first hit, so their order picks the
        ' message. For example, a row with nAgendaPend=1 and nReparaciones=2 only reports the
        ' agenda.
        If bolConfirCantLaser = False Then
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, "nAgendaPend") > 0 Then
                objMsgBoxVoz.Show("Este Código de Barras ya está en la Agenda de Pérdidas", False, False, False, "", "")
                Exit Sub
            End If
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, "nReparaciones") > 0 Then
                objMsgBoxVoz.Show("Este Código de Barras ya está en el S.A.T.", False, False, False, "", "")
                Exit Sub
            End If
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, "numEnRevision") > 0 Then
                objMsgBoxVoz.Show("Este Código de Barras está en Revisión", False, False, False, "", "")
                Exit Sub
            End If
            If GridView.GetRowCellValue(GridView.FocusedRowHandle, "numSalidas") > 0 Then
                objMsgBoxVoz.Show("No se puede Enviar una Referencia Alquilada al S.A.T.", False, False, False, "", "")
                Exit Sub
            End If
        Else
            Dim fDisponibles As Single

            ' For flagged articles, availability comes from the warehouse table instead. For
            ' example, EditValue 3 reads nDisponibleEans from Almacen3 where IdArticulo equals the
            ' reference.
            fDisponibles = CSng(objFunciones.Vinculo("Almacen" & Me.slueAlmacen.EditValue, "nDisponibleEans", "IdArticulo", GridView.GetRowCellValue(GridView.FocusedRowHandle, "strReferencia"), NumTipoDato.Char, NumTipoDato.Numerico, ""))

            ' Zero or negative availability blocks the move, since the update below subtracts one
            ' unit from nDisponibleEans.
            If fDisponibles <= 0 Then
                objMsgBoxVoz.Show("No se Encuentran Unidades Disponibles para Enviar a la Agenda de Pérdidas", False, False, False, "", "")
                Exit Sub
            End If
        End If

        Dim Respuesta As Microsoft.VisualBasic.MsgBoxResult
        Respuesta = objMsgBoxVoz.Show("¿Desea Enviar este Código de Barras a la Agenda de Pérdidas?", False, True, False, "", "")
        ' Only an explicit No cancels, and any other result from the dialog goes on to the writes.
        If Respuesta = vbNo Then

            Exit Sub
        End If

        Dim nNumId As Long
        Dim sSql As String, sAux1 As String, sAux2 As String

        ' The new agenda Id is taken from ContadorPorMaximo on AgendaPendienteDev.Id before the
        ' insert is built.
        nNumId = objFunciones.ContadorPorMaximo("AgendaPendienteDev", "Id")
        ' sAux1 collects the column names and sAux2 the matching SQL literals. Each following line
        ' appends to both, so the lists stay position-aligned. Text values have single quotes
        ' doubled, so O'Neil becomes 'O''Neil'.
        sAux1 = "Id"
        sAux2 = nNumId

        ' The expected return date is today as dd/MM/yyyy text, and albarán, client and name get
        ' fixed empty or zero values.
        sAux1 = sAux1 & ",fecPrevistaDevo" : sAux2 = sAux2 & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sAux1 = sAux1 & ",strNumAlbaran" : sAux2 = sAux2 & ",''"
        sAux1 = sAux1 & ",numCdCliente" : sAux2 = sAux2 & ",0"
        sAux1 = sAux1 & ",strNombre" : sAux2 = sAux2 & ",''"

        sAux1 = sAux1 & ",strReferencia" : sAux2 = sAux2 & ",'" & Replace(objFunciones.QuitarNulo(GridView.GetRowCellValue(GridView.FocusedRowHandle, "strReferencia")), "'", "''") & "'"
        sAux1 = sAux1 & ",strEan" : sAux2 = sAux2 & ",'" & Replace(objFunciones.QuitarNulo(GridView.GetRowCellValue(GridView.FocusedRowHandle, "strEan")), "'", "''") & "'"
        sAux1 = sAux1 & ",strDescripcion" : sAux2 = sAux2 & ",'" & Replace(objFunciones.QuitarNulo(GridView.GetRowCellValue(GridView.FocusedRowHandle, "strDescripcion")), "'", "''") & "'"
        ' Quantity is always 1, matching the single-unit change made to the counters below.
        sAux1 = sAux1 & ",numCantidad" : sAux2 = sAux2 & ",1"
        ' The warehouse code is appended unquoted, straight from the row's numCdAlmacen cell.
        sAux1 = sAux1 & ",numCdAlmacen" : sAux2 = sAux2 & "," & GridView.GetRowCellValue(GridView.FocusedRowHandle, "numCdAlmacen")

        sSql = "INSERT INTO AgendaPendienteDev (" & sAux1 & ") VALUES (" & sAux2 & ")"
        objFunciones.ExecuteSql(sSql)

        ' Moves one unit from available to pending in the warehouse totals. Both counters change
        ' in one statement so the totals stay in step. The table is "Almacen" plus
        ' slueAlmacen.EditValue, the same one the availability check above reads.
        sSql = "UPDATE " & "Almacen" & Me.slueAlmacen.EditValue & " SET nAgendaPend=nAgendaPend+(1), nDisponibleEans=nDisponibleEans-(1)" &
            " WHERE IdArticulo='" & Replace(objFunciones.QuitarNulo(GridView.GetRowCellValue(GridView.FocusedRowHandle, "strReferencia")), "'", "''") & "'"
        objFunciones.ExecuteSql(sSql)

        ' The per-barcode counter is keyed on both reference and EAN, so only this one barcode of
        ' the reference is marked.
        sSql = "UPDATE Articulos_Ean SET nAgendaPend=nAgendaPend+(1) WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(GridView.GetRowCellValue(GridView.FocusedRowHandle, "strReferencia")), "'", "''") & "' AND strEan='" & Replace(objFunciones.QuitarNulo(GridView.GetRowCellValue(GridView.FocusedRowHandle, "strEan")), "'", "''") & "'"
        objFunciones.ExecuteSql(sSql)

        ' Setting nAgendaPend to 1 in the grid means a repeat click on the same unflagged row now
        ' stops at the first check.
        GridView.SetRowCellValue(GridView.FocusedRowHandle, GridView.Columns("nAgendaPend").FieldName, 1)
    End Sub

    ''' <summary>
    ''' Prints labels for every barcode of the focused reference when the double-click lands on the
    ''' colimgImprimir column. With no label format chosen, it expands the print section and opens
    ''' the format picker instead. The label printer is set as the default before the
    ''' empty-reference test, so it is set even when nothing prints.
    ''' </summary>
    Private Sub GridListadoView_DoubleClick(sender As Object, e As System.EventArgs) Handles GridListadoView.DoubleClick
        Dim GridView As GridView = TryCast(sender, GridView)

        Select Case sColListado
            Case "colimgImprimir"
                If Me.slueFormatos.Text = "" Then
                    Me.aceImprimir.Expanded = True
                    objMsgBoxVoz.Show("Seleccione un Formato de Etiquetas", False, False, False, "", "")
                    Me.slueFormatos.ShowPopup()

                    Exit Sub
                End If

                SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strEtiqueta)

                If GridView.GetFocusedRowCellValue("strReferencia") = "" Then
                    Exit Sub
                End If

                Dim Respuesta As Microsoft.VisualBasic.MsgBoxResult
                Respuesta = objMsgBoxVoz.Show("¿Desea Imprimir el de Barras de la Referencia: " & vbCrLf &
                                              GridView.GetFocusedRowCellValue("strReferencia") & " - " &
                                              GridView.GetFocusedRowCellValue("strDescripcion") & "?", False, True, False, "", "")
                If Respuesta = vbYes Then
                    Dim sSql As String, tDatos As DataTable, Row As DataRow
                    ' No warehouse filter here, so one label prints for each EAN of the reference
                    ' in any warehouse; grdArtiView_DoubleClick limits this to the selected
                    ' warehouse.
                    sSql = "SELECT * FROM Articulos_Ean WHERE Articulos_Ean.strReferencia='" & Replace(CStr(GridView.GetFocusedRowCellValue("strReferencia")), "'", "''") & "'"
                    tDatos = objFunciones.LlenarDataTable(sSql)
                    If tDatos.Rows.Count > 0 Then
                        For Each Row In tDatos.Rows
                            ' chkVistaPrevia only changes the preview argument passed to
                            ' MuestraFormatos for each label.
                            If chkVistaPrevia.Checked = False Then
                                objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas", " WHERE Articulos_Ean.strEan='" & Replace(objFunciones.QuitarNulo(Row.Item("strEan")), "'", "''") & "'", False, "")
                            Else
                                objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas", " WHERE Articulos_Ean.strEan='" & Replace(objFunciones.QuitarNulo(Row.Item("strEan")), "'", "''") & "'", True, "")
                            End If
                        Next
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Remembers the clicked column so GridListadoView_DoubleClick knows whether the print column
    ''' was hit.
    ''' </summary>
    Private Sub GridListadoView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridListadoView.RowCellClick
        sColListado = e.Column.Name
    End Sub
    ''' <summary>
    ''' Handles Enter from the barcode scanner box. A barcode found in Articulos_Ean gets today's
    ''' date stored in fFechaUltLeida, the box is cleared for the next scan, and the matching grid
    ''' row shows the date in fFechaInventario. An unknown barcode only plays the error sound and
    ''' keeps the text in the box.
    ''' </summary>
    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim sResu As String, nIdFila As Integer
            sResu = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", Me.txtCodBarras.Text, NumTipoDato.Char, NumTipoDato.Char, "")
            ' The grid row is located before the box is cleared, because both lookups use the
            ' typed text.
            nIdFila = GridListadoView.LocateByValue("strEan", Me.txtCodBarras.Text)
            Application.DoEvents()

            If sResu <> "" Then
                objFunciones.ExecuteSql("UPDATE Articulos_Ean SET fFechaUltLeida='" & Format(Now, "dd/MM/yyyy") & "' WHERE strEan='" & Replace(Me.txtCodBarras.Text, "'", "''") & "'")
                Me.txtCodBarras.Text = ""

                objMsgBoxVoz.AlertaSonoraOK("")
                Me.GridListadoView.SetRowCellValue(nIdFila, "fFechaInventario", Format(Now, "dd/MM/yyyy"))
                Me.txtCodBarras.Focus()
            Else
                objMsgBoxVoz.AlertaSonoraError("")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Restores the accordion, focuses the scanner box and toggles the tab pane between page 1 and
    ''' page 0 on each click.
    ''' </summary>
    Private Sub aceControlInven_Click(sender As Object, e As EventArgs) Handles aceControlInven.Click
        AccordionControl1.OptionsMinimizing.State = AccordionControlState.Normal
        Application.DoEvents()
        Me.txtCodBarras.Focus()
        If Me.TabPane.SelectedPageIndex <> 1 Then
            Me.TabPane.SelectedPageIndex = 1
        Else
            Me.TabPane.SelectedPageIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds sTablaAlma from the new warehouse (EditValue 2 gives "Almacen2") before reloading,
    ''' with the wait form shown around the load.
    ''' </summary>
    Private Sub slueAlmacen_Closed(sender As Object, e As ClosedEventArgs) Handles slueAlmacen.Closed
        sTablaAlma = "Almacen" & Me.slueAlmacen.EditValue
        AbrirFrmEspere()
        CargarEanReferencia(False)
        CerrarFrmEspere()
    End Sub

    Private Sub frmAlmacenEAN2_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bNoActivatedForm Then

        End If
    End Sub

    ''' <summary>
    ''' Shows the frmAgrupaciones default instance as an MDI child of frmPrincipal.
    ''' </summary>
    Private Sub aceAgrupaciones_Click(sender As Object, e As EventArgs) Handles aceAgrupaciones.Click
        frmAgrupaciones.MdiParent = frmPrincipal
        frmAgrupaciones.Show()
    End Sub

    ''' <summary>
    ''' Enter creates barcodes only for a positive quantity, so the 0 set by grdArtiView_Click for
    ''' editable articles does nothing.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.txtCantidad.EditValue > 0 Then
                Me.cmdCrearEan.PerformClick()
            End If
        End If
    End Sub

#Region "Analizar Disponibilidad"


    ''' <summary>
    ''' Opens the multi-warehouse availability analysis for the focused article as a modal dialog,
    ''' passing Now for both dates and 0 as the last argument; it does nothing when no reference is
    ''' focused.
    ''' </summary>
    Private Sub aceDisponibilidad_Click(sender As Object, e As EventArgs) Handles aceDisponibilidad.Click
        Dim frmDisponibilidadMuAlmacen As frmDisponibilidadMultiAlmacen

        If IsNothing(Me.grdArtiView.GetFocusedRowCellValue("strReferencia")) = True Then
            Exit Sub
        End If

        frmDisponibilidadMuAlmacen = New frmDisponibilidadMultiAlmacen
        frmDisponibilidadMuAlmacen.AnalizarDisponibilidadReferencia(Me.grdArtiView.GetRowCellValue(Me.grdArtiView.FocusedRowHandle, "strReferencia"), Now, Now, 0)
        frmDisponibilidadMuAlmacen.ShowDialog()
    End Sub


#End Region

    ''' <summary>
    ''' Hides the article image left by grdArtiView_Click, then reloads the full list behind the
    ''' wait form.
    ''' </summary>
    Private Sub cmdCargarTodo_Click(sender As Object, e As EventArgs) Handles cmdCargarTodo.Click
        AbrirFrmEspere()
        Me.picImage.Visible = False
        CargarEanReferencia(False)
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Each filter checkbox triggers the same full reload with the wait form, the same sequence the
    ''' warehouse picker uses.
    ''' </summary>
    Private Sub chkAlquilados_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquilados.CheckedChanged
        AbrirFrmEspere()
        CargarEanReferencia(False)
        CerrarFrmEspere()
    End Sub

    Private Sub chkSat_CheckedChanged(sender As Object, e As EventArgs) Handles chkSat.CheckedChanged
        AbrirFrmEspere()
        CargarEanReferencia(False)
        CerrarFrmEspere()
    End Sub

    Private Sub chkHistorial_CheckedChanged(sender As Object, e As EventArgs) Handles chkHistorial.CheckedChanged
        AbrirFrmEspere()
        CargarEanReferencia(False)
        CerrarFrmEspere()
    End Sub

    Private Sub chkPerdidas_CheckedChanged(sender As Object, e As EventArgs) Handles chkPerdidas.CheckedChanged
        AbrirFrmEspere()
        CargarEanReferencia(False)
        CerrarFrmEspere()
    End Sub

    ''' <summary>
    ''' Fills the side panel from the focused article: reference label, description, family and
    ''' subfamily fields, the quantity-confirm flag and the image from ArticulosImagen.
    ''' </summary>
    Private Sub grdArtiView_Click(sender As Object, e As EventArgs) Handles grdArtiView.Click
        Dim bSoloRefConfirmCant As Boolean

        Me.lblRef.Text = grdArtiView.GetFocusedRowCellValue("strReferencia")
        Me.txtDescripcion.Text = objFunciones.QuitarNulo(grdArtiView.GetFocusedRowCellValue("strDescripcion"))
        bSoloRefConfirmCant = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", grdArtiView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Char, NumTipoDato.Logico, "")
        Me.sFamilia = grdArtiView.GetFocusedRowCellValue("strCodFamilia")
        Me.sSubFamilia = grdArtiView.GetFocusedRowCellValue("strCodSubFamilia")

        Me.chkSoloRefConfirmCant.Checked = bSoloRefConfirmCant

        Me.picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", grdArtiView.GetFocusedRowCellValue("strReferencia"), NumTipoDato.Char, NumTipoDato.Imagen, "")
        Me.picImage.Visible = True

        ' Flagged articles are fixed at quantity 1 and locked. Others reset to 0 and stay
        ' editable, so txtCantidad_KeyDown waits for a positive amount.
        If bSoloRefConfirmCant Then
            Me.txtCantidad.EditValue = 1
            Me.txtCantidad.Enabled = False
        Else
            Me.txtCantidad.EditValue = 0
            Me.txtCantidad.Enabled = True
        End If

        ' Focus goes to the quantity box only while the create section is expanded.
        If Me.aceCrear.Expanded Then
            txtCantidad.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same label printing as GridListadoView_DoubleClick, triggered by the colimgImpresionRec
    ''' column. It also makes the accordion visible so the format picker can open.
    ''' </summary>
    Private Sub grdArtiView_DoubleClick(sender As Object, e As System.EventArgs) Handles grdArtiView.DoubleClick
        Dim GridView As GridView = TryCast(sender, GridView)

        Select Case sColListado
            Case "colimgImpresionRec"
                If Me.slueFormatos.Text = "" Then
                    Me.aceImprimir.Expanded = True
                    objMsgBoxVoz.Show("Seleccione un Formato de Etiquetas", False, False, False, "", "")
                    Me.AccordionControl1.OptionsMinimizing.State = AccordionControlState.Normal
                    Application.DoEvents()
                    If Me.AccordionControl1.Visible = False Then
                        Me.AccordionControl1.Visible = True
                    End If
                    Application.DoEvents()
                    Me.slueFormatos.ShowPopup()

                    Exit Sub
                End If

                SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strEtiqueta)

                If GridView.GetFocusedRowCellValue("strReferencia") = "" Then
                    Exit Sub
                End If

                Dim Respuesta As Microsoft.VisualBasic.MsgBoxResult
                Respuesta = objMsgBoxVoz.Show("¿Desea Imprimir el Código de Barras de la Referencia: " & vbCrLf &
                                              GridView.GetFocusedRowCellValue("strReferencia") & " - " &
                                              GridView.GetFocusedRowCellValue("strDescripcion") & "?", False, True, False, "", "")
                If Respuesta = vbYes Then
                    Dim sSql As String, tDatos As DataTable, Row As DataRow
                    ' The selected warehouse limits the labels. For example, EditValue 2 appends
                    ' "AND numCdAlmacen=2", unquoted.
                    sSql = "SELECT * FROM Articulos_Ean WHERE Articulos_Ean.strReferencia='" & Replace(CStr(GridView.GetFocusedRowCellValue("strReferencia")), "'", "''") & "' AND numCdAlmacen=" & Me.slueAlmacen.EditValue
                    tDatos = objFunciones.LlenarDataTable(sSql)
                    If tDatos.Rows.Count > 0 Then
                        For Each Row In tDatos.Rows
                            If chkVistaPrevia.Checked = False Then
                                objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas", " WHERE Articulos_Ean.strEan='" & Replace(objFunciones.QuitarNulo(Row.Item("strEan")), "'", "''") & "'", False, "")
                            Else
                                objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas", " WHERE Articulos_Ean.strEan='" & Replace(objFunciones.QuitarNulo(Row.Item("strEan")), "'", "''") & "'", True, "")
                            End If
                        Next
                    End If
                End If
        End Select
    End Sub

    Private Sub grdArtiView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdArtiView.RowCellClick
        sColListado = e.Column.Name
    End Sub

    ''' <summary>
    ''' Keeps the clicked row handle in nnRow and refreshes the reference label from the focused
    ''' row.
    ''' </summary>
    Private Sub grdArtiView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles grdArtiView.RowClick
        nnRow = e.RowHandle
        lblRef.Text = grdArtiView.GetFocusedRowCellValue("strReferencia")
    End Sub

End Class
