' Loads a customer delivery note into the form and keeps its detail lines consistent with the
' database. CargarDocumento reads the note named by sItemBuscarKeyDown, copies it onto the
' controls, fills the carrier, pickup, bank and address summaries from lookup rows, saving some
' back to AlbClientes, then shows the pending balance through ComprobarPendientes.
' ControlModificarLineas checks an edited grid row before moving stock and recalculating prices
' and totals. RenumerarLineas stores the grid order in nNumLineaDocumento while line moving is on,
' and the two column helpers decide what the detail grid lets the user edit.
#Region "Imports"

Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit.Model
Imports Funciones.clsFunciones
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports System.Data.SqlClient
Imports DevExpress.XtraGridLocalizer

#End Region

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones"

    '[PERSONALIZACIÓN 002]

#End Region

#Region "Métodos Documentos"


    ''' <summary>
    ''' The note number comes from sItemBuscarKeyDown, and every path that reaches the end clears
    ''' it.
    ''' </summary>
    Sub CargarDocumento()

        ' A missing key is turned into empty text, and the detail and footer frames go back to
        ' their first page.
        If sItemBuscarKeyDown = Nothing Then
            sItemBuscarKeyDown = ""
            NavigationFrameDetalle.SelectedPageIndex = 0
            NavigationFramePie.SelectedPageIndex = 0
        End If

        ' A non-empty key is loaded only in CONSULTAS mode. In any other mode nothing is loaded,
        ' and the key is just cleared at the end.
        If sItemBuscarKeyDown <> "" Then
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
                ' Looks up the note in AlbClientes by strNumAlbaran. A Nothing dataset means there
                ' was no match, which leads to the not-found branch.
                obRegistros = objFunciones.ConsultarRegistroNew("AlbClientes", "strNumAlbaran", sItemBuscarKeyDown, 1)
                If Not obRegistros.dsDatos Is Nothing Then

                    ' Emptied before loading so that text from the note shown before does not stay
                    ' on screen if the loaded record does not set it.
                    memObservaciones.Text = ""

                    ' This is the position of the matched row in the AlbClientes table, and it is
                    ' passed to the loader so that it reads that row.
                    iPos = obRegistros.dsDatos.Tables("AlbClientes").Rows.IndexOf(obRegistros.drFila)

                    objFunciones.CargarDatosNew(Me, "AlbClientes", obRegistros.dsDatos, iPos)

                    ' When the stored shipping text is empty, it is taken from column 1 of the
                    ' selected carrier's lookup row and written back to the note, so the next load
                    ' already finds it. Single quotes are doubled to keep the text inside the SQL
                    ' literals.
                    If txtEnvio.Text = "" Then
                        Dim dr As Object = slueTransportista.Properties.GetRowByKeyValue(slueTransportista.EditValue)
                        If dr Is Nothing Then
                            txtEnvio.Text = ""
                        Else
                            txtEnvio.Text = CType(dr, DataRowView).Row.ItemArray(1)
                            objFunciones.ExecuteSql("UPDATE AlbClientes SET strEnvio='" & Replace(txtEnvio.Text, "'", "''") & "' WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If

                    ' Works the same way as the shipping text, but uses the pickup carrier lookup
                    ' and the strRecogida column.
                    If txtRecogida.Text = "" Then
                        Dim dr As Object = slueTransportistaRec.Properties.GetRowByKeyValue(slueTransportistaRec.EditValue)
                        If dr Is Nothing Then
                            txtRecogida.Text = ""
                        Else
                            txtRecogida.Text = CType(dr, DataRowView).Row.ItemArray(1)
                            objFunciones.ExecuteSql("UPDATE AlbClientes SET strRecogida='" & Replace(txtRecogida.Text, "'", "''") & "' WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If

                    CargarDatosVinculados()

                    CtlBarraMtoGestion1.aceVinculos.Visible = True

                    ' The series is the first character of the document number, so a number
                    ' starting with A selects series A. The series is then passed to
                    ' ControlCheckAlquiler.
                    slueSerie.EditValue = Strings.Left(txtNumeroDoc.Text, 1)
                    ControlCheckAlquiler(slueSerie.EditValue)

                    ' The bank summary joins column 1 of the selected bank row, passed through
                    ' QuitarNulo, with column 2, using three spaces. When no row is selected the
                    ' summary is cleared.
                    Dim dr2 As Object = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
                    If dr2 Is Nothing Then
                        txtInfoBanco.Text = ""
                    Else

                        txtInfoBanco.Text = objFunciones.QuitarNulo(CType(dr2, DataRowView).Row.ItemArray(1))

                        txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(dr2, DataRowView).Row.ItemArray(2)

                    End If


                    ' Unlike the bank text, an address summary that is already filled is kept.
                    ' Only an empty one is rebuilt from columns 1, 3, 4, 5 and 6 of the selected
                    ' address row and saved to strDomicilio. When no row is selected it is cleared
                    ' whatever it held.
                    Dim dr3 As Object = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
                    If dr3 Is Nothing Then
                        txtInfoDomicilio.Text = ""
                    Else

                        If txtInfoDomicilio.Text = "" Then

                            txtInfoDomicilio.Text = objFunciones.QuitarNulo(CType(dr3, DataRowView).Row.ItemArray(1))
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dr3, DataRowView).Row.ItemArray(3)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dr3, DataRowView).Row.ItemArray(4)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dr3, DataRowView).Row.ItemArray(5)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(dr3, DataRowView).Row.ItemArray(6)

                            objFunciones.ExecuteSql("UPDATE AlbClientes SET strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If

                    End If

                    ' The Contadores lookup uses the current series and a key made of
                    ' ALBARANESVENTAS followed by the integer year from txtAño.
                    lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(slueSerie.EditValue), "NomTabla", "ALBARANESVENTAS" & CInt(txtAño.EditValue), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Numero, "")

                    ' Rental days count both ends: returning on the start day gives 1, and
                    ' returning three days later gives 4. The count is set only when both dates
                    ' are valid and the rental box is checked.
                    If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                        If chkAlquiler.Checked Then
                            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, dtFechaInicio.EditValue, dtFechaDevol.EditValue) + 1
                        End If
                    End If

                    ComprobarPendientes()

                    ' The bar switches to CONSULTAS mode only while the utilities action is
                    ' hidden.
                    If CtlBarraMtoGestion1.aceUtilidades.Visible = False Then
                        CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                    End If

                    VisualizacionBotonesBarra("CONSULTAS")
                    CtlBarraMtoGestion1.Visible = True

                    BloquearControlesCONSULTA(False)

                Else
                    ' Not found: the form is cleared and the defaults are set back to series A and
                    ' the current year, ready for a new search.
                    objMsgBoxVoz.Show("El Albarán no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    MostrarDetalles()
                    slueSerie.EditValue = "A"
                    txtAño.EditValue = Year(Now)
                End If
            End If
        Else
            If sItemBuscarKeyDown <> "" Then
                objMsgBoxVoz.Show("El Albarán no Existe", False, False, False, "", "")
            End If
            ' With no key, the form is cleared, the bar goes to CANCELAR mode with the links
            ' action hidden, and the defaults become series A and the current year.
            objFunciones.BorrarPantalla(Me)
            CtlBarraMtoGestion1.ControlModo("CANCELAR")

            CtlBarraMtoGestion1.aceVinculos.Visible = False

            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
            CargarDatosVinculados()

        End If

        ' Because the key is cleared here, a later call without a new key takes the empty-key
        ' branch.
        sItemBuscarKeyDown = ""

    End Sub

    '[PERSONALIZACIÓN 001]
    Private Sub ComprobarPendientes()

        ' Shows the customer's total outstanding due amount in nbInfoPendientes. Nothing changes,
        ' so any earlier caption stays, for users who may not see prices, for users limited to
        ' their own documents, or when the customer code is not a whole number.
        Dim sSql As String
        Dim nCdCliente As Long
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
            Exit Sub
        End If
        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            Exit Sub
        End If
        If Not Long.TryParse(Convert.ToString(txtCodigo.EditValue), nCdCliente) Then
            Exit Sub
        End If

        ' The code is parsed as Long and formatted with the invariant culture, so only digits
        ' reach the SQL. Without GROUP BY, SUM gives exactly one row, which holds NULL when no
        ' dues match, and that value goes through QuitarNuloN before it is compared with zero.
        sSql = "SELECT SUM(numPendienteVto) AS nTotalPendiente " _
               & "FROM VtosClientes " _
               & "WHERE numPendienteVto <> 0 " _
               & "AND bolPendiente=1 " _
               & "AND numCdCliente=" & nCdCliente.ToString(Globalization.CultureInfo.InvariantCulture)

        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)

        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)

            If objFunciones.QuitarNuloN(dr.Item("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
                nbInfoPendientes.Caption = ""
            Else
                nbInfoPendientes.Visible = True
                nbInfoPendientes.Caption = "Importe Pendiente: " & objFunciones.Redondear(CDbl(objFunciones.QuitarNuloN(dr.Item("nTotalPendiente"))), 2) & " €"
            End If
        End If

    End Sub

    '[PERSONALIZACIÓN 002]
    Private Sub MarcarColumnasEditables()

        ' AllowEdit on a column only has an effect while the view itself is editable, and
        ' EditarColumnas controls that.
        GridDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numPrecio").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numDto").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("strGrupoRef").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("strSubGrupoRef").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("GrupoRef").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("SubGrupoRef").OptionsColumn.AllowEdit = True

        ' Also opens the rental dates, coefficient and days, the print-suppression flag, the
        ' serial numbers and both expense discount percentages.
        GridDetallesView.Columns("fecFechaInicio").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numCoeficiente").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numDiasAlq").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("bNoImprimirLinea").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("strNumSeries").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numPorDtoGasto1").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numPorDtoGasto2").OptionsColumn.AllowEdit = True

    End Sub

    '[PERSONALIZACIÓN 002]
    Private Sub EditarColumnas(bBloquear As Boolean)

        ' Despite the parameter name, True makes the view editable, limited by each column's
        ' AllowEdit, and False makes the whole grid read-only.
        GridDetallesView.OptionsBehavior.Editable = bBloquear

    End Sub

    '[PERSONALIZACIÓN 002]
    Private Function ControlModificarLineas(nRow As Integer) As Boolean

        ' Returns False without touching stock when any check fails. A null quantity or served
        ' count in EDITAR mode fails silently, while the other rules show a message and reload the
        ' details.
        Dim fLeidas As Single

        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If IsDBNull(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then Return False
            If IsDBNull(GridDetallesView.GetRowCellValue(nRow, "numServidas")) Then Return False
            ' Units already read for the linked order line, found in ConPedClientes by
            ' nIdConPedCliente, lock the quantity.
            fLeidas = objFunciones.Vinculo("ConPedClientes", "numLeidas", "nIdConPedCliente", GridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente"), Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Numero, "")
            If fLeidas > 0 Then
                objMsgBoxVoz.Show("No puede Modificar la Cantidad de un Articulo con Cantidades Leídas", False, False, False, "Introduzca la Referencia en una Línea aparte ó introduzca la Referencia mediante el Lector de Códigos de Barras", "")
                MostrarDetalles()
                Return False
            End If
            ' For example, a quantity of 3 with 5 already served is rejected, while equal values
            ' pass.
            If CSng(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) < CSng(GridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                objMsgBoxVoz.Show("No puede introducir una cantidad Inferior a las Facturadas", False, False, False, "", "")
                MostrarDetalles()
                Return False
            End If
            'Con UtilEan la Cantidad devuelta de Alquiler puede ser inferior a la Cantidad que se alquila
            If objConfiguracion.struConfiGeneral.UtilEan Then
                'No hacemos nada
            Else
                ' Without UtilEan, returned rental units may not exceed the quantity, so 4
                ' returned against a quantity of 3 is rejected.
                If CSng(GridDetallesView.GetRowCellValue(nRow, "numDevAlq")) > CSng(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then
                    objMsgBoxVoz.Show("No puede introducir una Cantidad Inferior a las Devueltas de Alquiler ", False, False, False, "", "")
                    MostrarDetalles()
                    Return False
                End If
            End If
        End If

        ' This rule applies in every mode. CInt rounds the quantity, so a lot quantity of 0.4
        ' becomes 0 and is rejected too.
        If CBool(GridDetallesView.GetRowCellValue(nRow, "bolLote")) And CInt(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad"))) = 0 Then
            objMsgBoxVoz.Show("No se puede dejar un Lote con Cantidad Cero", False, False, False, "", "")
            MostrarDetalles()
            Return False
        End If

        Dim bOk As Boolean

        ' A note without a number uses UsuarioNum as a provisional number, so the stock movement
        ' and price queries below have a key.
        If txtNumeroDoc.Text = "" Then
            txtNumeroDoc.Text = objFunciones.UsuarioNum
        End If

        ' ControlLineaDocVinculado can refuse the change, and stock is moved only after it agrees.
        bOk = ControlLineaDocVinculado(nRow)
        If bOk = False Then
            Return False
        End If

        ' Stock is moved before prices are recalculated. The row's warehouse, quantity, reference,
        ' discount, price, order number and order line id are passed along with the ConAlbClientes
        ' key names and the rental flag.
        objFunciones.MoverAlmacenMODIFICAR("Albarán Venta", GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"),
                                           objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad")),
                                           GridDetallesView.GetRowCellValue(nRow, "strReferencia"),
                                           GridDetallesView.GetRowCellValue(nRow, "numDto"),
                                           GridDetallesView.GetRowCellValue(nRow, "numPrecio"),
                                           txtNumeroDoc.Text,
                                           "ConAlbClientes",
                                           "strNumAlbaran",
                                           "nIdConAlbCliente",
                                           GridDetallesView.GetRowCellValue(nRow, "nIdConAlbCliente"),
                                           objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumPedido")),
                                           objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConPedCliente")),
                                           chkAlquiler.Checked)

        ' Recalculates prices over every reference on this note, then refreshes the totals.
        RecalcularPrecios("Select strReferencia FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'", "strNumAlbaran", "nIdConAlbCliente", txtNumeroDoc.Text, "ConAlbClientes", chkAlquiler.Checked, "numPrecio", chkGastosGenerales.Checked)
        MostrarTotales()

        Return True

    End Function

    '[PERSONALIZACIÓN 002]
    Private Sub RenumerarLineas(Optional bNoSalirModo As Boolean = False)

        ' Stores each grid row's position plus one, so the saved order matches what is on screen.
        ' An empty grid exits at once, and the renumbering runs only while bMoverLineasActivado is
        ' set.
        Dim sSql As String
        Dim nRow As Integer

        With GridDetallesView

            If GridDetallesView.RowCount = 0 Then Exit Sub

            If bMoverLineasActivado = True Then

                ' The wait form is opened and closed under the same test of more than 30 rows.
                If GridDetallesView.RowCount > 30 Then
                    AbrirFrmEspere()
                End If

                ' Every line of the note is set to 0 first, so a stored line that no grid row
                ' covers ends up at 0 rather than an old position. An empty document number falls
                ' back to UsuarioNum.
                sSql = "UPDATE ConAlbClientes Set nNumLineaDocumento=0 WHERE strNumAlbaran='" & Replace(If(txtNumeroDoc.Text <> "", txtNumeroDoc.Text, CStr(objFunciones.UsuarioNum)), "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)

                For nRow = 0 To GridDetallesView.RowCount - 1
                    .FocusedRowHandle = nRow
                    If txtNumeroDoc.Text <> "" Then
                        sSql = "UPDATE ConAlbClientes SET nNumLineaDocumento=" & nRow + 1 & " WHERE nIdConAlbCliente=" & GridDetallesView.GetFocusedRowCellValue("nIdConAlbCliente") & " AND strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                    Else
                        sSql = "UPDATE ConAlbClientes SET nNumLineaDocumento=" & nRow + 1 & " WHERE nIdConAlbCliente=" & GridDetallesView.GetFocusedRowCellValue("nIdConAlbCliente") & " AND strNumAlbaran='" & objFunciones.UsuarioNum & "'"
                    End If
                    objFunciones.ExecuteSql(sSql)
                Next

                ' Unless the caller asks to stay in move mode, the image helper is dropped,
                ' multi-selection is hidden and the move-lines action is shown again.
                If bNoSalirModo = False Then
                    Me._imageHelper = Nothing
                    CtlBarraMtoGestion1.aceMultiseleccion.Visible = False
                    CtlBarraMtoGestion1.aceMoverLineas.Visible = True
                End If

                If GridDetallesView.RowCount > 30 Then
                    CerrarFrmEspere()
                End If

            End If

            ' This flag is cleared even when the renumbering above did not run.
            If bNoSalirModo = False Then
                bMoverLineasActivado = False
            End If

        End With

    End Sub
    '[F PERSONALIZACIÓN 002]


#End Region

End Class
