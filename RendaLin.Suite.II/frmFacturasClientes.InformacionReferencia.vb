' Loads an article into the customer-invoice line editor and reacts to picks from its price
' history. InformacionRef reads the article by reference and fills in its description, groups,
' limits, units, weight and the price for the chosen tariff. It then applies customer discounts,
' warehouse history, the image, the rental coefficient and the history grid. Per-article limits
' and flags go into struControlArticulo. InfoUltimoPrecioDto lists this customer's past invoice
' lines for the reference, newest first. A double-click on one of those rows copies its price and
' discount back, accepts the line and reloads the history.
Imports Funciones

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' BorrarDatos runs first so nothing from the previously loaded article is left on screen.
    ''' Passing bEsDetalleLote = True skips the family and subfamily discount step further down.
    ''' </summary>
    Public Sub InformacionRef(ByVal sRef As String, Optional ByVal bEsDetalleLote As Boolean = False)
        BorrarDatos()

        ' Apostrophes in sRef are doubled, so a reference like O'B becomes 'O''B' inside the SQL
        ' literal. The filter returns only rows with bolInactivo=0 and bolSubAlquiler=0.
        Dim sSQL As String = "SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, numBultosPalets, numMinimoCompra, bolMinCompra, numMinimoVenta, bolMinVenta, numUniCaja, numPeso,numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4, numTarifaCoste, numDtoTarifaCoste, bolLote, strRutaImagen, bolNoAplicarCoef, bolCoeficientePorUno, bolNoAplicarCoef, strUdesMedida, bolSinDto, bolObsoleto, bolInactivo, bIncluirPreLote, bIncluirPreArtiLote, bIncluirTodosPreLote FROM Articulos WHERE strReferencia='" + Replace(sRef, "'", "''") + "' AND bolInactivo=0 AND bolSubAlquiler=0 "

        Dim dtArti As DataTable = objFunciones.LlenarDataTable(sSQL)
        Dim dr As DataRow

        ' When nothing matches, the form is cleared and the method returns before the discount,
        ' image, coefficient or history steps.
        If dtArti.Rows.Count = 0 Then
            BorrarDatos()
            Return
        Else
            ' dr is declared outside the loop, so the last row read is still available to the
            ' image and coefficient code after the loop ends.
            For Each dr In dtArti.Rows
                ' Non-empty article notes are shown as an alert before any field is filled.
                If objFunciones.QuitarNulo(dr("strNotas")) <> "" Then objMsgBoxVoz.Alerta(dr("strNotas"), Nothing)
                txtReferencia.Text = objFunciones.QuitarNulo(dr("strReferencia"))
                txtDescripcion.Text = objFunciones.QuitarNulo(dr("strDescripcion"))

                Dim oGrupoArti As Object
                Dim oSubArti As Object

                'Fichero de Articulos
                If chkMantener.Checked = False Then

                    ' Group and subgroup are reloaded from the article only when chkMantener is
                    ' unchecked. When it is checked, the user's current group selection is kept.
                    slueGrupoRef.EditValue = objFunciones.QuitarNulo(dr("strCdGrupoRef"))
                    oGrupoArti = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                    If oGrupoArti Is Nothing Then
                        txtGrupoRef.Text = ""
                    Else
                        ' The second column of the lookup row is taken as the group name.
                        txtGrupoRef.Text = CType(oGrupoArti, DataRowView).Row.ItemArray(1)
                    End If

                    oSubArti = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)

                    slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(dr("strCdSubGrupoRef"))
                    If oSubArti Is Nothing Then
                        txtSubGrupoRef.Text = ""
                    Else
                        txtSubGrupoRef.Text = CType(oSubArti, DataRowView).Row.ItemArray(1)
                    End If

                    ' These final assignments use the lookup editors' display text and overwrite
                    ' the label values set just above.
                    txtGrupoRef.Text = slueGrupoRef.Text
                    txtSubGrupoRef.Text = slueSubGrupoRef.Text

                End If
                PanelGrupos.Visible = True

                ' A zero value counts as not set, so the label and the struct field keep what
                ' BorrarDatos left. For example, numMinimoCompra 0 shows no label, while 12 shows
                ' "Mínimo Compra: 12" and stores 12 plus the bolMinCompra flag.
                If objFunciones.QuitarNuloN(dr("numBultosPalets")) <> 0 Then struControlArticulo.nBultosPalets = objFunciones.QuitarNuloN(dr("numBultosPalets"))
                If objFunciones.QuitarNuloN(dr("numMinimoCompra")) <> 0 Then
                    lblMinimoCompra.Visible = True
                    lblMinimoCompra.Text = "Mínimo Compra: " & objFunciones.QuitarNuloN(dr("numMinimoCompra"))
                    struControlArticulo.nMinimoCompra = objFunciones.QuitarNuloN(dr("numMinimoCompra"))
                    struControlArticulo.bMinCompra = objFunciones.QuitarNuloN(dr("bolMinCompra"))
                End If
                If objFunciones.QuitarNuloN(dr("numMinimoVenta")) <> 0 Then
                    lblMinimoVenta.Visible = True
                    lblMinimoVenta.Text = "Mínimo Venta: " & objFunciones.QuitarNuloN(dr("numMinimoVenta"))
                    struControlArticulo.nMinimoVenta = objFunciones.QuitarNuloN(dr("numMinimoVenta"))
                    struControlArticulo.bMinVenta = objFunciones.QuitarNuloN(dr("bolMinVenta"))
                End If
                If objFunciones.QuitarNuloN(dr("numUniCaja")) <> 0 Then
                    lblUniCaja.Visible = True
                    lblUniCaja.Text = "Und. Caja: " & objFunciones.QuitarNuloN(dr("numUniCaja"))
                    struControlArticulo.numUniCaja = objFunciones.QuitarNuloN(dr("numUniCaja"))
                End If
                If objFunciones.QuitarNuloN(dr("numPeso")) <> 0 Then
                    lblPesoRef.Visible = True
                    lblPesoRef.Text = "Kilos: " & objFunciones.QuitarNuloN(dr("numPeso"))
                    struControlArticulo.numPeso = objFunciones.QuitarNuloN(dr("numPeso"))
                End If

                ' The unit-of-measure label changes only when the article has a unit text.
                If objFunciones.QuitarNulo(dr("strUdesMedida")) <> "" Then lblUndMedi.Text = "Und. Medida: " & objFunciones.QuitarNulo(dr("strUdesMedida"))

                'Asignación de Precio
                Select Case seTarifa.EditValue
                    ' Tariff 0 takes the retail price numPVP and tariffs 1 to 4 take the matching
                    ' column. Any other tariff value leaves txtPrecio unchanged.
                    Case 0
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr("numPVP"))

                    Case 1
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr("numTarifa1"))

                    Case 2
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr("numTarifa2"))

                    Case 3
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr("numTarifa3"))

                    Case 4
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dr("numTarifa4"))

                End Select
                'Fin Asignación de Precio

                chkLote.Checked = objFunciones.QuitarNuloN(dr("bolLote"))
                ' The lot checkbox is made visible only for lot articles; otherwise its visibility
                ' is not touched here.
                If chkLote.Checked = True Then chkLote.Visible = True

                If objFunciones.QuitarNuloN(dr("bIncluirPreArtiLote")) = True Then
                    If chkLote.Checked = True Then
                        txtPrecio.EditValue = 0.0# ' Borra el precio del Artículo Anterior, si es que lo hubiera por si el Nuevo es de Tipo Lote
                    End If
                End If

                struControlArticulo.bSinDto = dr("bolSinDto")

                If dr("bolInactivo") = True Then
                    objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento", False, False, False, "", "")
                    BorrarDatos()
                    Exit Sub
                End If
            Next
        End If

        If bEsDetalleLote = False Then
            ' The family and subfamily codes are fetched one at a time and passed, with the
            ' customer code and the price and discount editors, to ControlDescuentosClientes.
            Dim sFamilia As String = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef, NumTipoDato.Text, NumTipoDato.Text, "")
            Dim sSubFamilia As String = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef, NumTipoDato.Text, NumTipoDato.Text, "")
            objFunciones.ControlDescuentosClientes(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio, sFamilia, sSubFamilia, txtCodigo.EditValue, True, "Cliente", "Clientes", "numCdCliente", False)
        End If

        ' The price and discount as they stand after the tariff and customer-discount steps are
        ' kept as nPrecioReal and nDtoReal.
        struControlArticulo.nPrecioReal = txtPrecio.EditValue
        struControlArticulo.nDtoReal = txtPorDto.EditValue

        HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)

        ' The previous image is disposed before it is replaced, so its resources are released.
        If picImage.Image IsNot Nothing Then picImage.Image.Dispose()
        picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", txtReferencia.Text, NumTipoDato.Text, NumTipoDato.Imagen, "")

        ' With no stored thumbnail, the code falls back to the file path saved on the article.
        If picImage.Image Is Nothing Then
            If objFunciones.QuitarNulo(dr("strRutaImagen")) <> "" Then
                If System.IO.File.Exists(dr("strRutaImagen")) Then
                    ' The file's bytes are loaded into a MemoryStream, so the image does not hold
                    ' the file open.
                    picImage.Image = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(objFunciones.QuitarNulo(dr("strRutaImagen")))))
                    picImage.Visible = True

                    Dim sRefImg As String = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.Text, NumTipoDato.Text, "")

                    ' If the article has no ArticulosImagen row yet, a row is created, the file
                    ' path is cleared from Articulos and the image is saved as the thumbnail.
                    ' Later loads then get it from the database.
                    If sRefImg = "" Then
                        objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')")
                        objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")

                        If Not picImage.Image Is Nothing Then objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", 1, picImage.Image, txtReferencia.Text, "")
                    End If
                Else
                    ' When the stored path points to a missing file, the user is asked whether to
                    ' remove it, and the path is cleared only on Yes.
                    Dim Respuesta As MsgBoxResult = objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Articulos", False, True, False, "¿Desea Eliminar la Ruta de la ficha de Articulos?", "")  'informamos al usuario/a
                    If Respuesta = vbYes Then objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                End If
            End If
        Else
            picImage.Visible = True
        End If

        ' The coefficient applies by default and is switched off only when the article has
        ' bolNoAplicarCoef set.
        chkAplicarCoef.Checked = True
        If dr("bolNoAplicarCoef") = True Then
            chkAplicarCoef.Checked = False
            struControlArticulo.bNoAplicarCoef = True
        End If
        struControlArticulo.bCoeficientePorUno = dr("bolCoeficientePorUno")
        struControlArticulo.bNoAplicarCoef = dr("bolNoAplicarCoef")

        InfoUltimoPrecioDto()

        ' Rental days are counted inclusively. A start on the 1st and return on the 3rd gives
        ' DateDiff 2 + 1 = 3. The coefficient is 1 when bCoeficientePorUno is set or the
        ' coefficient is disabled, and otherwise equals those days.
        If chkAlquiler.Checked = True Then
            GrupoDiasAlq.Visible = True
            If struControlArticulo.bNoAplicarCoef = False Then
                If struControlArticulo.bCoeficientePorUno = True Then
                    slueCoeficientes.EditValue = 1
                Else
                    slueCoeficientes.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                End If
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                slueCoeficientes.EditValue = 1
            End If
        End If

        btnOK.Visible = True
        cmdCancelAlta.Visible = True

        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
            ' For a rental company, a customer flagged bolSinCoef forces the coefficient to 1,
            ' overriding the value chosen above.
            If CBool(objFunciones.Vinculo("Clientes", "bolSinCoef", "numCdCliente", txtCodigo.EditValue, NumTipoDato.Numerico, NumTipoDato.Booleano, "")) Then slueCoeficientes.EditValue = 1
        End If

        ' Focus moves to the quantity so the user can enter it next.
        txtCantidad.Focus()
    End Sub

    Private Sub InfoUltimoPrecioDto()
        'Mostramos el histórico de precios y descuentos de este artículo para este cliente
        Dim struDiseño As New DiseñoGrid 'Llamada a estructura del DataView del GRID
        ' Each row gives four settings for one grid column: caption, field name, width and a
        ' format label.
        struDiseño.sDatosGridView = New String(,) {{"Fecha", "fecFecha", "100", "Fecha"}, {"Precio", "numPrecio", "100", "Precio"}, {"% Dto.", "numDto", "100", "Porcentaje"}, {"Cantidad", "numCantidad", "100", "Cantidad"}}
        ' The customer code is formatted with the invariant culture, so a decimal value is written
        ' with a dot (12.5, not 12,5) inside the SQL text.
        Dim sCdCliente As String = Convert.ToDecimal(txtCodigo.EditValue).ToString(System.Globalization.CultureInfo.InvariantCulture)
        ' Invoice headers and lines are joined on invoice number to get the date for each past
        ' line of this reference for this customer, newest first.
        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, "", struDiseño.sDatosGridView, "", "FacClientes", "SELECT FacClientes.fecFecha, ConFacClientes.strReferencia, ConFacClientes.numCantidad, ConFacClientes.numDto, ConFacClientes.numPrecio, ConFacClientes.numDiasAlq, ConFacClientes.numCoeficiente FROM FacClientes INNER JOIN ConFacClientes ON FacClientes.strNumFactura = ConFacClientes.strNumFactura WHERE ConFacClientes.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") & "' AND FacClientes.numCdCliente = " & sCdCliente & " ORDER BY FacClientes.fecFecha DESC", True, False, False, False, False, Nothing)
        GridHistoBand.Caption = "Histórico de Precios"
        GridHisto.Visible = True
    End Sub

    Private Sub GridHistoView_DoubleClick(sender As Object, e As EventArgs) Handles GridHistoView.DoubleClick
        ' Double-clicks on the imgEvolRef column are ignored. Any other column copies that row's
        ' price and discount into the editor.
        If GridHistoView.FocusedColumn.FieldName <> "imgEvolRef" Then
            txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numPrecio")
            txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")
            ' After the line is accepted, the history is reloaded and focus returns to the
            ' reference box for the next article.
            AceptarLinea(False, False)
            InfoUltimoPrecioDto()
            txtReferencia.Focus()
        End If

    End Sub
End Class
