' Looks up a product reference on the supplier delivery-note form and loads it into the line-entry
' controls, a working structure and the supplier price history grid. InformacionRef reads one
' Articulos row, fills labels and editors, and records limits and flags in struControlArticulo. It
' then applies supplier-specific pricing and loads the image, coefficient and rental days. Last it
' calls InfoUltimoPrecioDto, which fills the history grid for the current reference and supplier.
' Double-clicking a history row copies its price and discount back into the editors, accepts the
' line and refreshes the grid.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents txtDescripcion As DevExpress.XtraEditors.TextEdit

#Region "Consulta Información Referencia"

    ''' <summary>
    ''' The form is cleared first so no value from the previously shown reference survives. A
    ''' reference that is missing, inactive or used for sub-rental returns no row, and the form is
    ''' left empty. With bEsDetalleLote set, the supplier price and discount step is skipped, so the
    ''' editors keep the product card values.
    ''' </summary>
    Public Sub InformacionRef(ByVal sRef As String, Optional ByVal bEsDetalleLote As Boolean = False) 'bEsDetalleLote para no contemplar los Dtos o Precio de la ficha General de Articulos para Lotes
        BorrarDatos() 'Borramos Datos
        Dim strSql As String
        strSql = "SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, numBultosPalets, numMinimoCompra, bolMinCompra, numMinimoVenta, bolMinVenta, numUniCaja, numPeso," &
                            "numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4, numTarifaCoste, numDtoTarifaCoste, bolLote, strRutaImagen, bolNoAplicarCoef, bolCoeficientePorUno, bNoControlDispo, " &
                            "strUdesMedida, bolSinDto, bolObsoleto, bolInactivo, bIncluirPreLote, bIncluirPreArtiLote, bIncluirTodosPreLote" &
                            " FROM Articulos" &
                            " WHERE strReferencia='" & Replace(sRef, "'", "''") & "'" & _
                            " AND bolInactivo=0" & _
                            " AND bolSubAlquiler=0 "
        Dim Tabla As DataTable = objFunciones.LlenarDataTable(strSql)
        Dim Registro As DataRow = Nothing
        If Tabla.Rows.Count = 0 Then
            BorrarDatos()
        Else
            ' When several rows match, each one overwrites the controls in turn and Registro is
            ' left on the last row. Lines after the loop read that row, and it is never Nothing
            ' there because the table has at least one row.
            For Each Registro In Tabla.Rows
                If objFunciones.QuitarNulo(Registro.Item("strNotas")) <> "" Then objMsgBoxVoz.Alerta(Registro.Item("strNotas"), Nothing)
                txtReferencia.Text = objFunciones.QuitarNulo(Registro.Item("strReferencia"))
                txtDescripcion.Text = objFunciones.QuitarNulo(Registro.Item("strDescripcion"))
                ' While chkMantener is checked, the group and subgroup the user already picked are
                ' kept and not replaced by the product's own.
                If chkMantener.Checked = False Then
                    slueGrupoRef.EditValue = objFunciones.QuitarNulo(Registro.Item("strCdGrupoRef"))
                    Dim dr = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                    If dr Is Nothing Then
                        txtGrupoRef.Text = ""
                    Else
                        txtGrupoRef.Text = DirectCast(dr, System.Data.DataRowView).Row.ItemArray(1)
                    End If
                    '------------------------------------------------
                    Dim drSub = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)
                    slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(Registro.Item("strCdSubGrupoRef"))
                    If drSub Is Nothing Then
                        txtSubGrupoRef.Text = ""
                    Else
                        txtSubGrupoRef.Text = DirectCast(drSub, System.Data.DataRowView).Row.ItemArray(1)
                    End If
                    ' The text shown by each lookup editor overwrites the name taken from the
                    ' lookup row just above.
                    txtGrupoRef.Text = slueGrupoRef.Text
                    txtSubGrupoRef.Text = slueSubGrupoRef.Text
                End If
                PanelGrupos.Visible = True
                ' This and the following numeric limits are stored only when they are nonzero, so
                ' a zero leaves struControlArticulo and the label untouched.
                If objFunciones.QuitarNuloN(Registro.Item("numBultosPalets")) <> 0 Then struControlArticulo.nBultosPalets = objFunciones.QuitarNuloN(Registro.Item("numBultosPalets"))
                If objFunciones.QuitarNuloN(Registro.Item("numMinimoCompra")) <> 0 Then
                    lblMinimoCompra.Visible = True
                    lblMinimoCompra.Text = "Mínimo Compra: " & objFunciones.QuitarNuloN(Registro.Item("numMinimoCompra"))
                    struControlArticulo.nMinimoCompra = objFunciones.QuitarNuloN(Registro.Item("numMinimoCompra"))
                    struControlArticulo.bMinCompra = objFunciones.QuitarNuloN(Registro.Item("bolMinCompra"))
                End If
                If objFunciones.QuitarNuloN(Registro.Item("numMinimoVenta")) <> 0 Then
                    lblMinimoVenta.Visible = True
                    lblMinimoVenta.Text = "Mínimo Venta: " & objFunciones.QuitarNuloN(Registro.Item("numMinimoVenta"))
                    struControlArticulo.nMinimoVenta = objFunciones.QuitarNuloN(Registro.Item("numMinimoVenta"))
                    struControlArticulo.bMinVenta = objFunciones.QuitarNuloN(Registro.Item("bolMinVenta"))
                End If
                If objFunciones.QuitarNuloN(Registro.Item("numUniCaja")) <> 0 Then
                    lblUniCaja.Visible = True
                    lblUniCaja.Text = "Und. Caja: " & objFunciones.QuitarNuloN(Registro.Item("numUniCaja"))
                    struControlArticulo.numUniCaja = objFunciones.QuitarNuloN(Registro.Item("numUniCaja"))
                End If
                If objFunciones.QuitarNuloN(Registro.Item("numPeso")) <> 0 Then
                    lblPesoRef.Visible = True
                    lblPesoRef.Text = "Kilos: " & objFunciones.QuitarNuloN(Registro.Item("numPeso"))
                    struControlArticulo.numPeso = objFunciones.QuitarNuloN(Registro.Item("numPeso"))
                End If
                'Mostramos las Unidades de Medida del Producto
                If objFunciones.QuitarNulo(Registro.Item("strUdesMedida")) <> "" Then lblUndMedi.Text = "Und. Medida: " & objFunciones.QuitarNulo(Registro.Item("strUdesMedida"))
                'Precio
                txtPrecio.EditValue = objFunciones.QuitarNuloN(Registro.Item("numTarifaCoste"))
                txtPorDto.EditValue = objFunciones.QuitarNuloN(Registro.Item("numDtoTarifaCoste"))
                chkLote.Checked = objFunciones.QuitarNuloN(Registro.Item("bolLote"))
                If chkLote.Checked = True Then chkLote.Visible = True
                'Si hay que poner Precio Cero para el Articulo Principal
                If objFunciones.QuitarNuloN(Registro.Item("bIncluirPreArtiLote")) = True Then
                    If chkLote.Checked = True Then txtPrecio.EditValue = 0.0
                End If
                ' The value is read straight from the row without the null helper used on the
                ' other fields.
                struControlArticulo.bSinDto = Registro("bolSinDto")
                ' An obsolete product empties the form and leaves the whole method here, so the
                ' supplier pricing, history, image and rental steps below never run for it.
                If Registro.Item("bolObsoleto") = True Then
                    objMsgBoxVoz.Show("Articulo OBSOLETO, No se Permite su Compra", False, False, False, "", "")
                    BorrarDatos()
                    Return
                End If
                If Registro.Item("bolInactivo") = True Then
                    objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento", False, False, False, "", "")
                    BorrarDatos()
                    Return
                End If
            Next
            'Si la Referencia, tiene Precio/Descuento para el Proveedor Actual, se visualizan y se permite modificar
            If bEsDetalleLote = False Then
                ' Family and subfamily come from strCodFamilia and strCodSubFamilia, columns
                ' separate from the group codes shown above. They go to the discount routine with
                ' the price and discount editors and the current supplier code.
                Dim strCdGrupoRef As String = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef, 1, 1, "")
                Dim strCdSubGrupoRef As String = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef, 1, 1, "")
                objFunciones.ControlDescuentosProveedores(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio, strCdGrupoRef, strCdSubGrupoRef, txtCodigo.EditValue, True, "Proveedor", "Proveedores", "numCdProveedor", False)
            End If
            ' The real price and discount are captured after any supplier adjustment and before
            ' the user edits anything.
            struControlArticulo.nPrecioReal = txtPrecio.EditValue
            struControlArticulo.nDtoReal = txtPorDto.EditValue
            'Llamamos al Histórico de Almacén
            HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)
            ' The previous picture is disposed before it is replaced, so its resources are
            ' released on every lookup.
            If picImage.Image IsNot Nothing Then picImage.Image.Dispose()
            ' The stored thumbnail in ArticulosImagen is tried first, and the file path on the
            ' product card is only a fallback.
            picImage.Image = (objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", txtReferencia.Text, 1, 4, ""))
            If picImage.Image Is Nothing Then
                'Cargamos la Primera Imagen en el Control de Imagen
                If objFunciones.QuitarNulo(Registro.Item("strRutaImagen")) <> "" Then
                    Dim FileExist As Boolean = System.IO.File.Exists(Registro("strRutaImagen"))
                    If FileExist Then
                        ' Reading the bytes into a MemoryStream keeps the image file from staying
                        ' locked while the picture is displayed.
                        picImage.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(objFunciones.QuitarNulo(Registro.Item("strRutaImagen")))))
                        picImage.Visible = True
                        Dim sReferImag As String = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, 1, 1, "")
                        ' Only when ArticulosImagen has no row yet is the disk image moved into
                        ' the database. A row is created, the path on the card is blanked and the
                        ' loaded picture is saved as the thumbnail.
                        If sReferImag = "" Then
                            objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')")
                            objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                            'Actualizamos la Referencia y la Ruta en el campo Imagen de la Tabla ArticulosImagen
                            If Not picImage.Image Is Nothing Then objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", 1, picImage.Image, txtReferencia.Text, "")
                        End If
                    Else
                        ' A stale path is only cleared if the user answers Yes, otherwise the card
                        ' keeps it and the question comes back on the next lookup.
                        Dim nResp As MsgBoxResult = objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Articulos", False, True, False,
                                           "¿Desea Eliminar la Ruta de la Ficha de Articulos?", "")
                        If nResp = MsgBoxResult.Yes Then objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                    End If
                End If
            Else
                picImage.Visible = True
            End If
            ' The coefficient check is on by default and cleared only for products flagged
            ' bolNoAplicarCoef.
            chkAplicarCoef.Checked = True
            If Registro("bolNoAplicarCoef") = True Then
                chkAplicarCoef.Checked = False
                struControlArticulo.bNoAplicarCoef = True
            End If
            struControlArticulo.bCoeficientePorUno = Registro("bolCoeficientePorUno")
            struControlArticulo.bNoControlDispo = Registro("bNoControlDispo")
            If struControlArticulo.bNoControlDispo = True Then lblInfoNoControlDisp.Visible = True
            '-----------------------------------------
            'Visualizamos Información Última Compra
            InfoUltimoPrecioDto()
            'Dias de Alquiler
            If chkAlquiler.Checked = True Then
                GrupoDiasAlq.Visible = True
                ' The rental days count both ends, e.g. start on the 1st and return on the 3rd
                ' gives DateDiff 2, plus 1, so 3 days. That count becomes the coefficient unless
                ' the product uses a coefficient of one or is exempt from coefficients. Exempt
                ' products still show the days, but with coefficient 1. In the
                ' coefficient-per-unit branch the days editor is not set.
                If struControlArticulo.bNoAplicarCoef = False Then
                    If struControlArticulo.bCoeficientePorUno = True Then
                        slueCoeficientes.EditValue = 1
                    Else
                        slueCoeficientes.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                        txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                    End If
                Else
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                    slueCoeficientes.EditValue = 1
                End If
            End If
            '-----------------------------------------
            btnOK.Visible = True
            cmdCancelAlta.Visible = True
            'Si Hay que Analizar la Disponibilidad de la Referencia
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True)
            txtCantidad.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fills the history grid with every delivery-note line for the current reference from the
    ''' current supplier, newest date first. Each inner array holds four strings for one grid
    ''' column.
    ''' </summary>
    Private Sub InfoUltimoPrecioDto()
        'Información del Histórico de Precios del proveedor
        Dim struGrid As Funciones.DiseñoGrid
        struGrid.sDatosGridView = {{"Fecha", "fecFecha", "100", "Fecha"},
                                   {"Precio", "numCoste", "100", "Precio"},
                                   {"% Dto.", "numDto", "100", "Porcentaje"},
                                   {"Cantidad", "numCantidad", "100", "Cantidad"}}
        ' The supplier code is formatted with the invariant culture so the SQL always gets a dot
        ' as the decimal separator, whatever the regional settings. An empty code converts to 0.
        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, "", struGrid.sDatosGridView, "", "AlbProveedores", "SELECT AlbProveedores.fecFecha, ConAlbProveedores.strReferencia, ConAlbProveedores.numCantidad, ConAlbProveedores.numDto, ConAlbProveedores.numCoste, ConAlbProveedores.numDiasAlq, ConAlbProveedores.numCoeficiente" & _
                                  " FROM AlbProveedores INNER JOIN ConAlbProveedores ON AlbProveedores.strNumAlbaran = ConAlbProveedores.strNumAlbaran" & _
                                  " WHERE ConAlbProveedores.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") & "' AND AlbProveedores.numCdProvedor= " & Convert.ToDecimal(txtCodigo.EditValue).ToString(System.Globalization.CultureInfo.InvariantCulture) & " ORDER BY AlbProveedores.fecFecha DESC", True, False, False, False, False, Nothing)
        GridHistoBand.Caption = "Histórico de Precios"
        GridHisto.Visible = True
    End Sub

    ''' <summary>
    ''' A double-click on the imgEvolRef column is ignored. Any other cell copies that row's cost
    ''' and discount into the line and accepts it. The grid is then rebuilt so it shows the new
    ''' entry, and focus returns to the reference box for the next line.
    ''' </summary>
    Private Sub GridHistoView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridHistoView.DoubleClick
        'Incluimos los datos la línea de Albarán
        If GridHistoView.FocusedColumn.FieldName = "imgEvolRef" Then Return
        txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numCoste")
        txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")
        AceptarLinea(False, False)

        'Información del Histórico de Precios del proveedor
        InfoUltimoPrecioDto()
        txtReferencia.Focus()
    End Sub

#End Region

End Class
