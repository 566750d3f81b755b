' Handles the grid-browsing side of a multi-table maintenance form: it resets the edit panels,
' cycles Enter-key focus inside each panel, switches between two series tables, creates and drops
' per-warehouse stock tables, paints editable column headers and acts on double-clicks in the
' banded grid. Two form fields carry state between handlers: sTabla holds the active table name
' used by the series buttons, incidents and technician selection, and sCol holds the column name
' stored by RowCellClick and read by DoubleClick. A cell click is what sets sCol before a
' double-click reads it. Cancelar is the shared reset that returns the form to its
' search-and-browse layout.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Cancelar only resets fields and visibility, so bringing PanelGrid to the front afterwards is
    ''' what puts the grid back on top of the edit panels.
    ''' </summary>
    Private Sub aceCancelar_Click(sender As Object, e As EventArgs) Handles aceCancelar.Click
        Cancelar()
        PanelGrid.BringToFront()
    End Sub
    ''' <summary>
    ''' Each block resets one edit panel: it hides the container, sets numeric editors to 0 or 0.0,
    ''' empties text boxes, clears checkboxes and sets date editors to Nothing or an empty string. A
    ''' panel that is not reset here keeps its last values and visibility after a cancel.
    ''' </summary>
    Private Sub Cancelar()
        txtPaqueteGrupo.Text = ""
        txtCodPaqueteGrupo.EditValue = 0
        GCPaquetesGrupo.Visible = False

        txtPaqueteCab.Text = ""
        txtCodPaqueteCab.EditValue = 0
        GCPaquetes.Visible = False

        txtGrupoEstratCom.Text = ""
        txtIdGrupoEstratCom.EditValue = 0
        PanelEstratCom.Visible = False

        txtGrupoCierreGatosMes.Text = ""
        txtIdGrupoCierreGatosMes.EditValue = 0
        PCCierreGatosMes.Visible = False

        txtGrupoPagosHR.Text = ""
        txtIdGrupoPagosHR.EditValue = 0
        PCCGrupoPagosHR.Visible = False

        ' Restores the toolbar to browsing mode: search and New are shown, Validate and Cancel are
        ' hidden, and the grid accepts input again.
        ctlBuscar.Visible = True
        GridControl.Enabled = True
        aceValidar.Visible = False
        aceCancelar.Visible = False
        aceNuevo.Visible = True

        txtCategoriaAyto.Text = ""
        GCCategoriasAyto.Visible = False

        txtCalendarioCRM.Text = ""
        txtIdCRM.EditValue = 0
        txtNombreGrupoCRM.Text = ""
        GCEtapasCRM.Visible = False

        GCAgrupacionCódigosBarras.Visible = False
        txtCodAgrupaCodBarras.Text = ""
        txtDescriAgrupaCodBarras.Text = ""

        GroupControlCentrosAD.Visible = False
        txtIdFE.EditValue = 0
        txtNumeroFE.Text = ""
        cboTipoRolFE.Text = ""
        txtContactoFE.Text = ""
        txtEmailFE.Text = ""
        txtTelFE.Text = ""
        txtNotasFE.Text = ""
        txtDomicilioFE.Text = ""
        txtCodPosFE.Text = ""
        txtPoblacionFE.Text = ""
        txtProvinciaFE.Text = ""
        txtPaisFE.Text = ""

        GroupControlCategoria.Visible = False
        txtIDCategoria.EditValue = 0
        txtCategoria.Text = ""

        ' This panel shares txtCdEvento and txtTipoEvento with the events panel below, so both
        ' blocks empty the same two editors.
        GroupControlDe2.Visible = False
        txtCdEvento.Text = ""
        txtTipoEvento.Text = ""

        GroupControlEventos.Visible = False
        txtCdEvento.Text = ""
        txtTipoEvento.Text = ""
        txtGastosFijos.EditValue = 0
        txtNombreEvento.Text = ""
        txtLugarEvento.Text = ""
        slueUsuarioEvento.Text = ""
        chkObligados.Checked = False

        GroupControlAsistencias.Visible = False
        txtCdAsistencia.Text = ""
        txtNombreAsitencias.Text = ""

        GroupControlDivisa.Visible = False
        txtIdDivisa.EditValue = 0
        txtDivisa.Text = ""
        txtValor.EditValue = 0.0
        dtFecActuDiv.EditValue = ""
        dtFechaAltaDiv.EditValue = ""

        GroupControlCP.Visible = False
        txtID.EditValue = 0
        txtCodigoP.Text = ""
        txtPoblacion.Text = ""
        txtProvincia.Text = ""
        txtPais.Text = ""

        GroupControlFP.Visible = False
        txtCodigoFP.EditValue = 0
        txtNomFp.Text = ""
        txtNVto.EditValue = 0
        txt1Vto.EditValue = 0
        txtInterVto.EditValue = 0
        txtPorGC.EditValue = 0.0
        txtMinGC.EditValue = 0.0
        txtMaxGC.EditValue = 0.0
        chkNoVto.Checked = False
        txtNotasFP.Text = ""

        GroupControlTI.Visible = False
        txtCodigoTI.EditValue = 0
        strDescripcionTI.Text = ""
        txtTpcIva.EditValue = 0.0
        txtTpcRe.EditValue = 0.0
        txtCtaCompras.Text = ""
        txtCtaVentas.Text = ""
        txtCtaIvaCompras.Text = ""
        txtCtaIvaVentas.Text = ""
        txtCtaReCompras.Text = ""
        txtCtaReVentas.Text = ""
        txtCtaIvaReVentas.Text = ""
        txtCtaIvaReCompras.Text = ""

        GroupControlEti.Visible = False
        txtIDEti.EditValue = 0
        txtReferenciaEti.Text = ""
        txtDescriEti.Text = ""
        txtEAN.Text = ""
        txtCantidad.EditValue = 0.0
        txtAlmacen.EditValue = 0
        txtPrecio.EditValue = 0.0
        txtCliente.EditValue = 0
        datFecha.EditValue = Nothing
        txtFP.EditValue = 0
        txtDia.EditValue = 0
        txtUbicacion.Text = ""
        txtBarras.EditValue = 0.0
        txtLargo.EditValue = 0.0

        GroupControlAR.Visible = False
        txtIDAlias.EditValue = 0
        txtAlias.Text = ""
        txtReferenciaAlias.Text = ""

        GroupControlFPNo.Visible = False
        txtIDFPNo.EditValue = 0
        txtFormaPagoNo.EditValue = 0
        txtNombreFPNo.Text = ""
        txtCodigoFPNo.EditValue = 0
        txtTipoFPNo.Text = ""
        txtAImporte.EditValue = 0.0
        txtDeImporte.EditValue = 0.0

        GroupControlAP.Visible = False
        txtIDAP.EditValue = 0
        txtRefeAP.Text = ""
        dtpFecEntrada.EditValue = Nothing
        slueProveedorHisto.Text = ""
        txtPrecioCoste.EditValue = 0.0
        txtPorDto.EditValue = 0
        txtCosteNeto.EditValue = 0.0

        GroupControlContactos.Visible = False
        txtIDCto.EditValue = 0
        txtCodigoCCCPCT.EditValue = 0
        txtNombreCCCPCT.Text = ""
        txtNumero.Text = ""
        txtCargo.Text = ""
        txtTipo.Text = ""

        GroupControlPEGRSGR.Visible = False
        txtCodigoPEGRSGR.Text = ""
        txtNombrePEGRSGR.Text = ""

        GroupControlSeries.Visible = False
        txtCodigoSeries.Text = ""
        txtDescriSeries.Text = ""
        chkAlquiler.Checked = False

        GroupControlSubCuentas.Visible = False
        txtCodigoSubCta.Text = ""
        txtTituloSubCta.Text = ""
        chkNoEditar.Checked = False
        txtEpigrafeSubCta.Text = ""
        txtGrupoSubCta.EditValue = 0
        txtDescriGrupoSubCta.Text = ""
        chkControlGastos.Checked = False

        GroupControlFamilias.Visible = False
        txtCodigoFamilia.Text = ""
        txtDescriFamilia.Text = ""
        chkNoDtoP.Checked = False
        txtDtoCompras.EditValue = 0.0
        txtDtoVentas.EditValue = 0.0
        txtRutaImagen.Text = ""
        chkImagenSi.Checked = False

        GroupControlSubFamilias.Visible = False
        txtCodigoSubFamilia.Text = ""
        txtDescriSubFamilia.Text = ""
        chkNoDtoPP.Checked = False
        txtDtoComprasSF.EditValue = 0.0
        txtDtoVentasSF.EditValue = 0.0
        txtRutaImagenSF.Text = ""
        chkImagenSiSF.Checked = False
        txtObservaSubFam.Text = ""
        chkAvisarSTMin.Checked = False
        txtStMinSF.EditValue = 0.0
        txtStMaxSF.EditValue = 0.0

        GroupControlCajas.Visible = False
        txtIdCaja.Text = ""
        txtNombreCaja.Text = ""
        txtCuentaCaja.Text = ""

        ' Focus moves to the grid and then to the search control, so the search control keeps it
        ' and typing lands there; the warehouse reset below still runs after this.
        GridControl.Focus()
        ctlBuscar.Focus()

        GroupControlAlma.Visible = False
        txtCdAlmcenAlma.EditValue = 0
        txtNombreAlma.Text = ""
        txtEncargadoAlma.Text = ""
        txtDomicilioAlma.Text = ""
        txtCodPosAlma.Text = ""
        txtPoblacionAlma.Text = ""
        txtProvinciaAlma.Text = ""
        txtPaisAlma.Text = ""
        txtEmailAlma.Text = ""
        txtTelAlma.Text = ""
        txtFaxAlma.Text = ""
    End Sub
    ''' <summary>
    ''' The active table name is upper-cased before it is passed, so for example sTabla "SeriesCli"
    ''' is sent as "SERIESCLI".
    ''' </summary>
    Private Sub aceIncidencias_Click(sender As Object, e As EventArgs) Handles aceIncidencias.Click
        MostrarIncidencias("", UCase(sTabla), "Incidencias", "", False)
    End Sub
    Private Sub txtCodigoCCCPCT_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoCCCPCT.EditValueChanged

    End Sub
    ''' <summary>
    ''' The two series buttons mirror each other: the clicked one turns lime green with white text
    ''' and the other goes back to dim grey on transparent, so only one looks selected. sTabla is
    ''' set before CargarTabla runs.
    ''' </summary>
    Private Sub aceSeriesCli_Click(sender As Object, e As EventArgs) Handles aceSeriesCli.Click
        aceSeriesCli.Appearance.Normal.BackColor = Color.LimeGreen
        aceSeriesCli.Appearance.Normal.ForeColor = Color.White
        aceSeriesPro.Appearance.Normal.ForeColor = Color.DimGray
        aceSeriesPro.Appearance.Normal.BackColor = Color.Transparent
        sTabla = "SeriesCli"
        CargarTabla()
    End Sub
    Private Sub aceSeriesPro_Click(sender As Object, e As EventArgs) Handles aceSeriesPro.Click
        aceSeriesCli.Appearance.Normal.BackColor = Color.Transparent
        aceSeriesCli.Appearance.Normal.ForeColor = Color.DimGray
        aceSeriesPro.Appearance.Normal.ForeColor = Color.White
        aceSeriesPro.Appearance.Normal.BackColor = Color.LimeGreen
        sTabla = "SeriesPro"
        CargarTabla()
    End Sub
    ''' <summary>
    ''' Each KeyDown handler below moves focus from a panel's last editor back to its first when
    ''' Enter is pressed, so repeated Enter cycles inside that panel. Here the payment-method
    ''' exceptions panel wraps from txtAImporte to txtIDFPNo.
    ''' </summary>
    Private Sub txtAImporte_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAImporte.KeyDown
        If e.KeyCode = Keys.Return Then
            txtIDFPNo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The labels panel wraps from its last field, txtLargo, back to its identifier txtIDEti.
    ''' </summary>
    Private Sub txtLargo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtLargo.KeyDown
        If e.KeyCode = Keys.Return Then
            txtIDEti.Focus()
        End If
    End Sub
    Private Sub txtPais_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPais.KeyDown
        If e.KeyCode = Keys.Return Then
            txtID.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same wrap-around for the coefficient editors. Cancelar does not touch these editors.
    ''' </summary>
    Private Sub txtCoeficiente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCoeficiente.KeyDown
        If e.KeyCode = Keys.Return Then
            txtDiasCoef.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Wraps the currency panel back to txtIdDivisa; txtUltValorDiv itself is not among the editors
    ''' Cancelar resets.
    ''' </summary>
    Private Sub txtUltValorDiv_KeyDown(sender As Object, e As KeyEventArgs) Handles txtUltValorDiv.KeyDown
        If e.KeyCode = Keys.Return Then
            txtIdDivisa.Focus()
        End If
    End Sub
    Private Sub txtGastosFijos_KeyDown(sender As Object, e As KeyEventArgs) Handles txtGastosFijos.KeyDown
        If e.KeyCode = Keys.Return Then
            txtCdEvento.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Same pattern for txtNombre and txtCodigo, which Cancelar also leaves untouched.
    ''' </summary>
    Private Sub txtNombre_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNombre.KeyDown
        If e.KeyCode = Keys.Return Then
            txtCodigo.Focus()
        End If
    End Sub
    Private Sub txtNombrePEGRSGR_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNombrePEGRSGR.KeyDown
        If e.KeyCode = Keys.Return Then
            txtCodigoPEGRSGR.Focus()
        End If
    End Sub
    Private Sub txtTipo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTipo.KeyDown
        If e.KeyCode = Keys.Return Then
            txtIDCto.Focus()
        End If
    End Sub
    Private Sub chkControlGastos_KeyDown(sender As Object, e As KeyEventArgs) Handles chkControlGastos.KeyDown
        If e.KeyCode = Keys.Return Then
            txtCodigoSubCta.Focus()
        End If
    End Sub
    Private Sub txtCosteNeto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCosteNeto.KeyDown
        If e.KeyCode = Keys.Return Then
            txtIDAP.Focus()
        End If
    End Sub
    Private Sub chkNoDtoPP_KeyDown(sender As Object, e As KeyEventArgs) Handles chkNoDtoPP.KeyDown
        If e.KeyCode = Keys.Return Then
            txtCodigoSubFamilia.Focus()
        End If
    End Sub
    Private Sub txtCtaIvaReVentas_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCtaIvaReVentas.KeyDown
        If e.KeyCode = Keys.Return Then
            txtCodigoTI.Focus()
        End If
    End Sub
    Private Sub txtReferenciaAlias_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferenciaAlias.KeyDown
        If e.KeyCode = Keys.Return Then
            txtIDAlias.Focus()
        End If
    End Sub
    Private Sub txtCuentaCaja_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCuentaCaja.KeyDown
        If e.KeyCode = Keys.Return Then
            txtIdCaja.Focus()
        End If
    End Sub
    Private Sub txtNotasFP_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNotasFP.KeyDown
        If e.KeyCode = Keys.Return Then
            txtCodigoFP.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Runs each time the form is activated, including on return from a modal dialog such as the
    ''' events follow-up form opened on double-click, so focus comes back to the search control.
    ''' </summary>
    Private Sub frmAuxiliar_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ctlBuscar.Focus()
    End Sub
    ''' <summary>
    ''' Builds the per-warehouse stock table by putting the code into the table and constraint
    ''' names, so each warehouse gets its own names. For example Codigo 3 gives [dbo].[Almacen3]
    ''' with defaults such as DF_Almacen3_numStock and key PK_Almacen3. The clustered primary key on
    ''' IdArticulo allows one row per article, and the stock and count columns default to 0. Codigo
    ''' is an Integer, so only its digits enter the statement.
    ''' </summary>
    Private Sub CrearTablaAlmacen(ByVal Codigo As Integer)
        Dim Sql As String = "CREATE TABLE [dbo].[Almacen" & Codigo & "](" & vbCrLf & vbTab & "[numIdAlmacen] [smallint] NULL CONSTRAINT [DF_Almacen" & Codigo & "_numIdAlmacen]  DEFAULT (0)," & vbCrLf & vbTab & "[IdArticulo] [nvarchar](50) NOT NULL," & vbCrLf & vbTab & "[strUbica1] [nvarchar](20) NULL," & vbCrLf & vbTab & "[strUbica2] [nvarchar](20) NULL," & vbCrLf & vbTab & "[strUbica3] [nvarchar](20) NULL," & vbCrLf & vbTab & "[strUbica4] [nvarchar](20) NULL," & vbCrLf & vbTab & "[numStock] [money] NULL CONSTRAINT [DF_Almacen" & Codigo & "_numStock]  DEFAULT ((0))," & vbCrLf & vbTab & "[numAlquiladasVen] [real] NULL CONSTRAINT [DF_Almacen" & Codigo & "_numAlquiladasVen]  DEFAULT ((0))," & vbCrLf & vbTab & "[numAlquiladasCom] [real] NULL CONSTRAINT [DF_Almacen" & Codigo & "_numAlquiladasCom]  DEFAULT ((0))," & vbCrLf & vbTab & "[nDisponibleEans] [real] NULL CONSTRAINT [DF_Almacen" & Codigo & "_nDisponibleEans]  DEFAULT ((0))," & vbCrLf & vbTab & "[nAgendaPend] [real] NULL CONSTRAINT [DF_Almacen" & Codigo & "_nAgendaPend]  DEFAULT ((0))," & vbCrLf & vbTab & "[nReparaciones] [real] NULL CONSTRAINT [DF_Almacen" & Codigo & "_nReparaciones]  DEFAULT ((0))," & vbCrLf & vbTab & "[numEnRevision] [real] NULL CONSTRAINT [DF_Almacen" & Codigo & "_numEnRevision]  DEFAULT ((0))," & vbCrLf & " CONSTRAINT [PK_Almacen" & Codigo & "] PRIMARY KEY CLUSTERED " & vbCrLf & "(" & vbCrLf & vbTab & "[IdArticulo] ASC" & vbCrLf & ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]" & vbCrLf & ") ON [PRIMARY]"

        objFunciones.ExecuteSql(Sql)
    End Sub
    ''' <summary>
    ''' Counterpart of CrearTablaAlmacen: Codigo 3 issues DROP TABLE Almacen3, which removes that
    ''' warehouse's table along with all its rows.
    ''' </summary>
    Private Sub EliminaTablaAlmacen(ByVal Codigo As Integer)
        objFunciones.ExecuteSql("DROP TABLE Almacen" & Codigo)
    End Sub
    ''' <summary>
    ''' Only columns that allow editing, in a view that is editable, get custom painting. Their
    ''' header colour follows the active skin palette: gold for "Calmness", dark goldenrod for
    ''' "Sharpness". Other palettes keep the current BackColor. Setting e.Handled stops the grid
    ''' from drawing over this. The else branch sets the colours to transparent so read-only headers
    ''' use the default look.
    ''' </summary>
    Private Sub BandedGridView1_CustomDrawColumnHeader(sender As Object, e As ColumnHeaderCustomDrawEventArgs) Handles BandedGridView1.CustomDrawColumnHeader
        Dim newBounds As Rectangle

        ' Header areas that belong to no column are left to the grid's default drawing.
        If e.Column Is Nothing Then Return
        If e.Column.OptionsColumn.AllowEdit And BandedGridView1.OptionsBehavior.Editable Then
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                e.Column.AppearanceHeader.BackColor = Color.Gold
                e.Column.AppearanceHeader.BackColor2 = Color.Gold
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                e.Column.AppearanceHeader.BackColor = Color.DarkGoldenrod
                e.Column.AppearanceHeader.BackColor2 = Color.DarkGoldenrod
            End If
            e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical
            newBounds = e.Bounds
            ' The gold border is drawn on the full bounds and the fill on bounds shrunk by one
            ' pixel on each side, so the border stays visible. A 100x20 header gets a 98x18 fill
            ' starting one pixel right of and below its top-left corner.
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            Dim brush As Brush = e.Cache.GetGradientBrush(newBounds, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            newBounds.Inflate(-1, -1)
            e.Graphics.FillRectangle(brush, newBounds)
            e.Appearance.DrawString(e.Cache, CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).Caption, CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).CaptionRect)
            ' Inner elements, such as sort and filter glyphs, are painted by hand because Handled
            ' suppresses the default drawing that would include them.
            For Each item As DevExpress.Utils.Drawing.DrawElementInfo In CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).InnerElements
                If item.Visible Then DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, item.ElementPainter, item.ElementInfo)
            Next
            e.Handled = True
        Else
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Acts on the column stored by the last cell click. The event column opens the follow-up form
    ''' modally with the focused row's event id and name, then disposes it. The barcode column first
    ''' requires a label format. If none is chosen, it expands the print group, prompts, opens the
    ''' formats popup and stops. Otherwise, after a Yes, it prints with single quotes in the value
    ''' doubled, so AB'1 becomes WHERE strCodBarrasAgrupacion='AB''1'. Appending "" turns a Nothing
    ''' cell into an empty string. The preview checkbox decides the True or False flag passed to
    ''' MuestraFormatos.
    ''' </summary>
    Private Sub BandedGridView1_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView1.DoubleClick
        Dim Decision As MsgBoxResult
        Select Case sCol
            Case "colnCdEvento"
                Dim frmEv As New frmSgtoEventos
                frmEv.txtIdTipoEvento.EditValue = BandedGridView1.GetFocusedRowCellValue("nCdEvento")
                frmEv.txtTipoEvento.Text = BandedGridView1.GetFocusedRowCellValue("sNombreEvento")
                frmEv.ShowDialog()
                frmEv.Dispose()
            Case "colstrCodBarrasAgrupacion"
                If slueFormatos.Text = "" Then
                    aceImprimir.Expanded = True
                    objMsgBoxVoz.Show("Seleccione un Formato de Etiquetas", False, False, False, "", "")
                    aceImprimir.Visible = True
                    slueFormatos.ShowPopup()
                    Exit Sub
                End If
                Decision = objMsgBoxVoz.Show("¿Desea Imprimir el Código de Barras Referencia?", False, True, False, "", "")
                If Decision = vbYes Then
                    If Not chkVistaPrevia.Checked Then
                        objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas Agrupación", " WHERE strCodBarrasAgrupacion='" & Replace(BandedGridView1.GetFocusedRowCellValue("strCodBarrasAgrupacion") & "", "'", "''") & "'", False, "")
                    Else
                        objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas Agrupación", " WHERE strCodBarrasAgrupacion='" & Replace(BandedGridView1.GetFocusedRowCellValue("strCodBarrasAgrupacion") & "", "'", "''") & "'", True, "")

                    End If
                End If

        End Select

        ' This check does not depend on sCol. When the form was opened to pick a technician for
        ' documents, a double-click on any column stores the focused row's code, description and
        ' price in the shared fields and closes the form.
        If sTabla = "Tecnicos" And bTecnicosDeDocumentos Then
            nCdTecnico = BandedGridView1.GetFocusedRowCellValue("numCdTecnico")
            sDescriTecnico = BandedGridView1.GetFocusedRowCellValue("strDescripcion")
            nPrecioTecnico = BandedGridView1.GetFocusedRowCellValue("numPrecio")
            Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Stores the column's Name, such as "colnCdEvento", not its field name, because DoubleClick's
    ''' Select Case matches on these names.
    ''' </summary>
    Private Sub BandedGridView1_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles BandedGridView1.RowCellClick
        sCol = e.Column.Name
    End Sub
End Class
