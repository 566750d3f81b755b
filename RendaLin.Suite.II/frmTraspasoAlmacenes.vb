''' <summary>
''' Moves barcode (EAN) units of an article from one warehouse to another in two ways. On the manual
''' page the user picks an origin warehouse, then a reference, ticks EAN rows in a grid and picks a
''' destination. On the scanner page each barcode read is moved to the chosen destination, either as
''' a single unit or, for articles flagged for quantity confirmation, as a typed number of units.
''' Both paths update Articulos_Ean, adjust the per-warehouse table named "Almacen" plus the
''' warehouse number, log an incidence under "TRASPASO EANS" and append a line to a notice list.
''' Lookup close-up events reveal the next controls in turn, so the order of the user's choices
''' decides what is visible and usable.
''' </summary>
Public Class frmTraspasoAlmacenes
    Inherits DevExpress.XtraEditors.XtraForm
    Private Sub frmTraspasoAlmacenes_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")

        ' Both the origin lookup and the scanner page's destination lookup get every warehouse,
        ' because the filter is empty. The manual destination is loaded later, once an origin is
        ' known.
        objSlueGrid.CargarAlmacen(slueViewAlmacenOrigen, slueAlmacenOrigen, "")
        objSlueGrid.CargarAlmacen(slueDestinoView, slueDestino, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(grdReferenciasView, False)
        slueAlmacenOrigen.Text = ""
        slueAlmacenDestino.Text = ""
        ' The reference lookups are filled at load time so they already hold data when they are
        ' first opened.
        CargarReferencias()
    End Sub
    Private Sub frmTraspasoAlmacenes_Activated(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL text literal; for
    ''' example, O'Neil becomes O''Neil. Convert.ToString turns Nothing into an empty string, so a
    ''' missing cell value becomes an empty literal ''.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' All three popup handlers share sluePopupIntro, so the lookups behave alike when they open.
    ''' </summary>
    Private Sub slueReferencia_Popup(sender As Object, e As EventArgs) Handles slueReferencia.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueAlmacenOrigen_Popup(sender As Object, e As EventArgs) Handles slueAlmacenOrigen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueAlmacenDestino_Popup(sender As Object, e As EventArgs) Handles slueAlmacenDestino.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' Closing the origin lookup reveals the reference selector and the incidence button. It then
    ''' rebuilds the manual destination list without the focused origin warehouse; for example,
    ''' origin 3 gives the filter " WHERE numCdAlmacen&lt;&gt;3". The destination, the EAN grid and
    ''' the reference are cleared because they belonged to the previous origin.
    ''' </summary>
    Private Sub slueAlmacenOrigen_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueAlmacenOrigen.QueryCloseUp
        lblSelecAlma.Visible = True
        slueReferencia.Visible = True
        sbVerIncidencias.Visible = True

        objSlueGrid.CargarAlmacen(slueViewAlmacenDestino, slueAlmacenDestino, " WHERE numCdAlmacen<>" & slueViewAlmacenOrigen.GetFocusedRowCellValue("numCdAlmacen"))
        slueAlmacenDestino.Text = ""
        grdReferencias.DataSource = Nothing
        slueReferencia.Text = ""
    End Sub

    Private Sub slueAlmacenOrigen_QueryAdvancedMode(sender As Object, e As DevExpress.XtraEditors.TextEdit.QueryAdvancedModeEventArgs) Handles slueAlmacenOrigen.QueryAdvancedMode

    End Sub
    ''' <summary>
    ''' Once a destination is picked, the transfer button and the notice list are shown.
    ''' </summary>
    Private Sub slueAlmacenDestino_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueAlmacenDestino.QueryCloseUp
        cmdTraspasarCodigos.Visible = True
        lblAvisosPro.Visible = True
        lstAvisos.Visible = True
        sbVerIncidencias.Visible = True
    End Sub
    Private Sub slueReferencia_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueReferencia.QueryCloseUp
        ' No EAN list is loaded until an origin warehouse has text, because CargarEan filters on
        ' the origin's value.
        If slueAlmacenOrigen.Text = "" Then Exit Sub
        lbltraspaso.Visible = True
        grdReferencias.Visible = True
        CargarEan()
    End Sub
    ''' <summary>
    ''' Fills grdReferencias with the EAN rows of the reference focused in the lookup that currently
    ''' sit in the origin warehouse, ordered by EAN descending.
    ''' </summary>
    Private Sub CargarEan()
        Dim dgConsumibles As New Funciones.DiseñoGrid
        Dim dsAgenda As New DataSet
        Dim sSql As String

        ' The reference is quoted through SqlTexto, while the origin's EditValue goes in unquoted
        ' as a number.
        sSql = "SELECT Articulos_Ean.strReferencia, Articulos_Ean.strDescripcion, Articulos_Ean.strEan, Articulos_Ean.numCdAlmacen " _
             & " FROM Articulos_Ean " _
             & " WHERE Articulos_Ean.strReferencia='" & SqlTexto(slueViewReferencia.GetFocusedRowCellValue("strReferencia")) & "'" _
             & " AND Articulos_Ean.numCdAlmacen=" & slueAlmacenOrigen.EditValue & " ORDER BY Articulos_Ean.strEan DESC"

        ' Each row gives a column caption, its data field, its width and its display type.
        dgConsumibles.sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"},
                                          {"Código Barras", "strEan", "120", "Memo"},
                                          {"Descripción", "strDescripcion", "210", "Memo"},
                                          {"Almacén", "numCdAlmacen", "80", "Entero"}}
        ' CrearColumnasGrid builds the view's columns from the spec, runs sSql and returns what
        ' becomes the grid's data source.
        grdReferencias.DataSource = objDesignerGridBand.CrearColumnasGrid(grdReferencias, grdReferenciasView, "Referencias", dgConsumibles.sDatosGridView,
                                                                                  "Listado de Referencias", "Articulos_Ean", sSql, False, False, False,
                                                                                    False, False, Nothing)
        ' Adds check-mark selection to the view. The transfer handler later relies on
        ' SelectedRowsCount and on each row's bolSelected cell.
        Dim objSelectionGrid As New Funciones.GridCheckMarksSelection(grdReferenciasView)

        grdReferenciasView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

        ' The panel is shown only when the chosen reference has EANs in the origin warehouse.
        If grdReferenciasView.RowCount > 0 Then
            Panel2.Visible = True
        Else
            Panel2.Visible = False
        End If

    End Sub
    Private Sub cmdTraspasarCodigos_Click(sender As Object, e As EventArgs) Handles cmdTraspasarCodigos.Click
        Dim sActu As String
        Dim hayPed, sMens As String
        Dim sSql As String
        Dim bHayProb As Boolean

        ' The checks run in this order: quantity-confirmed article, origin, selection,
        ' destination, same warehouse, zero destination. The first one that fails stops the
        ' handler before anything is written.
        With grdReferenciasView
            ' Vinculo reads the article's bolConfirCantLaser. Such articles need a unit count,
            ' which only the scanner page's quantity input supplies.
            If objFunciones.Vinculo("Articulos", "bolConfirCantLaser", "strReferencia", slueViewReferencia.GetFocusedRowCellValue("strReferencia"), Funciones.NumTipoDato.iTexto, Funciones.NumTipoDato.iBooleano, "") Then
                objMsgBoxVoz.Show("Los artículos de confirmar Cantidad no se pueden Traspasar con esta Opción" _
                                                           & vbCrLf & "Utilice la Opción: " _
                                                           & vbCrLf & "TRASPASO MEDIANTE LECTOR DE CODIGOS DE BARRAS", False, False, False, "", "")
                Exit Sub
            End If
            If slueAlmacenOrigen.Text = "" Then
                objMsgBoxVoz.Show("Seleccione El Almacen de Origen", False, False, False, "", "")
                slueAlmacenOrigen.Focus()
                Exit Sub
            End If

            If .SelectedRowsCount = 0 Then
                objMsgBoxVoz.Show("Seleccione una Referencia", False, False, False, "", "")
                .Focus()
                Exit Sub
            End If
            If slueAlmacenDestino.Text = "" Then
                objMsgBoxVoz.Show("Seleccione El Almacen de destino", False, False, False, "", "")
                slueAlmacenDestino.ShowPopup()
                Exit Sub
            End If

            If slueAlmacenDestino.EditValue = slueAlmacenOrigen.EditValue Then
                objMsgBoxVoz.Show("Los almacenes no pueden ser los mismos", False, False, False, "", "")
                Exit Sub
            End If

            ' A destination value of 0 leaves silently, with no message.
            If slueAlmacenDestino.EditValue = 0 Then Exit Sub

            ' AltaAlmacen runs once for the destination and the reference, before any of the
            ' per-row Almacen updates below.
            objFunciones.AltaAlmacen(slueAlmacenDestino.EditValue, slueViewReferencia.GetFocusedRowCellValue("strReferencia"))
            ' Every grid row is walked by index, and only rows whose bolSelected cell is True are
            ' acted on.
            For fila As Integer = 0 To .RowCount - 1
                If .GetRowCellValue(fila, "bolSelected") = True Then
                    ' The flag is reset for each row. sMens keeps only the last check that failed,
                    ' because each later check overwrites it; an EAN that is both pending repair
                    ' and rented is reported as ALQUILADO.
                    bHayProb = False
                    ' Vinculo returns a non-empty strEan when OrdenReparacion has that EAN in the
                    ' 'Pendiente' state, and that blocks the row.
                    hayPed = objFunciones.Vinculo("OrdenReparacion", "strEan", "strEan", .GetRowCellValue(fila, "strEan"), Funciones.NumTipoDato.iTexto, Funciones.NumTipoDato.iTexto, " AND strEstado='Pendiente'")
                    If hayPed <> "" Then
                        sMens = "No se puede traspasar el Código Ean " & .GetRowCellValue(fila, "strEan") & ", está en el S.A.T."
                        bHayProb = True
                    End If
                    ' Any entry for the EAN in AgendaPendienteDev blocks the row, whatever its
                    ' state.
                    hayPed = objFunciones.Vinculo("AgendaPendienteDev", "strEan", "strEan", .GetRowCellValue(fila, "strEan"), Funciones.NumTipoDato.iTexto, Funciones.NumTipoDato.iTexto, "")
                    If hayPed <> "" Then
                        sMens = "No se puede traspasar el Código Ean " & .GetRowCellValue(fila, "strEan") & ", está en la AGENDA DE PERDIDAS"
                        bHayProb = True
                    End If

                    Dim dataordenterm As DataTable

                    'Comprobar si hay disponible en las ordenes
                    sSql = "SELECT numSalidas FROM OrdenesCargaEAN " _
                         & " WHERE strEan='" & SqlTexto(.GetRowCellValue(fila, "strEan")) & "' AND (numSalidas > 0)"
                    ' A load-order row with positive numSalidas marks the EAN as out on rent. The
                    ' two queries below test numEnRevision and numLeidos the same way.
                    dataordenterm = objFunciones.LlenarDataTable(sSql)
                    If dataordenterm.Rows.Count > 0 Then
                        sMens = "No se puede traspasar el Código Ean " & .GetRowCellValue(fila, "strEan") & ", está ALQUILADO"
                        bHayProb = True
                    End If

                    'Comprobar si hay disponible en las ordenes
                    sSql = "SELECT numEnRevision FROM OrdenesCargaEAN " _
                       & " WHERE strEan='" & SqlTexto(.GetRowCellValue(fila, "strEan")) & "' AND (numEnRevision > 0)"
                    dataordenterm = objFunciones.LlenarDataTable(sSql)
                    If dataordenterm.Rows.Count > 0 Then
                        sMens = "No se puede traspasar el Código Ean " & .GetRowCellValue(fila, "strEan") & ", está en REVISION"
                        bHayProb = True
                    End If

                    'Comprobar si hay disponible en las ordenes
                    sSql = "SELECT numLeidos FROM OrdenesCargaEAN " _
                       & " WHERE strEan='" & SqlTexto(.GetRowCellValue(fila, "strEan")) & "' AND (numLeidos > 0)"
                    dataordenterm = objFunciones.LlenarDataTable(sSql)
                    If dataordenterm.Rows.Count > 0 Then
                        sMens = "No se puede traspasar el Código Ean " & .GetRowCellValue(fila, "strEan") & ", está LEÍDO"
                        bHayProb = True
                    End If

                    ' Only an EAN that passed every check is logged, moved and counted. Each moved
                    ' EAN adds one line to lstAvisos.
                    If bHayProb = False Then
                        sActu = "Traspaso del Código de Barras " & .GetRowCellValue(fila, "strEan") _
                                        & " del Almacen: " & slueAlmacenOrigen.Text _
                                        & " al Almacen: " & slueAlmacenDestino.Text _
                                        & " (" & .GetRowCellValue(fila, "strReferencia") & " " _
                                        & .GetRowCellValue(fila, "strDescripcion") & ")"
                        ' REGISTRO EN INCIDENCIAS
                        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase("TRASPASO EANS"), .GetRowCellValue(fila, "strReferencia"), sActu)
                        lstAvisos.Items.Add(sActu)

                        ' The extra numCdAlmacen condition limits the move to an EAN row that is
                        ' still registered in the origin warehouse.
                        sSql = "UPDATE Articulos_Ean SET numCdAlmacen=" & slueAlmacenDestino.EditValue _
                                 & "  WHERE strEan='" & SqlTexto(.GetRowCellValue(fila, "strEan")) & "' AND numCdAlmacen=" & slueAlmacenOrigen.EditValue
                        objFunciones.ExecuteSql(sSql)
                        ' The table name is built from the warehouse number; for example, origin 2
                        ' and destination 5 give Almacen2 -1 and Almacen5 +1. Both numStock and
                        ' nDisponibleEans change by one unit per EAN.
                        sSql = "UPDATE Almacen" & slueAlmacenOrigen.EditValue & " SET numStock=numStock-1,nDisponibleEans=nDisponibleEans-1" _
                              & "  WHERE IdArticulo='" & SqlTexto(.GetRowCellValue(fila, "strReferencia")) & "'"
                        objFunciones.ExecuteSql(sSql)
                        sSql = "UPDATE Almacen" & slueAlmacenDestino.EditValue & " SET numStock=numStock+1, nDisponibleEans=nDisponibleEans+1" _
                             & "  WHERE IdArticulo='" & SqlTexto(.GetRowCellValue(fila, "strReferencia")) & "'"
                        objFunciones.ExecuteSql(sSql)

                    Else
                        ' Refused EANs are listed with their reason, and the list selects its last
                        ' item so the newest notice is highlighted.
                        lstAvisos.Items.Add(sMens)
                        lstAvisos.SelectedIndex = lstAvisos.Items.Count - 1
                    End If
                End If
            Next
            objMsgBoxVoz.Show("Se ha realizado el traspaso", False, False, False, "", "")
            ' Reloading the grid drops the moved EANs, since they no longer belong to the origin
            ' warehouse.
            CargarEan()
        End With
    End Sub
    ''' <summary>
    ''' A single query and column spec feed two lookups: the reference selector on the manual page
    ''' and slueRefIncid used for viewing incidences. Rows whose reference is a single dot are
    ''' excluded.
    ''' </summary>
    Public Sub CargarReferencias()
        Dim dgConsumibles As New Funciones.DiseñoGrid
        Dim sSql As String

        sSql = "SELECT strReferencia, strRefProve, strEan, strDescripcion, numCdAlmacen, Articulos.numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4," _
     & " numCoste, numPVPIvaIclT0 FROM Articulos WHERE strReferencia<>'.' " _
     & " ORDER BY strDescripcion "
        dgConsumibles.sDatosGridView = {{"Referencia", "strReferencia", "120", "Texto"},
                                             {"Descripción", "strDescripcion", "300", "Memo"},
                                             {"P.V.P.", "numPVP", "95", "Importe"},
                                             {"Tarifa 1", "numTarifa1", "100", "Precio"},
                                             {"Tarifa 2", "numTarifa2", "100", "Precio"},
                                             {"Tarifa 3", "numTarifa3", "100", "Precio"},
                                             {"Tarifa 4", "numTarifa4", "100", "Precio"},
                                             {"Coste", "numCoste", "100", "Precio"},
                                             {"P.V.P. + IVA", "numPVPIvaIclT0", "100", "Precio"},
                                             {"Código Barras", "strEan", "100", "Texto"},
                                             {"Referencia Proveedor", "strRefProve", "90", "Texto"},
                                             {"Almacen", "numCdAlmacen", "300", "Memo"}}
        objDesignerGridBand.EnviarDiseñorComboSearch(dgConsumibles, slueViewReferencia, slueReferencia, sSql, "Articulos",
                                                        "Listado de Articulos", 1000, 300)
        ' Both the shown text and the value are the reference code, so EditValue holds
        ' strReferencia.
        slueReferencia.Properties.DisplayMember = "strReferencia"
        slueReferencia.Properties.ValueMember = "strReferencia"

        ' The warehouse column stays in the data but is hidden in the dropdown.
        slueViewReferencia.Columns("numCdAlmacen").Visible = False
        slueReferencia.Text = ""
        ' Reloading references clears the old selection and the EAN grid so they cannot refer to a
        ' previous reference.
        grdReferencias.DataSource = Nothing

        objDesignerGridBand.EnviarDiseñorComboSearch(dgConsumibles, slueRefIncidView, slueRefIncid, sSql, "Articulos",
                                                        "Listado de Articulos", 1000, 300)

        slueRefIncid.Properties.DisplayMember = "strReferencia"
        slueRefIncid.Properties.ValueMember = "strReferencia"
    End Sub

    Private Sub sbVerIncidencias_Click(sender As Object, e As EventArgs) Handles sbVerIncidencias.Click
        Dim objFrm As New frmSeguimiento

        ' QuitarNulo lets a missing focused row count as empty, and an empty reference does
        ' nothing.
        If objFunciones.QuitarNulo(slueViewReferencia.GetFocusedRowCellValue("strReferencia")) = "" Then
            Exit Sub
        End If
        ' The incidences are filtered by reference and by the "TRASPASO EANS" key, which is the
        ' same key the transfer paths log under.
        objAuxiliares.MostrarIncidenciasDoc(slueViewReferencia.GetFocusedRowCellValue("strReferencia"), "TRASPASO EANS",
                                                            "Incidencias Traspaso entre Almacenes (Referencia: " & slueViewReferencia.GetFocusedRowCellValue("strReferencia") _
                                                            & " " & slueViewReferencia.GetFocusedRowCellValue("strDescripcion") & ")", "", False)

    End Sub

    Private Sub grdReferenciasView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdReferenciasView.RowCellClick
        ' Ticking the check column is what reveals the destination lookup, so a destination can
        ' only be picked after at least one click on a check box.
        If e.Column.FieldName = "bolSelected" Then
            lblAlmaDes.Visible = True
            slueAlmacenDestino.Visible = True
        End If
    End Sub

    Private Sub cmdSalir_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter on the scanner box looks up the read barcode. An empty box just keeps focus. An
    ''' unknown barcode does nothing and leaves the text in place. If several rows match, only the
    ''' first one is used.
    ''' </summary>
    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown
        Dim sSql As String
        Dim dataEanUbi As DataTable
        Dim dataEanUbiRow As DataRow
        If e.KeyCode = Keys.Enter Then
            'LECTURA DEL CÓDIGO DE BARRAS
            If txtCodBarras.Text = "" Then
                txtCodBarras.Focus()
                Exit Sub
            End If
            sSql = "SELECT strReferencia, strDescripcion, strEan, numCdAlmacen, bolConfirCantLaser" _
            & " FROM Articulos_Ean WHERE strEan='" & SqlTexto(txtCodBarras.Text) & "'"
            dataEanUbi = objFunciones.LlenarDataTable(sSql)
            If dataEanUbi.Rows.Count > 0 Then
                dataEanUbiRow = dataEanUbi.Rows(0)
                ' Articles flagged bolConfirCantLaser stop here to ask for a quantity. The barcode
                ' text is left untouched so txtCantidad_KeyDown can query the same code again.
                If dataEanUbiRow.Item("bolConfirCantLaser") = True Then
                    txtCantidad.Visible = True
                    lblCantidad.Visible = True
                    cmdCancel.Visible = True
                    txtCantidad.Focus()
                    Exit Sub
                End If

                ' Other articles are moved one unit at a time from the warehouse the EAN row
                ' currently records.
                TraspasarCodigoAuto(dataEanUbiRow.Item("numCdAlmacen"), dataEanUbiRow.Item("strReferencia"), dataEanUbiRow.Item("strDescripcion"), 1, False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Pressing Enter in the quantity box re-reads the EAN still held in txtCodBarras. It then
    ''' passes the typed quantity, converted to Integer by the parameter, with bPorCantidad True.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        Dim sSql As String
        Dim dataEanUbi As DataTable
        Dim dataEanUbiRow As DataRow
        If e.KeyCode = Keys.Enter Then
            'LECTURA DEL CÓDIGO DE BARRAS
            sSql = "SELECT strReferencia, strDescripcion, strEan, numCdAlmacen, bolConfirCantLaser" _
            & " FROM Articulos_Ean WHERE strEan='" & SqlTexto(txtCodBarras.Text) & "'"
            dataEanUbi = objFunciones.LlenarDataTable(sSql)
            If dataEanUbi.Rows.Count > 0 Then
                dataEanUbiRow = dataEanUbi.Rows(0)
                TraspasarCodigoAuto(dataEanUbiRow.Item("numCdAlmacen"), dataEanUbiRow.Item("strReferencia"), dataEanUbiRow.Item("strDescripcion"), txtCantidad.EditValue, True)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The origin comes from the scanned EAN's row and the destination from slueDestino. Every exit
    ''' after a check hides the quantity controls, clears the barcode and refocuses it so the next
    ''' scan starts fresh.
    ''' </summary>
    Private Sub TraspasarCodigoAuto(ByVal AlmacenOrigen As Integer, ByVal sReferencia As String, ByVal sDescripcion As String, ByVal nCanti As Integer, ByVal bPorCantidad As Boolean)
        Dim sActu, scb, sNomAlmaOri As String
        Dim sSql As String
        Dim dttaux As DataTable
        Dim dtrtaux As DataRow
        With grdReferenciasView
            If slueDestino.Text = "" Then
                objMsgBoxVoz.Show("Seleccione El Almacen de Destino", False, False, False, "", "")
                txtCantidad.Visible = False
                lblCantidad.Visible = False
                cmdCancel.Visible = False
                txtCodBarras.Text = ""
                txtCodBarras.Focus()
                slueDestino.ShowPopup()
                Exit Sub
            End If

            ' A barcode that is already in the destination is refused, and its text is cleared.
            If slueDestino.EditValue = AlmacenOrigen Then
                objMsgBoxVoz.Show("El Código de Barras:" & vbCrLf & txtCodBarras.Text _
                                  & vbCrLf & vbCrLf & " ya se encuentra en el Almacen:" _
                                  & vbCrLf & slueDestino.Text, False, False, False, "", "")
                txtCantidad.Visible = False
                lblCantidad.Visible = False
                cmdCancel.Visible = False
                txtCodBarras.Text = ""
                txtCodBarras.Focus()
                Exit Sub
            End If

            If slueDestino.EditValue = 0 Then Exit Sub

            ' The origin warehouse's name is looked up only for the incidence text.
            sNomAlmaOri = objFunciones.Vinculo("Almacenes", "strNomAlmacen", "numCdAlmacen", AlmacenOrigen, Funciones.NumTipoDato.iEntero, Funciones.NumTipoDato.iTexto, "")
            objFunciones.AltaAlmacen(slueDestino.EditValue, sReferencia)

            ' Single-unit mode moves the scanned EAN row itself to the destination.
            If bPorCantidad = False Then
                sSql = "UPDATE Articulos_Ean SET numCdAlmacen=" & slueDestino.EditValue _
                                         & "  WHERE strEan='" & SqlTexto(txtCodBarras.Text) & "' AND numCdAlmacen=" & AlmacenOrigen
                objFunciones.ExecuteSql(sSql)
            Else
                ' Quantity mode does not move the scanned EAN. It adds nCanti to numStock of the
                ' reference's EAN in the destination, and that EAN must exist exactly once. For
                ' example, nCanti 5 on a destination EAN holding 10 gives 15.
                sSql = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & SqlTexto(sReferencia) & "' AND numCdAlmacen=" & slueDestino.EditValue
                dttaux = objFunciones.LlenarDataTable(sSql)
                If dttaux.Rows.Count = 1 Then
                    dtrtaux = dttaux.Rows(0)
                    scb = dtrtaux.Item("strEan")
                    sSql = "UPDATE Articulos_Ean SET numStock=numStock+(" & nCanti & ")" _
                                             & "  WHERE strEan='" & SqlTexto(dtrtaux.Item("strEan")) & "' AND numCdAlmacen=" & slueDestino.EditValue
                    objFunciones.ExecuteSql(sSql)
                Else
                    ' With zero or several matching EANs in the destination, the transfer stops
                    ' before either Almacen table is touched.
                    objMsgBoxVoz.Show("No se ha encontrado ningún Código de Barras para esta Referencia en el Almacen de Destino", False, False, False, "", "")
                    txtCantidad.Visible = False
                    lblCantidad.Visible = False
                    cmdCancel.Visible = False
                    txtCodBarras.Text = ""
                    txtCodBarras.Focus()
                    Exit Sub
                End If
            End If

            ' Both modes adjust the two warehouse tables by nCanti, which is 1 for a plain scan.
            ' For example, origin 2, destination 4 and nCanti 5 give Almacen2 -5 and Almacen4 +5.
            ' The parentheses keep the SQL valid for a negative quantity, such as numStock-(-3).
            sSql = "UPDATE Almacen" & AlmacenOrigen & " SET numStock=numStock-(" & nCanti & "),nDisponibleEans=nDisponibleEans-(" & nCanti & ")" _
                  & "  WHERE IdArticulo='" & SqlTexto(sReferencia) & "'"
            objFunciones.ExecuteSql(sSql)
            sSql = "UPDATE Almacen" & slueDestino.EditValue & " SET numStock=numStock+(" & nCanti & "), nDisponibleEans=nDisponibleEans+(" & nCanti & ")" _
                 & "  WHERE IdArticulo='" & SqlTexto(sReferencia) & "'"
            objFunciones.ExecuteSql(sSql)

            ' Only the quantity mode adds the unit count to the logged text.
            If bPorCantidad = True Then
                sActu = "Traspaso del Código de Barras " & txtCodBarras.Text _
                                    & " del Almacen: " & sNomAlmaOri _
                                    & " al Almacen: " & slueDestino.Text _
                                    & " (" & sReferencia & " " _
                                    & sDescripcion & ") " & nCanti & " Unidades"
            Else
                sActu = "Traspaso del Código de Barras " & txtCodBarras.Text _
                                   & " del Almacen: " & sNomAlmaOri _
                                   & " al Almacen: " & slueDestino.Text _
                                   & " (" & sReferencia & " " _
                                   & sDescripcion & ") "
            End If

            ' REGISTRO EN INCIDENCIAS
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, UCase("TRASPASO EANS"), sReferencia, sActu)
            lstAvisosAuto.Items.Add(sActu)
            ' The scanner page's notice list selects its newest entry so the last transfer stays
            ' visible.
            lstAvisosAuto.SelectedIndex = lstAvisosAuto.Items.Count - 1

            txtCantidad.Visible = False
            lblCantidad.Visible = False
            cmdCancel.Visible = False
            txtCodBarras.Text = ""
            txtCodBarras.Focus()
        End With
    End Sub
    Private Sub TileEntradas_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileEntradas.ItemClick
        ' This tile opens the scanner page and puts focus in the barcode box so a reader can type
        ' straight into it.
        NavigationFrame1.SelectedPageIndex = 1
        txtCodBarras.Focus()
    End Sub
    Private Sub TileSalidas_ItemClick(sender As Object, e As DevExpress.XtraEditors.TileItemEventArgs) Handles TileSalidas.ItemClick
        NavigationFrame1.SelectedPageIndex = 2
    End Sub

    ''' <summary>
    ''' After the destination lookup closes, focus returns to the barcode box so the next scan lands
    ''' there.
    ''' </summary>
    Private Sub slueDestino_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueDestino.Closed
        txtCodBarras.Focus()
    End Sub

    Private Sub btnIncid_Click(sender As Object, e As EventArgs) Handles btnIncid.Click
        Dim objFrm As New frmSeguimiento

        ' With no reference chosen, the lookup opens for the user to pick one instead of showing
        ' an empty incidence list.
        If objFunciones.QuitarNulo(slueRefIncidView.GetFocusedRowCellValue("strReferencia")) = "" Then
            slueRefIncid.ShowPopup()
        Else
            objAuxiliares.MostrarIncidenciasDoc(slueRefIncidView.GetFocusedRowCellValue("strReferencia"), "TRASPASO EANS",
                                                                "Incidencias Traspaso entre Almacenes (Referencia: " & slueRefIncidView.GetFocusedRowCellValue("strReferencia") _
                                                                & " " & slueRefIncidView.GetFocusedRowCellValue("strDescripcion") & ")", "", False)
        End If
    End Sub
End Class
