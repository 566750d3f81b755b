Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperarios))
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl62.Location = New System.Drawing.Point(32, 11)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(149, 21)
        Me.LabelControl62.TabIndex = 2244
        Me.LabelControl62.Text = "CITAS CALENDARIO"
        '
        'NavigationPage14
        '
        Me.NavigationPage14.Caption = "NavigationPage14"
        Me.NavigationPage14.Controls.Add(Me.panelAppMovil)
        Me.NavigationPage14.Name = "NavigationPage14"
        Me.NavigationPage14.Size = New System.Drawing.Size(1762, 571)
        '
        'CtlBarraMto
        '
        Me.CtlBarraMto.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMto.Appearance.Options.UseBackColor = True
        Me.CtlBarraMto.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlBarraMto.Location = New System.Drawing.Point(0, 0)
        Me.CtlBarraMto.ModoBarra = Nothing
        Me.CtlBarraMto.Name = "CtlBarraMto"
        Me.CtlBarraMto.Size = New System.Drawing.Size(156, 934)
        Me.CtlBarraMto.TabIndex = 1421
        '
        'NavigationMAIN
        '
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage8)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage10)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(156, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage8, Me.NavigationPage10})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage8
        Me.NavigationMAIN.Size = New System.Drawing.Size(1782, 934)
        Me.NavigationMAIN.TabIndex = 1422
        Me.NavigationMAIN.Text = "NavigationFrame2"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 5
        '
        'NavigationPage8
        '
        Me.NavigationPage8.Caption = "NavigationPage8"
        Me.NavigationPage8.Controls.Add(Me.CtlBusquedas1)
        Me.NavigationPage8.Name = "NavigationPage8"
        Me.NavigationPage8.Size = New System.Drawing.Size(1782, 934)
        '
        'CtlBusquedas1
        '
        Me.CtlBusquedas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBusquedas1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBusquedas1.Name = "CtlBusquedas1"
        Me.CtlBusquedas1.Size = New System.Drawing.Size(1782, 934)
        Me.CtlBusquedas1.TabIndex = 0
        '
        'NavigationPage10
        '
        Me.NavigationPage10.Caption = "NavigationPage10"
        Me.NavigationPage10.Controls.Add(Me.NavigationUtilidades)
        Me.NavigationPage10.Controls.Add(Me.LabelControl45)
        Me.NavigationPage10.Controls.Add(Me.LabelControl48)
        Me.NavigationPage10.Controls.Add(Me.PanelControl1)
        Me.NavigationPage10.Controls.Add(Me.PanelControl19)
        Me.NavigationPage10.Name = "NavigationPage10"
        Me.NavigationPage10.Size = New System.Drawing.Size(1782, 934)
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl45.Appearance.Options.UseBackColor = True
        Me.LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl45.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl45.Location = New System.Drawing.Point(0, 914)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(1762, 20)
        Me.LabelControl45.TabIndex = 1750
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl48.Appearance.Options.UseBackColor = True
        Me.LabelControl48.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl48.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl48.Location = New System.Drawing.Point(1762, 343)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(20, 591)
        Me.LabelControl48.TabIndex = 1749
        '
        'PanelControl19
        '
        Me.PanelControl19.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl19.Appearance.Options.UseBackColor = True
        Me.PanelControl19.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl19.Controls.Add(Me.tnpCBarraForm)
        Me.PanelControl19.Controls.Add(Me.LabelControl53)
        Me.PanelControl19.Controls.Add(Me.LabelControl54)
        Me.PanelControl19.Controls.Add(Me.cmdRegAnterior)
        Me.PanelControl19.Controls.Add(Me.cmdRegSiguiente)
        Me.PanelControl19.Controls.Add(Me.LabelControl73)
        Me.PanelControl19.Controls.Add(Me.LabelControl57)
        Me.PanelControl19.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl19.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl19.Name = "PanelControl19"
        Me.PanelControl19.Size = New System.Drawing.Size(1782, 83)
        Me.PanelControl19.TabIndex = 1702
        '
        'LabelControl53
        '
        Me.LabelControl53.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl53.Appearance.Options.UseFont = True
        Me.LabelControl53.Appearance.Options.UseTextOptions = True
        Me.LabelControl53.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl53.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl53.Location = New System.Drawing.Point(1545, 12)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(102, 36)
        Me.LabelControl53.TabIndex = 1793
        Me.LabelControl53.Text = "OPERARIOS"
        '
        'LabelControl54
        '
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl54.LineVisible = True
        Me.LabelControl54.Location = New System.Drawing.Point(0, 76)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(1782, 6)
        Me.LabelControl54.TabIndex = 1789
        '
        'cmdRegAnterior
        '
        Me.cmdRegAnterior.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Location = New System.Drawing.Point(1509, 12)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        Me.cmdRegAnterior.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegAnterior.TabIndex = 1787
        '
        'cmdRegSiguiente
        '
        Me.cmdRegSiguiente.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Location = New System.Drawing.Point(1653, 12)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        Me.cmdRegSiguiente.Size = New System.Drawing.Size(30, 36)
        Me.cmdRegSiguiente.TabIndex = 1788
        '
        'LabelControl73
        '
        Me.LabelControl73.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl73.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl73.Appearance.Options.UseBackColor = True
        Me.LabelControl73.Appearance.Options.UseFont = True
        Me.LabelControl73.Appearance.Options.UseForeColor = True
        Me.LabelControl73.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl73.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl73.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl73.Location = New System.Drawing.Point(0, 82)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(1782, 1)
        Me.LabelControl73.TabIndex = 1698
        Me.LabelControl73.Tag = ""
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl57.Appearance.Options.UseBackColor = True
        Me.LabelControl57.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl57.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl57.TabIndex = 1394
        '
        'frmOperarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 934)
        Me.Controls.Add(Me.NavigationMAIN)
        Me.Controls.Add(Me.CtlBarraMto)
        Me.KeyPreview = True
        Me.Name = "frmOperarios"
        Me.Text = "Operarios"
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tnpCBarraForm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.chkEnPlantilla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasVacacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRevisiones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCursos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutonomo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFreelance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRecursoPreventivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkActivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCamara.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSonido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConductor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIluminacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkElectrico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProfesion2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProfesion2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMaquinista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAudiovisual.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRigging.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGrua.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTorista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecioDia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecioHora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSalario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecioHoraExtra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrecioKm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDietas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RatingControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApodo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProfesion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProfesionView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstadoCivil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaN.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFechaN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecBaja.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecBaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecAlta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtApellidos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.panelAppMovil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelAppMovil.ResumeLayout(False)
        Me.panelAppMovil.PerformLayout()
        CType(Me.pcClaveAdmi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcClaveAdmi.ResumeLayout(False)
        Me.pcClaveAdmi.PerformLayout()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtosProveedores.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalOper.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVtosClientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDispoMat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEliminarFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrearFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModificarFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFacturasCli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtilFacturacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtiltesoreria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConfigApp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtilComercial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaInicioCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaInicioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControlMaterialAlquilado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnviarMaterialAEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkbEnviarAvisosSAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMatAlquiEventos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDevPendientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSalidasPendientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtilAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEliminarPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCrearPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModificarPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPresupuestosCli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPlataformaApp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAdminAppMovil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModificarCP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControlHorario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkControlAsistencia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClave.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationUtilidades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationUtilidades.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        CType(Me.GridEventos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridEventosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.CtlBuscarDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.grdNominas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdNominasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.CtlBuscarNom.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage4.ResumeLayout(False)
        CType(Me.grdLaboral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLaboralView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.ctlBuscar3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModelo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoContrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescriTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipoTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage5.ResumeLayout(False)
        CType(Me.grdCursos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCursosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.ctlBuscar4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAsistentesCurso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecHastaLaboral.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecHastaLaboral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecLaboral.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecLaboral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescriLaboral.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage6.ResumeLayout(False)
        CType(Me.grdRevMedica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRevMedicaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.slueRevisiones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRevisionesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctlBuscar5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescriRevisiones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecRevisiones.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpFecRevisiones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage7.ResumeLayout(False)
        CType(Me.grdMuestras, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMuestrasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.ctlBuscar6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaMuestra.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaMuestra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage11.ResumeLayout(False)
        CType(Me.grdNominaPagos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdNominaPagosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        Me.PanelControl8.PerformLayout()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage12.ResumeLayout(False)
        CType(Me.grdLlamamientos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdLlamamientosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        Me.PanelControl9.PerformLayout()
        CType(Me.SearchControl2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage13.ResumeLayout(False)
        CType(Me.grdCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCitasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        Me.PanelControl10.PerformLayout()
        CType(Me.scCitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage14.ResumeLayout(False)
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationMAIN.ResumeLayout(False)
        Me.NavigationPage8.ResumeLayout(False)
        Me.NavigationPage10.ResumeLayout(False)
        CType(Me.PanelControl19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl19.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
