' Colours and formats each cell of the banded detail grid from the values of its own row, and
' handles the form's buttons for addresses, banks, web, series change, company change and VAT.
' RowCellStyle applies its rules one after another on the same e.Appearance, so a later rule
' overwrites what an earlier one set for that cell. CellExists looks up the shared modifiedCells
' collection to mark edited cells. The button handlers first check the bar mode, the closed flag
' and the served quantities. Only then do they switch the form into a change mode, reload lookups
' or recalculate.
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "GridView"
    ''' <summary>
    ''' Runs for every painted cell, and rule order decides the result. For example, a
    ''' strDescripcion cell with bolLote set and a non-empty strLote is first painted yellow and
    ''' then repainted orange. Its own numColorFondo, further down, can replace that background
    ''' again, and can also replace the green used for modified cells.
    ''' </summary>
    Private Sub GridDetallesView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gridDetallesView.RowCellStyle
        Dim View As BandedGridView
        ' Every later read goes through View, so the handler depends on sender being a
        ' BandedGridView.
        View = TryCast(sender, BandedGridView)

        ' Rental dates are greyed only in EDITAR mode, with availability control enabled and the
        ' rental box checked, on rows whose numServidas is above zero.
        If CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numServidas")) > 0 Then
                    If e.Column.FieldName = "fecFechaInicio" Then e.Appearance.BackColor = Color.LightGray
                    If e.Column.FieldName = "fecFechaFin" Then e.Appearance.BackColor = Color.LightGray
                End If
            End If
        End If

        ' CBool turns any non-zero result into True, so any non-zero bolLote marks the
        ' description.
        If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolLote"))) = True Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Yellow
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        'Ponemos De color diferente el campo que hemos modificado y que requiere Actualizacion
        If CellExists(Me.gridDetallesView.GetDataSourceRowIndex(e.RowHandle), e.Column) = True Then
            e.Appearance.BackColor = Color.MediumSeaGreen
            e.Appearance.ForeColor = Color.White
        End If

        ' Both sides of And are always evaluated. Dark orange means no lot text but a linked
        ' nIdLoteCon above zero. The next rule covers a non-empty strLote, so these two rules
        ' never both match.
        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strLote")) = "" And CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "nIdLoteCon"))) > 0 Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.DarkOrange
                e.Appearance.ForeColor = Color.White
            End If
        End If

        If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strLote")) <> "" Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            End If
        End If


        ' The line-number column is cyan on every row.
        If e.Column.FieldName = "nNumLineaDocumento" Then
            e.Appearance.BackColor = Color.Cyan
            e.Appearance.ForeColor = Color.Black
        End If

        ' A zero amount is painted grey on grey so the zero is hidden. Rows whose reference is "."
        ' are exempt, and so is the Sharpness palette.
        If e.Column.FieldName = "numImporte" Then
            If Not objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strReferencia")) = "." Then
                If objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numImporte")) = 0 Then
                    If e.Column.FieldName = "numImporte" Then
                        If Not DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.BackColor2 = Color.Gray
                            e.Appearance.BackColor = Color.Gray
                            e.Appearance.ForeColor = Color.Gray
                        End If
                    End If
                End If
            End If
        End If

        ' A zero discount gets gold text on a gold background, which hides it. A non-zero discount
        ' shows in black.
        If e.Column.FieldName = "numPorDtoProve" Then
            If Not objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numPorDtoProve")) = 0 Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            Else
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Gold
            End If
        End If

        ' Same hiding rule for the subtotal: gold on gold when zero, black text otherwise.
        If e.Column.FieldName = "numSubTotal" Then
            If Not objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numSubTotal")) = 0 Then
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Black
            Else
                e.Appearance.BackColor = Color.Gold
                e.Appearance.ForeColor = Color.Gold
            End If
        End If

        ' Same hiding rule for the profit column, using Gainsboro instead of gold.
        If e.Column.FieldName = "numBene" Then
            If Not objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numBene")) = 0 Then
                e.Appearance.BackColor = Color.Gainsboro
                e.Appearance.ForeColor = Color.Black
            Else
                e.Appearance.BackColor = Color.Gainsboro
                e.Appearance.ForeColor = Color.Gainsboro
            End If
        End If

        ' The per-line formatting stored in the row applies only to the description column.
        If e.Column.FieldName = "strDescripcion" Then
            ' FontStyle values are bit flags (Bold 1, Italic 2, Underline 4, Strikeout 8). Bold
            ' plus underline adds up to 5, the same as combining them with Or, because each flag
            ' is added at most once here.
            If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolNegrita"))) Then e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Bold
            If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolSubRayado"))) Then e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Underline
            If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolTachado"))) Then e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Strikeout
            If CBool(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "bolItalica"))) Then e.Appearance.FontStyleDelta = e.Appearance.FontStyleDelta + FontStyle.Italic
            ' A custom font is applied only when both a font name and a non-zero size are stored.
            ' The raw values are read again below, but this guard ensures neither is empty.
            If objFunciones.QuitarNulo(View.GetRowCellValue(e.RowHandle, "strFuenteDescri")) <> "" And CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numFuenteSize"))) <> 0 Then
                e.Appearance.Font = FuenteDescri(CStr(View.GetRowCellValue(e.RowHandle, "strFuenteDescri")), CInt(View.GetRowCellValue(e.RowHandle, "numFuenteSize")))
            End If
            ' The guard already converts with CInt, so the stored colour must fit in an Integer.
            ' Zero means no custom text colour.
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente"))) <> 0 Then

                Dim LColorTexto As Long = CLng(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFuente")))
                ' The value -16777220 is never applied as a colour. Instead, Calmness gets black
                ' text and Sharpness gets white, and any other palette keeps the colour already
                ' set.
                If LColorTexto <> -16777220 Then
                    ' The stored number is an ARGB integer; for example, -65536 gives opaque red.
                    e.Appearance.ForeColor = Color.FromArgb(CInt(LColorTexto))
                Else
                    If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                        e.Appearance.ForeColor = Color.Black
                    End If
                    If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                        e.Appearance.ForeColor = Color.White
                    End If
                End If
            End If

            ' A non-zero numColorFondo ends up in both BackColor and BackColor2, so the cell shows
            ' one solid colour whatever branch ran before.
            If CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo"))) <> 0 Then
                Dim LColorTexto As Integer = CInt(objFunciones.QuitarNuloN(View.GetRowCellValue(e.RowHandle, "numColorFondo")))
                If LColorTexto = 0 Then
                    If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                        e.Appearance.BackColor = Color.Black
                    End If
                    If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                        e.Appearance.BackColor = Color.White
                    End If

                Else
                    e.Appearance.BackColor = Color.FromArgb(LColorTexto)
                    e.Appearance.BackColor2 = Color.FromArgb(LColorTexto)
                End If

                e.Appearance.BackColor = Color.FromArgb(LColorTexto)
                e.Appearance.BackColor2 = Color.FromArgb(LColorTexto)
            End If


        End If
    End Sub

    Private Sub GridDetallesView_RowStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles gridDetallesView.RowStyle
        ' Alpha 10 out of 255 gives an almost transparent white row background. Per-cell colours
        ' from RowCellStyle override it.
        e.Appearance.BackColor = Color.FromArgb(10, Color.White)
    End Sub

    ''' <summary>
    ''' Scans modifiedCells in order and stops at the first match. A match needs the same source
    ''' index and the same column instance (reference equality). An empty collection gives False.
    ''' </summary>
    Private Function CellExists(ByVal sourceRowIndex As Integer, ByVal col As DevExpress.XtraGrid.Columns.GridColumn) As Boolean
        Dim cell = modifiedCells.Where(Function(c) c.RowHandle = sourceRowIndex AndAlso c.Column Is col).FirstOrDefault()
        Return If(cell Is Nothing, False, True)
    End Function
#End Region

#Region "Botones"
    Private Sub btnDomicilios_Click(sender As Object, e As EventArgs) Handles btnDomicilios.Click
        ' Val of an empty string is 0, so an empty or null client code leaves without doing
        ' anything.
        If Val(If(txtCodigo.EditValue, "").ToString()) = 0 Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear un Domicilio Nuevo debe estar en MODO ALTAS ó EDICIÓN", False, False, False, "", "")
        Else
            Dim Tabla = "DOMICILIOS CLIENTES"
            ' The address editor is opened filtered to this client's numIdCliente. The lookup is
            ' reloaded only afterwards, so that new or edited addresses are present when the
            ' selected row is looked up below.
            CargarDomicilios("DomEnvioClien", "numIdDomEnvio", slueDomiEnvio.EditValue, Tabla, "Domicilio del Cliente", "El", txtCodigo.EditValue, slueNombre.Text, " WHERE numIdCliente=" & CInt(txtCodigo.EditValue), "numIdCliente", Me)
            objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, txtCodigo.EditValue, "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")

            Dim Row = slueDomiEnvio.Properties.GetRowByKeyValue(slueDomiEnvio.EditValue)
            If Row Is Nothing Then
                txtInfoDomicilio.Text = ""
            Else
                ' The info line joins columns 1, 3, 4, 5 and 6 of the selected address row,
                ' separated by three spaces. A missing row clears it instead.
                txtInfoDomicilio.Text = objFunciones.QuitarNulo(CType(Row, DataRowView).Row.ItemArray(1))
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(Row, DataRowView).Row.ItemArray(3)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(Row, DataRowView).Row.ItemArray(4)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(Row, DataRowView).Row.ItemArray(5)
                txtInfoDomicilio.Text = txtInfoDomicilio.Text & "   " & CType(Row, DataRowView).Row.ItemArray(6)
            End If
        End If
    End Sub

    Private Sub btnBanco_Click(sender As Object, e As EventArgs) Handles btnBanco.Click
        ' A zero client code exits before any mode check.
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO ALTAS ó EDICIÓN", False, False, False, "", "")
        Else
            Dim Tabla = "BANCOS CLIENTES"
            ' Banks are filtered by numCPRTA equal to the client code. CInt ensures only a number
            ' is appended to the WHERE clause.
            CargarBancos("BancosClientes", "numId", slueIdBanco.EditValue, Tabla, "Bancos del Cliente", "El", txtCodigo.EditValue, slueNombre.Text, " WHERE numCPRTA=" & CInt(txtCodigo.EditValue), Me)

            ' The bank lookup is refreshed after the editor closes, before the selected key is
            ' resolved to a row.
            objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Cliente", "BancosClientes")

            Dim Row = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
            If Row Is Nothing Then
                txtInfoBanco.Text = ""
            Else
                ' Bank info is column 1 followed by column 2 of the selected row.
                txtInfoBanco.Text = objFunciones.QuitarNulo(CType(Row, DataRowView).Row.ItemArray(1))
                txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(Row, DataRowView).Row.ItemArray(2)
            End If
        End If
    End Sub
    Private Sub nbWeb_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbWeb.ElementClick
        ' An empty caption means no web address was loaded for the client. Otherwise the caption
        ' itself is passed on as the address.
        If nbWeb.Caption = "" Then
            objMsgBoxVoz.Show("No se ha encontrado ninguna Dirección Web para este Cliente", False, False, False, "", "")
            Exit Sub
        End If
        objSuite.CargarWeb(nbWeb.Caption)
    End Sub

    Private Sub btnCambiarSerie_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles btnCambiarSerie.ElementClick
        Dim lngTotalFilas As Integer

        ' The mode is taken from the caption of nbModoBarra, not from
        ' CtlBarraMtoGestion1.ModoBarra.
        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Serie en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If

        If chkCerrado.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar un Presupuesto Cerrado", False, False, False, "", "")
            Exit Sub
        End If

        lngTotalFilas = Me.gridDetallesView.RowCount
        ' Any row with a served quantity above zero blocks the series change.
        For Contador As Integer = 0 To lngTotalFilas
            If CDbl(gridDetallesView.GetRowCellValue(Contador, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar la Serie a un Presupuesto con Cantidades Pedidas.", False, False, False, "", "")
                Exit Sub
            End If
        Next

        If objMsgBoxVoz.Show("¿Desea Cambiar de Serie este Presupuesto?", False, True, False, "", "") = MsgBoxResult.Yes Then

            ' Editar runs before the bar is switched to the CAMBIO SERIE mode. Actions that would
            ' act on the old series are then hidden.
            Editar()

            CtlBarraMtoGestion1.ControlModo("CAMBIO SERIE")
            nbModoBarra.Caption = "CAMBIO SERIE"

            nbCrearVariosPed.Visible = False
            cmdFacturarDoc.Visible = False
            cmdCrearFacDePresu.Visible = False
            slueSerieElegida.Visible = False
            nbCategorizar.Visible = False
            chkSeleccionLineas.Visible = False

            slueSerie.Enabled = True
            ' Only series whose rental flag matches the quote's rental checkbox are offered. The
            ' popup opens so the user picks the new series at once.
            If chkAlquiler.Checked Then
                CargarSeries(" WHERE bolAlquiler=1 ")
            Else
                CargarSeries(" WHERE bolAlquiler=0 ")
            End If
            slueSerie.ShowPopup()

        End If
    End Sub

    Private Sub nbCambioEmpresa_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCambioEmpresa.ElementClick
        Dim lngTotalFilas As Integer

        If nbModoBarra.Caption <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Sólo se permite el Cambio de Empresa en MODO CONSULTAS.", False, False, False, "", "")
            Exit Sub
        End If

        If chkCerrado.Checked = True Then
            objMsgBoxVoz.Show("No se puede Modificar un Presupuesto Cerrado", False, False, False, "", "")
            Exit Sub
        End If

        ' A non-zero txtIdEvento means the quote belongs to a CRM event, and the change must be
        ' made from there.
        If Not objFunciones.QuitarNuloN(txtIdEvento.EditValue) = 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Cliente un Presupuesto Vinculado a un C.R.M.", False, False, False, "Debe de Hacer el Cambio desde el propio C.R.M.", "")
            Exit Sub
        End If

        ' Unlike the series change, confirmation is asked before the served-quantity scan.
        If objMsgBoxVoz.Show("¿Desea Cambiar de Empresa este Presupuesto?", False, True, False, "", "") <> MsgBoxResult.Yes Then Exit Sub


        lngTotalFilas = Me.gridDetallesView.RowCount
        For Contador As Integer = 0 To lngTotalFilas
            If CDbl(gridDetallesView.GetRowCellValue(Contador, "numServidas")) > 0 Then
                objMsgBoxVoz.Show("No se puede Cambiar de Nombre si tiene Cantidades Pedidas.", False, False, False, "", "")
                Exit Sub
            End If
        Next


        ' Single quotes in the document number are doubled so the value stays one SQL literal. Any
        ' order row that references this quote number blocks the change.
        Dim strsql = "SELECT nIdConPreCliente FROM ConPedClientes WHERE sNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'"
        Dim tablaTemporal = objFunciones.LlenarDataTable(strsql)
        If tablaTemporal.Rows.Count > 0 Then
            objMsgBoxVoz.Show("No se puede Cambiar de Nombre un Presupuesto Vinculado a otro.", False, False, False, "", "")
            Exit Sub
        End If

        ' The current name is kept in sCambiosAntiguos before editing starts. If bNoCambiar is
        ' found set after Editar, it is reset and the change is abandoned.
        sCambiosAntiguos = slueNombre.Text
        Editar()

        If bNoCambiar = True Then
            bNoCambiar = False
            Exit Sub
        End If

        ' The bar runs in CAMBIO CODIGO mode while the caption shows CAMBIO EMPRESA. Save is
        ' hidden along with the document actions, and the name lookup is enabled and opened.
        CtlBarraMtoGestion1.ControlModo("CAMBIO CODIGO")
        nbModoBarra.Caption = "CAMBIO EMPRESA"
        CtlBarraMtoGestion1.aceGuardar.Visible = False
        nbCrearVariosPed.Visible = False
        cmdFacturarDoc.Visible = False
        cmdCrearFacDePresu.Visible = False
        slueSerieElegida.Visible = False
        nbCategorizar.Visible = False
        chkSeleccionLineas.Visible = False

        slueNombre.Enabled = True
        slueNombre.ShowPopup()

    End Sub

    Private Sub btnRecalcularIva_Click(sender As Object, e As EventArgs) Handles btnRecalcularIva.Click
        ' The recalculation runs only outside CONSULTAS mode. Special prices are recalculated
        ' first, then VAT, on every click.
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            objMsgBoxVoz.Show("Para Cambiar el I.V.A. debe estar en MODO Consultas", False, False, False, "", "")
            Exit Sub
        End If
        CalcularPreciosEspeciales()
        CalcularIva()
    End Sub

    Private Sub btnTipoIva_Click() Handles btnTipoIva.Click
        ' Reloads the VAT type lookup with no mode check.
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
    End Sub


#End Region

End Class
