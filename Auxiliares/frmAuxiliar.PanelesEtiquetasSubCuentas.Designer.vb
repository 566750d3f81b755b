Partial Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.chkNoDtoPP.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.chkNoDtoPP.Properties.Appearance.Options.UseFont = True
        Me.chkNoDtoPP.Properties.Appearance.Options.UseForeColor = True
        Me.chkNoDtoPP.Properties.Caption = "No Acepta Descuento Comercial"
        Me.chkNoDtoPP.Size = New System.Drawing.Size(189, 20)
        Me.chkNoDtoPP.TabIndex = 4
        '
        'LabelControl74
        '
        Me.LabelControl74.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl74.Appearance.Options.UseFont = True
        Me.LabelControl74.Location = New System.Drawing.Point(16, 140)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl74.TabIndex = 11
        Me.LabelControl74.Text = "Ruta Imagen"
        '
        'txtRutaImagenSF
        '
        Me.txtRutaImagenSF.Location = New System.Drawing.Point(16, 157)
        Me.txtRutaImagenSF.Name = "txtRutaImagenSF"
        Me.txtRutaImagenSF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRutaImagenSF.Properties.Appearance.Options.UseFont = True
        Me.txtRutaImagenSF.Properties.AutoHeight = False
        Me.txtRutaImagenSF.Size = New System.Drawing.Size(511, 23)
        Me.txtRutaImagenSF.TabIndex = 10
        '
        'LabelControl75
        '
        Me.LabelControl75.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl75.Appearance.Options.UseFont = True
        Me.LabelControl75.Location = New System.Drawing.Point(131, 54)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(60, 15)
        Me.LabelControl75.TabIndex = 9
        Me.LabelControl75.Text = "Dto. Ventas"
        '
        'txtDtoVentasSF
        '
        Me.txtDtoVentasSF.EnterMoveNextControl = True
        Me.txtDtoVentasSF.Location = New System.Drawing.Point(131, 71)
        Me.txtDtoVentasSF.Name = "txtDtoVentasSF"
        Me.txtDtoVentasSF.Properties.AccessibleName = "Porcentaje"
        Me.txtDtoVentasSF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDtoVentasSF.Properties.Appearance.Options.UseFont = True
        Me.txtDtoVentasSF.Properties.AutoHeight = False
        Me.txtDtoVentasSF.Size = New System.Drawing.Size(104, 23)
        Me.txtDtoVentasSF.TabIndex = 3
        '
        'LabelControl76
        '
        Me.LabelControl76.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl76.Appearance.Options.UseFont = True
        Me.LabelControl76.Location = New System.Drawing.Point(16, 54)
        Me.LabelControl76.Name = "LabelControl76"
        Me.LabelControl76.Size = New System.Drawing.Size(73, 15)
        Me.LabelControl76.TabIndex = 7
        Me.LabelControl76.Text = "Dto. Compras"
        '
        'txtDtoComprasSF
        '
        Me.txtDtoComprasSF.EditValue = "                     "
        Me.txtDtoComprasSF.EnterMoveNextControl = True
        Me.txtDtoComprasSF.Location = New System.Drawing.Point(16, 71)
        Me.txtDtoComprasSF.Name = "txtDtoComprasSF"
        Me.txtDtoComprasSF.Properties.AccessibleName = "Porcentaje"
        Me.txtDtoComprasSF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDtoComprasSF.Properties.Appearance.Options.UseFont = True
        Me.txtDtoComprasSF.Properties.AutoHeight = False
        Me.txtDtoComprasSF.Size = New System.Drawing.Size(108, 23)
        Me.txtDtoComprasSF.TabIndex = 2
        '
        'LabelControl77
        '
        Me.LabelControl77.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl77.Appearance.Options.UseFont = True
        Me.LabelControl77.Location = New System.Drawing.Point(131, 11)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl77.TabIndex = 5
        Me.LabelControl77.Text = "Descripción"
        '
        'txtDescriSubFamilia
        '
        Me.txtDescriSubFamilia.EnterMoveNextControl = True
        Me.txtDescriSubFamilia.Location = New System.Drawing.Point(131, 28)
        Me.txtDescriSubFamilia.Name = "txtDescriSubFamilia"
        Me.txtDescriSubFamilia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDescriSubFamilia.Properties.Appearance.Options.UseFont = True
        Me.txtDescriSubFamilia.Properties.AutoHeight = False
        Me.txtDescriSubFamilia.Size = New System.Drawing.Size(621, 23)
        Me.txtDescriSubFamilia.TabIndex = 1
        '
        'LabelControl78
        '
        Me.LabelControl78.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl78.Appearance.Options.UseFont = True
        Me.LabelControl78.Location = New System.Drawing.Point(16, 11)
        Me.LabelControl78.Name = "LabelControl78"
        Me.LabelControl78.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl78.TabIndex = 3
        Me.LabelControl78.Text = "Codigo"
        '
        'txtCodigoSubFamilia
        '
        Me.txtCodigoSubFamilia.EnterMoveNextControl = True
        Me.txtCodigoSubFamilia.Location = New System.Drawing.Point(16, 28)
        Me.txtCodigoSubFamilia.Name = "txtCodigoSubFamilia"
        Me.txtCodigoSubFamilia.Properties.AccessibleName = ""
        Me.txtCodigoSubFamilia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigoSubFamilia.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoSubFamilia.Properties.AutoHeight = False
        Me.txtCodigoSubFamilia.Size = New System.Drawing.Size(108, 23)
        Me.txtCodigoSubFamilia.TabIndex = 0
        '
        'GroupControlEti
        '
        Me.GroupControlEti.Controls.Add(Me.LabelControl34)
        Me.GroupControlEti.Controls.Add(Me.txtLargo)
        Me.GroupControlEti.Controls.Add(Me.LabelControl35)
        Me.GroupControlEti.Controls.Add(Me.txtBarras)
        Me.GroupControlEti.Controls.Add(Me.LabelControl33)
        Me.GroupControlEti.Controls.Add(Me.datFecha)
        Me.GroupControlEti.Controls.Add(Me.LabelControl21)
        Me.GroupControlEti.Controls.Add(Me.txtUbicacion)
        Me.GroupControlEti.Controls.Add(Me.LabelControl22)
        Me.GroupControlEti.Controls.Add(Me.txtDia)
        Me.GroupControlEti.Controls.Add(Me.LabelControl23)
        Me.GroupControlEti.Controls.Add(Me.txtFP)
        Me.GroupControlEti.Controls.Add(Me.LabelControl24)
        Me.GroupControlEti.Controls.Add(Me.txtCliente)
        Me.GroupControlEti.Controls.Add(Me.LabelControl25)
        Me.GroupControlEti.Controls.Add(Me.txtAlmacen)
        Me.GroupControlEti.Controls.Add(Me.LabelControl26)
        Me.GroupControlEti.Controls.Add(Me.txtNombreEti)
        Me.GroupControlEti.Controls.Add(Me.LabelControl27)
        Me.GroupControlEti.Controls.Add(Me.txtPrecio)
        Me.GroupControlEti.Controls.Add(Me.LabelControl28)
        Me.GroupControlEti.Controls.Add(Me.txtCantidad)
        Me.GroupControlEti.Controls.Add(Me.LabelControl29)
        Me.GroupControlEti.Controls.Add(Me.txtEAN)
        Me.GroupControlEti.Controls.Add(Me.LabelControl30)
        Me.GroupControlEti.Controls.Add(Me.txtDescriEti)
        Me.GroupControlEti.Controls.Add(Me.LabelControl31)
        Me.GroupControlEti.Controls.Add(Me.LabelControl32)
        Me.GroupControlEti.Controls.Add(Me.txtReferenciaEti)
        Me.GroupControlEti.Controls.Add(Me.txtIDEti)
        Me.GroupControlEti.Location = New System.Drawing.Point(301, 214)
        Me.GroupControlEti.Name = "GroupControlEti"
        Me.GroupControlEti.Size = New System.Drawing.Size(44, 150)
        Me.GroupControlEti.TabIndex = 1740
        Me.GroupControlEti.Visible = False
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl34.Appearance.Options.UseFont = True
        Me.LabelControl34.Location = New System.Drawing.Point(563, 97)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(30, 15)
        Me.LabelControl34.TabIndex = 29
        Me.LabelControl34.Text = "Largo"
        Me.LabelControl34.Visible = False
        '
        'txtLargo
        '
        Me.txtLargo.Location = New System.Drawing.Point(563, 114)
        Me.txtLargo.Name = "txtLargo"
        Me.txtLargo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtLargo.Properties.Appearance.Options.UseFont = True
        Me.txtLargo.Properties.AutoHeight = False
        Me.txtLargo.Size = New System.Drawing.Size(108, 23)
        Me.txtLargo.TabIndex = 14
        Me.txtLargo.Visible = False
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl35.Appearance.Options.UseFont = True
        Me.LabelControl35.Location = New System.Drawing.Point(449, 97)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(32, 15)
        Me.LabelControl35.TabIndex = 27
        Me.LabelControl35.Text = "Barras"
        Me.LabelControl35.Visible = False
        '
        'txtBarras
        '
        Me.txtBarras.EnterMoveNextControl = True
        Me.txtBarras.Location = New System.Drawing.Point(449, 114)
        Me.txtBarras.Name = "txtBarras"
        Me.txtBarras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtBarras.Properties.Appearance.Options.UseFont = True
        Me.txtBarras.Properties.AutoHeight = False
        Me.txtBarras.Size = New System.Drawing.Size(108, 23)
        Me.txtBarras.TabIndex = 13
        Me.txtBarras.Visible = False
        '
        'LabelControl33
        '
        Me.LabelControl33.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl33.Appearance.Options.UseFont = True
        Me.LabelControl33.Location = New System.Drawing.Point(16, 97)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl33.TabIndex = 25
        Me.LabelControl33.Text = "Fecha"
        Me.LabelControl33.Visible = False
        '
        'datFecha
        '
        Me.datFecha.EditValue = Nothing
        Me.datFecha.EnterMoveNextControl = True
        Me.datFecha.Location = New System.Drawing.Point(16, 114)
        Me.datFecha.Name = "datFecha"
        Me.datFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.datFecha.Properties.Appearance.Options.UseFont = True
        Me.datFecha.Properties.AutoHeight = False
        Me.datFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.datFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.datFecha.Size = New System.Drawing.Size(83, 23)
        Me.datFecha.TabIndex = 9
        Me.datFecha.Visible = False
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(335, 97)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl21.TabIndex = 23
        Me.LabelControl21.Text = "Ubicación"
        Me.LabelControl21.Visible = False
        '
        'txtUbicacion
        '
        Me.txtUbicacion.EnterMoveNextControl = True
        Me.txtUbicacion.Location = New System.Drawing.Point(335, 114)
        Me.txtUbicacion.Name = "txtUbicacion"
        Me.txtUbicacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtUbicacion.Properties.Appearance.Options.UseFont = True
        Me.txtUbicacion.Properties.AutoHeight = False
        Me.txtUbicacion.Size = New System.Drawing.Size(108, 23)
        Me.txtUbicacion.TabIndex = 12
        Me.txtUbicacion.Visible = False
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(221, 97)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(17, 15)
        Me.LabelControl22.TabIndex = 21
        Me.LabelControl22.Text = "Día"
        Me.LabelControl22.Visible = False
        '
        'txtDia
        '
        Me.txtDia.EnterMoveNextControl = True
        Me.txtDia.Location = New System.Drawing.Point(221, 114)
        Me.txtDia.Name = "txtDia"
        Me.txtDia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDia.Properties.Appearance.Options.UseFont = True
        Me.txtDia.Properties.AutoHeight = False
        Me.txtDia.Size = New System.Drawing.Size(108, 23)
        Me.txtDia.TabIndex = 11
        Me.txtDia.Visible = False
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.Location = New System.Drawing.Point(107, 97)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl23.TabIndex = 19
        Me.LabelControl23.Text = "Forma Pago"
        Me.LabelControl23.Visible = False
        '
        'txtFP
        '
        Me.txtFP.EnterMoveNextControl = True
        Me.txtFP.Location = New System.Drawing.Point(107, 114)
        Me.txtFP.Name = "txtFP"
        Me.txtFP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtFP.Properties.Appearance.Options.UseFont = True
        Me.txtFP.Properties.AutoHeight = False
        Me.txtFP.Size = New System.Drawing.Size(108, 23)
        Me.txtFP.TabIndex = 10
        Me.txtFP.Visible = False
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(130, 54)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl24.TabIndex = 17
        Me.LabelControl24.Text = "Cliente"
        Me.LabelControl24.Visible = False
        '
        'txtCliente
        '
        Me.txtCliente.EnterMoveNextControl = True
        Me.txtCliente.Location = New System.Drawing.Point(130, 71)
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCliente.Properties.Appearance.Options.UseFont = True
        Me.txtCliente.Properties.AutoHeight = False
        Me.txtCliente.Size = New System.Drawing.Size(108, 23)
        Me.txtCliente.TabIndex = 7
        Me.txtCliente.Visible = False
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(16, 54)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl25.TabIndex = 15
        Me.LabelControl25.Text = "Almacén"
        Me.LabelControl25.Visible = False
        '
        'txtAlmacen
        '
        Me.txtAlmacen.EnterMoveNextControl = True
        Me.txtAlmacen.Location = New System.Drawing.Point(16, 71)
        Me.txtAlmacen.Name = "txtAlmacen"
        Me.txtAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAlmacen.Properties.Appearance.Options.UseFont = True
        Me.txtAlmacen.Properties.AutoHeight = False
        Me.txtAlmacen.Size = New System.Drawing.Size(108, 23)
        Me.txtAlmacen.TabIndex = 5
        Me.txtAlmacen.Visible = False
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Location = New System.Drawing.Point(244, 54)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(44, 15)
        Me.LabelControl26.TabIndex = 13
        Me.LabelControl26.Text = "Nombre"
        Me.LabelControl26.Visible = False
        '
        'txtNombreEti
        '
        Me.txtNombreEti.EnterMoveNextControl = True
        Me.txtNombreEti.Location = New System.Drawing.Point(244, 71)
        Me.txtNombreEti.Name = "txtNombreEti"
        Me.txtNombreEti.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombreEti.Properties.Appearance.Options.UseFont = True
        Me.txtNombreEti.Properties.AutoHeight = False
        Me.txtNombreEti.Size = New System.Drawing.Size(290, 23)
        Me.txtNombreEti.TabIndex = 8
        Me.txtNombreEti.Visible = False
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl27.Appearance.Options.UseFont = True
        Me.LabelControl27.Location = New System.Drawing.Point(765, 11)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl27.TabIndex = 11
        Me.LabelControl27.Text = "Precio"
        '
        'txtPrecio
        '
        Me.txtPrecio.EnterMoveNextControl = True
        Me.txtPrecio.Location = New System.Drawing.Point(720, 28)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPrecio.Properties.Appearance.Options.UseFont = True
        Me.txtPrecio.Properties.AutoHeight = False
        Me.txtPrecio.Size = New System.Drawing.Size(73, 23)
        Me.txtPrecio.TabIndex = 6
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.Location = New System.Drawing.Point(671, 11)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl28.TabIndex = 9
        Me.LabelControl28.Text = "Cantidad"
        '
        'txtCantidad
        '
        Me.txtCantidad.EnterMoveNextControl = True
        Me.txtCantidad.Location = New System.Drawing.Point(640, 28)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Size = New System.Drawing.Size(74, 23)
        Me.txtCantidad.TabIndex = 4
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.Location = New System.Drawing.Point(528, 11)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(23, 15)
        Me.LabelControl29.TabIndex = 7
        Me.LabelControl29.Text = "EAN"
        '
        'txtEAN
        '
        Me.txtEAN.EnterMoveNextControl = True
        Me.txtEAN.Location = New System.Drawing.Point(526, 28)
        Me.txtEAN.Name = "txtEAN"
        Me.txtEAN.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtEAN.Properties.Appearance.Options.UseFont = True
        Me.txtEAN.Properties.AutoHeight = False
        Me.txtEAN.Size = New System.Drawing.Size(108, 23)
        Me.txtEAN.TabIndex = 3
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.Location = New System.Drawing.Point(208, 11)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(62, 15)
        Me.LabelControl30.TabIndex = 5
        Me.LabelControl30.Text = "Descripción"
        '
        'txtDescriEti
        '
        Me.txtDescriEti.EnterMoveNextControl = True
        Me.txtDescriEti.Location = New System.Drawing.Point(208, 28)
        Me.txtDescriEti.Name = "txtDescriEti"
        Me.txtDescriEti.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDescriEti.Properties.Appearance.Options.UseFont = True
        Me.txtDescriEti.Properties.AutoHeight = False
        Me.txtDescriEti.Size = New System.Drawing.Size(312, 23)
        Me.txtDescriEti.TabIndex = 2
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.Location = New System.Drawing.Point(86, 11)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl31.TabIndex = 3
        Me.LabelControl31.Text = "Referencia"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Location = New System.Drawing.Point(16, 11)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl32.TabIndex = 2
        Me.LabelControl32.Text = "Codigo"
        '
        'txtReferenciaEti
        '
        Me.txtReferenciaEti.EnterMoveNextControl = True
        Me.txtReferenciaEti.Location = New System.Drawing.Point(86, 28)
        Me.txtReferenciaEti.Name = "txtReferenciaEti"
        Me.txtReferenciaEti.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtReferenciaEti.Properties.Appearance.Options.UseFont = True
        Me.txtReferenciaEti.Properties.AutoHeight = False
        Me.txtReferenciaEti.Size = New System.Drawing.Size(115, 23)
        Me.txtReferenciaEti.TabIndex = 1
        '
        'txtIDEti
        '
        Me.txtIDEti.EnterMoveNextControl = True
        Me.txtIDEti.Location = New System.Drawing.Point(16, 28)
        Me.txtIDEti.Name = "txtIDEti"
        Me.txtIDEti.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIDEti.Properties.Appearance.Options.UseFont = True
        Me.txtIDEti.Properties.AutoHeight = False
        Me.txtIDEti.Properties.ReadOnly = True
        Me.txtIDEti.Size = New System.Drawing.Size(66, 23)
        Me.txtIDEti.TabIndex = 0
        '
        'GroupControlAR
        '
        Me.GroupControlAR.Controls.Add(Me.LabelControl38)
        Me.GroupControlAR.Controls.Add(Me.txtReferenciaAlias)
        Me.GroupControlAR.Controls.Add(Me.LabelControl39)
        Me.GroupControlAR.Controls.Add(Me.LabelControl40)
        Me.GroupControlAR.Controls.Add(Me.txtAlias)
        Me.GroupControlAR.Controls.Add(Me.txtIDAlias)
        Me.GroupControlAR.Location = New System.Drawing.Point(744, 103)
        Me.GroupControlAR.Name = "GroupControlAR"
        Me.GroupControlAR.Size = New System.Drawing.Size(53, 74)
        Me.GroupControlAR.TabIndex = 1741
        Me.GroupControlAR.Visible = False
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Location = New System.Drawing.Point(384, 11)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl38.TabIndex = 5
        Me.LabelControl38.Text = "Referencia"
        '
        'txtReferenciaAlias
        '
        Me.txtReferenciaAlias.Location = New System.Drawing.Point(384, 28)
        Me.txtReferenciaAlias.Name = "txtReferenciaAlias"
        Me.txtReferenciaAlias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtReferenciaAlias.Properties.Appearance.Options.UseFont = True
        Me.txtReferenciaAlias.Properties.AutoHeight = False
        Me.txtReferenciaAlias.Size = New System.Drawing.Size(210, 23)
        Me.txtReferenciaAlias.TabIndex = 2
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.Location = New System.Drawing.Point(168, 11)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl39.TabIndex = 3
        Me.LabelControl39.Text = "Alias"
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.Location = New System.Drawing.Point(16, 11)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(11, 15)
        Me.LabelControl40.TabIndex = 2
        Me.LabelControl40.Text = "ID"
        '
        'txtAlias
        '
        Me.txtAlias.EnterMoveNextControl = True
        Me.txtAlias.Location = New System.Drawing.Point(168, 28)
        Me.txtAlias.Name = "txtAlias"
        Me.txtAlias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAlias.Properties.Appearance.Options.UseFont = True
        Me.txtAlias.Properties.AutoHeight = False
        Me.txtAlias.Size = New System.Drawing.Size(210, 23)
        Me.txtAlias.TabIndex = 1
        '
        'txtIDAlias
        '
        Me.txtIDAlias.EnterMoveNextControl = True
        Me.txtIDAlias.Location = New System.Drawing.Point(16, 28)
        Me.txtIDAlias.Name = "txtIDAlias"
        Me.txtIDAlias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIDAlias.Properties.Appearance.Options.UseFont = True
        Me.txtIDAlias.Properties.AutoHeight = False
        Me.txtIDAlias.Properties.ReadOnly = True
        Me.txtIDAlias.Size = New System.Drawing.Size(148, 23)
        Me.txtIDAlias.TabIndex = 0
        '
        'GroupControlSubCuentas
        '
        Me.GroupControlSubCuentas.Controls.Add(Me.chkControlGastos)
        Me.GroupControlSubCuentas.Controls.Add(Me.chkNoEditar)
        Me.GroupControlSubCuentas.Controls.Add(Me.LabelControl62)
        Me.GroupControlSubCuentas.Controls.Add(Me.txtDescriGrupoSubCta)
        Me.GroupControlSubCuentas.Controls.Add(Me.LabelControl63)
        Me.GroupControlSubCuentas.Controls.Add(Me.txtGrupoSubCta)
        Me.GroupControlSubCuentas.Controls.Add(Me.LabelControl66)
        Me.GroupControlSubCuentas.Controls.Add(Me.txtEpigrafeSubCta)
        Me.GroupControlSubCuentas.Controls.Add(Me.LabelControl67)
        Me.GroupControlSubCuentas.Controls.Add(Me.txtTituloSubCta)
        Me.GroupControlSubCuentas.Controls.Add(Me.LabelControl68)
        Me.GroupControlSubCuentas.Controls.Add(Me.txtCodigoSubCta)
        Me.GroupControlSubCuentas.Location = New System.Drawing.Point(704, 241)
        Me.GroupControlSubCuentas.Name = "GroupControlSubCuentas"
        Me.GroupControlSubCuentas.Size = New System.Drawing.Size(117, 109)
        Me.GroupControlSubCuentas.TabIndex = 1746
        Me.GroupControlSubCuentas.Visible = False
        '
        'chkControlGastos
        '
        Me.chkControlGastos.Location = New System.Drawing.Point(777, 28)
        Me.chkControlGastos.Name = "chkControlGastos"
        Me.chkControlGastos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkControlGastos.Properties.Appearance.Options.UseFont = True
        Me.chkControlGastos.Properties.Caption = "Control Gastos"
        Me.chkControlGastos.Size = New System.Drawing.Size(114, 20)
        Me.chkControlGastos.TabIndex = 6
        Me.chkControlGastos.Visible = False
        '
        'chkNoEditar
        '
        Me.chkNoEditar.EnterMoveNextControl = True
        Me.chkNoEditar.Location = New System.Drawing.Point(777, 71)
        Me.chkNoEditar.Name = "chkNoEditar"
        Me.chkNoEditar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkNoEditar.Properties.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.chkNoEditar.Properties.Appearance.Options.UseFont = True
        Me.chkNoEditar.Properties.Appearance.Options.UseForeColor = True
        Me.chkNoEditar.Properties.Caption = "No Editar"
        Me.chkNoEditar.Size = New System.Drawing.Size(87, 20)
        Me.chkNoEditar.TabIndex = 2
        Me.chkNoEditar.Visible = False
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.Location = New System.Drawing.Point(239, 54)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(98, 15)
        Me.LabelControl62.TabIndex = 11
        Me.LabelControl62.Text = "Descripcion Grupo"
        Me.LabelControl62.Visible = False
        '
        'txtDescriGrupoSubCta
        '
        Me.txtDescriGrupoSubCta.EnterMoveNextControl = True
        Me.txtDescriGrupoSubCta.Location = New System.Drawing.Point(237, 71)
        Me.txtDescriGrupoSubCta.Name = "txtDescriGrupoSubCta"
        Me.txtDescriGrupoSubCta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDescriGrupoSubCta.Properties.Appearance.Options.UseFont = True
        Me.txtDescriGrupoSubCta.Properties.AutoHeight = False
        Me.txtDescriGrupoSubCta.Size = New System.Drawing.Size(511, 23)
        Me.txtDescriGrupoSubCta.TabIndex = 5
        Me.txtDescriGrupoSubCta.Visible = False
        '
        'LabelControl63
        '
        Me.LabelControl63.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl63.Appearance.Options.UseFont = True
        Me.LabelControl63.Location = New System.Drawing.Point(129, 54)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl63.TabIndex = 9
        Me.LabelControl63.Text = "Grupo"
        Me.LabelControl63.Visible = False
        '
        'txtGrupoSubCta
        '
        Me.txtGrupoSubCta.EnterMoveNextControl = True
        Me.txtGrupoSubCta.Location = New System.Drawing.Point(127, 71)
        Me.txtGrupoSubCta.Name = "txtGrupoSubCta"
        Me.txtGrupoSubCta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtGrupoSubCta.Properties.Appearance.Options.UseFont = True
        Me.txtGrupoSubCta.Properties.AutoHeight = False
        Me.txtGrupoSubCta.Size = New System.Drawing.Size(104, 23)
        Me.txtGrupoSubCta.TabIndex = 4
        Me.txtGrupoSubCta.Visible = False
        '
        'LabelControl66
        '
        Me.LabelControl66.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl66.Appearance.Options.UseFont = True
        Me.LabelControl66.Location = New System.Drawing.Point(16, 54)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(43, 15)
        Me.LabelControl66.TabIndex = 7
        Me.LabelControl66.Text = "Epigrafe"
        Me.LabelControl66.Visible = False
        '
        'txtEpigrafeSubCta
        '
        Me.txtEpigrafeSubCta.EditValue = "                     "
        Me.txtEpigrafeSubCta.EnterMoveNextControl = True
        Me.txtEpigrafeSubCta.Location = New System.Drawing.Point(16, 71)
        Me.txtEpigrafeSubCta.Name = "txtEpigrafeSubCta"
        Me.txtEpigrafeSubCta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtEpigrafeSubCta.Properties.Appearance.Options.UseFont = True
        Me.txtEpigrafeSubCta.Properties.AutoHeight = False
        Me.txtEpigrafeSubCta.Size = New System.Drawing.Size(108, 23)
        Me.txtEpigrafeSubCta.TabIndex = 3
        Me.txtEpigrafeSubCta.Visible = False
        '
        'LabelControl67
        '
        Me.LabelControl67.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl67.Appearance.Options.UseFont = True
        Me.LabelControl67.Location = New System.Drawing.Point(122, 11)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(30, 15)
        Me.LabelControl67.TabIndex = 5
        Me.LabelControl67.Text = "Titulo"
        '
        'txtTituloSubCta
        '
        Me.txtTituloSubCta.EnterMoveNextControl = True
        Me.txtTituloSubCta.Location = New System.Drawing.Point(120, 28)
        Me.txtTituloSubCta.Name = "txtTituloSubCta"
        Me.txtTituloSubCta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTituloSubCta.Properties.Appearance.Options.UseFont = True
        Me.txtTituloSubCta.Properties.AutoHeight = False
        Me.txtTituloSubCta.Size = New System.Drawing.Size(628, 23)
        Me.txtTituloSubCta.TabIndex = 1
        '
        'LabelControl68
        '
        Me.LabelControl68.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl68.Appearance.Options.UseFont = True
        Me.LabelControl68.Location = New System.Drawing.Point(16, 11)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl68.TabIndex = 3
        Me.LabelControl68.Text = "Codigo"
        '
        'txtCodigoSubCta
        '
        Me.txtCodigoSubCta.EnterMoveNextControl = True
        Me.txtCodigoSubCta.Location = New System.Drawing.Point(16, 28)
        Me.txtCodigoSubCta.Name = "txtCodigoSubCta"
        Me.txtCodigoSubCta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigoSubCta.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoSubCta.Properties.AutoHeight = False
        Me.txtCodigoSubCta.Size = New System.Drawing.Size(101, 23)
        Me.txtCodigoSubCta.TabIndex = 0
        '
        'GroupControlFPNo
        '
        Me.GroupControlFPNo.Controls.Add(Me.LabelControl37)
        Me.GroupControlFPNo.Controls.Add(Me.txtAImporte)
        Me.GroupControlFPNo.Controls.Add(Me.LabelControl41)
        Me.GroupControlFPNo.Controls.Add(Me.txtDeImporte)
        Me.GroupControlFPNo.Controls.Add(Me.LabelControl42)
        Me.GroupControlFPNo.Controls.Add(Me.txtTipoFPNo)
        Me.GroupControlFPNo.Controls.Add(Me.LabelControl43)
        Me.GroupControlFPNo.Controls.Add(Me.txtCodigoFPNo)
        Me.GroupControlFPNo.Controls.Add(Me.LabelControl44)
        Me.GroupControlFPNo.Controls.Add(Me.txtNombreFPNo)
        Me.GroupControlFPNo.Controls.Add(Me.LabelControl45)
        Me.GroupControlFPNo.Controls.Add(Me.LabelControl46)
        Me.GroupControlFPNo.Controls.Add(Me.txtFormaPagoNo)
        Me.GroupControlFPNo.Controls.Add(Me.txtIDFPNo)
        Me.GroupControlFPNo.Location = New System.Drawing.Point(910, 233)
        Me.GroupControlFPNo.Name = "GroupControlFPNo"
        Me.GroupControlFPNo.Size = New System.Drawing.Size(45, 109)
        Me.GroupControlFPNo.TabIndex = 1742
        Me.GroupControlFPNo.Visible = False
        '
        'LabelControl37
        '
        Me.LabelControl37.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl37.Appearance.Options.UseFont = True
        Me.LabelControl37.Location = New System.Drawing.Point(342, 54)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(53, 15)
        Me.LabelControl37.TabIndex = 13
        Me.LabelControl37.Text = "A Importe"
        '
        'txtAImporte
        '
        Me.txtAImporte.Location = New System.Drawing.Point(340, 71)
        Me.txtAImporte.Name = "txtAImporte"
        Me.txtAImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtAImporte.Properties.Appearance.Options.UseFont = True
        Me.txtAImporte.Properties.AutoHeight = False
        Me.txtAImporte.Size = New System.Drawing.Size(108, 23)
        Me.txtAImporte.TabIndex = 21
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.Location = New System.Drawing.Point(228, 54)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(59, 15)
        Me.LabelControl41.TabIndex = 11
        Me.LabelControl41.Text = "De Importe"
        '
        'txtDeImporte
        '
        Me.txtDeImporte.EnterMoveNextControl = True
        Me.txtDeImporte.Location = New System.Drawing.Point(226, 71)
        Me.txtDeImporte.Name = "txtDeImporte"
        Me.txtDeImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDeImporte.Properties.Appearance.Options.UseFont = True
        Me.txtDeImporte.Properties.AutoHeight = False
        Me.txtDeImporte.Size = New System.Drawing.Size(108, 23)
        Me.txtDeImporte.TabIndex = 20
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.Location = New System.Drawing.Point(106, 54)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(23, 15)
        Me.LabelControl42.TabIndex = 9
        Me.LabelControl42.Text = "Tipo"
        '
        'txtTipoFPNo
        '
        Me.txtTipoFPNo.EnterMoveNextControl = True
        Me.txtTipoFPNo.Location = New System.Drawing.Point(104, 71)
        Me.txtTipoFPNo.Name = "txtTipoFPNo"
        Me.txtTipoFPNo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTipoFPNo.Properties.Appearance.Options.UseFont = True
        Me.txtTipoFPNo.Properties.AutoHeight = False
        Me.txtTipoFPNo.Size = New System.Drawing.Size(118, 23)
        Me.txtTipoFPNo.TabIndex = 19
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.Location = New System.Drawing.Point(16, 54)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl43.TabIndex = 7
        Me.LabelControl43.Text = "Codigo"
        '
        'txtCodigoFPNo
        '
        Me.txtCodigoFPNo.EditValue = "                     "
        Me.txtCodigoFPNo.EnterMoveNextControl = True
        Me.txtCodigoFPNo.Location = New System.Drawing.Point(16, 71)
        Me.txtCodigoFPNo.Name = "txtCodigoFPNo"
        Me.txtCodigoFPNo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigoFPNo.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
