Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents LabelControl63 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboPlataformaApp As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkAdminAppMovil As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkModificarCP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCRM As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkControlHorario As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkControlAsistencia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents panelAppMovil As System.Windows.Forms.Panel
    Friend WithEvents pcClaveAdmi As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl140 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkVtosProveedores As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCalOper As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCalEvento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkVtosClientes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDispoMat As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEliminarFac As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCrearFac As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkModificarFac As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkFacturasCli As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkUtilFacturacion As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkUtiltesoreria As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkConfigApp As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkUtilComercial As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl113 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkControlMaterialAlquilado As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEnviarMaterialAEvento As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl64 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkbEnviarAvisosSAT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdInfoApp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkMatAlquiEventos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDevPendientes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSalidasPendientes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkUtilAlmacen As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkEliminarPre As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCrearPre As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkModificarPre As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPresupuestosCli As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit

    <DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperarios))
        Me.panelAppMovil.Controls.Add(Me.chkbEnviarAvisosSAT)
        Me.panelAppMovil.Controls.Add(Me.cmdInfoApp)
        Me.panelAppMovil.Controls.Add(Me.chkMatAlquiEventos)
        Me.panelAppMovil.Controls.Add(Me.chkDevPendientes)
        Me.panelAppMovil.Controls.Add(Me.chkSalidasPendientes)
        Me.panelAppMovil.Controls.Add(Me.chkUtilAlmacen)
        Me.panelAppMovil.Controls.Add(Me.chkEliminarPre)
        Me.panelAppMovil.Controls.Add(Me.chkCrearPre)
        Me.panelAppMovil.Controls.Add(Me.chkModificarPre)
        Me.panelAppMovil.Controls.Add(Me.chkPresupuestosCli)
        Me.panelAppMovil.Controls.Add(Me.CheckEdit3)
        Me.panelAppMovil.Controls.Add(Me.CheckEdit2)
        Me.panelAppMovil.Controls.Add(Me.CheckEdit1)
        Me.panelAppMovil.Controls.Add(Me.LabelControl63)
        Me.panelAppMovil.Controls.Add(Me.cboPlataformaApp)
        Me.panelAppMovil.Controls.Add(Me.chkAdminAppMovil)
        Me.panelAppMovil.Controls.Add(Me.chkModificarCP)
        Me.panelAppMovil.Controls.Add(Me.chkCRM)
        Me.panelAppMovil.Controls.Add(Me.chkControlHorario)
        Me.panelAppMovil.Controls.Add(Me.LabelControl55)
        Me.panelAppMovil.Controls.Add(Me.chkControlAsistencia)
        Me.panelAppMovil.Controls.Add(Me.txtClave)
        Me.panelAppMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelAppMovil.Location = New System.Drawing.Point(0, 0)
        Me.panelAppMovil.Name = "panelAppMovil"
        Me.panelAppMovil.Size = New System.Drawing.Size(1762, 571)
        Me.panelAppMovil.TabIndex = 1725
        '
        'pcClaveAdmi
        '
        Me.pcClaveAdmi.Controls.Add(Me.LabelControl140)
        Me.pcClaveAdmi.Controls.Add(Me.txtClaveAdmin)
        Me.pcClaveAdmi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pcClaveAdmi.Location = New System.Drawing.Point(2, 2)
        Me.pcClaveAdmi.Name = "pcClaveAdmi"
        Me.pcClaveAdmi.Size = New System.Drawing.Size(1758, 567)
        Me.pcClaveAdmi.TabIndex = 2246
        '
        'LabelControl140
        '
        Me.LabelControl140.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.LabelControl140.Appearance.Options.UseFont = True
        Me.LabelControl140.Location = New System.Drawing.Point(677, 229)
        Me.LabelControl140.Name = "LabelControl140"
        Me.LabelControl140.Size = New System.Drawing.Size(385, 18)
        Me.LabelControl140.TabIndex = 1748
        Me.LabelControl140.Text = "Introduzca la Contraseña de Administrador y Pulse INTRO:"
        '
        'txtClaveAdmin
        '
        Me.txtClaveAdmin.Location = New System.Drawing.Point(820, 272)
        Me.txtClaveAdmin.Name = "txtClaveAdmin"
        Me.txtClaveAdmin.Properties.PasswordChar = "*"c
        Me.txtClaveAdmin.Size = New System.Drawing.Size(99, 22)
        Me.txtClaveAdmin.TabIndex = 1747
        '
        'chkVtosProveedores
        '
        Me.chkVtosProveedores.Location = New System.Drawing.Point(1523, 187)
        Me.chkVtosProveedores.Name = "chkVtosProveedores"
        Me.chkVtosProveedores.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVtosProveedores.Properties.Appearance.Options.UseFont = True
        Me.chkVtosProveedores.Properties.AutoHeight = False
        Me.chkVtosProveedores.Properties.AutoWidth = True
        Me.chkVtosProveedores.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkVtosProveedores.Properties.Caption = "Vtos Proveedores"
        Me.chkVtosProveedores.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkVtosProveedores.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkVtosProveedores.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkVtosProveedores.Size = New System.Drawing.Size(115, 23)
        Me.chkVtosProveedores.TabIndex = 2261
        Me.chkVtosProveedores.Tag = "bVtosPro"
        Me.chkVtosProveedores.ToolTipTitle = "Vtos Proveedores"
        Me.chkVtosProveedores.Visible = False
        '
        'chkCalOper
        '
        Me.chkCalOper.Location = New System.Drawing.Point(434, 188)
        Me.chkCalOper.Name = "chkCalOper"
        Me.chkCalOper.Properties.Appearance.Options.UseFont = True
        Me.chkCalOper.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCalOper.Properties.Appearance.TextOptions.WordWrap = CType(2, DevExpress.Utils.WordWrap)
        Me.chkCalOper.Properties.AutoWidth = True
        Me.chkCalOper.Properties.Caption = "Calendario Operarios"
        Me.chkCalOper.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkCalOper.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCalOper.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCalOper.Size = New System.Drawing.Size(134, 20)
        Me.chkCalOper.TabIndex = 1725
        Me.chkCalOper.Tag = "bCalOper"
        Me.chkCalOper.ToolTipTitle = "Calendario Operarios"
        Me.chkCalOper.Visible = False
        '
        'chkCalEvento
        '
        Me.chkCalEvento.Location = New System.Drawing.Point(434, 216)
        Me.chkCalEvento.Name = "chkCalEvento"
        Me.chkCalEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalEvento.Properties.Appearance.Options.UseFont = True
        Me.chkCalEvento.Properties.AutoHeight = False
        Me.chkCalEvento.Properties.AutoWidth = True
        Me.chkCalEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkCalEvento.Properties.Caption = "Calendario Eventos C.R.M."
        Me.chkCalEvento.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkCalEvento.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCalEvento.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCalEvento.Size = New System.Drawing.Size(163, 23)
        Me.chkCalEvento.TabIndex = 1726
        Me.chkCalEvento.Tag = "bCalEventoCRM"
        Me.chkCalEvento.ToolTipTitle = "Calendario Eventos C.R.M."
        Me.chkCalEvento.Visible = False
        '
        'chkVtosClientes
        '
        Me.chkVtosClientes.Location = New System.Drawing.Point(1523, 158)
        Me.chkVtosClientes.Name = "chkVtosClientes"
        Me.chkVtosClientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVtosClientes.Properties.Appearance.Options.UseFont = True
        Me.chkVtosClientes.Properties.AutoHeight = False
        Me.chkVtosClientes.Properties.AutoWidth = True
        Me.chkVtosClientes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkVtosClientes.Properties.Caption = "Vtos Clientes"
        Me.chkVtosClientes.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkVtosClientes.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkVtosClientes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkVtosClientes.Size = New System.Drawing.Size(92, 23)
        Me.chkVtosClientes.TabIndex = 2260
        Me.chkVtosClientes.Tag = "bVtosCli"
        Me.chkVtosClientes.ToolTipTitle = "Vtos Clientes"
        Me.chkVtosClientes.Visible = False
        '
        'chkDispoMat
        '
        Me.chkDispoMat.Location = New System.Drawing.Point(434, 245)
        Me.chkDispoMat.Name = "chkDispoMat"
        Me.chkDispoMat.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDispoMat.Properties.Appearance.Options.UseFont = True
        Me.chkDispoMat.Properties.AutoHeight = False
        Me.chkDispoMat.Properties.AutoWidth = True
        Me.chkDispoMat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkDispoMat.Properties.Caption = "Disponibilidad de Material"
        Me.chkDispoMat.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkDispoMat.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkDispoMat.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkDispoMat.Size = New System.Drawing.Size(162, 23)
        Me.chkDispoMat.TabIndex = 1728
        Me.chkDispoMat.Tag = "bDispoMat"
        Me.chkDispoMat.ToolTipTitle = "Disponibilidad de Material"
        Me.chkDispoMat.Visible = False
        '
        'chkEliminarFac
        '
        Me.chkEliminarFac.Location = New System.Drawing.Point(1296, 245)
        Me.chkEliminarFac.Name = "chkEliminarFac"
        Me.chkEliminarFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEliminarFac.Properties.Appearance.Options.UseFont = True
        Me.chkEliminarFac.Properties.AutoHeight = False
        Me.chkEliminarFac.Properties.AutoWidth = True
        Me.chkEliminarFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkEliminarFac.Properties.Caption = "Permitir Eliminar Facturas"
        Me.chkEliminarFac.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkEliminarFac.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkEliminarFac.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkEliminarFac.Size = New System.Drawing.Size(159, 23)
        Me.chkEliminarFac.TabIndex = 2259
        Me.chkEliminarFac.Tag = "bFacturasEliminar"
        Me.chkEliminarFac.ToolTipTitle = "Permitir Eliminar Facturas"
        Me.chkEliminarFac.Visible = False
        '
        'chkCrearFac
        '
        Me.chkCrearFac.Location = New System.Drawing.Point(1296, 216)
        Me.chkCrearFac.Name = "chkCrearFac"
        Me.chkCrearFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCrearFac.Properties.Appearance.Options.UseFont = True
        Me.chkCrearFac.Properties.AutoHeight = False
        Me.chkCrearFac.Properties.AutoWidth = True
        Me.chkCrearFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkCrearFac.Properties.Caption = "Permitir Crear Facturas"
        Me.chkCrearFac.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkCrearFac.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCrearFac.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCrearFac.Size = New System.Drawing.Size(144, 23)
        Me.chkCrearFac.TabIndex = 2258
        Me.chkCrearFac.Tag = "bFacturasCrear"
        Me.chkCrearFac.ToolTipTitle = "Permitir Crear Facturas"
        Me.chkCrearFac.Visible = False
        '
        'chkModificarFac
        '
        Me.chkModificarFac.Location = New System.Drawing.Point(1296, 187)
        Me.chkModificarFac.Name = "chkModificarFac"
        Me.chkModificarFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkModificarFac.Properties.Appearance.Options.UseFont = True
        Me.chkModificarFac.Properties.AutoHeight = False
        Me.chkModificarFac.Properties.AutoWidth = True
        Me.chkModificarFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkModificarFac.Properties.Caption = "Permitir Modificar Facturas"
        Me.chkModificarFac.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkModificarFac.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkModificarFac.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkModificarFac.Size = New System.Drawing.Size(167, 23)
        Me.chkModificarFac.TabIndex = 2257
        Me.chkModificarFac.Tag = "bFacturasModificar"
        Me.chkModificarFac.ToolTipTitle = "Permitir Modificar Facturas"
        Me.chkModificarFac.Visible = False
        '
        'chkFacturasCli
        '
        Me.chkFacturasCli.Location = New System.Drawing.Point(1287, 158)
        Me.chkFacturasCli.Name = "chkFacturasCli"
        Me.chkFacturasCli.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFacturasCli.Properties.Appearance.Options.UseFont = True
        Me.chkFacturasCli.Properties.AutoHeight = False
        Me.chkFacturasCli.Properties.AutoWidth = True
        Me.chkFacturasCli.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkFacturasCli.Properties.Caption = "Facturas Clientes"
        Me.chkFacturasCli.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkFacturasCli.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkFacturasCli.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkFacturasCli.Size = New System.Drawing.Size(113, 23)
        Me.chkFacturasCli.TabIndex = 2256
        Me.chkFacturasCli.Tag = "bFacturas"
        Me.chkFacturasCli.ToolTipTitle = "Facturas Clientes"
        Me.chkFacturasCli.Visible = False
        '
        'chkUtilFacturacion
        '
        Me.chkUtilFacturacion.Location = New System.Drawing.Point(1274, 129)
        Me.chkUtilFacturacion.Name = "chkUtilFacturacion"
        Me.chkUtilFacturacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUtilFacturacion.Properties.Appearance.Options.UseFont = True
        Me.chkUtilFacturacion.Properties.AutoHeight = False
        Me.chkUtilFacturacion.Properties.AutoWidth = True
        Me.chkUtilFacturacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkUtilFacturacion.Properties.Caption = "Departamento Facturación"
        Me.chkUtilFacturacion.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkUtilFacturacion.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkUtilFacturacion.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkUtilFacturacion.Size = New System.Drawing.Size(165, 23)
        Me.chkUtilFacturacion.TabIndex = 2255
        Me.chkUtilFacturacion.Tag = "bUtilFacturacion"
        Me.chkUtilFacturacion.ToolTipTitle = "Departamento Facturación"
        Me.chkUtilFacturacion.Visible = False
        '
        'chkUtiltesoreria
        '
        Me.chkUtiltesoreria.Location = New System.Drawing.Point(1509, 129)
        Me.chkUtiltesoreria.Name = "chkUtiltesoreria"
        Me.chkUtiltesoreria.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUtiltesoreria.Properties.Appearance.Options.UseFont = True
        Me.chkUtiltesoreria.Properties.AutoHeight = False
        Me.chkUtiltesoreria.Properties.AutoWidth = True
        Me.chkUtiltesoreria.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkUtiltesoreria.Properties.Caption = "Departamento Tesorería"
        Me.chkUtiltesoreria.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkUtiltesoreria.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkUtiltesoreria.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkUtiltesoreria.Size = New System.Drawing.Size(150, 23)
        Me.chkUtiltesoreria.TabIndex = 2254
        Me.chkUtiltesoreria.Tag = "bUtiltesoreria"
        Me.chkUtiltesoreria.ToolTipTitle = "Departamento Tesorería"
        Me.chkUtiltesoreria.Visible = False
        '
        'chkConfigApp
        '
        Me.chkConfigApp.Location = New System.Drawing.Point(95, 301)
        Me.chkConfigApp.Name = "chkConfigApp"
        Me.chkConfigApp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConfigApp.Properties.Appearance.Options.UseFont = True
        Me.chkConfigApp.Properties.AutoHeight = False
        Me.chkConfigApp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkConfigApp.Properties.Caption = "Acceso Configuración"
        Me.chkConfigApp.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkConfigApp.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkConfigApp.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkConfigApp.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkConfigApp.Size = New System.Drawing.Size(165, 36)
        Me.chkConfigApp.TabIndex = 2253
        Me.chkConfigApp.Tag = "bConfigApp"
        Me.chkConfigApp.ToolTipTitle = "Acceso Configuración"
        '
        'chkUtilComercial
        '
        Me.chkUtilComercial.Location = New System.Drawing.Point(728, 129)
        Me.chkUtilComercial.Name = "chkUtilComercial"
        Me.chkUtilComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUtilComercial.Properties.Appearance.Options.UseFont = True
        Me.chkUtilComercial.Properties.AutoHeight = False
        Me.chkUtilComercial.Properties.AutoWidth = True
        Me.chkUtilComercial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkUtilComercial.Properties.Caption = "Departamento Comercial"
        Me.chkUtilComercial.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkUtilComercial.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkUtilComercial.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkUtilComercial.Size = New System.Drawing.Size(157, 23)
        Me.chkUtilComercial.TabIndex = 2252
        Me.chkUtilComercial.Tag = "bUtilComercial"
        Me.chkUtilComercial.ToolTipTitle = "Departamento Comercial"
        Me.chkUtilComercial.Visible = False
        '
        'slueEtapaInicioCRM
        '
        Me.slueEtapaInicioCRM.EditValue = " "
        Me.slueEtapaInicioCRM.Location = New System.Drawing.Point(739, 458)
        Me.slueEtapaInicioCRM.Name = "slueEtapaInicioCRM"
        Me.slueEtapaInicioCRM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueEtapaInicioCRM.Properties.Appearance.Options.UseFont = True
        Me.slueEtapaInicioCRM.Properties.AutoHeight = False
        Me.slueEtapaInicioCRM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEtapaInicioCRM.Properties.NullText = ""
        Me.slueEtapaInicioCRM.Properties.PopupView = Me.slueEtapaInicioView
        Me.slueEtapaInicioCRM.Size = New System.Drawing.Size(176, 23)
        Me.slueEtapaInicioCRM.TabIndex = 2251
        Me.slueEtapaInicioCRM.Tag = "nCdEtapaInicioCRM"
        Me.slueEtapaInicioCRM.Visible = False
        '
        'slueEtapaInicioView
        '
        Me.slueEtapaInicioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEtapaInicioView.Name = "slueEtapaInicioView"
        Me.slueEtapaInicioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapaInicioView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl113
        '
        Me.LabelControl113.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl113.Appearance.Options.UseFont = True
        Me.LabelControl113.Appearance.Options.UseTextOptions = True
        Me.LabelControl113.Appearance.TextOptions.WordWrap = CType(2, DevExpress.Utils.WordWrap)
        Me.LabelControl113.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl113.Location = New System.Drawing.Point(744, 405)
        Me.LabelControl113.Name = "LabelControl113"
        Me.LabelControl113.Size = New System.Drawing.Size(176, 47)
        Me.LabelControl113.TabIndex = 2250
        Me.LabelControl113.Text = "Al Iniciar el C.R.M. Cargar sólo los Eventos pertenecientes a la siguiente Etapa:"
        Me.LabelControl113.Visible = False
        '
        'chkControlMaterialAlquilado
        '
        Me.chkControlMaterialAlquilado.Location = New System.Drawing.Point(1041, 337)
        Me.chkControlMaterialAlquilado.Name = "chkControlMaterialAlquilado"
        Me.chkControlMaterialAlquilado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkControlMaterialAlquilado.Properties.Appearance.Options.UseFont = True
        Me.chkControlMaterialAlquilado.Properties.AutoHeight = False
        Me.chkControlMaterialAlquilado.Properties.AutoWidth = True
        Me.chkControlMaterialAlquilado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkControlMaterialAlquilado.Properties.Caption = "Control Material Alquilado"
        Me.chkControlMaterialAlquilado.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkControlMaterialAlquilado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkControlMaterialAlquilado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkControlMaterialAlquilado.Size = New System.Drawing.Size(164, 23)
        Me.chkControlMaterialAlquilado.TabIndex = 2249
        Me.chkControlMaterialAlquilado.Tag = "bControlMaterialAlquilado"
        Me.chkControlMaterialAlquilado.ToolTipTitle = "Control Material Alquilado"
        Me.chkControlMaterialAlquilado.Visible = False
        '
        'chkEnviarMaterialAEvento
        '
        Me.chkEnviarMaterialAEvento.Location = New System.Drawing.Point(1041, 278)
        Me.chkEnviarMaterialAEvento.Name = "chkEnviarMaterialAEvento"
        Me.chkEnviarMaterialAEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnviarMaterialAEvento.Properties.Appearance.Options.UseFont = True
        Me.chkEnviarMaterialAEvento.Properties.AutoHeight = False
        Me.chkEnviarMaterialAEvento.Properties.AutoWidth = True
        Me.chkEnviarMaterialAEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkEnviarMaterialAEvento.Properties.Caption = "Enviar Material de un Evento a Otro"
        Me.chkEnviarMaterialAEvento.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkEnviarMaterialAEvento.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkEnviarMaterialAEvento.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkEnviarMaterialAEvento.Size = New System.Drawing.Size(210, 23)
        Me.chkEnviarMaterialAEvento.TabIndex = 2248
        Me.chkEnviarMaterialAEvento.Tag = "bEnviarMaterialAEvento"
        Me.chkEnviarMaterialAEvento.ToolTipTitle = "Enviar Material de un Evento a Otro"
        Me.chkEnviarMaterialAEvento.Visible = False
        '
        'CheckEdit7
        '
        Me.CheckEdit7.Location = New System.Drawing.Point(1041, 308)
        Me.CheckEdit7.Name = "CheckEdit7"
        Me.CheckEdit7.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit7.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit7.Properties.AutoHeight = False
        Me.CheckEdit7.Properties.AutoWidth = True
        Me.CheckEdit7.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.CheckEdit7.Properties.Caption = "S.A.T. Reparaciones Pendientes"
        Me.CheckEdit7.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.CheckEdit7.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.CheckEdit7.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.CheckEdit7.Size = New System.Drawing.Size(187, 23)
        Me.CheckEdit7.TabIndex = 2247
        Me.CheckEdit7.Tag = "bSat"
        Me.CheckEdit7.ToolTipTitle = "S.A.T. Reparaciones Pendientes"
        Me.CheckEdit7.Visible = False
        '
        'LabelControl64
        '
        Me.LabelControl64.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl64.Appearance.Options.UseFont = True
        Me.LabelControl64.AutoSizeMode = CType(2, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl64.Location = New System.Drawing.Point(67, 20)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(169, 21)
        Me.LabelControl64.TabIndex = 2245
        Me.LabelControl64.Text = "PERMISOS APP MOVIL"
        '
        'chkbEnviarAvisosSAT
        '
        Me.chkbEnviarAvisosSAT.Location = New System.Drawing.Point(1041, 248)
        Me.chkbEnviarAvisosSAT.Name = "chkbEnviarAvisosSAT"
        Me.chkbEnviarAvisosSAT.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbEnviarAvisosSAT.Properties.Appearance.Options.UseFont = True
        Me.chkbEnviarAvisosSAT.Properties.AutoHeight = False
        Me.chkbEnviarAvisosSAT.Properties.AutoWidth = True
        Me.chkbEnviarAvisosSAT.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkbEnviarAvisosSAT.Properties.Caption = "Enviar Avisos al S.A.T."
        Me.chkbEnviarAvisosSAT.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkbEnviarAvisosSAT.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkbEnviarAvisosSAT.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkbEnviarAvisosSAT.Size = New System.Drawing.Size(137, 23)
        Me.chkbEnviarAvisosSAT.TabIndex = 1749
        Me.chkbEnviarAvisosSAT.Tag = "bEnviarAvisosSAT"
        Me.chkbEnviarAvisosSAT.ToolTipTitle = "Enviar Avisos al S.A.T."
        Me.chkbEnviarAvisosSAT.Visible = False
        '
        'cmdInfoApp
        '
        Me.cmdInfoApp.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfoApp.Appearance.Options.UseFont = True
        Me.cmdInfoApp.ImageOptions.SvgImage = CType(resources.GetObject("cmdInfoApp.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdInfoApp.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdInfoApp.Location = New System.Drawing.Point(67, 71)
        Me.cmdInfoApp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdInfoApp.Name = "cmdInfoApp"
        Me.cmdInfoApp.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdInfoApp.Size = New System.Drawing.Size(22, 23)
        Me.cmdInfoApp.TabIndex = 1747
        '
        'chkMatAlquiEventos
        '
        Me.chkMatAlquiEventos.Location = New System.Drawing.Point(1041, 218)
        Me.chkMatAlquiEventos.Name = "chkMatAlquiEventos"
        Me.chkMatAlquiEventos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMatAlquiEventos.Properties.Appearance.Options.UseFont = True
        Me.chkMatAlquiEventos.Properties.AutoHeight = False
        Me.chkMatAlquiEventos.Properties.AutoWidth = True
        Me.chkMatAlquiEventos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkMatAlquiEventos.Properties.Caption = "Material Alquilado por Eventos"
        Me.chkMatAlquiEventos.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkMatAlquiEventos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkMatAlquiEventos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkMatAlquiEventos.Size = New System.Drawing.Size(186, 23)
        Me.chkMatAlquiEventos.TabIndex = 1746
        Me.chkMatAlquiEventos.Tag = "bMatAlquiEventos"
        Me.chkMatAlquiEventos.ToolTipTitle = "Material Alquilado por Eventos"
        Me.chkMatAlquiEventos.Visible = False
        '
        'chkDevPendientes
        '
        Me.chkDevPendientes.Location = New System.Drawing.Point(1041, 188)
        Me.chkDevPendientes.Name = "chkDevPendientes"
        Me.chkDevPendientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDevPendientes.Properties.Appearance.Options.UseFont = True
        Me.chkDevPendientes.Properties.AutoHeight = False
        Me.chkDevPendientes.Properties.AutoWidth = True
        Me.chkDevPendientes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkDevPendientes.Properties.Caption = "Devoluciones Pendientes"
        Me.chkDevPendientes.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkDevPendientes.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkDevPendientes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkDevPendientes.Size = New System.Drawing.Size(156, 23)
        Me.chkDevPendientes.TabIndex = 1745
        Me.chkDevPendientes.Tag = "bDevolPendientes"
        Me.chkDevPendientes.ToolTipTitle = "Devoluciones Pendientes"
        Me.chkDevPendientes.Visible = False
        '
        'chkSalidasPendientes
        '
        Me.chkSalidasPendientes.Location = New System.Drawing.Point(1041, 158)
        Me.chkSalidasPendientes.Name = "chkSalidasPendientes"
        Me.chkSalidasPendientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSalidasPendientes.Properties.Appearance.Options.UseFont = True
        Me.chkSalidasPendientes.Properties.AutoHeight = False
        Me.chkSalidasPendientes.Properties.AutoWidth = True
        Me.chkSalidasPendientes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkSalidasPendientes.Properties.Caption = "Salidas Pendientes"
        Me.chkSalidasPendientes.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkSalidasPendientes.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSalidasPendientes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSalidasPendientes.Size = New System.Drawing.Size(121, 23)
        Me.chkSalidasPendientes.TabIndex = 1744
        Me.chkSalidasPendientes.Tag = "bSalidasPendientes"
        Me.chkSalidasPendientes.ToolTipTitle = "Salidas Pendientes"
        Me.chkSalidasPendientes.Visible = False
        '
        'chkUtilAlmacen
        '
        Me.chkUtilAlmacen.Location = New System.Drawing.Point(1029, 129)
        Me.chkUtilAlmacen.Name = "chkUtilAlmacen"
        Me.chkUtilAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUtilAlmacen.Properties.Appearance.Options.UseFont = True
        Me.chkUtilAlmacen.Properties.AutoHeight = False
        Me.chkUtilAlmacen.Properties.AutoWidth = True
        Me.chkUtilAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkUtilAlmacen.Properties.Caption = "Departamento Almacen"
        Me.chkUtilAlmacen.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkUtilAlmacen.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkUtilAlmacen.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkUtilAlmacen.Size = New System.Drawing.Size(150, 23)
        Me.chkUtilAlmacen.TabIndex = 1743
        Me.chkUtilAlmacen.Tag = "bUtilAlmacen"
        Me.chkUtilAlmacen.ToolTipTitle = "Departamento Almacen"
        Me.chkUtilAlmacen.Visible = False
        '
        'chkEliminarPre
        '
        Me.chkEliminarPre.Location = New System.Drawing.Point(748, 245)
        Me.chkEliminarPre.Name = "chkEliminarPre"
        Me.chkEliminarPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEliminarPre.Properties.Appearance.Options.UseFont = True
        Me.chkEliminarPre.Properties.AutoHeight = False
        Me.chkEliminarPre.Properties.AutoWidth = True
        Me.chkEliminarPre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkEliminarPre.Properties.Caption = "Permitir Eliminar Presupuestos"
        Me.chkEliminarPre.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkEliminarPre.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkEliminarPre.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkEliminarPre.Size = New System.Drawing.Size(185, 23)
        Me.chkEliminarPre.TabIndex = 1742
        Me.chkEliminarPre.Tag = "bPresupuestosEliminar"
        Me.chkEliminarPre.ToolTipTitle = "Permitir Eliminar Presupuestos"
        Me.chkEliminarPre.Visible = False
        '
        'chkCrearPre
        '
        Me.chkCrearPre.Location = New System.Drawing.Point(748, 216)
        Me.chkCrearPre.Name = "chkCrearPre"
        Me.chkCrearPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCrearPre.Properties.Appearance.Options.UseFont = True
        Me.chkCrearPre.Properties.AutoHeight = False
        Me.chkCrearPre.Properties.AutoWidth = True
        Me.chkCrearPre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkCrearPre.Properties.Caption = "Permitir Crear Presupuestos"
        Me.chkCrearPre.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkCrearPre.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCrearPre.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCrearPre.Size = New System.Drawing.Size(170, 23)
        Me.chkCrearPre.TabIndex = 1741
        Me.chkCrearPre.Tag = "bPresupuestosCrear"
        Me.chkCrearPre.ToolTipTitle = "Permitir Crear Presupuestos"
        Me.chkCrearPre.Visible = False
        '
        'chkModificarPre
        '
        Me.chkModificarPre.Location = New System.Drawing.Point(748, 187)
        Me.chkModificarPre.Name = "chkModificarPre"
        Me.chkModificarPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkModificarPre.Properties.Appearance.Options.UseFont = True
        Me.chkModificarPre.Properties.AutoHeight = False
        Me.chkModificarPre.Properties.AutoWidth = True
        Me.chkModificarPre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkModificarPre.Properties.Caption = "Permitir Modificar Presupuestos"
        Me.chkModificarPre.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkModificarPre.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkModificarPre.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkModificarPre.Size = New System.Drawing.Size(193, 23)
        Me.chkModificarPre.TabIndex = 1740
        Me.chkModificarPre.Tag = "bPresupuestosModificar"
        Me.chkModificarPre.ToolTipTitle = "Permitir Modificar Presupuestos"
        Me.chkModificarPre.Visible = False
        '
        'chkPresupuestosCli
        '
        Me.chkPresupuestosCli.Location = New System.Drawing.Point(739, 158)
        Me.chkPresupuestosCli.Name = "chkPresupuestosCli"
        Me.chkPresupuestosCli.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPresupuestosCli.Properties.Appearance.Options.UseFont = True
        Me.chkPresupuestosCli.Properties.AutoHeight = False
        Me.chkPresupuestosCli.Properties.AutoWidth = True
        Me.chkPresupuestosCli.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkPresupuestosCli.Properties.Caption = "Presupuestos Clientes"
        Me.chkPresupuestosCli.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkPresupuestosCli.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPresupuestosCli.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkPresupuestosCli.Size = New System.Drawing.Size(139, 23)
        Me.chkPresupuestosCli.TabIndex = 1738
        Me.chkPresupuestosCli.Tag = "bPresupuestos"
        Me.chkPresupuestosCli.ToolTipTitle = "Presupuestos Clientes"
        Me.chkPresupuestosCli.Visible = False
        '
        'CheckEdit3
        '
        Me.CheckEdit3.Location = New System.Drawing.Point(748, 365)
        Me.CheckEdit3.Name = "CheckEdit3"
        Me.CheckEdit3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit3.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit3.Properties.AutoHeight = False
        Me.CheckEdit3.Properties.AutoWidth = True
        Me.CheckEdit3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.CheckEdit3.Properties.Caption = "Permitir Eliminar Eventos"
        Me.CheckEdit3.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.CheckEdit3.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.CheckEdit3.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.CheckEdit3.Size = New System.Drawing.Size(156, 23)
        Me.CheckEdit3.TabIndex = 1737
        Me.CheckEdit3.Tag = "bCRMEliminar"
        Me.CheckEdit3.ToolTipTitle = "Eventos C.R.M."
        Me.CheckEdit3.Visible = False
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(748, 336)
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit2.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit2.Properties.AutoHeight = False
        Me.CheckEdit2.Properties.AutoWidth = True
        Me.CheckEdit2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.CheckEdit2.Properties.Caption = "Permitir Crear Eventos"
        Me.CheckEdit2.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.CheckEdit2.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.CheckEdit2.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.CheckEdit2.Size = New System.Drawing.Size(141, 23)
        Me.CheckEdit2.TabIndex = 1736
        Me.CheckEdit2.Tag = "bCRMCrear"
        Me.CheckEdit2.ToolTipTitle = "Eventos C.R.M."
        Me.CheckEdit2.Visible = False
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(748, 307)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
