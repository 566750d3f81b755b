' Handlers for the CRM form's sales-document grids: they save in-grid edits of sales quotes to
' PreClientes, react to a quote's status change by moving the CRM event to a configured stage, and
' colour status cells. They also email the selected sales documents as PDFs and open the
' follow-up, notices, event-info and grouping views. The GotFocus handlers record the last focused
' sales grid in nView, which the email button reads to decide which table and report to use.
' nIdEvento is the current event: the buttons refuse to act when it is 0, and the stage logic uses
' it to find the event's row. Navigation switches pages through NavigationMAIN.SelectedPageIndex.
Imports Funciones
Imports Informes

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Saves an edited quote cell and then applies the side effects of a status change. Only
    ''' String-typed columns are written; changes to other column types skip straight to the expense
    ''' reload at the end.
    ''' </summary>
    Private Sub GridViewPreV_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridViewPreV.CellValueChanged
        Dim grd As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        grd = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        Dim sSQL As String
        Select Case e.Column.ColumnType()
            Case Type.GetType("System.String")
                ' The edited value has its single quotes doubled and is written to the column
                ' named by the grid field, keyed on the row's strNumPresupuesto.
                sSQL = "UPDATE PreClientes SET " & e.Column.FieldName & "='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE strNumPresupuesto ='" & Replace(objFunciones.QuitarNulo(grd.GetRowCellValue(e.RowHandle, "strNumPresupuesto")), "'", "''") & "'"
                objFunciones.ExecuteSql(sSQL)

                If e.Column.Name = "colstrEstado" Then
                    If objFunciones.QuitarNulo(e.Value) = "Confirmado" Then
                        ' A stage of 0 in the user configuration means no automatic stage move on
                        ' confirmation. Otherwise the stage lookup gets the new stage,
                        ' nIdEtapaCambio and bCambiarEtapa record the change, and the event's row
                        ' is focused and selected in the groups grid.
                        If objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM <> 0 Then
                            slueGrupos.EditValue = objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM
                            nIdEtapaCambio = objConfiguracion.struConfiUsuarios.nEtpaConfirmadoCRM
                            bCambiarEtapa = True
                            grdGruposView.FocusedRowHandle = grdGruposView.LocateByValue("numID", CInt(nIdEvento))
                            Application.DoEvents()
                            grdGruposView.SelectRow(grdGruposView.FocusedRowHandle)
                            CtlBarraCrm1.SeleccionarTile(objConfiguracion.struConfiUsuarios.nEtpaInicioCRM)

                            Dim nColor As Integer

                            ' The stage colour is read from CRM.nColor1 for the stage now in
                            ' slueGrupos and treated as an ARGB integer for the label.
                            nColor = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", slueGrupos.EditValue, NumTipoDato.numero, NumTipoDato.numero, "")
                            lblColorEtapa.BackColor = Color.FromArgb(nColor)
                        End If
                    End If
                    If objFunciones.QuitarNulo(e.Value) = "Rechazado" Then
                        ' A rejected quote gives up its availability: its Presupuesto entries are
                        ' removed and sDispo is cleared on its ConPreClientes lines.
                        objDisponibilidad.EliminarDisponibilidad("Presupuesto", grd.GetRowCellValue(e.RowHandle, "strNumPresupuesto"))
                        objFunciones.ExecuteSql("UPDATE ConPreClientes SET sDispo='' WHERE strNumPresupuesto='" & Replace(objFunciones.QuitarNulo(grd.GetRowCellValue(e.RowHandle, "strNumPresupuesto")), "'", "''") & "'")
                    End If
                    ' This rental block runs on every status change of a rental quote, whatever
                    ' the new status. It only acts when the current user's bIncluirPre setting is
                    ' true.
                    If grd.GetRowCellValue(e.RowHandle, "bolAlquiler") = True Then
                        Dim bIncluirPre As Boolean
                        bIncluirPre = objFunciones.Vinculo("ConfiguracionUsuarios", "bIncluirPre", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.numero, Funciones.NumTipoDato.boolean, "")
                        If bIncluirPre Then
                            objAvisosAlquiler.PresupuestosConfirmados(grd.GetRowCellValue(e.RowHandle, "strNumPresupuesto"), False)
                            InsertarLineaControlAlquiler(grd.GetRowCellValue(e.RowHandle, "strNumPresupuesto"), "Presupuesto Venta", objFunciones.Usuario, "EDITAR")
                        End If
                    End If
                    If objFunciones.QuitarNulo(e.Value) = "Rechazado" Then
                        If objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM <> 0 Then
                            Dim Dt As DataTable
                            Dim Dr As DataRow
                            Dim bRechazos As Boolean
                            ' This reads all quotes of the event after the UPDATE above, so the
                            ' quote just rejected already counts as Rechazado.
                            sSQL = "SELECT strEstado FROM PreClientes WHERE numIdEvento=" & nIdEvento
                            Dt = objFunciones.LlenarDataTable(sSQL)
                            ' bRechazos becomes true if any quote of the event is not rejected,
                            ' and then the stage stays. For example, with three quotes (two
                            ' Rechazado, one Pendiente) the stage does not move. With one quote or
                            ' none the loop is skipped and the stage moves.
                            If Dt.Rows.Count > 1 Then
                                Dr = Dt.Rows(0)
                                For Each Dr In Dt.Rows
                                    If Dr("strEstado") <> "Rechazado" Then
                                        bRechazos = True
                                    End If
                                Next
                            End If
                            If bRechazos = False Then
                                slueGrupos.EditValue = objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM
                                nIdEtapaCambio = objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM
                                bCambiarEtapa = True
                                grdGruposView.FocusedRowHandle = grdGruposView.LocateByValue("numID", CInt(nIdEvento))
                                Application.DoEvents()
                                grdGruposView.SelectRow(grdGruposView.FocusedRowHandle)

                                Dim nColor As Integer

                                nColor = objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", slueGrupos.EditValue, NumTipoDato.numero, NumTipoDato.numero, "")
                                lblColorEtapa.BackColor = Color.FromArgb(nColor)
                                CtlBarraCrm1.SeleccionarTile(objConfiguracion.struConfiUsuarios.nEtpaInicioCRM)
                            End If
                        End If
                    End If
                End If
        End Select

        ' Runs after every cell change, including changes to columns of other types.
        CargarControlGastos(False)
    End Sub
    ''' <summary>
    ''' Runs before the new value is committed.
    ''' </summary>
    Private Sub GridViewPreV_CellValueChanging(
                   sender As Object,
                   e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) _
                   Handles GridViewPreV.CellValueChanging


        Try
            ' Keeps the cell's display text from before the edit in sAntiguoValor. Any error while
            ' reading it is ignored.
            sAntiguoValor = GridViewPreV.GetFocusedDisplayText
        Catch ex As Exception

        End Try

        ' The Enter keystroke is sent only while the auto-filter row is hidden.
        If GridViewPreV.OptionsView.ShowAutoFilterRow = False Then

            Try
                Dim x As DevExpress.XtraEditors.Repository.RepositoryItem
                ' A column without a ColumnEdit makes the next line throw, and the Catch swallows
                ' it, so no key is sent.
                x = GridViewPreV.Columns(e.Column.FieldName).ColumnEdit

                If x.EditorTypeName = "ComboBoxEdit" Then
                    ' For combo-box editors, an Enter keystroke is sent to the active editor.
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Colours the quote grid's strEstado and strEstadoContrato cells by their value.
    ''' </summary>
    Private Sub GridViewPreV_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridViewPreV.RowCellStyle
        Dim grd As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        grd = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        ' Status values other than the four listed keep the grid's default appearance.
        If e.Column.FieldName = "strEstado" Then
            Select Case objFunciones.QuitarNulo(grd.GetRowCellValue(e.RowHandle, "strEstado"))
                Case "Confirmado"
                    e.Appearance.BackColor = Color.Gold
                    e.Appearance.ForeColor = Color.Red
                Case "Pendiente"
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Case "Rechazado"
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                Case "Finalizado"
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
            End Select
        End If
        If e.Column.FieldName = "strEstadoContrato" Then
            Select Case objFunciones.QuitarNulo(grd.GetRowCellValue(e.RowHandle, "strEstadoContrato"))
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
                ' Contract states that are not listed, including empty, get a neutral
                ' WhiteSmoke/Black look.
                Case Else
                    e.Appearance.BackColor = Color.WhiteSmoke
                    e.Appearance.ForeColor = Color.Black
            End Select
        End If
        ' This runs last, so for flagged rows it overrides the back colour of every cell, status
        ' cells included, while keeping their fore colour.
        If grd.GetRowCellValue(e.RowHandle, "bNoCambiaCliDesdeCRM") = True Then
            e.Appearance.BackColor = Color.Silver
        End If
    End Sub
    ''' <summary>
    ''' Uses the same colour table as GridViewPreV_RowCellStyle but without the silver override for
    ''' bNoCambiaCliDesdeCRM rows. Any change to the colours has to be made in both handlers.
    ''' </summary>
    Private Sub GridViewPreC_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridViewPreC.RowCellStyle
        Dim grd As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        grd = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        If e.Column.FieldName = "strEstado" Then
            Select Case objFunciones.QuitarNulo(grd.GetRowCellValue(e.RowHandle, "strEstado"))
                Case "Confirmado"
                    e.Appearance.BackColor = Color.Gold
                    e.Appearance.ForeColor = Color.Red
                Case "Pendiente"
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Case "Rechazado"
                    e.Appearance.BackColor = Color.Black
                    e.Appearance.ForeColor = Color.White
                Case "Finalizado"
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
            End Select
        End If
        If e.Column.FieldName = "strEstadoContrato" Then
            Select Case objFunciones.QuitarNulo(grd.GetRowCellValue(e.RowHandle, "strEstadoContrato"))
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
                    e.Appearance.BackColor = Color.WhiteSmoke
                    e.Appearance.ForeColor = Color.Black
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Each of the four sales grids stores itself in nView on focus, so cmdEnviarEmail_Click acts
    ''' on the last one focused.
    ''' </summary>
    Private Sub GridViewPreV_GotFocus(sender As Object, e As EventArgs) Handles GridViewPreV.GotFocus
        nView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
    End Sub
    Private Sub GridViewPedV_GotFocus(sender As Object, e As EventArgs) Handles GridViewPedV.GotFocus
        nView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
    End Sub
    Private Sub GridViewAlbV_GotFocus(sender As Object, e As EventArgs) Handles GridViewAlbV.GotFocus
        nView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
    End Sub
    Private Sub GridViewFacV_GotFocus(sender As Object, e As EventArgs) Handles GridViewFacV.GotFocus
        nView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
    End Sub

    ''' <summary>
    ''' Sends every selected document of the last focused sales grid as PDF attachments in one email
    ''' to their common customer.
    ''' </summary>
    Private Sub cmdEnviarEmail_Click(sender As Object, e As EventArgs) Handles cmdEnviarEmail.Click
        Dim nQueCliente As Long
        Dim sCampo As String
        Dim sTabla As String
        Dim sNombreInforme As String
        Dim sCampoForm As String
        Dim rpt As New DevExpress.XtraReports.UI.XtraReport
        Dim dr As MsgBoxResult
        dr = objMsgBoxVoz.Show("¿Desea Enviar por E-mail los Documentos Seleccionados?", False, True, False, "", "")

        If dr = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The view name picks the table, the key field, the report name and the customer field
        ' that holds the report format.
        Select Case nView.Name
            Case "GridViewPreV"
                sCampo = "strNumPresupuesto"
                sTabla = "PreClientes"
                sNombreInforme = "Presupuesto de Ventas"
                sCampoForm = "strFormatoPresu"
            Case "GridViewPedV"
                sCampo = "strNumPedido"
                sTabla = "PedClientes"
                sNombreInforme = "Pedido de Ventas"
                sCampoForm = "strFormatoPedi"
            Case "GridViewAlbV"
                sCampo = "strNumAlbaran"
                sTabla = "AlbClientes"
                sNombreInforme = "Albarán de Ventas"
                sCampoForm = "strFormatoAlba"
            Case "GridViewFacV"
                sCampo = "strNumFactura"
                sTabla = "FacClientes"
                sNombreInforme = "Factura de Ventas"
                sCampoForm = "strFormatoFactu"
            ' Any other view name shows the supplier message and stops before anything is built.
            Case Else
                objMsgBoxVoz.Show("No se Puede enviar por E-mail Documentos de Proveedores", False, False, False, "", "")
                Exit Sub
        End Select
        ' -1 marks that no customer has been seen yet, so the first data row sets it without
        ' comparing. Negative row handles (group rows) are skipped.
        Dim nClienteDoc As Long = -1
        For Each nFilaSel As Integer In nView.GetSelectedRows()
            If nFilaSel >= 0 Then
                nQueCliente = objFunciones.Vinculo(sTabla, "numCdCliente", sCampo, objFunciones.QuitarNulo(nView.GetRowCellValue(nFilaSel, sCampo)), NumTipoDato.cadena, NumTipoDato.numero, "")
                ' For example, rows of customers 15 and 15 pass, but 15 followed by 22 stops here.
                ' The wait form has not been opened yet at that point.
                If nClienteDoc <> -1 AndAlso nQueCliente <> nClienteDoc Then
                    objMsgBoxVoz.Show("Los Documentos Seleccionados pertenecen a Clientes distintos", False, False, False, "", "")
                    Exit Sub
                End If
                nClienteDoc = nQueCliente
            End If
        Next
        ' Every selected document is the customer nQueCliente's, so his format serves them all.
        Dim sFormato As String = objFunciones.Vinculo("Clientes", sCampoForm, "numCdCliente", nQueCliente, NumTipoDato.numero, NumTipoDato.cadena, "")
        ' The Finally block closes the wait form opened here.
        AbrirFrmEspere()
        Try
        For i = 0 To nView.SelectedRowsCount - 1
            If nView.GetSelectedRows()(i) >= 0 Then
                Dim nFila As Integer
                nFila = nView.GetSelectedRows()(i)

                ' Each report is filtered to one document by table.key = number, with quotes
                ' doubled in the number.
                rpt = objInformes.DameRpt(sFormato, sNombreInforme, " WHERE " & sTabla & "." & sCampo & "='" & Replace(objFunciones.QuitarNulo(nView.GetRowCellValue(nFila, sCampo)), "'", "''") & "'", True)
                ' The PDF path is built the same way here and in AdjuntarArchivo, for example
                ' c:\Temp\Presupuesto de Ventas 123.pdf. The two strings must stay identical.
                rpt.ExportToPdf("c:\Temp\" & sNombreInforme & " " & nView.GetRowCellValue(nFila, sCampo) & ".pdf")

                objEnviarEmails.AdjuntarArchivo("c:\Temp\" & sNombreInforme & " " & nView.GetRowCellValue(nFila, sCampo) & ".pdf")

            End If
        Next


        Dim sEmail As String
        ' All selected data rows belong to one client, checked above, so every attached PDF goes
        ' to that client's address. If no data row was processed it is still 0.
        sEmail = objFunciones.Vinculo("Clientes", "strEmail", "numCdCliente", nQueCliente, NumTipoDato.numero, NumTipoDato.cadena, "")

        Dim RTE As DevExpress.XtraRichEdit.RichEditControl
        RTE = ComposicionBody(sTabla, True, slueCliente.Text)
        Dim sCuerpo As String
        ' RichEditControl.Text is plain text, so the body is sent without the composed formatting.
        sCuerpo = RTE.Text
        Dim bOK As Boolean

        ' The report name is used as the subject, and the attachments queued above go with this
        ' message.
        bOK = objEnviarEmails.EnvioEmails(sEmail, sNombreInforme, sCuerpo, Nothing, Nothing, False, False)
        If bOK = False Then
            objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & sEmail, Nothing)
        End If

        Finally
            ' The wait form closes here, also when an exception is raised above.
            CerrarFrmEspere()
        End Try
    End Sub

    ''' <summary>
    ''' Requires a current event, then calls Adjuntar(True), the same call made by
    ''' cmdAdjuntos_Click.
    ''' </summary>
    Private Sub cmdAdjuntar_Click(sender As Object, e As EventArgs) Handles cmdAdjuntar.Click
        If nIdEvento = 0 Then
            objMsgBoxVoz.Show("Seleccione un Evento", False, False, False, "", "")
            Exit Sub
        End If
        Adjuntar(True)
    End Sub

    ''' <summary>
    ''' Makes the same check and the same Adjuntar(True) call as cmdAdjuntar_Click.
    ''' </summary>
    Private Sub cmdAdjuntos_Click(sender As Object, e As EventArgs) Handles cmdAdjuntos.Click
        If nIdEvento = 0 Then
            objMsgBoxVoz.Show("Seleccione un Evento", False, False, False, "", "")
            Exit Sub
        End If
        Adjuntar(True)
    End Sub
    ''' <summary>
    ''' Opens the event's follow-up history modally.
    ''' </summary>
    Private Sub cmdConversaciones_Click(sender As Object, e As EventArgs) Handles cmdConversaciones.Click
        Dim frm As New frmSeguimiento

        If nIdEvento = 0 Then
            objMsgBoxVoz.Show("Seleccione un Evento", False, False, False, "", "")
            Exit Sub
        End If
        ' On page 0 the caption comes from the focused row of the groups grid. On other pages it
        ' comes from the event's text boxes.
        If NavigationMAIN.SelectedPageIndex = 0 Then
            frm.lblNombreEvento.Text = "Evento: " & grdGruposView.GetFocusedRowCellValue("strNombreCliente") & " - " & grdGruposView.GetFocusedRowCellValue("sLugar")
        Else
            frm.lblNombreEvento.Text = "Evento: " & txtNombre.Text & " - " & txtLugar.Text
        End If
        frm.MostrarSeguimiento(nIdEvento, "CRM")
        frm.ShowDialog()

        ' Refreshes the notifications once the follow-up dialog has closed.
        NotificacionesBarra()
    End Sub

    ''' <summary>
    ''' Loads the notices with CargarAvisosEvento(True) and shows them modally.
    ''' </summary>
    Private Sub bbAvisos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbAvisos.ItemClick
        Dim frm As New frmCRM_Avisos

        frm.CargarAvisosEvento(True)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' The button caption serves as the toggle state. Renaming either caption string breaks the
    ''' switch between the two views.
    ''' </summary>
    Private Sub bbVistaUsuarios_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbVistaUsuarios.ItemClick
        If bbVistaUsuarios.Caption = "Vista Agrupada por Usuarios" Then
            ' Groups the events grid by user and then by stage name.
            objFunciones.CrearDOSGruposGRID(grdGrupos, grdGruposView, "numIdUsuario", "sNombreEtapa", False, 2, 2)
            bbVistaUsuarios.Caption = "Vista por Eventos"
        Else
            grdGruposView.ClearGrouping()
            bbVistaUsuarios.Caption = "Vista Agrupada por Usuarios"
        End If
        ' Always returns to page 0, where the events grid is.
        NavigationMAIN.SelectedPageIndex = 0
    End Sub

    ''' <summary>
    ''' Copies the current event's data into CtlInfoEvento1 and shows it on page 2.
    ''' </summary>
    Private Sub cmdInfoEvento_Click_1(sender As Object, e As EventArgs) Handles cmdInfoEvento.Click
        Dim sDireccion As String
        ' The space's location is looked up only when a space is chosen. Otherwise sDireccion
        ' stays Nothing, which VB compares equal to "", so the maps text further down is left
        ' alone.
        If slueEspacio.Text <> "" Then
            sDireccion = objFunciones.Vinculo("CRM_Espacios", "strUbicacion", "numIdEspacio", slueEspacio.EditValue, NumTipoDato.numero, NumTipoDato.cadena, "")
        End If

        CtlInfoEvento1.nIdEvento = nIdEvento

        objSlueGrid.CargarProyectosEvento(CtlInfoEvento1.slueProyectosView, CtlInfoEvento1.slueProyectos, nIdEvento)

        CtlInfoEvento1.sNombreEvento = txtNombre.Text
        CtlInfoEvento1.lblEvento.Text = txtNombre.Text
        CtlInfoEvento1.dtFechaFin.EditValue = dtFechaFin.EditValue
        CtlInfoEvento1.dtFecha.EditValue = dtFecha.EditValue

        ' The observations and the address are filled only when empty, so text already in the
        ' control is not overwritten.
        If CtlInfoEvento1.memObservacionesEvento.Text = "" Then
            CtlInfoEvento1.memObservacionesEvento.Text = memObservacionesEvento.Text
        End If

        If CtlInfoEvento1.memDireccion.Text = "" Then
            CtlInfoEvento1.memDireccion.Text = txtLugar.Text
        End If
        CtlInfoEvento1.InicializarControl()

        ' The project lookup is set from txtIdProyecto after InicializarControl has run.
        CtlInfoEvento1.slueProyectos.EditValue = CtlInfoEvento1.txtIdProyecto.EditValue

        ' The maps field gets the space location only when one was found and the field is still
        ' empty.
        If sDireccion <> "" Then
            If CtlInfoEvento1.memGoogleMaps.Text = "" Then
                CtlInfoEvento1.memGoogleMaps.Text = sDireccion
            End If
        End If

        NavigationMAIN.SelectedPageIndex = 2
    End Sub

    ''' <summary>
    ''' Leaving the info control returns to page 1 and reloads the expense control.
    ''' </summary>
    Private Sub CtlInfoEvento1_ClickSalir() Handles CtlInfoEvento1.ClickSalir
        NavigationMAIN.SelectedPageIndex = 1
        CargarControlGastos(False)
    End Sub
End Class
