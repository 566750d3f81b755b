' Drives the toolbar actions of the customer delivery-note form and builds its line-detail grid.
' The linked-documents, follow-up, due-date and attachment handlers react to toolbar events, all
' keyed by the document number in txtNumeroDoc. MostrarDetallesDOCUMENTOS defines every grid
' column and then shows or hides columns from the rental checkbox, global configuration and user
' price permissions. The bPrimeraVez flag makes saved column layout load on only one call.
' CalcularIva and PanelAltaArticulos respond to edits by recalculating tax or opening the article
' entry panel with defaults taken from the header.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the linked-documents dialog limited to this delivery note, with the client, supplier
    ''' and archived options hidden. The wait form covers the setup and is closed before ShowDialog,
    ''' so it does not stay over the modal dialog; the dialog is disposed once it returns.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickVinculos() Handles CtlBarraMtoGestion1.ClickVinculos
        AbrirFrmEspere() : Dim objDocumentosVinculados As New frmDocVinculados
        objDocumentosVinculados.CtlDocumentosVinculos.chkArchivados.Visible = False
        objDocumentosVinculados.CtlDocumentosVinculos.pcCli.Visible = False
        objDocumentosVinculados.CtlDocumentosVinculos.pcPro.Visible = False
        objDocumentosVinculados.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
        objDocumentosVinculados.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.ForeColor = Color.White
        objDocumentosVinculados.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        objDocumentosVinculados.CtlDocumentosVinculos.lblInfoDoc.Text = "    DOCUMENTOS VINCULADOS "
        ' Single quotes are doubled so the number stays inside the SQL literal: A'1 becomes
        ' 'A''1'. The filter is assigned before InicializaRejillaAlbaranV runs.
        objDocumentosVinculados.CtlDocumentosVinculos.sFiltro = " WHERE AlbClientes.strNumAlbaran='" & txtNumeroDoc.Text.Replace("'", "''") & "'"
        objDocumentosVinculados.CtlDocumentosVinculos.InicializaRejillaAlbaranV()
        objDocumentosVinculados.CtlDocumentosVinculos.cmdSoloPend.Visible = False
        objDocumentosVinculados.CtlDocumentosVinculos.cmdIncluirVinculos.Visible = False

        CerrarFrmEspere()
        objDocumentosVinculados.ShowDialog() : objDocumentosVinculados.Dispose()
    End Sub
    ''' <summary>
    ''' Users barred from seeing prices get a message and nothing else. Otherwise the button toggles
    ''' the detail frame between the due-dates page (2) and the lines page (0).
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickVencimientos() Handles CtlBarraMtoGestion1.ClickVencimientos
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then objMsgBoxVoz.Show("No tiene Permisos para Consultar Vencimientos", False, False, False, "", "") : Exit Sub
        ' In a single-line If, every statement after Then is conditional, so Exit Sub runs only
        ' when page 2 was already showing. BotonesGris runs in both cases.
        BotonesGris() : If Me.NavigationFrameDetalle.SelectedPageIndex = 2 Then Me.NavigationFrameDetalle.SelectedPageIndex = 0 : Exit Sub
        NavigationFrameDetalle.SelectedPageIndex = 2
        CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.BackColor = Color.LimeGreen
        CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.ForeColor = Color.White
        NavigationFramePie.SelectedPageIndex = 0
    End Sub
    ''' <summary>
    ''' Shows the follow-up dialog titled with the note number and customer name. The alert bar is
    ''' refreshed afterwards whether or not anything changed.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickSeguimiento() Handles CtlBarraMtoGestion1.ClickSeguimiento
        Dim lfrmSeguimiento As New frmSeguimiento : lfrmSeguimiento.Text = "Albarán Nº: " & txtNumeroDoc.Text & "            Cliente: " & objFunciones.QuitarNulo(slueNombre.EditValue)
        lfrmSeguimiento.MostrarSeguimiento(txtNumeroDoc.Text, "Albarán Venta") : lfrmSeguimiento.ShowDialog()
        If lfrmSeguimiento.bHayCambios Then
            ' Return notices and the EDITAR control line are produced only for rental notes whose
            ' follow-up reported changes.
            If chkAlquiler.Checked Then
                If objConfiguracion.struConfiGeneral.UtilEan = True Then
                    ' With UtilEan on, the note's order number comes from ConAlbClientes, taking
                    ' only rows whose sNumPedido is not empty, and the return goes through the
                    ' loading orders. Otherwise the note itself is returned.
                    Dim sNumPedido As String = objFunciones.Vinculo("ConAlbClientes", "sNumPedido", "strNumAlbaran", txtNumeroDoc.Text, Funciones.NumTipoDato.distinto, Funciones.NumTipoDato.Texto, " AND sNumPedido<>''")
                    objAvisosAlquiler.DevolucionOrdenesCarga(sNumPedido, txtNumeroDoc.Text, False)
                Else : objAvisosAlquiler.DevolAlbaranVenta(txtNumeroDoc.Text, False) : End If
                InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Albarán Venta", objFunciones.Usuario, "EDITAR")
            End If
        End If
        NotificacionesBarra() : lfrmSeguimiento.Dispose()
    End Sub
    Private Sub CtlBarraMtoGestion1_ClickAdjuntos() Handles CtlBarraMtoGestion1.ClickAdjuntos
        ' Attachments are keyed by document number, so an unsaved note with no number cannot take
        ' files.
        If txtNumeroDoc.Text = "" Then Exit Sub
        objSuite.AdjuntarFicheros("Albarán Venta", txtNumeroDoc.Text, False)
    End Sub
    ''' <summary>
    ''' Defines the line grid columns, loads the rows from lSql and applies the visibility rules. Of
    ''' the parameters, only lSql, sIdLineaDoc and sNomCaptionServ affect the result here.
    ''' </summary>
    Sub MostrarDetallesDOCUMENTOS(ByVal lSql As String, ByRef sTipoCliProRef As String, ByVal sTablaCon As String, ByVal sIdLineaDoc As String, ByVal sNomCaptionServ As String, ByVal sNombreDocVin As String, ByVal sNombreIdLinVin As String, ByVal sTipoDoc As String, ByVal sNombrePrecio As String)
        Dim objDiseñoGrid As Funciones.DiseñoGrid : Dim mDataset As New DataSet

        ' Each row holds a caption, field name, width and display type, in that order. The caller
        ' supplies the served-quantity caption and the line-id field name. The first column uses
        ' OrderFieldName.
        objDiseñoGrid.sDatosGridView = New String(,) {{"Nº", OrderFieldName, "70", "Entero"}, {" ", "imgImagenes", "25", "Object"},
                                                     {"DISPONIBLES", "sDispo", "90", "Texto"}, {"Referencia", "strReferencia", "100", "Texto"}, {" ", "imgNoDisponibles", "25", "Object"},
                                                     {"Descripción", "strDescripcion", "200", "Memo"}, {"Cantidad", "numCantidad", "90", "Cantidad"}, {" ", "imgImagen", "25", "Object"},
                                                     {sNomCaptionServ, "numServidas", "100", "Cantidad"}, {"Devueltas", "numDevAlq", "90", "Cantidad"},
                                                     {" ", "imgDevAlq", "25", "Object"}, {"Precio", "numPrecio", "70", "Precio"}, {"% Dto.", "numDto", "80", "Porcentaje"},
                                                     {"% Gastos 1", "numPorDtoGasto1", "90", "Porcentaje"}, {"% Gastos 2", "numPorDtoGasto2", "90", "Porcentaje"},
                                                     {"Importe", "numImporte", "90", "Importe"},
                                                     {"Días", "numDiasAlq", "70", "Entero"}, {"Coef.", "numCoeficiente", "80", "Cantidad"},
                                                     {"F. Inicio", "fecFechaInicio", "80", "Fecha"}, {"F. Fin", "fecFechaFin", "80", "Fecha"}, {"L", "bolLote", "30", "CheckBox"},
                                                     {"ID Lote", "nIdLoteCon", "70", "Entero"}, {"ID Línea", sIdLineaDoc, "30", "Entero"}, {" ", "bNoImprimirLinea", "40", "CheckBox"},
                                                     {"ↆ", "GrupoRef", "20", "Memo"},
                                                     {"Grupo Referencia", "strGrupoRef", "150", "Memo"}, {" ", "imgGrupoRef", "25", "Object"},
                                                     {"ↆ", "SubGrupoRef", "20", "Memo"},
                                                     {"Nº Pedido", "sNumPedido", "95", "Texto"}, {"SubGrupo Referencia", "strSubGrupoRef", "150", "Memo"},
                                                     {"Nº Serie/s", "strNumSeries", "150", "Memo"}, {"Lote", "strLote", "80", "Texto"}, {"Almacen", "numCdAlmacen", "120", "Entero"},
                                                     {"Nº Albarán", "strNumAlbaran", "100", "Texto"}, {"nIdConPedCliente", "nIdConPedCliente", "70", "Entero"},
                                                     {"N", "bolNegrita", "30", "CheckBox"}, {"S", "bolSubRayado", "30", "CheckBox"},
                                                     {"I", "bolItalica", "30", "CheckBox"}, {"T", "bolTachado", "30", "CheckBox"},
                                                     {"Fuente", "strFuenteDescri", "90", "Texto"}, {"FuenteSize", "numFuenteSize", "70", "Cantidad"}, {"ColorFuente", "numColorFuente", "70", "Entero"}, {"ColorFondo", "numColorFondo", "70", "Entero"},
                                                     {"Ref. Proveedor", "strRefFabricante", "120", "Texto"},
                                                     {"Formula Dto.", "strFormulaDto", "120", "Texto"}}
        ' The column definitions, table name and query go to CrearColumnasGrid along with the
        ' current bPrimeraVez value, and its result becomes the grid's data source.
        GridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", objDiseñoGrid.sDatosGridView, "", "ConAlbClientes", lSql, True, bPrimeraVez, False, False, False, Nothing)
        ' lSql is reused as scratch for the lookup queries once the grid data has been loaded.
        lSql = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        CtlBarraMtoGestion1.aceDisponibilidad.Expanded = False : CtlBarraMtoGestion1.cmdComprobarDispo.Visible = False
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)
        lSql = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)
        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' The warehouse lookup binds numCdAlmacen to the code and shows strNomAlmacen. The group
        ' and subgroup lookups above both show and store strDescripcion.
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)
        ' These columns stay in the data source for formatting and linking but are hidden from the
        ' user.
        GridDetallesView.Columns("bolLote").Visible = False : GridDetallesView.Columns("strRefFabricante").Visible = False : GridDetallesView.Columns("nIdConPedCliente").Visible = False : GridDetallesView.Columns("nIdLoteCon").Visible = False
        GridDetallesView.Columns("bolNegrita").Visible = False : GridDetallesView.Columns("bolSubRayado").Visible = False : GridDetallesView.Columns("bolItalica").Visible = False : GridDetallesView.Columns("bolTachado").Visible = False
        GridDetallesView.Columns("strFuenteDescri").Visible = False : GridDetallesView.Columns("numFuenteSize").Visible = False : GridDetallesView.Columns("numColorFuente").Visible = False : GridDetallesView.Columns("numColorFondo").Visible = False
        GridDetallesView.Columns(OrderFieldName).Visible = False
        GridDetallesView.Columns("bNoImprimirLinea").ImageOptions.Image = My.Resources.PrintDialog_16x16 : GridDetallesView.Columns("bNoImprimirLinea").AppearanceHeader.Options.UseImage = True : GridDetallesView.Columns("bNoImprimirLinea").ImageOptions.Alignment = StringAlignment.Far
        '--------------------------FUNCIONALIDAD ASPECTO COLUMNAS. PRIMERA FASE-------------------
        If chkAlquiler.Checked = False Then
            ' Returned-quantity columns only mean something on rental notes.
            GridDetallesView.Columns("numDevAlq").Visible = False : GridDetallesView.Columns("imgDevAlq").Visible = False
        Else
            GridDetallesView.Columns("numDevAlq").Visible = True : GridDetallesView.Columns("imgDevAlq").Visible = True
        End If
        ' This must come after the rental block. With UtilEan on, returns are hidden even for
        ' rental notes.
        If objConfiguracion.struConfiGeneral.UtilEan Then
            GridDetallesView.Columns("numDevAlq").Visible = False : GridDetallesView.Columns("imgDevAlq").Visible = False
        End If
        If chkAlquiler.Checked = False Then
            ' Days, coefficient and start/end dates belong to rentals only, so they appear exactly
            ' when chkAlquiler is checked.
            GridDetallesView.Columns("numCoeficiente").Visible = False : GridDetallesView.Columns("numDiasAlq").Visible = False : GridDetallesView.Columns("fecFechaFin").Visible = False : GridDetallesView.Columns("fecFechaInicio").Visible = False
        Else
            GridDetallesView.Columns("numCoeficiente").Visible = True : GridDetallesView.Columns("numDiasAlq").Visible = True : GridDetallesView.Columns("fecFechaFin").Visible = True : GridDetallesView.Columns("fecFechaInicio").Visible = True
        End If
        ' Expense-discount columns follow chkGastosGenerales only for users allowed to see prices.
        ' For other users, the price-column switch-off further down handles them.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
            If chkGastosGenerales.Checked Then
                GridDetallesView.Columns("numPorDtoGasto1").Visible = True : GridDetallesView.Columns("numPorDtoGasto2").Visible = True
            Else : GridDetallesView.Columns("numPorDtoGasto1").Visible = False : GridDetallesView.Columns("numPorDtoGasto2").Visible = False : End If
        End If
        GridDetallesView.Columns("sDispo").Visible = False
        ' The unavailability icon needs both availability control in configuration and a rental
        ' note. If either is false, it is hidden.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then GridDetallesView.Columns("imgNoDisponibles").Visible = True Else GridDetallesView.Columns("imgNoDisponibles").Visible = False

        GridDetallesView.Columns("nIdConAlbCliente").Visible = False : GridDetallesView.OptionsView.ShowFooter = False : GridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True : GridDetallesView.BorderStyle = BorderStyles.NoBorder
        ' Users barred from prices lose the price columns and the whole totals footer frame.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then objDesignerGridBand.ApagarColumnasPrecios(GridDetalles) : NavigationFramePie.Visible = False
        ' Saved column positions and the editable-column marking apply only while bPrimeraVez is
        ' False. The flag is then set True, so later calls keep the current layout.
        If bPrimeraVez = False Then
            objBuscarGrid.CargaConfiguracionPosicionColGrid(GridDetalles, GridDetallesView) : MarcarColumnasEditables()
        End If
        bPrimeraVez = True
        GridDetallesView.OptionsView.ShowVerticalLines = DefaultBoolean.False
    End Sub
    ''' <summary>
    ''' Nothing happens until both a tax type and a tax regime are chosen. Lines are recalculated
    ''' only for a nonzero customer code, but details and totals are redisplayed either way.
    ''' </summary>
    Private Sub CalcularIva()
        If slueTipoIva.EditValue IsNot Nothing And cboRegiIva.Text <> "" Then
            If CInt(txtCodigo.EditValue) <> 0 Then RecalcularIva(CLng(txtCodigo.EditValue), cboRegiIva.Text, CBool(chkMonoIva.EditValue), txtNumeroDoc.Text, chkAlquiler.Checked, "ConAlbClientes", "strNumAlbaran", "nIdConAlbCliente", CInt(slueTipoIva.EditValue), "Clientes", "numCdCliente", "numPrecio")
            MostrarDetalles() : MostrarTotales()
        End If
    End Sub
    Private Sub PanelAltaArticulos()
        ' In CONSULTAS mode the toolbar is read-only, so the entry panel is not opened.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
        seTarifa.EditValue = txtTarifa.EditValue
        ' A user default warehouse of 0 means none is set, so warehouse 1 is used.
        If objConfiguracion.struConfiUsuarios.AlmaPredetV = 0 Then slueAlmacen.EditValue = 1 Else slueAlmacen.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        ' Rental start and return dates from the header seed the panel's date range.
        dtInicio.EditValue = dtFechaInicio.EditValue : dtFin.EditValue = dtFechaDevol.EditValue : GridDetalles.Visible = True
        ' DoEvents lets the page switch paint before the show/hide buttons swap and the panel
        ' appears.
        NavigationAltasRef.SelectedPageIndex = 1 : Application.DoEvents() : cmdOcultarPanelAltas.Visible = True : cmdMostrarPanelAltas.Visible = False : NavigationAltasRef.Visible = True
    End Sub
End Class
