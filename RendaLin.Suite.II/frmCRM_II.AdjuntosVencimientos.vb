' Handles event actions on the CRM form: opening a WhatsApp web chat for a phone number,
' duplicating the focused event, listing and opening the attachments stored in Docu_Fotos,
' unlinking supplier receipts, creating a Google Drive folder, and saving text edits made in the
' sales and purchase document grids. Most handlers build SQL from the shared field nIdEvento, the
' id of the event currently loaded, and treat 0 as no event. After a change, handlers refresh the
' grids by calling the form's loaders, such as LlenaGridGrupos and CargarDocumentosEvento, instead
' of patching rows by hand. Each text cell edited in a document grid is saved at once with one
' UPDATE, keyed by that grid's document-number column.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraScheduler
Imports Google.Apis.Calendar.v3.Data
Imports NodaTime
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports System.IO

Partial Public Class frmCRM_II
  Inherits DevExpress.XtraEditors.XtraForm

  Private Sub cmdWhasap1_Click(sender As Object, e As EventArgs) Handles cmdWhasap1.Click
    ' An empty phone number is never sent; the TextChanged handlers further down also hide this
    ' button in that case.
    If txtTelfono1.Text <> "" Then
      modInicio.EnviarWhatsappWeb(txtTelfono1.Text)
    End If
  End Sub

  Private Sub cmdWhasap2_Click(sender As Object, e As EventArgs) Handles cmdWhasap2.Click
    If txtTelfono2.Text <> "" Then
      modInicio.EnviarWhatsappWeb(txtTelfono2.Text)
    End If
  End Sub

  Private Sub bbDuplicar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbDuplicar.ItemClick
    ' nIdEvento of 0 means no event is loaded, so there is nothing to duplicate.
    If nIdEvento = 0 Then
      modInicio.objMsgBoxVoz.Show("Seleccione un Evento", False, False, False, "", "")
      Exit Sub
    End If

    Dim res As MsgBoxResult = modInicio.objMsgBoxVoz.Show("¿Desea Duplicar el Evento?", False, True, False, "", "")
    If res = MsgBoxResult.No Then Exit Sub

    ' The id is read again from the focused row of the groups grid, so the copy is made from the
    ' row the user sees.
    nIdEvento = grdGruposView.GetFocusedRowCellValue("numID")
    ' Loads the focused event with both flags set, then calls AltaEvento to store it as a new
    ' event.
    CargaEvento(True, True)
    AltaEvento()
    ' Reloads the groups limited to the current stage; with nIdEtapa = 3 the appended filter is "
    ' AND CRM_Eventos.IdEtapa=3".
    LlenaGridGrupos(" AND CRM_Eventos.IdEtapa=" & Me.nIdEtapa)
    modInicio.CerrarFrmEspere()
  End Sub

  ''' <summary>
  ''' Lists the attachments of the current event: Docu_Fotos rows whose strNumDoc equals nIdEvento
  ''' as text and whose strTipoDoc is 'Eventos_CRM'.
  ''' </summary>
  Private Sub CargarAdjuntos()
    Dim strSql As String
    Dim Grids As New Funciones.DiseñoGrid

    strSql = "SELECT strNombreArchivo,strComentarios, strEXT, numID FROM Docu_Fotos WHERE strNumDoc='" & nIdEvento & "' AND strTipoDoc='Eventos_CRM'"

    ' Each row gives one grid column as caption, field, width and editor kind, in display order.
    Grids.sDatosGridView = {{"Archivo", "strNombreArchivo", "360", "Memo"},
                            {"Observaciones", "strComentarios", "350", "Memo"},
                            {"EXT", "strEXT", "60", "Texto"},
                            {"ID", "numID", "50", "Entero"}}

    ' CrearColumnasGrid builds the banded columns for these definitions, runs strSql and returns
    ' the data source bound to the grid.
    GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(
      GridControl, BandedGridView1, "Listado de Archivos", Grids.sDatosGridView,
      "Listado de Archivos Compartidos Almacenados en la Base de Datos",
      "Docu_Fotos", strSql, False, False, False, False, False, Nothing)

    ' numID and strEXT stay in the data because the double-click handler reads them from the
    ' focused row, but the user does not see them.
    BandedGridView1.Columns.Item("numID").Visible = False
    BandedGridView1.Columns.Item("strEXT").Visible = False

    ' The grid is hidden when the event has no attachments.
    If BandedGridView1.RowCount > 0 Then
      GridControl.Visible = True
    Else
      GridControl.Visible = False
    End If
  End Sub

  ''' <summary>
  ''' Opens the focused attachment in the suite viewer that matches its extension, passing the
  ''' stored bytes when there are any.
  ''' </summary>
  Private Sub BandedGridView1_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView1.DoubleClick
    Dim strSql As String
    Dim DTAux As DataTable
    Dim memFichero() As Byte
    Dim dtRow As DataRow
    Dim StrPath As String
    Dim strTipo As String
    Dim lExiste As String
    Dim nCodigo As Long

    strTipo = objFunciones.QuitarNulo(BandedGridView1.GetFocusedDataRow("strEXT"))
    nCodigo = objFunciones.QuitarNulo(BandedGridView1.GetFocusedDataRow("numID"))
    StrPath = objFunciones.QuitarNulo(BandedGridView1.GetFocusedDataRow("strNombreArchivo"))
    ' The default path is the user's PDF folder plus the stored name; RutaPDF "Docs" and name
    ' "plano.pdf" give "Docs\plano.pdf". A non-empty strRutaImagen replaces it below.
    StrPath = objConfiguracion.struConfiUsuarios.RutaPDF & "\" & StrPath

    ' The bytes and the original path are fetched only now, for the single row being opened, not
    ' by the listing query.
    strSql = "SELECT memFichero, strRutaImagen FROM Docu_Fotos WHERE numID=" & BandedGridView1.GetFocusedRowCellValue("numID")
    DTAux = objFunciones.LlenarDataTable(strSql)

    If DTAux.Rows.Count > 0 Then
      dtRow = DTAux.Rows(0)

      ' With no stored bytes, the file must come from strRutaImagen; if that path is missing on
      ' disk the user is told and nothing opens. If strRutaImagen is also empty, the default path
      ' built above is kept.
      If IsDBNull(dtRow("memFichero")) = True Then
        If objFunciones.QuitarNulo(dtRow("strRutaImagen")) <> "" Then
          StrPath = dtRow("strRutaImagen")
          lExiste = File.Exists(StrPath)
          If lExiste = False Then
            objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
            Return
          End If
        End If
      Else
        'Obtenemos el Fichero memFichero 
        memFichero = dtRow("memFichero")
        ' With stored bytes present, a non-empty original path still becomes the path handed to
        ' the viewer along with the bytes.
        If objFunciones.QuitarNulo(dtRow("strRutaImagen")) <> "" Then
          StrPath = dtRow("strRutaImagen")
        End If
      End If
    Else
      lExiste = File.Exists(BandedGridView1.GetFocusedRowCellValue("numID"))
      If lExiste = True Then
        objFunciones.GuardarArchivo(BandedGridView1.GetFocusedRowCellValue("numID"), StrPath)
      Else
        objMsgBoxVoz.Show("El Archivo no existe en la Ruta Original", False, False, False, "", "")
        Return
      End If

      strSql = "SELECT memFichero FROM Docu_Fotos WHERE numID=" & BandedGridView1.GetFocusedRowCellValue("numID")
      DTAux = objFunciones.LlenarDataTable(strSql)
      If DTAux.Rows.Count > 0 Then
        dtRow = DTAux.Rows(0)

        'Obtenemos el Fichero memFichero 
        memFichero = dtRow("memFichero")
      End If
    End If

    ' A non-empty strRutaImagen takes precedence as the path handed to the viewer.
    If objFunciones.QuitarNulo(dtRow("strRutaImagen")) <> "" Then
      StrPath = objFunciones.QuitarNulo(dtRow("strRutaImagen"))
    End If
    ' The extension is compared upper-cased, so "pdf" and "PDF" both reach the PDF viewer; an
    ' extension not listed opens nothing and shows no message.
    Select Case UCase(strTipo)
      Case "MP4", "AVI", "MP3"
        ' Video and audio files get only the path, not the stored bytes.
        objSuite.ArchivoVisorVideos(StrPath, frmPrincipal)
      Case "PDF"
        objSuite.ArchivoVisorPDF(StrPath, memFichero, frmPrincipal, nCodigo)
      Case "XLS", "XLSX", "CSV"
        objSuite.ArchivoHojaCalculo(StrPath, memFichero, frmPrincipal, nCodigo)
      Case "TXT", "DOC", "DOCX", "RTF"
        objSuite.ArchivoProcesadorTexto(StrPath, memFichero, frmPrincipal, nCodigo)
      Case "GIF", "JPG", "JPEG", "WMF", "BMP", "PNG", "CAM"
        objSuite.ArchivoDiseñoImagen(StrPath, memFichero, frmPrincipal, nCodigo)
      Case "MSG", "EML"
        objSuite.ArchivoVisorMSGOutlook(StrPath, memFichero, frmPrincipal, nCodigo)
    End Select

  End Sub

  ''' <summary>
  ''' The Delete key on the supplier receipts grid unlinks the focused receipt from its event.
  ''' </summary>
  Private Sub GridVtosProView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridVtosProView.KeyDown
    Dim SelView As BandedGridView = TryCast(sender, BandedGridView)
    Dim strSQL As String

    If e.KeyCode = Keys.Delete Then
      ' With no rows there is no receipt to unlink.
      If SelView.RowCount = 0 Then Exit Sub

      Dim res As MsgBoxResult = modInicio.objMsgBoxVoz.Show("¿Desea Desvincular el Recibo Nº: " & SelView.GetFocusedRowCellValue("strNumRecibo") & "?", False, True, False, "", "")
      If res = MsgBoxResult.Yes Then
        modInicio.AbrirFrmEspere()

        ' The link is cleared by setting numIdEvento to 0 on the row matching both the event id
        ' and the receipt number; the receipt stays in VtosProveedores. Quotes in the number are
        ' doubled, so O'1 is sent as 'O''1'.
        strSQL = "UPDATE VtosProveedores SET numIdEvento=0 WHERE numIdEvento=" & SelView.GetFocusedRowCellValue("numIdEvento") & " AND strNumRecibo='" & Replace(objFunciones.QuitarNulo(SelView.GetFocusedRowCellValue("strNumRecibo")), "'", "''") & "'"
        objFunciones.ExecuteSql(strSQL)

        ' The row is removed from this grid directly, then the panels that depend on the link are
        ' reloaded.
        SelView.DeleteSelectedRows()
        SelView.UpdateCurrentRow()

        ' Reloads the pending shared purchases for the selected customer, the event's documents
        ' and the expense control.
        CargarDocPendientes("Compras Compartidas", slueCliente.EditValue)
        CargarDocumentosEvento()
        CargarControlGastos(False)

        modInicio.CerrarFrmEspere()
      End If
    End If
  End Sub

  Private Sub cmdCrearCarpeta_Click(sender As Object, e As EventArgs) Handles cmdCrearCarpeta.Click

    ' The button hides after one click, even when Google Drive is off for the user.
    cmdCrearCarpeta.Visible = False
    If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then
      ' The folder is created at the Drive root, named from txtNombre after CaracterNoValido
      ' processes it, and the id left in sIdCarpeta is stored on the event's CRM_Eventos row.
      CtlGoogleDrive1.EnterFolder("root", False)
      CtlGoogleDrive1.CreateFolder(objFunciones.CaracterNoValido(txtNombre.Text))
      objFunciones.ExecuteSql("UPDATE CRM_Eventos SET strIdCarpetaDrive='" & Replace(objFunciones.QuitarNulo(CtlGoogleDrive1.sIdCarpeta), "'", "''") & "' WHERE numID=" & nIdEvento)
    End If

  End Sub

  ''' <summary>
  ''' The Drive control raises this event so the form reloads the event's documents.
  ''' </summary>
  Private Sub CtlGoogleDrive1_CargarDocumentosEvento() Handles CtlGoogleDrive1.CargarDocumentosEvento
    CargarDocumentosEvento()
  End Sub

  Private Sub bbIncluirVinculos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbIncluirVinculos.ItemClick
    ' chkVinculos switches whether linked documents are included; the caption names what the next
    ' click will do.
    If chkVinculos = False Then
      chkVinculos = True
      bbIncluirVinculos.Caption = "Ocultar Documentos Vinculados"
    Else
      chkVinculos = False
      bbIncluirVinculos.Caption = "Incluír Documentos Vinculados"
    End If
    ' After the refill, groups are expanded and focus returns to nnRow - 1; nnRow 5 focuses row
    ' handle 4.
    LlenaGridGrupos("")
    grdGruposView.ExpandAllGroups()
    grdGruposView.FocusedRowHandle = nnRow - 1
  End Sub

  Private Sub bbSelectorEventos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbSelectorEventos.ItemClick
    frmSelectorEventos.Show()
  End Sub

  ''' <summary>
  ''' When the user picker closes with no event chosen, the event picker opens next.
  ''' </summary>
  Private Sub slueUsuario_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueUsuario.QueryCloseUp
    If slueEvento.Text = "" Then
      slueEvento.ShowPopup()
    End If
  End Sub

  Private Sub slueUsuario_Popup(sender As Object, e As EventArgs) Handles slueUsuario.Popup
    ' The five lookup editors share the same popup routine, sluePopupIntro.
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueCliente_Popup(sender As Object, e As EventArgs) Handles slueCliente.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueEvento_Popup(sender As Object, e As EventArgs) Handles slueEvento.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueEspacio_Popup(sender As Object, e As EventArgs) Handles slueEspacio.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueWP_Popup(sender As Object, e As EventArgs) Handles slueWP.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub CargarImagenes()

    ' Images are filtered by sTipoDoc 'CRM', strReferencia equal to the event id and
    ' strNumDocumento 'CRM', the same three values set on the gallery control below.
    Dim strFiltroSql As String = " WHERE sTipoDoc='CRM' AND strReferencia='" & nIdEvento & "' AND strNumDocumento='CRM' "
    Dim fGaleria As New frmGaleriaImagenes

    CtlGaleriaImagenes1.strReferencia = nIdEvento
    CtlGaleriaImagenes1.sTipoDoc = "CRM"
    CtlGaleriaImagenes1.sNumDocumento = "CRM"
    CtlGaleriaImagenes1.CargaImagenes(strFiltroSql)

  End Sub

  Private Sub nbTodos_Click(sender As Object, e As EventArgs) Handles nbTodos.Click
    ' Showing all groups hides the button that asked for it.
    nbTodos.Visible = False
    LlenaGridGrupos("")
  End Sub

  Private Sub bbVistaGantt_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbVistaGantt.ItemClick
    Dim frmGantt As New frmVistaGantt
    frmGantt.ShowDialog()
  End Sub

  ''' <summary>
  ''' Switching archived events reloads the groups and the last event, goes back to the first
  ''' navigation page and hides nbTodos.
  ''' </summary>
  Private Sub bcArchivados_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bcArchivados.CheckedChanged
    LlenaGridGrupos("")
    CargarUltimoEvento()
    NavigationMAIN.SelectedPageIndex = 0
    nbTodos.Visible = False
  End Sub

  Private Sub grdGruposView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdGruposView.CustomDrawCell
  End Sub

  Private Sub txtTelfono1_TextChanged(sender As Object, e As EventArgs) Handles txtTelfono1.TextChanged
    ' Each WhatsApp button is visible only while its phone box has text.
    If txtTelfono1.Text = "" Then cmdWhasap1.Visible = False Else cmdWhasap1.Visible = True
  End Sub

  Private Sub txtTelfono2_TextChanged(sender As Object, e As EventArgs) Handles txtTelfono2.TextChanged
    If txtTelfono2.Text = "" Then cmdWhasap2.Visible = False Else cmdWhasap2.Visible = True
  End Sub

  Private Sub cmdVerResumen_Click(sender As Object, e As EventArgs) Handles cmdVerResumen.Click

    ' The summary form takes the editor's current values, saved or not, is parented to the main
    ' MDI window and is shown without blocking.
    frmResumenGastos.nIdEvento = nIdEvento
    frmResumenGastos.lblNombreEvento.Text = txtNombre.Text
    frmResumenGastos.lblLugar.Text = txtLugar.Text
    frmResumenGastos.lblEspacio.Text = slueEspacio.Text
    frmResumenGastos.dtFecha.EditValue = dtFecha.EditValue
    frmResumenGastos.dtFechaFin.EditValue = dtFechaFin.EditValue

    frmResumenGastos.MdiParent = frmPrincipal
    frmResumenGastos.Show()

  End Sub

  ''' <summary>
  ''' Only string columns are written back; edits to other column types are not saved here. The
  ''' column name comes from the edited field and quotes in both values are doubled: editing
  ''' strObservaciones to "ok" on invoice F1 runs UPDATE FacClientes SET strObservaciones='ok' WHERE
  ''' strNumFactura ='F1'.
  ''' </summary>
  Private Sub GridViewFacV_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewFacV.CellValueChanged
    Dim ViewSel As BandedGridView = TryCast(sender, BandedGridView)
    Dim strSQL As String
    Dim tipoacambio As Type = e.Column.ColumnType
    If tipoacambio = GetType(String) Then
      'cambio de un campo de tipo cadena de ahi que hay que encerrar el valor entre "
      strSQL = "UPDATE FacClientes SET " & e.Column.FieldName & "='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE strNumFactura ='" & Replace(objFunciones.QuitarNulo(ViewSel.GetRowCellValue(e.RowHandle, "strNumFactura")), "'", "''") & "'"
      objFunciones.ExecuteSql(strSQL)
    End If
  End Sub

  ''' <summary>
  ''' Same rule as the sales invoices, against FacProveedores keyed by strNumFactura.
  ''' </summary>
  Private Sub GridViewFacC_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewFacC.CellValueChanged
    Dim ViewSel As BandedGridView = TryCast(sender, BandedGridView)
    Dim strSQL As String
    Dim tipoacambio As Type = e.Column.ColumnType
    If tipoacambio = GetType(String) Then
      'cambio de un campo de tipo cadena de ahi que hay que encerrar el valor entre "
      strSQL = "UPDATE FacProveedores SET " & e.Column.FieldName & "='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE strNumFactura ='" & Replace(objFunciones.QuitarNulo(ViewSel.GetRowCellValue(e.RowHandle, "strNumFactura")), "'", "''") & "'"
      objFunciones.ExecuteSql(strSQL)
    End If
  End Sub

  ''' <summary>
  ''' Same rule for sales delivery notes: AlbClientes keyed by strNumAlbaran.
  ''' </summary>
  Private Sub GridViewAlbV_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewAlbV.CellValueChanged
    Dim ViewSel As BandedGridView = TryCast(sender, BandedGridView)
    Dim strSQL As String
    Dim tipoacambio As Type = e.Column.ColumnType
    If tipoacambio = GetType(String) Then
      'cambio de un campo de tipo cadena de ahi que hay que encerrar el valor entre "
      strSQL = "UPDATE AlbClientes SET " & e.Column.FieldName & "='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE strNumAlbaran ='" & Replace(objFunciones.QuitarNulo(ViewSel.GetRowCellValue(e.RowHandle, "strNumAlbaran")), "'", "''") & "'"
      objFunciones.ExecuteSql(strSQL)
    End If
  End Sub

  ''' <summary>
  ''' Same rule for purchase delivery notes: AlbProveedores keyed by strNumAlbaran.
  ''' </summary>
  Private Sub GridViewAlbC_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewAlbC.CellValueChanged
    Dim ViewSel As BandedGridView = TryCast(sender, BandedGridView)
    Dim strSQL As String
    Dim tipoacambio As Type = e.Column.ColumnType
    If tipoacambio = GetType(String) Then
      'cambio de un campo de tipo cadena de ahi que hay que encerrar el valor entre "
      strSQL = "UPDATE AlbProveedores SET " & e.Column.FieldName & "='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE strNumAlbaran ='" & Replace(objFunciones.QuitarNulo(ViewSel.GetRowCellValue(e.RowHandle, "strNumAlbaran")), "'", "''") & "'"
      objFunciones.ExecuteSql(strSQL)
    End If
  End Sub

  ''' <summary>
  ''' Same rule for sales orders: PedClientes keyed by strNumPedido.
  ''' </summary>
  Private Sub GridViewPedV_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewPedV.CellValueChanged
    Dim ViewSel As BandedGridView = TryCast(sender, BandedGridView)
    Dim strSQL As String
    Dim tipoacambio As Type = e.Column.ColumnType
    If tipoacambio = GetType(String) Then
      'cambio de un campo de tipo cadena de ahi que hay que encerrar el valor entre "
      strSQL = "UPDATE PedClientes SET " & e.Column.FieldName & "='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE strNumPedido ='" & Replace(objFunciones.QuitarNulo(ViewSel.GetRowCellValue(e.RowHandle, "strNumPedido")), "'", "''") & "'"
      objFunciones.ExecuteSql(strSQL)
    End If
  End Sub

  ''' <summary>
  ''' Same rule for purchase orders: PedProveedores keyed by strNumPedido.
  ''' </summary>
  Private Sub GridViewPedC_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewPedC.CellValueChanged
    Dim ViewSel As BandedGridView = TryCast(sender, BandedGridView)
    Dim strSQL As String
    Dim tipoacambio As Type = e.Column.ColumnType
    If tipoacambio = GetType(String) Then
      'cambio de un campo de tipo cadena de ahi que hay que encerrar el valor entre "
      strSQL = "UPDATE PedProveedores SET " & e.Column.FieldName & "='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE strNumPedido ='" & Replace(objFunciones.QuitarNulo(ViewSel.GetRowCellValue(e.RowHandle, "strNumPedido")), "'", "''") & "'"
      objFunciones.ExecuteSql(strSQL)
    End If
  End Sub

  ''' <summary>
  ''' Same rule for supplier quotes: PreProveedores keyed by strNumPresupuesto.
  ''' </summary>
  Private Sub GridViewPreC_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridViewPreC.CellValueChanged
    Dim ViewSel As BandedGridView = TryCast(sender, BandedGridView)
    Dim strSQL As String
    Dim tipoacambio As Type = e.Column.ColumnType
    If tipoacambio = GetType(String) Then
      'cambio de un campo de tipo cadena de ahi que hay que encerrar el valor entre "
      strSQL = "UPDATE PreProveedores SET " & e.Column.FieldName & "='" & Replace(objFunciones.QuitarNulo(e.Value), "'", "''") & "' WHERE strNumPresupuesto ='" & Replace(objFunciones.QuitarNulo(ViewSel.GetRowCellValue(e.RowHandle, "strNumPresupuesto")), "'", "''") & "'"
      objFunciones.ExecuteSql(strSQL)
    End If
  End Sub

End Class
