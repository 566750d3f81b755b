' Handles the CRM event form's links to purchasing and document features: supplier delivery notes
' and invoices prefilled from the current event, a refresh of the main events grid from SQL, stage
' colouring and sorting, document line details, and uploading PDF copies to Google Drive.
' RefrescaGrid loads the grid and then calls CrearDependencia, which subscribes to changes in
' CRM_Eventos. A change notification lands in EventoRecibeDependenciaSQL, which drops the spent
' subscription and queues RefrescaGrid on the UI thread, and that call subscribes again. The
' methods share form state, mainly nIdEvento (0 while no event is loaded), dep, sCol and
' bPrimeraCargaDet.
Imports DevExpress.Spreadsheet.Layout
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraReports.UI
Imports Google
Imports Google.Apis.Calendar.v3
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Drive.v3
Imports Google.Apis.Drive.v3.Data
Imports Google.Apis.Util.Store
Imports System.Data.SqlClient
Imports System.IO
Imports System.Runtime.ConstrainedExecution
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Utils


Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the supplier delivery note form in new-record mode and fills it from this event; with
    ''' nIdEvento = 0 there is no event to link, so nothing happens.
    ''' </summary>
    Private Sub bbAlbPro_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbAlbPro.ItemClick
        If nIdEvento = 0 Then
            Exit Sub
        End If

        Dim FechaAnterior As Date

        ' If that form is already open in any mode other than "CONSULTAS", it is holding another
        ' document, so the user is warned, the form is focused and nothing is overwritten.
        If modAbrirForms.GetOpenFormTitles("ALBARANES PROVEEDORES") = True Then
            If frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede Crear el Albarán de Proveedor", False, False, False, "Hay una en MODO " + frmAlbaranesProve.CtlBarraMtoGestion1.ModoBarra, "")
                frmAlbaranesProve.Focus()
                Exit Sub
            End If
        End If

        Me.GuardarContinuar()
        modInicio.AbrirFrmEspereConBloqueo()

        frmAlbaranesProve.MdiParent = modInicio.frmPrincipal
        frmAlbaranesProve.Show()
        ' The fields below are written only after Show and AutoAltas, so they land on the form as
        ' those calls leave it.
        frmAlbaranesProve.AutoAltas("", 0)


        FechaAnterior = dtFecha.EditValue
        ' The document date is today, while the start and return dates copy the event's start and
        ' end dates, and txtIdEvento ties the document to this event.
        frmAlbaranesProve.dtFecha.EditValue = Now
        frmAlbaranesProve.dtFechaInicio.EditValue = dtFecha.EditValue
        frmAlbaranesProve.dtFechaDevol.EditValue = dtFechaFin.EditValue
        frmAlbaranesProve.txtIdEvento.EditValue = nIdEvento

        ' Observations hold the event name plus a venue: the selected space if there is one, else
        ' the free-text place; for example, name "Boda", no space and place "Finca" give "Boda", a
        ' line break, then "Finca".
        If slueEspacio.Text = "" Then
            frmAlbaranesProve.memObservaciones.Text = txtNombre.Text + vbNewLine + txtLugar.Text
        Else
            frmAlbaranesProve.memObservaciones.Text = txtNombre.Text + vbNewLine + slueEspacio.Text
        End If
        frmAlbaranesProve.memNotas.Text = memObservaciones.Text

        frmAlbaranesProve.txtSolicitadoPor.Text = txtSolicitadoPor.Text

        frmAlbaranesProve.slueEvento.EditValue = slueEvento.EditValue
        frmAlbaranesProve.slueNombre.Enabled = False


        modInicio.CerrarFrmEspereConBloqueo()
    End Sub

    ''' <summary>
    ''' Follows the same flow as bbAlbPro_ItemClick for supplier invoices, except that the event's
    ''' own observations are not copied into a notes field.
    ''' </summary>
    Private Sub bbFacPro_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbFacPro.ItemClick
        If nIdEvento = 0 Then
            Exit Sub
        End If

        If modAbrirForms.GetOpenFormTitles("FACTURAS PROVEEDORES") = True Then
            If frmFacturasProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                objMsgBoxVoz.Show("No se puede Crear la Factura de Proveedor", False, False, False, "Hay una en MODO " + frmFacturasProve.CtlBarraMtoGestion1.ModoBarra, "")
                frmFacturasProve.Focus()
                Exit Sub
            End If
        End If

        Me.GuardarContinuar()
        modInicio.AbrirFrmEspereConBloqueo()

        frmFacturasProve.MdiParent = modInicio.frmPrincipal
        frmFacturasProve.Show()
        frmFacturasProve.AutoAltas("", 0)

        Dim FechaAnterior As Date
        FechaAnterior = dtFecha.EditValue
        frmFacturasProve.dtFecha.EditValue = Now
        frmFacturasProve.dtFechaInicio.EditValue = dtFecha.EditValue
        frmFacturasProve.dtFechaDevol.EditValue = dtFechaFin.EditValue
        frmFacturasProve.txtIdEvento.EditValue = nIdEvento

        If slueEspacio.Text = "" Then
            frmFacturasProve.memObservaciones.Text = txtNombre.Text + vbNewLine + txtLugar.Text
        Else
            frmFacturasProve.memObservaciones.Text = txtNombre.Text + vbNewLine + slueEspacio.Text
        End If


        frmFacturasProve.txtSolicitadoPor.Text = txtSolicitadoPor.Text

        frmFacturasProve.slueEvento.EditValue = slueEvento.EditValue
        frmFacturasProve.slueNombre.Enabled = False

        modInicio.CerrarFrmEspereConBloqueo()
    End Sub

    ''' <summary>
    ''' Pending documents can only be listed for a client, so with none chosen the client picker is
    ''' opened instead; otherwise the button hides and documents of the type in cboTipoDoc are
    ''' loaded.
    ''' </summary>
    Private Sub cmdInfoVincular_Click(sender As System.Object, e As System.EventArgs) Handles cmdInfoVincular.Click
        If slueCliente.Text = "" Then
            objMsgBoxVoz.Show("Debe Seleccionar un Cliente", False, False, False, "", "")
            slueCliente.ShowPopup()
        Else

            cmdInfoVincular.Visible = False

            CargarDocPendientes(cboTipoDoc.Text, slueCliente.EditValue)
        End If
    End Sub

    ''' <summary>
    ''' Colours each stage row with the nColor1 and nColorTexto stored for its IdEtapa in the CRM
    ''' table, looked up row by row through Vinculo.
    ''' </summary>
    Private Sub slueGruposView_RowStyle(sender As Object, e As RowStyleEventArgs) Handles slueGruposView.RowStyle
        Dim View As GridView = TryCast(sender, GridView)
        Dim IdEtapa As String
        Dim nColor1, nColorTexto As Integer
        IdEtapa = View.GetRowCellValue(e.RowHandle, "IdEtapa") 'Nombre de la Columna "IdEtapa"

        nColor1 = modInicio.objFunciones.Vinculo("CRM", "nColor1", "IdEtapa", IdEtapa, 1, 0, "")
        nColorTexto = modInicio.objFunciones.Vinculo("CRM", "nColorTexto", "IdEtapa", IdEtapa, 1, 0, "")

        ' Color.FromArgb with one Integer reads it as a 32-bit ARGB value, so the stored numbers
        ' must carry the alpha byte to show as opaque colours.
        e.Appearance.BackColor = Color.FromArgb(nColor1)
        e.Appearance.ForeColor = Color.FromArgb(nColorTexto)
    End Sub

    ''' <summary>
    ''' Ignores partial or invalid text; for a new event (nIdEvento = 0) the end date follows the
    ''' start date, while a loaded event keeps its own end date.
    ''' </summary>
    Private Sub dtFecha_TextChanged(sender As System.Object, e As System.EventArgs) Handles dtFecha.TextChanged
        If Not IsDate(dtFecha.EditValue) Then Exit Sub

        If nIdEvento = 0 Then dtFechaFin.EditValue = dtFecha.EditValue

        txtNombre.Focus()

    End Sub

    ''' <summary>
    ''' Runs only when the user's configuration enables Google Calendar; the label shows the
    ''' selected calendar's name and is hidden when none is selected.
    ''' </summary>
    Private Sub SeleccionarInfoCalendario()
        If modInicio.objConfiguracion.struConfiUsuarios.GoogleCalendario = False Then Exit Sub

        If objGoogleCalendario.cboCalendarioSeleccionado.Text = "" Then
            lblInfoCalendario.Visible = False
            lblInfoCalendario.Text = ""
        Else
            lblInfoCalendario.Visible = True
            lblInfoCalendario.Text = objGoogleCalendario.cboCalendarioSeleccionado.Text
        End If

    End Sub

    ''' <summary>
    ''' Reloads the events grid under the current filters, keeps the user's scroll and focus
    ''' position, renews the change subscription and reselects the last event consulted.
    ''' </summary>
    Private Sub RefrescaGrid()

        Dim ssFiltroTotal As String
        Dim sSQL As String
        Dim nTopRowIndex As Integer
        Dim nIdFocus As Integer

        ' Only archived or only active events are shown, following the bcArchivados toggle.
        If bcArchivados.Checked = True Then
            ssFiltroTotal = " AND CRM_Eventos.bolArchivado=1 "
        Else
            ssFiltroTotal = " AND CRM_Eventos.bolArchivado=0 "
        End If

        ' DoEvents lets the progress panel paint before the blocking query runs.
        ProgressPanel1.Visible = True
        Application.DoEvents()

        'Guarda El Foco Actual, para volver a Situarle el Cursor
        nTopRowIndex = grdGruposView.TopRowIndex
        nIdFocus = grdGruposView.FocusedRowHandle

        ' BeginUpdate holds back grid repaints until the matching EndUpdate further down, so the
        ' data source swap and the focus restore are drawn once.
        grdGrupos.BeginUpdate()


        bNoRefrescarGrid = True
        Dim sUsuario As String


        ' In multi-user CRM mode every event with a user is listed; otherwise only events owned by
        ' the current user number.
        If objConfiguracion.struConfiUsuarios.MultiUsuarioCRM = True Then
            sUsuario = " WHERE CRM_Eventos.numIdUsuario<>0"
        Else
            sUsuario = " WHERE CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If

        If chkVinculos = False Then
            ' Joins stages to events, event types and clients, adds the user, archive and ssFiltro
            ' conditions and sorts by event date; because the WHERE tests CRM_Eventos columns,
            ' which are NULL where no event matched a stage, such rows are dropped.
            sSQL = "SELECT CRM_Eventos.fFechaCreado, CRM_Eventos.bolCeremonia, CRM_Eventos.memAnotaciones, CRM.nColor1, CRM.nColorTexto, CRM_Eventos.HoraCalendario, CRM_Eventos.HoraCalendarioFin, CRM_Eventos.nProgresoCL , CRM_Eventos.strObserva, CRM_Eventos.strFotografo, CRM_Eventos.bolArchivado, CRM_Eventos.strTienePedido, CRM_Eventos.fecFechaAviso, CRM_Eventos.bCobrado , CRM_Eventos.bFacturado, CRM_Eventos.numIdEspacio, CRM_Eventos.bolAdjuntos, CRM_Eventos.strProduccion, CRM_Eventos.strObserva, CRM_Eventos.sEmail, CRM_Eventos.strDJ, CRM_Eventos.bolDia, CRM_Eventos.bolNoche, CRM_Eventos.strNombreCliente, CRM_Eventos.sTelefono1, CRM_Eventos.sTelefono2, CRM_Eventos.sContacto, CRM_Eventos.numID, CRM_Eventos.IdEtapa, CRM_Eventos.nCdCliente, CRM_Eventos.numIdUsuario, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, CRM_Eventos.sLugar, CRM.sNombreEtapa, Clientes.strNombre, Eventos.nCdEvento, CRM_Eventos.fUltContacto, CRM_Eventos.fProxContacto, Eventos.nColorEvento, Eventos.nColorTextoEvento, CRM_Eventos.numImportePropuesto FROM CRM LEFT OUTER JOIN CRM_Eventos ON CRM.IdEtapa = CRM_Eventos.IdEtapa LEFT OUTER JOIN Eventos ON Eventos.nCdEvento = CRM_Eventos.nCdEvento LEFT OUTER JOIN Clientes ON CRM_Eventos.nCdCliente = Clientes.numCdCliente " + sUsuario + ssFiltroTotal + ssFiltro + " ORDER BY CRM_Eventos.fFechaEvento" 'CRM de Etapas  CRM_Eventos de Citas
            dt = objFunciones.LlenarDataTable(sSQL)
            grdGrupos.DataSource = dt
        Else
            ' With chkVinculos set, LlenaGridGrupos fills the grid instead of this query.
            LlenaGridGrupos("")
        End If


        'Crear la Dependencia
        CrearDependencia()

        ' Focus and scroll are restored by row handle and index, so after rows are added or
        ' removed they may point at a different record.
        grdGruposView.FocusedRowHandle = nIdFocus
        grdGruposView.TopRowIndex = nTopRowIndex

        grdGrupos.EndUpdate()
        ProgressPanel1.Visible = False

        'Selecciona El Último Evento Consultado
        CargarUltimoEvento()

        ' The documents grid is sized to the space left by the options panel: 347 pixels with the
        ' panel shown, 404 without it.
        If bPanelOpcionesvisible = True Then
            PanelOpciones.Visible = True
            grdDocumentos.Height = 347
        Else
            PanelOpciones.Visible = False
            grdDocumentos.Height = 404
        End If

    End Sub

    ''' <summary>
    ''' Registers a SQL query notification on CRM_Eventos; the query names its columns and uses
    ''' two-part dbo names, which SqlDependency requires for a subscription to be accepted.
    ''' </summary>
    Sub CrearDependencia()
        Dim sSQL As String

        sSQL = "SELECT  dbo.[CRM_Eventos].nProgresoCL, dbo.[CRM_Eventos].strTienePedido, dbo.[CRM_Eventos].strNombreCliente, dbo.[CRM_Eventos].sEmail,dbo.[CRM_Eventos].strDJ, dbo.[CRM_Eventos].bolDia, dbo.[CRM_Eventos].bolNoche, dbo.[CRM_Eventos].sTelefono1, dbo.[CRM_Eventos].sContacto, dbo.[CRM_Eventos].fFechaEvento, dbo.[CRM_Eventos].nCdCliente, dbo.[CRM_Eventos].IdEtapa, dbo.[CRM_Eventos].numIdUsuario,  dbo.[CRM_Eventos].numIdEspacio, dbo.[CRM_Eventos].nCdEvento, dbo.[CRM_Eventos].sLugar, dbo.[CRM_Eventos].fecFechaAviso, dbo.[CRM_Eventos].fUltContacto, dbo.[CRM_Eventos].fProxContacto FROM dbo.[CRM_Eventos]"
        dep = modInicio.ExecuteSqlConSqlDependency(sSQL)
        ' The handler is attached to each new dep object and removed again from it in
        ' EventoRecibeDependenciaSQL, so a subscription never keeps more than one handler.
        AddHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL

    End Sub

    ''' <summary>
    ''' SqlDependency raises OnChange on a thread-pool thread, not on the form's UI thread.
    ''' </summary>
    Private Sub EventoRecibeDependenciaSQL(sender As Object, e As SqlNotificationEventArgs)

        If dep Is Nothing Then Exit Sub

        ' A SqlDependency notifies only once, so the handler is removed and dep cleared;
        ' RefrescaGrid, queued here, calls CrearDependencia to subscribe again. While dep is
        ' Nothing, further notifications are ignored.
        'This is necessary because the event is fired only once.
        RemoveHandler dep.OnChange, AddressOf EventoRecibeDependenciaSQL
        dep = Nothing

        ' BeginInvoke marshals RefrescaGrid onto the UI thread without blocking the notification
        ' thread; the refresh is queued only when the call arrives off the UI thread.
        If Me.InvokeRequired Then
            grdGrupos.BeginInvoke(New MethodInvoker(AddressOf RefrescaGrid))


        End If
    End Sub

    ''' <summary>
    ''' CustomColumnSort comparer that orders rows by IdEtapa as a number, so stage 10 sorts after
    ''' stage 9 instead of before it as text would.
    ''' </summary>
    Private Sub OrdenarView(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs)
        Dim nNumOrden1 As Integer
        Dim nNumOrden2 As Integer

        nNumOrden1 = Convert.ToInt32(slueGruposView.GetListSourceRowCellValue(e.ListSourceRowIndex1, slueGruposView.Columns("IdEtapa")))
        nNumOrden2 = Convert.ToInt32(slueGruposView.GetListSourceRowCellValue(e.ListSourceRowIndex2, slueGruposView.Columns("IdEtapa")))

        If nNumOrden1 < nNumOrden2 Then
            e.Result = -1

        Else
            If nNumOrden1 > nNumOrden2 Then
                e.Result = 1
            Else
                e.Result = 0
            End If
        End If

        e.Handled = True

    End Sub

    ''' <summary>
    ''' For a new event only, picking an event type prefills the responsible user, the name and the
    ''' place from that type's Eventos row, matched on the focused nCdEvento.
    ''' </summary>
    Private Sub slueEvento_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueEvento.QueryCloseUp
        If nIdEvento = 0 Then
            Dim sUsuario, sUsuarioAsignado, sNombreEvento, sLugar As String
            'Responsable Asignado
            sUsuario = modInicio.objFunciones.Vinculo("Eventos", "sUsuario", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), 0, 1, "")
            'ID Usuario
            sUsuarioAsignado = modInicio.objFunciones.Vinculo("ConfiguracionUsuarios", "numIdUsuario", "strUsuario", sUsuario, 1, 0, "")
            'Nombre del Evento
            sNombreEvento = modInicio.objFunciones.Vinculo("Eventos", "sNombre", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), 0, 1, "")
            'Vemos si Tiene Un Lugar Asignado (Para Saber que es un Evento Patronal)
            sLugar = modInicio.objFunciones.Vinculo("Eventos", "sLugar", "nCdEvento", slueEventoView.GetFocusedRowCellValue("nCdEvento"), 0, 1, "")


            ' Empty lookups leave whatever the user already typed untouched.
            If sUsuarioAsignado <> "" Then
                slueUsuario.EditValue = sUsuarioAsignado
            End If
            If sNombreEvento <> "" Then
                txtNombre.Text = sNombreEvento
            End If

            If sLugar <> "" Then
                txtLugar.Text = sLugar
            End If
        End If

        ' Focus moves to the place field whether or not anything was prefilled.
        txtLugar.Focus() '26-05-2020

    End Sub

    ''' <summary>
    ''' Keeps the view of the detail rows just expanded in the form-level detailView field.
    ''' </summary>
    Private Sub GridGastosView_MasterRowExpanded(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.CustomMasterRowEventArgs) Handles GridGastosView.MasterRowExpanded
        Dim View As GridView = TryCast(sender, GridView)
        detailView = TryCast(View.GetDetailView(e.RowHandle, e.RelationIndex), GridView)

    End Sub

    ''' <summary>
    ''' Changing the purchase-document option reloads the expense control only while an event is
    ''' loaded.
    ''' </summary>
    Private Sub cboOpcionesDocCompras_TextChanged(sender As Object, e As EventArgs) Handles cboOpcionesDocCompras.TextChanged
        If nIdEvento = 0 Then Exit Sub
        CargarControlGastos(False)
    End Sub

    ''' <summary>
    ''' Shows the lines of one document in grdAuxiliar; table, key column and price column come in
    ''' as names and go into the SQL as they are, while the document number has its quotes doubled.
    ''' </summary>
    Private Sub LlenaGridDetalles(ByVal sNombreCampoDoc As String, ByVal ssTablaCon As String, ByVal sNombrePrecio As String, ByVal sNumDoc As String)
        Dim sSQL As String
        Dim dt As DataTable
        Dim sDatosGridView As New Funciones.DiseñoGrid

        sSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numDto, numCantidad, numImporte, " & sNombrePrecio & ", numDiasAlq, numCoeficiente, fecFechaInicio, fecFechaFin, strGrupoRef, strSubGrupoRef FROM " & ssTablaCon & " WHERE " & sNombreCampoDoc & "='" & Replace(sNumDoc, "'", "''") & "'"

        'ImagenColumnaNum , " ", Config , Tip
        sDatosGridView.sDatosGridView = {{" ", "imgImagenes", "25", "Object"}, {"Referencia", "strReferencia", "100", "Texto"}, {"Descripción", "strDescripcion", "215", "Memo"},
                            {"Cant.", "numCantidad", "70", "Cantidad"}, {"Precio", sNombrePrecio, "85", "Precio"}, {"% Dto.", "numDto", "80", "Porcentaje"}, {"Importe", "numImporte", "85", "Importe"}, {"Días", "numDiasAlq", "70", "Entero"}, {"Coef.", "numCoeficiente", "70", "Cantidad"}, {"Fecha Inicio", "fecFechaInicio", "90", "Fecha"}, {"Fecha Fin", "fecFechaFin", "90", "Fecha"},
                            {"Grupo Referencia", "strGrupoRef", "150", "Texto"}, {"SubGrupo Referencia", "strSubGrupoRef", "150", "Texto"}}


        ' bPrimeraCargaDet is passed before being set to True, so only the first call sees its
        ' starting value and every later call sees True.
        dt = objDesignerGridBand.CrearColumnasGrid(grdAuxiliar, grdAuxiliarView, "Referencias", sDatosGridView.sDatosGridView, "Referencias", ssTablaCon, sSQL, False, bPrimeraCargaDet, False, False, False, Nothing)

        bPrimeraCargaDet = True
        grdAuxiliar.DataSource = dt

        ' The detail grid is hidden when the document has no lines.
        If grdAuxiliarView.RowCount > 0 Then
            grdAuxiliar.Visible = True
        Else
            grdAuxiliar.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Checked shows page 0 of the utility frame, unchecked shows page 1.
    ''' </summary>
    Private Sub chkDetalles_CheckedChanged(sender As Object, e As EventArgs) Handles chkDetalles.CheckedChanged
        If chkDetalles.Checked Then
            NavigationFrameUtil.SelectedPageIndex = 0
        Else
            NavigationFrameUtil.SelectedPageIndex = 1
        End If

    End Sub

    ''' <summary>
    ''' Exports a document as a PDF report, replaces any copy with the same name in the listed Drive
    ''' folder, uploads it and marks the document as uploaded.
    ''' </summary>
    Private Sub ConvertirDocPdfGoogleDrive(sNumDoc As String, nCodCli As Long, sTipoDoc As String, sFormato As String, sGrupo As String, sTabla As String, sNombreCampoDoc As String)
        Dim XtraReport As XtraReport = New XtraReport()

        Dim sArchivoAux As String

        ' The Drive name is "<number> - <type>.pdf"; for example, number "P-15" and type
        ' "Presupuesto Cliente" give "P-15 - Presupuesto Cliente.pdf".
        sArchivoAux = sNumDoc & " - " & sTipoDoc & ".pdf"

        ' A listed file is matched to its Drive ID by its position in FilesListBox, which is
        ' assumed to line up with FileListID; the delete request is started and not awaited.
        For Each Archivos In CtlGoogleDrive1.FilesListBox.Items
            If sArchivoAux = Archivos Then
                objGoogleDrive.service.Files.Delete(objGoogleDrive.FileListID(CtlGoogleDrive1.FilesListBox.Items.IndexOf(Archivos))).ExecuteAsync()
            End If
        Next

        ' The PDF is first written to the user's RutaPDF folder under the same name.
        sArchivoAux = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & sNumDoc & " - " & sTipoDoc & ".pdf"
        ' The report is filtered to the one document by its key column, with quotes in the number
        ' doubled.
        XtraReport = objInformes.DameRpt(sFormato, sGrupo, " WHERE " & sTabla & "." & sNombreCampoDoc & "='" & Replace(sNumDoc, "'", "''") & "'", True)

        Try
            Using stream As New FileStream(sArchivoAux, FileMode.Create)
                XtraReport.ExportToPdf(stream)
                stream.Close()
            End Using

            ' With no folder entered (empty or root), a folder named after the event is created in
            ' the root and its ID stored on the event, so later uploads go there.
            If objGoogleDrive.currentFolder = "" Or objGoogleDrive.currentFolder = "root" Then
                cmdCrearCarpeta.Visible = False
                CtlGoogleDrive1.EnterFolder("root", False)
                CtlGoogleDrive1.CreateFolder(objFunciones.CaracterNoValido(txtNombre.Text))
                objFunciones.ExecuteSql("UPDATE CRM_Eventos SET strIdCarpetaDrive='" & CtlGoogleDrive1.sIdCarpeta & "' WHERE numID=" & nIdEvento)
            End If

            ' The dialog is never shown; it only holds the path so that FileNames yields a
            ' one-item array for AddRange.
            Dim s As New OpenFileDialog
            s.FileName = sArchivoAux

            CtlGoogleDrive1.UploadsListBox.Items.AddRange(s.FileNames)
            ' The target folder is queued next to the file, so upload entries and folders stay
            ' paired by position.
            CtlGoogleDrive1.FolderToUploadFileList.Add(objGoogleDrive.currentFolder)
            CtlGoogleDrive1.CheckBeforeStartingUpload()

            ' The document is flagged as uploaded and the event's document list is reloaded to
            ' reflect it.
            objFunciones.ExecuteSql("UPDATE " & sTabla & " SET bSubidoDrive=1 WHERE " & sNombreCampoDoc & "='" & Replace(sNumDoc, "'", "''") & "'")

            CargarDocumentosEvento()

        Catch ex As Exception
            ' Any failure in export, folder creation or upload ends in this single message for the
            ' document number.
            objMsgBoxVoz.Show("Problemas al Convenrtir a Formato PDF el Documento Nº: " & sNumDoc, False, False, False, "", "")
        End Try

        ' sCol, set by the row click handlers, is cleared once the conversion attempt ends.
        sCol = ""

    End Sub

    ''' <summary>
    ''' Clicking a quote row shows its lines and selects its PDF in the Drive file list when one is
    ''' there.
    ''' </summary>
    Private Sub GridViewPreV_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles GridViewPreV.RowCellClick
        Dim View As GridView = TryCast(sender, GridView)

        Dim sNombreCampoDoc As String
        Dim ssTablaCon As String
        Dim sNombrePrecio As String
        Dim sNumDoc As String
        Dim nFila As Integer
        Dim bEncontrado As Boolean
        Dim sArchivoAux As String

        sNumDoc = View.GetRowCellValue(View.FocusedRowHandle, "strNumPresupuesto")

        sNombreCampoDoc = "strNumPresupuesto"
        ssTablaCon = "ConPreClientes"
        sNombrePrecio = "numPrecio"

        LlenaGridDetalles(sNombreCampoDoc, ssTablaCon, sNombrePrecio, sNumDoc)
        lblInfodetalles.Text = "Articulos Incluídos en el Presupuesto Nº " & View.GetRowCellValue(View.FocusedRowHandle, "strNumPresupuesto")

        ' The clicked column's name is kept in sCol for later steps, which clear it again.
        sCol = e.Column.Name

        sArchivoAux = View.GetRowCellValue(View.FocusedRowHandle, "strNumPresupuesto") & " - Presupuesto Cliente.pdf"

        Try
            bEncontrado = False
            ' Each item is selected in turn while searching, so the matching file stays selected
            ' when the loop exits.
            For nFila = 0 To CtlGoogleDrive1.FilesListBox.Items.Count - 1
                CtlGoogleDrive1.FilesListBox.SelectedIndex = nFila

                If sArchivoAux = CtlGoogleDrive1.FilesListBox.SelectedItem.ToString Then
                    Application.DoEvents()
                    bEncontrado = True
                    Exit For
                End If
            Next

            If bEncontrado = False Then
                ' Without a match no file is left selected.
                CtlGoogleDrive1.FilesListBox.SelectedIndex = -1
            End If

        Catch ex As Exception
            ' Errors while scanning the list end the handler with no message.
            Exit Sub
        End Try

    End Sub

End Class
