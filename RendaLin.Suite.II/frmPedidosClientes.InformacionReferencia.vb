' Loads an article picked for a customer order line into the form and prepares the line for entry.
' InformacionRef is the entry point: it reads the article's master record, fills the entry fields
' and struControlArticulo, applies the customer's discounts, shows the article image, sets the
' rental-day coefficient and checks rental availability. It then calls InfoUltimoPrecioDto, which
' fills the history grid with this customer's earlier order prices for the same reference, read
' from txtReferencia and the client code given by CodigoClienteSql. Double-clicking a grid row
' copies that row's price and discount into the entry fields and accepts the line, so state flows
' through the form's controls and struControlArticulo.
Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Fills the line-entry controls from the Articulos row for sRef; bEsDetalleLote skips the
    ''' customer discount check when the call is for a lot detail.
    ''' </summary>
    Public Sub InformacionRef(ByVal sRef As String, Optional ByVal bEsDetalleLote As Boolean = False)
        ' Starts from a cleared form; several fields below are only set when the article's value
        ' is non-zero or non-empty, so those otherwise keep what BorrarDatos leaves.
        BorrarDatos()
        'SELECCIONAMOS LA INFORMACIÓN PRINCIPAL DE LA REFERENCIA
        Dim sSqL As String = "SELECT strNotas, " &
            "strReferencia, " &
            "strDescripcion, " &
            "strCdGrupoRef, " &
            "strCdSubGrupoRef, " &
            "numBultosPalets, " &
            "numMinimoCompra, " &
            "bolMinCompra, " &
            "numMinimoVenta, " &
            "bolMinVenta, " &
            "numUniCaja, " &
            "numPeso," &
            "numPVP, " &
            "numTarifa1, " &
            "numTarifa2, " &
            "numTarifa3, " &
            "numTarifa4, " &
            "numTarifaCoste, " &
            "numDtoTarifaCoste, " &
            "bolLote, " &
            "strRutaImagen, " &
            "bolNoAplicarCoef, " &
            "bolCoeficientePorUno, " &
            "bNoControlDispo, " &
            "strUdesMedida, " &
            "bolSinDto, " &
            "bolObsoleto, " &
            "bolInactivo, " &
            "bIncluirPreLote, " &
            "bIncluirPreArtiLote, " &
            "bIncluirTodosPreLote " &
            "FROM Articulos WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND bolInactivo=0 AND bolSubAlquiler=0 "
        ' Only active, non-sub-rental articles match; quotes in the reference are doubled so they
        ' stay inside the SQL literal.
        Dim objTablaArticulo As DataTable = objFunciones.LlenarDataTable(sSqL)
        ' An unknown or filtered-out reference leaves the form cleared and shows nothing else.
        If objTablaArticulo.Rows.Count = 0 Then
            BorrarDatos()
            Exit Sub
        Else
            Dim objRowArticulos As DataRow
            ' objRowArticulos is declared outside the loop, so after it ends it still holds the
            ' last row read, which the image, coefficient and availability steps below rely on.
            For Each objRowArticulos In objTablaArticulo.Rows
                If objFunciones.QuitarNulo(objRowArticulos("strNotas")) <> "" Then objMsgBoxVoz.Alerta(objRowArticulos("strNotas"), Nothing)
                txtReferencia.Text = objFunciones.QuitarNulo(objRowArticulos("strReferencia"))
                txtDescripcion.Text = objFunciones.QuitarNulo(objRowArticulos("strDescripcion"))
                ' With chkMantener checked the group and subgroup the user already chose are kept.
                If Not chkMantener.Checked Then
                    slueGrupoRef.EditValue = objFunciones.QuitarNulo(objRowArticulos("strCdGrupoRef"))
                    Dim drc As Object = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                    If drc Is Nothing Then
                        txtGrupoRef.Text = ""
                    Else
                        txtGrupoRef.Text = CType(drc, DataRowView).Row.ItemArray(1)
                    End If
                    Dim dry As Object = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)
                    slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(objRowArticulos("strCdSubGrupoRef"))
                    If dry Is Nothing Then
                        txtSubGrupoRef.Text = ""
                    Else
                        txtSubGrupoRef.Text = CType(dry, DataRowView).Row.ItemArray(1)
                    End If
                    ' Whatever was assigned above, both text boxes finally show the display text
                    ' of the lookup editors.
                    txtGrupoRef.Text = slueGrupoRef.Text
                    txtSubGrupoRef.Text = slueSubGrupoRef.Text
                End If

                PanelGrupos.Visible = True
                'bulto palets
                If objFunciones.QuitarNuloN(objRowArticulos("numBultosPalets")) <> 0 Then
                    ' A zero or null value counts as not set and leaves the structure field
                    ' untouched.
                    struControlArticulo.nBultosPalets = objFunciones.QuitarNuloN(objRowArticulos("numBultosPalets"))
                End If
                'mínimo compra
                If objFunciones.QuitarNuloN(objRowArticulos("numMinimoCompra")) <> 0 Then
                    lblMinimoCompra.Visible = True
                    lblMinimoCompra.Text = "Mínimo Compra: " & objFunciones.QuitarNuloN(objRowArticulos("numMinimoCompra"))
                    struControlArticulo.nMinimoCompra = objFunciones.QuitarNuloN(objRowArticulos("numMinimoCompra"))
                    ' The enforce flag is stored only together with a non-zero minimum.
                    struControlArticulo.bMinCompra = objFunciones.QuitarNuloN(objRowArticulos("bolMinCompra"))
                End If
                'mínimo venta
                If objFunciones.QuitarNuloN(objRowArticulos("numMinimoVenta")) <> 0 Then
                    lblMinimoVenta.Visible = True
                    lblMinimoVenta.Text = "Mínimo Venta: " & objFunciones.QuitarNuloN(objRowArticulos("numMinimoVenta"))
                    struControlArticulo.nMinimoVenta = objFunciones.QuitarNuloN(objRowArticulos("numMinimoVenta"))
                    struControlArticulo.bMinVenta = objFunciones.QuitarNuloN(objRowArticulos("bolMinVenta"))
                End If
                'unidades por caja
                If objFunciones.QuitarNuloN(objRowArticulos("numUniCaja")) <> 0 Then
                    lblUniCaja.Visible = True
                    lblUniCaja.Text = "Und. Caja: " & objFunciones.QuitarNuloN(objRowArticulos("numUniCaja"))
                    struControlArticulo.numUniCaja = objFunciones.QuitarNuloN(objRowArticulos("numUniCaja"))
                End If
                'peso
                If objFunciones.QuitarNuloN(objRowArticulos("numPeso")) <> 0 Then
                    lblPesoRef.Visible = True
                    lblPesoRef.Text = "Kilos: " & objFunciones.QuitarNuloN(objRowArticulos("numPeso"))
                    struControlArticulo.numPeso = objFunciones.QuitarNuloN(objRowArticulos("numPeso"))
                End If
                'unidad de medida
                If objFunciones.QuitarNulo(objRowArticulos("strUdesMedida")) <> "" Then
                    lblUndMedi.Text = "Und. Medida: " & objFunciones.QuitarNulo(objRowArticulos("strUdesMedida"))
                End If
                'carga de precio de venta según la tarifa seleccionada
                Select Case seTarifa.EditValue
                    Case 0
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(objRowArticulos("numPVP"))
                    Case 1
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(objRowArticulos("numTarifa1"))
                    Case 2
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(objRowArticulos("numTarifa2"))
                    Case 3
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(objRowArticulos("numTarifa3"))
                    Case 4
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(objRowArticulos("numTarifa4"))
                End Select
                'si es un producto con Lote
                chkLote.Checked = objFunciones.QuitarNuloN(objRowArticulos("bolLote"))
                If chkLote.Checked Then
                    chkLote.Visible = True
                End If
                ' A lot article flagged to include its price in the lot is entered at price 0
                ' here.
                If objFunciones.QuitarNuloN(objRowArticulos("bIncluirPreArtiLote")) = True Then
                    If chkLote.Checked = True Then txtPrecio.EditValue = 0.0
                End If
                struControlArticulo.bSinDto = objRowArticulos("bolSinDto")
                If objRowArticulos("bolInactivo") = True Then
                    objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento", False, False, False, "", "")
                    BorrarDatos()
                    Exit Sub
                End If
            Next

            'CARGA Y CONTROL DE LOS DESCUENTOS DEL CLIENTE
            If bEsDetalleLote = False Then
                'si no es un detelle de lote, si es cuando lanzamos el control de descuentos al pasar de la linea de la
                'referencia, ya que si hubiese cambio de precio de lote, no hay que controlarle del cliente, pues la 
                'referencia no la conocemos y no habrá control
                Dim sCodFami As String = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef, Funciones.NumTipoDato.Si, Funciones.NumTipoDato.Si, "")
                Dim sCodSubFami As String = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef, Funciones.NumTipoDato.Si, Funciones.NumTipoDato.Si, "")
                ' The price and discount boxes are passed in so the customer's discount rules for
                ' the reference, family or subfamily can rewrite them.
                objFunciones.ControlDescuentosClientes(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio, sCodFami,
                                               sCodSubFami, txtCodigo.EditValue, True, "Cliente", "Clientes", "numCdCliente", False)
            End If
            ' Captured after the discount step so the stored real price and discount include any
            ' change it made.
            struControlArticulo.nPrecioReal = txtPrecio.EditValue
            struControlArticulo.nDtoReal = txtPorDto.EditValue

            'cargamos el historidco con las ventas en este almacen
            HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)
            'BUSCAMOS LA IMAGEN DE LA REFERENCIA CARGADA 
            'BUSQUEDA EN LA BASE DE DATOS PRIMERO
            If picImage.Image IsNot Nothing Then picImage.Image.Dispose()
            ' The old image was disposed just above to release it before replacement; the database
            ' thumbnail is tried before the file path.
            picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Si, Funciones.NumTipoDato.numImagen, "")
            If picImage.Image Is Nothing Then
                'sino encuentra imagen en la base de datos, se busca en ruta
                If objFunciones.QuitarNulo(objRowArticulos("strRutaImagen")) <> "" Then
                    If System.IO.File.Exists(objRowArticulos("strRutaImagen")) Then
                        ' Reading the bytes into a MemoryStream avoids the open file lock that
                        ' Image.FromFile keeps on the file.
                        picImage.Image = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(objFunciones.QuitarNulo(objRowArticulos("strRutaImagen")))))
                        picImage.Visible = True

                        'rutina de grabación de imagen en la base de datos
                        Dim sFoto As String = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Si, Funciones.NumTipoDato.Si, "")
                        ' When no ArticulosImagen row exists, the file image is copied into the
                        ' database once and the path is cleared, so later loads take the database
                        ' branch.
                        If sFoto = "" Then
                            objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')")
                            objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                            If Not picImage.Image Is Nothing Then
                                objFunciones.GuardarImagen("ArticulosImagen",
                                "strReferencia",
                                "imgFotoMini",
                                1, picImage.Image, txtReferencia.Text, "")
                            End If
                        End If
                    Else
                        Dim respuesta As MsgBoxResult
                        respuesta = objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Articulos", False, True, False,
                                      "¿Desea Eliminar la Ruta de la ficha de Articulos?", "")
                        ' Answering No keeps the stored path, so the same prompt appears the next
                        ' time this article is loaded.
                        If respuesta = MsgBoxResult.Yes Then
                            objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                        End If
                    End If
                End If
            Else
                ' A thumbnail was found in the database.
                picImage.Visible = True
            End If

            'si no tiene activo el uso de coeficientes, chequeamos check de aplicar coeficientes
            chkAplicarCoef.Checked = True
            ' Coefficients default to on for every article. Only bolNoAplicarCoef turns them off,
            ' and bNoControlDispo makes lblInfoNoControlDisp visible.
            If objRowArticulos("bolNoAplicarCoef") = True Then chkAplicarCoef.Checked = False : struControlArticulo.bNoAplicarCoef = True
            ' bNoAplicarCoef is only ever set to True here and is what the rental block reads;
            ' bolNoAplicarCoef copies the flag in both cases.
            struControlArticulo.bCoeficientePorUno = objRowArticulos("bolCoeficientePorUno")
            struControlArticulo.bolNoAplicarCoef = objRowArticulos("bolNoAplicarCoef")
            ' Any non-zero bNoControlDispo counts as set.
            If objFunciones.QuitarNuloN(objRowArticulos("bNoControlDispo")) <> 0 Then lblInfoNoControlDisp.Visible = True
            'INFORMACIÓN DEL ULTIMO PRECIO Y DTO PARA EL CLIENTE
            InfoUltimoPrecioDto()

            'si desde la fecha de inicio y devolución se calculan los días de alquiler
            'si la referencia es un alquiler
            If chkAlquiler.Checked Then
                GrupoDiasAlq.Visible = True
                If struControlArticulo.bNoAplicarCoef = False Then
                    ' A per-one article always gets coefficient 1, and txtDiasAlq is not filled in
                    ' this branch.
                    If struControlArticulo.bCoeficientePorUno Then
                        slueCoeficientes.EditValue = 1
                    Else
                        ' Days are counted inclusively: start on the 10th and return on the 12th
                        ' gives DateDiff 2, plus 1 is 3; same-day return gives 1.
                        slueCoeficientes.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1
                        txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1
                    End If
                Else
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) + 1
                    slueCoeficientes.EditValue = 1
                End If
            End If

            btnOK.Visible = True
            cmdCancelAlta.Visible = True
            'Si es empresa alquiler y el cliente no tiene activado el coeficiente 1 para todo.
            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
                ' Runs after the rental block, so a customer flagged bolSinCoef overrides any
                ' computed coefficient with 1.
                If objFunciones.Vinculo("Clientes", "bolSinCoef", "numCdCliente", CodigoClienteSql(), Funciones.NumTipoDato.No, Funciones.NumTipoDato.numBoolean, "") Then
                    slueCoeficientes.EditValue = 1
                End If
            End If
            ' Si tiene control de disponibilidad y es un alquiler
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then
                ' The placeholder reference "." is excluded; a True result only hides OK when the
                ' configuration blocks orders without availability, otherwise the line can still
                ' be accepted.
                If AnalizarDisponibilidadReferencia(txtReferencia.Text, CDate(dtInicio.EditValue), CDate(dtFin.EditValue), txtCantidad.EditValue, slueAlmacen.EditValue, True) = True Then
                    If objConfiguracion.struConfiGeneral.BloquearPedDispo = True Then
                        objMsgBoxVoz.Show("No se Puede Añadir al Pedido esta Referencia", False, False, False,
                                        "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                        Me.btnOK.Visible = False
                    End If
                End If
            End If

            ' Leaves the cursor on quantity, the next field the user fills.
            txtCantidad.Focus()
        End If
    End Sub

    Private Sub InfoUltimoPrecioDto()
        ' The structure only carries the column definitions; each entry is caption, field name,
        ' width and display format.
        Dim objDesignerGrid As Funciones.DiseñoGrid
        Dim sTabla As String = "AlbClientes"
        With objDesignerGrid
            'Creación del grid
            .sDatosGridView = {{"Fecha", "fecFecha", "100", "Fecha"},
                {"Precio", "numPrecio", "100", "Precio"},
                {"% Dto.", "numDto", "100", "Porcentaje"},
                {"Cantidad", "numCantidad", "100", "Cantidad"}}

            ' Shows this customer's earlier order lines for the current reference, newest first;
            ' when the client code is not numeric the comparison is against NULL, which in SQL
            ' matches no rows, so the grid is empty.
            GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, "", .sDatosGridView, "", "PedClientes",
                                              "SELECT PedClientes.fecFecha, " _
                                                         & "ConPedClientes.strReferencia, " _
                                                         & "ConPedClientes.numCantidad, " _
                                                         & "ConPedClientes.numDto, " _
                                                         & "ConPedClientes.numPrecio, " _
                                                         & "ConPedClientes.numDiasAlq, " _
                                                         & "ConPedClientes.numCoeficiente " _
                                                         & "FROM PedClientes " _
                                                         & "INNER JOIN ConPedClientes ON PedClientes.strNumPedido = ConPedClientes.strNumPedido " _
                                                         & "WHERE ConPedClientes.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") & "' " _
                                                         & "AND PedClientes.numCdCliente= " & CodigoClienteSql() & " ORDER BY PedClientes.fecFecha DESC",
                                              True, False, False, False, False, Nothing)

            GridHistoBand.Caption = "Histórico de Precios"
            GridHisto.Visible = True
        End With

    End Sub

    ''' <summary>
    ''' Turns the client code box into a SQL literal: "1234" gives 1234, a decimal is written with a
    ''' dot, and empty or non-numeric text gives NULL.
    ''' </summary>
    Private Function CodigoClienteSql() As String
        Dim nCodigo As Decimal
        If Decimal.TryParse(Convert.ToString(txtCodigo.EditValue), nCodigo) Then
            Return nCodigo.ToString(System.Globalization.CultureInfo.InvariantCulture)
        End If
        Return "NULL"
    End Function

    Private Sub GridHistoView_DoubleClick(sender As Object, e As EventArgs) Handles GridHistoView.DoubleClick
        ' Double-clicks on the evolution image column are ignored so they don't accept a line.
        If GridHistoView.FocusedColumn.FieldName = "imgEvolRef" Then Exit Sub
        txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numPrecio")
        txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")
        ' The line is accepted with the historical price and discount, then the grid is rebuilt
        ' and focus returns to the reference for the next article.
        AceptarLinea(False, False)
        InfoUltimoPrecioDto()
        txtReferencia.Focus()
    End Sub

End Class
