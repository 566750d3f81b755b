' Handles edits, deletions and saves for the payments, expenses and conversations grids of the CRM
' event form. Each change goes straight to CRM_PagosEvento, CRM_GastosEvento or Documentos_Seg as
' SQL text, and the matching view is then reloaded through CargarControlPagos, CargarControlGastos
' or CargarSeguimientos. Payment edits keep numImporte and numBI linked by a 21% rate. The shared
' flag bCanceloCambio lets the handlers skip the CellValueChanged event that their own
' SetRowCellValue raises. Choosing a stage in slueGrupos sets bCambiarEtapa and nIdEtapaCambio;
' the save-and-exit button consumes them, re-reading the event grid by stage before clearing the
' edit fields.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraScheduler
Imports Google.Apis.Tasks.v1
Imports DevExpress.XtraMap.Drawing
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.Parameters
Imports DevExpress.XtraLayout
Imports DevExpress.XtraRichEdit.Commands.Internal
Imports DevExpress.XtraScheduler.iCalendar.Components
Imports DevExpress.Data.Design

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub GridPagosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridPagosView.CellValueChanged
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim strOrdenLinea As String = ""

        ' SetRowCellValue below raises this event a second time for the derived cell. The flag
        ' makes that second call reset itself and return, so the derived value is neither saved
        ' again nor used to recompute the cell that was edited first.
        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If
        Dim dRow As DataRow
        Dim strSQL As String
        Dim strOrden As String
        ' Edits to strConcepto are not written back here and do not reload the payments control.
        If e.Column.FieldName = "strConcepto" Then
            Exit Sub
        End If
        Dim valorAntiguo As Object
        ' Reads the stored value of the edited column for this row before the UPDATE. If the query
        ' does not return exactly one row, valorAntiguo stays Nothing.
        strSQL = "SELECT " & e.Column.FieldName & " FROM CRM_PagosEvento WHERE numID=" & view.GetRowCellValue(e.RowHandle, "numID")
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSQL)
        If dt.Rows.Count = 1 Then
            dRow = dt.Rows(0)
            valorAntiguo = dRow.Item(e.Column.FieldName)
        End If

        ' Text and date columns are quoted after CaracterNoValido. Single and Decimal columns pass
        ' through QuitarNuloN and PuntosXComas, so a null cell is written as a number.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                strOrden = "UPDATE CRM_PagosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal")
                strOrden = "UPDATE CRM_PagosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CSng(objFunciones.QuitarNuloN(e.Value)), False) & " WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
        End Select
        objFunciones.ExecuteSql(strOrden)
        Dim sNew As Single
        ' A zero or null amount leaves the paired field unchanged.
        If e.Column.FieldName = "numImporte" Or e.Column.FieldName = "numBI" Then
            If objFunciones.QuitarNuloN(e.Value) <> 0 Then
                Select Case e.Column.FieldName
                    Case "numImporte"
                        sNew = view.GetRowCellValue(e.RowHandle, "numImporte")
                        ' The base is the total divided by 1.21 and rounded to 2 decimals. For
                        ' example, 121 gives 100.00 and 100 gives 82.64.
                        sNew = objFunciones.Redondear(sNew / 1.21, 2)
                        strOrden = "UPDATE CRM_PagosEvento SET numBI=" & objFunciones.PuntosXComas(sNew, False) & " WHERE numID=" & view.GetRowCellValue(e.RowHandle, "numID")
                        objFunciones.ExecuteSql(strOrden)
                        bCanceloCambio = True
                        view.SetRowCellValue(e.RowHandle, "numBI", sNew)
                    Case "numBI"
                        ' The total is base plus 21% and is not rounded here. For example, 82.64
                        ' gives 99.9944, so a round trip from a total of 100 does not come back to
                        ' exactly 100.
                        sNew = view.GetRowCellValue(e.RowHandle, "numBI") * 21 / 100 + view.GetRowCellValue(e.RowHandle, "numBI")
                        strOrden = "UPDATE CRM_PagosEvento SET numImporte=" & objFunciones.PuntosXComas(sNew, False) & " WHERE numID=" & view.GetRowCellValue(e.RowHandle, "numID")
                        objFunciones.ExecuteSql(strOrden)
                        bCanceloCambio = True
                        view.SetRowCellValue(e.RowHandle, "numImporte", sNew)
                End Select
            End If
        End If
        ' Runs after every handled payment edit, including the recalculating ones.
        CargarControlPagos()
    End Sub

    ''' <summary>
    ''' Stores the display text from before the edit in sAntiguoValor. When the auto filter row is
    ''' hidden, it sends ENTER for lookup and date columns so the choice is posted at once and
    ''' CellValueChanged fires. A column with no ColumnEdit throws inside the Try and is ignored.
    ''' </summary>
    Private Sub GridPagosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridPagosView.CellValueChanging
        sAntiguoValor = GridPagosView.GetFocusedDisplayText()
        If GridPagosView.OptionsView.ShowAutoFilterRow = False Then
            Try
                If GridPagosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try
            Select Case e.Column.ColumnType
                Case Type.GetType("System.DateTime")
                    SendKeys.Send("{ENTER}")
                Case Else
            End Select
        End If

    End Sub

    Private Sub GridConversacionesView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridConversacionesView.KeyDown
        If e.KeyCode = Keys.Delete Then

            ' With an empty grid no confirmation is shown.
            If GridConversacionesView.RowCount = 0 Then Exit Sub
            Dim respuesta As New MsgBoxResult

            respuesta = objMsgBoxVoz.Show("¿Desea eliminar el Registro seleccionado?", False, True, False, "", "")
            If respuesta = MsgBoxResult.Yes Then
                ' The database row is deleted by the focused row's numId before the grid row is
                ' removed.
                Dim strSQL As String = "DELETE FROM Documentos_Seg WHERE numId=" & GridConversacionesView.GetFocusedRowCellValue("numId")
                objFunciones.ExecuteSql(strSQL)
                GridConversacionesView.DeleteSelectedRows()
                GridConversacionesView.UpdateCurrentRow()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like the payments handler, but it also posts Boolean columns and applies whether or
    ''' not the auto filter row is shown.
    ''' </summary>
    Private Sub GridGastosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridGastosView.CellValueChanging
        Try
            If GridGastosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception

        End Try
        Select Case e.Column.ColumnType
            Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean")
                SendKeys.Send("{ENTER}")
            Case Else
        End Select
    End Sub
    Private Sub GridGastosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridGastosView.CellValueChanged

        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim strOrdenLinea As String = ""
        ' Uses the same bCanceloCambio flag as the payments grid.
        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If
        Dim dRow As DataRow
        Dim strSQL As String
        Dim strOrden As String
        Dim valorAntiguo As Object
        strSQL = "SELECT " & e.Column.FieldName & " FROM CRM_GastosEvento WHERE numID=" & view.GetRowCellValue(e.RowHandle, "numID")
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSQL)
        If dt.Rows.Count = 1 Then
            dRow = dt.Rows(0)
            valorAntiguo = dRow.Item(e.Column.FieldName)
        End If

        Select Case e.Column.ColumnType
            Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                strOrden = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(strOrden)
            ' Numeric columns, Int32 included, go through CDec. Only these edits reload the
            ' expenses control, with True.
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                strOrden = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CDec(objFunciones.QuitarNuloN(e.Value)), False) & " WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(strOrden)
                CargarControlGastos(True)
            Case Type.GetType("System.Boolean")
                ' Booleans are stored as 1 or 0.
                Dim strValor = "0"
                If e.Value = True Then
                    strValor = "1"
                End If
                strOrden = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & strValor & " WHERE numID =" & view.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(strOrden)
        End Select
        ' After a numGastos edit, all numGastos values for the event nIdEvento are summed, and the
        ' total is put in the focused row's nGastos cell. For example, rows of 50 and 30 show 80.
        If e.Column.FieldName = "numGastos" Then
            strSQL = "SELECT SUM(numGastos) AS nSuma  FROM CRM_GastosEvento WHERE CRM_GastosEvento.numIdEvento=" & nIdEvento
            dt = objFunciones.LlenarDataTable(strSQL)
            If dt.Rows.Count > 0 Then
                Dim dRowGasto As DataRow
                dRowGasto = dt.Rows(0)
                Dim nGastos As Single
                nGastos = objFunciones.QuitarNuloN(dRowGasto.Item("nSuma"))
                GridGastosView.SetFocusedRowCellValue("nGastos", nGastos)
            End If
        End If

    End Sub

    Private Sub cboTipoDoc_TextChanged(sender As Object, e As EventArgs) Handles cboTipoDoc.TextChanged
        ' Pending documents load only once bPrimeraVez is set. With no client chosen, client 0 is
        ' passed.
        If bPrimeraVez Then


            If slueCliente.Text = "" Then
                CargarDocPendientes(cboTipoDoc.Text, 0)
                Exit Sub
            End If
            CargarDocPendientes(cboTipoDoc.Text, slueCliente.EditValue)
        End If
    End Sub

    Private Sub rgBeneficio_SelectedIndexChanged(sender As Object, e As EventArgs) Handles rgBeneficio.SelectedIndexChanged
        ' The expenses control is reloaded only while page 1 is showing.
        If NavigationMAIN.SelectedPageIndex = 1 Then
            CargarControlGastos(False)
        End If
    End Sub
    Private Sub txtConversacion_LostFocus(sender As Object, e As EventArgs) Handles txtConversacion.LostFocus
        ' Empty text leaves without saving anything, so leaving an empty box adds no conversation.
        If txtConversacion.Text = "" Then
            Exit Sub
        End If
        If txtConversacion.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Conversación.", False, False, False, "", "")
            txtConversacion.Focus()
            Exit Sub
        Else
            Dim strSQL As String
            Dim strOrden As String
            Dim strDatosInsertar As String

            ' Column names and values are built in the same order. The id comes from
            ' ContadorPorMaximo, the time is stored as HH:mm text, the date as dd/MM/yyyy text,
            ' and the event id as text in strNumDocumento with strTipoDoc 'CRM'.
            strOrden = "numID"
            Dim nID As Long = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")
            strDatosInsertar = nID

            strOrden &= ",Hora"
            strDatosInsertar &= ",'" & Format(Now, "HH:mm") & "'"

            strOrden &= ",fecFechaSeg"
            strDatosInsertar &= ",'" & Format(Now, "dd/MM/yyyy") & "'"


            strOrden &= ",strComentariosSeg"
            strDatosInsertar &= ",'" & objFunciones.CaracterNoValido(txtConversacion.Text) & "'"

            strOrden &= ",strNumDocumento"
            strDatosInsertar &= ",'" & nIdEvento & "'"

            strOrden &= ",strTipoDoc"
            strDatosInsertar &= ",'CRM'"

            strOrden &= ",strUsuario"
            strDatosInsertar &= ",'" & objFunciones.Usuario & "'"

            strSQL = "INSERT INTO Documentos_Seg (" & strOrden & ") VALUES (" & strDatosInsertar & ")"
            objFunciones.ExecuteSql(strSQL)
            ' Also stamps the event's last-contact date with today.
            objFunciones.ExecuteSql("UPDATE CRM_Eventos SET fUltContacto='" & Format(Now, "dd/MM/yyyy") & "' WHERE numID=" & nIdEvento)
            ' Clearing the box means the next LostFocus does nothing until new text is typed.
            txtConversacion.Text = ""
            CargarSeguimientos()
            NotificacionesBarra()

        End If

    End Sub

    ''' <summary>
    ''' Any answer other than No copies the comment into txtConversacion and onto the clipboard.
    ''' Because the text box is filled, leaving it will insert the text as a new conversation.
    ''' </summary>
    Private Sub GridConversacionesView_DoubleClick(sender As Object, e As EventArgs) Handles GridConversacionesView.DoubleClick
        Dim respuesta As New MsgBoxResult

        respuesta = objMsgBoxVoz.Show("¿Desea Copiar el contenido de esta Conversación?", False, True, False, "", "")
        If respuesta = MsgBoxResult.No Then
            Exit Sub
        End If
        txtConversacion.Text = GridConversacionesView.GetFocusedRowCellValue("strComentariosSeg")
        My.Computer.Clipboard.SetText(GridConversacionesView.GetFocusedRowCellValue("strComentariosSeg"))
    End Sub

    Private Sub cmdAñadirPago_Click(sender As Object, e As EventArgs) Handles cmdAñadirPago.Click
        Dim strSQL As String
        Dim nNumerador As Integer
        ' COUNT(strConcepto) skips null concepts. With two payments already named, the new row
        ' becomes "3º Pago".
        strSQL = "SELECT COUNT(strConcepto) AS X FROM CRM_PagosEvento WHERE numIdEvento= " & nIdEvento
        Dim dt As DataTable = objFunciones.LlenarDataTable(strSQL)
        If dt.Rows.Count > 0 Then
            Dim dRowCre As DataRow
            dRowCre = dt.Rows(0)
            nNumerador = dRowCre.Item("X")
        End If
        nNumerador += 1
        Dim strOrden As String
        Dim strDatosInsertar As String

        strOrden = "numID"
        Dim nID As Integer = objFunciones.ContadorPorMaximo("CRM_PagosEvento", "numId")
        strDatosInsertar = nID

        strOrden &= ",numIdEvento"
        strDatosInsertar &= "," & nIdEvento

        strOrden &= ",strConcepto"
        strDatosInsertar &= ",'" & nNumerador & "º Pago'"


        strSQL = "INSERT INTO CRM_PagosEvento (" & strOrden & ") VALUES (" & strDatosInsertar & ")"
        objFunciones.ExecuteSql(strSQL)
        ' Reloads expenses before payments.
        CargarControlGastos(False)
        CargarControlPagos()
    End Sub

    Private Sub GridPagosView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridPagosView.KeyDown
        If e.KeyCode = Keys.Delete Then
            If GridPagosView.RowCount = 0 Then Exit Sub
            Dim respuesta As New MsgBoxResult

            respuesta = objMsgBoxVoz.Show("¿Desea Eliminar el Pago seleccionado?", False, True, False, "", "")
            If respuesta = MsgBoxResult.Yes Then
                Dim strSQL As String = "DELETE FROM CRM_PagosEvento WHERE numID=" & GridPagosView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(strSQL)
                GridPagosView.DeleteSelectedRows()
                GridPagosView.UpdateCurrentRow()
                CargarControlPagos()
            End If
        End If
    End Sub

    Private Sub slueGrupos_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueGrupos.QueryCloseUp
        ' Records the chosen stage. bCambiarEtapa stays set until save-and-exit clears it, so a
        ' stage picked without saving is still pending on the next save.
        bCambiarEtapa = True
        nIdEtapaCambio = slueGruposView.GetFocusedRowCellValue("IdEtapa")
        Application.DoEvents()
        If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
            If objGoogleCalendario.cboCalendarioSeleccionado.Text = "" Then
                lblInfoCalendario.Visible = False
            End If
        End If

        ' The stage colour is read from the CRM table's nColor1 and used as packed ARGB.
        Dim nColor1 As Integer = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", slueGruposView.GetFocusedRowCellValue("IdEtapa"), Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Numero, "")

        lblColorEtapa.BackColor = Color.FromArgb(nColor1)

    End Sub

    Private Sub cmdGuardarSalir_Click(sender As Object, e As EventArgs) Handles cmdGuardarSalir.Click
        ' Each check runs in this order. The first one that fails shows a message, opens or
        ' focuses the control, and returns without saving.
        If IsDate(dtFecha.EditValue) = False Then
            objMsgBoxVoz.Show("Introduzca la Fecha de Inicio del Evento", False, False, False, "", "")
            dtFecha.ShowPopup()
            Exit Sub
        End If
        If IsDate(dtFechaFin.EditValue) = False Then
            ' A missing end date takes the start date.
            If IsDate(dtFecha.EditValue) = True Then
                dtFechaFin.EditValue = dtFecha.EditValue
            Else
                objMsgBoxVoz.Show("Introduzca la Fecha Final del Evento", False, False, False, "", "")
                dtFechaFin.ShowPopup()
                Exit Sub
            End If
        End If

        Dim dFecha, dFechafin As Date

        ' Formatting to dd/MM/yyyy drops the time, so two times on the same day compare as equal.
        dFecha = Format(dtFecha.EditValue, "dd/MM/yyyy")
        dFechafin = Format(dtFechaFin.EditValue, "dd/MM/yyyy")
        If dFecha > dFechafin Then
            objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor", False, False, False, "", "")
            dtFecha.ShowPopup()
            Exit Sub
        End If

        If slueEvento.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Tipo de Evento", False, False, False, "", "")
            slueEvento.ShowPopup()
            Exit Sub
        End If

        If slueUsuario.Text = "" Then
            objMsgBoxVoz.Show("Asignelo a un Usuario", False, False, False, "", "")
            slueUsuario.ShowPopup()
            Exit Sub
        End If
        If txtNombre.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Nombre", False, False, False, "", "")
            txtNombre.Focus()
            Exit Sub
        End If
        ' The general setting with Id 1 decides whether the free-text place or the space lookup is
        ' required.
        Dim bUsaEspacios As Boolean = objFunciones.Vinculo("ConfiguracionGeneral", "bUsarEspacio", "Id", 1, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Booleano, "")
        If txtLugar.Text = "" And bUsaEspacios = False Then
            objMsgBoxVoz.Show("Introduzca un Lugar", False, False, False, "", "")
            txtLugar.Focus()
            Exit Sub
        End If
        If slueEspacio.Text = "" And bUsaEspacios = True Then
            objMsgBoxVoz.Show("Seleccione un Espacio", False, False, False, "", "")
            slueEspacio.ShowPopup()
            Exit Sub
        End If
        Dim nId As Long
        ' Keeps the event id so the row can be located again and nIdEvento restored after the
        ' stage reload.
        nId = nIdEvento
        bbDuplicar.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        lblInfoTipoIvaDistinto.Visible = False
        chkDetalles.Checked = False
        EditaEvento()
        grdGruposView.Focus() ' El foco debe estar en el Grid para que al editar tenga datos
        ' A new event only exists in the grid after EditaEvento, so its row is located by id
        ' there.
        If bEventoNuevo Then
            grdGruposView.FocusedRowHandle = grdGruposView.LocateByValue("numID", CInt(nIdEvento))
            Application.DoEvents()
            grdGruposView.SelectRow(grdGruposView.FocusedRowHandle)
            grdGrupos.Focus()

            bEventoNuevo = False
        End If

        ' Reloads the event grid filtered by the stage in slueGrupos and clears the outside-load
        ' flags.
        If bEventoNuevoDesdefuera Or bCambiarEtapa = True Or bCargaDesdeFuera Then
            LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & objFunciones.QuitarNuloN(slueGrupos.EditValue))
            bEventoNuevoDesdefuera = False
            bCargaDesdeFuera = False
            nIdEvento = nId
        End If
        nbTodos.Visible = True
        lblComision.Text = ""
        txtPorComision.EditValue = 0
        grdGruposView.FocusedRowHandle = grdGruposView.LocateByValue("numID", CInt(nId))
        grdGruposView.SelectRow(grdGruposView.FocusedRowHandle)
        Application.DoEvents()
        grdGrupos.Focus()

        NavigationOpciones.SelectedPageIndex = 0
        NavigationMAIN.SelectedPageIndex = 0

        CtlBarraCrm1.EliminarBarra()
        CtlBarraCrm1.CrearHtmlControl()
        CtlBarraCrm1.SeleccionarTile(slueGrupos.EditValue)

        ' When the stage changed, the grid is read a second time with the same filter, after the
        ' tile bar has been rebuilt.
        If bCambiarEtapa = True Then
            LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & objFunciones.QuitarNuloN(slueGrupos.EditValue))
        End If
        ' Converting an empty EditValue to Integer throws, and the exception is ignored, so no
        ' tile is selected.
        Try
            Dim seleccionTile As Integer = slueGrupos.EditValue
            CtlBarraCrm1.SeleccionarTile(seleccionTile)

        Catch ex As Exception

        End Try
        bCambiarEtapa = False
        ' The edit fields are cleared only after the grid, tiles and stage flag have been handled.
        BorrarCampos()
        slueCliente.Enabled = True
        slueDomiEnvio.Enabled = True
        txtInfoDomicilio.Enabled = True
        cmdCambiarCliente.Visible = False
        cmdInfoVincular.Visible = True
        If bUsaCkeckList Then CtlCheckList1.Colorear()
        RefrescaGrid()


    End Sub

    Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click
        GuardarContinuar()
    End Sub

    ''' <summary>
    ''' Returns the row's bolPagado flag. A null cell or a value that cannot be converted gives
    ''' False.
    ''' </summary>
    Private Function BloquearCeldaBooleana(view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, row As Integer) As Boolean
        Try
            Dim bPagado As Boolean = Convert.ToBoolean(view.GetRowCellValue(row, "bolPagado"))
            Return bPagado
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
