Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmAuxiliar

    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(frmAuxiliar))
        LabelControl87.Location = New System.Drawing.Point(107, 11)
        LabelControl87.Name = "LabelControl87"
        LabelControl87.Size = New System.Drawing.Size(78, 15)
        LabelControl87.TabIndex = 3
        LabelControl87.Text = "Tipo de Evento"
        LabelControl88.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl88.Appearance.Options.UseFont = True
        LabelControl88.Location = New System.Drawing.Point(16, 11)
        LabelControl88.Name = "LabelControl88"
        LabelControl88.Size = New System.Drawing.Size(39, 15)
        LabelControl88.TabIndex = 2
        LabelControl88.Text = "Código"
        txtTipoEvento.EnterMoveNextControl = True
        txtTipoEvento.Location = New System.Drawing.Point(105, 28)
        txtTipoEvento.Name = "txtTipoEvento"
        txtTipoEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtTipoEvento.Properties.Appearance.Options.UseFont = True
        txtTipoEvento.Properties.AutoHeight = False
        txtTipoEvento.Size = New System.Drawing.Size(418, 23)
        txtTipoEvento.TabIndex = 36
        txtCdEvento.EnterMoveNextControl = True
        txtCdEvento.Location = New System.Drawing.Point(16, 28)
        txtCdEvento.Name = "txtCdEvento"
        txtCdEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCdEvento.Properties.Appearance.Options.UseFont = True
        txtCdEvento.Properties.AutoHeight = False
        txtCdEvento.Properties.ReadOnly = True
        txtCdEvento.Size = New System.Drawing.Size(85, 23)
        txtCdEvento.TabIndex = 35
        GroupControlTI.Controls.Add(LabelControl18)
        GroupControlTI.Controls.Add(txtCtaIvaReCompras)
        GroupControlTI.Controls.Add(LabelControl19)
        GroupControlTI.Controls.Add(txtCtaIvaReVentas)
        GroupControlTI.Controls.Add(LabelControl20)
        GroupControlTI.Controls.Add(txtCtaReVentas)
        GroupControlTI.Controls.Add(LabelControl15)
        GroupControlTI.Controls.Add(txtCtaIvaVentas)
        GroupControlTI.Controls.Add(LabelControl10)
        GroupControlTI.Controls.Add(txtCtaVentas)
        GroupControlTI.Controls.Add(LabelControl11)
        GroupControlTI.Controls.Add(txtCtaReCompras)
        GroupControlTI.Controls.Add(LabelControl12)
        GroupControlTI.Controls.Add(txtCtaIvaCompras)
        GroupControlTI.Controls.Add(LabelControl13)
        GroupControlTI.Controls.Add(txtCtaCompras)
        GroupControlTI.Controls.Add(LabelControl14)
        GroupControlTI.Controls.Add(txtTpcRe)
        GroupControlTI.Controls.Add(numTpcIva)
        GroupControlTI.Controls.Add(txtTpcIva)
        GroupControlTI.Controls.Add(LabelControl16)
        GroupControlTI.Controls.Add(LabelControl17)
        GroupControlTI.Controls.Add(strDescripcionTI)
        GroupControlTI.Controls.Add(txtCodigoTI)
        GroupControlTI.Location = New System.Drawing.Point(208, 205)
        GroupControlTI.Name = "GroupControlTI"
        GroupControlTI.Size = New System.Drawing.Size(60, 146)
        GroupControlTI.TabIndex = 1739
        GroupControlTI.Visible = False
        LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl18.Appearance.Options.UseFont = True
        LabelControl18.Location = New System.Drawing.Point(326, 54)
        LabelControl18.Name = "LabelControl18"
        LabelControl18.Size = New System.Drawing.Size(106, 15)
        LabelControl18.TabIndex = 23
        LabelControl18.Text = "Cta. Iva Re Compras"
        txtCtaIvaReCompras.EnterMoveNextControl = True
        txtCtaIvaReCompras.Location = New System.Drawing.Point(334, 71)
        txtCtaIvaReCompras.Name = "txtCtaIvaReCompras"
        txtCtaIvaReCompras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCtaIvaReCompras.Properties.Appearance.Options.UseFont = True
        txtCtaIvaReCompras.Properties.AutoHeight = False
        txtCtaIvaReCompras.Size = New System.Drawing.Size(85, 23)
        txtCtaIvaReCompras.TabIndex = 7
        LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl19.Appearance.Options.UseFont = True
        LabelControl19.Location = New System.Drawing.Point(330, 97)
        LabelControl19.Name = "LabelControl19"
        LabelControl19.Size = New System.Drawing.Size(93, 15)
        LabelControl19.TabIndex = 21
        LabelControl19.Text = "Cta. Iva Re Ventas"
        txtCtaIvaReVentas.Location = New System.Drawing.Point(334, 114)
        txtCtaIvaReVentas.Name = "txtCtaIvaReVentas"
        txtCtaIvaReVentas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCtaIvaReVentas.Properties.Appearance.Options.UseFont = True
        txtCtaIvaReVentas.Properties.AutoHeight = False
        txtCtaIvaReVentas.Size = New System.Drawing.Size(85, 23)
        txtCtaIvaReVentas.TabIndex = 11
        LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl20.Appearance.Options.UseFont = True
        LabelControl20.Location = New System.Drawing.Point(220, 97)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New System.Drawing.Size(75, 15)
        LabelControl20.TabIndex = 19
        LabelControl20.Text = "Cta. Re Ventas"
        txtCtaReVentas.EnterMoveNextControl = True
        txtCtaReVentas.Location = New System.Drawing.Point(220, 114)
        txtCtaReVentas.Name = "txtCtaReVentas"
        txtCtaReVentas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCtaReVentas.Properties.Appearance.Options.UseFont = True
        txtCtaReVentas.Properties.AutoHeight = False
        txtCtaReVentas.Size = New System.Drawing.Size(85, 23)
        txtCtaReVentas.TabIndex = 10
        LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl15.Appearance.Options.UseFont = True
        LabelControl15.Location = New System.Drawing.Point(106, 97)
        LabelControl15.Name = "LabelControl15"
        LabelControl15.Size = New System.Drawing.Size(77, 15)
        LabelControl15.TabIndex = 17
        LabelControl15.Text = "Cta. Iva Ventas"
        txtCtaIvaVentas.EnterMoveNextControl = True
        txtCtaIvaVentas.Location = New System.Drawing.Point(106, 114)
        txtCtaIvaVentas.Name = "txtCtaIvaVentas"
        txtCtaIvaVentas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCtaIvaVentas.Properties.Appearance.Options.UseFont = True
        txtCtaIvaVentas.Properties.AutoHeight = False
        txtCtaIvaVentas.Size = New System.Drawing.Size(85, 23)
        txtCtaIvaVentas.TabIndex = 9
        LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl10.Appearance.Options.UseFont = True
        LabelControl10.Location = New System.Drawing.Point(16, 97)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New System.Drawing.Size(59, 15)
        LabelControl10.TabIndex = 15
        LabelControl10.Text = "Cta. Ventas"
        txtCtaVentas.EnterMoveNextControl = True
        txtCtaVentas.Location = New System.Drawing.Point(16, 114)
        txtCtaVentas.Name = "txtCtaVentas"
        txtCtaVentas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCtaVentas.Properties.Appearance.Options.UseFont = True
        txtCtaVentas.Properties.AutoHeight = False
        txtCtaVentas.Size = New System.Drawing.Size(85, 23)
        txtCtaVentas.TabIndex = 8
        LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl11.Appearance.Options.UseFont = True
        LabelControl11.Location = New System.Drawing.Point(220, 54)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New System.Drawing.Size(88, 15)
        LabelControl11.TabIndex = 13
        LabelControl11.Text = "Cta. Re Compras"
        txtCtaReCompras.EnterMoveNextControl = True
        txtCtaReCompras.Location = New System.Drawing.Point(220, 71)
        txtCtaReCompras.Name = "txtCtaReCompras"
        txtCtaReCompras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCtaReCompras.Properties.Appearance.Options.UseFont = True
        txtCtaReCompras.Properties.AutoHeight = False
        txtCtaReCompras.Size = New System.Drawing.Size(85, 23)
        txtCtaReCompras.TabIndex = 6
        LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl12.Appearance.Options.UseFont = True
        LabelControl12.Location = New System.Drawing.Point(106, 54)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(90, 15)
        LabelControl12.TabIndex = 11
        LabelControl12.Text = "Cta. Iva Compras"
        txtCtaIvaCompras.EnterMoveNextControl = True
        txtCtaIvaCompras.Location = New System.Drawing.Point(106, 71)
        txtCtaIvaCompras.Name = "txtCtaIvaCompras"
        txtCtaIvaCompras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCtaIvaCompras.Properties.Appearance.Options.UseFont = True
        txtCtaIvaCompras.Properties.AutoHeight = False
        txtCtaIvaCompras.Size = New System.Drawing.Size(85, 23)
        txtCtaIvaCompras.TabIndex = 5
        LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl13.Appearance.Options.UseFont = True
        LabelControl13.Location = New System.Drawing.Point(15, 54)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New System.Drawing.Size(72, 15)
        LabelControl13.TabIndex = 9
        LabelControl13.Text = "Cta. Compras"
        txtCtaCompras.EditValue = ""
        txtCtaCompras.EnterMoveNextControl = True
        txtCtaCompras.Location = New System.Drawing.Point(16, 71)
        txtCtaCompras.Name = "txtCtaCompras"
        txtCtaCompras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCtaCompras.Properties.Appearance.Options.UseFont = True
        txtCtaCompras.Properties.AutoHeight = False
        txtCtaCompras.Size = New System.Drawing.Size(85, 23)
        txtCtaCompras.TabIndex = 4
        LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.Location = New System.Drawing.Point(543, 11)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(26, 15)
        LabelControl14.TabIndex = 7
        LabelControl14.Text = "% Re"
        txtTpcRe.EnterMoveNextControl = True
        txtTpcRe.Location = New System.Drawing.Point(543, 28)
        txtTpcRe.Name = "txtTpcRe"
        txtTpcRe.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtTpcRe.Properties.Appearance.Options.UseFont = True
        txtTpcRe.Properties.AutoHeight = False
        txtTpcRe.Size = New System.Drawing.Size(54, 23)
        txtTpcRe.TabIndex = 3
        numTpcIva.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        numTpcIva.Appearance.Options.UseFont = True
        numTpcIva.Location = New System.Drawing.Point(475, 11)
        numTpcIva.Name = "numTpcIva"
        numTpcIva.Size = New System.Drawing.Size(28, 15)
        numTpcIva.TabIndex = 5
        numTpcIva.Text = "% Iva"
        txtTpcIva.EnterMoveNextControl = True
        txtTpcIva.Location = New System.Drawing.Point(475, 28)
        txtTpcIva.Name = "txtTpcIva"
        txtTpcIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtTpcIva.Properties.Appearance.Options.UseFont = True
        txtTpcIva.Properties.AutoHeight = False
        txtTpcIva.Size = New System.Drawing.Size(62, 23)
        txtTpcIva.TabIndex = 2
        LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl16.Appearance.Options.UseFont = True
        LabelControl16.Location = New System.Drawing.Point(105, 11)
        LabelControl16.Name = "LabelControl16"
        LabelControl16.Size = New System.Drawing.Size(44, 15)
        LabelControl16.TabIndex = 3
        LabelControl16.Text = "Nombre"
        LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl17.Appearance.Options.UseFont = True
        LabelControl17.Location = New System.Drawing.Point(16, 11)
        LabelControl17.Name = "LabelControl17"
        LabelControl17.Size = New System.Drawing.Size(39, 15)
        LabelControl17.TabIndex = 2
        LabelControl17.Text = "Codigo"
        strDescripcionTI.EnterMoveNextControl = True
        strDescripcionTI.Location = New System.Drawing.Point(105, 28)
        strDescripcionTI.Name = "strDescripcionTI"
        strDescripcionTI.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        strDescripcionTI.Properties.Appearance.Options.UseFont = True
        strDescripcionTI.Properties.AutoHeight = False
        strDescripcionTI.Size = New System.Drawing.Size(361, 23)
        strDescripcionTI.TabIndex = 1
        txtCodigoTI.EnterMoveNextControl = True
        txtCodigoTI.Location = New System.Drawing.Point(16, 28)
        txtCodigoTI.Name = "txtCodigoTI"
        txtCodigoTI.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodigoTI.Properties.Appearance.Options.UseFont = True
        txtCodigoTI.Properties.AutoHeight = False
        txtCodigoTI.Properties.ReadOnly = True
        txtCodigoTI.Size = New System.Drawing.Size(85, 23)
        txtCodigoTI.TabIndex = 0
        GroupControlRevisiones.Controls.Add(lbl)
        GroupControlRevisiones.Controls.Add(txtDescriRevision)
        GroupControlRevisiones.Controls.Add(LabelControl129)
        GroupControlRevisiones.Controls.Add(txtIdRevision)
        GroupControlRevisiones.Location = New System.Drawing.Point(1102, 111)
        GroupControlRevisiones.Name = "GroupControlRevisiones"
        GroupControlRevisiones.Size = New System.Drawing.Size(45, 74)
        GroupControlRevisiones.TabIndex = 1764
        GroupControlRevisiones.Visible = False
        lbl.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        lbl.Appearance.Options.UseFont = True
        lbl.Location = New System.Drawing.Point(109, 11)
        lbl.Name = "lbl"
        lbl.Size = New System.Drawing.Size(44, 15)
        lbl.TabIndex = 5
        lbl.Text = "Revisión"
        txtDescriRevision.EnterMoveNextControl = True
        txtDescriRevision.Location = New System.Drawing.Point(105, 28)
        txtDescriRevision.Name = "txtDescriRevision"
        txtDescriRevision.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDescriRevision.Properties.Appearance.Options.UseFont = True
        txtDescriRevision.Properties.AutoHeight = False
        txtDescriRevision.Size = New System.Drawing.Size(492, 23)
        txtDescriRevision.TabIndex = 1
        LabelControl129.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl129.Appearance.Options.UseFont = True
        LabelControl129.Location = New System.Drawing.Point(16, 11)
        LabelControl129.Name = "LabelControl129"
        LabelControl129.Size = New System.Drawing.Size(11, 15)
        LabelControl129.TabIndex = 2
        LabelControl129.Text = "ID"
        txtIdRevision.EnterMoveNextControl = True
        txtIdRevision.Location = New System.Drawing.Point(16, 28)
        txtIdRevision.Name = "txtIdRevision"
        txtIdRevision.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtIdRevision.Properties.Appearance.Options.UseFont = True
        txtIdRevision.Properties.AutoHeight = False
        txtIdRevision.Properties.ReadOnly = True
        txtIdRevision.Size = New System.Drawing.Size(85, 23)
        txtIdRevision.TabIndex = 0
        PanelEstratCom.Controls.Add(LabelControl103)
        PanelEstratCom.Controls.Add(txtGrupoEstratCom)
        PanelEstratCom.Controls.Add(txtIdGrupoEstratCom)
        PanelEstratCom.Location = New System.Drawing.Point(854, 373)
        PanelEstratCom.Name = "PanelEstratCom"
        PanelEstratCom.Size = New System.Drawing.Size(70, 74)
        PanelEstratCom.TabIndex = 1765
        PanelEstratCom.Visible = False
        LabelControl103.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl103.Appearance.Options.UseFont = True
        LabelControl103.Location = New System.Drawing.Point(19, 7)
        LabelControl103.Name = "LabelControl103"
        LabelControl103.Size = New System.Drawing.Size(33, 15)
        LabelControl103.TabIndex = 5
        LabelControl103.Text = "Grupo"
        txtGrupoEstratCom.EnterMoveNextControl = True
        txtGrupoEstratCom.Location = New System.Drawing.Point(16, 28)
        txtGrupoEstratCom.Name = "txtGrupoEstratCom"
        txtGrupoEstratCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtGrupoEstratCom.Properties.Appearance.Options.UseFont = True
        txtGrupoEstratCom.Properties.AutoHeight = False
        txtGrupoEstratCom.Size = New System.Drawing.Size(581, 23)
        txtGrupoEstratCom.TabIndex = 1
        txtIdGrupoEstratCom.EnterMoveNextControl = True
        txtIdGrupoEstratCom.Location = New System.Drawing.Point(16, 28)
        txtIdGrupoEstratCom.Name = "txtIdGrupoEstratCom"
        txtIdGrupoEstratCom.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtIdGrupoEstratCom.Properties.Appearance.Options.UseFont = True
        txtIdGrupoEstratCom.Properties.AutoHeight = False
        txtIdGrupoEstratCom.Properties.ReadOnly = True
        txtIdGrupoEstratCom.Size = New System.Drawing.Size(85, 23)
        txtIdGrupoEstratCom.TabIndex = 0
        GCPaquetes.Controls.Add(txtCodPaqueteCab)
        GCPaquetes.Controls.Add(LabelControl131)
        GCPaquetes.Controls.Add(txtPaqueteCab)
        GCPaquetes.Location = New System.Drawing.Point(750, 364)
        GCPaquetes.Name = "GCPaquetes"
        GCPaquetes.Size = New System.Drawing.Size(76, 74)
        GCPaquetes.TabIndex = 1766
        GCPaquetes.Visible = False
        txtCodPaqueteCab.EditValue = 0
        txtCodPaqueteCab.EnterMoveNextControl = True
        txtCodPaqueteCab.Location = New System.Drawing.Point(156, 5)
        txtCodPaqueteCab.Name = "txtCodPaqueteCab"
        txtCodPaqueteCab.Properties.AccessibleName = "Entero"
        txtCodPaqueteCab.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodPaqueteCab.Properties.Appearance.Options.UseFont = True
        txtCodPaqueteCab.Properties.AutoHeight = False
        txtCodPaqueteCab.Properties.EditFormat.FormatType = FormatType.Numeric
        txtCodPaqueteCab.Size = New System.Drawing.Size(63, 23)
        txtCodPaqueteCab.TabIndex = 1309
        txtCodPaqueteCab.Tag = "numCdAlmacen"
        txtCodPaqueteCab.ToolTipTitle = "Código"
        txtCodPaqueteCab.Visible = False
        LabelControl131.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl131.Appearance.Options.UseFont = True
        LabelControl131.Location = New System.Drawing.Point(16, 11)
        LabelControl131.Name = "LabelControl131"
        LabelControl131.Size = New System.Drawing.Size(116, 15)
        LabelControl131.TabIndex = 5
        LabelControl131.Text = "Paquete de Productos"
        txtPaqueteCab.EnterMoveNextControl = True
        txtPaqueteCab.Location = New System.Drawing.Point(16, 28)
        txtPaqueteCab.Name = "txtPaqueteCab"
        txtPaqueteCab.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPaqueteCab.Properties.Appearance.Options.UseFont = True
        txtPaqueteCab.Properties.AutoHeight = False
        txtPaqueteCab.Size = New System.Drawing.Size(611, 23)
        txtPaqueteCab.TabIndex = 1
        GCPaquetesGrupo.Controls.Add(LabelControl134)
        GCPaquetesGrupo.Controls.Add(cboTipoGrupo)
        GCPaquetesGrupo.Controls.Add(txtCodPaqueteGrupo)
        GCPaquetesGrupo.Controls.Add(LabelControl132)
        GCPaquetesGrupo.Controls.Add(txtPaqueteGrupo)
        GCPaquetesGrupo.Location = New System.Drawing.Point(601, 253)
        GCPaquetesGrupo.Name = "GCPaquetesGrupo"
        GCPaquetesGrupo.Size = New System.Drawing.Size(54, 74)
        GCPaquetesGrupo.TabIndex = 1767
        GCPaquetesGrupo.Visible = False
        LabelControl134.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl134.Appearance.Options.UseFont = True
        LabelControl134.Location = New System.Drawing.Point(455, 11)
        LabelControl134.Name = "LabelControl134"
        LabelControl134.Size = New System.Drawing.Size(33, 15)
        LabelControl134.TabIndex = 1311
        LabelControl134.Text = "Grupo"
        cboTipoGrupo.EditValue = ""
        cboTipoGrupo.EnterMoveNextControl = True
        cboTipoGrupo.Location = New System.Drawing.Point(451, 28)
        cboTipoGrupo.Name = "cboTipoGrupo"
        cboTipoGrupo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        cboTipoGrupo.Properties.Appearance.Options.UseFont = True
        cboTipoGrupo.Properties.AutoHeight = False
        cboTipoGrupo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboTipoGrupo.Properties.Items.AddRange(New Object() {"Artículos", "Operarios"})
        cboTipoGrupo.Size = New System.Drawing.Size(103, 23)
        cboTipoGrupo.TabIndex = 1310
        cboTipoGrupo.Tag = "strMesNcobro"
        cboTipoGrupo.ToolTipTitle = "Mes de no Pago"
        txtCodPaqueteGrupo.EditValue = 0
        txtCodPaqueteGrupo.EnterMoveNextControl = True
        txtCodPaqueteGrupo.Location = New System.Drawing.Point(156, 5)
        txtCodPaqueteGrupo.Name = "txtCodPaqueteGrupo"
        txtCodPaqueteGrupo.Properties.AccessibleName = "Entero"
        txtCodPaqueteGrupo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodPaqueteGrupo.Properties.Appearance.Options.UseFont = True
        txtCodPaqueteGrupo.Properties.AutoHeight = False
        txtCodPaqueteGrupo.Properties.EditFormat.FormatType = FormatType.Numeric
        txtCodPaqueteGrupo.Size = New System.Drawing.Size(63, 23)
        txtCodPaqueteGrupo.TabIndex = 1309
        txtCodPaqueteGrupo.Tag = "numCdAlmacen"
        txtCodPaqueteGrupo.ToolTipTitle = "Código"
        txtCodPaqueteGrupo.Visible = False
        LabelControl132.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl132.Appearance.Options.UseFont = True
        LabelControl132.Location = New System.Drawing.Point(16, 11)
        LabelControl132.Name = "LabelControl132"
        LabelControl132.Size = New System.Drawing.Size(173, 15)
        LabelControl132.TabIndex = 5
        LabelControl132.Text = "Grupo de Productos de Paquetes"
        txtPaqueteGrupo.EnterMoveNextControl = True
        txtPaqueteGrupo.Location = New System.Drawing.Point(16, 28)
        txtPaqueteGrupo.Name = "txtPaqueteGrupo"
        txtPaqueteGrupo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPaqueteGrupo.Properties.Appearance.Options.UseFont = True
        txtPaqueteGrupo.Properties.AutoHeight = False
        txtPaqueteGrupo.Size = New System.Drawing.Size(429, 23)
        txtPaqueteGrupo.TabIndex = 1
        PCCierreGatosMes.Controls.Add(txtGrupoCierreGatosMes)
        PCCierreGatosMes.Controls.Add(LabelControl136)
        PCCierreGatosMes.Controls.Add(txtIdGrupoCierreGatosMes)
        PCCierreGatosMes.Controls.Add(TextEdit2)
        PCCierreGatosMes.Location = New System.Drawing.Point(595, 364)
        PCCierreGatosMes.Name = "PCCierreGatosMes"
        PCCierreGatosMes.Size = New System.Drawing.Size(90, 74)
        PCCierreGatosMes.TabIndex = 1768
        PCCierreGatosMes.Visible = False
        txtGrupoCierreGatosMes.EnterMoveNextControl = True
        txtGrupoCierreGatosMes.Location = New System.Drawing.Point(16, 28)
        txtGrupoCierreGatosMes.Name = "txtGrupoCierreGatosMes"
        txtGrupoCierreGatosMes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtGrupoCierreGatosMes.Properties.Appearance.Options.UseFont = True
        txtGrupoCierreGatosMes.Properties.AutoHeight = False
        txtGrupoCierreGatosMes.Size = New System.Drawing.Size(581, 23)
        txtGrupoCierreGatosMes.TabIndex = 1
        LabelControl136.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl136.Appearance.Options.UseFont = True
        LabelControl136.Location = New System.Drawing.Point(19, 7)
        LabelControl136.Name = "LabelControl136"
        LabelControl136.Size = New System.Drawing.Size(33, 15)
        LabelControl136.TabIndex = 5
        LabelControl136.Text = "Grupo"
        txtIdGrupoCierreGatosMes.EnterMoveNextControl = True
        txtIdGrupoCierreGatosMes.Location = New System.Drawing.Point(16, 28)
        txtIdGrupoCierreGatosMes.Name = "txtIdGrupoCierreGatosMes"
        txtIdGrupoCierreGatosMes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtIdGrupoCierreGatosMes.Properties.Appearance.Options.UseFont = True
        txtIdGrupoCierreGatosMes.Properties.AutoHeight = False
        txtIdGrupoCierreGatosMes.Properties.ReadOnly = True
        txtIdGrupoCierreGatosMes.Size = New System.Drawing.Size(85, 23)
        txtIdGrupoCierreGatosMes.TabIndex = 6
        TextEdit2.EnterMoveNextControl = True
        TextEdit2.Location = New System.Drawing.Point(16, 28)
        TextEdit2.Name = "TextEdit2"
        TextEdit2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        TextEdit2.Properties.Appearance.Options.UseFont = True
        TextEdit2.Properties.AutoHeight = False
        TextEdit2.Properties.ReadOnly = True
        TextEdit2.Size = New System.Drawing.Size(85, 23)
        TextEdit2.TabIndex = 0
        PCCGrupoPagosHR.Controls.Add(LabelControl138)
        PCCGrupoPagosHR.Controls.Add(txtGrupoPagosHR)
        PCCGrupoPagosHR.Controls.Add(txtIdGrupoPagosHR)
        PCCGrupoPagosHR.Location = New System.Drawing.Point(960, 377)
        PCCGrupoPagosHR.Name = "PCCGrupoPagosHR"
        PCCGrupoPagosHR.Size = New System.Drawing.Size(99, 74)
        PCCGrupoPagosHR.TabIndex = 1769
        PCCGrupoPagosHR.Visible = False
        LabelControl138.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl138.Appearance.Options.UseFont = True
        LabelControl138.Location = New System.Drawing.Point(19, 7)
        LabelControl138.Name = "LabelControl138"
        LabelControl138.Size = New System.Drawing.Size(33, 15)
        LabelControl138.TabIndex = 5
        LabelControl138.Text = "Grupo"
        txtGrupoPagosHR.EnterMoveNextControl = True
        txtGrupoPagosHR.Location = New System.Drawing.Point(16, 28)
        txtGrupoPagosHR.Name = "txtGrupoPagosHR"
        txtGrupoPagosHR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtGrupoPagosHR.Properties.Appearance.Options.UseFont = True
        txtGrupoPagosHR.Properties.AutoHeight = False
        txtGrupoPagosHR.Size = New System.Drawing.Size(581, 23)
        txtGrupoPagosHR.TabIndex = 1
        txtIdGrupoPagosHR.EnterMoveNextControl = True
        txtIdGrupoPagosHR.Location = New System.Drawing.Point(16, 28)
        txtIdGrupoPagosHR.Name = "txtIdGrupoPagosHR"
        txtIdGrupoPagosHR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtIdGrupoPagosHR.Properties.Appearance.Options.UseFont = True
        txtIdGrupoPagosHR.Properties.AutoHeight = False
        txtIdGrupoPagosHR.Properties.ReadOnly = True
        txtIdGrupoPagosHR.Size = New System.Drawing.Size(85, 23)
        txtIdGrupoPagosHR.TabIndex = 6
        lblLateral.AutoSizeMode = LabelAutoSizeMode.None
        lblLateral.Dock = DockStyle.Left
        lblLateral.Location = New System.Drawing.Point(2, 2)
        lblLateral.Name = "lblLateral"
        lblLateral.Size = New System.Drawing.Size(20, 701)
        lblLateral.TabIndex = 1770
        lblLateral.Visible = False
        chkBloquearDiasEvento.Location = New System.Drawing.Point(445, 29)
        chkBloquearDiasEvento.Name = "chkBloquearDiasEvento"
        chkBloquearDiasEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkBloquearDiasEvento.Properties.Appearance.Options.UseFont = True
        chkBloquearDiasEvento.Properties.Appearance.Options.UseTextOptions = True
        chkBloquearDiasEvento.Properties.Appearance.TextOptions.VAlignment = VertAlignment.Center
        chkBloquearDiasEvento.Properties.Appearance.TextOptions.WordWrap = WordWrap.NoWrap
        chkBloquearDiasEvento.Properties.AutoWidth = True
        chkBloquearDiasEvento.Properties.Caption = "Bloquea el Día en el Calendario General para Realizar Eventos"
        chkBloquearDiasEvento.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        chkBloquearDiasEvento.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkBloquearDiasEvento.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkBloquearDiasEvento.Size = New System.Drawing.Size(342, 20)
        chkBloquearDiasEvento.TabIndex = 2440
        chkBloquearDiasEvento.Tag = ""
        chkBloquearDiasEvento.ToolTipTitle = "Bloquea el Día en el Calendario General para Realizar Eventos"
        Appearance.Options.UseFont = True
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(1302, 705)
        Controls.Add(PanelControl1)
        FormBorderEffect = FormBorderEffect.Shadow
        FormBorderStyle = FormBorderStyle.FixedSingle
        IconOptions.Icon = CType(resources.GetObject("frmAuxiliar.IconOptions.Icon"), System.Drawing.Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "frmAuxiliar"
        StartPosition = FormStartPosition.CenterScreen
        CType(PanelControl1, ISupportInitialize).EndInit()
        PanelControl1.ResumeLayout(False)
        CType(Panelgrid, ISupportInitialize).EndInit()
        Panelgrid.ResumeLayout(False)
        CType(GridControl, ISupportInitialize).EndInit()
        CType(BandedGridView1, ISupportInitialize).EndInit()
        CType(PanelBuscar, ISupportInitialize).EndInit()
        PanelBuscar.ResumeLayout(False)
        PanelBuscar.PerformLayout()
        CType(ctlBuscar.Properties, ISupportInitialize).EndInit()
        CType(PanelControl3, ISupportInitialize).EndInit()
        PanelControl3.ResumeLayout(False)
        CType(GroupControlDe2, ISupportInitialize).EndInit()
        GroupControlDe2.ResumeLayout(False)
        GroupControlDe2.PerformLayout()
        CType(txtPrecioTecnico.Properties, ISupportInitialize).EndInit()
        CType(txtNombre.Properties, ISupportInitialize).EndInit()
        CType(txtCodigo.Properties, ISupportInitialize).EndInit()
        CType(GroupControlCajas, ISupportInitialize).EndInit()
        GroupControlCajas.ResumeLayout(False)
        GroupControlCajas.PerformLayout()
        CType(txtCuentaCaja.Properties, ISupportInitialize).EndInit()
        CType(txtNombreCaja.Properties, ISupportInitialize).EndInit()
        CType(txtIdCaja.Properties, ISupportInitialize).EndInit()
        CType(GroupControlCoef, ISupportInitialize).EndInit()
        GroupControlCoef.ResumeLayout(False)
        GroupControlCoef.PerformLayout()
        CType(txtCoeficiente.Properties, ISupportInitialize).EndInit()
        CType(txtDiasCoef.Properties, ISupportInitialize).EndInit()
        CType(GroupControlAsistencias, ISupportInitialize).EndInit()
        GroupControlAsistencias.ResumeLayout(False)
        GroupControlAsistencias.PerformLayout()
        CType(txtNombreAsitencias.Properties, ISupportInitialize).EndInit()
        CType(txtCdAsistencia.Properties, ISupportInitialize).EndInit()
        CType(GCEtapasCRM, ISupportInitialize).EndInit()
        GCEtapasCRM.ResumeLayout(False)
        GCEtapasCRM.PerformLayout()
        CType(txtIdCRM.Properties, ISupportInitialize).EndInit()
        CType(txtCalendarioCRM.Properties, ISupportInitialize).EndInit()
        CType(txtNombreGrupoCRM.Properties, ISupportInitialize).EndInit()
        CType(rgOpcionTamañoCRM.Properties, ISupportInitialize).EndInit()
        CType(GroupControlPEGRSGR, ISupportInitialize).EndInit()
        GroupControlPEGRSGR.ResumeLayout(False)
        GroupControlPEGRSGR.PerformLayout()
        CType(txtNombrePEGRSGR.Properties, ISupportInitialize).EndInit()
        CType(txtCodigoPEGRSGR.Properties, ISupportInitialize).EndInit()
        CType(GroupControlContactos, ISupportInitialize).EndInit()
        GroupControlContactos.ResumeLayout(False)
        GroupControlContactos.PerformLayout()
        CType(txtIDCto.Properties, ISupportInitialize).EndInit()
        CType(txtTipo.Properties, ISupportInitialize).EndInit()
        CType(txtCodigoCCCPCT.Properties, ISupportInitialize).EndInit()
        CType(txtCargo.Properties, ISupportInitialize).EndInit()
        CType(txtNombreCCCPCT.Properties, ISupportInitialize).EndInit()
        CType(txtNumero.Properties, ISupportInitialize).EndInit()
        CType(GroupControlDivisa, ISupportInitialize).EndInit()
        GroupControlDivisa.ResumeLayout(False)
        GroupControlDivisa.PerformLayout()
        CType(txtUltValorDiv.Properties, ISupportInitialize).EndInit()
        CType(dtFecActuDiv.Properties.CalendarTimeProperties, ISupportInitialize).EndInit()
        CType(dtFecActuDiv.Properties, ISupportInitialize).EndInit()
        CType(dtFechaAltaDiv.Properties.CalendarTimeProperties, ISupportInitialize).EndInit()
        CType(dtFechaAltaDiv.Properties, ISupportInitialize).EndInit()
        CType(txtValor.Properties, ISupportInitialize).EndInit()
        CType(txtDivisa.Properties, ISupportInitialize).EndInit()
        CType(txtIdDivisa.Properties, ISupportInitialize).EndInit()
        CType(GroupControlCategoria, ISupportInitialize).EndInit()
        GroupControlCategoria.ResumeLayout(False)
        GroupControlCategoria.PerformLayout()
        CType(txtCategoria.Properties, ISupportInitialize).EndInit()
        CType(txtIDCategoria.Properties, ISupportInitialize).EndInit()
        CType(GroupControlSeries, ISupportInitialize).EndInit()
        GroupControlSeries.ResumeLayout(False)
        GroupControlSeries.PerformLayout()
        CType(chkAlquiler.Properties, ISupportInitialize).EndInit()
        CType(txtDescriSeries.Properties, ISupportInitialize).EndInit()
        CType(txtCodigoSeries.Properties, ISupportInitialize).EndInit()
        CType(GroupControlAlma, ISupportInitialize).EndInit()
        GroupControlAlma.ResumeLayout(False)
        GroupControlAlma.PerformLayout()
        CType(txtCdAlmcenAlma.Properties, ISupportInitialize).EndInit()
        CType(txtEncargadoAlma.Properties, ISupportInitialize).EndInit()
        CType(txtNombreAlma.Properties, ISupportInitialize).EndInit()
        CType(txtFaxAlma.Properties, ISupportInitialize).EndInit()
        CType(txtTelAlma.Properties, ISupportInitialize).EndInit()
        CType(txtEmailAlma.Properties, ISupportInitialize).EndInit()
        CType(txtPaisAlma.Properties, ISupportInitialize).EndInit()
        CType(txtProvinciaAlma.Properties, ISupportInitialize).EndInit()
        CType(txtPoblacionAlma.Properties, ISupportInitialize).EndInit()
        CType(txtCodPosAlma.Properties, ISupportInitialize).EndInit()
        CType(txtDomicilioAlma.Properties, ISupportInitialize).EndInit()
        CType(GroupControlFamilias, ISupportInitialize).EndInit()
        GroupControlFamilias.ResumeLayout(False)
        GroupControlFamilias.PerformLayout()
        CType(chkImagenSi.Properties, ISupportInitialize).EndInit()
        CType(chkNoDtoP.Properties, ISupportInitialize).EndInit()
        CType(txtDtoVentas.Properties, ISupportInitialize).EndInit()
        CType(txtRutaImagen.Properties, ISupportInitialize).EndInit()
        CType(txtDtoCompras.Properties, ISupportInitialize).EndInit()
        CType(txtDescriFamilia.Properties, ISupportInitialize).EndInit()
        CType(txtCodigoFamilia.Properties, ISupportInitialize).EndInit()
        CType(GroupControlCentrosAD, ISupportInitialize).EndInit()
    End Sub

End Class
