Partial Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    ' Paneles de formas de pago (aceptadas y no aceptadas por importe), códigos postales,
    ' proveedores de la referencia y tipos de evento
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.txtCodigoFPNo.Properties.AutoHeight = False
        Me.txtCodigoFPNo.Size = New System.Drawing.Size(84, 23)
        Me.txtCodigoFPNo.TabIndex = 18
        CampoAlta(Me.LabelControl46, "ID", Me.txtIDFPNo, "txtIDFPNo", 16, 11, 84, 15, True)
        CampoAlta(Me.LabelControl45, "Forma de Pago", Me.txtFormaPagoNo, "txtFormaPagoNo", 104, 11, 118, 16)
        CampoAlta(Me.LabelControl44, "Nombre", Me.txtNombreFPNo, "txtNombreFPNo", 226, 11, 300, 17)

        PanelAlta(Me.GroupControlFP, "GroupControlFP", 1743, Me.lblidfp, Me.txtCodigoFP, Me.LabelControl6, Me.txtNomFp, Me.chkNoVto, Me.LabelControl3, Me.txtNVto, Me.LabelControl2, Me.txt1Vto, Me.LabelControl1, Me.txtInterVto, Me.LabelControl9, Me.txtPorGC, Me.LabelControl8, Me.txtMinGC, Me.LabelControl7, Me.txtMaxGC, Me.LabelControl93, Me.txtNotasFP)
        CampoAlta(Me.lblidfp, "Código", Me.txtCodigoFP, "txtCodigoFP", 16, 11, 84, 1, True)
        CampoAlta(Me.LabelControl6, "Forma de Pago", Me.txtNomFp, "txtNomFp", 105, 11, 418, 2)
        Me.chkNoVto.Location = New System.Drawing.Point(530, 30)
        Me.chkNoVto.Name = "chkNoVto"
        Me.chkNoVto.Properties.Caption = "No generar vencimientos"
        Me.chkNoVto.Size = New System.Drawing.Size(180, 20)
        Me.chkNoVto.TabIndex = 3
        CampoAlta(Me.LabelControl3, "Nº Vencimientos", Me.txtNVto, "txtNVto", 16, 54, 84, 4)
        CampoAlta(Me.LabelControl2, "1er Vto. (días)", Me.txt1Vto, "txt1Vto", 105, 54, 84, 5)
        CampoAlta(Me.LabelControl1, "Intervalo (días)", Me.txtInterVto, "txtInterVto", 194, 54, 84, 6)
        CampoAlta(Me.LabelControl9, "% Gastos Cobro", Me.txtPorGC, "txtPorGC", 283, 54, 84, 7)
        CampoAlta(Me.LabelControl8, "Mínimo G.C.", Me.txtMinGC, "txtMinGC", 372, 54, 84, 8)
        CampoAlta(Me.LabelControl7, "Máximo G.C.", Me.txtMaxGC, "txtMaxGC", 461, 54, 84, 9)
        Me.txtPorGC.EditValue = 0
        Me.txtPorGC.Properties.AccessibleName = "Porcentaje"
        Me.txtMinGC.EditValue = 0
        Me.txtMinGC.Properties.AccessibleName = "Importe"
        Me.txtMaxGC.EditValue = 0
        Me.txtMaxGC.Properties.AccessibleName = "Importe"
        CampoAlta(Me.LabelControl93, "Notas", Me.txtNotasFP, "txtNotasFP", 16, 97, 529, 10)

        PanelAlta(Me.GroupControlCP, "GroupControlCP", 1744, Me.lblId, Me.txtID, Me.lblNombre, Me.txtCodigoP, Me.lbl1, Me.txtPoblacion, Me.lbl2, Me.txtProvincia, Me.lbl3, Me.txtPais)
        CampoAlta(Me.lblId, "ID", Me.txtID, "txtID", 16, 11, 84, 1, True)
        CampoAlta(Me.lblNombre, "Código Postal", Me.txtCodigoP, "txtCodigoP", 105, 11, 100, 2)
        CampoAlta(Me.lbl1, "Población", Me.txtPoblacion, "txtPoblacion", 210, 11, 300, 3)
        CampoAlta(Me.lbl2, "Provincia", Me.txtProvincia, "txtProvincia", 515, 11, 200, 4)
        CampoAlta(Me.lbl3, "País", Me.txtPais, "txtPais", 720, 11, 150, 5)

        PanelAlta(Me.GroupControlAP, "GroupControlAP", 1745, Me.LabelControl52, Me.txtIDAP, Me.LabelControl51, Me.txtRefeAP, Me.LabelControl49, Me.slueProveedorHisto, Me.LabelControl53, Me.dtpFecEntrada, Me.LabelControl48, Me.txtPrecioCoste, Me.LabelControl47, Me.txtPorDto, Me.LabelControl36, Me.txtCosteNeto)
        CampoAlta(Me.LabelControl52, "ID", Me.txtIDAP, "txtIDAP", 16, 11, 84, 1, True)
        CampoAlta(Me.LabelControl51, "Referencia", Me.txtRefeAP, "txtRefeAP", 105, 11, 150, 2, True)
        CampoAlta(Me.LabelControl49, "Proveedor", Me.slueProveedorHisto, "slueProveedorHisto", 260, 11, 300, 3)
        Me.slueProveedorHisto.Properties.PopupView = Me.slueProveedorHistoView
        Me.slueProveedorHisto.Properties.NullText = ""
        Me.slueProveedorHistoView.Name = "slueProveedorHistoView"
        CampoAlta(Me.LabelControl53, "Fecha Entrada", Me.dtpFecEntrada, "dtpFecEntrada", 565, 11, 100, 4)
        CampoAlta(Me.LabelControl48, "Precio Coste", Me.txtPrecioCoste, "txtPrecioCoste", 16, 54, 100, 5)
        CampoAlta(Me.LabelControl47, "% Dto.", Me.txtPorDto, "txtPorDto", 121, 54, 80, 6)
        CampoAlta(Me.LabelControl36, "Coste Neto", Me.txtCosteNeto, "txtCosteNeto", 206, 54, 100, 7)

        PanelAlta(Me.GroupControlEventos, "GroupControlEventos", 1746, Me.LabelControl88, Me.txtCdEvento, Me.LabelControl87, Me.txtTipoEvento, Me.LabelControl122, Me.txtNombreEvento, Me.LabelControl123, Me.txtLugarEvento, Me.LabelControl124, Me.slueUsuarioEvento, Me.LabelControl125, Me.LabelControl90, Me.txtGastosFijos, Me.LabelControl135, Me.slueSeriePreTipoEvento, Me.chkObligados, Me.LabelControl89)
        CampoAlta(Me.LabelControl122, "Nombre del Evento", Me.txtNombreEvento, "txtNombreEvento", 16, 54, 300, 37)
        CampoAlta(Me.LabelControl123, "Lugar", Me.txtLugarEvento, "txtLugarEvento", 321, 54, 300, 38)
        CampoAlta(Me.LabelControl124, "Usuario", Me.slueUsuarioEvento, "slueUsuarioEvento", 626, 54, 150, 39)
        Me.slueUsuarioEvento.Properties.PopupView = Me.slueUsuarioEventoView
        Me.slueUsuarioEvento.Properties.NullText = ""
        Me.slueUsuarioEventoView.Name = "slueUsuarioEventoView"
        Me.LabelControl125.Location = New System.Drawing.Point(782, 74)
        Me.LabelControl125.Text = "Responsable del evento"
        CampoAlta(Me.LabelControl90, "Gastos Fijos", Me.txtGastosFijos, "txtGastosFijos", 16, 97, 100, 40)
        CampoAlta(Me.LabelControl135, "Serie Presupuestos", Me.slueSeriePreTipoEvento, "slueSeriePreTipoEvento", 121, 97, 150, 41)
        Me.slueSeriePreTipoEvento.Properties.PopupView = Me.slueViewSerie
        Me.slueSeriePreTipoEvento.Properties.NullText = ""
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.chkObligados.Location = New System.Drawing.Point(276, 116)
        Me.chkObligados.Name = "chkObligados"
        Me.chkObligados.Properties.Caption = "Obligados"
        Me.chkObligados.Size = New System.Drawing.Size(90, 20)
        Me.chkObligados.TabIndex = 42
        Me.LabelControl89.Location = New System.Drawing.Point(372, 118)
        Me.LabelControl89.Text = "Datos obligatorios en los eventos de este tipo"
    End Sub

    ' Etiqueta con su editor debajo
    Private Sub CampoAlta(ByVal lbl As DevExpress.XtraEditors.LabelControl, ByVal sTexto As String, ByVal ctl As DevExpress.XtraEditors.BaseEdit, ByVal sNombre As String, ByVal x As Integer, ByVal y As Integer, ByVal nAncho As Integer, ByVal nTab As Integer, Optional ByVal bSoloLectura As Boolean = False)
        lbl.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        lbl.Appearance.Options.UseFont = True
        lbl.Location = New System.Drawing.Point(x, y)
        lbl.Text = sTexto
        ctl.EnterMoveNextControl = True
        ctl.Location = New System.Drawing.Point(x, y + 17)
        ctl.Name = sNombre
        ctl.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        ctl.Properties.Appearance.Options.UseFont = True
        ctl.Properties.AutoHeight = False
        ctl.Properties.ReadOnly = bSoloLectura
        ctl.Size = New System.Drawing.Size(nAncho, 23)
        ctl.TabIndex = nTab
    End Sub

    ' Panel de alta oculto con sus controles
    Private Sub PanelAlta(ByVal pnl As DevExpress.XtraEditors.PanelControl, ByVal sNombre As String, ByVal nTab As Integer, ByVal ParamArray aControles() As Control)
        pnl.Controls.AddRange(aControles)
        pnl.Location = New System.Drawing.Point(910, 233)
        pnl.Name = sNombre
        pnl.Size = New System.Drawing.Size(45, 109)
        pnl.TabIndex = nTab
        pnl.Visible = False
    End Sub
End Class
