Partial Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGestionCajas))
        Me.PanelControl4.Controls.Add(Me.LabelControl70)
        Me.PanelControl4.Controls.Add(Me.LabelControl67)
        Me.PanelControl4.Controls.Add(Me.LabelControl74)
        Me.PanelControl4.Controls.Add(Me.txtCant20)
        Me.PanelControl4.Controls.Add(Me.txtEfeC)
        Me.PanelControl4.Controls.Add(Me.LabelControl63)
        Me.PanelControl4.Controls.Add(Me.txtTotalC)
        Me.PanelControl4.Controls.Add(Me.LabelControl56)
        Me.PanelControl4.Controls.Add(Me.txtSaldo)
        Me.PanelControl4.Controls.Add(Me.txtImp050)
        Me.PanelControl4.Controls.Add(Me.txtTalT)
        Me.PanelControl4.Controls.Add(Me.txtImp50)
        Me.PanelControl4.Controls.Add(Me.txtTalC)
        Me.PanelControl4.Controls.Add(Me.txtCant050)
        Me.PanelControl4.Controls.Add(Me.txtTarC)
        Me.PanelControl4.Controls.Add(Me.txtCant50)
        Me.PanelControl4.Controls.Add(Me.txtEfeT)
        Me.PanelControl4.Controls.Add(Me.txtCant001)
        Me.PanelControl4.Controls.Add(Me.txtTarT)
        Me.PanelControl4.Controls.Add(Me.LabelControl55)
        Me.PanelControl4.Controls.Add(Me.txtPagT)
        Me.PanelControl4.Controls.Add(Me.LabelControl62)
        Me.PanelControl4.Controls.Add(Me.txtPagC)
        Me.PanelControl4.Controls.Add(Me.txtImp100)
        Me.PanelControl4.Controls.Add(Me.txtCant2)
        Me.PanelControl4.Controls.Add(Me.txtImp1)
        Me.PanelControl4.Controls.Add(Me.LabelControl61)
        Me.PanelControl4.Controls.Add(Me.txtCant100)
        Me.PanelControl4.Controls.Add(Me.txtImp500)
        Me.PanelControl4.Controls.Add(Me.txtCant1)
        Me.PanelControl4.Controls.Add(Me.txtImp2)
        Me.PanelControl4.Controls.Add(Me.LabelControl54)
        Me.PanelControl4.Controls.Add(Me.LabelControl53)
        Me.PanelControl4.Controls.Add(Me.txtImp001)
        Me.PanelControl4.Controls.Add(Me.txtTotalArqueo)
        Me.PanelControl4.Controls.Add(Me.LabelControl51)
        Me.PanelControl4.Controls.Add(Me.txtCant200)
        Me.PanelControl4.Controls.Add(Me.LabelControl60)
        Me.PanelControl4.Controls.Add(Me.LabelControl79)
        Me.PanelControl4.Controls.Add(Me.txtImp200)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl4.Location = New System.Drawing.Point(1747, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(171, 972)
        Me.PanelControl4.TabIndex = 1343
        '
        'btnguardarArqueo
        '
        Me.btnguardarArqueo.ImageOptions.Image = CType(resources.GetObject("btnguardarArqueo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnguardarArqueo.Location = New System.Drawing.Point(66, 820)
        Me.btnguardarArqueo.Name = "btnguardarArqueo"
        Me.btnguardarArqueo.Size = New System.Drawing.Size(98, 37)
        Me.btnguardarArqueo.TabIndex = 1747
        Me.btnguardarArqueo.TabStop = False
        Me.btnguardarArqueo.Text = "Guardar"
        '
        'LabelControl37
        '
        Me.LabelControl37.Location = New System.Drawing.Point(14, 412)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl37.TabIndex = 1033
        Me.LabelControl37.Text = "ARQUEO"
        '
        'LabelControl33
        '
        Me.LabelControl33.Location = New System.Drawing.Point(14, 5)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl33.TabIndex = 1032
        Me.LabelControl33.Text = "RESUMEN"
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.AccordionControl1)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(164, 972)
        Me.PanelControl6.TabIndex = 1727
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceOpciones, Me.aceUtiilidades})
        Me.AccordionControl1.Location = New System.Drawing.Point(0, 0)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.OptionsMinimizing.NormalWidth = 180
        Me.AccordionControl1.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.Default
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.ShowItemExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(165, 972)
        Me.AccordionControl1.TabIndex = 1722
        '
        'aceOpciones
        '
        Me.aceOpciones.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.aceOpciones.Appearance.Default.Options.UseFont = True
        Me.aceOpciones.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.aceOpciones.Appearance.Disabled.Options.UseFont = True
        Me.aceOpciones.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.aceOpciones.Appearance.Hovered.Options.UseFont = True
        Me.aceOpciones.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceOpciones.Appearance.Normal.Options.UseFont = True
        Me.aceOpciones.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.aceOpciones.Appearance.Pressed.Options.UseFont = True
        Me.aceOpciones.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceCajas, Me.aceCobros, Me.acePagos, Me.aceEntradas, Me.aceSalidas})
        Me.aceOpciones.Expanded = True
        Me.aceOpciones.Name = "aceOpciones"
        '
        'aceCajas
        '
        Me.aceCajas.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceCajas.Appearance.Default.Options.UseFont = True
        Me.aceCajas.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCajas.Appearance.Disabled.Options.UseFont = True
        Me.aceCajas.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCajas.Appearance.Hovered.Options.UseFont = True
        Me.aceCajas.Appearance.Normal.BackColor = System.Drawing.Color.LimeGreen
        Me.aceCajas.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCajas.Appearance.Normal.ForeColor = System.Drawing.Color.White
        Me.aceCajas.Appearance.Normal.Options.UseBackColor = True
        Me.aceCajas.Appearance.Normal.Options.UseFont = True
        Me.aceCajas.Appearance.Normal.Options.UseForeColor = True
        Me.aceCajas.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCajas.Appearance.Pressed.Options.UseFont = True
        Me.aceCajas.Name = "aceCajas"
        Me.aceCajas.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceCajas.Text = "Caja"
        '
        'aceCobros
        '
        Me.aceCobros.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceCobros.Appearance.Default.Options.UseFont = True
        Me.aceCobros.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCobros.Appearance.Disabled.Options.UseFont = True
        Me.aceCobros.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCobros.Appearance.Hovered.Options.UseFont = True
        Me.aceCobros.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCobros.Appearance.Normal.Options.UseFont = True
        Me.aceCobros.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCobros.Appearance.Pressed.Options.UseFont = True
        Me.aceCobros.Name = "aceCobros"
        Me.aceCobros.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceCobros.Text = "Cobros a Clientes"
        '
        'acePagos
        '
        Me.acePagos.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.acePagos.Appearance.Default.Options.UseFont = True
        Me.acePagos.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.acePagos.Appearance.Disabled.Options.UseFont = True
        Me.acePagos.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.acePagos.Appearance.Hovered.Options.UseFont = True
        Me.acePagos.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.acePagos.Appearance.Normal.Options.UseFont = True
        Me.acePagos.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.acePagos.Appearance.Pressed.Options.UseFont = True
        Me.acePagos.Name = "acePagos"
        Me.acePagos.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.acePagos.Text = "Pagos a Proveedores"
        '
        'aceEntradas
        '
        Me.aceEntradas.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceEntradas.Appearance.Default.Options.UseFont = True
        Me.aceEntradas.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEntradas.Appearance.Disabled.Options.UseFont = True
        Me.aceEntradas.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEntradas.Appearance.Hovered.Options.UseFont = True
        Me.aceEntradas.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEntradas.Appearance.Normal.Options.UseFont = True
        Me.aceEntradas.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceEntradas.Appearance.Pressed.Options.UseFont = True
        Me.aceEntradas.Name = "aceEntradas"
        Me.aceEntradas.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceEntradas.Text = "Entradas"
        '
        'aceSalidas
        '
        Me.aceSalidas.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceSalidas.Appearance.Default.Options.UseFont = True
        Me.aceSalidas.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSalidas.Appearance.Disabled.Options.UseFont = True
        Me.aceSalidas.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSalidas.Appearance.Hovered.Options.UseFont = True
        Me.aceSalidas.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSalidas.Appearance.Normal.Options.UseFont = True
        Me.aceSalidas.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSalidas.Appearance.Pressed.Options.UseFont = True
        Me.aceSalidas.Name = "aceSalidas"
        Me.aceSalidas.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceSalidas.Text = "Salidas"
        '
        'aceUtiilidades
        '
        Me.aceUtiilidades.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.aceUtiilidades.Appearance.Default.Options.UseFont = True
        Me.aceUtiilidades.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.aceUtiilidades.Appearance.Disabled.Options.UseFont = True
        Me.aceUtiilidades.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.aceUtiilidades.Appearance.Hovered.Options.UseFont = True
        Me.aceUtiilidades.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceUtiilidades.Appearance.Normal.ForeColor = System.Drawing.Color.Gray
        Me.aceUtiilidades.Appearance.Normal.Options.UseFont = True
        Me.aceUtiilidades.Appearance.Normal.Options.UseForeColor = True
        Me.aceUtiilidades.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.aceUtiilidades.Appearance.Pressed.Options.UseFont = True
        Me.aceUtiilidades.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceInformes, Me.aceIncidencias})
        Me.aceUtiilidades.Expanded = True
        Me.aceUtiilidades.Name = "aceUtiilidades"
        Me.aceUtiilidades.Text = "UTILIDADES"
        '
        'aceInformes
        '
        Me.aceInformes.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceInformes.Appearance.Default.Options.UseFont = True
        Me.aceInformes.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceInformes.Appearance.Disabled.Options.UseFont = True
        Me.aceInformes.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceInformes.Appearance.Hovered.Options.UseFont = True
        Me.aceInformes.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceInformes.Appearance.Normal.Options.UseFont = True
        Me.aceInformes.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceInformes.Appearance.Pressed.Options.UseFont = True
        Me.aceInformes.Name = "aceInformes"
        Me.aceInformes.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceInformes.Text = "Informes"
        '
        'aceIncidencias
        '
        Me.aceIncidencias.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceIncidencias.Appearance.Default.Options.UseFont = True
        Me.aceIncidencias.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceIncidencias.Appearance.Disabled.Options.UseFont = True
        Me.aceIncidencias.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceIncidencias.Appearance.Hovered.Options.UseFont = True
        Me.aceIncidencias.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceIncidencias.Appearance.Normal.Options.UseFont = True
        Me.aceIncidencias.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceIncidencias.Appearance.Pressed.Options.UseFont = True
        Me.aceIncidencias.Name = "aceIncidencias"
        Me.aceIncidencias.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceIncidencias.Text = "Incidencias"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.lblInfoDoc2)
        Me.PanelControl1.Controls.Add(Me.LabelControl28)
        Me.PanelControl1.Controls.Add(Me.LabelControl47)
        Me.PanelControl1.Controls.Add(Me.LabelControl48)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(164, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1583, 64)
        Me.PanelControl1.TabIndex = 2296
        '
        'lblInfoDoc2
        '
        Me.lblInfoDoc2.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblInfoDoc2.Appearance.Options.UseFont = True
        Me.lblInfoDoc2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoDoc2.Location = New System.Drawing.Point(36, 12)
        Me.lblInfoDoc2.Name = "lblInfoDoc2"
        Me.lblInfoDoc2.Size = New System.Drawing.Size(772, 36)
        Me.lblInfoDoc2.TabIndex = 1793
        Me.lblInfoDoc2.Text = "CAJAS DE COBROS Y PAGOS"
        '
        'LabelControl28
        '
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl28.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl28.LineVisible = True
        Me.LabelControl28.Location = New System.Drawing.Point(0, 57)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(1583, 6)
        Me.LabelControl28.TabIndex = 1789
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.LabelControl47.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl47.Appearance.Options.UseBackColor = True
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.Appearance.Options.UseForeColor = True
        Me.LabelControl47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl47.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl47.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl47.Location = New System.Drawing.Point(0, 63)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(1583, 1)
        Me.LabelControl47.TabIndex = 1698
        Me.LabelControl47.Tag = ""
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl48.Appearance.Options.UseBackColor = True
        Me.LabelControl48.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl48.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl48.TabIndex = 1394
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl17.Appearance.Options.UseBackColor = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl17.Location = New System.Drawing.Point(0, 972)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(1918, 20)
        Me.LabelControl17.TabIndex = 2299
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl24.Appearance.Options.UseBackColor = True
        Me.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl24.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl24.Location = New System.Drawing.Point(164, 116)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(20, 856)
        Me.LabelControl24.TabIndex = 2297
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl45.Appearance.Options.UseBackColor = True
        Me.LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl45.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl45.Location = New System.Drawing.Point(1918, 0)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(20, 992)
        Me.LabelControl45.TabIndex = 2298
        '
        'frmGestionCajas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 992)
        Me.Controls.Add(Me.NavigationFrame1)
        Me.Controls.Add(Me.LabelControl24)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.PanelControl6)
        Me.Controls.Add(Me.PanelControl4)
        Me.Controls.Add(Me.LabelControl17)
        Me.Controls.Add(Me.LabelControl45)
        Me.KeyPreview = True
        Me.Name = "frmGestionCajas"
        Me.Text = "Gestión Cajas"
        CType(Me.grdDocumentosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMovimientos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAsientosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMovimientosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationFrame1.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.PanelCobroPago, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCobroPago.ResumeLayout(False)
        Me.PanelCobroPago.PerformLayout()
        CType(Me.TabTalon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTalon.ResumeLayout(False)
        Me.TabTalon.PerformLayout()
        CType(Me.slueCtaDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCtaDocView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSucursal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecEmisionDoc.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecEmisionDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecVtoDoc.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fecVtoDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCuenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEntidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFormaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConcepto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage3.ResumeLayout(False)
        CType(Me.grdConceptos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdConceptosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.txtImpGasto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFormaPago1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumDocGasto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConceptoPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescriCtaGastos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCtaGastos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCtaGastosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieES.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerieES, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConcepGasto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBloquear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEfeC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSaldo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEfeP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEfeT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPagT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTalT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPagP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTalP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPagC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTalC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant500.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp001.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant001.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp500.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp002.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalArqueo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant200.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant002.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp200.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp005.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant100.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant005.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp100.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp010.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant50.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant010.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp50.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp020.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant020.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp20.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp050.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant050.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImp2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCant2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCtaCaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteTotalCaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdCaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotPagos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotCobros.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSaldoInicial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCajas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewCajas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
