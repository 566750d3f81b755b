Partial Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NavigationMAIN
        '
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage6)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage7)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(156, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage6, Me.NavigationPage7})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage6
        Me.NavigationMAIN.Size = New System.Drawing.Size(1772, 939)
        Me.NavigationMAIN.TabIndex = 270
        Me.NavigationMAIN.Text = "NavigationFrame2"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 5
        Me.NavigationMAIN.TransitionType = DevExpress.Utils.Animation.Transitions.Shape
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(12, 652)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(101, 36)
        Me.SimpleButton1.TabIndex = 265
        Me.SimpleButton1.Text = "SimpleButton1"
        Me.SimpleButton1.Visible = False
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.NavigationMAIN)
        Me.XtraScrollableControl1.Controls.Add(Me.SimpleButton1)
        Me.XtraScrollableControl1.Controls.Add(Me.CtlBarraMto)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1928, 939)
        Me.XtraScrollableControl1.TabIndex = 272
        '
        'frmProveedores
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1928, 939)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.KeyPreview = True
        Me.Name = "frmProveedores"
        Me.Text = "Proveedores"
        Me.NavigationPage7.ResumeLayout(False)
        CType(Me.NavigationUtilidades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationUtilidades.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.memUltvisita.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.chkCuentaEditable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorIrpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorRe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCtaContable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDtoFamilia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDtoComercial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDtoSubFamilia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkConEspDes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCondiEspPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCtaIrpf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTarifa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAcreedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesNcobro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpMinPortePag.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCobro2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoloContado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBloqueado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoFacturacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        Me.PanelControl6.PerformLayout()
        CType(Me.grdMarcas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdMarcasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMarca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInactivo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMonoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCobro1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRegiIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorRecFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefProve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTipoIva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl11.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoCobro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBancoCobroView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExtension.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoAlb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoAlb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoPre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormatoPed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormatoPed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSeriePre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSeriePre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerieFac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSeriePed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSeriePed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieAlb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerieAlb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRepresentante.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewRepresentante, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRuta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewRuta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueZona.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewZona, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage2.ResumeLayout(False)
        Me.NavigationPage4.ResumeLayout(False)
        Me.NavigationPage3.ResumeLayout(False)
        Me.NavigationPage5.ResumeLayout(False)
        CType(Me.grdRefProve, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRefProveView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl17.ResumeLayout(False)
        Me.PanelControl17.PerformLayout()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefProv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescriRefProv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCantidadRefProv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueVtosPendientes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewVtosPendientes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImpoPend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomComercial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContacto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage6.ResumeLayout(False)
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationMAIN.ResumeLayout(False)
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)

        Me.ResumeLayout(False)
    End Sub

End Class
