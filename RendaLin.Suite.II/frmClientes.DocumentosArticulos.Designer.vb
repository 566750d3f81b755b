Partial Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientes))
        Dim EditorButtonImageOptions19 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem13 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions20 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem14 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions21 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem15 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions22 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem16 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions23 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject53 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject54 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem17 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions24 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject55 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject56 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject57 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject58 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem18 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        '
        'txtInfoBanco
        '
        Me.txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInfoBanco.Properties.Appearance.Options.UseFont = True
        Me.txtInfoBanco.Properties.AutoHeight = False
        Me.txtInfoBanco.Properties.ReadOnly = True
        Me.txtInfoBanco.Size = New System.Drawing.Size(451, 23)
        Me.txtInfoBanco.TabIndex = 1383
        Me.txtInfoBanco.Tag = ""
        '
        'slueSeriePed
        '
        Me.slueSeriePed.EditValue = ""
        Me.slueSeriePed.EnterMoveNextControl = True
        Me.slueSeriePed.Location = New System.Drawing.Point(1454, 78)
        Me.slueSeriePed.Name = "slueSeriePed"
        Me.slueSeriePed.Properties.AccessibleName = "TEXTO"
        Me.slueSeriePed.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSeriePed.Properties.Appearance.Options.UseFont = True
        Me.slueSeriePed.Properties.AutoHeight = False
        Me.slueSeriePed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueSeriePed.Properties.NullText = ""
        Me.slueSeriePed.Properties.PopupView = Me.slueViewSeriePed
        Me.slueSeriePed.Size = New System.Drawing.Size(33, 23)
        Me.slueSeriePed.TabIndex = 56
        Me.slueSeriePed.Tag = "strSeriePed"
        Me.slueSeriePed.ToolTipTitle = "Serie por Defecto Pedido"
        '
        'slueViewSeriePed
        '
        Me.slueViewSeriePed.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePed.Name = "slueViewSeriePed"
        Me.slueViewSeriePed.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePed.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePed.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoOR
        '
        Me.slueFormatoOR.EditValue = ""
        Me.slueFormatoOR.EnterMoveNextControl = True
        Me.slueFormatoOR.Location = New System.Drawing.Point(1224, 150)
        Me.slueFormatoOR.Name = "slueFormatoOR"
        Me.slueFormatoOR.Properties.AccessibleName = "TEXTO"
        Me.slueFormatoOR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormatoOR.Properties.Appearance.Options.UseFont = True
        Me.slueFormatoOR.Properties.AutoHeight = False
        Me.slueFormatoOR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueFormatoOR.Properties.NullText = ""
        Me.slueFormatoOR.Properties.PopupView = Me.slueViewFormatoOR
        Me.slueFormatoOR.Size = New System.Drawing.Size(230, 23)
        Me.slueFormatoOR.TabIndex = 63
        Me.slueFormatoOR.Tag = "strFormatoOR"
        Me.slueFormatoOR.ToolTipTitle = "Formato Orden de Reparación"
        '
        'slueViewFormatoOR
        '
        Me.slueViewFormatoOR.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoOR.Name = "slueViewFormatoOR"
        Me.slueViewFormatoOR.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoOR.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoOR.OptionsView.ShowGroupPanel = False
        '
        'txtCodPos
        '
        Me.txtCodPos.EditValue = ""
        Me.txtCodPos.EnterMoveNextControl = True
        Me.txtCodPos.Location = New System.Drawing.Point(129, 78)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPos.Properties.Appearance.Options.UseFont = True
        Me.txtCodPos.Properties.AutoHeight = False
        Me.txtCodPos.Size = New System.Drawing.Size(65, 23)
        Me.txtCodPos.TabIndex = 7
        Me.txtCodPos.Tag = "strCodPos"
        Me.txtCodPos.ToolTipTitle = "Código Postal"
        '
        'txtProvincia
        '
        Me.txtProvincia.EditValue = ""
        Me.txtProvincia.EnterMoveNextControl = True
        Me.txtProvincia.Location = New System.Drawing.Point(129, 102)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Properties.Appearance.Options.UseFont = True
        Me.txtProvincia.Properties.AutoHeight = False
        Me.txtProvincia.Size = New System.Drawing.Size(308, 23)
        Me.txtProvincia.TabIndex = 9
        Me.txtProvincia.Tag = "strProvinc"
        Me.txtProvincia.ToolTipTitle = "Provincia"
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl37.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl37.Location = New System.Drawing.Point(1143, 154)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl37.TabIndex = 454
        Me.LabelControl37.Text = "O. R."
        '
        'slueSerieAlb
        '
        Me.slueSerieAlb.EditValue = ""
        Me.slueSerieAlb.EnterMoveNextControl = True
        Me.slueSerieAlb.Location = New System.Drawing.Point(1454, 102)
        Me.slueSerieAlb.Name = "slueSerieAlb"
        Me.slueSerieAlb.Properties.AccessibleName = "TEXTO"
        Me.slueSerieAlb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerieAlb.Properties.Appearance.Options.UseFont = True
        Me.slueSerieAlb.Properties.AutoHeight = False
        Me.slueSerieAlb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueSerieAlb.Properties.NullText = ""
        Me.slueSerieAlb.Properties.PopupView = Me.slueViewSerieAlb
        Me.slueSerieAlb.Size = New System.Drawing.Size(33, 23)
        Me.slueSerieAlb.TabIndex = 58
        Me.slueSerieAlb.Tag = "strSerieAlb"
        Me.slueSerieAlb.ToolTipTitle = "Serie por Defecto Albarán"
        '
        'slueViewSerieAlb
        '
        Me.slueViewSerieAlb.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieAlb.Name = "slueViewSerieAlb"
        Me.slueViewSerieAlb.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieAlb.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieAlb.OptionsView.ShowGroupPanel = False
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.Location = New System.Drawing.Point(23, 82)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl3.TabIndex = 366
        Me.LabelControl3.Text = "Código Postal"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.EditValue = ""
        Me.txtPoblacion.EnterMoveNextControl = True
        Me.txtPoblacion.Location = New System.Drawing.Point(257, 78)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Size = New System.Drawing.Size(344, 23)
        Me.txtPoblacion.TabIndex = 8
        Me.txtPoblacion.Tag = "strPoblaci"
        Me.txtPoblacion.ToolTipTitle = "Población"
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl41.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl41.Location = New System.Drawing.Point(1143, 82)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl41.TabIndex = 450
        Me.LabelControl41.Text = "Pedido"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl27.Appearance.Options.UseBackColor = True
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl27.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl27.Location = New System.Drawing.Point(0, 775)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(1752, 20)
        Me.LabelControl27.TabIndex = 1750
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl29.Appearance.Options.UseBackColor = True
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl29.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl29.Location = New System.Drawing.Point(1752, 0)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(20, 795)
        Me.LabelControl29.TabIndex = 1749
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.CtlDocumentosII1)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1772, 795)
        '
        'CtlDocumentosII1
        '
        Me.CtlDocumentosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDocumentosII1.Location = New System.Drawing.Point(0, 0)
        Me.CtlDocumentosII1.Name = "CtlDocumentosII1"
        Me.CtlDocumentosII1.Size = New System.Drawing.Size(1772, 795)
        Me.CtlDocumentosII1.TabIndex = 0
        '
        'NavigationPage4
        '
        Me.NavigationPage4.Caption = "NavigationPage4"
        Me.NavigationPage4.Controls.Add(Me.CtlVencimientosII1)
        Me.NavigationPage4.Name = "NavigationPage4"
        Me.NavigationPage4.Size = New System.Drawing.Size(1772, 795)
        '
        'CtlVencimientosII1
        '
        Me.CtlVencimientosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVencimientosII1.Location = New System.Drawing.Point(0, 0)
        Me.CtlVencimientosII1.Name = "CtlVencimientosII1"
        Me.CtlVencimientosII1.Size = New System.Drawing.Size(1772, 795)
        Me.CtlVencimientosII1.TabIndex = 0
        '
        'NavigationPage3
        '
        Me.NavigationPage3.Caption = "NavigationPage3"
        Me.NavigationPage3.Controls.Add(Me.CtlMovimientos1)
        Me.NavigationPage3.Name = "NavigationPage3"
        Me.NavigationPage3.Size = New System.Drawing.Size(1772, 795)
        '
        'CtlMovimientos1
        '
        Me.CtlMovimientos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlMovimientos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlMovimientos1.Name = "CtlMovimientos1"
        Me.CtlMovimientos1.Size = New System.Drawing.Size(1772, 795)
        Me.CtlMovimientos1.TabIndex = 0
        '
        'NavigationPage5
        '
        Me.NavigationPage5.Caption = "NavigationPage5"
        Me.NavigationPage5.Controls.Add(Me.GridArti)
        Me.NavigationPage5.Controls.Add(Me.PanelControl10)
        Me.NavigationPage5.Controls.Add(Me.PanelControl9)
        Me.NavigationPage5.Name = "NavigationPage5"
        Me.NavigationPage5.Size = New System.Drawing.Size(1772, 795)
        '
        'GridArti
        '
        Me.GridArti.AccessibleDescription = "NOBLOQUEAR"
        Me.GridArti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridArti.Location = New System.Drawing.Point(0, 126)
        Me.GridArti.MainView = Me.GridArtiView
        Me.GridArti.Name = "GridArti"
        Me.GridArti.Size = New System.Drawing.Size(1772, 633)
        Me.GridArti.TabIndex = 1713
        Me.GridArti.UseEmbeddedNavigator = True
        Me.GridArti.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridArtiView})
        '
        'GridArtiView
        '
        Me.GridArtiView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.GridArtiView.Appearance.Preview.Image = CType(resources.GetObject("GridArtiView.Appearance.Preview.Image"), System.Drawing.Image)
        Me.GridArtiView.Appearance.Preview.Options.UseImage = True
        Me.GridArtiView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridArtiBand})
        Me.GridArtiView.GridControl = Me.GridArti
        Me.GridArtiView.Name = "GridArtiView"
        Me.GridArtiView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.GridArtiView.OptionsFind.FindDelay = 100
        Me.GridArtiView.OptionsView.ShowGroupPanel = False
        '
        'GridArtiBand
        '
        Me.GridArtiBand.Name = "GridArtiBand"
        Me.GridArtiBand.VisibleIndex = 0
        '
        'PanelControl10
        '
        Me.PanelControl10.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl10.Appearance.Options.UseBackColor = True
        Me.PanelControl10.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl10.Controls.Add(Me.LabelControl79)
        Me.PanelControl10.Controls.Add(Me.LabelControl78)
        Me.PanelControl10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl10.Location = New System.Drawing.Point(0, 759)
        Me.PanelControl10.Name = "PanelControl10"
        Me.PanelControl10.Size = New System.Drawing.Size(1772, 36)
        Me.PanelControl10.TabIndex = 1714
        '
        'LabelControl79
        '
        Me.LabelControl79.Appearance.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LabelControl79.Appearance.Options.UseFont = True
        Me.LabelControl79.Appearance.Options.UseForeColor = True
        Me.LabelControl79.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl79.Location = New System.Drawing.Point(97, 17)
        Me.LabelControl79.Name = "LabelControl79"
        Me.LabelControl79.Size = New System.Drawing.Size(127, 13)
        Me.LabelControl79.TabIndex = 1717
        Me.LabelControl79.Text = "ARTÍCULOS ALQUILADOS"
        '
        'LabelControl78
        '
        Me.LabelControl78.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl78.Appearance.Options.UseFont = True
        Me.LabelControl78.Appearance.Options.UseForeColor = True
        Me.LabelControl78.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl78.Location = New System.Drawing.Point(34, 17)
        Me.LabelControl78.Name = "LabelControl78"
        Me.LabelControl78.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl78.TabIndex = 1716
        Me.LabelControl78.Text = "FIANZAS"
        '
        'PanelControl9
        '
        Me.PanelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl9.Appearance.Options.UseBackColor = True
        Me.PanelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl9.Controls.Add(Me.lblInfoDoc)
        Me.PanelControl9.Controls.Add(Me.cmdAceptarArti)
        Me.PanelControl9.Controls.Add(Me.cmdCancelarArti)
        Me.PanelControl9.Controls.Add(Me.scBuscarArti)
        Me.PanelControl9.Controls.Add(Me.txtCant_Arti)
        Me.PanelControl9.Controls.Add(Me.LabelControl75)
        Me.PanelControl9.Controls.Add(Me.LabelControl77)
        Me.PanelControl9.Controls.Add(Me.txtPrecio_Arti)
        Me.PanelControl9.Controls.Add(Me.LabelControl32)
        Me.PanelControl9.Controls.Add(Me.txtNotas_Arti)
        Me.PanelControl9.Controls.Add(Me.txtDescripcion_Arti)
        Me.PanelControl9.Controls.Add(Me.LabelControl53)
        Me.PanelControl9.Controls.Add(Me.LabelControl74)
        Me.PanelControl9.Controls.Add(Me.slueRef_Arti)
        Me.PanelControl9.Controls.Add(Me.LabelControl76)
        Me.PanelControl9.Controls.Add(Me.slueAlmacen_Arti)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl9.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(1772, 126)
        Me.PanelControl9.TabIndex = 1712
        '
        'lblInfoDoc
        '
        Me.lblInfoDoc.Appearance.BackColor = System.Drawing.Color.White
        Me.lblInfoDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoDoc.Appearance.Options.UseBackColor = True
        Me.lblInfoDoc.Appearance.Options.UseFont = True
        Me.lblInfoDoc.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoDoc.Location = New System.Drawing.Point(15, 6)
        Me.lblInfoDoc.Name = "lblInfoDoc"
        Me.lblInfoDoc.Size = New System.Drawing.Size(396, 66)
        Me.lblInfoDoc.TabIndex = 2285
        Me.lblInfoDoc.Text = "ARTÍCULOS FACTURACION MENSUAL"
        '
        'cmdAceptarArti
        '
        Me.cmdAceptarArti.AccessibleDescription = ""
        Me.cmdAceptarArti.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdAceptarArti.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarArti.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarArti.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarArti.Location = New System.Drawing.Point(1639, 90)
        Me.cmdAceptarArti.Name = "cmdAceptarArti"
        Me.cmdAceptarArti.Size = New System.Drawing.Size(25, 25)
        Me.cmdAceptarArti.TabIndex = 2284
        '
        'cmdCancelarArti
        '
        Me.cmdCancelarArti.AccessibleDescription = "NOBLOQUEAR"
        Me.cmdCancelarArti.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdCancelarArti.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelarArti.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelarArti.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelarArti.Location = New System.Drawing.Point(1670, 90)
        Me.cmdCancelarArti.Name = "cmdCancelarArti"
        Me.cmdCancelarArti.Size = New System.Drawing.Size(25, 25)
        Me.cmdCancelarArti.TabIndex = 2283
        '
        'scBuscarArti
        '
        Me.scBuscarArti.Client = Me.GridArti
        Me.scBuscarArti.Location = New System.Drawing.Point(15, 93)
        Me.scBuscarArti.Name = "scBuscarArti"
        Me.scBuscarArti.Properties.AutoHeight = False
        EditorButtonImageOptions19.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions19.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem13.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem13.Text = "Activar Filtros"
        ToolTipItem13.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipSeparatorItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        EditorButtonImageOptions20.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions20.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem14.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem14.Text = "Exportar a Excel"
        ToolTipItem14.Text = "Exporta la Rejilla a Excel"
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipSeparatorItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        EditorButtonImageOptions21.ImageUri.Uri = "Save"
        EditorButtonImageOptions21.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem15.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem15.Text = "Guardar Rejilla"
        ToolTipItem15.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipSeparatorItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        EditorButtonImageOptions22.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions22.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem16.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem16.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem16.Text = "Reinicia la Posición de las Columnas y " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "el Ancho de las mismas a su estado Origina" &
            "l"
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipSeparatorItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        EditorButtonImageOptions23.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions23.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem17.Text = "Agrupar Celdas"
        ToolTipItem17.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem17.Text = "Combina las Celdas de igual Valor"
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipSeparatorItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        EditorButtonImageOptions24.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        ToolTipTitleItem18.Text = "Quitar Filtros"
        ToolTipItem18.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem18.Text = "Elimina Todos los filtros de " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Todas las columnas"
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipSeparatorItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.scBuscarArti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions19, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject35, SerializableAppearanceObject36, SerializableAppearanceObject37, SerializableAppearanceObject38, "", Nothing, SuperToolTip13, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions20, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject39, SerializableAppearanceObject40, SerializableAppearanceObject41, SerializableAppearanceObject42, "", Nothing, SuperToolTip14, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions21, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject43, SerializableAppearanceObject44, SerializableAppearanceObject45, SerializableAppearanceObject46, "", Nothing, SuperToolTip15, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions22, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject47, SerializableAppearanceObject48, SerializableAppearanceObject49, SerializableAppearanceObject50, "", Nothing, SuperToolTip16, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions23, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject51, SerializableAppearanceObject52, SerializableAppearanceObject53, SerializableAppearanceObject54, "", Nothing, SuperToolTip17, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions24, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject55, SerializableAppearanceObject56, SerializableAppearanceObject57, SerializableAppearanceObject58, "", Nothing, SuperToolTip18, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscarArti.Properties.Client = Me.GridArti
        Me.scBuscarArti.Properties.FindDelay = 100
        Me.scBuscarArti.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscarArti.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscarArti.Properties.ShowSearchButton = False
        Me.scBuscarArti.Size = New System.Drawing.Size(260, 24)
        Me.scBuscarArti.TabIndex = 2281
        '
        'txtCant_Arti
        '
        Me.txtCant_Arti.EditValue = "1"
        Me.txtCant_Arti.EnterMoveNextControl = True
        Me.txtCant_Arti.Location = New System.Drawing.Point(914, 95)
        Me.txtCant_Arti.Name = "txtCant_Arti"
        Me.txtCant_Arti.Properties.AccessibleName = "Entero"
        Me.txtCant_Arti.Properties.AutoHeight = False
        Me.txtCant_Arti.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtCant_Arti.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCant_Arti.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCant_Arti.Properties.MaskSettings.Set("mask", "d")
        Me.txtCant_Arti.Size = New System.Drawing.Size(47, 20)
        Me.txtCant_Arti.TabIndex = 212
        Me.txtCant_Arti.Tag = ""
        Me.txtCant_Arti.ToolTipTitle = "Código"
        '
        'LabelControl75
        '
        Me.LabelControl75.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl75.Appearance.Options.UseBackColor = True
        Me.LabelControl75.Appearance.Options.UseFont = True
        Me.LabelControl75.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl75.Location = New System.Drawing.Point(914, 77)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl75.TabIndex = 1721
        Me.LabelControl75.Text = "Cantidad"
        '
        'LabelControl77
        '
        Me.LabelControl77.Appearance.Options.UseFont = True
        Me.LabelControl77.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl77.Location = New System.Drawing.Point(967, 77)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl77.TabIndex = 1716
        Me.LabelControl77.Text = "Precio"
        '
        'txtPrecio_Arti
        '
        Me.txtPrecio_Arti.EditValue = ""
        Me.txtPrecio_Arti.EnterMoveNextControl = True
        Me.txtPrecio_Arti.Location = New System.Drawing.Point(967, 95)
        Me.txtPrecio_Arti.Name = "txtPrecio_Arti"
        Me.txtPrecio_Arti.Properties.AccessibleName = "Importe"
        Me.txtPrecio_Arti.Properties.AutoHeight = False
        Me.txtPrecio_Arti.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtPrecio_Arti.Properties.Mask.BeepOnError = True
        Me.txtPrecio_Arti.Properties.MaskSettings.Set("mask", "c")
        Me.txtPrecio_Arti.Properties.ValidateOnEnterKey = True
        Me.txtPrecio_Arti.Size = New System.Drawing.Size(62, 20)
        Me.txtPrecio_Arti.TabIndex = 209
        Me.txtPrecio_Arti.Tag = ""
        Me.txtPrecio_Arti.ToolTipTitle = "Portes"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl32.Location = New System.Drawing.Point(1035, 77)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl32.TabIndex = 1545
        Me.LabelControl32.Text = "Notas"
        '
        'txtNotas_Arti
        '
        Me.txtNotas_Arti.Location = New System.Drawing.Point(1035, 95)
        Me.txtNotas_Arti.Name = "txtNotas_Arti"
        Me.txtNotas_Arti.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtNotas_Arti.Size = New System.Drawing.Size(599, 20)
        Me.txtNotas_Arti.TabIndex = 210
        Me.txtNotas_Arti.Tag = ""
        '
        'txtDescripcion_Arti
        '
        Me.txtDescripcion_Arti.EditValue = ""
        Me.txtDescripcion_Arti.Enabled = False
        Me.txtDescripcion_Arti.EnterMoveNextControl = True
        Me.txtDescripcion_Arti.Location = New System.Drawing.Point(514, 95)
        Me.txtDescripcion_Arti.Name = "txtDescripcion_Arti"
        Me.txtDescripcion_Arti.Properties.AutoHeight = False
        Me.txtDescripcion_Arti.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.txtDescripcion_Arti.Size = New System.Drawing.Size(394, 20)
        Me.txtDescripcion_Arti.TabIndex = 203
        Me.txtDescripcion_Arti.Tag = ""
        '
        'LabelControl53
        '
        Me.LabelControl53.Appearance.Options.UseFont = True
        Me.LabelControl53.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl53.Location = New System.Drawing.Point(514, 77)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl53.TabIndex = 1371
        Me.LabelControl53.Text = "Descripción"
        '
        'LabelControl74
        '
        Me.LabelControl74.Appearance.Options.UseFont = True
        Me.LabelControl74.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl74.Location = New System.Drawing.Point(416, 77)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl74.TabIndex = 1368
        Me.LabelControl74.Text = "Referencia"
        '
        'slueRef_Arti
        '
        Me.slueRef_Arti.EditValue = ""
        Me.slueRef_Arti.EnterMoveNextControl = True
        Me.slueRef_Arti.Location = New System.Drawing.Point(416, 95)
        Me.slueRef_Arti.Name = "slueRef_Arti"
        Me.slueRef_Arti.Properties.AutoHeight = False
        Me.slueRef_Arti.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.slueRef_Arti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueRef_Arti.Properties.NullText = ""
        Me.slueRef_Arti.Properties.PopupView = Me.slueRef_ArtiView
        Me.slueRef_Arti.Size = New System.Drawing.Size(92, 20)
        Me.slueRef_Arti.TabIndex = 202
        Me.slueRef_Arti.Tag = ""
        '
        'slueRef_ArtiView
        '
        Me.slueRef_ArtiView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueRef_ArtiView.Name = "slueRef_ArtiView"
        Me.slueRef_ArtiView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueRef_ArtiView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueRef_ArtiView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl76
        '
        Me.LabelControl76.Appearance.Options.UseFont = True
        Me.LabelControl76.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl76.Location = New System.Drawing.Point(295, 77)
        Me.LabelControl76.Name = "LabelControl76"
        Me.LabelControl76.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl76.TabIndex = 1366
        Me.LabelControl76.Text = "Almacen"
        '
        'slueAlmacen_Arti
        '
        Me.slueAlmacen_Arti.EditValue = ""
        Me.slueAlmacen_Arti.EnterMoveNextControl = True
        Me.slueAlmacen_Arti.Location = New System.Drawing.Point(295, 95)
        Me.slueAlmacen_Arti.Name = "slueAlmacen_Arti"
        Me.slueAlmacen_Arti.Properties.AutoHeight = False
        Me.slueAlmacen_Arti.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.slueAlmacen_Arti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueAlmacen_Arti.Properties.NullText = ""
        Me.slueAlmacen_Arti.Properties.PopupView = Me.slueAlmacen_ArtiView
        Me.slueAlmacen_Arti.Size = New System.Drawing.Size(116, 20)
        Me.slueAlmacen_Arti.TabIndex = 201
        Me.slueAlmacen_Arti.Tag = ""
        '
        'slueAlmacen_ArtiView
        '
        Me.slueAlmacen_ArtiView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueAlmacen_ArtiView.Name = "slueAlmacen_ArtiView"
        Me.slueAlmacen_ArtiView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueAlmacen_ArtiView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueAlmacen_ArtiView.OptionsView.ShowGroupPanel = False
        '
        'NavigationPage9
        '
        Me.NavigationPage9.Caption = "NavigationPage9"
        Me.NavigationPage9.Controls.Add(Me.CtlContratos1)
        Me.NavigationPage9.Name = "NavigationPage9"
        Me.NavigationPage9.Size = New System.Drawing.Size(1772, 795)
        '
        'CtlContratos1
        '
        Me.CtlContratos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlContratos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlContratos1.Name = "CtlContratos1"
        Me.CtlContratos1.Size = New System.Drawing.Size(1772, 795)
        Me.CtlContratos1.TabIndex = 0
        '
        'NavigationPage10
        '
        Me.NavigationPage10.Caption = "NavigationPage10"
        Me.NavigationPage10.Name = "NavigationPage10"
        Me.NavigationPage10.Size = New System.Drawing.Size(1772, 795)
        '
        'slueVtosPendientes
        '
        Me.slueVtosPendientes.EditValue = ""
        Me.slueVtosPendientes.Location = New System.Drawing.Point(1398, 29)
        Me.slueVtosPendientes.Name = "slueVtosPendientes"
        Me.slueVtosPendientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueVtosPendientes.Properties.Appearance.Options.UseFont = True
        Me.slueVtosPendientes.Properties.AutoHeight = False
        Me.slueVtosPendientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueVtosPendientes.Properties.NullText = ""
        Me.slueVtosPendientes.Properties.PopupView = Me.slueViewVtosPendientes
        Me.slueVtosPendientes.Size = New System.Drawing.Size(184, 23)
        Me.slueVtosPendientes.TabIndex = 1229
        Me.slueVtosPendientes.Tag = ""
        '
        'slueViewVtosPendientes
        '
        Me.slueViewVtosPendientes.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewVtosPendientes.Name = "slueViewVtosPendientes"
        Me.slueViewVtosPendientes.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewVtosPendientes.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewVtosPendientes.OptionsView.ShowGroupPanel = False
        Me.slueViewVtosPendientes.OptionsView.ShowViewCaption = True
        '
        'lblRecPendientes
        '
        Me.lblRecPendientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecPendientes.Appearance.Options.UseFont = True
        Me.lblRecPendientes.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRecPendientes.Location = New System.Drawing.Point(1404, 14)
        Me.lblRecPendientes.Name = "lblRecPendientes"
        Me.lblRecPendientes.Size = New System.Drawing.Size(169, 13)
        Me.lblRecPendientes.TabIndex = 1720
        Me.lblRecPendientes.Text = "Recibos Pendientes"
        '
        'txtImpoPend
        '
        Me.txtImpoPend.EditValue = ""
        Me.txtImpoPend.Enabled = False
        Me.txtImpoPend.EnterMoveNextControl = True
        Me.txtImpoPend.Location = New System.Drawing.Point(1587, 29)
        Me.txtImpoPend.Name = "txtImpoPend"
    End Sub

End Class
