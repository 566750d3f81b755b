' Loads an article by reference into the supplier-invoice line editor: it fills the text boxes,
' the limit labels, the lot flag and the starting price and discount, and copies the same values
' into the shared struControlArticulo state. If the article is obsolete, the form is cleared and
' loading stops. Unless the call is for lot detail, ControlDescuentosProveedores then gets the
' price and discount editors to work on, and the resulting values are stored as the real price and
' discount. After that the method shows warehouse history, loads the thumbnail, sets the
' coefficient and rental days, and fills a grid with this supplier's earlier invoice lines for the
' reference. Double-clicking a grid row reuses that row's cost and discount for the line.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Net.Mail
Imports System.Runtime.InteropServices
Imports DevExpress.Data
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Utils.DragDrop
Imports DevExpress.Utils.Extension
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraReports.UI
Imports iTextSharp
Imports System.Drawing.Imaging

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' bEsDetalleLote skips only the supplier discount step, so the price and discount stay as the
    ''' article record gives them.
    ''' </summary>
    Public Sub InformacionRef(ByVal sRef As String, Optional bEsDetalleLote As Boolean = False)
        Dim sDatos As String
        Dim dtDatos As DataTable
        Dim dr As DataRow
        Dim bEsLote As Boolean

        ' Clearing comes first because many fields below are only written when the article has a
        ' non-zero or non-empty value.
        BorrarDatos()

        ' The reference is quoted with single quotes doubled, and only articles that are not
        ' inactive and not sublet match; no match means the form is cleared and nothing else runs.
        sDatos = "SELECT strNotas, strReferencia, strDescripcion, strCdGrupoRef, strCdSubGrupoRef, numBultosPalets, " &
                        "numMinimoCompra, bolMinCompra, numMinimoVenta, bolMinVenta, numUniCaja, numPeso,numPVP, numTarifa1, " &
                        "numTarifa2, numTarifa3, numTarifa4, numTarifaCoste, numDtoTarifaCoste, bolLote, strRutaImagen, bolNoAplicarCoef, " &
                        "bolCoeficientePorUno, bNoControlDispo, strUdesMedida, bolSinDto, bolObsoleto, bolInactivo, bIncluirPreLote, bIncluirPreArtiLote, " &
                        "bIncluirTodosPreLote FROM Articulos WHERE strReferencia='" & Replace(sRef, "'", "''") & "' AND bolInactivo=0 AND bolSubAlquiler=0 "
        dtDatos = objFunciones.LlenarDataTable(sDatos)
        If dtDatos.Rows.Count = 0 Then 'si no lo encuentra lo siguiente: CANCELO!
            BorrarDatos()
            Exit Sub
        End If

        For Each dr In dtDatos.Rows
            'RECOGIDA DE DATOS
            If objFunciones.QuitarNulo(dr("strNotas")) <> "" Then
                ' Notes on the article are shown as an alert before any field is filled.
                objMsgBoxVoz.Alerta(dr("strNotas"), Nothing)
            End If

            txtReferencia.Text = objFunciones.QuitarNulo(dr("strReferencia"))
            txtDescripcion.Text = objFunciones.QuitarNulo(dr("strDescripcion"))

            ' With chkMantener checked, the current group and subgroup selections are kept and the
            ' article's own group codes are ignored.
            If chkMantener.Checked = False Then
                slueGrupoRef.EditValue = objFunciones.QuitarNulo(dr("strCdGrupoRef"))

                ' The lookup row's second column is the group text, and an unknown code leaves the
                ' text empty.
                Dim DRow As Object = slueGrupoRef.Properties.GetRowByKeyValue(slueGrupoRef.EditValue)
                If DRow Is Nothing Then
                    txtGrupoRef.Text = ""
                Else
                    txtGrupoRef.Text = CType(DRow, DataRowView).Row.ItemArray(1)
                End If

                ' This row is fetched with the subgroup EditValue that was there before the
                ' article's subgroup is assigned on the next line.
                Dim DRow2 As Object = slueSubGrupoRef.Properties.GetRowByKeyValue(slueSubGrupoRef.EditValue)
                slueSubGrupoRef.EditValue = objFunciones.QuitarNulo(dr("strCdSubGrupoRef"))
                If DRow2 Is Nothing Then
                    txtSubGrupoRef.Text = ""
                Else
                    txtSubGrupoRef.Text = CType(DRow2, DataRowView).Row.ItemArray(1)
                End If
                ' Both text boxes end up holding the lookups' display text, replacing whatever the
                ' key rows above put there.
                txtGrupoRef.Text = slueGrupoRef.Text
                txtSubGrupoRef.Text = slueSubGrupoRef.Text
            End If

            PanelGrupos.Visible = True

            ' A zero or null value leaves the matching struControlArticulo field as it was, and
            ' the label stays as it was too.
            If objFunciones.QuitarNuloN(dr("numBultosPalets")) <> 0 Then
                struControlArticulo.nBultosPalets = objFunciones.QuitarNuloN(dr("numBultosPalets"))
            End If

            If objFunciones.QuitarNuloN(dr("numMinimoCompra")) <> 0 Then
                'visualización del mínimo de compra.
                lblMinimoCompra.Visible = True
                lblMinimoCompra.Text = "Mínimo Compra: " & objFunciones.QuitarNuloN(dr("numMinimoCompra"))
                ' The purchase minimum is stored as Single, and its flag tells later code whether
                ' the minimum applies.
                struControlArticulo.nMinimoCompra = CSng(objFunciones.QuitarNuloN(dr("numMinimoCompra")))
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

            If objFunciones.QuitarNulo(dr("strUdesMedida")) <> "" Then
                lblUndMedi.Text = "Und. Medida: " & objFunciones.QuitarNulo(dr("strUdesMedida"))
            End If

            ' The cost tariff and its discount are the starting price; the supplier discount step
            ' may still change them.
            txtPrecio.EditValue = objFunciones.QuitarNuloN(dr("numTarifaCoste"))
            txtPorDto.EditValue = objFunciones.QuitarNuloN(dr("numDtoTarifaCoste"))

            chkLote.Checked = objFunciones.QuitarNuloN(dr("bolLote"))

            If chkLote.Checked = True Then
                chkLote.Visible = True
            End If

            ' For a lot article with bIncluirPreArtiLote set, the price becomes 0, e.g. a cost
            ' tariff of 25 shows 0.
            If objFunciones.QuitarNuloN(dr("bIncluirPreArtiLote")) = True Then
                If chkLote.Checked = True Then
                    txtPrecio.EditValue = 0.0
                End If
            End If
            struControlArticulo.bSinDto = dr("bolSinDto")

            'VALIDACIÓN DE ARTICULOS OBSOLETOS E INACTIVOS.
            If dr("bolObsoleto") = True Then
                objMsgBoxVoz.Show("Articulo OBSOLETO, No se Permite su Compra", False, False, False, "", "")
                BorrarDatos()
                Exit Sub
            End If
            If dr("bolInactivo") = True Then
                objMsgBoxVoz.Show("Articulo INACTIVO, No se Permite Ningún Tipo de Movimiento", False, False, False, "", "")
                BorrarDatos()
                Exit Sub
            End If
        Next

        'PROVEEDORES -- para sacar el descuento que tiene por defecto en los TRES (familia, subfamilia y articulo)
        If bEsDetalleLote = False Then

            ' Family and subfamily codes are read separately by reference so the discount step can
            ' match discounts at article, subfamily or family level.
            Dim sFamilia As String = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", sRef,
                                                          Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
            Dim sSubFamilia As String = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", sRef,
                                                             Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")


            ' The supplier code comes from txtCodigo, and the price and discount editors are
            ' handed over so the step can work on them directly.
            objFunciones.ControlDescuentosProveedores(Me, lblInfoDtos, sRef, txtPorDto, txtPrecio, sFamilia,
                                                  sSubFamilia, txtCodigo.EditValue, True, "Proveedor", "Proveedores",
                                                  "numCdProveedor", False)

        End If

        ' These record the price and discount as they stand after the optional supplier discount
        ' step.
        struControlArticulo.nPrecioReal = txtPrecio.EditValue
        struControlArticulo.nDtoReal = txtPorDto.EditValue

        HistoricoAlmacen(slueAlmacen.EditValue, txtReferencia.Text)

        ' The previous image is disposed before it is replaced, so its resources are released.
        If picImage.Image IsNot Nothing Then picImage.Image.Dispose()
        picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFotoMini", "strReferencia",
                                              txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Imagen, "")

        ' dr still holds the last row read in the loop, so the path comes from the loaded article.
        If picImage.Image Is Nothing Then
            If objFunciones.QuitarNulo(dr("strRutaImagen")) <> "" Then
                'busco si el fichero imagen existe en la ruta
                Dim bExisteImagen As Boolean
                bExisteImagen = File.Exists(dr("strRutaImagen"))

                If bExisteImagen = True Then
                    ' The file is read into memory before the image is built, so the image file on
                    ' disk stays unlocked.
                    picImage.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(System.IO.File.ReadAllBytes(objFunciones.QuitarNulo(dr("strRutaImagen")))))
                    picImage.Visible = True
                    Dim sVinculoImagen As String = objFunciones.Vinculo("ArticulosImagen", "strReferencia",
                                                                        "strReferencia", txtReferencia.Text,
                                                                        Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")

                    ' Only when no ArticulosImagen row exists is the file image moved into the
                    ' database: a row is created, the path is blanked and the thumbnail is saved,
                    ' so later loads find imgFotoMini directly.
                    If sVinculoImagen = "" Then
                        objFunciones.ExecuteSql(
                            "INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & Replace(txtReferencia.Text, "'", "''") &
                            "')")

                        objFunciones.ExecuteSql(
                            "UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")

                        If picImage.Image IsNot Nothing Then
                            objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFotoMini", 1,
                                                       picImage.Image, txtReferencia.Text, "")
                        End If
                    End If

                Else
                    Dim dialogResult As MsgBoxResult

                    dialogResult =
                        objMsgBoxVoz.Show("El Fichero de la Imagen no existe en la Ruta Almacenada en la Ficha de Articulos", False, False, False, "¿Desea Eliminar la Ruta de la ficha de Articulos?", "")

                    ' Answering Yes blanks the stored path, so the missing-file question is not
                    ' asked again for this article.
                    If dialogResult = MsgBoxResult.Yes Then
                        objFunciones.ExecuteSql(
                            "UPDATE Articulos SET strRutaImagen='' WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'")
                    End If
                End If

            End If
        Else
            picImage.Visible = True
        End If

        ' The coefficient is on by default; this method only ever sets bNoAplicarCoef to True and
        ' never resets it.
        chkAplicarCoef.Checked = True

        If dr("bolNoAplicarCoef") = True Then
            chkAplicarCoef.Checked = False
            struControlArticulo.bNoAplicarCoef = True
        End If

        struControlArticulo.bCoeficientePorUno = dr("bolCoeficientePorUno")

        struControlArticulo.bNoControlDispo = dr("bNoControlDispo")

        InfoUltimoPrecioDto()

        ' Rental days count both ends: a start on the 1st and a return on the 3rd give DateDiff 2
        ' plus 1, so 3 days.
        If chkAlquiler.Checked = True Then

            GrupoDiasAlq.Visible = True
            'Recoge los días entre las dos fechas
            If struControlArticulo.bNoAplicarCoef = False Then
                ' A per-unit coefficient forces coefficient 1 and leaves txtDiasAlq untouched.
                If struControlArticulo.bCoeficientePorUno = True Then
                    slueCoeficientes.EditValue = 1
                Else
                    'calcular los días y relacionar el coeficiente
                    slueCoeficientes.EditValue =
                        DateDiff(DateInterval.Day, dtFechaInicio.EditValue,
                                 dtFechaDevol.EditValue) + 1
                    txtDiasAlq.EditValue =
                        DateDiff(DateInterval.Day, dtFechaInicio.EditValue,
                                 dtFechaDevol.EditValue) + 1
                End If
            Else
                ' With the coefficient disabled, days are still counted, but the coefficient is
                ' fixed at 1.
                txtDiasAlq.EditValue =
                    DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) +
                    1
                slueCoeficientes.EditValue = 1
            End If

        End If

        btnOK.Visible = True
        cmdCancelAlta.Visible = True
        ' Focus moves to quantity, because price and discount are already filled.
        txtCantidad.Focus()

    End Sub

    ''' <summary>
    ''' Rebuilds the history grid of this supplier's past invoice lines for the current reference,
    ''' newest first.
    ''' </summary>
    Private Sub InfoUltimoPrecioDto()

        Dim sSelect As String
        Dim dtSelect As DataTable
        Dim objDiseñoGridView As New Funciones.DiseñoGrid
        Dim sNombreTablaGrid As String = "AlbProveedores"

        'Diseño de las columnas del gridview.
        objDiseñoGridView.sDatosGridView =
            New String(3, 3) _
                {
                    {"Fecha", "fecFecha", "100", "Fecha"}, {"Precio", "numCoste", "100", "Precio"},
                    {"% Dto.", "numDto", "100", "Porcentaje"}, {"Cantidad", "numCantidad", "100", "Cantidad"}
                }


        ' The supplier code is passed through Val and the invariant culture so it becomes a plain
        ' number; text that is not numeric becomes 0, and then no rows match.
        GridHisto.DataSource = objDesignerGridBand.CrearColumnasGrid(GridHisto, GridHistoView, "", objDiseñoGridView.sDatosGridView, "", "FacProveedores",
                                                                     "SELECT FacProveedores.fecFecha, ConFacProveedores.strReferencia, ConFacProveedores.numCantidad, " &
                                                                     "ConFacProveedores.numDto, ConFacProveedores.numCoste, ConFacProveedores.numDiasAlq, ConFacProveedores.numCoeficiente " &
                                                                     "FROM FacProveedores INNER JOIN ConFacProveedores ON FacProveedores.strNumFactura = ConFacProveedores.strNumFactura WHERE " &
                                                                     "ConFacProveedores.strReferencia = '" & Replace(txtReferencia.Text, "'", "''") & "' AND " &
                                                                     "FacProveedores.numCdProvedor = " & Val(Convert.ToString(txtCodigo.EditValue)).ToString(Globalization.CultureInfo.InvariantCulture) & " ORDER BY FacProveedores.fecFecha DESC",
                                                                     True, False, False, False, False, Nothing)

        GridHistoBand.Caption = "Histórico de Precios"

        GridHisto.Visible = True

    End Sub

    ''' <summary>
    ''' The imgEvolRef column is excluded so double-clicking it does not take over the row's price.
    ''' </summary>
    Private Sub GridHistoView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridHistoView.DoubleClick
        If GridHistoView.FocusedColumn.FieldName = "imgEvolRef" Then
            Exit Sub
        End If

        ' The chosen row's cost and discount replace the editor values before the line is
        ' accepted.
        txtPrecio.EditValue = GridHistoView.GetFocusedRowCellValue("numCoste")
        txtPorDto.EditValue = GridHistoView.GetFocusedRowCellValue("numDto")

        AceptarLinea(False, False)
        ' The history is reloaded after the line is accepted, and focus returns to the reference
        ' for the next article.
        InfoUltimoPrecioDto()
        txtReferencia.Focus()
    End Sub

End Class
