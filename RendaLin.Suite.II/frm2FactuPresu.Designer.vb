<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm2FactuPresu
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm2FactuPresu))
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.slueSerie2 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueSerie2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCliente = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLineaDetalle2 = New DevExpress.XtraEditors.TextEdit()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.slueSerie1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueSerie1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl62 = New DevExpress.XtraEditors.LabelControl()
        Me.txtBi1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.slueNombre1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueNombre1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFecha1 = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl97 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLineaDetalle1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtImporteTotal = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.dtFecha2 = New DevExpress.XtraEditors.DateEdit()
        Me.txtNumPresu = New DevExpress.XtraEditors.TextEdit()
        Me.slueNombre2 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueNombre2View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtBi2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCrear = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.slueSerie2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLineaDetalle2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.slueSerie1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerie1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBi1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLineaDetalle1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporteTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumPresu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueNombre2View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBi2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseBackColor = True
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(16, 15)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl13.TabIndex = 1788
        Me.LabelControl13.Text = "CLIENTE:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Location = New System.Drawing.Point(44, 372)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(523, 15)
        Me.LabelControl3.TabIndex = 1773
        Me.LabelControl3.Text = "LAS FACTURAS EMITIDAS INCLUIRAN TODOS LOS ARTICULOS DEL PRESUPUESTO SIN PRECIO"
        '
        'slueSerie2
        '
        Me.slueSerie2.EditValue = ""
        Me.slueSerie2.Location = New System.Drawing.Point(841, 247)
        Me.slueSerie2.Name = "slueSerie2"
        Me.slueSerie2.Properties.AccessibleName = "TEXTO"
        Me.slueSerie2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie2.Properties.Appearance.Options.UseFont = True
        Me.slueSerie2.Properties.AutoHeight = False
        Me.slueSerie2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie2.Properties.NullText = ""
        Me.slueSerie2.Properties.PopupView = Me.slueSerie2View
        Me.slueSerie2.Size = New System.Drawing.Size(39, 23)
        Me.slueSerie2.TabIndex = 1789
        Me.slueSerie2.Tag = "strSerie"
        Me.slueSerie2.ToolTipTitle = "Serie del Documento"
        '
        'slueSerie2View
        '
        Me.slueSerie2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueSerie2View.Name = "slueSerie2View"
        Me.slueSerie2View.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueSerie2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueSerie2View.OptionsView.ShowGroupPanel = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(42, 353)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl1.TabIndex = 1772
        Me.LabelControl1.Text = "*NOTA"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Location = New System.Drawing.Point(42, 300)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(493, 15)
        Me.LabelControl5.TabIndex = 1774
        Me.LabelControl5.Text = "* SE INCLUIRA LA LINEA DE DETALLE CON LA DESCRIPCION Y EL IMPORTE INTRODUCIDO"
        '
        'lblCliente
        '
        Me.lblCliente.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblCliente.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.Appearance.Options.UseBackColor = True
        Me.lblCliente.Appearance.Options.UseFont = True
        Me.lblCliente.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblCliente.Location = New System.Drawing.Point(16, 33)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(154, 15)
        Me.lblCliente.TabIndex = 1771
        Me.lblCliente.Text = "CLIENTE DEL PRESUPUESTO"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.Location = New System.Drawing.Point(805, 64)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(132, 15)
        Me.LabelControl26.TabIndex = 1760
        Me.LabelControl26.Text = "Total Presupuesto (B.I.):"
        '
        'txtLineaDetalle2
        '
        Me.txtLineaDetalle2.EditValue = ""
        Me.txtLineaDetalle2.EnterMoveNextControl = True
        Me.txtLineaDetalle2.Location = New System.Drawing.Point(483, 247)
        Me.txtLineaDetalle2.Name = "txtLineaDetalle2"
        Me.txtLineaDetalle2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLineaDetalle2.Properties.Appearance.Options.UseFont = True
        Me.txtLineaDetalle2.Properties.AutoHeight = False
        Me.txtLineaDetalle2.Properties.UseReadOnlyAppearance = False
        Me.txtLineaDetalle2.Size = New System.Drawing.Size(244, 23)
        Me.txtLineaDetalle2.TabIndex = 1777
        Me.txtLineaDetalle2.Tag = "strSuDocumento"
        Me.txtLineaDetalle2.ToolTipTitle = "Su Nº de Documento"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelControl38)
        Me.Panel1.Controls.Add(Me.slueSerie1)
        Me.Panel1.Controls.Add(Me.LabelControl62)
        Me.Panel1.Controls.Add(Me.txtBi1)
        Me.Panel1.Controls.Add(Me.LabelControl14)
        Me.Panel1.Controls.Add(Me.slueNombre1)
        Me.Panel1.Controls.Add(Me.dtFecha1)
        Me.Panel1.Controls.Add(Me.LabelControl97)
        Me.Panel1.Controls.Add(Me.txtLineaDetalle1)
        Me.Panel1.Controls.Add(Me.LabelControl6)
        Me.Panel1.Controls.Add(Me.LabelControl7)
        Me.Panel1.Location = New System.Drawing.Point(42, 172)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(932, 55)
        Me.Panel1.TabIndex = 1787
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseBackColor = True
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Location = New System.Drawing.Point(806, 2)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl38.TabIndex = 1780
        Me.LabelControl38.Text = "Serie"
        '
        'slueSerie1
        '
        Me.slueSerie1.EditValue = ""
        Me.slueSerie1.Location = New System.Drawing.Point(799, 20)
        Me.slueSerie1.Name = "slueSerie1"
        Me.slueSerie1.Properties.AccessibleName = "TEXTO"
        Me.slueSerie1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie1.Properties.Appearance.Options.UseFont = True
        Me.slueSerie1.Properties.AutoHeight = False
        Me.slueSerie1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie1.Properties.NullText = ""
        Me.slueSerie1.Properties.PopupView = Me.slueSerie1View
        Me.slueSerie1.Size = New System.Drawing.Size(39, 23)
        Me.slueSerie1.TabIndex = 1779
        Me.slueSerie1.Tag = "strSerie"
        Me.slueSerie1.ToolTipTitle = "Serie del Documento"
        '
        'slueSerie1View
        '
        Me.slueSerie1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueSerie1View.Name = "slueSerie1View"
        Me.slueSerie1View.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueSerie1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueSerie1View.OptionsView.ShowGroupPanel = False
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl62.Location = New System.Drawing.Point(81, 2)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl62.TabIndex = 1757
        Me.LabelControl62.Text = "Nombre"
        '
        'txtBi1
        '
        Me.txtBi1.EditValue = ""
        Me.txtBi1.Location = New System.Drawing.Point(844, 20)
        Me.txtBi1.Name = "txtBi1"
        Me.txtBi1.Properties.AccessibleName = "Importe"
        Me.txtBi1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBi1.Properties.Appearance.Options.UseFont = True
        Me.txtBi1.Properties.AutoHeight = False
        Me.txtBi1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBi1.Properties.Mask.BeepOnError = True
        Me.txtBi1.Properties.MaskSettings.Set("mask", "d")
        Me.txtBi1.Properties.NullText = "0"
        Me.txtBi1.Size = New System.Drawing.Size(81, 23)
        Me.txtBi1.TabIndex = 1759
        Me.txtBi1.Tag = "numPortes"
        Me.txtBi1.ToolTipTitle = "Portes"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(851, 2)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl14.TabIndex = 1758
        Me.LabelControl14.Text = "Importe (B.I.)"
        '
        'slueNombre1
        '
        Me.slueNombre1.EditValue = " "
        Me.slueNombre1.Location = New System.Drawing.Point(79, 20)
        Me.slueNombre1.Name = "slueNombre1"
        Me.slueNombre1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre1.Properties.Appearance.Options.UseFont = True
        Me.slueNombre1.Properties.AutoHeight = False
        Me.slueNombre1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre1.Properties.NullText = ""
        Me.slueNombre1.Properties.PopupView = Me.slueNombre1View
        Me.slueNombre1.Size = New System.Drawing.Size(328, 23)
        Me.slueNombre1.TabIndex = 1755
        Me.slueNombre1.ToolTip = "Nombre"
        '
        'slueNombre1View
        '
        Me.slueNombre1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueNombre1View.Name = "slueNombre1View"
        Me.slueNombre1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueNombre1View.OptionsView.ShowGroupPanel = False
        '
        'dtFecha1
        '
        Me.dtFecha1.EditValue = ""
        Me.dtFecha1.EnterMoveNextControl = True
        Me.dtFecha1.Location = New System.Drawing.Point(709, 20)
        Me.dtFecha1.Name = "dtFecha1"
        Me.dtFecha1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha1.Properties.Appearance.Options.UseFont = True
        Me.dtFecha1.Properties.AutoHeight = False
        Me.dtFecha1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha1.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha1.Properties.EditFormat.FormatString = ""
        Me.dtFecha1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha1.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha1.Properties.UseReadOnlyAppearance = False
        Me.dtFecha1.Size = New System.Drawing.Size(82, 23)
        Me.dtFecha1.TabIndex = 1753
        Me.dtFecha1.Tag = "fecFecha"
        Me.dtFecha1.ToolTipTitle = "Fecha Documento"
        '
        'LabelControl97
        '
        Me.LabelControl97.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl97.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl97.Appearance.Options.UseBackColor = True
        Me.LabelControl97.Appearance.Options.UseFont = True
        Me.LabelControl97.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl97.Location = New System.Drawing.Point(717, 2)
        Me.LabelControl97.Name = "LabelControl97"
        Me.LabelControl97.Size = New System.Drawing.Size(73, 15)
        Me.LabelControl97.TabIndex = 1756
        Me.LabelControl97.Text = "Fecha Factura"
        '
        'txtLineaDetalle1
        '
        Me.txtLineaDetalle1.EditValue = ""
        Me.txtLineaDetalle1.EnterMoveNextControl = True
        Me.txtLineaDetalle1.Location = New System.Drawing.Point(441, 20)
        Me.txtLineaDetalle1.Name = "txtLineaDetalle1"
        Me.txtLineaDetalle1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLineaDetalle1.Properties.Appearance.Options.UseFont = True
        Me.txtLineaDetalle1.Properties.AutoHeight = False
        Me.txtLineaDetalle1.Properties.UseReadOnlyAppearance = False
        Me.txtLineaDetalle1.Size = New System.Drawing.Size(244, 23)
        Me.txtLineaDetalle1.TabIndex = 1775
        Me.txtLineaDetalle1.Tag = "strSuDocumento"
        Me.txtLineaDetalle1.ToolTipTitle = "Su Nº de Documento"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Location = New System.Drawing.Point(443, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl6.TabIndex = 1776
        Me.LabelControl6.Text = "*Descripción"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(9, 26)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl7.TabIndex = 1778
        Me.LabelControl7.Text = "Cliente 1:"
        '
        'txtImporteTotal
        '
        Me.txtImporteTotal.EditValue = ""
        Me.txtImporteTotal.EnterMoveNextControl = True
        Me.txtImporteTotal.Location = New System.Drawing.Point(805, 83)
        Me.txtImporteTotal.Name = "txtImporteTotal"
        Me.txtImporteTotal.Properties.AccessibleName = "Importe"
        Me.txtImporteTotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteTotal.Properties.Appearance.Options.UseFont = True
        Me.txtImporteTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteTotal.Properties.Mask.BeepOnError = True
        Me.txtImporteTotal.Properties.NullText = "0"
        Me.txtImporteTotal.Properties.ReadOnly = True
        Me.txtImporteTotal.Size = New System.Drawing.Size(150, 24)
        Me.txtImporteTotal.TabIndex = 1761
        Me.txtImporteTotal.Tag = ""
        Me.txtImporteTotal.ToolTipTitle = "Importe Total"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(49, 251)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(49, 15)
        Me.LabelControl8.TabIndex = 1779
        Me.LabelControl8.Text = "Cliente 2:"
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(16, 59)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Evento:"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(460, 54)
        Me.memObservaciones.TabIndex = 1786
        Me.memObservaciones.Tag = "strObserva"
        Me.memObservaciones.ToolTipTitle = "Observaciones del Documento"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(18, 143)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(103, 23)
        Me.LabelControl4.TabIndex = 1769
        Me.LabelControl4.Text = "Facturar a:"
        '
        'dtFecha2
        '
        Me.dtFecha2.EditValue = ""
        Me.dtFecha2.EnterMoveNextControl = True
        Me.dtFecha2.Location = New System.Drawing.Point(751, 247)
        Me.dtFecha2.Name = "dtFecha2"
        Me.dtFecha2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha2.Properties.Appearance.Options.UseFont = True
        Me.dtFecha2.Properties.AutoHeight = False
        Me.dtFecha2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha2.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha2.Properties.EditFormat.FormatString = ""
        Me.dtFecha2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha2.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha2.Properties.UseReadOnlyAppearance = False
        Me.dtFecha2.Size = New System.Drawing.Size(82, 23)
        Me.dtFecha2.TabIndex = 1762
        Me.dtFecha2.Tag = "fecFecha"
        Me.dtFecha2.ToolTipTitle = "Fecha Documento"
        '
        'txtNumPresu
        '
        Me.txtNumPresu.EditValue = ""
        Me.txtNumPresu.EnterMoveNextControl = True
        Me.txtNumPresu.Location = New System.Drawing.Point(625, 83)
        Me.txtNumPresu.Name = "txtNumPresu"
        Me.txtNumPresu.Properties.AccessibleName = ""
        Me.txtNumPresu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumPresu.Properties.Appearance.Options.UseFont = True
        Me.txtNumPresu.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumPresu.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNumPresu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtNumPresu.Properties.Mask.BeepOnError = True
        Me.txtNumPresu.Properties.NullText = "0"
        Me.txtNumPresu.Properties.ReadOnly = True
        Me.txtNumPresu.Size = New System.Drawing.Size(150, 24)
        Me.txtNumPresu.TabIndex = 1780
        Me.txtNumPresu.Tag = ""
        Me.txtNumPresu.ToolTipTitle = "Importe Total"
        '
        'slueNombre2
        '
        Me.slueNombre2.EditValue = " "
        Me.slueNombre2.Location = New System.Drawing.Point(121, 247)
        Me.slueNombre2.Name = "slueNombre2"
        Me.slueNombre2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre2.Properties.Appearance.Options.UseFont = True
        Me.slueNombre2.Properties.AutoHeight = False
        Me.slueNombre2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre2.Properties.NullText = ""
        Me.slueNombre2.Properties.PopupView = Me.slueNombre2View
        Me.slueNombre2.Size = New System.Drawing.Size(328, 23)
        Me.slueNombre2.TabIndex = 1764
        Me.slueNombre2.ToolTip = "Nombre"
        '
        'slueNombre2View
        '
        Me.slueNombre2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueNombre2View.Name = "slueNombre2View"
        Me.slueNombre2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueNombre2View.OptionsView.ShowGroupPanel = False
        '
        'txtBi2
        '
        Me.txtBi2.EditValue = ""
        Me.txtBi2.Location = New System.Drawing.Point(887, 247)
        Me.txtBi2.Name = "txtBi2"
        Me.txtBi2.Properties.AccessibleName = "Importe"
        Me.txtBi2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBi2.Properties.Appearance.Options.UseFont = True
        Me.txtBi2.Properties.AutoHeight = False
        Me.txtBi2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBi2.Properties.Mask.BeepOnError = True
        Me.txtBi2.Properties.MaskSettings.Set("mask", "d")
        Me.txtBi2.Properties.NullText = "0"
        Me.txtBi2.Size = New System.Drawing.Size(81, 23)
        Me.txtBi2.TabIndex = 1768
        Me.txtBi2.Tag = "numPortes"
        Me.txtBi2.ToolTipTitle = "Portes"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Location = New System.Drawing.Point(625, 64)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(86, 15)
        Me.LabelControl9.TabIndex = 1781
        Me.LabelControl9.Text = "Nº Presupuesto"
        '
        'cmdCrear
        '
        Me.cmdCrear.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCrear.Appearance.Options.UseFont = True
        Me.cmdCrear.ImageOptions.SvgImage = CType(resources.GetObject("cmdCrear.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCrear.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCrear.Location = New System.Drawing.Point(889, 350)
        Me.cmdCrear.Name = "cmdCrear"
        Me.cmdCrear.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCrear.Size = New System.Drawing.Size(85, 35)
        Me.cmdCrear.TabIndex = 2288
        Me.cmdCrear.Text = "Crear"
        '
        'frm2FactuPresu
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(998, 417)
        Me.Controls.Add(Me.LabelControl13)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.cmdCrear)
        Me.Controls.Add(Me.LabelControl9)
        Me.Controls.Add(Me.slueSerie2)
        Me.Controls.Add(Me.txtBi2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.slueNombre2)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.txtNumPresu)
        Me.Controls.Add(Me.lblCliente)
        Me.Controls.Add(Me.dtFecha2)
        Me.Controls.Add(Me.LabelControl26)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.txtLineaDetalle2)
        Me.Controls.Add(Me.memObservaciones)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.LabelControl8)
        Me.Controls.Add(Me.txtImporteTotal)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frm2FactuPresu.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm2FactuPresu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Crear Facturas"
        CType(Me.slueSerie2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLineaDetalle2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.slueSerie1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerie1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBi1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLineaDetalle1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporteTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumPresu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre2View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBi2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueSerie2 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerie2View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCliente As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtLineaDetalle2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Public WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents slueSerie1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueSerie1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl62 As DevExpress.XtraEditors.LabelControl
    Private WithEvents txtBi1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Public WithEvents slueNombre1 As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueNombre1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents dtFecha1 As DevExpress.XtraEditors.DateEdit
    Public WithEvents LabelControl97 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtLineaDetalle1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtImporteTotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Public WithEvents memObservaciones As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtFecha2 As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtNumPresu As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueNombre2 As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueNombre2View As DevExpress.XtraGrid.Views.Grid.GridView
    Private WithEvents txtBi2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdCrear As DevExpress.XtraEditors.SimpleButton
End Class
