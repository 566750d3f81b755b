' Loads an article, looked up by its reference, into the line-entry area of the client
' delivery-note form. It fills the description, groups, minimums and price for the chosen tariff,
' and stores control values in struControlArticulo. It then applies client discounts, shows stock
' and the image, and sets up rental days and coefficient. InformacionRef ends by calling
' InfoUltimoPrecioDto, which fills the price-history grid from txtReferencia and txtCodigo, so the
' reference must already be loaded. Double-clicking a history row copies that price and discount
' into the line, accepts it through AceptarLinea and reloads the history.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports System.Math
Imports DevExpress.XtraReports.UI
Imports Google.Apis.Calendar.v3.Data
Imports iTextSharp.text.pdf
Imports NodaTime.Text
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Drawing.Image
Imports System.IO
Imports DevExpress.Office.Utils
Imports DevExpress.XtraGantt
Imports System.Drawing
Imports Funciones

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Control Referencias de Clientes"

    ''' <summary>
    ''' When bEsDetalleLote is True the client discount step is skipped. All other loading steps
    ''' still run.
    ''' </summary>
    Public Sub InformacionRef(ByVal sRef As String, Optional bEsDetalleLote As Boolean = False)
        Dim objRow As DataRow
        Dim sSQL As String

        ' Clears the entry fields first so values from the previously loaded article do not
        ' survive into this one.
        BorrarDatos()

        ' Single quotes in the reference are doubled so that a reference containing an apostrophe
        ' still forms a valid SQL literal. Only active, non-sub-rental articles are matched.
        sSQL = "SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, numBultosPalets, numMinimoCompra, " &
            "bolMinCompra, numMinimoVenta, bolMinVenta, numUniCaja, " &
            "numPeso,numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4, numTarifaCoste, numDtoTarifaCoste, " &
            "bolLote, strRutaImagen, bolNoAplicarCoef, bolCoeficientePorUno, bNoControlDispo, strUdesMedida, bolSinDto, bolObsoleto, " &
            "bolInactivo, bIncluirPreLote, bIncluirPreArtiLote, bIncluirTodosPreLote " &
            "FROM Articulos WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND bolInactivo=0 AND bolSubAlquiler=0 "
        Dim dtArticulo = objFunciones.LlenarDataTable(sSQL)
        ' If nothing matches, the form is cleared and none of the later steps run (discounts,
        ' stock, image, rental, availability).
        If dtArticulo.Rows.Count = 0 Then
            BorrarDatos()
            Exit Sub
        End If
        ' If several rows came back, each one overwrites the same fields. After the loop objRow
        ' still holds the last row, which the image and coefficient steps below read.
        For Each objRow In dtArticulo.Rows
            ' Article notes are shown as an alert before any field is filled.
            If objFunciones.QuitarNulo(objRow("strNotas")) <> "" Then
                objMsgBoxVoz.Alerta(objRow("strNotas"), Nothing)
            End If
            txtReferencia.Text = objFunciones.QuitarNulo(objRow("strReferencia"))
            txtDescripcion.Text = objFunciones.QuitarNulo(objRow("strDescripcion"))

            ' With chkMantener checked, the group and subgroup selections from the previous line
            ' are kept.
            If chkMantener.Checked = False Then
                '//Grupo de Referencias
                slueGrupoRef.EditValue = objFunciones.QuitarNulo(objRow("strCdGrupoRef"))
                ' The lookup's data row for the key is fetched, and its second column is used as
                ' the text. If no row matches, the text box is blanked.
                Dim dr = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                If dr Is Nothing Then
                    txtGrupoRef.Text = ""
                Else
                    txtGrupoRef.Text = CType(dr, DataRowView).Row.ItemArray(1)
                End If

                '//Sub-Grupo de Referencias
                Dim ds = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)
                slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(objRow("strCdSubGrupoRef"))
                If ds Is Nothing Then
                    txtSubGrupoRef.Text = ""
                Else
                    txtSubGrupoRef.Text = CType(ds, DataRowView).Row.ItemArray(1)
                End If

                ' Whatever the row lookups above produced, both text boxes end up holding the
                ' lookups' displayed text.
                txtGrupoRef.Text = slueGrupoRef.Text
                txtSubGrupoRef.Text = slueSubGrupoRef.Text
            End If

            PanelGrupos.Visible = True

            ' A zero value counts as "not set". In that case the label stays hidden and the struct
            ' field is left untouched.
            If objFunciones.QuitarNuloN(objRow("numBultosPalets")) <> 0 Then
                struControlArticulo.nBultosPalets = objFunciones.QuitarNuloN(objRow("numBultosPalets"))
            End If
            If objFunciones.QuitarNuloN(objRow("numMinimoCompra")) <> 0 Then
                lblMinimoCompra.Visible = True
                lblMinimoCompra.Text = "Mínimo Compra: " & objFunciones.QuitarNuloN(objRow("numMinimoCompra"))
                struControlArticulo.nMinimoCompra = objFunciones.QuitarNuloN(objRow("numMinimoCompra"))
                struControlArticulo.bMinCompra = objFunciones.QuitarNuloN(objRow("bolMinCompra"))
            End If
            If objFunciones.QuitarNuloN(objRow("numMinimoVenta")) <> 0 Then
                lblMinimoVenta.Visible = True
                lblMinimoVenta.Text = "Mínimo Venta: " & objFunciones.QuitarNuloN(objRow("numMinimoVenta"))
                struControlArticulo.nMinimoVenta = objFunciones.QuitarNuloN(objRow("numMinimoVenta"))
                struControlArticulo.bMinVenta = objFunciones.QuitarNuloN(objRow("bolMinVenta"))
            End If
            If objFunciones.QuitarNuloN(objRow("numUniCaja")) <> 0 Then
                lblUniCaja.Visible = True
                lblUniCaja.Text = "Und. Caja: " & objFunciones.QuitarNuloN(objRow("numUniCaja"))
                struControlArticulo.numUniCaja = objFunciones.QuitarNuloN(objRow("numUniCaja"))
            End If
            If objFunciones.QuitarNuloN(objRow("numPeso")) <> 0 Then
                lblPesoRef.Visible = True
                lblPesoRef.Text = "Kilos: " & objFunciones.QuitarNuloN(objRow("numPeso"))
                struControlArticulo.numPeso = objFunciones.QuitarNuloN(objRow("numPeso"))
            End If
            If objFunciones.QuitarNulo(objRow("strUdesMedida")) <> "" Then
                lblUndMedi.Text = "Und. Medida: " & objFunciones.QuitarNulo(objRow("strUdesMedida"))
            End If
            ' Tariff 0 is the PVP and 1 to 4 are numTarifa1 to numTarifa4. For example, seTarifa =
            ' 2 loads numTarifa2. Any other value leaves txtPrecio unchanged.
            Select Case seTarifa.EditValue
                Case 0
                    txtPrecio.EditValue = objFunciones.QuitarNuloN(objRow("numPVP"))
                Case 1
                    txtPrecio.EditValue = objFunciones.QuitarNuloN(objRow("numTarifa1"))
                Case 2
                    txtPrecio.EditValue = objFunciones.QuitarNuloN(objRow("numTarifa2"))
                Case 3
                    txtPrecio.EditValue = objFunciones.QuitarNuloN(objRow("numTarifa3"))
                Case 4
                    txtPrecio.EditValue = objFunciones.QuitarNuloN(objRow("numTarifa4"))
            End Select
            chkLote.Checked = objFunciones.QuitarNuloN(objRow("bolLote"))
            If chkLote.Checked = True Then chkLote.Visible = True
            ' The price is zeroed only when the article is lot-controlled and bIncluirPreArtiLote
            ' is also set.
            If objFunciones.QuitarNuloN(objRow("bIncluirPreArtiLote")) = True Then
                If chkLote.Checked = True Then txtPrecio.EditValue = 0.0
            End If

            struControlArticulo.bSinDto = objRow("bolSinDto")

            ' An inactive article shows a message, clears the form and exits before discounts,
            ' stock or image are handled.
            If objRow("bolInactivo") = True Then
                objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento", False, False, False, "", "")
                BorrarDatos()
                Exit Sub
            End If

        Next

        If bEsDetalleLote = False Then
            ' Family and subfamily codes are looked up for the same reference. They are passed
            ' with the client code and the price and discount editors to the discount routine.
            Dim sGrupoFamilia As String = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef, 1, 1, "")
            Dim sSubGrupoFamilia As String = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef, 1, 1, "")

            objFunciones.ControlDescuentosClientes(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio, sGrupoFamilia, sSubGrupoFamilia, txtCodigo.EditValue, True, "Cliente", "Clientes", "numCdCliente", False)
        End If

        ' Snapshot of price and discount taken after the tariff, lot zeroing and discount steps,
        ' so it reflects all of them.
        struControlArticulo.nPrecioReal = txtPrecio.EditValue
        struControlArticulo.nDtoReal = txtPorDto.EditValue

        '//Stock del Artículo
        HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)

        ' The previous image is disposed before being replaced, releasing its resources.
        If picImage.Image IsNot Nothing Then picImage.Image.Dispose()
        ' The stored server thumbnail is tried first. The file path in strRutaImagen is used only
        ' when no thumbnail comes back.
        picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", txtReferencia.Text, 1, 4, "")
        If picImage.Image Is Nothing Then
            If objFunciones.QuitarNulo(objRow("strRutaImagen")) <> "" Then
                If File.Exists(objRow("strRutaImagen")) = True Then
                    ' Loading from an in-memory copy of the bytes means the image does not keep
                    ' the file itself open.
                    picImage.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(objFunciones.QuitarNulo(objRow("strRutaImagen")))))
                    picImage.Visible = True
                    'hay que comprobar si está en la tabla de imagenes del Servidor
                    Dim svarR As String = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, 1, 1, "")
                    ' When no image row exists for the reference, one is inserted, the file path
                    ' is cleared and the image is saved into that row. Later loads then find the
                    ' server thumbnail first.
                    If svarR = "" Then
                        objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')")
                        '//Borramos la Ruta de la Imagen para Guardar en el Servidor la Imagen
                        objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                        If picImage.Image Is Nothing = False Then objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", 1, picImage.Image, txtReferencia.Text, "")
                    End If
                Else
                    ' The stored path points to a missing file. The path is cleared only if the
                    ' user answers Yes.
                    Dim dr As MsgBoxResult = objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Articulos", False, True, False, "¿Desea Eliminar la Ruta de la ficha de Articulos?", "")
                    If dr = MsgBoxResult.Yes Then
                        objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                    End If
                End If
            End If
        Else
            ' A server thumbnail was found, so it is simply shown.
            picImage.Visible = True
        End If

        ' The coefficient checkbox defaults to on and is turned off only for articles flagged
        ' bolNoAplicarCoef. This code only ever sets the struct flag to True.
        chkAplicarCoef.Checked = True
        If objRow("bolNoAplicarCoef") = True Then
            chkAplicarCoef.Checked = False
            struControlArticulo.bNoAplicarCoef = True
        End If
        struControlArticulo.bCoeficientePorUno = objRow("bolCoeficientePorUno")
        struControlArticulo.bNoControlDispo = objRow("bNoControlDispo")
        If struControlArticulo.bNoControlDispo = True Then lblInfoNoControlDisp.Visible = True

        ' Reloads the price history for the reference and client just loaded.
        InfoUltimoPrecioDto()

        '//Alquiler
        If chkAlquiler.Checked = True Then
            GrupoDiasAlq.Visible = True
            If struControlArticulo.bNoAplicarCoef = False Then
                If struControlArticulo.bCoeficientePorUno = True Then
                    slueCoeficientes.EditValue = 1
                Else
                    slueCoeficientes.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + CInt(1)
                    txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + CInt(1)
                End If
            Else
                txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + CInt(1)
                slueCoeficientes.EditValue = 1
            End If

        End If
        btnOK.Visible = True
        cmdCancelAlta.Visible = True

        ' For rental companies, a client marked bolSinCoef forces the coefficient to 1, overriding
        ' the value set above.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
            Dim bCliSinCoe As Boolean = objFunciones.Vinculo("Clientes", "bolSinCoef", "numCdCliente", txtCodigo.EditValue, 0, 3, "")
            If bCliSinCoe = True Then slueCoeficientes.EditValue = 1
        End If


        '//Control de Disponibilidad
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True And txtReferencia.Text <> "." Then
            If AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True) = True Then
                ' When availability reports a problem and the configuration blocks such lines, the
                ' OK button is hidden so the line cannot be accepted through it.
                If objConfiguracion.struConfiGeneral.BloquearAlbDispo = True Then
                    '//Cerramos la Venta al Cliente
                    objMsgBoxVoz.Show("No se Puede Añadir al Albarán esta Referencia", False, False, False, _
                                      "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                    btnOK.Visible = False
                End If
            End If
        End If

        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' Builds the history grid of this reference's earlier delivery-note lines for the current
    ''' client, newest first.
    ''' </summary>
    Private Sub InfoUltimoPrecioDto()
        Dim objDefGridColums As DiseñoGrid

        ' Each column entry gives a caption, a field name, a width and a fourth format/type value
        ' used by CrearColumnasGrid.
        objDefGridColums.sDatosGridView = {{"Fecha", "fecFecha", "100", "Fecha"}, {"Precio", "numPrecio", "100", "Precio"},
                                             {"% Dto.", "numDto", "100", "Porcentaje"},
                                             {"Cantidad", "numCantidad", "100", "Cantidad"}}
        ' The client code is written with the invariant culture so the SQL always gets a dot
        ' decimal separator. For example, 1234.5 stays "1234.5" rather than "1234,5".
        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, "", objDefGridColums.sDatosGridView, _
                                                                "", "AlbClientes", "SELECT AlbClientes.fecFecha, ConAlbClientes.strReferencia, ConAlbClientes.numCantidad, " &
                                                                "ConAlbClientes.numDto, ConAlbClientes.numPrecio, ConAlbClientes.numDiasAlq, " &
                                                                "ConAlbClientes.numCoeficiente FROM AlbClientes INNER JOIN ConAlbClientes ON " &
                                                                "AlbClientes.strNumAlbaran = ConAlbClientes.strNumAlbaran WHERE " &
                                                                "ConAlbClientes.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") & "' AND AlbClientes.numCdCliente= " & CDec(txtCodigo.EditValue).ToString(Globalization.CultureInfo.InvariantCulture) &
                                                                " ORDER BY AlbClientes.fecFecha DESC", True, False, False, False, False, Nothing)
        GridHistoBand.Caption = "Histórico de Precios"
        GridHisto.Visible = True

    End Sub

    Private Sub GridHistoView_DoubleClick(sender As Object, e As EventArgs) Handles GridHistoView.DoubleClick
        ' Double-clicks on the imgEvolRef column are ignored. Any other column copies that row's
        ' price and discount.
        If GridHistoView.FocusedColumn.FieldName <> "imgEvolRef" Then
            txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numPrecio")
            txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")
            ' The line is accepted with the copied values. The history is then reloaded so the new
            ' line appears, and focus returns to the reference for the next entry.
            AceptarLinea(False, False)
            InfoUltimoPrecioDto()
            txtReferencia.Focus()
        End If
    End Sub

#End Region


End Class
