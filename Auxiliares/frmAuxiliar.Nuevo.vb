' Puts the form in add mode for the table in sTabla. A per-table panel and first editor are
' chosen, the code editor gets the next value when the table has a generated numeric code, and
' context values such as nCodigo or sCodigo are copied into link fields. aceValidar_Click later
' reads these same editors, so the panel picked for a table must match that table's branch there.
' While the panel is shown, the grid and search box stay disabled.
Imports DevExpress.XtraEditors

Partial Public Class frmAuxiliar
    ' Nuevo: muestra sobre la rejilla el panel de alta de la tabla con su código siguiente;
    ' aceValidar lo graba y Cancelar lo oculta.
    Private Sub aceNuevo_Click(sender As Object, e As EventArgs) Handles aceNuevo.Click
        ' Every branch sets pnl and ctlFoco. ctlCodigo and sClave are set only for tables whose
        ' numeric code is generated here; tables with typed codes leave them empty.
        Dim pnl As PanelControl, ctlFoco As Control, ctlCodigo As BaseEdit = Nothing, sClave As String = ""
        Select Case sTabla
            Case "Paquetes_Grupos" : pnl = GCPaquetesGrupo : ctlFoco = txtPaqueteGrupo
            Case "Paquetes_Cab" : pnl = GCPaquetes : ctlFoco = txtPaqueteCab
            Case "EstrategiaComercial_Grupos" : pnl = PanelEstratCom : ctlFoco = txtGrupoEstratCom
            Case "CierreGastosMensuales_Grupos" : pnl = PCCierreGatosMes : ctlFoco = txtGrupoCierreGatosMes
            Case "GruposPagosHR" : pnl = PCCGrupoPagosHR : ctlFoco = txtGrupoPagosHR
            Case "Revisiones" : pnl = GroupControlRevisiones : ctlFoco = txtDescriRevision
            Case "CategoriasAyto_Detall" : pnl = GCCategoriasAyto : ctlFoco = txtCategoriaAyto
            Case "CRM" : pnl = GCEtapasCRM : ctlFoco = txtNombreGrupoCRM
            Case "ArticulosAgrupacionEan" : pnl = GCAgrupacionCódigosBarras : ctlFoco = txtDescriAgrupaCodBarras
            Case "FE_CentrosAdmin" : pnl = GroupControlCentrosAD : ctlFoco = txtNumeroFE : ctlCodigo = txtIdFE : sClave = "numId"
                ' The FE_CentrosAdmin, FP_NoAceptadas and contact panels take the owner code from
                ' nCodigo, which must be set before this runs.
                txtCdClienteFE.EditValue = nCodigo
            Case "Categorias" : pnl = GroupControlCategoria : ctlFoco = txtCategoria : ctlCodigo = txtIDCategoria : sClave = "numCodigo"
            Case "Coeficientes" : pnl = GroupControlCoef : ctlFoco = txtDiasCoef
            Case "Cajas" : pnl = GroupControlCajas : ctlFoco = txtNombreCaja : ctlCodigo = txtIdCaja : sClave = "numCodigo"
            Case "Divisas" : pnl = GroupControlDivisa : ctlFoco = txtDivisa : ctlCodigo = txtIdDivisa : sClave = "numCdDivisa"
                dtFechaAltaDiv.EditValue = Today
            Case "Eventos" : pnl = GroupControlEventos : ctlFoco = txtTipoEvento : ctlCodigo = txtCdEvento : sClave = "nCdEvento"
            Case "Asistencias" : pnl = GroupControlAsistencias : ctlFoco = txtNombreAsitencias : ctlCodigo = txtCdAsistencia : sClave = "nCd"
            Case "CodPos" : pnl = GroupControlCP : ctlFoco = txtCodigoP
            Case "FormasPago" : pnl = GroupControlFP : ctlFoco = txtNomFp : ctlCodigo = txtCodigoFP : sClave = "numCdFormaPago"
            Case "TiposIva" : pnl = GroupControlTI : ctlFoco = strDescripcionTI : ctlCodigo = txtCodigoTI : sClave = "numCodigo"
            Case "AliasRef" : pnl = GroupControlAR : ctlFoco = txtAlias
                ' AliasRef and Arti_Prove take the article reference from sCodigo.
                txtReferenciaAlias.Text = sCodigo
            Case "FP_NoAceptadas" : pnl = GroupControlFPNo : ctlFoco = txtFormaPagoNo : ctlCodigo = txtIDFPNo : sClave = "numId"
                txtCodigoFPNo.EditValue = nCodigo
            Case "Arti_Prove" : pnl = GroupControlAP : ctlFoco = slueProveedorHisto : ctlCodigo = txtIDAP : sClave = "numCodigo"
                txtRefeAP.Text = sCodigo
                ' The supplier lookup is reloaded each time Nuevo is pressed for Arti_Prove.
                objSlueGrid.CargarProveedores(slueProveedorHistoView, slueProveedorHisto)
                dtpFecEntrada.EditValue = Today
            Case "ConCliente", "ConProve", "ConTranspo" : pnl = GroupControlContactos : ctlFoco = txtNombreCCCPCT : ctlCodigo = txtIDCto : sClave = "numIdContacto"
                txtCodigoCCCPCT.EditValue = nCodigo
            Case "PartEstad", "GrupoRef", "SubGrupoRef" : pnl = GroupControlPEGRSGR : ctlFoco = txtCodigoPEGRSGR
            Case "SeriesCli", "SeriesPro" : pnl = GroupControlSeries : ctlFoco = txtCodigoSeries
            Case "SubCuentas" : pnl = GroupControlSubCuentas : ctlFoco = txtCodigoSubCta
            Case "Familias" : pnl = GroupControlFamilias : ctlFoco = txtCodigoFamilia
            Case "SubFamilias" : pnl = GroupControlSubFamilias : ctlFoco = txtCodigoSubFamilia
            Case "Almacenes" : pnl = GroupControlAlma : ctlFoco = txtNombreAlma : ctlCodigo = txtCdAlmcenAlma : sClave = "numCdAlmacen"
            Case Else
                ' Tablas de código y nombre (Tecnicos, Zonas, Rutas, Grupos...): su clave es la
                ' primera columna de la rejilla
                pnl = GroupControlDe2 : ctlFoco = txtNombre : ctlCodigo = txtCodigo
                ' When the grid has no columns, sClave stays empty and the code editor is left
                ' unfilled.
                If BandedGridView1.Columns.Count > 0 Then sClave = BandedGridView1.Columns(0).FieldName
        End Select
        ' ContadorPorMaximo receives the table and its key column. aceValidar_Click inserts the
        ' editor's value as the new key, so it is fixed at the moment Nuevo is pressed.
        If ctlCodigo IsNot Nothing AndAlso sClave <> "" Then ctlCodigo.EditValue = objFunciones.ContadorPorMaximo(sTabla, sClave)

        ' Modo alta: la rejilla y el buscador quedan bloqueados hasta validar o cancelar
        ctlBuscar.Visible = False
        ' Disabling the grid keeps cell edits and Delete-key removals from running while a record
        ' is being added.
        GridControl.Enabled = False
        aceNuevo.Visible = False
        aceValidar.Visible = True
        aceCancelar.Visible = True
        pnl.Location = Panelgrid.Location
        pnl.Width = Panelgrid.Width
        ' The height fits the lowest child control plus 12 pixels. A panel whose lowest control
        ' ends at 180 becomes 192 high, and an empty panel becomes 72.
        pnl.Height = pnl.Controls.Cast(Of Control).Select(Function(c) c.Bottom).DefaultIfEmpty(60).Max + 12
        pnl.Visible = True
        pnl.BringToFront()
        ctlFoco.Focus()
    End Sub
End Class
