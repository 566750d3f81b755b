' Handles a sale's stock exit for one article in one warehouse. Load reads the warehouse lookup
' and the bar codes for the reference in lblRef. Articles flagged for quantity confirmation are
' decremented at once, and the form closes. Other articles show their sale bar codes in a grid:
' the user checks as many serial numbers as txtCantidad asks for, FormClosing checks that count,
' and FormClosed deletes each checked code and builds sSeries. lblRef and txtCantidad must hold
' values before the form loads, because Load reads them.
Imports DevExpress.Data
Imports DevExpress.Schedule
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Public Class frmSalidaArtVentas
    Public bSinStock As Boolean
    Dim bolConfirCantLaser As Boolean
    Public sSeries As String

    Private Sub frmEntradaArtCompras_Load(sender As Object, e As EventArgs) Handles Me.Load
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(grdReferenciasView, False)

        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")
        CargarEan()

    End Sub


    Private Sub frmEntradaArtCompras_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtCodBarras.Focus()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can go inside a SQL string literal, for example O'Brien
    ''' becomes O''Brien; a Nothing value becomes an empty string through the &amp; ""
    ''' concatenation.
    ''' </summary>
    Private Function TextoSql(valor As Object) As String
        Return CStr(valor & "").Replace("'", "''")
    End Function

    Private Sub CargarEan()

        Dim TitulosGrid As New DiseñoGrid

        Dim sSql As String
        Dim ds As New DataSet
        Dim dt As DataTable
        Dim dr As DataRow

        ' Grouping means one result row only when every bar code of this reference and warehouse
        ' shares the same flag and description.
        sSql = "SELECT DISTINCT bolConfirCantLaser, strReferencia, strDescripcion, COUNT(strEan) AS nEans FROM Articulos_Ean " &
           "WHERE strReferencia='" & TextoSql(lblRef.Text) & "' AND numCdAlmacen=" & slueAlmacen.EditValue & " GROUP BY bolConfirCantLaser, strReferencia, strDescripcion"
        dt = objFunciones.LlenarDataTable(sSql)
        Dim EAN As String
        If dt.Rows.Count = 1 Then
            dr = dt.Rows.Item(0)
            ' Quantity-based path: stock drops by the whole quantity and no serials are picked.
            If dr("bolConfirCantLaser") = True Then
                bolConfirCantLaser = True
                ' The table name comes from the warehouse code, so code 3 updates Almacen3; stock
                ' and available bar codes both drop by the quantity.
                Dim sql As String = "UPDATE Almacen" & slueAlmacen.EditValue & " SET numStock=numStock-(" & objFunciones.PuntosXComas(CSng(txtCantidad.EditValue), False) & "), nDisponibleEans=nDisponibleEans-(" & objFunciones.PuntosXComas(CSng(txtCantidad.EditValue), False) & ") WHERE IdArticulo='" & TextoSql(lblRef.Text) & "'"
                objFunciones.ExecuteSql(sql)
                sSql = "SELECT strEan FROM Articulos_Ean WHERE strReferencia='" & TextoSql(lblRef.Text) & "' AND numCdAlmacen=" & slueAlmacen.EditValue
                dt = objFunciones.LlenarDataTable(sSql)
                ' With several bar codes the first one takes the whole quantity, so their stock still
                ' adds up to the warehouse's.
                If dt.Rows.Count > 0 Then
                    dr = dt.Rows.Item(0)
                    EAN = dr("strEan")
                sql = "UPDATE Articulos_Ean SET numStock=numStock-(" & objFunciones.PuntosXComas(CSng(txtCantidad.EditValue), False) & ") " &
                      "WHERE strEan='" & TextoSql(EAN) & "'  "
                objFunciones.ExecuteSql(sql)
                End If
                ' bolConfirCantLaser is already True here, so the closing handlers return at once
                ' and do no serial checks or deletions.
                Me.Close()
                Exit Sub
            End If
        End If

        ' Only rows with bEanVenta=1 are offered, newest bar code text first.
        sSql = "SELECT numID, strReferencia, strEan, strNumSerieFabrica,  strObservaciones  " &
                "FROM Articulos_Ean  " &
                "WHERE strReferencia='" & TextoSql(lblRef.Text) & "' AND numCdAlmacen=" & slueAlmacen.EditValue & " AND bEanVenta=1 " &
                "ORDER BY strEan DESC"
        ' Each entry gives caption, field name, width and editor kind; numID and strReferencia are
        ' loaded but hidden below.
        TitulosGrid.sDatosGridView = New String(,) {{"Referencia", "strReferencia", "100", "Texto"},
                                                    {"Código Barras", "strEan", "120", "Memo"},
                                                    {"Nº Serie Fabricante", "strNumSerieFabrica", "150", "Memo"},
                                                    {"ID", "numID", "210", "Memo"},
                                                    {"Observaciones", "strObservaciones", "310", "Memo"}}

        Me.grdReferencias.DataSource = objDesignerGridBand.CrearColumnasGrid(grdReferencias, grdReferenciasView, "Referencias", TitulosGrid.sDatosGridView,
                                                "Listado de Referencias", "Articulos_Ean", sSql, False, False, False, False, False, Nothing)
        grdReferenciasView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        grdReferenciasView.Columns("numID").Visible = False
        grdReferenciasView.Columns("strReferencia").Visible = False

        ' The closing handlers read each row's check state from the bolSelected cell.
        Dim sel As New GridCheckMarksSelection(grdReferenciasView)
        grdReferenciasView.OptionsBehavior.Editable = True
        ' Too few sellable codes for the quantity: with quantity 3 and 2 rows, the grid and
        ' scanner box are disabled and bSinStock skips all closing work.
        If grdReferenciasView.RowCount < Me.txtCantidad.EditValue Then
            Me.lblSinStock.Visible = True
            Me.grdReferencias.Enabled = False
            Me.lblCodBarras.Visible = False
            Me.txtCodBarras.Visible = False
            bSinStock = True
        End If

    End Sub

    Private Sub frmEntradaArtCompras_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If bolConfirCantLaser = True Then
            Exit Sub
        End If
        ' SepDecimal starts empty, so the first serial has no separator; serials A and B give
        ' "A#B".
        Dim SepDecimal As String
        If Me.bSinStock = False Then
            For I As Integer = 0 To grdReferenciasView.RowCount - 1
                If grdReferenciasView.GetRowCellValue(I, "bolSelected") = True Then
                    sSeries = sSeries & SepDecimal & objFunciones.QuitarNulo(grdReferenciasView.GetRowCellValue(I, "strNumSerieFabrica"))
                    ' Each checked row is removed and stock drops by one, so three checked rows
                    ' lower the warehouse by three.
                    objFunciones.ExecuteSql("DELETE FROM Articulos_Ean WHERE numID=" & grdReferenciasView.GetRowCellValue(I, "numID"))
                    objFunciones.ExecuteSql("UPDATE Almacen" & slueAlmacen.EditValue & " SET numStock=numStock-(1), nDisponibleEans=nDisponibleEans-(1) WHERE IdArticulo='" & TextoSql(lblRef.Text) & "'")
                    SepDecimal = "#"
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps the form open until the checked count equals the quantity.
    ''' </summary>
    Private Sub frmEntradaArtCompras_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If bolConfirCantLaser = True Then
            Exit Sub
        End If
        If Me.bSinStock = False Then
            Dim nSeleccionados As Integer
            For I As Integer = 0 To grdReferenciasView.RowCount - 1
                If grdReferenciasView.GetRowCellValue(I, "bolSelected") = True Then
                    nSeleccionados += 1
                End If
            Next
            If nSeleccionados = 0 Then
                objMsgBoxVoz.Show("Seleccione los Número/s de Serie", False, False, False, "", "")
                e.Cancel = True
            End If
            If nSeleccionados < Me.txtCantidad.EditValue Then
                ' With quantity 3 and one row checked, the message asks for 2 more.
                objMsgBoxVoz.Show("Falta Seleccionar " & Me.txtCantidad.EditValue - nSeleccionados & " Número/s de Serie", False, False, False, "", "")
                e.Cancel = True
            End If
            If nSeleccionados > Me.txtCantidad.EditValue Then
                objMsgBoxVoz.Show("Ha Seleccionado " & nSeleccionados - Me.txtCantidad.EditValue & " Número/s de Serie de más", False, False, False, "", "")
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        ' Marking the form as without stock makes both closing handlers skip validation and
        ' deletions, so nothing changes.
        bSinStock = True
        Me.Close()
    End Sub

    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown
        If e.KeyCode = Keys.Enter Then
            grdReferenciasView.OptionsNavigation.AutoMoveRowFocus = False
            grdReferenciasView.Focus()
            ' Finds the row whose manufacturer serial equals the scanned text, focuses it and
            ' checks it; AutoMoveRowFocus is turned off first so focus stays on that row.
            grdReferenciasView.FocusedRowHandle = grdReferenciasView.LocateByValue("strNumSerieFabrica", txtCodBarras.Text)
            grdReferenciasView.ExpandMasterRow(grdReferenciasView.FocusedRowHandle)
            grdReferenciasView.SetRowCellValue(grdReferenciasView.FocusedRowHandle, "bolSelected", True)
        End If
    End Sub
End Class
