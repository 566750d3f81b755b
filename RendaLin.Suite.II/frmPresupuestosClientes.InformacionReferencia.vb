' Loads an article by its reference into the line-entry area of the client quote form. It fills in
' the description, group, minimums, the price for the chosen tariff, the lote flag, the image and
' the rental coefficient, then applies client discounts, warehouse history, past prices and, for
' rentals, an availability check. InformacionRef is the entry point and calls InfoUltimoPrecioDto
' to list this client's earlier quote lines for the reference. Double-clicking that list copies
' its price and discount back and accepts the line. struControlArticulo is shared form state that
' InformacionRef fills with minimums, flags and the final price and discount.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns
Imports System.IO
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGantt

Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports System.Data
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit

Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraSpreadsheet.Commands
Imports Funciones

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Declaraciones"

    ''' <summary>
    ''' sRef is the article reference to load. When bEsDetalleLote is True, the client discount
    ''' control is skipped and the price stays as the tariff and lote rules left it. BorrarDatos
    ''' runs first, and again on each early exit.
    ''' </summary>
    Public Sub InformacionRef(ByVal sRef As String, Optional ByVal bEsDetalleLote As Boolean = False)
        Dim strSql As String
        Dim dr As Object
        Dim ds As Object
        Dim bFlag As Boolean
        Dim fila As DataRow

        BorrarDatos()

        ' Only active articles that are not sub-rentals are returned, and single quotes in the
        ' reference are doubled inside the literal.
        strSql = "SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, " &
                "numBultosPalets, numMinimoCompra, bolMinCompra, numMinimoVenta, bolMinVenta, numUniCaja, " &
                "numPeso,numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4, numTarifaCoste, numDtoTarifaCoste, bolLote, " &
                "strRutaImagen, bolNoAplicarCoef, bolCoeficientePorUno, bNoControlDispo, strUdesMedida, bolSinDto, bolObsoleto, " &
                "bolInactivo, bIncluirPreLote, bIncluirPreArtiLote, bIncluirTodosPreLote " &
                "FROM Articulos WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND bolInactivo=0 AND bolSubAlquiler=0 "
        Dim dr1 As DataTable = objFunciones.LlenarDataTable(strSql)

        ' An unknown, inactive or sub-rental reference ends here, before discounts, history, image
        ' or availability are touched.
        If dr1.Rows.Count = 0 Then
            BorrarDatos()
            Exit Sub
        End If

        ' After the loop, fila still holds the last row read. The image path and coefficient flags
        ' below are taken from it.
        For Each fila In dr1.Rows

            ' Any notes on the article are raised as an alert before its fields are shown.
            If objFunciones.QuitarNulo(fila("strNotas")) <> "" Then
                objMsgBoxVoz.Alerta(CStr(fila("strNotas")), Nothing)
            End If

            txtReferencia.Text = objFunciones.QuitarNulo(fila("strReferencia"))
            txtDescripcion.Text = objFunciones.QuitarNulo(fila("strDescripcion"))

            ' With chkMantener checked, the group and subgroup already selected are kept instead
            ' of being replaced by the article's own.
            If Not chkMantener.Checked Then
                slueGrupoRef.EditValue = objFunciones.QuitarNulo(fila("strCdGrupoRef"))
                ' GetRowByKeyValue returns the lookup's DataRowView for the key, or Nothing if the
                ' code is not in its list. The second column is used as the name.
                dr = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                If dr Is Nothing Then
                    txtGrupoRef.Text = ""
                Else
                    txtGrupoRef.Text = CType(dr, DataRowView).Row.ItemArray(1)
                End If
                ds = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)
                slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(fila("strCdSubGrupoRef"))
                If ds Is Nothing Then
                    txtSubGrupoRef.Text = ""
                Else
                    txtSubGrupoRef.Text = CType(ds, DataRowView).Row.ItemArray(1)
                End If
                ' Both text boxes end up with the lookups' display text, replacing whatever was
                ' set from the row lookups just above.
                txtGrupoRef.Text = slueGrupoRef.Text
                txtSubGrupoRef.Text = slueSubGrupoRef.Text
            End If

            PanelGrupos.Visible = True


            ' A zero or null value leaves the matching label and struControlArticulo field
            ' unchanged, so zero is treated as "not set".
            If objFunciones.QuitarNuloN(fila("numBultosPalets")) <> 0 Then
                struControlArticulo.nBultosPalets = objFunciones.QuitarNuloN(fila("numBultosPalets"))
            End If

            If objFunciones.QuitarNuloN(fila("numMinimoCompra")) <> 0 Then
                lblMinimoCompra.Visible = True
                lblMinimoCompra.Text = "Mínimo Compra: " & objFunciones.QuitarNuloN(fila("numMinimoCompra"))
                struControlArticulo.nMinimoCompra = objFunciones.QuitarNuloN(fila("numMinimoCompra"))
                ' The flag goes through QuitarNuloN, so a null bolMinCompra becomes 0, which is
                ' False.
                struControlArticulo.bMinCompra = objFunciones.QuitarNuloN(fila("bolMinCompra"))
            End If

            If objFunciones.QuitarNuloN(fila("numMinimoVenta")) <> 0 Then
                lblMinimoVenta.Visible = True
                lblMinimoVenta.Text = "Mínimo Venta: " & objFunciones.QuitarNuloN(fila("numMinimoVenta"))
                struControlArticulo.nMinimoVenta = objFunciones.QuitarNuloN(fila("numMinimoVenta"))
                struControlArticulo.bMinVenta = objFunciones.QuitarNuloN(fila("bolMinVenta"))
            End If

            If objFunciones.QuitarNuloN(fila("numUniCaja")) <> 0 Then
                lblUniCaja.Visible = True
                lblUniCaja.Text = "Und. Caja: " & objFunciones.QuitarNuloN(fila("numUniCaja"))
                struControlArticulo.numUniCaja = objFunciones.QuitarNuloN(fila("numUniCaja"))
            End If

            If objFunciones.QuitarNuloN(fila("numPeso")) <> 0 Then
                lblPesoRef.Visible = True
                lblPesoRef.Text = "Kilos: " & objFunciones.QuitarNuloN(fila("numPeso"))
                struControlArticulo.numPeso = objFunciones.QuitarNuloN(fila("numPeso"))
            End If

            If objFunciones.QuitarNulo(fila("strUdesMedida")) <> "" Then
                lblUndMedi.Text = "Und. Medida: " & objFunciones.QuitarNulo(fila("strUdesMedida"))
            End If

            ' A tariff of 0 takes numPVP and tariffs 1 to 4 take numTarifa1 to numTarifa4. Any
            ' other value leaves txtPrecio as it was. For example, tariff 2 loads numTarifa2.
            Select Case seTarifa.EditValue
                Case 0
                    txtPrecio.EditValue = objFunciones.QuitarNuloN(fila("numPVP"))
                Case 1
                    txtPrecio.EditValue = objFunciones.QuitarNuloN(fila("numTarifa1"))
                Case 2
                    txtPrecio.EditValue = objFunciones.QuitarNuloN(fila("numTarifa2"))
                Case 3
                    txtPrecio.EditValue = objFunciones.QuitarNuloN(fila("numTarifa3"))
                Case 4
                    txtPrecio.EditValue = objFunciones.QuitarNuloN(fila("numTarifa4"))
            End Select


            ' The lote checkbox is made visible only for lote articles. A non-lote article just
            ' leaves it unchecked.
            chkLote.Checked = objFunciones.QuitarNuloN(fila("bolLote"))
            If chkLote.Checked Then
                chkLote.Visible = True
            End If


            ' For lote articles flagged bIncluirPreArtiLote, the line price is forced to zero. For
            ' example, a tariff price of 25 becomes 0.
            If objFunciones.QuitarNuloN(fila("bIncluirPreArtiLote")) = True Then
                If chkLote.Checked Then
                    txtPrecio.EditValue = 0.0
                End If
            End If

            struControlArticulo.bSinDto = fila("bolSinDto")
            If fila("bolInactivo") = True Then
                objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento", False, False, False, "", "")
                BorrarDatos()
                Exit Sub
            End If
        Next


        ' Reads the article's family and subfamily codes and passes them, with the client code in
        ' txtCodigo, to ControlDescuentosClientes. That call can change txtPorDto and txtPrecio
        ' and writes its information to lblInfoDtos.
        If Not bEsDetalleLote Then
            'hemos seleccionado la referencia a mano del grid del treeproduct, no se selecciona de la tabla
            Dim sGrpRefSeAutoriza As String
            sGrpRefSeAutoriza = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef, NumTipoDato.tipoCadena, NumTipoDato.tipoCadena, "")
            Dim sSubGrpRefSeAutoriza As String
            sSubGrpRefSeAutoriza = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef, NumTipoDato.tipoCadena, NumTipoDato.tipoCadena, "")
            objFunciones.ControlDescuentosClientes(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio, sGrpRefSeAutoriza, sSubGrpRefSeAutoriza, txtCodigo.EditValue, True, "Cliente", "Clientes", "numCdCliente", False)
        End If


        ' The price and discount are captured only after the tariff, lote and discount steps, so
        ' struControlArticulo keeps the final figures.
        struControlArticulo.nPrecioReal = txtPrecio.EditValue
        struControlArticulo.nDtoReal = txtPorDto.EditValue

        HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)

        ' The previous picture is disposed before being replaced, so its resources are released
        ' and not left to the garbage collector.
        If picImage.Image IsNot Nothing Then picImage.Image.Dispose()
        ' The stored thumbnail in ArticulosImagen is tried first. The file path on the article is
        ' only a fallback.
        picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia", txtReferencia.Text, NumTipoDato.tipoCadena, NumTipoDato.tipoImagen, "")
        If picImage.Image Is Nothing Then
            If objFunciones.QuitarNulo(fila("strRutaImagen")) <> "" Then
                If File.Exists(CStr(fila("strRutaImagen"))) Then
                    ' The file is read into a MemoryStream instead of opening the image from its
                    ' path, so the picture is not tied to the file on disk.
                    picImage.Image = Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(objFunciones.QuitarNulo(fila("strRutaImagen")))))
                    picImage.Visible = True
                    Dim sCodigo As String
                    sCodigo = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.tipoCadena, NumTipoDato.tipoCadena, "")
                    ' If the article has no ArticulosImagen row yet, one is created, the path on
                    ' the article is cleared, and the loaded picture is saved as its thumbnail.
                    ' The next load then finds it in the first lookup.
                    If sCodigo = "" Then
                        objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") & "')")
                        objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                        If picImage.Image IsNot Nothing Then
                            objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", 1, picImage.Image, txtReferencia.Text, "")
                        End If
                    End If
                Else
                    ' If the stored path points to a missing file, the user is asked whether to
                    ' clear that path on the article.
                    Dim rc As MsgBoxResult = objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Articulos", False, True, False, "¿Desea Eliminar la Ruta de la ficha de Articulos?", "")
                    If rc = MsgBoxResult.Yes Then
                        objFunciones.ExecuteSql("UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                    End If
                End If
            End If
        Else
            picImage.Visible = True
        End If

        ' The coefficient checkbox is on by default and is turned off only for articles with
        ' bolNoAplicarCoef.
        chkAplicarCoef.Checked = True
        If fila("bolNoAplicarCoef") = True Then
            chkAplicarCoef.Checked = False
            struControlArticulo.bNoAplicarCoef = True
        End If

        struControlArticulo.bCoeficientePorUno = fila("bolCoeficientePorUno")

        struControlArticulo.bNoControlDispo = fila("bNoControlDispo")

        If struControlArticulo.bNoControlDispo Then
            lblInfoNoControlDisp.Visible = True
        End If

        InfoUltimoPrecioDto()

        ' For rentals, the day count is inclusive of both dates. From day 10 to day 12, DateDiff
        ' gives 2 and the count is 3. That count becomes the coefficient unless the article uses a
        ' flat coefficient of 1 or applies no coefficient.
        If chkAlquiler.Checked Then
            GrupoDiasAlq.Visible = True
            If Not struControlArticulo.bNoAplicarCoef Then
                If struControlArticulo.bCoeficientePorUno Then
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

        '¿ CLIENTE SIN COEFICIENTES ?
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = True Then
            ' In a rental company, a client marked bolSinCoef gets a coefficient of 1. This
            ' overrides the day-based value set above.
            Dim bSinCoef As Boolean
            bSinCoef = objFunciones.Vinculo("Clientes", "bolSinCoef", "numCdCliente", txtCodigo.EditValue, NumTipoDato.tipoEntero, NumTipoDato.tipoBoleano, "")
            If bSinCoef = True Then
                slueCoeficientes.EditValue = 1
            End If
        End If

        ' The availability check runs only when it is enabled in the configuration, the line is a
        ' rental, and the reference is not the "." placeholder.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And chkAlquiler.Checked And txtReferencia.Text <> "." Then

            ' Empty check dates default to the quote's start and return dates.
            If Not IsDate(dtInicio.EditValue) Then
                dtInicio.EditValue = dtFechaInicio.EditValue
            End If

            If Not IsDate(dtFin.EditValue) Then
                dtFin.EditValue = dtFechaDevol.EditValue
            End If

            ' When this returns True and BloquearPreDispo is on, a message is shown and btnOK is
            ' hidden, so the line cannot be accepted.
            bFlag = AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True)

            If bFlag Then
                If objConfiguracion.struConfiGeneral.BloquearPreDispo Then
                    objMsgBoxVoz.Show("No se Puede Añadir al Presupuesto esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                    btnOK.Visible = False
                End If
            End If
        End If

        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' Fills GridHisto with this client's earlier quote lines for the current reference, newest
    ''' first. Each column is given by caption, field, width and format type.
    ''' </summary>
    Private Sub InfoUltimoPrecioDto()

        Dim oDatosGrid As DiseñoGrid

        Dim sCarpeta As String


        sCarpeta = "AlbClientes"

        oDatosGrid.sDatosGridView = New String(,) {{"Fecha", "fecFecha", "100", "Fecha"},
                                                   {"Precio", "numPrecio", "100", "Precio"},
                                                   {"% Dto.", "numDto", "100", "Porcentaje"},
                                                   {"Cantidad", "numCantidad", "100", "Cantidad"}}

        ' The client code is turned into text with the invariant culture, so the number literal in
        ' the SQL does not depend on regional settings.
        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.GridHisto, GridHistoView, "", oDatosGrid.sDatosGridView, "", "PreClientes", "SELECT PreClientes.fecFecha, ConPreClientes.strReferencia, ConPreClientes.numCantidad, ConPreClientes.numDto, ConPreClientes.numPrecio, ConPreClientes.numDiasAlq, ConPreClientes.numCoeficiente FROM PreClientes INNER JOIN ConPreClientes ON PreClientes.strNumPresupuesto = ConPreClientes.strNumPresupuesto WHERE ConPreClientes.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") & "' AND PreClientes.numCdCliente= " & CLng(txtCodigo.EditValue).ToString(Globalization.CultureInfo.InvariantCulture) & " ORDER BY PreClientes.fecFecha DESC", True, False, False, False, False, Nothing)

        GridHistoBand.Caption = "Histórico de Precios"

        GridHisto.Visible = True

    End Sub


    ''' <summary>
    ''' Double-clicking a history row reuses its price and discount for a new line. The imgEvolRef
    ''' column is ignored.
    ''' </summary>
    Private Sub GridHistoView_DoubleClick(sender As Object, e As EventArgs) Handles GridHistoView.DoubleClick

        If GridHistoView.FocusedColumn.FieldName = "imgEvolRef" Then Exit Sub

        txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numPrecio")
        txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")
        ' AceptarLinea is called with both arguments False. The history is then reloaded, so any
        ' quote line saved in the meantime can appear, and focus returns to the reference for the
        ' next entry.
        AceptarLinea(False, False)

        InfoUltimoPrecioDto()

        txtReferencia.Focus()
    End Sub


#End Region

End Class
