' Handles supplier-order line entry on this form: checking an edited line's quantity, loading an
' article's data into the entry fields, and showing the prices paid on earlier orders to the same
' supplier. InformacionRef reads the article, fills the labels and the shared struControlArticulo
' structure, applies supplier discounts and resolves the image. It then calls InfoUltimoPrecioDto
' and puts the focus on the quantity field. ControlModificarLineas checks a grid row after an edit
' and then recalculates prices and totals for the whole order. Double-clicking a history row
' copies its cost and discount into the entry fields, accepts the line and reloads the history.
Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Returns True only when the row passes every check and the order is recalculated. It returns
    ''' False when the quantity is below the served quantity or when ControlLineaDocVinculado
    ''' rejects the row.
    ''' </summary>
    Private Function ControlModificarLineas(ByVal nRow As Integer) As Boolean
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            ' In EDITAR mode, a null ordered or served quantity ends the function with the default
            ' False, so no recalculation runs.
            If IsDBNull(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then Exit Function
            If IsDBNull(GridDetallesView.GetRowCellValue(nRow, "numServidas")) Then Exit Function
            ' Example: numCantidad 3 against numServidas 5 is rejected, because 5 units are
            ' already on delivery notes. MostrarDetalles is called before returning.
            If CSng(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) < CSng(GridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                objMsgBoxVoz.Show("No puede introducir una cantidad Inferior a las Albaranadas", False, False, False, "", "")
                MostrarDetalles()
                Return False
            End If
        End If

        ' A lot line whose quantity CInt rounds to zero (for example 0.4) gets a warning and a
        ' details refresh. Nothing else runs, and the function falls through to the default False.
        If CBool(GridDetallesView.GetRowCellValue(nRow, "bolLote")) And CInt(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad"))) = 0 Then
            objMsgBoxVoz.Show("No se puede dejar un Lote con Cantidad Cero", False, False, False, "", "")
            MostrarDetalles()
        Else
            ' An order with no number takes objFunciones.UsuarioNum, so the recalculation query
            ' below has a key to filter on.
            If txtNumeroDoc.Text = "" Then txtNumeroDoc.Text = objFunciones.UsuarioNum
            Dim bResultado As Boolean = ControlLineaDocVinculado(nRow)
            If bResultado = False Then
                Return False
            Else
                ' Recalculates every line of this order, with the rental flag and numCoste as the
                ' cost column. The order number has its quotes doubled before it is placed in the
                ' SQL text.
                RecalcularPrecios("Select strReferencia FROM ConPedProveedores WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "'", "strNumPedido", "nIdConPedProve", txtNumeroDoc.Text, "ConPedProveedores", chkAlquiler.Checked, "numCoste", False)
                MostrarTotales()
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Fills the entry fields for article sRef. When bEsDetalleLote is True, the supplier discount
    ''' lookup is skipped and the price stays as read from the article.
    ''' </summary>
    Sub InformacionRef(ByVal sRef As String, Optional bEsDetalleLote As Boolean = False)
        Dim strSQL As String, row As DataRow, tb As DataTable
        Dim sImage As String
        Dim sFamil As String
        Dim sSubFamil As String

        ' Clearing first means an unknown reference leaves empty fields rather than the previous
        ' article's data.
        BorrarDatos()

        ' Selects only active articles that are not sub-rentals. The reference has its quotes
        ' doubled before it is embedded.
        strSQL = "SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, " _
               & "numBultosPalets, numMinimoCompra, bolMinCompra, numMinimoVenta, bolMinVenta, numUniCaja, numPeso," _
               & "numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4, numTarifaCoste, numDtoTarifaCoste," _
               & "bolLote, strRutaImagen, bolNoAplicarCoef, bolCoeficientePorUno, bNoControlDispo, strUdesMedida, bolSinDto, bolObsoleto, bolInactivo, " _
               & "bIncluirPreLote, bIncluirPreArtiLote, bIncluirTodosPreLote " _
               & "FROM Articulos WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND bolInactivo=0" _
               & " AND bolSubAlquiler=0 "
        tb = objFunciones.LlenarDataTable(strSQL)
        If tb.Rows.Count = 0 Then
            BorrarDatos()
            Exit Sub
        End If

        ' Each returned row overwrites the same controls, so if several rows came back, the last
        ' one would decide the displayed values.
        For Each row In tb.Rows
            If objFunciones.QuitarNulo(row("strNotas")) <> "" Then
                objMsgBoxVoz.Alerta(row("strNotas"), Nothing)
            End If

            txtReferencia.Text = objFunciones.QuitarNulo(row("strReferencia"))
            txtDescripcion.Text = objFunciones.QuitarNulo(row("strDescripcion"))
            ' When chkMantener is checked, the group and subgroup chosen earlier are kept for the
            ' new article.
            If chkMantener.Checked = False Then
                slueGrupoRef.EditValue = objFunciones.QuitarNulo(row("strCdGrupoRef"))
                Dim dr As Object = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                If dr Is Nothing Then
                    txtGrupoRef.Text = ""
                Else

                    ' Column 1 of the lookup's data row is copied as the group text.
                    txtGrupoRef.Text = DirectCast(dr, DataRowView).Row.ItemArray(1)
                End If

                Dim drSub As Object = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)
                slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(row("strCdSubGrupoRef"))
                If drSub Is Nothing Then
                    txtSubGrupoRef.Text = ""
                Else

                    txtSubGrupoRef.Text = DirectCast(drSub, DataRowView).Row.ItemArray(1)
                End If

                ' Both text boxes end up with the lookup editors' display text, whatever the
                ' branches above assigned.
                txtGrupoRef.Text = slueGrupoRef.Text
                txtSubGrupoRef.Text = slueSubGrupoRef.Text
            End If
            PanelGrupos.Visible = True

            ' A zero or null value skips the assignment, so that struControlArticulo field keeps
            ' its earlier value and the label is not shown.
            If objFunciones.QuitarNuloN(row("numBultosPalets")) <> 0 Then
                struControlArticulo.nBultosPalets = objFunciones.QuitarNuloN(row("numBultosPalets"))

            End If
            If objFunciones.QuitarNuloN(row("numMinimoCompra")) <> 0 Then
                lblMinimoCompra.Visible = True
                lblMinimoCompra.Text = "Mínimo Compra: " & objFunciones.QuitarNuloN(row("numMinimoCompra"))
                struControlArticulo.nMinimoCompra = objFunciones.QuitarNuloN(row("numMinimoCompra"))
                struControlArticulo.bMinCompra = objFunciones.QuitarNuloN(row("bolMinCompra"))
            End If
            If objFunciones.QuitarNuloN(row("numMinimoVenta")) <> 0 Then
                lblMinimoVenta.Visible = True
                lblMinimoVenta.Text = "Mínimo Venta: " & objFunciones.QuitarNuloN(row("numMinimoVenta"))
                struControlArticulo.nMinimoVenta = objFunciones.QuitarNuloN(row("numMinimoVenta"))
                struControlArticulo.bMinVenta = objFunciones.QuitarNuloN(row("bolMinVenta"))
            End If
            If objFunciones.QuitarNuloN(row("numUniCaja")) <> 0 Then
                lblUniCaja.Visible = True
                lblUniCaja.Text = "Und. Caja: " & objFunciones.QuitarNuloN(row("numUniCaja"))
                struControlArticulo.numUniCaja = objFunciones.QuitarNuloN(row("numUniCaja"))
            End If
            If objFunciones.QuitarNuloN(row("numPeso")) <> 0 Then
                lblPesoRef.Visible = True
                lblPesoRef.Text = "Kilos: " & objFunciones.QuitarNuloN(row("numPeso"))
                struControlArticulo.numPeso = objFunciones.QuitarNuloN(row("numPeso"))
            End If
            If objFunciones.QuitarNulo(row("strUdesMedida")) <> "" Then
                lblUndMedi.Text = "Und. Medida: " & objFunciones.QuitarNulo(row("strUdesMedida"))
            End If

            ' Starting price and discount come from the article's cost tariff. The discount step
            ' further down may replace them.
            txtPrecio.EditValue = objFunciones.QuitarNuloN(row("numTarifaCoste"))
            txtPorDto.EditValue = objFunciones.QuitarNuloN(row("numDtoTarifaCoste"))
            chkLote.Checked = objFunciones.QuitarNuloN(row("bolLote"))
            If chkLote.Checked Then chkLote.Visible = True

            ' For a lot article flagged bIncluirPreArtiLote, the price starts at 0.
            If objFunciones.QuitarNuloN(row("bIncluirPreArtiLote")) = True Then
                If chkLote.Checked = True Then
                    txtPrecio.EditValue = 0.0
                End If
            End If
            struControlArticulo.bSinDto = row("bolSinDto")
            ' Obsolete and inactive checks run after the fields are filled, so BorrarDatos undoes
            ' them and the loop is left.
            If row("bolObsoleto") = True Then
                objMsgBoxVoz.Show("Articulo OBSOLETO, No se Permite su Compra", False, False, False, "", "")
                BorrarDatos()
                Exit Sub
            End If
            If row("bolInactivo") = True Then
                objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento", False, False, False, "", "")
                BorrarDatos()
                Exit Sub
            End If
        Next
        ' For ordinary lines, the family and subfamily codes are read and passed, with the
        ' supplier code, to ControlDescuentosProveedores, which receives txtPorDto, txtPrecio and
        ' lblInfoDtos.
        If bEsDetalleLote = False Then
            sFamil = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef, Funciones.NumTipoDato.String, Funciones.NumTipoDato.String, "")
            sSubFamil = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef, Funciones.NumTipoDato.String, Funciones.NumTipoDato.String, "")
            objFunciones.ControlDescuentosProveedores(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio, sFamil, sSubFamil, txtCodigo.EditValue, True, "Proveedor", "Proveedores", "numCdProveedor", False)
        End If

        ' Snapshot of price and discount after any discount adjustment.
        struControlArticulo.nPrecioReal = txtPrecio.EditValue
        struControlArticulo.nDtoReal = txtPorDto.EditValue

        HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)

        ' The previous image is disposed before it is replaced, releasing its resources.
        If picImage.Image IsNot Nothing Then picImage.Image.Dispose()
        picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.String, Funciones.NumTipoDato.Image, "")
        ' With no stored thumbnail, the file path from the article is tried. If the file exists
        ' and ArticulosImagen has no row for the reference, the picture is copied into the
        ' database and the path is cleared.
        If picImage.Image Is Nothing Then
            If objFunciones.QuitarNulo(row("strRutaImagen")) <> "" Then
                Dim bExisteFichero As Boolean = System.IO.File.Exists(row("strRutaImagen"))
                If bExisteFichero Then
                    ' The bytes are read into memory first, so the image does not keep the file
                    ' open.
                    picImage.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(objFunciones.QuitarNulo(row("strRutaImagen")))))
                    picImage.Visible = True

                    sImage = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.String, Funciones.NumTipoDato.String, "")
                    If sImage = "" Then
                        objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')")
                        objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                        If picImage.Image IsNot Nothing Then objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", 1, picImage.Image, txtReferencia.Text, "")
                    End If
                Else
                    ' When the stored file is missing, the user is asked, and answering Yes clears
                    ' the path in Articulos.
                    Dim osMsgBoxResult As MsgBoxResult = objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Articulos", False, True, False, "¿Desea Eliminar la Ruta de la ficha de Articulos?", "")
                    If osMsgBoxResult = MsgBoxResult.Yes Then
                        objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                    End If
                End If

            End If
        Else
            picImage.Visible = True
        End If

        ' The coefficient is on by default and is turned off only by bolNoAplicarCoef.
        chkAplicarCoef.Checked = True
        If row("bolNoAplicarCoef") = True Then
            chkAplicarCoef.Checked = False
            struControlArticulo.bNoAplicarCoef = True
        End If
        struControlArticulo.bCoeficientePorUno = row("bolCoeficientePorUno")
        struControlArticulo.bNoControlDispo = row("bNoControlDispo")
        If struControlArticulo.bNoControlDispo = True Then lblInfoNoControlDisp.Visible = True

        InfoUltimoPrecioDto()

        ' Rental days count both ends: a start on the 1st and a return on the 3rd gives DateDiff 2
        ' + 1 = 3. The coefficient equals the day count unless the article uses no coefficient or
        ' a per-unit one, in which case it is 1.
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
        ' Availability is checked only when it is enabled in the configuration, the line is a
        ' rental and the reference is not ".".
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then
            AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True)
        End If
        txtCantidad.Focus()

    End Sub

    ''' <summary>
    ''' Loads the history grid with this article's past order lines for the current supplier.
    ''' </summary>
    Private Sub InfoUltimoPrecioDto()
        Dim DiseñoGrid As Funciones.DiseñoGrid
        With DiseñoGrid
            ' Four columns, each given as caption, field, width and a type label passed on to
            ' CrearColumnasGrid.
            .sDatosGridView = {{"Fecha", "fecFecha", "100", "Fecha"}, {"Precio", "numCoste", "100", "Precio"}, {"% Dto.", "numDto", "100", "Porcentaje"}, {"Cantidad", "numCantidad", "100", "Cantidad"}}
        End With

        Dim nCdProveedor As Long
        ' TryParse leaves 0 when the supplier code is empty or not numeric, so the query then
        ' filters on supplier 0.
        Long.TryParse(Convert.ToString(txtCodigo.EditValue), nCdProveedor)


        ' Rows come newest first. The number is formatted with the invariant culture so the SQL
        ' text does not depend on regional settings.
        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, "", DiseñoGrid.sDatosGridView, "", "PedProveedores", "SELECT PedProveedores.fecFecha, ConPedProveedores.strReferencia, ConPedProveedores.numCantidad, ConPedProveedores.numDto, ConPedProveedores.numCoste, ConPedProveedores.numDiasAlq, ConPedProveedores.numCoeficiente " _
                                                                     & "FROM PedProveedores INNER JOIN " _
                                                                     & "ConPedProveedores ON PedProveedores.strNumPedido = ConPedProveedores.strNumPedido " _
                                                                     & "WHERE ConPedProveedores.strReferencia = '" & Replace(Me.txtReferencia.Text, "'", "''") & "' AND PedProveedores.numCdProvedor= " & nCdProveedor.ToString(System.Globalization.CultureInfo.InvariantCulture) & " ORDER BY PedProveedores.fecFecha DESC", True, False, False, False, False, Nothing)


        GridHistoBand.Caption = "Histórico de Precios"
        GridHisto.Visible = True
    End Sub

    Private Sub GridHistoView_DoubleClick(sender As Object, e As EventArgs) Handles GridHistoView.DoubleClick
        ' Double-clicks on the imgEvolRef column are ignored.
        If GridHistoView.FocusedColumn.FieldName <> "imgEvolRef" Then
            txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numCoste")
            txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")
            ' The line is accepted with the historical cost and discount. The history is then
            ' reloaded and focus returns to the reference field for the next entry.
            AceptarLinea(False, False)
            InfoUltimoPrecioDto()
            txtReferencia.Focus()
        End If
    End Sub
End Class
