Partial Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiGeneral))
        Me.chkNoCoeficientes.Properties.AutoHeight = False
        Me.chkNoCoeficientes.Properties.Caption = "(14) - NO Utilizar Coeficientes (Aplicará 1 día por defecto)"
        Me.chkNoCoeficientes.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkNoCoeficientes.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkNoCoeficientes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkNoCoeficientes.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkNoCoeficientes.Size = New System.Drawing.Size(747, 30)
        Me.chkNoCoeficientes.TabIndex = 1486
        '
        'chkPermitFacSinDevol
        '
        Me.chkPermitFacSinDevol.Location = New System.Drawing.Point(90, 420)
        Me.chkPermitFacSinDevol.Name = "chkPermitFacSinDevol"
        Me.chkPermitFacSinDevol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPermitFacSinDevol.Properties.Appearance.Options.UseFont = True
        Me.chkPermitFacSinDevol.Properties.AutoHeight = False
        Me.chkPermitFacSinDevol.Properties.Caption = "(13) - Permitir Facturar aunque no se haya realizado la devolución del material."
        Me.chkPermitFacSinDevol.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkPermitFacSinDevol.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkPermitFacSinDevol.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkPermitFacSinDevol.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkPermitFacSinDevol.Size = New System.Drawing.Size(747, 30)
        Me.chkPermitFacSinDevol.TabIndex = 1477
        '
        'chkPedirNumDocCompra
        '
        Me.chkPedirNumDocCompra.Location = New System.Drawing.Point(90, 388)
        Me.chkPedirNumDocCompra.Name = "chkPedirNumDocCompra"
        Me.chkPedirNumDocCompra.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedirNumDocCompra.Properties.Appearance.Options.UseFont = True
        Me.chkPedirNumDocCompra.Properties.AutoHeight = False
        Me.chkPedirNumDocCompra.Properties.Caption = "(12) - Pedir el Número de Documento en los Documentos de Compras"
        Me.chkPedirNumDocCompra.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkPedirNumDocCompra.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkPedirNumDocCompra.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkPedirNumDocCompra.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkPedirNumDocCompra.Size = New System.Drawing.Size(747, 30)
        Me.chkPedirNumDocCompra.TabIndex = 1775
        '
        'chkAutoCodAso
        '
        Me.chkAutoCodAso.Location = New System.Drawing.Point(90, 356)
        Me.chkAutoCodAso.Name = "chkAutoCodAso"
        Me.chkAutoCodAso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoCodAso.Properties.Appearance.Options.UseFont = True
        Me.chkAutoCodAso.Properties.AutoHeight = False
        Me.chkAutoCodAso.Properties.Caption = "(11) - En Entrada y Salida de material por Código de Barras, habilitar la lectura " &
    "de 'Códigos de Barras asociados a Lotes'"
        Me.chkAutoCodAso.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkAutoCodAso.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkAutoCodAso.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkAutoCodAso.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkAutoCodAso.Size = New System.Drawing.Size(747, 30)
        Me.chkAutoCodAso.TabIndex = 1760
        '
        'chkNoImprimirCero
        '
        Me.chkNoImprimirCero.Location = New System.Drawing.Point(90, 324)
        Me.chkNoImprimirCero.Name = "chkNoImprimirCero"
        Me.chkNoImprimirCero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoImprimirCero.Properties.Appearance.Options.UseFont = True
        Me.chkNoImprimirCero.Properties.AutoHeight = False
        Me.chkNoImprimirCero.Properties.Caption = "(10) - No Imprimir Ceros en el Detalle de los Documentos (Diseñador de Informes)"
        Me.chkNoImprimirCero.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkNoImprimirCero.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkNoImprimirCero.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkNoImprimirCero.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkNoImprimirCero.Size = New System.Drawing.Size(747, 30)
        Me.chkNoImprimirCero.TabIndex = 1671
        '
        'chkConfirmarVersion
        '
        Me.chkConfirmarVersion.Location = New System.Drawing.Point(90, 292)
        Me.chkConfirmarVersion.Name = "chkConfirmarVersion"
        Me.chkConfirmarVersion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConfirmarVersion.Properties.Appearance.Options.UseFont = True
        Me.chkConfirmarVersion.Properties.AutoHeight = False
        Me.chkConfirmarVersion.Properties.Caption = "(9) - Solicitar Confirmación para Crear una Nueva Versión de los Presupuestos."
        Me.chkConfirmarVersion.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkConfirmarVersion.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkConfirmarVersion.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkConfirmarVersion.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkConfirmarVersion.Size = New System.Drawing.Size(747, 30)
        Me.chkConfirmarVersion.TabIndex = 1767
        '
        'chkAvisarCopiaFTP
        '
        Me.chkAvisarCopiaFTP.Location = New System.Drawing.Point(90, 260)
        Me.chkAvisarCopiaFTP.Name = "chkAvisarCopiaFTP"
        Me.chkAvisarCopiaFTP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAvisarCopiaFTP.Properties.Appearance.Options.UseFont = True
        Me.chkAvisarCopiaFTP.Properties.AutoHeight = False
        Me.chkAvisarCopiaFTP.Properties.Caption = "(8) - Activar Avisos de Copias de Seguridad en el Servidor Fentetec99"
        Me.chkAvisarCopiaFTP.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkAvisarCopiaFTP.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkAvisarCopiaFTP.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkAvisarCopiaFTP.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkAvisarCopiaFTP.Size = New System.Drawing.Size(747, 30)
        Me.chkAvisarCopiaFTP.TabIndex = 1676
        '
        'chkPartEstad
        '
        Me.chkPartEstad.Location = New System.Drawing.Point(90, 228)
        Me.chkPartEstad.Name = "chkPartEstad"
        Me.chkPartEstad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPartEstad.Properties.Appearance.Options.UseFont = True
        Me.chkPartEstad.Properties.AutoHeight = False
        Me.chkPartEstad.Properties.Caption = "(7) - Calcular Partídas Estadísticas"
        Me.chkPartEstad.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkPartEstad.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkPartEstad.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkPartEstad.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkPartEstad.Size = New System.Drawing.Size(747, 30)
        Me.chkPartEstad.TabIndex = 1461
        '
        'chkPedirNumSeries
        '
        Me.chkPedirNumSeries.Location = New System.Drawing.Point(90, 196)
        Me.chkPedirNumSeries.Name = "chkPedirNumSeries"
        Me.chkPedirNumSeries.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedirNumSeries.Properties.Appearance.Options.UseFont = True
        Me.chkPedirNumSeries.Properties.AutoHeight = False
        Me.chkPedirNumSeries.Properties.Caption = "(6) - Solicitar Número de Serie al Realizar Documentos"
        Me.chkPedirNumSeries.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkPedirNumSeries.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkPedirNumSeries.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkPedirNumSeries.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkPedirNumSeries.Size = New System.Drawing.Size(747, 30)
        Me.chkPedirNumSeries.TabIndex = 1462
        '
        'chkMayusculas
        '
        Me.chkMayusculas.Location = New System.Drawing.Point(90, 164)
        Me.chkMayusculas.Name = "chkMayusculas"
        Me.chkMayusculas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMayusculas.Properties.Appearance.Options.UseFont = True
        Me.chkMayusculas.Properties.AutoHeight = False
        Me.chkMayusculas.Properties.Caption = "(5) - Convertir Texto a Mayúsculas automáticamente al pulsar INTRO"
        Me.chkMayusculas.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkMayusculas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkMayusculas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkMayusculas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkMayusculas.Size = New System.Drawing.Size(747, 30)
        Me.chkMayusculas.TabIndex = 1473
        '
        'chkImpClausulas
        '
        Me.chkImpClausulas.Location = New System.Drawing.Point(90, 132)
        Me.chkImpClausulas.Name = "chkImpClausulas"
        Me.chkImpClausulas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImpClausulas.Properties.Appearance.Options.UseFont = True
        Me.chkImpClausulas.Properties.AutoHeight = False
        Me.chkImpClausulas.Properties.Caption = "(4) - Imprimir Cláusulas al imprimir Presupuestos de Clientes (Alquiler)"
        Me.chkImpClausulas.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkImpClausulas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkImpClausulas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkImpClausulas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkImpClausulas.Size = New System.Drawing.Size(747, 30)
        Me.chkImpClausulas.TabIndex = 1485
        '
        'chkbRedonDiaVto
        '
        Me.chkbRedonDiaVto.Location = New System.Drawing.Point(90, 100)
        Me.chkbRedonDiaVto.Name = "chkbRedonDiaVto"
        Me.chkbRedonDiaVto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbRedonDiaVto.Properties.Appearance.Options.UseFont = True
        Me.chkbRedonDiaVto.Properties.AutoHeight = False
        Me.chkbRedonDiaVto.Properties.Caption = "(3) - Redondear Dia Vencimiento"
        Me.chkbRedonDiaVto.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkbRedonDiaVto.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkbRedonDiaVto.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkbRedonDiaVto.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkbRedonDiaVto.Size = New System.Drawing.Size(747, 30)
        Me.chkbRedonDiaVto.TabIndex = 1434
        '
        'chkbRestaDiaFebrero
        '
        Me.chkbRestaDiaFebrero.Location = New System.Drawing.Point(90, 68)
        Me.chkbRestaDiaFebrero.Name = "chkbRestaDiaFebrero"
        Me.chkbRestaDiaFebrero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbRestaDiaFebrero.Properties.Appearance.Options.UseFont = True
        Me.chkbRestaDiaFebrero.Properties.AutoHeight = False
        Me.chkbRestaDiaFebrero.Properties.Caption = "(2) - Restar Dia Febrero"
        Me.chkbRestaDiaFebrero.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkbRestaDiaFebrero.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkbRestaDiaFebrero.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkbRestaDiaFebrero.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkbRestaDiaFebrero.Size = New System.Drawing.Size(747, 30)
        Me.chkbRestaDiaFebrero.TabIndex = 1433
        '
        'chkEmpresaAlquiler
        '
        Me.chkEmpresaAlquiler.Enabled = False
        Me.chkEmpresaAlquiler.Location = New System.Drawing.Point(90, 36)
        Me.chkEmpresaAlquiler.Name = "chkEmpresaAlquiler"
        Me.chkEmpresaAlquiler.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmpresaAlquiler.Properties.Appearance.Options.UseFont = True
        Me.chkEmpresaAlquiler.Properties.AutoHeight = False
        Me.chkEmpresaAlquiler.Properties.Caption = "(1) - Empresa de Alquiler"
        Me.chkEmpresaAlquiler.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkEmpresaAlquiler.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkEmpresaAlquiler.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkEmpresaAlquiler.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkEmpresaAlquiler.Size = New System.Drawing.Size(747, 30)
        Me.chkEmpresaAlquiler.TabIndex = 1413
        '
        'LabelControl125
        '
        Me.LabelControl125.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl125.Appearance.Options.UseFont = True
        Me.LabelControl125.Appearance.Options.UseTextOptions = True
        Me.LabelControl125.Appearance.TextOptions.WordWrap = CType(2, DevExpress.Utils.WordWrap)
        Me.LabelControl125.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl125.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl125.Location = New System.Drawing.Point(0, 30)
        Me.LabelControl125.Name = "LabelControl125"
        Me.LabelControl125.Size = New System.Drawing.Size(84, 859)
        Me.LabelControl125.TabIndex = 1782
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseTextOptions = True
        Me.LabelControl17.Appearance.TextOptions.WordWrap = CType(2, DevExpress.Utils.WordWrap)
        Me.LabelControl17.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl17.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(1895, 30)
        Me.LabelControl17.TabIndex = 1783
        '
        'TabDatosEmpresa
        '
        Me.TabDatosEmpresa.Caption = "Datos Empresa"
        Me.TabDatosEmpresa.Controls.Add(Me.picImgEmpresa)
        Me.TabDatosEmpresa.Controls.Add(Me.PanelControl1)
        Me.TabDatosEmpresa.Controls.Add(Me.LabelControl114)
        Me.TabDatosEmpresa.Controls.Add(Me.LabelControl25)
        Me.TabDatosEmpresa.ImageOptions.SvgImage = CType(resources.GetObject("TabDatosEmpresa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDatosEmpresa.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDatosEmpresa.Name = "TabDatosEmpresa"
        Me.TabDatosEmpresa.Size = New System.Drawing.Size(1895, 889)
        '
        'picImgEmpresa
        '
        Me.picImgEmpresa.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImgEmpresa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picImgEmpresa.Location = New System.Drawing.Point(413, 20)
        Me.picImgEmpresa.Name = "picImgEmpresa"
        Me.picImgEmpresa.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.picImgEmpresa.Properties.Appearance.Options.UseBackColor = True
        Me.picImgEmpresa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImgEmpresa.Properties.NullText = "Haga Click con el Botón Derecho para Seleccionar una Imagen"
        Me.picImgEmpresa.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picImgEmpresa.Size = New System.Drawing.Size(1482, 869)
        Me.picImgEmpresa.TabIndex = 1
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl111)
        Me.PanelControl1.Controls.Add(Me.txtLatitudGPS)
        Me.PanelControl1.Controls.Add(Me.txtLongitudGPS)
        Me.PanelControl1.Controls.Add(Me.LabelControl26)
        Me.PanelControl1.Controls.Add(Me.LabelControl50)
        Me.PanelControl1.Controls.Add(Me.txtNombreEmpresa)
        Me.PanelControl1.Controls.Add(Me.txtMovil)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.txtFax)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.txtTel)
        Me.PanelControl1.Controls.Add(Me.txtDirEmp)
        Me.PanelControl1.Controls.Add(Me.LabelControl35)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.LabelControl36)
        Me.PanelControl1.Controls.Add(Me.txtCodPosEmp)
        Me.PanelControl1.Controls.Add(Me.LabelControl37)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.txtEmail)
        Me.PanelControl1.Controls.Add(Me.txtPoblacionEmp)
        Me.PanelControl1.Controls.Add(Me.LabelControl38)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.txtCif)
        Me.PanelControl1.Controls.Add(Me.txtProvinciaEmp)
        Me.PanelControl1.Controls.Add(Me.LabelControl34)
        Me.PanelControl1.Controls.Add(Me.LabelControl21)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl1.Location = New System.Drawing.Point(84, 20)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(329, 869)
        Me.PanelControl1.TabIndex = 1494
        '
        'LabelControl111
        '
        Me.LabelControl111.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl111.Appearance.Options.UseFont = True
        Me.LabelControl111.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl111.Location = New System.Drawing.Point(167, 533)
        Me.LabelControl111.Name = "LabelControl111"
        Me.LabelControl111.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl111.TabIndex = 1498
        Me.LabelControl111.Text = "Longitud"
        '
        'txtLatitudGPS
        '
        Me.txtLatitudGPS.EditValue = ""
        Me.txtLatitudGPS.EnterMoveNextControl = True
        Me.txtLatitudGPS.Location = New System.Drawing.Point(17, 554)
        Me.txtLatitudGPS.Name = "txtLatitudGPS"
        Me.txtLatitudGPS.Properties.AutoHeight = False
        Me.txtLatitudGPS.Size = New System.Drawing.Size(146, 23)
        Me.txtLatitudGPS.TabIndex = 1495
        Me.txtLatitudGPS.Tag = "strMovil"
        Me.txtLatitudGPS.ToolTipTitle = "Móvil"
        '
        'txtLongitudGPS
        '
        Me.txtLongitudGPS.EditValue = ""
        Me.txtLongitudGPS.EnterMoveNextControl = True
        Me.txtLongitudGPS.Location = New System.Drawing.Point(167, 554)
        Me.txtLongitudGPS.Name = "txtLongitudGPS"
        Me.txtLongitudGPS.Properties.AutoHeight = False
        Me.txtLongitudGPS.Size = New System.Drawing.Size(146, 23)
        Me.txtLongitudGPS.TabIndex = 1494
        Me.txtLongitudGPS.Tag = "strFax"
        Me.txtLongitudGPS.ToolTipTitle = "Fax"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl26.Location = New System.Drawing.Point(17, 512)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(94, 15)
        Me.LabelControl26.TabIndex = 1496
        Me.LabelControl26.Text = "Coordenadas GPS"
        '
        'LabelControl50
        '
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl50.Location = New System.Drawing.Point(21, 533)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl50.TabIndex = 1497
        Me.LabelControl50.Text = "Latitud"
        '
        'txtNombreEmpresa
        '
        Me.txtNombreEmpresa.Location = New System.Drawing.Point(17, 85)
        Me.txtNombreEmpresa.Name = "txtNombreEmpresa"
        Me.txtNombreEmpresa.Properties.AutoHeight = False
        Me.txtNombreEmpresa.Size = New System.Drawing.Size(296, 23)
        Me.txtNombreEmpresa.TabIndex = 1474
        '
        'txtMovil
        '
        Me.txtMovil.EditValue = ""
        Me.txtMovil.EnterMoveNextControl = True
        Me.txtMovil.Location = New System.Drawing.Point(17, 472)
        Me.txtMovil.Name = "txtMovil"
        Me.txtMovil.Properties.AutoHeight = False
        Me.txtMovil.Size = New System.Drawing.Size(296, 23)
        Me.txtMovil.TabIndex = 1490
        Me.txtMovil.Tag = "strMovil"
        Me.txtMovil.ToolTipTitle = "Móvil"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(17, 67)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl3.TabIndex = 1473
        Me.LabelControl3.Text = "Nombre"
        '
        'txtFax
        '
        Me.txtFax.EditValue = ""
        Me.txtFax.EnterMoveNextControl = True
        Me.txtFax.Location = New System.Drawing.Point(17, 429)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Properties.AutoHeight = False
        Me.txtFax.Size = New System.Drawing.Size(296, 23)
        Me.txtFax.TabIndex = 1489
        Me.txtFax.Tag = "strFax"
        Me.txtFax.ToolTipTitle = "Fax"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(17, 153)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(50, 15)
        Me.LabelControl4.TabIndex = 1476
        Me.LabelControl4.Text = "Dirección"
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.EnterMoveNextControl = True
        Me.txtTel.Location = New System.Drawing.Point(17, 386)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Size = New System.Drawing.Size(296, 23)
        Me.txtTel.TabIndex = 1488
        Me.txtTel.Tag = "strTelefo"
        Me.txtTel.ToolTipTitle = "Teléfono"
        '
        'txtDirEmp
        '
        Me.txtDirEmp.Location = New System.Drawing.Point(17, 171)
        Me.txtDirEmp.Name = "txtDirEmp"
        Me.txtDirEmp.Properties.AutoHeight = False
        Me.txtDirEmp.Size = New System.Drawing.Size(296, 23)
        Me.txtDirEmp.TabIndex = 1477
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl35.Location = New System.Drawing.Point(17, 368)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(46, 15)
        Me.LabelControl35.TabIndex = 1491
        Me.LabelControl35.Text = "Teléfono"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Location = New System.Drawing.Point(17, 196)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl5.TabIndex = 1478
        Me.LabelControl5.Text = "Código Postal"
        '
        'LabelControl36
        '
        Me.LabelControl36.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl36.Appearance.Options.UseFont = True
        Me.LabelControl36.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl36.Location = New System.Drawing.Point(17, 411)
        Me.LabelControl36.Name = "LabelControl36"
        Me.LabelControl36.Size = New System.Drawing.Size(18, 15)
        Me.LabelControl36.TabIndex = 1492
        Me.LabelControl36.Text = "Fax"
        '
        'txtCodPosEmp
        '
        Me.txtCodPosEmp.Location = New System.Drawing.Point(17, 214)
        Me.txtCodPosEmp.Name = "txtCodPosEmp"
        Me.txtCodPosEmp.Properties.AutoHeight = False
        Me.txtCodPosEmp.Size = New System.Drawing.Size(296, 23)
        Me.txtCodPosEmp.TabIndex = 1479
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl37.Location = New System.Drawing.Point(17, 454)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(30, 15)
        Me.LabelControl37.TabIndex = 1493
        Me.LabelControl37.Text = "Móvil"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(17, 239)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl6.TabIndex = 1480
        Me.LabelControl6.Text = "Población"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(17, 343)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Size = New System.Drawing.Size(296, 23)
        Me.txtEmail.TabIndex = 1487
        '
        'txtPoblacionEmp
        '
        Me.txtPoblacionEmp.Location = New System.Drawing.Point(17, 257)
        Me.txtPoblacionEmp.Name = "txtPoblacionEmp"
        Me.txtPoblacionEmp.Properties.AutoHeight = False
        Me.txtPoblacionEmp.Size = New System.Drawing.Size(296, 23)
        Me.txtPoblacionEmp.TabIndex = 1481
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Location = New System.Drawing.Point(17, 325)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(34, 15)
        Me.LabelControl38.TabIndex = 1486
        Me.LabelControl38.Text = "E-mail"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(17, 282)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl7.TabIndex = 1482
        Me.LabelControl7.Text = "Provincia"
        '
        'txtCif
        '
        Me.txtCif.Enabled = False
        Me.txtCif.Location = New System.Drawing.Point(17, 128)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Size = New System.Drawing.Size(296, 23)
        Me.txtCif.TabIndex = 1475
        '
        'txtProvinciaEmp
        '
        Me.txtProvinciaEmp.Location = New System.Drawing.Point(17, 300)
        Me.txtProvinciaEmp.Name = "txtProvinciaEmp"
        Me.txtProvinciaEmp.Properties.AutoHeight = False
        Me.txtProvinciaEmp.Size = New System.Drawing.Size(296, 23)
        Me.txtProvinciaEmp.TabIndex = 1483
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.Location = New System.Drawing.Point(17, 110)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(26, 15)
        Me.LabelControl34.TabIndex = 1485
        Me.LabelControl34.Text = "C.I.F."
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(17, 6)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(96, 17)
        Me.LabelControl21.TabIndex = 1484
        Me.LabelControl21.Text = "Datos Empresa:"
        '
        'LabelControl114
        '
        Me.LabelControl114.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl114.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl114.Appearance.Options.UseFont = True
        Me.LabelControl114.Appearance.Options.UseForeColor = True
        Me.LabelControl114.Appearance.Options.UseTextOptions = True
        Me.LabelControl114.Appearance.TextOptions.WordWrap = CType(2, DevExpress.Utils.WordWrap)
        Me.LabelControl114.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl114.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl114.Location = New System.Drawing.Point(0, 20)
        Me.LabelControl114.Name = "LabelControl114"
        Me.LabelControl114.Size = New System.Drawing.Size(84, 869)
        Me.LabelControl114.TabIndex = 1830
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl25.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Appearance.Options.UseForeColor = True
        Me.LabelControl25.Appearance.Options.UseTextOptions = True
        Me.LabelControl25.Appearance.TextOptions.WordWrap = CType(2, DevExpress.Utils.WordWrap)
        Me.LabelControl25.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1895, 20)
        Me.LabelControl25.TabIndex = 1831
        '
        'TabDatosDefecto
        '
        Me.TabDatosDefecto.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabDatosDefecto.Appearance.Options.UseBackColor = True
        Me.TabDatosDefecto.Caption = "Valores por Defecto"
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl172)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl124)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl51)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl123)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl45)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl122)
        Me.TabDatosDefecto.Controls.Add(Me.slueBancoC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl121)
        Me.TabDatosDefecto.Controls.Add(Me.slueSerieAlb)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl117)
        Me.TabDatosDefecto.Controls.Add(Me.slueSeriePed)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl118)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoOR)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl119)
        Me.TabDatosDefecto.Controls.Add(Me.slueTransportistaC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl120)
        Me.TabDatosDefecto.Controls.Add(Me.slueSerieFac)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl33)
        Me.TabDatosDefecto.Controls.Add(Me.slueRepresentanteC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl43)
        Me.TabDatosDefecto.Controls.Add(Me.slueSeriePre)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl85)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoRec)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl107)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormaPagoC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl108)
        Me.TabDatosDefecto.Controls.Add(Me.slueSerieOR)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl29)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl46)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl90)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl39)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl89)
        Me.TabDatosDefecto.Controls.Add(Me.slueAlmacenC)
        Me.TabDatosDefecto.Controls.Add(Me.slueCaja)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl40)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl99)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoFac)
        Me.TabDatosDefecto.Controls.Add(Me.slueBancoRemDoc)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl41)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl93)
        Me.TabDatosDefecto.Controls.Add(Me.slueGrupoC)
        Me.TabDatosDefecto.Controls.Add(Me.slueBancoRem)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl42)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl74)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoPed)
        Me.TabDatosDefecto.Controls.Add(Me.slueTipoCliente)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoPre)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl91)
        Me.TabDatosDefecto.Controls.Add(Me.cboRegiIvaP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl77)
        Me.TabDatosDefecto.Controls.Add(Me.slueRutaC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl75)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl92)
        Me.TabDatosDefecto.Controls.Add(Me.cboUndMedida)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoAlb)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl76)
        Me.TabDatosDefecto.Controls.Add(Me.slueZonaP)
        Me.TabDatosDefecto.Controls.Add(Me.slueTipoIvaP)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoAlbP)
        Me.TabDatosDefecto.Controls.Add(Me.slueAlmacenA)
        Me.TabDatosDefecto.Controls.Add(Me.slueZonaC)
        Me.TabDatosDefecto.Controls.Add(Me.txtTarifa)
        Me.TabDatosDefecto.Controls.Add(Me.slueRutaP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl70)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl52)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl78)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoPedP)
        Me.TabDatosDefecto.Controls.Add(Me.slueTipoIvaA)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl49)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl71)
        Me.TabDatosDefecto.Controls.Add(Me.slueGrupoP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl79)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl53)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl72)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormatoFacP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl68)
        Me.TabDatosDefecto.Controls.Add(Me.slueClasiC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl63)
        Me.TabDatosDefecto.Controls.Add(Me.slueFormaPagoP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl80)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl55)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl64)
        Me.TabDatosDefecto.Controls.Add(Me.slueSeriePreP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl65)
        Me.TabDatosDefecto.Controls.Add(Me.cboRegiIvaC)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl81)
        Me.TabDatosDefecto.Controls.Add(Me.slueRepresentanteP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl66)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl61)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl56)
        Me.TabDatosDefecto.Controls.Add(Me.slueTransportistaP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl67)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl48)
        Me.TabDatosDefecto.Controls.Add(Me.slueSubFamilias)
        Me.TabDatosDefecto.Controls.Add(Me.slueSeriePedP)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl82)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl60)
        Me.TabDatosDefecto.Controls.Add(Me.slueFamilias)
        Me.TabDatosDefecto.Controls.Add(Me.LabelControl59)
    End Sub

End Class
