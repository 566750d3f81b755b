Partial Class frmSAT
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSAT))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.memTrabajo = New DevExpress.XtraEditors.MemoEdit()
        Me.memDiagnostico = New DevExpress.XtraEditors.MemoEdit()
        Me.txtHora = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRealizadoPor = New DevExpress.XtraEditors.TextEdit()
        Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl61 = New DevExpress.XtraEditors.LabelControl()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cboEstado = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaDevol = New DevExpress.XtraEditors.DateEdit()
        Me.lblFechaDevol = New DevExpress.XtraEditors.LabelControl()
        Me.txtAño = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.slueSerie = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBuscar = New DevExpress.XtraEditors.ButtonEdit()
        Me.slueEan = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEanView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.picFoto = New DevExpress.XtraEditors.PictureEdit()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.slueRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueRefView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblNSerie = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumSerie = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroDoc = New DevExpress.XtraEditors.TextEdit()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.grdReparaciones = New DevExpress.XtraGrid.GridControl()
        Me.grdReparacionesView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand2 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.PanelSat = New DevExpress.XtraEditors.PanelControl()
        Me.cmdEtiquetasTrasnporte = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHRuso = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.txtHRlampara = New DevExpress.XtraEditors.TextEdit()
        Me.chkPedirMaterial = New DevExpress.XtraEditors.CheckEdit()
        Me.chkEnviarSAT = New DevExpress.XtraEditors.CheckEdit()
        Me.dtFechaEnvSAT = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl59 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteRepa = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.slueProveedor = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewProveedor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtCdPro = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.slueNombre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.btnNumFactura = New DevExpress.XtraEditors.HyperlinkLabelControl()
        Me.txtNumFactura = New DevExpress.XtraEditors.TextEdit()
        Me.slueSerieFac = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueSerieFacView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.sbFacturar = New DevExpress.XtraEditors.SimpleButton()
        Me.TileNavCategory1 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.CtlBarraMto = New ctlBarraMtoFicheros()
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage4 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlBusquedas1 = New ctlBusquedas()
        Me.NavigationPage5 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.NavigationUtilidades = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlGaleriaImagenes1 = New ctlGaleriaImagenes()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl58 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCodBar = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdRegAnterior = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRegSiguiente = New DevExpress.XtraEditors.SimpleButton()
        Me.TileNavPane5 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton4 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbImagenes = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbWeb = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        CType(Me.memTrabajo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memDiagnostico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHora.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEanView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroDoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReparaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReparacionesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSat.SuspendLayout()
        CType(Me.txtHRuso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHRlampara.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPedirMaterial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnviarSAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaEnvSAT.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaEnvSAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteRepa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCdPro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumFactura.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieFacView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        Me.NavigationPage4.SuspendLayout()
        Me.NavigationPage5.SuspendLayout()
        CType(Me.NavigationUtilidades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationUtilidades.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.TileNavPane5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'memTrabajo
        '
        Me.memTrabajo.EditValue = ""
        Me.memTrabajo.Location = New System.Drawing.Point(1125, 23)
        Me.memTrabajo.Name = "memTrabajo"
        Me.memTrabajo.Properties.AdvancedModeOptions.Label = "Trabajo a Realizar:"
        Me.memTrabajo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memTrabajo.Properties.Appearance.Options.UseFont = True
        Me.memTrabajo.Size = New System.Drawing.Size(273, 190)
        Me.memTrabajo.TabIndex = 1398
        Me.memTrabajo.Tag = "strTrabajo"
        Me.memTrabajo.ToolTipTitle = "Trabajo a Realizar"
        '
        'memDiagnostico
        '
        Me.memDiagnostico.EditValue = ""
        Me.memDiagnostico.Location = New System.Drawing.Point(1404, 23)
        Me.memDiagnostico.Name = "memDiagnostico"
        Me.memDiagnostico.Properties.AdvancedModeOptions.Label = "Descripción de la Avería:"
        Me.memDiagnostico.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memDiagnostico.Properties.Appearance.Options.UseFont = True
        Me.memDiagnostico.Size = New System.Drawing.Size(273, 190)
        Me.memDiagnostico.TabIndex = 1398
        Me.memDiagnostico.Tag = "strDiagnostico"
        Me.memDiagnostico.ToolTipTitle = "Descripción de la Avería"
        '
        'txtHora
        '
        Me.txtHora.EditValue = ""
        Me.txtHora.Enabled = False
        Me.txtHora.EnterMoveNextControl = True
        Me.txtHora.Location = New System.Drawing.Point(453, 191)
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHora.Properties.Appearance.Options.UseFont = True
        Me.txtHora.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHora.Properties.AutoHeight = False
        Me.txtHora.Properties.EditFormat.FormatString = "d"
        Me.txtHora.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtHora.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtHora.Properties.MaskSettings.Set("mask", "t")
        Me.txtHora.Size = New System.Drawing.Size(40, 23)
        Me.txtHora.TabIndex = 1620
        Me.txtHora.Tag = "Hora"
        Me.txtHora.ToolTipTitle = "Hora"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl14.Location = New System.Drawing.Point(461, 176)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(26, 15)
        Me.LabelControl14.TabIndex = 1621
        Me.LabelControl14.Text = "Hora"
        '
        'txtRealizadoPor
        '
        Me.txtRealizadoPor.EditValue = ""
        Me.txtRealizadoPor.Enabled = False
        Me.txtRealizadoPor.EnterMoveNextControl = True
        Me.txtRealizadoPor.Location = New System.Drawing.Point(310, 191)
        Me.txtRealizadoPor.Name = "txtRealizadoPor"
        Me.txtRealizadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRealizadoPor.Properties.Appearance.Options.UseFont = True
        Me.txtRealizadoPor.Properties.AutoHeight = False
        Me.txtRealizadoPor.Properties.ReadOnly = True
        Me.txtRealizadoPor.Size = New System.Drawing.Size(137, 23)
        Me.txtRealizadoPor.TabIndex = 1623
        Me.txtRealizadoPor.Tag = "strIdOperario"
        Me.txtRealizadoPor.ToolTipTitle = "Realizado por"
        '
        'dtFechaFin
        '
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(626, 23)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFin.Properties.Appearance.Options.UseFont = True
        Me.dtFechaFin.Properties.AutoHeight = False
        Me.dtFechaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaFin.Properties.EditFormat.FormatString = ""
        Me.dtFechaFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaFin.Size = New System.Drawing.Size(83, 23)
        Me.dtFechaFin.TabIndex = 1625
        Me.dtFechaFin.Tag = "fecFechaFinal"
        Me.dtFechaFin.ToolTipTitle = "Fecha de Finalización"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Location = New System.Drawing.Point(631, 7)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl11.TabIndex = 1626
        Me.LabelControl11.Text = "F. Finalización"
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl61.Appearance.Options.UseFont = True
        Me.LabelControl61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl61.Location = New System.Drawing.Point(314, 176)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl61.TabIndex = 1622
        Me.LabelControl61.Text = "Realizado por:"
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(846, 23)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Size = New System.Drawing.Size(273, 190)
        Me.memObservaciones.TabIndex = 1615
        Me.memObservaciones.Tag = "strObservaciones"
        Me.memObservaciones.ToolTipTitle = "Observaciones"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(739, 7)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl6.TabIndex = 1611
        Me.LabelControl6.Text = "Estado"
        '
        'cboEstado
        '
        Me.cboEstado.Location = New System.Drawing.Point(713, 23)
        Me.cboEstado.Name = "cboEstado"
        Me.cboEstado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEstado.Properties.Appearance.Options.UseFont = True
        Me.cboEstado.Properties.AutoHeight = False
        Me.cboEstado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEstado.Size = New System.Drawing.Size(86, 23)
        Me.cboEstado.TabIndex = 1143
        Me.cboEstado.Tag = "strEstado"
        Me.cboEstado.ToolTipTitle = "Estado de la Orden de Reparación"
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(452, 23)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Size = New System.Drawing.Size(83, 23)
        Me.dtFecha.TabIndex = 1236
        Me.dtFecha.Tag = "fecFecha"
        Me.dtFecha.ToolTipTitle = "Fecha Documento"
        '
        'dtFechaDevol
        '
        Me.dtFechaDevol.EditValue = ""
        Me.dtFechaDevol.EnterMoveNextControl = True
        Me.dtFechaDevol.Location = New System.Drawing.Point(539, 23)
        Me.dtFechaDevol.Name = "dtFechaDevol"
        Me.dtFechaDevol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaDevol.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDevol.Properties.AutoHeight = False
        Me.dtFechaDevol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaDevol.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaDevol.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaDevol.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDevol.Properties.EditFormat.FormatString = ""
        Me.dtFechaDevol.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDevol.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaDevol.Size = New System.Drawing.Size(83, 23)
        Me.dtFechaDevol.TabIndex = 1239
        Me.dtFechaDevol.Tag = "fecFechaEntrega"
        Me.dtFechaDevol.ToolTipTitle = "Fecha de Devolución"
        '
        'lblFechaDevol
        '
        Me.lblFechaDevol.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFechaDevol.Appearance.Options.UseFont = True
        Me.lblFechaDevol.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblFechaDevol.Location = New System.Drawing.Point(554, 7)
        Me.lblFechaDevol.Name = "lblFechaDevol"
        Me.lblFechaDevol.Size = New System.Drawing.Size(52, 15)
        Me.lblFechaDevol.TabIndex = 1244
        Me.lblFechaDevol.Text = "F. Entrega"
        '
        'txtAño
        '
        Me.txtAño.EditValue = "2022"
        Me.txtAño.EnterMoveNextControl = True
        Me.txtAño.Location = New System.Drawing.Point(353, 23)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAño.Properties.Appearance.Options.UseFont = True
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAño.Properties.UseReadOnlyAppearance = False
        Me.txtAño.Size = New System.Drawing.Size(42, 23)
        Me.txtAño.TabIndex = 1246
        Me.txtAño.Tag = ""
        Me.txtAño.ToolTipTitle = "Código Divisa"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(317, 7)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl4.TabIndex = 1248
        Me.LabelControl4.Text = "Serie"
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.Location = New System.Drawing.Point(310, 23)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.AccessibleName = "TEXTO"
        Me.slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie.Properties.Appearance.Options.UseFont = True
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Size = New System.Drawing.Size(39, 23)
        Me.slueSerie.TabIndex = 1247
        Me.slueSerie.Tag = "strSerie"
        Me.slueSerie.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'txtNumero
        '
        Me.txtNumero.EditValue = ""
        Me.txtNumero.EnterMoveNextControl = True
        Me.txtNumero.Location = New System.Drawing.Point(399, 23)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AccessibleName = "Entero"
        Me.txtNumero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.Properties.Appearance.Options.UseFont = True
        Me.txtNumero.Properties.AutoHeight = False
        Me.txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumero.Properties.UseReadOnlyAppearance = False
        Me.txtNumero.Size = New System.Drawing.Size(49, 23)
        Me.txtNumero.TabIndex = 1245
        Me.txtNumero.Tag = ""
        Me.txtNumero.ToolTipTitle = "Número Documento"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.Location = New System.Drawing.Point(403, 7)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl12.TabIndex = 1250
        Me.LabelControl12.Text = "Número"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl23.Location = New System.Drawing.Point(461, 7)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl23.TabIndex = 1241
        Me.LabelControl23.Text = "F. Recepción"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl9.Location = New System.Drawing.Point(364, 7)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(22, 15)
        Me.LabelControl9.TabIndex = 1249
        Me.LabelControl9.Text = "Año"
        '
        'txtBuscar
        '
        Me.txtBuscar.Location = New System.Drawing.Point(386, 59)
        Me.txtBuscar.Name = "txtBuscar"
        Me.txtBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBuscar.Properties.Appearance.Options.UseFont = True
        Me.txtBuscar.Properties.AutoHeight = False
        Me.txtBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Search)})
        Me.txtBuscar.Properties.NullValuePrompt = "Buscar por EAN..."
        Me.txtBuscar.Size = New System.Drawing.Size(229, 23)
        Me.txtBuscar.TabIndex = 1615
        '
        'slueEan
        '
        Me.slueEan.EditValue = ""
        Me.slueEan.Enabled = False
        Me.slueEan.Location = New System.Drawing.Point(453, 105)
        Me.slueEan.Name = "slueEan"
        Me.slueEan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEan.Properties.Appearance.Options.UseFont = True
        Me.slueEan.Properties.AutoHeight = False
        Me.slueEan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueEan.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueEan.Properties.NullText = "(...)"
        Me.slueEan.Properties.PopupView = Me.slueEanView
        Me.slueEan.Size = New System.Drawing.Size(137, 23)
        Me.slueEan.TabIndex = 1614
        Me.slueEan.Tag = "strEan"
        Me.slueEan.ToolTipTitle = "EAN"
        '
        'slueEanView
        '
        Me.slueEanView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueEanView.Name = "slueEanView"
        Me.slueEanView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueEanView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEanView.OptionsView.ShowGroupPanel = False
        '
        'picFoto
        '
        Me.picFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFoto.EditValue = CType(resources.GetObject("picFoto.EditValue"), Object)
        Me.picFoto.Location = New System.Drawing.Point(10, 6)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Properties.InitialImageOptions.Image = CType(resources.GetObject("picFoto.Properties.InitialImageOptions.Image"), System.Drawing.Image)
        Me.picFoto.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.picFoto.Size = New System.Drawing.Size(286, 205)
        Me.picFoto.TabIndex = 1384
        Me.picFoto.Tag = "imgFoto"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.EnterMoveNextControl = True
        Me.txtDescripcion.Location = New System.Drawing.Point(310, 148)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Size = New System.Drawing.Size(280, 23)
        Me.txtDescripcion.TabIndex = 1608
        Me.txtDescripcion.Tag = "strDescripcion"
        Me.txtDescripcion.ToolTipTitle = "Número de Serie"
        '
        'slueRef
        '
        Me.slueRef.EditValue = ""
        Me.slueRef.Location = New System.Drawing.Point(310, 105)
        Me.slueRef.Name = "slueRef"
        Me.slueRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRef.Properties.Appearance.Options.UseFont = True
        Me.slueRef.Properties.AutoHeight = False
        Me.slueRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueRef.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRef.Properties.NullText = "(...)"
        Me.slueRef.Properties.PopupView = Me.slueRefView
        Me.slueRef.Size = New System.Drawing.Size(137, 23)
        Me.slueRef.TabIndex = 1398
        Me.slueRef.Tag = "strReferencia"
        Me.slueRef.ToolTipTitle = "Referencia"
        '
        'slueRefView
        '
        Me.slueRefView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueRefView.Name = "slueRefView"
        Me.slueRefView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueRefView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRefView.OptionsView.ShowGroupPanel = False
        '
        'lblNSerie
        '
        Me.lblNSerie.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNSerie.Appearance.Options.UseFont = True
        Me.lblNSerie.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblNSerie.Location = New System.Drawing.Point(596, 89)
        Me.lblNSerie.Name = "lblNSerie"
        Me.lblNSerie.Size = New System.Drawing.Size(42, 15)
        Me.lblNSerie.TabIndex = 1420
        Me.lblNSerie.Text = "Nº Serie"
        '
        'txtNumSerie
        '
        Me.txtNumSerie.EditValue = ""
        Me.txtNumSerie.Enabled = False
        Me.txtNumSerie.EnterMoveNextControl = True
        Me.txtNumSerie.Location = New System.Drawing.Point(596, 105)
        Me.txtNumSerie.Name = "txtNumSerie"
        Me.txtNumSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumSerie.Properties.Appearance.Options.UseFont = True
        Me.txtNumSerie.Properties.AutoHeight = False
        Me.txtNumSerie.Size = New System.Drawing.Size(208, 23)
        Me.txtNumSerie.TabIndex = 1419
        Me.txtNumSerie.Tag = "strNumSerie"
        Me.txtNumSerie.ToolTipTitle = "Número de Serie"
        '
        'txtNumeroDoc
        '
        Me.txtNumeroDoc.EditValue = ""
        Me.txtNumeroDoc.EnterMoveNextControl = True
        Me.txtNumeroDoc.Location = New System.Drawing.Point(977, 12)
        Me.txtNumeroDoc.Name = "txtNumeroDoc"
        Me.txtNumeroDoc.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtNumeroDoc.Properties.Appearance.Options.UseBorderColor = True
        Me.txtNumeroDoc.Size = New System.Drawing.Size(90, 22)
        Me.txtNumeroDoc.TabIndex = 1619
        Me.txtNumeroDoc.Tag = "strNumOrden"
        Me.txtNumeroDoc.ToolTipTitle = "Solicitado por"
        Me.txtNumeroDoc.Visible = False
        '
        'grdReparaciones
        '
        Me.grdReparaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdReparaciones.Location = New System.Drawing.Point(0, 70)
        Me.grdReparaciones.MainView = Me.grdReparacionesView
        Me.grdReparaciones.Name = "grdReparaciones"
        Me.grdReparaciones.Size = New System.Drawing.Size(1728, 322)
        Me.grdReparaciones.TabIndex = 1621
        Me.grdReparaciones.UseEmbeddedNavigator = True
        Me.grdReparaciones.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdReparacionesView, Me.BandedGridView1})
        '
        'grdReparacionesView
        '
        Me.grdReparacionesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand2})
        Me.grdReparacionesView.GridControl = Me.grdReparaciones
        Me.grdReparacionesView.Name = "grdReparacionesView"
        Me.grdReparacionesView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Text
        Me.grdReparacionesView.OptionsFind.FindDelay = 100
        Me.grdReparacionesView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdReparacionesView.OptionsView.ShowGroupPanel = False
        '
        'GridBand2
        '
        Me.GridBand2.Name = "GridBand2"
        Me.GridBand2.VisibleIndex = 0
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.BandedGridView1.GridControl = Me.grdReparaciones
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'GridBand1
        '
        Me.GridBand1.Caption = "GridBand1"
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.VisibleIndex = 0
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdReparaciones
        Me.scBuscar.Location = New System.Drawing.Point(32, 40)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scBuscar.Properties.Appearance.Options.UseFont = True
        Me.scBuscar.Properties.AutoHeight = False
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su est" &
    "ado Original"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem6.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.grdReparaciones
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Smart
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(260, 24)
        Me.scBuscar.TabIndex = 2282
        '
        'PanelSat
        '
        Me.PanelSat.Controls.Add(Me.cmdEtiquetasTrasnporte)
        Me.PanelSat.Controls.Add(Me.LabelControl19)
        Me.PanelSat.Controls.Add(Me.txtHRuso)
        Me.PanelSat.Controls.Add(Me.LabelControl15)
        Me.PanelSat.Controls.Add(Me.txtHRlampara)
        Me.PanelSat.Controls.Add(Me.chkPedirMaterial)
        Me.PanelSat.Controls.Add(Me.chkEnviarSAT)
        Me.PanelSat.Controls.Add(Me.dtFechaEnvSAT)
        Me.PanelSat.Controls.Add(Me.LabelControl59)
        Me.PanelSat.Controls.Add(Me.LabelControl22)
        Me.PanelSat.Controls.Add(Me.txtImporteRepa)
        Me.PanelSat.Controls.Add(Me.LabelControl10)
        Me.PanelSat.Controls.Add(Me.slueProveedor)
        Me.PanelSat.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSat.Location = New System.Drawing.Point(0, 313)
        Me.PanelSat.Name = "PanelSat"
        Me.PanelSat.Size = New System.Drawing.Size(1728, 57)
        Me.PanelSat.TabIndex = 1620
        '
        'cmdEtiquetasTrasnporte
        '
        Me.cmdEtiquetasTrasnporte.AccessibleDescription = "NOBLOQUEAR"
        Me.cmdEtiquetasTrasnporte.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEtiquetasTrasnporte.Appearance.Options.UseFont = True
        Me.cmdEtiquetasTrasnporte.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdEtiquetasTrasnporte.ImageOptions.SvgImage = CType(resources.GetObject("cmdEtiquetasTrasnporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEtiquetasTrasnporte.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdEtiquetasTrasnporte.Location = New System.Drawing.Point(642, 21)
        Me.cmdEtiquetasTrasnporte.Name = "cmdEtiquetasTrasnporte"
        Me.cmdEtiquetasTrasnporte.Size = New System.Drawing.Size(25, 23)
        ToolTipTitleItem7.Text = "Acción:"
        ToolTipItem7.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem7.Text = "Imprimir Etiquetas Transporte"
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.cmdEtiquetasTrasnporte.SuperTip = SuperToolTip7
        Me.cmdEtiquetasTrasnporte.TabIndex = 1809
        Me.cmdEtiquetasTrasnporte.Visible = False
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Location = New System.Drawing.Point(1197, 5)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(73, 15)
        Me.LabelControl19.TabIndex = 1635
        Me.LabelControl19.Text = "Horas de Uso:"
        '
        'txtHRuso
        '
        Me.txtHRuso.EditValue = ""
        Me.txtHRuso.EnterMoveNextControl = True
        Me.txtHRuso.Location = New System.Drawing.Point(1197, 21)
        Me.txtHRuso.Name = "txtHRuso"
        Me.txtHRuso.Properties.AccessibleName = "Cantidad"
        Me.txtHRuso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHRuso.Properties.Appearance.Options.UseFont = True
        Me.txtHRuso.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHRuso.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHRuso.Properties.AutoHeight = False
        Me.txtHRuso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtHRuso.Properties.Mask.BeepOnError = True
        Me.txtHRuso.Properties.NullText = "0"
        Me.txtHRuso.Size = New System.Drawing.Size(57, 23)
        Me.txtHRuso.TabIndex = 1636
        Me.txtHRuso.Tag = "numHRuso"
        Me.txtHRuso.ToolTipTitle = "Horas de Uso"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(1082, 5)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(99, 15)
        Me.LabelControl15.TabIndex = 1633
        Me.LabelControl15.Text = "Horas de Lámpara:"
        '
        'txtHRlampara
        '
        Me.txtHRlampara.EditValue = ""
        Me.txtHRlampara.EnterMoveNextControl = True
        Me.txtHRlampara.Location = New System.Drawing.Point(1082, 21)
        Me.txtHRlampara.Name = "txtHRlampara"
        Me.txtHRlampara.Properties.AccessibleName = "Cantidad"
        Me.txtHRlampara.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHRlampara.Properties.Appearance.Options.UseFont = True
        Me.txtHRlampara.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHRlampara.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHRlampara.Properties.AutoHeight = False
        Me.txtHRlampara.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtHRlampara.Properties.Mask.BeepOnError = True
        Me.txtHRlampara.Properties.NullText = "0"
        Me.txtHRlampara.Size = New System.Drawing.Size(57, 23)
        Me.txtHRlampara.TabIndex = 1634
        Me.txtHRlampara.Tag = "numHRlampara"
        Me.txtHRlampara.ToolTipTitle = "Horas de Lámpara"
        '
        'chkPedirMaterial
        '
        Me.chkPedirMaterial.Location = New System.Drawing.Point(695, 21)
        Me.chkPedirMaterial.Name = "chkPedirMaterial"
        Me.chkPedirMaterial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPedirMaterial.Properties.Appearance.Options.UseFont = True
        Me.chkPedirMaterial.Properties.Appearance.Options.UseTextOptions = True
        Me.chkPedirMaterial.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkPedirMaterial.Properties.Caption = "Pedir Material Externo"
        Me.chkPedirMaterial.Size = New System.Drawing.Size(148, 20)
        Me.chkPedirMaterial.TabIndex = 1632
        Me.chkPedirMaterial.Tag = "bolPedirMaterial"
        Me.chkPedirMaterial.ToolTipTitle = "Pedir Material Externo"
        '
        'chkEnviarSAT
        '
        Me.chkEnviarSAT.Location = New System.Drawing.Point(478, 21)
        Me.chkEnviarSAT.Name = "chkEnviarSAT"
        Me.chkEnviarSAT.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnviarSAT.Properties.Appearance.Options.UseFont = True
        Me.chkEnviarSAT.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEnviarSAT.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkEnviarSAT.Properties.Caption = "Enviar a S.A.T. Externo"
        Me.chkEnviarSAT.Size = New System.Drawing.Size(148, 20)
        Me.chkEnviarSAT.TabIndex = 1383
        Me.chkEnviarSAT.Tag = "bolEnvioSat"
        Me.chkEnviarSAT.ToolTipTitle = "Enviar a S.A.T. Externo"
        '
        'dtFechaEnvSAT
        '
        Me.dtFechaEnvSAT.EditValue = ""
        Me.dtFechaEnvSAT.EnterMoveNextControl = True
        Me.dtFechaEnvSAT.Location = New System.Drawing.Point(370, 21)
        Me.dtFechaEnvSAT.Name = "dtFechaEnvSAT"
        Me.dtFechaEnvSAT.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaEnvSAT.Properties.Appearance.Options.UseFont = True
        Me.dtFechaEnvSAT.Properties.AutoHeight = False
        Me.dtFechaEnvSAT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaEnvSAT.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.dtFechaEnvSAT.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaEnvSAT.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaEnvSAT.Properties.EditFormat.FormatString = ""
        Me.dtFechaEnvSAT.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaEnvSAT.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaEnvSAT.Size = New System.Drawing.Size(84, 23)
        Me.dtFechaEnvSAT.TabIndex = 1385
        Me.dtFechaEnvSAT.Tag = "fecEnvioSat"
        Me.dtFechaEnvSAT.ToolTipTitle = "Fecha Envío al S.A.T. Externo"
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.Location = New System.Drawing.Point(849, 5)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(194, 15)
        Me.LabelControl59.TabIndex = 1612
        Me.LabelControl59.Text = "Importe Reparación, Base Imponible:"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl22.Location = New System.Drawing.Point(370, 5)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl22.TabIndex = 1386
        Me.LabelControl22.Text = "Fecha Envío"
        '
        'txtImporteRepa
        '
        Me.txtImporteRepa.EditValue = ""
        Me.txtImporteRepa.EnterMoveNextControl = True
        Me.txtImporteRepa.Location = New System.Drawing.Point(918, 21)
        Me.txtImporteRepa.Name = "txtImporteRepa"
        Me.txtImporteRepa.Properties.AccessibleName = "Importe"
        Me.txtImporteRepa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteRepa.Properties.Appearance.Options.UseFont = True
        Me.txtImporteRepa.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteRepa.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteRepa.Properties.AutoHeight = False
        Me.txtImporteRepa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteRepa.Properties.Mask.BeepOnError = True
        Me.txtImporteRepa.Properties.NullText = "0"
        Me.txtImporteRepa.Size = New System.Drawing.Size(110, 23)
        Me.txtImporteRepa.TabIndex = 1618
        Me.txtImporteRepa.Tag = "numBaseImponible"
        Me.txtImporteRepa.ToolTipTitle = "Importe Total"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(20, 5)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(150, 15)
        Me.LabelControl10.TabIndex = 1388
        Me.LabelControl10.Text = "Servicio Técnico (Proveedor)"
        '
        'slueProveedor
        '
        Me.slueProveedor.EditValue = " "
        Me.slueProveedor.Location = New System.Drawing.Point(20, 21)
        Me.slueProveedor.Name = "slueProveedor"
        Me.slueProveedor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProveedor.Properties.Appearance.Options.UseFont = True
        Me.slueProveedor.Properties.AutoHeight = False
        Me.slueProveedor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueProveedor.Properties.NullText = ""
        Me.slueProveedor.Properties.PopupView = Me.slueViewProveedor
        Me.slueProveedor.Size = New System.Drawing.Size(344, 23)
        Me.slueProveedor.TabIndex = 1722
        Me.slueProveedor.Tag = "strNombrePro"
        Me.slueProveedor.ToolTip = "Nombre"
        '
        'slueViewProveedor
        '
        Me.slueViewProveedor.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueViewProveedor.Name = "slueViewProveedor"
        Me.slueViewProveedor.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewProveedor.OptionsView.ShowGroupPanel = False
        '
        'txtCdPro
        '
        Me.txtCdPro.EditValue = 0
        Me.txtCdPro.EnterMoveNextControl = True
        Me.txtCdPro.Location = New System.Drawing.Point(762, 190)
        Me.txtCdPro.Name = "txtCdPro"
        Me.txtCdPro.Properties.AccessibleName = "Entero"
        Me.txtCdPro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCdPro.Properties.Appearance.Options.UseFont = True
        Me.txtCdPro.Properties.AutoHeight = False
        Me.txtCdPro.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCdPro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCdPro.Size = New System.Drawing.Size(56, 26)
        Me.txtCdPro.TabIndex = 1387
        Me.txtCdPro.Tag = "numCdProveedor"
        Me.txtCdPro.ToolTipTitle = "Código"
        Me.txtCdPro.Visible = False
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.LabelControl18)
        Me.PanelControl3.Controls.Add(Me.LabelControl13)
        Me.PanelControl3.Controls.Add(Me.txtCodigo)
        Me.PanelControl3.Controls.Add(Me.slueNombre)
        Me.PanelControl3.Controls.Add(Me.btnNumFactura)
        Me.PanelControl3.Controls.Add(Me.txtNumFactura)
        Me.PanelControl3.Controls.Add(Me.slueSerieFac)
        Me.PanelControl3.Controls.Add(Me.LabelControl8)
        Me.PanelControl3.Controls.Add(Me.sbFacturar)
        Me.PanelControl3.Location = New System.Drawing.Point(167, 245)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(1092, 88)
        Me.PanelControl3.TabIndex = 1620
        Me.PanelControl3.Visible = False
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl18.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl18.Location = New System.Drawing.Point(92, 7)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(37, 13)
        Me.LabelControl18.TabIndex = 1616
        Me.LabelControl18.Text = "Cliente:"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Appearance.Options.UseForeColor = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Location = New System.Drawing.Point(5, 5)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(63, 19)
        Me.LabelControl13.TabIndex = 1615
        Me.LabelControl13.Text = "Facturar:"
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = 0
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(92, 26)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCodigo.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtCodigo.Properties.Appearance.Options.UseBackColor = True
        Me.txtCodigo.Properties.Appearance.Options.UseBorderColor = True
        Me.txtCodigo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Size = New System.Drawing.Size(59, 22)
        Me.txtCodigo.TabIndex = 1233
        Me.txtCodigo.Tag = "numCdCliente"
        Me.txtCodigo.ToolTipTitle = "Código"
        Me.txtCodigo.Visible = False
        '
        'slueNombre
        '
        Me.slueNombre.EditValue = "[Vacío]7"
        Me.slueNombre.Location = New System.Drawing.Point(157, 26)
        Me.slueNombre.Name = "slueNombre"
        Me.slueNombre.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.slueNombre.Properties.Appearance.Options.UseBorderColor = True
        Me.slueNombre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre.Properties.NullText = "(...)"
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.Size = New System.Drawing.Size(285, 22)
        Me.slueNombre.TabIndex = 1393
        Me.slueNombre.Tag = "strNomCliente"
        Me.slueNombre.ToolTip = "Nombre"
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsFind.FindDelay = 100
        Me.slueViewNombre.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.slueViewNombre.OptionsFind.ShowCloseButton = False
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'btnNumFactura
        '
        Me.btnNumFactura.Appearance.BackColor = System.Drawing.Color.White
        Me.btnNumFactura.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.btnNumFactura.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.btnNumFactura.Appearance.Image = CType(resources.GetObject("btnNumFactura.Appearance.Image"), System.Drawing.Image)
        Me.btnNumFactura.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNumFactura.Appearance.LinkColor = System.Drawing.Color.DimGray
        Me.btnNumFactura.Appearance.Options.UseBackColor = True
        Me.btnNumFactura.Appearance.Options.UseFont = True
        Me.btnNumFactura.Appearance.Options.UseForeColor = True
        Me.btnNumFactura.Appearance.Options.UseImage = True
        Me.btnNumFactura.Appearance.Options.UseImageAlign = True
        Me.btnNumFactura.Appearance.Options.UseLinkColor = True
        Me.btnNumFactura.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.btnNumFactura.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNumFactura.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.btnNumFactura.Location = New System.Drawing.Point(636, 29)
        Me.btnNumFactura.Name = "btnNumFactura"
        Me.btnNumFactura.Padding = New System.Windows.Forms.Padding(0, 0, 15, 0)
        Me.btnNumFactura.ShowLineShadow = False
        Me.btnNumFactura.ShowToolTips = False
        Me.btnNumFactura.Size = New System.Drawing.Size(85, 16)
        Me.btnNumFactura.TabIndex = 1619
        Me.btnNumFactura.Text = "      Nº Factura"
        '
        'txtNumFactura
        '
        Me.txtNumFactura.EditValue = ""
        Me.txtNumFactura.Enabled = False
        Me.txtNumFactura.EnterMoveNextControl = True
        Me.txtNumFactura.Location = New System.Drawing.Point(731, 26)
        Me.txtNumFactura.Name = "txtNumFactura"
        Me.txtNumFactura.Properties.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNumFactura.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtNumFactura.Properties.Appearance.Options.UseBackColor = True
        Me.txtNumFactura.Properties.Appearance.Options.UseBorderColor = True
        Me.txtNumFactura.Properties.ReadOnly = True
        Me.txtNumFactura.Size = New System.Drawing.Size(82, 22)
        Me.txtNumFactura.TabIndex = 1614
        Me.txtNumFactura.Tag = "strNumFactura"
        '
        'slueSerieFac
        '
        Me.slueSerieFac.EditValue = ""
        Me.slueSerieFac.Location = New System.Drawing.Point(491, 26)
        Me.slueSerieFac.Name = "slueSerieFac"
        Me.slueSerieFac.Properties.AccessibleName = "TEXTO"
        Me.slueSerieFac.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.slueSerieFac.Properties.Appearance.Options.UseBorderColor = True
        Me.slueSerieFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueSerieFac.Properties.NullText = ""
        Me.slueSerieFac.Properties.PopupView = Me.slueSerieFacView
        Me.slueSerieFac.Size = New System.Drawing.Size(44, 22)
        Me.slueSerieFac.TabIndex = 1616
        Me.slueSerieFac.Tag = ""
        '
        'slueSerieFacView
        '
        Me.slueSerieFacView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueSerieFacView.Name = "slueSerieFacView"
        Me.slueSerieFacView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueSerieFacView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueSerieFacView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Location = New System.Drawing.Point(460, 32)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl8.TabIndex = 1617
        Me.LabelControl8.Text = "Serie"
        '
        'sbFacturar
        '
        Me.sbFacturar.ImageOptions.Image = CType(resources.GetObject("sbFacturar.ImageOptions.Image"), System.Drawing.Image)
        Me.sbFacturar.Location = New System.Drawing.Point(541, 29)
        Me.sbFacturar.Name = "sbFacturar"
        Me.sbFacturar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.True
        Me.sbFacturar.Size = New System.Drawing.Size(85, 20)
        Me.sbFacturar.TabIndex = 1613
        Me.sbFacturar.Tag = ""
        Me.sbFacturar.Text = "Facturar"
        '
        'TileNavCategory1
        '
        Me.TileNavCategory1.Name = "TileNavCategory1"
        Me.TileNavCategory1.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'CtlBarraMto
        '
        Me.CtlBarraMto.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMto.Appearance.Options.UseBackColor = True
        Me.CtlBarraMto.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlBarraMto.Location = New System.Drawing.Point(0, 0)
        Me.CtlBarraMto.ModoBarra = Nothing
        Me.CtlBarraMto.Name = "CtlBarraMto"
        Me.CtlBarraMto.Size = New System.Drawing.Size(156, 762)
        Me.CtlBarraMto.TabIndex = 1621
        '
        'NavigationMAIN
        '
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage4)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage5)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(156, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage4, Me.NavigationPage5})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage4
        Me.NavigationMAIN.Size = New System.Drawing.Size(1728, 762)
        Me.NavigationMAIN.TabIndex = 1622
        Me.NavigationMAIN.Text = "NavigationFrame2"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 10
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 5
        '
        'NavigationPage4
        '
        Me.NavigationPage4.Caption = "NavigationPage4"
        Me.NavigationPage4.Controls.Add(Me.PanelControl3)
        Me.NavigationPage4.Controls.Add(Me.CtlBusquedas1)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Size = New System.Drawing.Size(1728, 762)
        '
        'CtlBusquedas1
        '
        Me.CtlBusquedas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBusquedas1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBusquedas1.Name = "CtlBusquedas1"
        Me.CtlBusquedas1.Size = New System.Drawing.Size(1728, 762)
        Me.CtlBusquedas1.TabIndex = 1
        '
        'NavigationPage5
        '
        Me.NavigationPage5.Caption = "NavigationPage5"
        Me.NavigationPage5.Controls.Add(Me.NavigationUtilidades)
        Me.NavigationPage5.Controls.Add(Me.PanelSat)
        Me.NavigationPage5.Controls.Add(Me.PanelControl5)
        Me.NavigationPage5.Controls.Add(Me.PanelControl6)
        Me.NavigationPage5.Name = "NavigationPage5"
        Me.NavigationPage5.Size = New System.Drawing.Size(1728, 762)
        '
        'NavigationUtilidades
        '
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage1)
        Me.NavigationUtilidades.Controls.Add(Me.NavigationPage2)
        Me.NavigationUtilidades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationUtilidades.Location = New System.Drawing.Point(0, 370)
        Me.NavigationUtilidades.Name = "NavigationUtilidades"
        Me.NavigationUtilidades.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationUtilidades.SelectedPage = Me.NavigationPage2
        Me.NavigationUtilidades.Size = New System.Drawing.Size(1728, 392)
        Me.NavigationUtilidades.TabIndex = 1725
        Me.NavigationUtilidades.Text = "NavigationFrame1"
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.CtlGaleriaImagenes1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1728, 392)
        '
        'CtlGaleriaImagenes1
        '
        Me.CtlGaleriaImagenes1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlGaleriaImagenes1.Location = New System.Drawing.Point(0, 0)
        Me.CtlGaleriaImagenes1.Name = "CtlGaleriaImagenes1"
        Me.CtlGaleriaImagenes1.Size = New System.Drawing.Size(1728, 392)
        Me.CtlGaleriaImagenes1.TabIndex = 1653
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.grdReparaciones)
        Me.NavigationPage2.Controls.Add(Me.PanelControl7)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1728, 392)
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.scBuscar)
        Me.PanelControl7.Controls.Add(Me.LabelControl58)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(1728, 70)
        Me.PanelControl7.TabIndex = 2246
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl58.Location = New System.Drawing.Point(32, 11)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(232, 21)
        Me.LabelControl58.TabIndex = 2244
        Me.LabelControl58.Text = "HISTÓRICO DE REPARACIONES"
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.slueAlmacen)
        Me.PanelControl5.Controls.Add(Me.LabelControl2)
        Me.PanelControl5.Controls.Add(Me.LabelControl5)
        Me.PanelControl5.Controls.Add(Me.lblSel)
        Me.PanelControl5.Controls.Add(Me.memTrabajo)
        Me.PanelControl5.Controls.Add(Me.memDiagnostico)
        Me.PanelControl5.Controls.Add(Me.memObservaciones)
        Me.PanelControl5.Controls.Add(Me.txtHora)
        Me.PanelControl5.Controls.Add(Me.picFoto)
        Me.PanelControl5.Controls.Add(Me.LabelControl14)
        Me.PanelControl5.Controls.Add(Me.txtCdPro)
        Me.PanelControl5.Controls.Add(Me.txtBuscar)
        Me.PanelControl5.Controls.Add(Me.txtRealizadoPor)
        Me.PanelControl5.Controls.Add(Me.dtFechaFin)
        Me.PanelControl5.Controls.Add(Me.slueEan)
        Me.PanelControl5.Controls.Add(Me.LabelControl11)
        Me.PanelControl5.Controls.Add(Me.txtDescripcion)
        Me.PanelControl5.Controls.Add(Me.LabelControl61)
        Me.PanelControl5.Controls.Add(Me.lblNSerie)
        Me.PanelControl5.Controls.Add(Me.LabelControl6)
        Me.PanelControl5.Controls.Add(Me.cboEstado)
        Me.PanelControl5.Controls.Add(Me.txtNumSerie)
        Me.PanelControl5.Controls.Add(Me.LabelControl25)
        Me.PanelControl5.Controls.Add(Me.slueRef)
        Me.PanelControl5.Controls.Add(Me.dtFecha)
        Me.PanelControl5.Controls.Add(Me.lblCodBar)
        Me.PanelControl5.Controls.Add(Me.dtFechaDevol)
        Me.PanelControl5.Controls.Add(Me.LabelControl42)
        Me.PanelControl5.Controls.Add(Me.lblFechaDevol)
        Me.PanelControl5.Controls.Add(Me.LabelControl43)
        Me.PanelControl5.Controls.Add(Me.txtAño)
        Me.PanelControl5.Controls.Add(Me.slueSerie)
        Me.PanelControl5.Controls.Add(Me.LabelControl4)
        Me.PanelControl5.Controls.Add(Me.LabelControl9)
        Me.PanelControl5.Controls.Add(Me.LabelControl23)
        Me.PanelControl5.Controls.Add(Me.txtNumero)
        Me.PanelControl5.Controls.Add(Me.LabelControl12)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 83)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1728, 230)
        Me.PanelControl5.TabIndex = 1702
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(596, 148)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Size = New System.Drawing.Size(208, 23)
        Me.slueAlmacen.TabIndex = 1791
        Me.slueAlmacen.Tag = "numCdAlmacen"
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFullFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(596, 132)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(53, 13)
        Me.LabelControl2.TabIndex = 1792
        Me.LabelControl2.Text = "Almacen"
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(2, 222)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1724, 6)
        Me.LabelControl5.TabIndex = 1790
        '
        'lblSel
        '
        Me.lblSel.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSel.Appearance.Options.UseFont = True
        Me.lblSel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblSel.Location = New System.Drawing.Point(314, 64)
        Me.lblSel.Name = "lblSel"
        Me.lblSel.Size = New System.Drawing.Size(69, 15)
        Me.lblSel.TabIndex = 1720
        Me.lblSel.Text = "Seleccionar..."
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl25.TabIndex = 1394
        '
        'lblCodBar
        '
        Me.lblCodBar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodBar.Appearance.Options.UseFont = True
        Me.lblCodBar.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblCodBar.Location = New System.Drawing.Point(453, 89)
        Me.lblCodBar.Name = "lblCodBar"
        Me.lblCodBar.Size = New System.Drawing.Size(90, 15)
        Me.lblCodBar.TabIndex = 1631
        Me.lblCodBar.Text = "Código de Barras"
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl42.Location = New System.Drawing.Point(310, 89)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl42.TabIndex = 1242
        Me.LabelControl42.Text = " Referencia"
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl43.Location = New System.Drawing.Point(314, 131)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl43.TabIndex = 1304
        Me.LabelControl43.Text = "Descripción"
        '
        'PanelControl6
        '
        Me.PanelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.LabelControl1)
        Me.PanelControl6.Controls.Add(Me.LabelControl38)
        Me.PanelControl6.Controls.Add(Me.cmdRegAnterior)
        Me.PanelControl6.Controls.Add(Me.cmdRegSiguiente)
        Me.PanelControl6.Controls.Add(Me.TileNavPane5)
        Me.PanelControl6.Controls.Add(Me.LabelControl73)
        Me.PanelControl6.Controls.Add(Me.LabelControl30)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1728, 83)
        Me.PanelControl6.TabIndex = 1726
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(1545, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(102, 36)
        Me.LabelControl1.TabIndex = 1793
        Me.LabelControl1.Text = "ORDENES"
        '
        'LabelControl38
        '
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 76)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(1728, 6)
        Me.LabelControl38.TabIndex = 1789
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
        'TileNavPane5
        '
        Me.TileNavPane5.Appearance.Options.UseFont = True
        Me.TileNavPane5.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.TileNavPane5.Buttons.Add(Me.nbModoBarra)
        Me.TileNavPane5.Buttons.Add(Me.NavButton4)
        Me.TileNavPane5.Buttons.Add(Me.nbImagenes)
        Me.TileNavPane5.Buttons.Add(Me.nbWeb)
        Me.TileNavPane5.DefaultCategory.Name = "TileNavCategory2"
        Me.TileNavPane5.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane5.Location = New System.Drawing.Point(0, 12)
        Me.TileNavPane5.Name = "TileNavPane5"
        Me.TileNavPane5.Size = New System.Drawing.Size(1408, 36)
        Me.TileNavPane5.TabIndex = 1700
        Me.TileNavPane5.Text = "1"
        '
        'nbModoBarra
        '
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbModoBarra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbModoBarra.Appearance.Options.UseFont = True
        Me.nbModoBarra.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceDisabled.Options.UseFont = True
        Me.nbModoBarra.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceHovered.Options.UseFont = True
        Me.nbModoBarra.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceSelected.Options.UseFont = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Enabled = False
        Me.nbModoBarra.Name = "nbModoBarra"
        '
        'NavButton4
        '
        Me.NavButton4.Caption = Nothing
        Me.NavButton4.Enabled = False
        Me.NavButton4.Name = "NavButton4"
        Me.NavButton4.Padding = New System.Windows.Forms.Padding(150, -1, -1, -1)
        '
        'nbImagenes
        '
        Me.nbImagenes.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Near
        Me.nbImagenes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbImagenes.Appearance.Options.UseFont = True
        Me.nbImagenes.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbImagenes.AppearanceDisabled.Options.UseFont = True
        Me.nbImagenes.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbImagenes.AppearanceHovered.Options.UseFont = True
        Me.nbImagenes.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbImagenes.AppearanceSelected.Options.UseFont = True
        Me.nbImagenes.Caption = "Imagenes"
        Me.nbImagenes.ImageOptions.SvgImage = CType(resources.GetObject("nbImagenes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbImagenes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbImagenes.Name = "nbImagenes"
        '
        'nbWeb
        '
        Me.nbWeb.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.Appearance.Options.UseFont = True
        Me.nbWeb.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.AppearanceHovered.Options.UseFont = True
        Me.nbWeb.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbWeb.AppearanceSelected.Options.UseFont = True
        Me.nbWeb.Caption = Nothing
        Me.nbWeb.Name = "nbWeb"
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
        Me.LabelControl73.Size = New System.Drawing.Size(1728, 1)
        Me.LabelControl73.TabIndex = 1698
        Me.LabelControl73.Tag = ""
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl30.Appearance.Options.UseBackColor = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl30.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl30.TabIndex = 1394
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.NavigationMAIN)
        Me.XtraScrollableControl1.Controls.Add(Me.CtlBarraMto)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1884, 762)
        Me.XtraScrollableControl1.TabIndex = 1636
        '
        'frmSAT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1884, 762)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.txtNumeroDoc)
        Me.KeyPreview = True
        Me.Name = "frmSAT"
        Me.Text = "S.A.T."
        CType(Me.memTrabajo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memDiagnostico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHora.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEstado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaDevol.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAño.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEanView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueRefView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumeroDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReparaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReparacionesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSat.ResumeLayout(False)
        Me.PanelSat.PerformLayout()
        CType(Me.txtHRuso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHRlampara.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPedirMaterial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnviarSAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaEnvSAT.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaEnvSAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteRepa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCdPro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumFactura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieFacView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationMAIN.ResumeLayout(False)
        Me.NavigationPage4.ResumeLayout(False)
        Me.NavigationPage5.ResumeLayout(False)
        CType(Me.NavigationUtilidades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationUtilidades.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.TileNavPane5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
