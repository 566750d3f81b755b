' Adds or updates one line of a customer quote from the entry fields, and looks up the article
' that fills those fields. The reference box runs a chain of lookups (reference, supplier
' reference or model, description, alias) that the Busquedas table configures; a single match
' loads the article through InformacionRef. The OK button, the Enter key in quantity and the
' coefficient picker all lead to AceptarLinea. AceptarLinea validates the fields, logs any price
' or discount change against struControlArticulo's stored values, and saves the line through
' AltasLineasDetalle. It then expands lots, renumbers and redisplays the grid, and clears the
' fields for the next line.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSpreadsheet.Menu
Imports System.ComponentModel

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Reads the stock of one article from the per-warehouse table whose name ends in the warehouse
    ''' number (warehouse 3 reads Almacen3). It stores the stock in struControlArticulo.nStock and
    ''' shows it in lblStock.
    ''' </summary>
    Private Sub HistoricoAlmacen(nAlma As Integer, sRef As String)
        ' A zero warehouse or an empty reference leaves both the stored stock and the label as
        ' they were.
        If nAlma = 0 Or sRef = "" Then Exit Sub
        ' Doubling each single quote keeps a quote inside the reference from ending the SQL text
        ' literal.
        Dim Sql As String = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " And IdArticulo='" & Replace(sRef, "'", "''") & "'"
        Dim DataH As DataTable = objFunciones.LlenarDataTable(Sql)
        ' With no row for the article, the stock counts as 0 instead of keeping the previous
        ' article's value.
        If DataH.Rows.Count > 0 Then
            Dim dReg As DataRow = DataH.Rows(0)
            struControlArticulo.nStock = objFunciones.QuitarNuloN(dReg("numStock"))
            lblStock.Text = "STOCK: " & struControlArticulo.nStock
        Else
            struControlArticulo.nStock = 0
            lblStock.Text = "STOCK: 0"
        End If

    End Sub
    ''' <summary>
    ''' Saves the line being entered. bInfoProcesos writes progress messages to lstProcesos, and
    ''' bNoMostrarDetalles skips the totals refresh at the end. Each failed check shows a message,
    ''' moves focus to the faulty field and returns before anything is saved.
    ''' </summary>
    Public Sub AceptarLinea(Optional bInfoProcesos As Boolean = False, Optional bNoMostrarDetalles As Boolean = False)
        Dim nCdUsuario As String, sReferencia As String

        ' Before the quote has a number, the user's own number stands in as the document key for
        ' the change log.
        If txtNumeroDoc.Text = "" Then nCdUsuario = objFunciones.UsuarioNum Else nCdUsuario = txtNumeroDoc.Text

        '**********ANALIZAR QUE NO INTRODUZCA EL CODIGO O DESCRIPCION SIN DARLE A F7******************
        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If

        ' A quantity of 0 is saved as 1.
        If txtCantidad.EditValue = 0 Then
            txtCantidad.EditValue = 1
        End If

        ' A discount on a zero price is cleared, so a free line carries no discount.
        If txtPorDto.EditValue > 0 And txtPrecio.EditValue = 0 Then
            txtPorDto.EditValue = 0
        End If

        ' Vinculo returns the stored reference when the typed one exists in Articulos, and an
        ' empty string when it does not.
        sReferencia = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
        If sReferencia = "" Then
            objMsgBoxVoz.Show("La Referencia no Existe,Introduzca una Referencia Válida", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If


        ' The minimum only applies when the article flag is set and the minimum is above 0. With a
        ' minimum of 5, a quantity of 3 is refused and a quantity of 5 passes.
        If struControlArticulo.bMinVenta Then
            If struControlArticulo.nMinimoVenta > 0 Then
                If txtCantidad.EditValue < struControlArticulo.nMinimoVenta Then
                    objMsgBoxVoz.Show("No se Pueden Vender Cantidades Menores a la del Mínimo de Venta", False, False, False, "", "")
                    txtCantidad.Focus()
                    Exit Sub
                End If
            End If
        End If

        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            If struControlArticulo.bNoAplicarCoef Then chkAplicarCoef.Checked = False
        End If

        Dim sNumDocum As String

        ' nPrecioReal and nDtoReal hold the price and discount the article had when it was loaded.
        ' Each field that now differs writes its own incident with the old and new value, so
        ' changing both writes two.
        If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Or struControlArticulo.nDtoReal <> txtPorDto.EditValue Then

            '**********CAMBIO DESCUENTO O PRECIO*******
            Dim CadenaC As String
            If struControlArticulo.nPrecioReal <> txtPrecio.EditValue Then
                CadenaC = "Cambio del Precio del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text &
                    "   Precio: " & struControlArticulo.nPrecioReal & " por " & txtPrecio.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", nCdUsuario, CadenaC)
            End If
            If struControlArticulo.nDtoReal <> txtPorDto.EditValue Then
                CadenaC = "Cambio del % de Descuento del Articulo " & txtReferencia.Text & " " & txtDescripcion.Text &
                    "   % Dto: " & struControlArticulo.nDtoReal & " por " & txtPorDto.Text
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", nCdUsuario, CadenaC)
            End If

        End If
        ' Resetting the baseline here keeps a later line from being compared against this
        ' article's values.
        struControlArticulo.nDtoReal = 0
        struControlArticulo.nPrecioReal = 0
        If txtNumeroDoc.Text = "" Then
            sNumDocum = objFunciones.UsuarioNum
        Else
            sNumDocum = txtNumeroDoc.Text
        End If

        'RECOGE LOS DATOS DEL FORMULARIO DE ALTA PARA GRABARLOS EN LA TABLA DE ORIGEN
        '**********LLAMA PRIMERO MODIFICAR LINEA PORQUE EL PRIMER PARAMETRO SE ACTUALIZARA CUANDO LA LINEA YA EXISTA
        AltasLineasDetalle("", bInfoProcesos)

        ' A lot article is expanded into its components after the lot line itself has been saved.
        If chkLote.EditValue = True Then
            If bInfoProcesos Then
                lstProcesos.Items.Add("Cargando Composición del Lote " & txtReferencia.Text & " " & txtDescripcion.Text & "...")
                lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
                ' DoEvents lets the list repaint while the lot is loaded.
                Application.DoEvents()
            End If
            CargarComposicionLote(txtReferencia.Text, txtCantidad.Text, False, bInfoProcesos)
        End If
        ' Clearing the group and subgroup keeps them from carrying over to the next line.
        sGrupoRef = ""
        sSubGrupoRef = ""
        ' The grid is reloaded, renumbered, then reloaded again so the new line numbers show.
        ' Focus then returns to the row at nPosicionnNumLineaDocumento.
        MostrarDetalles()
        RenumerarLineas(True)
        MostrarDetalles()
        gridDetallesView.FocusedRowHandle = nPosicionnNumLineaDocumento

        If bNoMostrarDetalles = False Then MostrarTotales()
        ' BorrarDatos empties the entry fields, so it must run after every value above has been
        ' read.
        BorrarDatos()
        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Shows the progress page (index 6) and disables the button, so a second click cannot save the
    ''' line twice while it is processed.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        NavigationFrameDetalle.SelectedPageIndex = 6
        lstProcesos.Items.Clear()
        Application.DoEvents()
        GridHisto.Visible = False
        btnOK.Enabled = False


        ' Only rental lines are checked, and "." is skipped. A True result refuses the line and
        ' hides btnOK only when BloquearPreDispo is set.
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            If txtReferencia.Text <> "." Then
                If AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True) = True Then
                    If objConfiguracion.struConfiGeneral.BloquearPreDispo = True Then
                        objMsgBoxVoz.Show("No se Puede Añadir al Presupuesto esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                        ' On refusal the button is hidden but re-enabled, and the detail page
                        ' comes back, so the user can change the dates or quantity.
                        btnOK.Visible = False
                        NavigationFrameDetalle.SelectedPageIndex = 0
                        btnOK.Enabled = True
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Passing True sends AceptarLinea's progress messages to the list on the page shown above.
        AceptarLinea(True)
        NavigationFrameDetalle.SelectedPageIndex = 0
        btnOK.Enabled = True
        txtReferencia.Focus()
    End Sub
    Private Sub FocoGrid()
        txtReferencia.Text = ""
    End Sub
    ''' <summary>
    ''' Enter checks for a reference, fills empty price or discount with 0 and recalculates the
    ''' amount. Space opens the discount formula dialog.
    ''' </summary>
    Private Sub txtPorDto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPorDto.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub
            End If


            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0#
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0#
            ' An article marked without discount forces the discount to 0 and leaves the amount
            ' untouched.
            If struControlArticulo.bSinDto Then
                txtPorDto.EditValue = 0.0#
            Else
                txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            End If
            btnOK.Focus()
        End If
        If e.KeyCode = Keys.Space Then
            If txtReferencia.Text = "" Then
                objMsgBoxVoz.Show("Introduzca una Referencia", False, False, False, "", "")
                txtReferencia.Focus()
                Exit Sub
            End If


            ' The dialog's resulting discount replaces the field. Its formula text is kept in
            ' sFormulaDto for the line being entered.
            Dim FormFormula As New Auxiliares.frmFormulaDto
            FormFormula.ShowDialog()
            txtPorDto.EditValue = FormFormula.txtDtoReal.EditValue
            sFormulaDto = FormFormula.txtFormula.Text
            FormFormula.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Enter recalculates the amount from price, quantity and discount, with empty fields counted
    ''' as 0.
    ''' </summary>
    Private Sub txtPrecio_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrecio.KeyDown

        If e.KeyCode = Keys.Enter Then

            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0#
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0#

            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
        End If
    End Sub

    ''' <summary>
    ''' Enter sets a zero quantity to 1 and runs the same availability check as the OK button. Here
    ''' a refusal only hides btnOK and does not stop the amount from being recalculated.
    ''' </summary>
    Private Sub txtCantidad_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCantidad.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCantidad.EditValue = 0 Then
                txtCantidad.EditValue = 1
            End If

            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
                If txtReferencia.Text <> "." Then
                    If AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True) = True Then
                        If objConfiguracion.struConfiGeneral.BloquearPreDispo = True Then
                            objMsgBoxVoz.Show("No se Puede Añadir al Presupuesto esta Referencia", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                            btnOK.Visible = False
                        End If
                    End If
                End If
            End If

            If txtPorDto.Text = "" Then txtPorDto.EditValue = 0.0#
            If txtPrecio.Text = "" Then txtPrecio.EditValue = 0.0#
            txtImporte.EditValue = objFunciones.CalculaImporte(txtPrecio.EditValue, txtCantidad.EditValue, txtPorDto.EditValue)
            ' In point-of-sale mode Enter on the quantity saves the line at once. btnOK_Click
            ' repeats the availability check, so a refused rental is still stopped there.
            If objConfiguracion.struConfiUsuarios.bModoTPV Then
                btnOK.Focus()
                btnOK_Click(sender, e)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Keeps the rate selector between 0 and 4 and loads the matching price. 0 takes numPVP and n
    ''' takes numTarifan, so 2 loads numTarifa2.
    ''' </summary>
    Private Sub seTarifa_EditValueChanged(sender As Object, e As EventArgs) Handles seTarifa.EditValueChanged
        Try

            If seTarifa.Value <= 0 Then seTarifa.Value = 0
            If seTarifa.Value >= 4 Then seTarifa.Value = 4

            Dim qDatos As String = "SELECT numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4 FROM Articulos WHERE strReferencia='" & Replace(txtReferencia.Text, "'", "''") & "'"
            Dim DataB As DataTable = objFunciones.LlenarDataTable(qDatos)
            ' With no article row for the reference, the price stays as it was.
            For Each dFila As DataRow In DataB.Rows
                Select Case seTarifa.Value
                    Case 0
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dFila("numPVP"))
                    Case 1
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dFila("numTarifa1"))
                    Case 2
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dFila("numTarifa2"))
                    Case 3
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dFila("numTarifa3"))
                    Case 4
                        txtPrecio.EditValue = objFunciones.QuitarNuloN(dFila("numTarifa4"))
                End Select
            Next
        Catch ex As Exception

        End Try

    End Sub


    Private Sub slueGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueSubGrupoRef_Popup(sender As Object, e As EventArgs) Handles slueSubGrupoRef.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueAlmacen_Popup(sender As Object, e As EventArgs) Handles slueAlmacen.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Closing the group picker copies the chosen group's description into its text box and moves
    ''' on to quantity.
    ''' </summary>
    Private Sub slueGrupoRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueGrupoRef.QueryCloseUp

        txtGrupoRef.Text = slueViewGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub


    ''' <summary>
    ''' Closing the subgroup picker copies its description the same way.
    ''' </summary>
    Private Sub slueSubGrupoRef_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueSubGrupoRef.QueryCloseUp
        txtSubGrupoRef.Text = slueViewSubGrupoRef.GetFocusedRowCellValue("strDescripcion")
        txtCantidad.Focus()
    End Sub

    Private Sub slueCoeficientes_Popup(sender As Object, e As EventArgs) Handles slueCoeficientes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Choosing a coefficient sets the rental days from its numDia and saves the line at once.
    ''' Nothing happens while no reference is entered.
    ''' </summary>
    Private Sub slueCoeficientes_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueCoeficientes.QueryCloseUp
        If txtReferencia.Text = "" Then Exit Sub
        txtCantidad.Focus()
        txtDiasAlq.EditValue = slueCoeficientesView.GetFocusedRowCellValue("numDia")
        btnOK.Focus()
        btnOK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Typing days moves the coefficient picker to the same value, so the two stay in step.
    ''' </summary>
    Private Sub txtDiasAlq_LostFocus(sender As Object, e As EventArgs) Handles txtDiasAlq.LostFocus
        slueCoeficientes.EditValue = txtDiasAlq.EditValue
    End Sub
    ''' <summary>
    ''' Builds extra filter clauses from text split on "#". Element 0 is skipped and each later
    ''' element adds one substring match on the description. "x#silla#roja" gives " AND
    ''' Articulos.strDescripcion LIKE '%silla%' AND Articulos.strDescripcion LIKE '%roja%'". Without
    ''' a "#" no clause is added and Nothing is returned. bBuscarMultiItem is set either way.
    ''' </summary>
    Private Function BuscarPorDescri(strCriterio As String) As String
        Dim i As Integer
        Dim s As String
        Dim Criterio() As String
        Criterio = Split(strCriterio, "#")
        For i = LBound(Criterio) + 1 To UBound(Criterio)
            s = s & " AND Articulos.strDescripcion LIKE '%" & Replace(Criterio(i), "'", "''") & "%'"
        Next
        bBuscarMultiItem = True
        BuscarPorDescri = s

    End Function
    ''' <summary>
    ''' On Enter, the lookups run in a fixed order until one settles the reference: own reference,
    ''' supplier reference or model, description, then alias. If none matches, the text stays as
    ''' typed and nothing is loaded.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown

        Dim qACBRef As String
        Dim sReferencia As String
        Dim dTablaRef, dTablaDocs As DataTable
        Dim dRegRef, dRegDocs As DataRow

        ' Enter on an empty box only keeps focus there, and F7 is left to other handlers.
        If txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()
            Exit Sub
        ElseIf e.KeyCode = Keys.F7 Then
            Exit Sub
        ElseIf txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then
            ' CaracterNoValido cleans the text before it is used in any query, and the cleaned
            ' text replaces what was typed.
            txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)
            Dim sRefSql As String = Replace(txtReferencia.Text, "'", "''")
            qACBRef = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
            dTablaRef = objFunciones.LlenarDataTable(qACBRef)
            If dTablaRef.Rows.Count > 0 Then
                dRegRef = dTablaRef.Rows(0)
                ' Reference search only runs when its Busquedas row is active.
                If dRegRef("bActivo") = True Then
                    'TEXTO EXACTO AL COMIENZO DE LO ENCONTRADO.
                    If dRegRef("sContiene") = True Then
                        ' sContiene chooses a substring match over a prefix match. For "AB",
                        ' '%AB%' also finds "XAB1", while 'AB%' only finds references starting
                        ' with AB.
                        qACBRef = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" & sRefSql & "%'"
                    Else
                        qACBRef = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" & sRefSql & "%'"
                    End If
                    dTablaDocs = objFunciones.LlenarDataTable(qACBRef)
                    If dTablaDocs.Rows.Count > 0 Then
                        dRegDocs = dTablaDocs.Rows(0)
                        ' A single hit is loaded directly.
                        If dTablaDocs.Rows.Count = 1 Then
                            Call InformacionRef(dRegDocs("strReferencia"), False)
                            Exit Sub
                        Else
                            ' Several hits open the article search with the typed text. Grid and
                            ' totals are reloaded after it closes, because it works on this form
                            ' through frm.
                            Dim FormBAC As New frmBusquedaArtiDocs
                            FormBAC.frm = Me
                            FormBAC.scBuscarAltas.Text = txtReferencia.Text
                            FormBAC.ShowDialog()
                            Call MostrarDetalles()
                            Call MostrarTotales()
                            txtCantidad.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If
            qACBRef = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
            dTablaRef = objFunciones.LlenarDataTable(qACBRef)
            If dTablaRef.Rows.Count > 0 Then
                dRegRef = dTablaRef.Rows(0)
                ' This step has no bActivo check. sContiene False tries an exact supplier
                ' reference, then an exact model.
                If dRegRef("sContiene") = False Then
                    'Exacto
                    sReferencia = objFunciones.Vinculo("Articulos", "strReferencia", dRegRef("sCampo"), txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    If sReferencia <> "" Then
                        txtReferencia.Text = sReferencia
                        Call InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If

                    'Exacto
                    sReferencia = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    If sReferencia <> "" Then
                        txtReferencia.Text = sReferencia
                        Call InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If

                Else
                    ' In substring mode only a single hit is loaded. Several hits fall through to
                    ' the description search instead of opening a list.
                    qACBRef = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" & sRefSql & "%' OR strModelo='" & sRefSql & "'"
                    dTablaDocs = objFunciones.LlenarDataTable(qACBRef)
                    If dTablaDocs.Rows.Count > 0 Then
                        dRegDocs = dTablaDocs.Rows(0)
                        If dTablaDocs.Rows.Count = 1 Then
                            Call InformacionRef(dRegDocs("strReferencia"), False)
                            Exit Sub
                        End If
                    End If
                End If
            End If
            qACBRef = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
            dTablaRef = objFunciones.LlenarDataTable(qACBRef)
            If dTablaRef.Rows.Count > 0 Then
                dRegRef = dTablaRef.Rows(0)
                If dRegRef("bActivo") = True Then
                    'TEXTO EXACTO AL COMIENZO DE LO ENCONTRADO.
                    If dRegRef("sContiene") = True Then
                        qACBRef = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" & sRefSql & "%'"
                    Else
                        qACBRef = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" & sRefSql & "%'"
                    End If
                    dTablaDocs = objFunciones.LlenarDataTable(qACBRef)
                    If dTablaDocs.Rows.Count > 0 Then
                        dRegDocs = dTablaDocs.Rows(0)
                        If dTablaDocs.Rows.Count = 1 Then
                            Call InformacionRef(dRegDocs("strReferencia"), False)
                            Exit Sub
                        Else
                            Dim FormBAC As New frmBusquedaArtiDocs
                            FormBAC.frm = Me
                            FormBAC.scBuscarAltas.Text = txtReferencia.Text
                            FormBAC.ShowDialog()
                            Call MostrarDetalles()
                            Call MostrarTotales()
                            txtCantidad.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' Aliases always use a prefix match.
            qACBRef = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" & sRefSql & "%'"
            dTablaRef = objFunciones.LlenarDataTable(qACBRef)
            If dTablaRef.Rows.Count = 1 Then
                dRegRef = dTablaRef.Rows(0)
                txtReferencia.Text = dRegRef("sReferencia")
                Call InformacionRef(txtReferencia.Text, False)
                Exit Sub
            ElseIf dTablaRef.Rows.Count > 1 Then
                ' frmSelecAlias receives this text box and writes the chosen reference into it.
                ' InformacionRef then loads whatever the box holds when the dialog closes.
                Dim frmS As New frmSelecAlias
                frmS.sAlias = txtReferencia.Text
                frmS.txtReferencia = txtReferencia
                frmS.ShowDialog()
                Call InformacionRef(txtReferencia.Text, False)
                Exit Sub
            End If

        End If
    End Sub


    Private Sub cmdCancelAlta_Click(sender As Object, e As EventArgs) Handles cmdCancelAlta.Click
        BorrarDatos()
    End Sub

    ''' <summary>
    ''' The search dialog works on this form and can move nNumLineaDocumento. The current line
    ''' number is saved and restored so the line being edited keeps its position.
    ''' </summary>
    Private Sub cmdF7Ref_Click(sender As Object, e As EventArgs) Handles cmdF7Ref.Click
        Dim NumLinActual As Long = nNumLineaDocumento

        Dim FormBDACRef As New frmBusquedaArtiDocs
        FormBDACRef.frm = Me
        FormBDACRef.ShowDialog()
        ' Grid and totals are only reloaded when the dialog reports that the document changed.
        If FormBDACRef.bRefrescarDoc Then
            MostrarDetalles()
            MostrarTotales()
        End If
        nNumLineaDocumento = NumLinActual
        txtCantidad.Focus()
    End Sub

    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        ' Choosing a warehouse refreshes the stock shown for the current reference from that
        ' warehouse.
        If txtReferencia.Text <> "" Then HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)

    End Sub

End Class
