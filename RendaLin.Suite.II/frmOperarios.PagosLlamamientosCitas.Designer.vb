Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAceptarMuestra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NavigationPage11 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents grdNominaPagos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdNominaPagosView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NavigationPage12 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents grdLlamamientos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdLlamamientosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdLlamamientosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstrucciones As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAdjuntarLlamamiento As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NavigationPage13 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents grdCitas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdCitasView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdCitasBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents PanelControl10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdNuevaCita As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl62 As DevExpress.XtraEditors.LabelControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperarios))
        Dim EditorButtonImageOptions37 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject145 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject146 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject147 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject148 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem37 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions38 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject149 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject150 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject151 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject152 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem38 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions39 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject153 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject154 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject155 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject156 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem39 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions40 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject157 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject158 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject159 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject160 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip40 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem40 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions41 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject161 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject162 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject163 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject164 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem41 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions42 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject165 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject166 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject167 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject168 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem42 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions43 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject169 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject170 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject171 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject172 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem43 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions44 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject173 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject174 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject175 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject176 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip44 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem44 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem44 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem44 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions45 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject177 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject178 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject179 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject180 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip45 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem45 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem45 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem45 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions46 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject181 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject182 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject183 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject184 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip46 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem46 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem46 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem46 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions47 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject185 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject186 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject187 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject188 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip47 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem47 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem47 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem47 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions48 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject189 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject190 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject191 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject192 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip48 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem48 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem48 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem48 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions49 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject193 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject194 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject195 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject196 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip49 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem49 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem49 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem49 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions50 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject197 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject198 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject199 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject200 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip50 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem50 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem50 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem50 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions51 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject201 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject202 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject203 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject204 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip51 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem51 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem51 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem51 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions52 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject205 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject206 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject207 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject208 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip52 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem52 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem52 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem52 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions53 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject209 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject210 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject211 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject212 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip53 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem53 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem53 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem53 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions54 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject213 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject214 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject215 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject216 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip54 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem54 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem54 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem54 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(521, 21)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl5.TabIndex = 1368
        Me.LabelControl5.Text = "Referencia"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.EnterMoveNextControl = True
        Me.txtDescripcion.Location = New System.Drawing.Point(697, 42)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Size = New System.Drawing.Size(641, 23)
        Me.txtDescripcion.TabIndex = 1369
        Me.txtDescripcion.Tag = ""
        '
        'cmdAceptarMuestra
        '
        Me.cmdAceptarMuestra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarMuestra.Appearance.Options.UseFont = True
        Me.cmdAceptarMuestra.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarMuestra.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarMuestra.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarMuestra.Location = New System.Drawing.Point(1504, 42)
        Me.cmdAceptarMuestra.Name = "cmdAceptarMuestra"
        Me.cmdAceptarMuestra.Size = New System.Drawing.Size(22, 23)
        Me.cmdAceptarMuestra.TabIndex = 1546
        Me.cmdAceptarMuestra.TabStop = False
        '
        'NavigationPage11
        '
        Me.NavigationPage11.Caption = "NavigationPage11"
        Me.NavigationPage11.Controls.Add(Me.grdNominaPagos)
        Me.NavigationPage11.Controls.Add(Me.PanelControl8)
        Me.NavigationPage11.Name = "NavigationPage11"
        Me.NavigationPage11.Size = New System.Drawing.Size(1762, 571)
        '
        'grdNominaPagos
        '
        Me.grdNominaPagos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdNominaPagos.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdNominaPagos.Location = New System.Drawing.Point(0, 70)
        Me.grdNominaPagos.MainView = Me.grdNominaPagosView
        Me.grdNominaPagos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.grdNominaPagos.Name = "grdNominaPagos"
        Me.grdNominaPagos.Size = New System.Drawing.Size(1762, 501)
        Me.grdNominaPagos.TabIndex = 1721
        Me.grdNominaPagos.UseEmbeddedNavigator = True
        Me.grdNominaPagos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdNominaPagosView})
        '
        'grdNominaPagosView
        '
        Me.grdNominaPagosView.DetailHeight = 431
        Me.grdNominaPagosView.GridControl = Me.grdNominaPagos
        Me.grdNominaPagosView.Name = "grdNominaPagosView"
        Me.grdNominaPagosView.OptionsBehavior.Editable = False
        Me.grdNominaPagosView.OptionsFind.FindDelay = 100
        Me.grdNominaPagosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdNominaPagosView.OptionsSelection.MultiSelect = True
        Me.grdNominaPagosView.OptionsView.ShowGroupPanel = False
        '
        'PanelControl8
        '
        Me.PanelControl8.Controls.Add(Me.SearchControl1)
        Me.PanelControl8.Controls.Add(Me.LabelControl50)
        Me.PanelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1762, 70)
        Me.PanelControl8.TabIndex = 2251
        '
        'SearchControl1
        '
        Me.SearchControl1.Client = Me.grdNominaPagos
        Me.SearchControl1.Location = New System.Drawing.Point(32, 38)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchControl1.Properties.Appearance.Options.UseFont = True
        Me.SearchControl1.Properties.AutoHeight = False
        EditorButtonImageOptions37.SvgImage = CType(resources.GetObject("EditorButtonImageOptions37.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions37.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem37.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage24"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem37.Text = "Activar Filtros"
        ToolTipItem37.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip37.Items.Add(ToolTipTitleItem37)
        SuperToolTip37.Items.Add(ToolTipSeparatorItem37)
        SuperToolTip37.Items.Add(ToolTipItem37)
        EditorButtonImageOptions38.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions38.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem38.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem38.Text = "Exportar a Excel"
        ToolTipItem38.Text = "Exporta la Rejilla a Excel"
        SuperToolTip38.Items.Add(ToolTipTitleItem38)
        SuperToolTip38.Items.Add(ToolTipSeparatorItem38)
        SuperToolTip38.Items.Add(ToolTipItem38)
        EditorButtonImageOptions39.ImageUri.Uri = "Save"
        EditorButtonImageOptions39.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem39.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage25"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem39.Text = "Guardar Rejilla"
        ToolTipItem39.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip39.Items.Add(ToolTipTitleItem39)
        SuperToolTip39.Items.Add(ToolTipSeparatorItem39)
        SuperToolTip39.Items.Add(ToolTipItem39)
        EditorButtonImageOptions40.SvgImage = CType(resources.GetObject("EditorButtonImageOptions40.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions40.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem40.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage26"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem40.Text = "Reiniciar Rejilla" & vbCrLf
        ToolTipItem40.Text = "Reinicia la Posición de las Columnas y " & vbCrLf & "el Ancho de las mismas a su estado Original"
        SuperToolTip40.Items.Add(ToolTipTitleItem40)
        SuperToolTip40.Items.Add(ToolTipSeparatorItem40)
        SuperToolTip40.Items.Add(ToolTipItem40)
        EditorButtonImageOptions41.SvgImage = CType(resources.GetObject("EditorButtonImageOptions41.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions41.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem41.Text = "Agrupar Celdas"
        ToolTipItem41.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage27"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem41.Text = "Combina las Celdas de igual Valor"
        SuperToolTip41.Items.Add(ToolTipTitleItem41)
        SuperToolTip41.Items.Add(ToolTipSeparatorItem41)
        SuperToolTip41.Items.Add(ToolTipItem41)
        EditorButtonImageOptions42.Image = CType(resources.GetObject("EditorButtonImageOptions42.Image"), System.Drawing.Image)
        ToolTipTitleItem42.Text = "Quitar Filtros"
        ToolTipItem42.ImageOptions.Image = CType(resources.GetObject("resource.Image6"), System.Drawing.Image)
        ToolTipItem42.Text = "Elimina Todos los filtros de " & vbCrLf & "Todas las columnas"
        SuperToolTip42.Items.Add(ToolTipTitleItem42)
        SuperToolTip42.Items.Add(ToolTipSeparatorItem42)
        SuperToolTip42.Items.Add(ToolTipItem42)
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions37, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject145, SerializableAppearanceObject146, SerializableAppearanceObject147, SerializableAppearanceObject148, "", Nothing, SuperToolTip37, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions38, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject149, SerializableAppearanceObject150, SerializableAppearanceObject151, SerializableAppearanceObject152, "", Nothing, SuperToolTip38, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions39, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject153, SerializableAppearanceObject154, SerializableAppearanceObject155, SerializableAppearanceObject156, "", Nothing, SuperToolTip39, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions40, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject157, SerializableAppearanceObject158, SerializableAppearanceObject159, SerializableAppearanceObject160, "", Nothing, SuperToolTip40, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions41, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject161, SerializableAppearanceObject162, SerializableAppearanceObject163, SerializableAppearanceObject164, "", Nothing, SuperToolTip41, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions42, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject165, SerializableAppearanceObject166, SerializableAppearanceObject167, SerializableAppearanceObject168, "", Nothing, SuperToolTip42, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.SearchControl1.Properties.Client = Me.grdNominaPagos
        Me.SearchControl1.Properties.FindDelay = 100
        Me.SearchControl1.Properties.NullValuePrompt = "Buscar..."
        Me.SearchControl1.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.SearchControl1.Properties.ShowSearchButton = False
        Me.SearchControl1.Size = New System.Drawing.Size(260, 26)
        Me.SearchControl1.TabIndex = 2243
        '
        'LabelControl50
        '
        Me.LabelControl50.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl50.Appearance.Options.UseFont = True
        Me.LabelControl50.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl50.Location = New System.Drawing.Point(32, 11)
        Me.LabelControl50.Name = "LabelControl50"
        Me.LabelControl50.Size = New System.Drawing.Size(213, 21)
        Me.LabelControl50.TabIndex = 2244
        Me.LabelControl50.Text = "CONTROL PAGOS NÓMINAS"
        '
        'NavigationPage12
        '
        Me.NavigationPage12.Caption = "NavigationPage12"
        Me.NavigationPage12.Controls.Add(Me.grdLlamamientos)
        Me.NavigationPage12.Controls.Add(Me.PanelControl9)
        Me.NavigationPage12.Name = "NavigationPage12"
        Me.NavigationPage12.Size = New System.Drawing.Size(1762, 571)
        '
        'grdLlamamientos
        '
        Me.grdLlamamientos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdLlamamientos.Location = New System.Drawing.Point(0, 70)
        Me.grdLlamamientos.MainView = Me.grdLlamamientosView
        Me.grdLlamamientos.Name = "grdLlamamientos"
        Me.grdLlamamientos.Size = New System.Drawing.Size(1762, 501)
        Me.grdLlamamientos.TabIndex = 1723
        Me.grdLlamamientos.UseEmbeddedNavigator = True
        Me.grdLlamamientos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdLlamamientosView})
        '
        'grdLlamamientosView
        '
        Me.grdLlamamientosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdLlamamientosBand})
        Me.grdLlamamientosView.GridControl = Me.grdLlamamientos
        Me.grdLlamamientosView.Name = "grdLlamamientosView"
        Me.grdLlamamientosView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdLlamamientosView.OptionsFind.FindDelay = 100
        Me.grdLlamamientosView.OptionsView.ShowGroupPanel = False
        '
        'grdLlamamientosBand
        '
        Me.grdLlamamientosBand.Name = "grdLlamamientosBand"
        Me.grdLlamamientosBand.VisibleIndex = 0
        '
        'PanelControl9
        '
        Me.PanelControl9.Controls.Add(Me.SearchControl2)
        Me.PanelControl9.Controls.Add(Me.LabelControl39)
        Me.PanelControl9.Controls.Add(Me.lblInstrucciones)
        Me.PanelControl9.Controls.Add(Me.cmdAdjuntarLlamamiento)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl9.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(1762, 70)
        Me.PanelControl9.TabIndex = 2252
        '
        'SearchControl2
        '
        Me.SearchControl2.Client = Me.grdLlamamientos
        Me.SearchControl2.Location = New System.Drawing.Point(32, 38)
        Me.SearchControl2.Name = "SearchControl2"
        Me.SearchControl2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SearchControl2.Properties.Appearance.Options.UseFont = True
        Me.SearchControl2.Properties.AutoHeight = False
        EditorButtonImageOptions43.SvgImage = CType(resources.GetObject("EditorButtonImageOptions43.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions43.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem43.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage28"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem43.Text = "Activar Filtros"
        ToolTipItem43.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip43.Items.Add(ToolTipTitleItem43)
        SuperToolTip43.Items.Add(ToolTipSeparatorItem43)
        SuperToolTip43.Items.Add(ToolTipItem43)
        EditorButtonImageOptions44.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions44.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem44.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem44.Text = "Exportar a Excel"
        ToolTipItem44.Text = "Exporta la Rejilla a Excel"
        SuperToolTip44.Items.Add(ToolTipTitleItem44)
        SuperToolTip44.Items.Add(ToolTipSeparatorItem44)
        SuperToolTip44.Items.Add(ToolTipItem44)
        EditorButtonImageOptions45.ImageUri.Uri = "Save"
        EditorButtonImageOptions45.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem45.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage29"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem45.Text = "Guardar Rejilla"
        ToolTipItem45.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip45.Items.Add(ToolTipTitleItem45)
        SuperToolTip45.Items.Add(ToolTipSeparatorItem45)
        SuperToolTip45.Items.Add(ToolTipItem45)
        EditorButtonImageOptions46.SvgImage = CType(resources.GetObject("EditorButtonImageOptions46.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions46.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem46.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage30"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem46.Text = "Reiniciar Rejilla" & vbCrLf
        ToolTipItem46.Text = "Reinicia la Posición de las Columnas y " & vbCrLf & "el Ancho de las mismas a su estado Original"
        SuperToolTip46.Items.Add(ToolTipTitleItem46)
        SuperToolTip46.Items.Add(ToolTipSeparatorItem46)
        SuperToolTip46.Items.Add(ToolTipItem46)
        EditorButtonImageOptions47.SvgImage = CType(resources.GetObject("EditorButtonImageOptions47.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions47.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem47.Text = "Agrupar Celdas"
        ToolTipItem47.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage31"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem47.Text = "Combina las Celdas de igual Valor"
        SuperToolTip47.Items.Add(ToolTipTitleItem47)
        SuperToolTip47.Items.Add(ToolTipSeparatorItem47)
        SuperToolTip47.Items.Add(ToolTipItem47)
        EditorButtonImageOptions48.Image = CType(resources.GetObject("EditorButtonImageOptions48.Image"), System.Drawing.Image)
        ToolTipTitleItem48.Text = "Quitar Filtros"
        ToolTipItem48.ImageOptions.Image = CType(resources.GetObject("resource.Image7"), System.Drawing.Image)
        ToolTipItem48.Text = "Elimina Todos los filtros de " & vbCrLf & "Todas las columnas"
        SuperToolTip48.Items.Add(ToolTipTitleItem48)
        SuperToolTip48.Items.Add(ToolTipSeparatorItem48)
        SuperToolTip48.Items.Add(ToolTipItem48)
        Me.SearchControl2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions43, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject169, SerializableAppearanceObject170, SerializableAppearanceObject171, SerializableAppearanceObject172, "", Nothing, SuperToolTip43, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions44, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject173, SerializableAppearanceObject174, SerializableAppearanceObject175, SerializableAppearanceObject176, "", Nothing, SuperToolTip44, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions45, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject177, SerializableAppearanceObject178, SerializableAppearanceObject179, SerializableAppearanceObject180, "", Nothing, SuperToolTip45, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions46, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject181, SerializableAppearanceObject182, SerializableAppearanceObject183, SerializableAppearanceObject184, "", Nothing, SuperToolTip46, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions47, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject185, SerializableAppearanceObject186, SerializableAppearanceObject187, SerializableAppearanceObject188, "", Nothing, SuperToolTip47, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions48, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject189, SerializableAppearanceObject190, SerializableAppearanceObject191, SerializableAppearanceObject192, "", Nothing, SuperToolTip48, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.SearchControl2.Properties.Client = Me.grdLlamamientos
        Me.SearchControl2.Properties.FindDelay = 100
        Me.SearchControl2.Properties.NullValuePrompt = "Buscar..."
        Me.SearchControl2.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.SearchControl2.Properties.ShowSearchButton = False
        Me.SearchControl2.Size = New System.Drawing.Size(260, 26)
        Me.SearchControl2.TabIndex = 2243
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl39.Location = New System.Drawing.Point(32, 11)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(125, 21)
        Me.LabelControl39.TabIndex = 2244
        Me.LabelControl39.Text = "LLAMAMIENTOS"
        '
        'lblInstrucciones
        '
        Me.lblInstrucciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstrucciones.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInstrucciones.Appearance.Options.UseFont = True
        Me.lblInstrucciones.Appearance.Options.UseForeColor = True
        Me.lblInstrucciones.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInstrucciones.Location = New System.Drawing.Point(529, 41)
        Me.lblInstrucciones.Name = "lblInstrucciones"
        Me.lblInstrucciones.Size = New System.Drawing.Size(993, 20)
        Me.lblInstrucciones.TabIndex = 1725
        Me.lblInstrucciones.Text = "* Seleccione un Registro y Pulse el Botón 'Adjuntar PDF' ó Pulse la Tecla SUPR  para Eliminar el PDF Adjuntado. Haga Doble Click sobre un Registro para Visualizar el Archivo PDF."
        '
        'cmdAdjuntarLlamamiento
        '
        Me.cmdAdjuntarLlamamiento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdjuntarLlamamiento.Appearance.Options.UseFont = True
        Me.cmdAdjuntarLlamamiento.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAdjuntarLlamamiento.ImageOptions.SvgImage = CType(resources.GetObject("cmdAdjuntarLlamamiento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAdjuntarLlamamiento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAdjuntarLlamamiento.Location = New System.Drawing.Point(331, 39)
        Me.cmdAdjuntarLlamamiento.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdAdjuntarLlamamiento.Name = "cmdAdjuntarLlamamiento"
        Me.cmdAdjuntarLlamamiento.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdAdjuntarLlamamiento.Size = New System.Drawing.Size(110, 25)
        Me.cmdAdjuntarLlamamiento.TabIndex = 1724
        Me.cmdAdjuntarLlamamiento.Text = "Adjuntar PDF"
        '
        'NavigationPage13
        '
        Me.NavigationPage13.Caption = "NavigationPage13"
        Me.NavigationPage13.Controls.Add(Me.grdCitas)
        Me.NavigationPage13.Controls.Add(Me.PanelControl10)
        Me.NavigationPage13.Name = "NavigationPage13"
        Me.NavigationPage13.Size = New System.Drawing.Size(1762, 571)
        '
        'grdCitas
        '
        Me.grdCitas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCitas.Location = New System.Drawing.Point(0, 70)
        Me.grdCitas.MainView = Me.grdCitasView
        Me.grdCitas.Name = "grdCitas"
        Me.grdCitas.Size = New System.Drawing.Size(1762, 501)
        Me.grdCitas.TabIndex = 2254
        Me.grdCitas.UseEmbeddedNavigator = True
        Me.grdCitas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdCitasView})
        '
        'grdCitasView
        '
        Me.grdCitasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdCitasBand})
        Me.grdCitasView.GridControl = Me.grdCitas
        Me.grdCitasView.Name = "grdCitasView"
        Me.grdCitasView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdCitasView.OptionsFind.FindDelay = 100
        Me.grdCitasView.OptionsView.ShowGroupPanel = False
        '
        'grdCitasBand
        '
        Me.grdCitasBand.Name = "grdCitasBand"
        Me.grdCitasBand.VisibleIndex = 0
        '
        'PanelControl10
        '
        Me.PanelControl10.Controls.Add(Me.cmdNuevaCita)
        Me.PanelControl10.Controls.Add(Me.scCitas)
        Me.PanelControl10.Controls.Add(Me.LabelControl62)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl10.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1762, 70)
        Me.PanelControl10.TabIndex = 2253
        '
        'cmdNuevaCita
        '
        Me.cmdNuevaCita.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuevaCita.Appearance.Options.UseFont = True
        Me.cmdNuevaCita.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdNuevaCita.ImageOptions.SvgImage = CType(resources.GetObject("cmdNuevaCita.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdNuevaCita.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdNuevaCita.Location = New System.Drawing.Point(320, 38)
        Me.cmdNuevaCita.Name = "cmdNuevaCita"
        Me.cmdNuevaCita.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdNuevaCita.Size = New System.Drawing.Size(94, 26)
        Me.cmdNuevaCita.TabIndex = 2245
        Me.cmdNuevaCita.Text = "Nueva Cita"
        '
        'scCitas
        '
        Me.scCitas.Client = Me.grdCitas
        Me.scCitas.Location = New System.Drawing.Point(32, 38)
        Me.scCitas.Name = "scCitas"
        Me.scCitas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scCitas.Properties.Appearance.Options.UseFont = True
        Me.scCitas.Properties.AutoHeight = False
        EditorButtonImageOptions49.SvgImage = CType(resources.GetObject("EditorButtonImageOptions49.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions49.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem49.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage32"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem49.Text = "Activar Filtros"
        ToolTipItem49.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip49.Items.Add(ToolTipTitleItem49)
        SuperToolTip49.Items.Add(ToolTipSeparatorItem49)
        SuperToolTip49.Items.Add(ToolTipItem49)
        EditorButtonImageOptions50.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions50.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem50.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem50.Text = "Exportar a Excel"
        ToolTipItem50.Text = "Exporta la Rejilla a Excel"
        SuperToolTip50.Items.Add(ToolTipTitleItem50)
        SuperToolTip50.Items.Add(ToolTipSeparatorItem50)
        SuperToolTip50.Items.Add(ToolTipItem50)
        EditorButtonImageOptions51.ImageUri.Uri = "Save"
        EditorButtonImageOptions51.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem51.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage33"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem51.Text = "Guardar Rejilla"
        ToolTipItem51.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip51.Items.Add(ToolTipTitleItem51)
        SuperToolTip51.Items.Add(ToolTipSeparatorItem51)
        SuperToolTip51.Items.Add(ToolTipItem51)
        EditorButtonImageOptions52.SvgImage = CType(resources.GetObject("EditorButtonImageOptions52.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions52.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem52.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage34"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem52.Text = "Reiniciar Rejilla" & vbCrLf
        ToolTipItem52.Text = "Reinicia la Posición de las Columnas y " & vbCrLf & "el Ancho de las mismas a su estado Original"
        SuperToolTip52.Items.Add(ToolTipTitleItem52)
        SuperToolTip52.Items.Add(ToolTipSeparatorItem52)
        SuperToolTip52.Items.Add(ToolTipItem52)
        EditorButtonImageOptions53.SvgImage = CType(resources.GetObject("EditorButtonImageOptions53.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions53.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem53.Text = "Agrupar Celdas"
        ToolTipItem53.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage35"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem53.Text = "Combina las Celdas de igual Valor"
        SuperToolTip53.Items.Add(ToolTipTitleItem53)
        SuperToolTip53.Items.Add(ToolTipSeparatorItem53)
        SuperToolTip53.Items.Add(ToolTipItem53)
        EditorButtonImageOptions54.Image = CType(resources.GetObject("EditorButtonImageOptions54.Image"), System.Drawing.Image)
        ToolTipTitleItem54.Text = "Quitar Filtros"
        ToolTipItem54.ImageOptions.Image = CType(resources.GetObject("resource.Image8"), System.Drawing.Image)
        ToolTipItem54.Text = "Elimina Todos los filtros de " & vbCrLf & "Todas las columnas"
        SuperToolTip54.Items.Add(ToolTipTitleItem54)
        SuperToolTip54.Items.Add(ToolTipSeparatorItem54)
        SuperToolTip54.Items.Add(ToolTipItem54)
        Me.scCitas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions49, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject193, SerializableAppearanceObject194, SerializableAppearanceObject195, SerializableAppearanceObject196, "", Nothing, SuperToolTip49, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions50, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject197, SerializableAppearanceObject198, SerializableAppearanceObject199, SerializableAppearanceObject200, "", Nothing, SuperToolTip50, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions51, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject201, SerializableAppearanceObject202, SerializableAppearanceObject203, SerializableAppearanceObject204, "", Nothing, SuperToolTip51, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions52, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject205, SerializableAppearanceObject206, SerializableAppearanceObject207, SerializableAppearanceObject208, "", Nothing, SuperToolTip52, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions53, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject209, SerializableAppearanceObject210, SerializableAppearanceObject211, SerializableAppearanceObject212, "", Nothing, SuperToolTip53, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions54, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject213, SerializableAppearanceObject214, SerializableAppearanceObject215, SerializableAppearanceObject216, "", Nothing, SuperToolTip54, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scCitas.Properties.Client = Me.grdCitas
        Me.scCitas.Properties.FindDelay = 100
        Me.scCitas.Properties.NullValuePrompt = "Buscar..."
        Me.scCitas.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scCitas.Properties.ShowSearchButton = False
        Me.scCitas.Size = New System.Drawing.Size(260, 26)
        Me.scCitas.TabIndex = 2243
    End Sub
End Class
