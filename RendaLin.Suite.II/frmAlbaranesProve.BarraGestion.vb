' Handles the events of a supplier delivery-note form: lookup editor popups and close-ups fill in
' dependent labels and text fields, and each click on the CtlBarraMtoGestion1 toolbar is routed to
' a form routine such as Altas, Editar, Validar or Imprimir. Most toolbar handlers return at once
' when the user's configuration has a nonzero ClienteAsignado. The bar mode string (ALTAS,
' DUPLICAR, CAMBIO CODIGO, CONSULTAS) decides what several handlers are allowed to do. Lines in
' ConAlbProveedores can be held under objFunciones.UsuarioNum as their strNumAlbaran, and the
' document-from-document handler moves them to the real number once txtNumeroDoc holds one.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.UI
Imports Funciones
Imports RendaLin.Suite.II.Modulos.IncialVentas

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Runs when the series dropdown is about to close. It checks the rental option for the chosen
    ''' series, then shows that series' last counter value from Contadores. The counter row is found
    ''' by NomTabla, built as "ALBARANESCOMPRAS" followed by CInt of txtAño, so a non-numeric year
    ''' throws here.
    ''' </summary>
    Private Sub slueSerie_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSerie.QueryCloseUp
        ControlCheckAlquiler(slueViewSerie.GetFocusedRowCellValue("sIdSerie"))
        lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", slueViewSerie.GetFocusedRowCellValue("sIdSerie"), "NomTabla", "ALBARANESCOMPRAS" & CInt(txtAño.EditValue), NumTipoDato.Texto, NumTipoDato.Numero, "")
    End Sub

    ''' <summary>
    ''' Every popup handler in this file hands its arguments to the same objFunciones.sluePopupIntro
    ''' helper.
    ''' </summary>
    Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


    ''' <summary>
    ''' A supplier choice only reloads supplier data while a document is being created, duplicated
    ''' or renumbered. In CONSULTAS or edit mode, closing the lookup leaves the header unchanged.
    ''' </summary>
    Private Sub slueNombre_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueNombre.Closed
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then

            ' With no focused supplier row there is no code to query, so the handler stops before
            ' building the filter.
            If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdProveedor")) Then Exit Sub

            ' The filter is built by joining the focused numeric code onto the text, for example "
            ' WHERE numCdProveedor =42".
            MostrarDatosProveedor(" WHERE numCdProveedor =" & slueViewNombre.GetFocusedRowCellValue("numCdProveedor"))

            ' Lets pending window messages run after the supplier data is loaded and before the
            ' reference entry step starts.
            System.Windows.Forms.Application.DoEvents()

            ' Only a new document goes on to reference entry. DUPLICAR and CAMBIO CODIGO stop once
            ' the supplier data is shown.
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                cmdAddRef()
            End If

        End If

    End Sub

    Private Sub slueFormaPago_Popup(sender As Object, e As EventArgs) Handles slueFormaPago.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueRepresentante_Popup(sender As Object, e As EventArgs)
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTransportista_Popup(sender As Object, e As EventArgs) Handles slueTransportista.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTransportistaRec_Popup(sender As Object, e As EventArgs) Handles slueTransportistaRec.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTipoIva_Popup(sender As Object, e As EventArgs) Handles slueTipoIva.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSerie_Popup(sender As Object, e As EventArgs) Handles slueSerie.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' The bank summary joins the focused bank name and IBAN with one space. Each part goes through
    ''' QuitarNulo first.
    ''' </summary>
    Private Sub slueIdBanco_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueIdBanco.QueryCloseUp
        txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        ' A nonzero numIdDomReco shows name, street, postcode, town and province, separated by
        ' three spaces. A zero id clears the field.
        If slueViewDomicilio.GetFocusedRowCellValue("numIdDomReco") <> 0 Then
            txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
        Else
            txtInfoDomicilio.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Creating a document is the only action that checks the licence first. It then applies the
    ''' ClienteAsignado block and sets the mode caption before calling Altas(False).
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas

        If ControlLicencia() = False Then
            Exit Sub
        End If

        ' A nonzero ClienteAsignado blocks the action. The same check guards editing, deleting,
        ' validating, saving, reports and the document actions below.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        nbModoBarra.Caption = "ALTAS"

        Altas(False)

    End Sub


    Private Sub CtlBarraMtoGestion1_ClickEditar() Handles CtlBarraMtoGestion1.ClickEditar

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        Editar()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEliminar() Handles CtlBarraMtoGestion1.ClickEliminar

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        Eliminar()

    End Sub

    ''' <summary>
    ''' Builds this delivery note from pending purchase orders of the selected supplier through
    ''' frmCrearDocDeDocNew, then copies the dialog's choices back into the header.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickDocDeDoc() Handles CtlBarraMtoGestion1.ClickDocDeDoc

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        Dim frmVentana = New frmCrearDocDeDocNew

        ' In ALTAS the number composed from series, year and number must not already exist in
        ' AlbProveedores. On a clash the number field is reopened, set to 0 and focused so the
        ' user can enter another.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            Dim sDoc As String = objFunciones.ComponerNumeroDoc(slueSerie.EditValue, txtAño.EditValue, txtNumero.EditValue)
            If objFunciones.ConsultarRegistroNew("AlbProveedores", "strNumAlbaran", sDoc, 1).dsDatos IsNot Nothing Then
                objMsgBoxVoz.Show("El Número para Crear este Albarán ya existe, Introduzca otro Número", False, False, False, "", "")
                txtNumero.Enabled = True
                txtNumero.EditValue = 0
                txtNumero.Focus()
                Exit Sub
            End If
        End If

        ' A supplier is required. CInt of txtCodigo being 0 means none has been chosen yet.
        If CInt(txtCodigo.EditValue) = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor antes.", False, False, False, "", "")
            slueNombre.Focus()
            Exit Sub
        End If

        ' The dialog is told which tables and fields to read pending orders from (PedProveedores
        ' and ConPedProveedores, priced by numCoste) and which to write the delivery note into
        ' (AlbProveedores and ConAlbProveedores). It also receives the header's current payment,
        ' bank, address and carrier values.
        frmVentana.sTablaVin = "PedProveedores"
        frmVentana.sTablaConVin = "ConPedProveedores"
        frmVentana.sCampoDocVin = "strNumPedido"
        frmVentana.sNombreCampoIdVin = "nIdConPedProve"
        frmVentana.sNombreCampoPrecio = "numCoste"

        frmVentana.sTipoDocVin = "Pedido Compra"
        frmVentana.sTipoDoc = "Albarán Compra"
        frmVentana.sTabla = "AlbProveedores"
        frmVentana.sCampoDoc = "strNumAlbaran"
        frmVentana.sNombreCampoId = "nIdConAlbProve"
        frmVentana.sNomTablaBanco = "BancosProveedores"
        frmVentana.sTablaCon = "ConAlbProveedores"
        frmVentana.sNombre = slueNombre.EditValue
        frmVentana.lblInfo.Text = "     " & slueNombre.EditValue
        frmVentana.sIdLineaDomCliPro = "numIdProve"
        frmVentana.sIdLineaDomicilio = "numIdDomReco"
        frmVentana.sTablaDomi = "DomRecoProv"
        frmVentana.nCodigo = txtCodigo.EditValue
        frmVentana.sCliPro = "Proveedor"
        frmVentana.nCdFP = slueFormaPago.EditValue
        frmVentana.nIdBanco = slueIdBanco.EditValue
        frmVentana.nIdDomi = slueDomiEnvio.EditValue
        frmVentana.nTrans = slueTransportista.EditValue
        frmVentana.bAlquiler = chkAlquiler.Checked

        ' Rental start and return dates are passed on only when the company configuration marks it
        ' as a rental business.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            frmVentana.dtFechaDevol.EditValue = dtFechaDevol.EditValue
            frmVentana.dtFechaInicio.EditValue = dtFechaInicio.EditValue
        End If

        ' Pending documents are loaded before the mode is passed and the dialog is shown modally.
        frmVentana.CargarDocsPendientes(False)
        frmVentana.sModoVentana = CtlBarraMtoGestion1.ModoBarra

        frmVentana.ShowDialog()

        ' This runs whether or not the dialog created anything. If the document already has a
        ' number, lines stored under UsuarioNum are moved to that number, with apostrophes doubled
        ' for SQL.
        If Not txtNumeroDoc.Text = "" Then
            objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET strNumAlbaran='" & txtNumeroDoc.Text.Replace("'", "''") & "' WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'")
        End If

        ' Header fields are overwritten only when the dialog's create button was pressed.
        ' Otherwise the form keeps its values.
        If frmVentana.bCrearDocPulsado Then

            slueFormaPago.EditValue = frmVentana.nCdFP
            slueIdBanco.EditValue = frmVentana.nIdBanco
            slueDomiEnvio.EditValue = frmVentana.nIdDomi
            slueTransportista.EditValue = frmVentana.nTrans
            cboGrupoDoc.Text = frmVentana.sGrupoDoc
            txtSolicitadoPor.Text = frmVentana.sSolicita
            memNotas.Text = frmVentana.sNotas
            memObservaciones.Text = frmVentana.sObserva

            ' Rental dates are copied only for a rental document and only when the dialog's value
            ' passes IsDate, so an empty date keeps the form's current one.
            If frmVentana.bAlquiler Then
                If IsDate(frmVentana.fFechaDevol) Then
                    dtFechaDevol.EditValue = frmVentana.fFechaDevol
                End If
                If IsDate(frmVentana.fFechaInicio) Then
                    dtFechaInicio.EditValue = frmVentana.fFechaInicio
                End If
            End If

            txtPortes.EditValue = frmVentana.nPortes

            ' Prices are recalculated on the lines filed under the document number, or under
            ' UsuarioNum while the document has none. Details and totals are refreshed afterwards.
            If Not txtNumeroDoc.Text = "" Then
                RecalcularPrecios("SELECT * FROM ConAlbProveedores WHERE strNumAlbaran='" & txtNumeroDoc.Text.Replace("'", "''") & "'", "strNumAlbaran", "nIdConAlbProve", txtNumeroDoc.Text, "ConAlbProveedores", chkAlquiler.Checked, "numCoste", False)
            Else
                RecalcularPrecios("SELECT * FROM ConAlbProveedores WHERE strNumAlbaran='" & objFunciones.UsuarioNum & "'", "strNumAlbaran", "nIdConAlbProve", objFunciones.UsuarioNum, "ConAlbProveedores", chkAlquiler.Checked, "numCoste", False)
            End If

            txtPorDtoComerial.EditValue = frmVentana.nPorDtoPP

            MostrarDetalles()

            MostrarTotales()

        End If

        ' The dialog is disposed on every path that reaches this point, after its values have been
        ' read.
        frmVentana.Dispose()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar

        Cancelar()

    End Sub

    ''' <summary>
    ''' Validar and Save share one routine. Validate passes False and Save passes True.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        Validar(False)

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickGuardar() Handles CtlBarraMtoGestion1.ClickGuardar

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        Validar(True)

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickIncidencias() Handles CtlBarraMtoGestion1.ClickIncidencias

        Incidencias()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickF7() Handles CtlBarraMtoGestion1.ClickF7

        Buscar()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickImprimir() Handles CtlBarraMtoGestion1.ClickImprimir

        Imprimir()

    End Sub

    Private Sub CtlBarraMtoGestion1_ClickInformes() Handles CtlBarraMtoGestion1.ClickInformes

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        Me.Informes()

    End Sub

    ''' <summary>
    ''' Closes the outstanding quantities of a saved document. It acts only in CONSULTAS and only
    ''' when a document number is loaded.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickAnularPendientes() Handles CtlBarraMtoGestion1.ClickAnularPendientes

        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And Not txtNumeroDoc.Text = "" Then

            ' For rental documents every line must be fully returned first. For example, a row
            ' with numCantidad 5 and numDevAlq 3 stops the action at the first such row.
            If chkAlquiler.Checked Then

                For nRow = 0 To GridDetallesView.RowCount - 1
                    If GridDetallesView.GetRowCellValue(nRow, "numCantidad") <> GridDetallesView.GetRowCellValue(nRow, "numDevAlq") Then
                        objMsgBoxVoz.Show("Se han Encontrado Articulos Pendientes de Devolución", False, False, False, "No se puede Excluir el Albarán de la Facturación hasta que no sean Devueltos todos los Articulos", "")
                        Exit Sub
                    End If
                Next

            End If

            Dim nRespuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Anular las Pendientes?", False, True, False, "", "")
            If nRespuesta = vbYes Then
                ' The change is logged as an incidence before the lines are updated. Each line
                ' then gets numServidas = numCantidad, so a line with 10 ordered and 4 served
                ' becomes 10 served.
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ALBARANES COMPRAS", txtNumeroDoc.Text, "Pendientes Anuladas")
                objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET numServidas=numCantidad WHERE strNumAlbaran='" & txtNumeroDoc.Text.Replace("'", "''") & "'")

                ' Availability records are removed only when availability control is switched on
                ' and the document is a rental. sDispo is then cleared on its lines.
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked Then
                    objDisponibilidad.EliminarDisponibilidad("AlbaránProve", txtNumeroDoc.Text)
                    objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET sDispo='' WHERE strNumAlbaran='" & txtNumeroDoc.Text.Replace("'", "''") & "'")
                End If

                ' The number is placed in the shared search item before CargarDocumento reloads
                ' the document from the database.
                clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
                Call CargarDocumento()
            End If


        End If

    End Sub

    ''' <summary>
    ''' Deleting lines does nothing on an empty grid or in CONSULTAS.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickSuprimirReferencias() Handles CtlBarraMtoGestion1.ClickSuprimirReferencias

        If GridDetallesView.RowCount = 0 Then
            Exit Sub
        End If

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then

            Exit Sub

        End If

        EliminarLineasSeleccionadas()

        ' In ALTAS, once the last line is removed, nbCliPro becomes visible again.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And GridDetallesView.RowCount = 0 Then nbCliPro.Visible = True

    End Sub

    ''' <summary>
    ''' Duplicates the selected lines after confirmation. Each one is re-entered through the normal
    ''' line entry controls, and its dates and formatting are then copied onto the new line.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickDuplicarLineas() Handles CtlBarraMtoGestion1.ClickDuplicarLineas

        Dim nRespuesta As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", False, True, False, "¡NOTA!", "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas")

        If nRespuesta = vbNo Then Exit Sub

        'Mostrando el Proceso
        NavigationFrameDetalle.SelectedPageIndex = 6
        lstProcesos.Items.Clear()
        lstProcesos.Items.Add("Iniciando Proceso de Duplicar Referencias...")
        lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
        Application.DoEvents()

        Dim bSeAñadieron As Boolean
        Dim i As Long, sSql As String
        Dim sView = GridDetallesView

        AbrirFrmEspere()

        For i = 0 To sView.SelectedRowsCount - 1

            ' Negative row handles in the selection are skipped, and only data rows are copied.
            If Not sView.GetSelectedRows()(i) < 0 Then
                Dim nRow As Integer = sView.GetSelectedRows()(i)

                txtReferencia.Text = GridDetallesView.GetRowCellValue(nRow, "strReferencia")
                txtDescripcion.Text = objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strDescripcion"))
                txtCantidad.Text = GridDetallesView.GetRowCellValue(nRow, "numCantidad")
                txtPrecio.Text = GridDetallesView.GetRowCellValue(nRow, "numCoste")
                txtImporte.Text = GridDetallesView.GetRowCellValue(nRow, "numImporte")
                txtPorDto.Text = GridDetallesView.GetRowCellValue(nRow, "numDto")
                txtGrupoRef.Text = GridDetallesView.GetRowCellValue(nRow, "strGrupoRef")
                txtSubGrupoRef.Text = GridDetallesView.GetRowCellValue(nRow, "strSubGrupoRef")
                dtInicio.EditValue = GridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")
                dtFin.EditValue = GridDetallesView.GetRowCellValue(nRow, "fecFechaFin")
                txtDiasAlq.EditValue = GridDetallesView.GetRowCellValue(nRow, "numDiasAlq")
                slueCoeficientes.EditValue = GridDetallesView.GetRowCellValue(nRow, "numCoeficiente")
                ' A coefficient that shows no text in the lookup falls back to 1.
                If slueCoeficientes.Text = "" Then slueCoeficientes.EditValue = 1

                ' AltasLineasDetalle adds the line from the values placed in the entry controls.
                AltasLineasDetalle("", True)

                ' The UPDATE targets nIdLineaUpdate, not the source row. Booleans are written
                ' through CLng, so True becomes -1. Font size and colours go through CSng and
                ' PuntosXComas, and the font name goes through LiteralSql.
                sSql = "UPDATE ConAlbProveedores SET fecFechaInicio=" & FechaSql(GridDetallesView.GetRowCellValue(nRow, "fecFechaInicio")) & ", fecFechaFin=" & FechaSql(GridDetallesView.GetRowCellValue(nRow, "fecFechaFin")) & ", bolNegrita=" & CLng(GridDetallesView.GetRowCellValue(nRow, "bolNegrita")) & ", bolItalica=" & CLng(GridDetallesView.GetRowCellValue(nRow, "bolItalica")) & ", bolTachado=" & CLng(GridDetallesView.GetRowCellValue(nRow, "bolTachado")) & ", bolSubRayado=" & CLng(GridDetallesView.GetRowCellValue(nRow, "bolSubRayado")) & ", strFuenteDescri='" & LiteralSql(GridDetallesView.GetRowCellValue(nRow, "strFuenteDescri")) & "', numFuenteSize=" & objFunciones.PuntosXComas(CSng(GridDetallesView.GetRowCellValue(nRow, "numFuenteSize")), False) & ", numColorFuente=" & objFunciones.PuntosXComas(CSng(GridDetallesView.GetRowCellValue(nRow, "numColorFuente")), False) & ", numColorFondo=" & objFunciones.PuntosXComas(CSng(GridDetallesView.GetRowCellValue(nRow, "numColorFondo")), False) & " WHERE nIdConAlbProve=" & nIdLineaUpdate
                objFunciones.ExecuteSql(sSql)

                bSeAñadieron = True

            End If

        Next

        ' Totals, details and notifications are refreshed only if at least one line was added, and
        ' the copy-lines action is then hidden. With an empty selection the user is asked to
        ' select lines instead.
        If bSeAñadieron Then
            MostrarTotales()
            MostrarDetalles()
            NotificacionesBarra()
            CtlBarraMtoGestion1.aceCopiarLineas.Visible = False
        Else
            CerrarFrmEspere()
            objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar", False, False, False, "", "")
        End If

        ' The detail frame returns to page 0 whether or not lines were added.
        NavigationFrameDetalle.SelectedPageIndex = 0

        CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Turns a cell value into a string that can go inside SQL quotes. Concatenating with "" turns
    ''' Nothing into an empty string, and each apostrophe is doubled, so it's becomes it''s.
    ''' </summary>
    Private Shared Function LiteralSql(valor As Object) As String
        Dim sTexto As String = "" & valor
        Return sTexto.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Leaves line-reordering mode: the drag image helper is dropped, the two toolbar actions swap
    ''' visibility, and the order column is hidden again.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickMultiseleccion() Handles CtlBarraMtoGestion1.ClickMultiseleccion

        _imageHelper = Nothing
        CtlBarraMtoGestion1.aceMultiseleccion.Visible = False
        CtlBarraMtoGestion1.aceMoverLineas.Visible = True

        bMoverLineasActivado = False

        GridDetallesView.Columns(OrderFieldName).Visible = False

    End Sub

    ''' <summary>
    ''' Enters line-reordering mode. This needs edit or ALTAS mode and at least two lines, since one
    ''' line has nothing to swap with.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickOrganizarLineas() Handles CtlBarraMtoGestion1.ClickOrganizarLineas

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO EDICION ó ALTAS para Cambiar las Líneas de Posición", False, False, False, "", "")
            Exit Sub
        End If

        If Not GridDetallesView.RowCount > 1 Then
            objMsgBoxVoz.Show("Para Habilitar el MODO de Ordenar Líneas debe de haber MAS de una Línea", False, False, False, "", "")
            Exit Sub
        End If

        bMoverLineasActivado = True

        ' Dragging is enabled through the flag and a DragImageHelper bound to the detail grid.
        ' Multiseleccion clears both again.
        _imageHelper = New DragImageHelper(GridDetallesView)

        CtlBarraMtoGestion1.aceMultiseleccion.Visible = True
        CtlBarraMtoGestion1.aceMoverLineas.Visible = False

        GridDetallesView.Columns(OrderFieldName).Visible = True

        ' Other sorting is cleared first, so the grid is sorted only by the order column in
        ' ascending order and rows appear in their stored order while being moved.
        GridDetallesView.ClearSorting()

        GridDetallesView.Columns(OrderFieldName).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending

    End Sub


End Class
