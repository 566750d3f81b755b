Partial Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiGeneral))
        chkNoControlFechasDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkNoControlFechasDispo.Properties.Appearance.Options.UseFont = True
        chkNoControlFechasDispo.Properties.Appearance.Options.UseTextOptions = True
        chkNoControlFechasDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkNoControlFechasDispo.Properties.AutoHeight = False
        chkNoControlFechasDispo.Properties.Caption = resources.GetString("chkNoControlFechasDispo.Properties.Caption")
        chkNoControlFechasDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle2
        chkNoControlFechasDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkNoControlFechasDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkNoControlFechasDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkNoControlFechasDispo.Size = New System.Drawing.Size(1450, 30)
        chkNoControlFechasDispo.TabIndex = 1824
        chkNoControlFechasDispo.Tag = "Admin"
        LabelControl165.AccessibleName = "NOCAMBIAR"
        LabelControl165.Appearance.BackColor = System.Drawing.Color.Lime
        LabelControl165.Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelControl165.Appearance.Options.UseBackColor = True
        LabelControl165.Appearance.Options.UseFont = True
        LabelControl165.Appearance.Options.UseForeColor = True
        LabelControl165.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl165.Location = New System.Drawing.Point(1231, 533)
        LabelControl165.Name = "LabelControl165"
        LabelControl165.Size = New System.Drawing.Size(60, 13)
        LabelControl165.TabIndex = 1822
        LabelControl165.Text = "                    "
        LabelControl167.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl167.Appearance.Options.UseFont = True
        LabelControl167.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl167.Location = New System.Drawing.Point(1150, 532)
        LabelControl167.Name = "LabelControl167"
        LabelControl167.Size = New System.Drawing.Size(76, 15)
        LabelControl167.TabIndex = 1820
        LabelControl167.Text = "Hasta el 100 %"
        chkBloqPreDispo.Location = New System.Drawing.Point(132, 71)
        chkBloqPreDispo.Name = "chkBloqPreDispo"
        chkBloqPreDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBloqPreDispo.Properties.Appearance.Options.UseFont = True
        chkBloqPreDispo.Properties.Appearance.Options.UseTextOptions = True
        chkBloqPreDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkBloqPreDispo.Properties.AutoHeight = False
        chkBloqPreDispo.Properties.Caption = "(1) Bloquear la Introducción ó Modificación de Líneas en los Presupuestos si no ex" &
    "iste Disponibilidad del Articulo para las Fechas Solicitadas."
        chkBloqPreDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle2
        chkBloqPreDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkBloqPreDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkBloqPreDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkBloqPreDispo.Size = New System.Drawing.Size(929, 30)
        chkBloqPreDispo.TabIndex = 1764
        chkBloqPreDispo.Tag = "Admin"
        LabelControl162.AccessibleName = "NOCAMBIAR"
        LabelControl162.Appearance.BackColor = System.Drawing.Color.Aqua
        LabelControl162.Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelControl162.Appearance.Options.UseBackColor = True
        LabelControl162.Appearance.Options.UseFont = True
        LabelControl162.Appearance.Options.UseForeColor = True
        LabelControl162.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl162.Location = New System.Drawing.Point(1045, 533)
        LabelControl162.Name = "LabelControl162"
        LabelControl162.Size = New System.Drawing.Size(60, 13)
        LabelControl162.TabIndex = 1818
        LabelControl162.Text = "                    "
        chkBloqPedDispo.Location = New System.Drawing.Point(132, 118)
        chkBloqPedDispo.Name = "chkBloqPedDispo"
        chkBloqPedDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBloqPedDispo.Properties.Appearance.Options.UseFont = True
        chkBloqPedDispo.Properties.Appearance.Options.UseTextOptions = True
        chkBloqPedDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkBloqPedDispo.Properties.AutoHeight = False
        chkBloqPedDispo.Properties.Caption = "(2) Bloquear la Introducción ó Modificación de Líneas en los Pedidos si no exist" &
    "e Disponibilidad del Articulo para las Fechas Solicitadas."
        chkBloqPedDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle2
        chkBloqPedDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkBloqPedDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkBloqPedDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkBloqPedDispo.Size = New System.Drawing.Size(929, 30)
        chkBloqPedDispo.TabIndex = 1765
        chkBloqPedDispo.Tag = "Admin"
        LabelControl163.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl163.Appearance.Options.UseFont = True
        LabelControl163.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl163.Location = New System.Drawing.Point(1034, 532)
        LabelControl163.Name = "LabelControl163"
        LabelControl163.Size = New System.Drawing.Size(10, 15)
        LabelControl163.TabIndex = 1817
        LabelControl163.Text = "%"
        chkBloqAlbDispo.Location = New System.Drawing.Point(132, 165)
        chkBloqAlbDispo.Name = "chkBloqAlbDispo"
        chkBloqAlbDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBloqAlbDispo.Properties.Appearance.Options.UseFont = True
        chkBloqAlbDispo.Properties.Appearance.Options.UseTextOptions = True
        chkBloqAlbDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkBloqAlbDispo.Properties.AutoHeight = False
        chkBloqAlbDispo.Properties.Caption = "(3) Bloquear la Introducción ó Modificación de Líneas en los Albaranes si no exis" &
    "te Disponibilidad del Articulo para las Fechas Solicitadas."
        chkBloqAlbDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle2
        chkBloqAlbDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkBloqAlbDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkBloqAlbDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkBloqAlbDispo.Size = New System.Drawing.Size(929, 30)
        chkBloqAlbDispo.TabIndex = 1766
        chkBloqAlbDispo.Tag = "Admin"
        LabelControl164.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl164.Appearance.Options.UseFont = True
        LabelControl164.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl164.Location = New System.Drawing.Point(955, 532)
        LabelControl164.Name = "LabelControl164"
        LabelControl164.Size = New System.Drawing.Size(42, 15)
        LabelControl164.TabIndex = 1816
        LabelControl164.Text = "Hasta el"
        txtporBeneCrm4.EditValue = "80"
        txtporBeneCrm4.EnterMoveNextControl = True
        txtporBeneCrm4.Location = New System.Drawing.Point(1003, 528)
        txtporBeneCrm4.Name = "txtporBeneCrm4"
        txtporBeneCrm4.Properties.AccessibleName = "Entero"
        txtporBeneCrm4.Properties.AutoHeight = False
        txtporBeneCrm4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtporBeneCrm4.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtporBeneCrm4.Properties.MaskSettings.Set("mask", "d")
        txtporBeneCrm4.Size = New System.Drawing.Size(30, 23)
        txtporBeneCrm4.TabIndex = 1815
        txtporBeneCrm4.Tag = ""
        txtporBeneCrm4.ToolTipTitle = "Código"
        LabelControl159.AccessibleName = "NOCAMBIAR"
        LabelControl159.Appearance.BackColor = System.Drawing.Color.Yellow
        LabelControl159.Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelControl159.Appearance.Options.UseBackColor = True
        LabelControl159.Appearance.Options.UseFont = True
        LabelControl159.Appearance.Options.UseForeColor = True
        LabelControl159.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl159.Location = New System.Drawing.Point(855, 533)
        LabelControl159.Name = "LabelControl159"
        LabelControl159.Size = New System.Drawing.Size(60, 13)
        LabelControl159.TabIndex = 1814
        LabelControl159.Text = "                    "
        LabelControl160.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl160.Appearance.Options.UseFont = True
        LabelControl160.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl160.Location = New System.Drawing.Point(844, 532)
        LabelControl160.Name = "LabelControl160"
        LabelControl160.Size = New System.Drawing.Size(10, 15)
        LabelControl160.TabIndex = 1813
        LabelControl160.Text = "%"
        LabelControl161.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl161.Appearance.Options.UseFont = True
        LabelControl161.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl161.Location = New System.Drawing.Point(765, 532)
        LabelControl161.Name = "LabelControl161"
        LabelControl161.Size = New System.Drawing.Size(42, 15)
        LabelControl161.TabIndex = 1812
        LabelControl161.Text = "Hasta el"
        txtporBeneCrm3.EditValue = "60"
        txtporBeneCrm3.EnterMoveNextControl = True
        txtporBeneCrm3.Location = New System.Drawing.Point(813, 528)
        txtporBeneCrm3.Name = "txtporBeneCrm3"
        txtporBeneCrm3.Properties.AccessibleName = "Entero"
        txtporBeneCrm3.Properties.AutoHeight = False
        txtporBeneCrm3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtporBeneCrm3.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtporBeneCrm3.Properties.MaskSettings.Set("mask", "d")
        txtporBeneCrm3.Size = New System.Drawing.Size(30, 23)
        txtporBeneCrm3.TabIndex = 1811
        txtporBeneCrm3.Tag = ""
        txtporBeneCrm3.ToolTipTitle = "Código"
        LabelControl156.AccessibleName = "NOCAMBIAR"
        LabelControl156.Appearance.BackColor = System.Drawing.Color.Orange
        LabelControl156.Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelControl156.Appearance.Options.UseBackColor = True
        LabelControl156.Appearance.Options.UseFont = True
        LabelControl156.Appearance.Options.UseForeColor = True
        LabelControl156.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl156.Location = New System.Drawing.Point(665, 533)
        LabelControl156.Name = "LabelControl156"
        LabelControl156.Size = New System.Drawing.Size(60, 13)
        LabelControl156.TabIndex = 1810
        LabelControl156.Text = "                    "
        LabelControl157.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl157.Appearance.Options.UseFont = True
        LabelControl157.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl157.Location = New System.Drawing.Point(654, 532)
        LabelControl157.Name = "LabelControl157"
        LabelControl157.Size = New System.Drawing.Size(10, 15)
        LabelControl157.TabIndex = 1809
        LabelControl157.Text = "%"
        LabelControl158.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl158.Appearance.Options.UseFont = True
        LabelControl158.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl158.Location = New System.Drawing.Point(575, 532)
        LabelControl158.Name = "LabelControl158"
        LabelControl158.Size = New System.Drawing.Size(42, 15)
        LabelControl158.TabIndex = 1808
        LabelControl158.Text = "Hasta el"
        chlNoCalcuPresuDispoActual.Location = New System.Drawing.Point(132, 208)
        chlNoCalcuPresuDispoActual.Name = "chlNoCalcuPresuDispoActual"
        chlNoCalcuPresuDispoActual.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chlNoCalcuPresuDispoActual.Properties.Appearance.Options.UseFont = True
        chlNoCalcuPresuDispoActual.Properties.Appearance.Options.UseTextOptions = True
        chlNoCalcuPresuDispoActual.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chlNoCalcuPresuDispoActual.Properties.AutoHeight = False
        chlNoCalcuPresuDispoActual.Properties.Caption = "(4) Al Realizar un Presupuesto Sólo se Tendrá en Cuenta los Pedidos y Albaranes pa" &
    "ra calcular la Disponibilidad.  (NO SE TENDRAN EN CUENTA LOS PRESUPUESTOS, SOLO EL" &
    " ACTUAL)"
        chlNoCalcuPresuDispoActual.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle2
        chlNoCalcuPresuDispoActual.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chlNoCalcuPresuDispoActual.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chlNoCalcuPresuDispoActual.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chlNoCalcuPresuDispoActual.Size = New System.Drawing.Size(1031, 30)
        chlNoCalcuPresuDispoActual.TabIndex = 1777
        chlNoCalcuPresuDispoActual.Tag = "Admin"
        txtporBeneCrm2.EditValue = "40"
        txtporBeneCrm2.EnterMoveNextControl = True
        txtporBeneCrm2.Location = New System.Drawing.Point(623, 528)
        txtporBeneCrm2.Name = "txtporBeneCrm2"
        txtporBeneCrm2.Properties.AccessibleName = "Entero"
        txtporBeneCrm2.Properties.AutoHeight = False
        txtporBeneCrm2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtporBeneCrm2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtporBeneCrm2.Properties.MaskSettings.Set("mask", "d")
        txtporBeneCrm2.Size = New System.Drawing.Size(30, 23)
        txtporBeneCrm2.TabIndex = 1807
        txtporBeneCrm2.Tag = ""
        txtporBeneCrm2.ToolTipTitle = "Código"
        LabelControl136.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl136.Appearance.Options.UseFont = True
        LabelControl136.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl136.Location = New System.Drawing.Point(186, 246)
        LabelControl136.Name = "LabelControl136"
        LabelControl136.Size = New System.Drawing.Size(237, 15)
        LabelControl136.TabIndex = 1778
        LabelControl136.Text = "Información del Cálculo de la Disponibilidad:"
        LabelControl155.AccessibleName = "NOCAMBIAR"
        LabelControl155.Appearance.BackColor = System.Drawing.Color.Red
        LabelControl155.Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelControl155.Appearance.Options.UseBackColor = True
        LabelControl155.Appearance.Options.UseFont = True
        LabelControl155.Appearance.Options.UseForeColor = True
        LabelControl155.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl155.Location = New System.Drawing.Point(476, 533)
        LabelControl155.Name = "LabelControl155"
        LabelControl155.Size = New System.Drawing.Size(60, 13)
        LabelControl155.TabIndex = 1806
        LabelControl155.Text = "                    "
        LabelControl138.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl138.Appearance.Options.UseFont = True
        LabelControl138.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl138.Location = New System.Drawing.Point(186, 266)
        LabelControl138.Name = "LabelControl138"
        LabelControl138.Size = New System.Drawing.Size(500, 15)
        LabelControl138.TabIndex = 1780
        LabelControl138.Text = "Todas las Pedidas + Todas las Alquiladas menos la Cantidad de la Línea del Presupu" &
    "esto Actúal."
        LabelControl154.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl154.Appearance.Options.UseFont = True
        LabelControl154.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl154.Location = New System.Drawing.Point(465, 532)
        LabelControl154.Name = "LabelControl154"
        LabelControl154.Size = New System.Drawing.Size(10, 15)
        LabelControl154.TabIndex = 1805
        LabelControl154.Text = "%"
        LabelControl139.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl139.Appearance.Options.UseFont = True
        LabelControl139.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl139.Location = New System.Drawing.Point(186, 286)
        LabelControl139.Name = "LabelControl139"
        LabelControl139.Size = New System.Drawing.Size(656, 15)
        LabelControl139.TabIndex = 1781
        LabelControl139.Text = "Esta Opción Calculará la Disponibilidad para el Presupuesto Actúal SIN TENER EN C" &
    "UENTA LOS PRESUPUESTOS REALIZADOS."
        LabelControl153.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl153.Appearance.Options.UseFont = True
        LabelControl153.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl153.Location = New System.Drawing.Point(386, 532)
        LabelControl153.Name = "LabelControl153"
        LabelControl153.Size = New System.Drawing.Size(42, 15)
        LabelControl153.TabIndex = 1804
        LabelControl153.Text = "Hasta el"
        cmdMarcarPediCRM.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdMarcarPediCRM.Appearance.Options.UseFont = True
        cmdMarcarPediCRM.Appearance.Options.UseTextOptions = True
        cmdMarcarPediCRM.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        cmdMarcarPediCRM.ImageOptions.SvgImage = CType(resources.GetObject("cmdMarcarPediCRM.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdMarcarPediCRM.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdMarcarPediCRM.Location = New System.Drawing.Point(225, 463)
        cmdMarcarPediCRM.Name = "cmdMarcarPediCRM"
        cmdMarcarPediCRM.Size = New System.Drawing.Size(370, 37)
        cmdMarcarPediCRM.TabIndex = 1783
        cmdMarcarPediCRM.Text = "Marcar los eventos que tienen al menos un Pedido"
        LabelControl152.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl152.Appearance.Options.UseFont = True
        LabelControl152.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl152.Location = New System.Drawing.Point(225, 532)
        LabelControl152.Name = "LabelControl152"
        LabelControl152.Size = New System.Drawing.Size(132, 15)
        LabelControl152.TabIndex = 1803
        LabelControl152.Text = "Porcentajes de Beneficio:"
        txtporBeneCrm1.EditValue = "20"
        txtporBeneCrm1.EnterMoveNextControl = True
        txtporBeneCrm1.Location = New System.Drawing.Point(434, 528)
        txtporBeneCrm1.Name = "txtporBeneCrm1"
        txtporBeneCrm1.Properties.AccessibleName = "Entero"
        txtporBeneCrm1.Properties.AutoHeight = False
        txtporBeneCrm1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtporBeneCrm1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtporBeneCrm1.Properties.MaskSettings.Set("mask", "d")
        txtporBeneCrm1.Size = New System.Drawing.Size(30, 23)
        txtporBeneCrm1.TabIndex = 1802
        txtporBeneCrm1.Tag = ""
        txtporBeneCrm1.ToolTipTitle = "Código"
        LabelControl151.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl151.Appearance.Options.UseFont = True
        LabelControl151.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl151.Location = New System.Drawing.Point(132, 532)
        LabelControl151.Name = "LabelControl151"
        LabelControl151.Size = New System.Drawing.Size(35, 15)
        LabelControl151.TabIndex = 1801
        LabelControl151.Text = "C.R.M."
        LabelControl142.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl142.Appearance.Options.UseFont = True
        LabelControl142.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl142.Location = New System.Drawing.Point(132, 474)
        LabelControl142.Name = "LabelControl142"
        LabelControl142.Size = New System.Drawing.Size(35, 15)
        LabelControl142.TabIndex = 1786
        LabelControl142.Text = "C.R.M."
        LabelControl149.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl149.Appearance.Options.UseFont = True
        LabelControl149.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl149.Location = New System.Drawing.Point(132, 590)
        LabelControl149.Name = "LabelControl149"
        LabelControl149.Size = New System.Drawing.Size(61, 15)
        LabelControl149.TabIndex = 1798
        LabelControl149.Text = "C.I.F - N.I.F."
        LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl28.Appearance.Options.UseFont = True
        LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        LabelControl28.Location = New System.Drawing.Point(664, 474)
        LabelControl28.Name = "LabelControl28"
        LabelControl28.Size = New System.Drawing.Size(868, 15)
        LabelControl28.TabIndex = 1792
        LabelControl28.Text = "(NOTA: Asegurese de que la ventana del C.R.M. está cerrada y de que otros usuarios" &
    " Tampoco tienen el C.R.M. abierto, con el fin de evitar que el proceso se ralenti" &
    "ce)"
        btnIgualarCif.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnIgualarCif.Appearance.Options.UseFont = True
        btnIgualarCif.Appearance.Options.UseTextOptions = True
        btnIgualarCif.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        btnIgualarCif.ImageOptions.Image = CType(resources.GetObject("btnIgualarCif.ImageOptions.Image"), System.Drawing.Image)
        btnIgualarCif.ImageOptions.SvgImage = CType(resources.GetObject("btnIgualarCif.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnIgualarCif.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnIgualarCif.Location = New System.Drawing.Point(225, 579)
        btnIgualarCif.Name = "btnIgualarCif"
        btnIgualarCif.Size = New System.Drawing.Size(750, 37)
        btnIgualarCif.TabIndex = 1797
        btnIgualarCif.Text = "Eliminar los siguientes caracteres del campo C.I.F.     punto .  coma ,  guión medi" &
    "o -  guión bajo _  asterisco *  barras / \"
        TabConta.Appearance.BackColor = System.Drawing.Color.Transparent
        TabConta.Appearance.Options.UseBackColor = True
        TabConta.Caption = "Contabilidad"
        TabConta.Controls.Add(CtaProntoPago)
        TabConta.Controls.Add(LabelControl178)
        TabConta.Controls.Add(txtCodEmpA3)
        TabConta.Controls.Add(LabelControl137)
        TabConta.Controls.Add(txtRutaContabilidad)
        TabConta.Controls.Add(cmdRutaContable)
        TabConta.Controls.Add(LabelControl98)
        TabConta.Controls.Add(CtaPreciosEspe)
        TabConta.Controls.Add(LabelControl144)
        TabConta.Controls.Add(LabelControl13)
        TabConta.Controls.Add(LabelControl14)
        TabConta.Controls.Add(txtPor21)
        TabConta.Controls.Add(LabelControl15)
        TabConta.Controls.Add(txtPor10)
        TabConta.Controls.Add(LabelControl16)
        TabConta.Controls.Add(txtPor4)
        TabConta.Controls.Add(txtPor0)
        TabConta.Controls.Add(LabelControl133)
        TabConta.Controls.Add(LabelControl132)
        TabConta.Controls.Add(txtCtaIvaVentas21)
        TabConta.Controls.Add(txtCtaIvaVentas10)
        TabConta.Controls.Add(txtCtaIvaVentas4)
        TabConta.Controls.Add(txtCtaIvaVentas0)
        TabConta.Controls.Add(txtCtaIvaCompras21)
        TabConta.Controls.Add(txtCtaIvaCompras10)
        TabConta.Controls.Add(txtCtaIvaCompras4)
        TabConta.Controls.Add(txtCtaIvaCompras0)
        TabConta.Controls.Add(LabelControl128)
        TabConta.Controls.Add(LabelControl129)
        TabConta.Controls.Add(LabelControl130)
        TabConta.Controls.Add(LabelControl131)
        TabConta.Controls.Add(CtaRecFinan)
        TabConta.Controls.Add(CtaRectencion)
        TabConta.Controls.Add(CtaCompraPortes)
        TabConta.Controls.Add(CtaVentaPortes)
        TabConta.Controls.Add(txtDigitosConta)
        TabConta.Controls.Add(LabelControl8)
        TabConta.Controls.Add(LabelControl177)
        TabConta.Controls.Add(chkbDesgloAsien)
        TabConta.Controls.Add(LabelControl175)
        TabConta.Controls.Add(LabelControl176)
        TabConta.ImageOptions.SvgImage = CType(resources.GetObject("TabConta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabConta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabConta.Name = "TabConta"
        TabConta.Size = New System.Drawing.Size(1895, 889)
        CtaProntoPago.EditValue = ""
        CtaProntoPago.Location = New System.Drawing.Point(477, 238)
        CtaProntoPago.Name = "CtaProntoPago"
        CtaProntoPago.Properties.Appearance.Options.UseTextOptions = True
        CtaProntoPago.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CtaProntoPago.Properties.AutoHeight = False
        CtaProntoPago.Size = New System.Drawing.Size(92, 23)
        CtaProntoPago.TabIndex = 1873
        LabelControl178.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl178.Appearance.Options.UseFont = True
        LabelControl178.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl178.Location = New System.Drawing.Point(323, 241)
        LabelControl178.Name = "LabelControl178"
        LabelControl178.Size = New System.Drawing.Size(112, 16)
        LabelControl178.TabIndex = 1872
        LabelControl178.Text = "Dto. Pronto Pago"
        txtCodEmpA3.Location = New System.Drawing.Point(477, 310)
        txtCodEmpA3.Name = "txtCodEmpA3"
        txtCodEmpA3.Properties.AutoHeight = False
        txtCodEmpA3.Size = New System.Drawing.Size(92, 23)
        txtCodEmpA3.TabIndex = 1866
        LabelControl137.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl137.Appearance.Options.UseFont = True
        LabelControl137.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl137.Location = New System.Drawing.Point(84, 306)
        LabelControl137.Name = "LabelControl137"
        LabelControl137.Size = New System.Drawing.Size(351, 30)
        LabelControl137.TabIndex = 1868
        LabelControl137.Text = "(5) - Código para la empresa de Contabilidad de A3 Software"
        txtRutaContabilidad.Location = New System.Drawing.Point(507, 280)
        txtRutaContabilidad.Name = "txtRutaContabilidad"
        txtRutaContabilidad.Properties.AutoHeight = False
        txtRutaContabilidad.Size = New System.Drawing.Size(430, 23)
        txtRutaContabilidad.TabIndex = 1837
        cmdRutaContable.ImageOptions.SvgImage = CType(resources.GetObject("cmdRutaContable.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdRutaContable.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdRutaContable.Location = New System.Drawing.Point(477, 281)
        cmdRutaContable.Name = "cmdRutaContable"
        cmdRutaContable.Size = New System.Drawing.Size(24, 20)
        cmdRutaContable.TabIndex = 1838
        LabelControl98.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl98.Appearance.Options.UseFont = True
        LabelControl98.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl98.Location = New System.Drawing.Point(84, 276)
        LabelControl98.Name = "LabelControl98"
        LabelControl98.Size = New System.Drawing.Size(387, 30)
        LabelControl98.TabIndex = 1836
        LabelControl98.Text = "(4) - Ruta Ficheros Xdiario y Xsubcta para el Traspaso a Contabilidad"
        CtaPreciosEspe.EditValue = ""
        CtaPreciosEspe.Location = New System.Drawing.Point(477, 213)
        CtaPreciosEspe.Name = "CtaPreciosEspe"
        CtaPreciosEspe.Properties.Appearance.Options.UseTextOptions = True
        CtaPreciosEspe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        CtaPreciosEspe.Properties.AutoHeight = False
        CtaPreciosEspe.Size = New System.Drawing.Size(92, 23)
        CtaPreciosEspe.TabIndex = 1865
        LabelControl144.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl144.Appearance.Options.UseFont = True
        LabelControl144.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl144.Location = New System.Drawing.Point(323, 216)
        LabelControl144.Name = "LabelControl144"
        LabelControl144.Size = New System.Drawing.Size(112, 16)
        LabelControl144.TabIndex = 1864
        LabelControl144.Text = "Precios Especiales"
        LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl13.Appearance.Options.UseFont = True
        LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl13.Location = New System.Drawing.Point(323, 116)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New System.Drawing.Size(81, 16)
        LabelControl13.TabIndex = 1831
        LabelControl13.Text = "Portes Ventas"
        LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl14.Location = New System.Drawing.Point(323, 141)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(93, 16)
        LabelControl14.TabIndex = 1832
        LabelControl14.Text = "Portes Compras"
        txtPor21.EditValue = "21"
        txtPor21.Location = New System.Drawing.Point(693, 213)
        txtPor21.Name = "txtPor21"
        txtPor21.Properties.Appearance.Options.UseTextOptions = True
        txtPor21.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtPor21.Properties.AutoHeight = False
        txtPor21.Size = New System.Drawing.Size(37, 23)
        txtPor21.TabIndex = 1863
        LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl15.Appearance.Options.UseFont = True
        LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl15.Location = New System.Drawing.Point(323, 166)
        LabelControl15.Name = "LabelControl15"
        LabelControl15.Size = New System.Drawing.Size(130, 16)
        LabelControl15.TabIndex = 1833
        LabelControl15.Text = "Retención I.R.P.F."
        txtPor10.EditValue = "10"
        txtPor10.Location = New System.Drawing.Point(693, 188)
        txtPor10.Name = "txtPor10"
        txtPor10.Properties.Appearance.Options.UseTextOptions = True
        txtPor10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtPor10.Properties.AutoHeight = False
        txtPor10.Size = New System.Drawing.Size(37, 23)
        txtPor10.TabIndex = 1862
        LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl16.Appearance.Options.UseFont = True
        LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl16.Location = New System.Drawing.Point(323, 191)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New System.Drawing.Size(112, 16)
        LabelControl16.TabIndex = 1834
        LabelControl16.Text = "Recargo Financiero"
        txtPor4.EditValue = "4"
        txtPor4.Location = New System.Drawing.Point(693, 163)
        txtPor4.Name = "txtPor4"
        txtPor4.Properties.Appearance.Options.UseTextOptions = True
        txtPor4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtPor4.Properties.AutoHeight = False
        txtPor4.Size = New System.Drawing.Size(37, 23)
        txtPor4.TabIndex = 1861
        txtPor0.EditValue = "0"
        txtPor0.Location = New System.Drawing.Point(693, 138)
        txtPor0.Name = "txtPor0"
        txtPor0.Properties.Appearance.Options.UseTextOptions = True
        txtPor0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtPor0.Properties.AutoHeight = False
        txtPor0.Size = New System.Drawing.Size(37, 23)
        txtPor0.TabIndex = 1860
        LabelControl133.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl133.Appearance.Options.UseFont = True
        LabelControl133.Location = New System.Drawing.Point(845, 117)
        LabelControl133.Name = "LabelControl133"
        LabelControl133.Size = New System.Drawing.Size(35, 15)
        LabelControl133.TabIndex = 1859
        LabelControl133.Text = "Ventas"
        LabelControl132.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl132.Appearance.Options.UseFont = True
        LabelControl132.Location = New System.Drawing.Point(747, 117)
        LabelControl132.Name = "LabelControl132"
        LabelControl132.Size = New System.Drawing.Size(48, 15)
        LabelControl132.TabIndex = 1858
        LabelControl132.Text = "Compras"
        txtCtaIvaVentas21.EditValue = ""
        txtCtaIvaVentas21.Location = New System.Drawing.Point(845, 213)
        txtCtaIvaVentas21.Name = "txtCtaIvaVentas21"
        txtCtaIvaVentas21.Properties.Appearance.Options.UseTextOptions = True
        txtCtaIvaVentas21.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtCtaIvaVentas21.Properties.AutoHeight = False
        txtCtaIvaVentas21.Size = New System.Drawing.Size(92, 23)
        txtCtaIvaVentas21.TabIndex = 1857
        txtCtaIvaVentas10.EditValue = ""
        txtCtaIvaVentas10.Location = New System.Drawing.Point(845, 188)
        txtCtaIvaVentas10.Name = "txtCtaIvaVentas10"
        txtCtaIvaVentas10.Properties.Appearance.Options.UseTextOptions = True
        txtCtaIvaVentas10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtCtaIvaVentas10.Properties.AutoHeight = False
        txtCtaIvaVentas10.Size = New System.Drawing.Size(92, 23)
        txtCtaIvaVentas10.TabIndex = 1856
    End Sub
End Class
