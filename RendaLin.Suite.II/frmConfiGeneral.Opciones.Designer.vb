Partial Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiGeneral))
        Me.lstHuecos.Size = New System.Drawing.Size(116, 204)
        Me.lstHuecos.TabIndex = 1401
        Me.LabelControl95.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl95.Appearance.Options.UseFont = True
        Me.LabelControl95.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl95.Location = New System.Drawing.Point(160, 108)
        Me.LabelControl95.Name = "LabelControl95"
        Me.LabelControl95.Size = New System.Drawing.Size(45, 15)
        Me.LabelControl95.TabIndex = 1402
        Me.LabelControl95.Text = "USADOS"
        '
        'LabelControl101
        '
        Me.LabelControl101.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl101.Appearance.Options.UseFont = True
        Me.LabelControl101.Location = New System.Drawing.Point(265, 235)
        Me.LabelControl101.Name = "LabelControl101"
        Me.LabelControl101.Size = New System.Drawing.Size(66, 15)
        Me.LabelControl101.TabIndex = 1409
        Me.LabelControl101.Text = "Documento:"
        '
        'cboTipo
        '
        Me.cboTipo.EditValue = ""
        Me.cboTipo.EnterMoveNextControl = True
        Me.cboTipo.Location = New System.Drawing.Point(342, 231)
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.Properties.AutoHeight = False
        Me.cboTipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipo.Size = New System.Drawing.Size(119, 23)
        Me.cboTipo.TabIndex = 1408
        Me.cboTipo.Tag = ""
        Me.cboTipo.ToolTipTitle = "Tipo de Facturación"
        '
        'LabelControl102
        '
        Me.LabelControl102.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl102.Appearance.Options.UseFont = True
        Me.LabelControl102.Appearance.Options.UseTextOptions = True
        Me.LabelControl102.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl102.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl102.Location = New System.Drawing.Point(90, 190)
        Me.LabelControl102.Name = "LabelControl102"
        Me.LabelControl102.Size = New System.Drawing.Size(187, 35)
        Me.LabelControl102.TabIndex = 1407
        Me.LabelControl102.Text = "Seleccione un Documento para Consultar/Modificar el Contador"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(1597, 51)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(202, 70)
        Me.SimpleButton2.TabIndex = 1823
        Me.SimpleButton2.Text = "INACTIVO eliminar agrupaciones"
        Me.SimpleButton2.Visible = False
        '
        'txtClaveAdmin
        '
        Me.txtClaveAdmin.Location = New System.Drawing.Point(440, 438)
        Me.txtClaveAdmin.Name = "txtClaveAdmin"
        Me.txtClaveAdmin.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClaveAdmin.Size = New System.Drawing.Size(99, 22)
        Me.txtClaveAdmin.TabIndex = 0
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.Location = New System.Drawing.Point(417, 257)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Size = New System.Drawing.Size(44, 23)
        Me.slueSerie.TabIndex = 1411
        Me.slueSerie.Tag = ""
        Me.slueSerie.ToolTipTitle = "Serie del Documento"
        '
        'LabelControl83
        '
        Me.LabelControl83.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl83.Appearance.Options.UseFont = True
        Me.LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl83.Location = New System.Drawing.Point(90, 23)
        Me.LabelControl83.Name = "LabelControl83"
        Me.LabelControl83.Size = New System.Drawing.Size(97, 15)
        Me.LabelControl83.TabIndex = 1771
        Me.LabelControl83.Text = "DISPONIBILIDAD"
        '
        'NavigationPage7
        '
        Me.NavigationPage7.Caption = "NavigationPage7"
        Me.NavigationPage7.Controls.Add(Me.SimpleButton3)
        Me.NavigationPage7.Controls.Add(Me.LabelControl140)
        Me.NavigationPage7.Controls.Add(Me.SimpleButton1)
        Me.NavigationPage7.Controls.Add(Me.LabelControl19)
        Me.NavigationPage7.Controls.Add(Me.LabelControl23)
        Me.NavigationPage7.Controls.Add(Me.LabelControl24)
        Me.NavigationPage7.Controls.Add(Me.LabelControl115)
        Me.NavigationPage7.Controls.Add(Me.txtClaveAdmin)
        Me.NavigationPage7.Controls.Add(Me.LabelControl18)
        Me.NavigationPage7.Controls.Add(Me.LabelControl20)
        Me.NavigationPage7.Controls.Add(Me.txtVersionBD)
        Me.NavigationPage7.Controls.Add(Me.LabelControl22)
        Me.NavigationPage7.Controls.Add(Me.txtsLicencia)
        Me.NavigationPage7.Name = "NavigationPage7"
        Me.NavigationPage7.Size = New System.Drawing.Size(1895, 988)
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Location = New System.Drawing.Point(30, 399)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(88, 33)
        Me.SimpleButton3.TabIndex = 1735
        Me.SimpleButton3.Text = "NO TOCAR1"
        Me.SimpleButton3.Visible = False
        '
        'LabelControl140
        '
        Me.LabelControl140.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.LabelControl140.Appearance.Options.UseFont = True
        Me.LabelControl140.Location = New System.Drawing.Point(346, 414)
        Me.LabelControl140.Name = "LabelControl140"
        Me.LabelControl140.Size = New System.Drawing.Size(172, 18)
        Me.LabelControl140.TabIndex = 1734
        Me.LabelControl140.Text = "Contraseña Administrador:"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(16, 361)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(62, 18)
        Me.SimpleButton1.TabIndex = 1733
        Me.SimpleButton1.Text = "NO TOCAR"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl19.Location = New System.Drawing.Point(290, 57)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(929, 41)
        Me.LabelControl19.TabIndex = 1729
        Me.LabelControl19.Text = "OPCIONES DE CONFIGURACÓN GENERAL"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(346, 224)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(420, 13)
        Me.LabelControl23.TabIndex = 1728
        Me.LabelControl23.Text = "Si no está seguro Contacte con Branelix para recibir el asesoramiento oportuno."
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(346, 189)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(858, 21)
        Me.LabelControl24.TabIndex = 1727
        Me.LabelControl24.Text = "El uso Incorrecto de las Opciones de Configuración General puede dar lugar a un co" & _
    "mportamiento diferente de la Aplicación."
        '
        'LabelControl115
        '
        Me.LabelControl115.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl115.Appearance.Options.UseFont = True
        Me.LabelControl115.Location = New System.Drawing.Point(346, 140)
        Me.LabelControl115.Name = "LabelControl115"
        Me.LabelControl115.Size = New System.Drawing.Size(74, 17)
        Me.LabelControl115.TabIndex = 1726
        Me.LabelControl115.Text = "¡ATENCIÓN!"
        '
        'LabelControl18
        '
        Me.LabelControl18.Location = New System.Drawing.Point(361, 328)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl18.TabIndex = 1422
        Me.LabelControl18.Text = "Número:"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(361, 358)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(75, 13)
        Me.LabelControl20.TabIndex = 1423
        Me.LabelControl20.Text = "Base de Datos:"
        '
        'txtVersionBD
        '
        Me.txtVersionBD.EditValue = "MS SQL SERVER"
        Me.txtVersionBD.Location = New System.Drawing.Point(440, 350)
        Me.txtVersionBD.Name = "txtVersionBD"
        Me.txtVersionBD.Properties.ReadOnly = True
        Me.txtVersionBD.Size = New System.Drawing.Size(99, 22)
        Me.txtVersionBD.TabIndex = 1424
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(346, 286)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl22.TabIndex = 1425
        Me.LabelControl22.Text = "Licencia:"
        '
        'txtsLicencia
        '
        Me.txtsLicencia.EditValue = "A-258"
        Me.txtsLicencia.Location = New System.Drawing.Point(440, 320)
        Me.txtsLicencia.Name = "txtsLicencia"
        Me.txtsLicencia.Properties.ReadOnly = True
        Me.txtsLicencia.Size = New System.Drawing.Size(99, 22)
        Me.txtsLicencia.TabIndex = 1426
        '
        'chkControlDispo
        '
        Me.chkControlDispo.Location = New System.Drawing.Point(90, 35)
        Me.chkControlDispo.Name = "chkControlDispo"
        Me.chkControlDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkControlDispo.Properties.Appearance.Options.UseFont = True
        Me.chkControlDispo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkControlDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkControlDispo.Properties.AutoHeight = False
        Me.chkControlDispo.Properties.Caption = "Activar Control de Disponibilidad de Material"
        Me.chkControlDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkControlDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkControlDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkControlDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkControlDispo.Size = New System.Drawing.Size(929, 30)
        Me.chkControlDispo.TabIndex = 1763
        Me.chkControlDispo.Tag = "Admin"
        '
        'NavigationPage8
        '
        Me.NavigationPage8.Caption = "NavigationPage8"
        Me.NavigationPage8.Controls.Add(Me.TabPane)
        Me.NavigationPage8.Controls.Add(Me.PanelControl2)
        Me.NavigationPage8.Name = "NavigationPage8"
        Me.NavigationPage8.Size = New System.Drawing.Size(1895, 988)
        '
        'TabPane
        '
        Me.TabPane.Appearance.BackColor = System.Drawing.Color.White
        Me.TabPane.Appearance.Options.UseBackColor = True
        Me.TabPane.Controls.Add(Me.TabOpciones1)
        Me.TabPane.Controls.Add(Me.TabOpciones)
        Me.TabPane.Controls.Add(Me.TabDatosEmpresa)
        Me.TabPane.Controls.Add(Me.TabDatosDefecto)
        Me.TabPane.Controls.Add(Me.TabContadores)
        Me.TabPane.Controls.Add(Me.TabUtilidades)
        Me.TabPane.Controls.Add(Me.TabConta)
        Me.TabPane.Controls.Add(Me.TabCRM)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Location = New System.Drawing.Point(0, 64)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.Image
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDatosEmpresa, Me.TabOpciones, Me.TabOpciones1, Me.TabCRM, Me.TabConta, Me.TabDatosDefecto, Me.TabContadores, Me.TabUtilidades})
        Me.TabPane.RegularSize = New System.Drawing.Size(1895, 924)
        Me.TabPane.SelectedPage = Me.TabDatosEmpresa
        Me.TabPane.Size = New System.Drawing.Size(1895, 924)
        Me.TabPane.TabIndex = 1709
        Me.TabPane.Text = "TabPane2"
        '
        'TabOpciones1
        '
        Me.TabOpciones1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabOpciones1.Appearance.Options.UseBackColor = True
        Me.TabOpciones1.Caption = "Opciones 2"
        Me.TabOpciones1.Controls.Add(Me.chkAgrupacionesPararArtCant)
        Me.TabOpciones1.Controls.Add(Me.LabelControl141)
        Me.TabOpciones1.Controls.Add(Me.txtIdioma)
        Me.TabOpciones1.Controls.Add(Me.chkTagsRfid)
        Me.TabOpciones1.Controls.Add(Me.chkUtilEan)
        Me.TabOpciones1.Controls.Add(Me.chkbNoVenderSTcero)
        Me.TabOpciones1.Controls.Add(Me.chkbCalcularSobreCoste)
        Me.TabOpciones1.Controls.Add(Me.LabelControl9)
        Me.TabOpciones1.Controls.Add(Me.txtnDecimalPre)
        Me.TabOpciones1.Controls.Add(Me.LabelControl11)
        Me.TabOpciones1.Controls.Add(Me.txtnDecimalCant)
        Me.TabOpciones1.Controls.Add(Me.LabelControl12)
        Me.TabOpciones1.Controls.Add(Me.txtnDecimalPorcent)
        Me.TabOpciones1.Controls.Add(Me.chkMarcaModeloGD)
        Me.TabOpciones1.Controls.Add(Me.LabelControl105)
        Me.TabOpciones1.Controls.Add(Me.txtDescripcionT0)
        Me.TabOpciones1.Controls.Add(Me.txtDescripcionT4)
        Me.TabOpciones1.Controls.Add(Me.LabelControl54)
        Me.TabOpciones1.Controls.Add(Me.LabelControl106)
        Me.TabOpciones1.Controls.Add(Me.txtDescripcionT1)
        Me.TabOpciones1.Controls.Add(Me.txtDescripcionT3)
        Me.TabOpciones1.Controls.Add(Me.LabelControl103)
        Me.TabOpciones1.Controls.Add(Me.LabelControl104)
        Me.TabOpciones1.Controls.Add(Me.txtDescripcionT2)
        Me.TabOpciones1.Controls.Add(Me.LabelControl1)
        Me.TabOpciones1.Controls.Add(Me.LabelControl44)
        Me.TabOpciones1.Controls.Add(Me.txtDiasValidezPresu)
        Me.TabOpciones1.Controls.Add(Me.LabelControl94)
        Me.TabOpciones1.Controls.Add(Me.LabelControl10)
        Me.TabOpciones1.Controls.Add(Me.LabelControl126)
        Me.TabOpciones1.ImageOptions.SvgImage = CType(resources.GetObject("TabOpciones1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabOpciones1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabOpciones1.Name = "TabOpciones1"
        Me.TabOpciones1.Size = New System.Drawing.Size(1895, 889)
        '
        'chkAgrupacionesPararArtCant
        '
        Me.chkAgrupacionesPararArtCant.Location = New System.Drawing.Point(91, 401)
        Me.chkAgrupacionesPararArtCant.Name = "chkAgrupacionesPararArtCant"
        Me.chkAgrupacionesPararArtCant.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAgrupacionesPararArtCant.Properties.Appearance.Options.UseFont = True
        Me.chkAgrupacionesPararArtCant.Properties.AutoHeight = False
        Me.chkAgrupacionesPararArtCant.Properties.AutoWidth = True
        Me.chkAgrupacionesPararArtCant.Properties.Caption = "(9) - Salida de Material: Al Realizar Salidas de Agrupaciones DETENER el Proceso e" & _
    "n los Artículos de ""Confirmar Cantidad"""
        Me.chkAgrupacionesPararArtCant.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAgrupacionesPararArtCant.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkAgrupacionesPararArtCant.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkAgrupacionesPararArtCant.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkAgrupacionesPararArtCant.Size = New System.Drawing.Size(659, 30)
        Me.chkAgrupacionesPararArtCant.TabIndex = 1845
        '
        'LabelControl141
        '
        Me.LabelControl141.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl141.Appearance.Options.UseFont = True
        Me.LabelControl141.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl141.Location = New System.Drawing.Point(91, 439)
        Me.LabelControl141.Name = "LabelControl141"
        Me.LabelControl141.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl141.TabIndex = 1843
        Me.LabelControl141.Text = "Idioma"
        '
        'txtIdioma
        '
        Me.txtIdioma.EditValue = "es-ES"
        Me.txtIdioma.Location = New System.Drawing.Point(141, 437)
        Me.txtIdioma.Name = "txtIdioma"
        Me.txtIdioma.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIdioma.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIdioma.Properties.AutoHeight = False
        Me.txtIdioma.Size = New System.Drawing.Size(41, 23)
        Me.txtIdioma.TabIndex = 1844
        '
        'chkTagsRfid
        '
        Me.chkTagsRfid.Location = New System.Drawing.Point(91, 282)
        Me.chkTagsRfid.Name = "chkTagsRfid"
        Me.chkTagsRfid.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTagsRfid.Properties.Appearance.Options.UseFont = True
        Me.chkTagsRfid.Properties.AutoHeight = False
        Me.chkTagsRfid.Properties.AutoWidth = True
        Me.chkTagsRfid.Properties.Caption = "(7) - Utilizar TAGS RFID"
        Me.chkTagsRfid.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkTagsRfid.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkTagsRfid.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkTagsRfid.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkTagsRfid.Size = New System.Drawing.Size(143, 30)
        Me.chkTagsRfid.TabIndex = 1834
        '
        'chkUtilEan
        '
        Me.chkUtilEan.Location = New System.Drawing.Point(90, 252)
        Me.chkUtilEan.Name = "chkUtilEan"
        Me.chkUtilEan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUtilEan.Properties.Appearance.Options.UseFont = True
        Me.chkUtilEan.Properties.AutoHeight = False
        Me.chkUtilEan.Properties.Caption = "(6) - Utilizar Control de Stocks Mediante Códigos de Barras"
        Me.chkUtilEan.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkUtilEan.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkUtilEan.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkUtilEan.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkUtilEan.Size = New System.Drawing.Size(551, 30)
        Me.chkUtilEan.TabIndex = 1832
        '
        'chkbNoVenderSTcero
        '
        Me.chkbNoVenderSTcero.Location = New System.Drawing.Point(90, 222)
        Me.chkbNoVenderSTcero.Name = "chkbNoVenderSTcero"
        Me.chkbNoVenderSTcero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbNoVenderSTcero.Properties.Appearance.Options.UseFont = True
        Me.chkbNoVenderSTcero.Properties.AutoHeight = False
        Me.chkbNoVenderSTcero.Properties.Caption = "(5) - No Permitir Vender / Alquilar productos con Stock a 0"
        Me.chkbNoVenderSTcero.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkbNoVenderSTcero.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkbNoVenderSTcero.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkbNoVenderSTcero.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkbNoVenderSTcero.Size = New System.Drawing.Size(551, 30)
        Me.chkbNoVenderSTcero.TabIndex = 1830
        '
        'chkbCalcularSobreCoste
        '
        Me.chkbCalcularSobreCoste.Location = New System.Drawing.Point(90, 192)
        Me.chkbCalcularSobreCoste.Name = "chkbCalcularSobreCoste"
        Me.chkbCalcularSobreCoste.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbCalcularSobreCoste.Properties.Appearance.Options.UseFont = True
        Me.chkbCalcularSobreCoste.Properties.AutoHeight = False
        Me.chkbCalcularSobreCoste.Properties.Caption = "(4) - Calcular Precio de Venta sobre Precio de Coste"
        Me.chkbCalcularSobreCoste.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkbCalcularSobreCoste.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkbCalcularSobreCoste.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkbCalcularSobreCoste.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkbCalcularSobreCoste.Size = New System.Drawing.Size(551, 30)
        Me.chkbCalcularSobreCoste.TabIndex = 1831
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(115, 113)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl9.TabIndex = 1425
        Me.LabelControl9.Text = "Precios"
        '
        'txtnDecimalPre
        '
        Me.txtnDecimalPre.Location = New System.Drawing.Point(115, 134)
        Me.txtnDecimalPre.Name = "txtnDecimalPre"
        Me.txtnDecimalPre.Properties.AccessibleName = "Entero"
        Me.txtnDecimalPre.Properties.AutoHeight = False
        Me.txtnDecimalPre.Size = New System.Drawing.Size(50, 23)
        Me.txtnDecimalPre.TabIndex = 1426
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(183, 113)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(59, 15)
        Me.LabelControl11.TabIndex = 1429
        Me.LabelControl11.Text = "Cantidades"
        '
        'txtnDecimalCant
        '
        Me.txtnDecimalCant.Location = New System.Drawing.Point(183, 134)
        Me.txtnDecimalCant.Name = "txtnDecimalCant"
        Me.txtnDecimalCant.Properties.AccessibleName = "Entero"
        Me.txtnDecimalCant.Properties.AutoHeight = False
        Me.txtnDecimalCant.Size = New System.Drawing.Size(50, 23)
        Me.txtnDecimalCant.TabIndex = 1430
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(254, 113)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(61, 15)
        Me.LabelControl12.TabIndex = 1431
        Me.LabelControl12.Text = "Porcentajes"
        '
        'txtnDecimalPorcent
        '
        Me.txtnDecimalPorcent.Location = New System.Drawing.Point(254, 134)
        Me.txtnDecimalPorcent.Name = "txtnDecimalPorcent"
        Me.txtnDecimalPorcent.Properties.AccessibleName = "Entero"
        Me.txtnDecimalPorcent.Properties.AutoHeight = False
        Me.txtnDecimalPorcent.Size = New System.Drawing.Size(50, 23)
        Me.txtnDecimalPorcent.TabIndex = 1432
        '
        'chkMarcaModeloGD
        '
        Me.chkMarcaModeloGD.Location = New System.Drawing.Point(90, 162)
        Me.chkMarcaModeloGD.Name = "chkMarcaModeloGD"
        Me.chkMarcaModeloGD.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMarcaModeloGD.Properties.Appearance.Options.UseFont = True
        Me.chkMarcaModeloGD.Properties.AutoHeight = False
        Me.chkMarcaModeloGD.Properties.Caption = "(3) - Utilizar la Carpeta con el Nombre de la MARCA y el MODELO  del Articulo en e" & _
    "l Google Drive"
        Me.chkMarcaModeloGD.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMarcaModeloGD.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkMarcaModeloGD.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkMarcaModeloGD.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkMarcaModeloGD.Size = New System.Drawing.Size(551, 30)
        Me.chkMarcaModeloGD.TabIndex = 1779
        '
        'LabelControl105
        '
        Me.LabelControl105.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl105.Appearance.Options.UseFont = True
        Me.LabelControl105.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl105.Location = New System.Drawing.Point(990, 339)
        Me.LabelControl105.Name = "LabelControl105"
        Me.LabelControl105.Size = New System.Drawing.Size(116, 16)
        Me.LabelControl105.TabIndex = 1669
        Me.LabelControl105.Text = "Descripción Tarifa 4"
        '
        'txtDescripcionT0
        '
        Me.txtDescripcionT0.Location = New System.Drawing.Point(126, 361)
        Me.txtDescripcionT0.Name = "txtDescripcionT0"
        Me.txtDescripcionT0.Properties.AutoHeight = False
        Me.txtDescripcionT0.Size = New System.Drawing.Size(210, 23)
        Me.txtDescripcionT0.TabIndex = 1660
        '
        'txtDescripcionT4
        '
        Me.txtDescripcionT4.Location = New System.Drawing.Point(990, 361)
        Me.txtDescripcionT4.Name = "txtDescripcionT4"
        Me.txtDescripcionT4.Properties.AutoHeight = False
        Me.txtDescripcionT4.Size = New System.Drawing.Size(210, 23)
        Me.txtDescripcionT4.TabIndex = 1668
        '
        'LabelControl54
        '
        Me.LabelControl54.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl54.Appearance.Options.UseFont = True
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl54.Location = New System.Drawing.Point(126, 339)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(116, 16)
        Me.LabelControl54.TabIndex = 1661
        Me.LabelControl54.Text = "Descripción Tarifa 0"
        '
        'LabelControl106
        '
        Me.LabelControl106.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl106.Appearance.Options.UseFont = True
        Me.LabelControl106.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl106.Location = New System.Drawing.Point(774, 339)
        Me.LabelControl106.Name = "LabelControl106"
        Me.LabelControl106.Size = New System.Drawing.Size(116, 16)
        Me.LabelControl106.TabIndex = 1667
        Me.LabelControl106.Text = "Descripción Tarifa 3"
        '
        'txtDescripcionT1
        '
        Me.txtDescripcionT1.Location = New System.Drawing.Point(342, 361)
        Me.txtDescripcionT1.Name = "txtDescripcionT1"
        Me.txtDescripcionT1.Properties.AutoHeight = False
        Me.txtDescripcionT1.Size = New System.Drawing.Size(210, 23)
        Me.txtDescripcionT1.TabIndex = 1662
        '
        'txtDescripcionT3
        '
        Me.txtDescripcionT3.Location = New System.Drawing.Point(774, 361)
        Me.txtDescripcionT3.Name = "txtDescripcionT3"
        Me.txtDescripcionT3.Properties.AutoHeight = False
        Me.txtDescripcionT3.Size = New System.Drawing.Size(210, 23)
        Me.txtDescripcionT3.TabIndex = 1666
        '
        'LabelControl103
        '
        Me.LabelControl103.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl103.Appearance.Options.UseFont = True
        Me.LabelControl103.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl103.Location = New System.Drawing.Point(342, 339)
        Me.LabelControl103.Name = "LabelControl103"
        Me.LabelControl103.Size = New System.Drawing.Size(115, 16)
        Me.LabelControl103.TabIndex = 1663
        Me.LabelControl103.Text = "Descripción Tarifa 1"
        '
        'LabelControl104
        '
        Me.LabelControl104.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl104.Appearance.Options.UseFont = True
        Me.LabelControl104.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl104.Location = New System.Drawing.Point(558, 339)
        Me.LabelControl104.Name = "LabelControl104"
        Me.LabelControl104.Size = New System.Drawing.Size(116, 16)
        Me.LabelControl104.TabIndex = 1665
        Me.LabelControl104.Text = "Descripción Tarifa 2"
        '
        'txtDescripcionT2
        '
        Me.txtDescripcionT2.Location = New System.Drawing.Point(558, 361)
        Me.txtDescripcionT2.Name = "txtDescripcionT2"
        Me.txtDescripcionT2.Properties.AutoHeight = False
        Me.txtDescripcionT2.Size = New System.Drawing.Size(210, 23)
        Me.txtDescripcionT2.TabIndex = 1664
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(90, 318)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(226, 15)
        Me.LabelControl1.TabIndex = 1733
        Me.LabelControl1.Text = "(8) - Descripción de las Tarifas de Articulos:"
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl44.Location = New System.Drawing.Point(90, 92)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(82, 15)
        Me.LabelControl44.TabIndex = 1450
        Me.LabelControl44.Text = "(2) - Decimales:"
        '
        'txtDiasValidezPresu
        '
        Me.txtDiasValidezPresu.Location = New System.Drawing.Point(115, 64)
        Me.txtDiasValidezPresu.Name = "txtDiasValidezPresu"
        Me.txtDiasValidezPresu.Properties.AccessibleName = "Entero"
        Me.txtDiasValidezPresu.Properties.AutoHeight = False
        Me.txtDiasValidezPresu.Size = New System.Drawing.Size(50, 23)
        Me.txtDiasValidezPresu.TabIndex = 1476
        '
        'LabelControl94
        '
        Me.LabelControl94.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl94.Appearance.Options.UseFont = True
        Me.LabelControl94.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl94.Location = New System.Drawing.Point(90, 43)
        Me.LabelControl94.Name = "LabelControl94"
        Me.LabelControl94.Size = New System.Drawing.Size(436, 15)
        Me.LabelControl94.TabIndex = 1475
        Me.LabelControl94.Text = "(1) - Días de Validez por Defecto para los Presupuestos de Venta, Compra y Alquil" & _
    "er"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.Appearance.Options.UseTextOptions = True
        Me.LabelControl10.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl10.Location = New System.Drawing.Point(0, 37)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(84, 852)
        Me.LabelControl10.TabIndex = 1828
        '
        'LabelControl126
        '
        Me.LabelControl126.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl126.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl126.Appearance.Options.UseFont = True
        Me.LabelControl126.Appearance.Options.UseForeColor = True
        Me.LabelControl126.Appearance.Options.UseTextOptions = True
        Me.LabelControl126.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl126.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl126.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl126.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl126.Name = "LabelControl126"
        Me.LabelControl126.Size = New System.Drawing.Size(1895, 37)
        Me.LabelControl126.TabIndex = 1829
        '
        'TabOpciones
        '
        Me.TabOpciones.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabOpciones.Appearance.Options.UseBackColor = True
        Me.TabOpciones.Caption = "Opciones 1"
        Me.TabOpciones.Controls.Add(Me.chkEanVenCom)
        Me.TabOpciones.Controls.Add(Me.chkMultiAlmacen)
        Me.TabOpciones.Controls.Add(Me.chkRendalinWeb)
        Me.TabOpciones.Controls.Add(Me.chkNoCoeficientes)
        Me.TabOpciones.Controls.Add(Me.chkPermitFacSinDevol)
        Me.TabOpciones.Controls.Add(Me.chkPedirNumDocCompra)
        Me.TabOpciones.Controls.Add(Me.chkAutoCodAso)
        Me.TabOpciones.Controls.Add(Me.chkNoImprimirCero)
        Me.TabOpciones.Controls.Add(Me.chkConfirmarVersion)
        Me.TabOpciones.Controls.Add(Me.chkAvisarCopiaFTP)
        Me.TabOpciones.Controls.Add(Me.chkPartEstad)
        Me.TabOpciones.Controls.Add(Me.chkPedirNumSeries)
        Me.TabOpciones.Controls.Add(Me.chkMayusculas)
        Me.TabOpciones.Controls.Add(Me.chkImpClausulas)
        Me.TabOpciones.Controls.Add(Me.chkbRedonDiaVto)
        Me.TabOpciones.Controls.Add(Me.chkbRestaDiaFebrero)
        Me.TabOpciones.Controls.Add(Me.chkEmpresaAlquiler)
        Me.TabOpciones.Controls.Add(Me.LabelControl125)
        Me.TabOpciones.Controls.Add(Me.LabelControl17)
        Me.TabOpciones.ImageOptions.SvgImage = CType(resources.GetObject("TabOpciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabOpciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabOpciones.Name = "TabOpciones"
        Me.TabOpciones.Size = New System.Drawing.Size(1895, 889)
        '
        'chkEanVenCom
        '
        Me.chkEanVenCom.Location = New System.Drawing.Point(90, 548)
        Me.chkEanVenCom.Name = "chkEanVenCom"
        Me.chkEanVenCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEanVenCom.Properties.Appearance.Options.UseFont = True
        Me.chkEanVenCom.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEanVenCom.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkEanVenCom.Properties.AutoHeight = False
        Me.chkEanVenCom.Properties.Caption = resources.GetString("chkEanVenCom.Properties.Caption")
        Me.chkEanVenCom.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkEanVenCom.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkEanVenCom.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkEanVenCom.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkEanVenCom.Size = New System.Drawing.Size(635, 42)
        Me.chkEanVenCom.TabIndex = 1785
        '
        'chkMultiAlmacen
        '
        Me.chkMultiAlmacen.Location = New System.Drawing.Point(90, 516)
        Me.chkMultiAlmacen.Name = "chkMultiAlmacen"
        Me.chkMultiAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMultiAlmacen.Properties.Appearance.Options.UseFont = True
        Me.chkMultiAlmacen.Properties.AutoHeight = False
        Me.chkMultiAlmacen.Properties.AutoWidth = True
        Me.chkMultiAlmacen.Properties.Caption = "(16) - Empresa Multi-Almacen"
        Me.chkMultiAlmacen.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMultiAlmacen.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkMultiAlmacen.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkMultiAlmacen.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkMultiAlmacen.Size = New System.Drawing.Size(183, 30)
        Me.chkMultiAlmacen.TabIndex = 1784
        '
        'chkRendalinWeb
        '
        Me.chkRendalinWeb.Location = New System.Drawing.Point(90, 484)
        Me.chkRendalinWeb.Name = "chkRendalinWeb"
        Me.chkRendalinWeb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRendalinWeb.Properties.Appearance.Options.UseFont = True
        Me.chkRendalinWeb.Properties.AutoHeight = False
        Me.chkRendalinWeb.Properties.AutoWidth = True
        Me.chkRendalinWeb.Properties.Caption = "(15) - Utilizar Apps para Móvil. Plataformas ANDROID e IOS"
        Me.chkRendalinWeb.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkRendalinWeb.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkRendalinWeb.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkRendalinWeb.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkRendalinWeb.Size = New System.Drawing.Size(334, 30)
        Me.chkRendalinWeb.TabIndex = 1778
        '
        'chkNoCoeficientes
        '
        Me.chkNoCoeficientes.Location = New System.Drawing.Point(90, 452)
        Me.chkNoCoeficientes.Name = "chkNoCoeficientes"
        Me.chkNoCoeficientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoCoeficientes.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
