' Backs the supplier purchase-invoice form: it loads an invoice into the screen, reacts to edits
' of its detail lines, opens its due-date view and renumbers its lines. CargarDocumento looks up
' the invoice by number, fills the controls, writes back any transport and address text it had to
' derive, and then calls ComprobarPendientes to show the supplier's pending amount.
' ControlModificarLineas checks an edited line, adjusts warehouse stock, recalculates prices and
' refreshes totals. When a document has no number yet, both ControlModificarLineas and
' RenumerarLineas use objFunciones.UsuarioNum as its number in ConFacProveedores.
Imports DevExpress.XtraEditors
Imports Funciones
Imports Funciones.clsFunciones
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraCharts
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports iTextSharp.text.xml
Imports Auxiliares.clsMail
Imports Microsoft.VisualBasic.FileIO
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Localization
Imports System.Security.Cryptography.X509Certificates
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Layout
Imports Auxiliares.clsGestorRemesas
Imports Auxiliares.clsGestorEfectos
Imports DevExpress.XtraGrid
Imports System.Deployment.Internal.CodeSigning
Imports System.Management
Imports DevExpress.TransitionControl

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    Sub CargarDocumento()
        Dim drPedi As DataRowView


        ' Comparing a String with Nothing using = also matches "", so an empty or unset search key
        ' resets the detail and footer frames to their first page and then takes the clearing
        ' branch below.
        If sItemBuscarKeyDown = Nothing Then
            sItemBuscarKeyDown = ""
            NavigationFrameDetalle.SelectedPageIndex = 0
            NavigationFramePie.SelectedPageIndex = 0
        End If

        ' A document is loaded only while the bar is in CONSULTAS mode; in any other mode the
        ' method only resets the search key at the end.
        If sItemBuscarKeyDown <> "" Then
            If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then

                obRegistros = objFunciones.ConsultarRegistroNew("FacProveedores", "strNumFactura", sItemBuscarKeyDown, 1)


                If obRegistros.dsDatos IsNot Nothing Then
                    Dim objBaseObj As Object
                    Dim objBaseDomi As Object

                    memObservaciones.Text = ""

                    ' CargarDatosNew gets the found row's position within the FacProveedores table
                    ' instead of the row itself.
                    iPos = obRegistros.dsDatos.Tables("FacProveedores").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "FacProveedores", obRegistros.dsDatos, iPos)

                    ' If the stored shipping text is blank, it is rebuilt from the second column
                    ' of the selected carrier and saved straight to the invoice row, so later
                    ' loads find it filled. The pickup carrier and the address below work the same
                    ' way.
                    If txtEnvio.Text = "" Then
                        drPedi = slueTransportista.Properties.GetRowByKeyValue(slueTransportista.EditValue)
                        If drPedi Is Nothing Then
                            txtEnvio.Text = ""
                        Else
                            txtEnvio.Text = drPedi.Row.ItemArray(1)

                            objFunciones.ExecuteSql("UPDATE FacProveedores SET strEnvio='" & Replace(txtEnvio.Text, "'", "''") & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If

                    End If

                    If txtRecogida.Text = "" Then
                        drPedi = slueTransportistaRec.Properties.GetRowByKeyValue(slueTransportistaRec.EditValue)
                        If drPedi Is Nothing Then
                            txtRecogida.Text = ""
                        Else
                            txtRecogida.Text = drPedi.Row.ItemArray(1)

                            objFunciones.ExecuteSql("UPDATE FacProveedores SET strRecogida='" & Replace(txtRecogida.Text, "'", "''") & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If

                    End If

                    CargarDatosVinculados()

                    CtlBarraMtoGestion1.aceVinculos.Visible = True

                    ' The series is the first character of the document number, so "B00042"
                    ' selects series "B".
                    slueSerie.EditValue = Strings.Left(txtNumeroDoc.Text, 1)


                    ControlCheckAlquiler(slueSerie.EditValue)

                    objBaseObj = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)

                    If objBaseObj Is Nothing Then
                        txtInfoBanco.Text = ""
                    Else
                        txtInfoBanco.Text = objBaseObj.Row.ItemArray(1)
                        txtInfoBanco.Text = txtInfoBanco.Text & "   " & objBaseObj.Row.ItemArray(2)
                    End If


                    objBaseDomi = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
                    If objBaseDomi Is Nothing Then
                        txtInfoDomicilio.Text = ""
                    Else
                        ' The address text is built only when still blank, from lookup columns 1,
                        ' 3, 4, 5 and 6 joined by three spaces, then saved to strDomicilio.
                        If txtInfoDomicilio.Text = "" Then
                            txtInfoDomicilio.Text = objBaseDomi.Row.ItemArray(1)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & objBaseDomi.Row.ItemArray(3)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & objBaseDomi.Row.ItemArray(4)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & objBaseDomi.Row.ItemArray(5)
                            txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & objBaseDomi.Row.ItemArray(6)

                            objFunciones.ExecuteSql("UPDATE FacProveedores SET strDomicilio='" & Replace(txtInfoDomicilio.Text, "'", "''") & "' WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
                        End If
                    End If


                    ' As with the other Vinculo calls, this reads from Contadores the column named
                    ' by the series, in the row whose NomTabla is "FACTURACOMPRAS" followed by the
                    ' year as an integer.
                    lblUltimoNum.Caption = "Ultimo Número: " & objFunciones.Vinculo("Contadores", objFunciones.QuitarNulo(slueSerie.EditValue), "NomTabla", "FACTURACOMPRAS" & CInt(txtAño.EditValue), NumTipoDato.Carácter, NumTipoDato.Numérico)

                    If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
                        If chkAlquiler.Checked = True Then
                            ' The rental day count includes both ends: a start and return on the
                            ' same day give 1, and a return two days after the start gives 3.
                            txtDiasAlq.EditValue = DateDiff(DateInterval.Day, CDate(dtFechaInicio.EditValue), CDate(dtFechaDevol.EditValue)) + 1
                        End If
                    End If

                    ComprobarPendientes()

                    ' The bar is switched to CONSULTAS only when the utilities action is hidden,
                    ' so an open utilities mode is left as it is.
                    If CtlBarraMtoGestion1.aceUtilidades.Visible = False Then
                        CtlBarraMtoGestion1.ControlModo("CONSULTAS")
                    End If

                    VisualizacionBotonesBarra("CONSULTAS")

                    CtlBarraMtoGestion1.Visible = True
                    BloquearControlesCONSULTA(False)

                Else
                    objMsgBoxVoz.Show("la Factura no Existe")

                    Call objFunciones.BorrarPantalla(Me)

                    MostrarDetalles()

                    slueSerie.EditValue = "A"

                    txtAño.EditValue = Year(Now)


                    txtCodigo.Focus()
                End If
            End If
        Else

            ' In this branch the key was already reset to "", so the screen is cleared quietly.
            If sItemBuscarKeyDown <> "" Then 'Esto es para que no salga el mensaje cuando se intenta ir a la ultima y no hay nada.
                objMsgBoxVoz.Show("la Factura no Existe")
            End If


            objFunciones.BorrarPantalla(Me)


            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            CtlBarraMtoGestion1.aceVinculos.Visible = False


            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)

            CargarDatosVinculados()

            txtCodigo.Focus()

        End If

        sItemBuscarKeyDown = ""

    End Sub

    ''' <summary>
    ''' Shows the supplier's total open due amount in nbInfoPendientes and, if the supplier has
    ''' balance records, opens frmSaldoProveedores for them. Users restricted from prices or limited
    ''' to their own documents skip both checks.
    ''' </summary>
    Private Sub ComprobarPendientes()
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            Exit Sub
        End If

        If objConfiguracion.struConfiUsuarios.SoloDocusUsu = True Then
            Exit Sub
        End If

        Dim sqlSQL As String

        ' SUM over no matching rows still gives one row holding NULL, which QuitarNuloN turns into
        ' 0 so the banner is hidden.
        sqlSQL = "SELECT SUM(numPendienteVto) AS nTotalPendiente FROM VtosProveedores WHERE numPendienteVto <> 0 AND bolPendiente=1 AND numCdProveedor=" & ValorNumericoSql(txtCodigo.EditValue)

        Dim dtVtos As DataTable
        dtVtos = objFunciones.LlenarDataTable(sqlSQL)

        Dim drVtos As DataRow

        If dtVtos.Rows.Count > 0 Then

            drVtos = dtVtos.Rows(0)

            If objFunciones.QuitarNuloN(drVtos.Item("nTotalPendiente")) = 0 Then
                nbInfoPendientes.Visible = False
                nbInfoPendientes.Caption = ""
            Else
                nbInfoPendientes.Visible = True
                ' The total is rounded to two decimals for the caption, for example 1234.567
                ' becomes 1234.57.
                nbInfoPendientes.Caption = "Importe Pendiente: " & objFunciones.Redondear(objFunciones.QuitarNuloN(drVtos.Item("nTotalPendiente")), 2) & " €"
            End If

        End If


        sqlSQL = "SELECT numId, fecFecha, numImporte, strFactura, strNotas FROM SaldoProveedores WHERE numCdProve=" & ValorNumericoSql(txtCodigo.EditValue) & " ORDER BY fecFecha"

        dtVtos = objFunciones.LlenarDataTable(sqlSQL)

        ' The balance window opens only when SaldoProveedores has at least one row for this
        ' supplier.
        If dtVtos.Rows.Count > 0 Then
            Dim frm As New frmSaldoProveedores
            frm.lblProve.Text = slueNombre.Text
            frm.nCdProve = txtCodigo.EditValue

            frm.DoShow()

        End If


    End Sub


    ''' <summary>
    ''' Formats a value as a SQL numeric literal with a dot as decimal separator whatever the user's
    ''' culture. For example, under a comma-decimal culture the string "12,5" becomes 12.5 and is
    ''' written as "12.5". Nothing becomes "0", while DBNull or a non-numeric string throws an
    ''' InvalidCastException.
    ''' </summary>
    Private Function ValorNumericoSql(ByVal valor As Object) As String
        Return CDec(valor).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Turns on editing for a fixed set of detail columns; every name listed must exist in
    ''' GridDetallesView.
    ''' </summary>
    Private Sub MarcarColumnasEditables()

        GridDetallesView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numCantidad").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numCoste").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numDto").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("strGrupoRef").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("strSubGrupoRef").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("GrupoRef").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("SubGrupoRef").OptionsColumn.AllowEdit = True

        GridDetallesView.Columns("fecFechaInicio").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True


        GridDetallesView.Columns("numCoeficiente").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("numDiasAlq").OptionsColumn.AllowEdit = True

        GridDetallesView.Columns("bNoImprimirLinea").OptionsColumn.AllowEdit = True
        GridDetallesView.Columns("strNumSeries").OptionsColumn.AllowEdit = True

    End Sub

    Private Sub EditarColumnas(bBloquear As Boolean)

        ' True makes the whole view editable, whatever the parameter name suggests; each column's
        ' AllowEdit still decides per column.
        GridDetallesView.OptionsBehavior.Editable = bBloquear

    End Sub

    ''' <summary>
    ''' Validates an edited detail line and applies its stock effect, returning True only when the
    ''' edit was accepted and processed. Any Exit Function path returns the Boolean default False.
    ''' On success it recalculates prices for every line of the document and refreshes the totals.
    ''' </summary>
    Private Function ControlModificarLineas(ByVal nRow As Integer) As Boolean

        Dim bValidoArti As Boolean
        Dim bCompraVenta As Boolean
        Dim bConfirCantLaser As Boolean

        Dim nCantidaOri As Single
        Dim sEan As String

        ' A line with serial numbers can be edited only if its article is flagged bolCompraVenta.
        ' Otherwise the user must delete and re-enter the line.
        If objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strNumSeries")) <> "" Then


            bCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", GridDetallesView.GetRowCellValue(nRow, "strReferencia"), NumTipoDato.Carácter, NumTipoDato.Lógico)

            If bCompraVenta = False Then

                objMsgBoxVoz.Show("No se puede Modificar la Cantidad de un Artículo de Códigos de Barras" & vbCrLf & _
                 "Elimine la Línea y vuelva a Introducirla")

                Return False

            End If

        End If


        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then

            ' In EDITAR mode a null quantity or served count ends the check with False and no
            ' stock movement.
            If IsDBNull(GridDetallesView.GetRowCellValue(nRow, "numCantidad")) Then
                Exit Function


            Else

                If IsDBNull(GridDetallesView.GetRowCellValue(nRow, "numServidas")) Then
                    Exit Function
                End If


                ' A line that already has scanned quantities cannot change quantity;
                ' MostrarDetalles is called before rejecting.
                If CSng(GridDetallesView.GetRowCellValue(nRow, "numLeidas")) > 0 Then


                    objMsgBoxVoz.Show("No puede modificar la Cantidad de un Articulo con Cantidades Leídas", False, False, False, "Introduzca la Referencia en una Línea aparte ó introduzca la Referencia mediante el lector de Códigos de Barras", "")

                    Call MostrarDetalles()

                    Return False

                End If


            End If

        End If


        ' And evaluates both sides, and CInt rounds to the nearest even integer, so a lot with
        ' quantity 0.4 or 0.5 counts as zero and is rejected, while 0.6 becomes 1 and passes.
        If CBool(GridDetallesView.GetRowCellValue(nRow, "bolLote")) And CInt(objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad"))) = 0 Then

            objMsgBoxVoz.Show("No se puede dejar un Lote con Cantidad Cero")
            MostrarDetalles()
            Exit Function

        End If


        ' An unsaved document gets the user number as its working number, the same fallback
        ' RenumerarLineas uses.
        If txtNumeroDoc.Text = "" Then
            txtNumeroDoc.Text = objFunciones.UsuarioNum
        End If

        ' Lines linked to another document are checked first; a refusal stops before any stock is
        ' moved.
        bValidoArti = ControlLineaDocVinculado(nRow)

        If bValidoArti = False Then
            Return False
        End If

        bConfirCantLaser = objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", GridDetallesView.GetRowCellValue(nRow, "strReferencia"), NumTipoDato.Carácter, NumTipoDato.Lógico)

        If bConfirCantLaser = True Then
            Dim dtDatos As DataTable
            Dim drFila As DataRow
            Dim sqlSql As String

            ' The quantity stored before this edit is read back. If several rows match, the last
            ' one wins; if none match, nCantidaOri stays 0.
            sqlSql = "SELECT numCantidad FROM ConFacProveedores WHERE nIdConFacProve= " & GridDetallesView.GetRowCellValue(nRow, "nIdConFacProve") & " AND strNumFactura='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strNumFactura")), "'", "''") & "'"
            dtDatos = objFunciones.LlenarDataTable(sqlSql)

            For Each drFila In dtDatos.Rows
                nCantidaOri = drFila.Item("numCantidad")
            Next

            ' For articles with scanner quantity confirmation, stock moves as an ENTRADA using
            ' both the new and the original quantity.
            objFunciones.MoverAlmacenCompraVenta("ENTRADA", GridDetallesView.GetRowCellValue(nRow, "strReferencia"), GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"), GridDetallesView.GetRowCellValue(nRow, "numCantidad"), nCantidaOri)

            bCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", GridDetallesView.GetRowCellValue(nRow, "strReferencia"), NumTipoDato.Carácter, NumTipoDato.Lógico)

            If bCompraVenta = False Then
                sqlSql = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & Replace(objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "strReferencia")), "'", "''") & "' AND numCdAlmacen=" & ValorNumericoSql(slueAlmacen.EditValue)

                Dim dtEan As DataTable
                dtEan = objFunciones.LlenarDataTable(sqlSql)

                If dtEan.Rows.Count = 1 Then
                    Dim drEan As DataRow
                    drEan = dtEan.Rows(0)
                    sEan = drEan.Item("strEan")

                ' The EAN stock changes by the same difference. For example, a stored 5 edited to
                ' 8 adds 3. This is done only when the reference has exactly one EAN in the
                ' warehouse.
                sqlSql = "UPDATE Articulos_Ean SET numStock=numStock+(" & objFunciones.PuntosXComas(CSng(GridDetallesView.GetRowCellValue(nRow, "numCantidad") - nCantidaOri), False) & ") WHERE strEan='" & Replace(sEan, "'", "''") & "'  "
                objFunciones.ExecuteSql(sqlSql)
                End If
            End If

        Else

            ' All other articles go through the general modify routine, which receives the line's
            ' identity, its price data, its source delivery note and the rental flag.
            objFunciones.MoverAlmacenMODIFICAR("Factura Compra", GridDetallesView.GetRowCellValue(nRow, "numCdAlmacen"), objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "numCantidad")), GridDetallesView.GetRowCellValue(nRow, "strReferencia"), GridDetallesView.GetRowCellValue(nRow, "numDto"), GridDetallesView.GetRowCellValue(nRow, "numCoste"), txtNumeroDoc.Text, "ConFacProveedores", "strNumFactura", "nIdConFacProve", GridDetallesView.GetRowCellValue(nRow, "nIdConFacProve"), objFunciones.QuitarNulo(GridDetallesView.GetRowCellValue(nRow, "sNumAlbaran")), objFunciones.QuitarNuloN(GridDetallesView.GetRowCellValue(nRow, "nIdConAlbProve")), chkAlquiler.Checked)

        End If


        RecalcularPrecios("Select strReferencia FROM ConFacProveedores WHERE strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'", "strNumFactura", "nIdConFacProve", txtNumeroDoc.Text, "ConFacProveedores", chkAlquiler.Checked, "numCoste", False)

        MostrarTotales()


        Return True

    End Function
    ''' <summary>
    ''' Opens the due-date control for the current invoice, optionally switching the detail frame to
    ''' page 2. With no document number it does nothing.
    ''' </summary>
    Private Sub VerVencimientos(bMoverFrame As Boolean)

        If txtNumeroDoc.Text = "" Then Exit Sub


        If bMoverFrame = True Then

            NavigationFrameDetalle.SelectedPageIndex = 2

        End If

        CtlVencimientosII1.nbTodos.Appearance.BackColor = Color.LimeGreen

        ' The supplier type and invoice number are set before CargarVariablesPublicas, which is
        ' given the supplier-side table names.
        CtlVencimientosII1.sTipoCliPro = "Proveedor"
        CtlVencimientosII1.sNumFactura = txtNumeroDoc.Text
        CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores", "Proveedor", "VtosAgruPro", "Factura", "Proveedores", False)

    End Sub
    ''' <summary>
    ''' Writes the grid's display order into nNumLineaDocumento, but only while line-move mode is
    ''' active. If bNoSalirModo is False, it also leaves that mode and restores the bar actions.
    ''' </summary>
    Private Sub RenumerarLineas(Optional bNoSalirModo As Boolean = False)

        Dim Sql As String
        Dim n As Integer

        With GridDetallesView
            If GridDetallesView.RowCount = 0 Then
                Exit Sub
            End If

            If bMoverLineasActivado = True Then

                If GridDetallesView.RowCount > 30 Then
                    AbrirFrmEspere()
                End If

                ' First every line of the document is reset to 0, so lines that are not in the
                ' grid keep 0 instead of an old number.
                Sql = "UPDATE ConFacProveedores Set nNumLineaDocumento=0 WHERE strNumFactura='" & Replace(If(txtNumeroDoc.Text <> "", txtNumeroDoc.Text, CStr(objFunciones.UsuarioNum)), "'", "''") & "'"
                objFunciones.ExecuteSql(Sql)


                ' Rows are numbered from 1 in grid order; for example, rows showing ids 7, 3 and 9
                ' get 1, 2 and 3. Each row is focused to read its id, so focus ends on the last
                ' row.
                For n = 0 To GridDetallesView.RowCount - 1
                    .FocusedRowHandle = n

                    If txtNumeroDoc.Text <> "" Then
                        Sql = "UPDATE ConFacProveedores SET nNumLineaDocumento=" & n + 1 & " WHERE nIdConFacProve=" & GridDetallesView.GetFocusedRowCellValue("nIdConFacProve") & " AND strNumFactura='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
                    Else
                        Sql = "UPDATE ConFacProveedores SET nNumLineaDocumento=" & n + 1 & " WHERE nIdConFacProve=" & GridDetallesView.GetFocusedRowCellValue("nIdConFacProve") & " AND strNumFactura='" & objFunciones.UsuarioNum & "'"
                    End If
                    objFunciones.ExecuteSql(Sql)
                Next n


                ' With bNoSalirModo True, the flag and bar actions are left unchanged so moving
                ' can continue.
                If bNoSalirModo = False Then

                    _imageHelper = Nothing
                    CtlBarraMtoGestion1.aceMultiseleccion.Visible = False
                    CtlBarraMtoGestion1.aceMoverLineas.Visible = True

                End If

                If GridDetallesView.RowCount > 20 Then
                    CerrarFrmEspere()
                End If

            End If

        End With

        If bNoSalirModo = False Then
            bMoverLineasActivado = False
        End If


    End Sub
End Class
