' Moves every record tied to one warehouse over to another for the article references ticked in a
' grid, across the article table, the customer and supplier document line tables and the stock
' regularization table. On load the form fills the reference grid, attaches check-mark selection
' to it and fills the origin and destination warehouse lookups. The merge button checks the
' selection and both warehouses, asks for confirmation and then calls Fusionar. Fusionar walks the
' grid rows and runs one UPDATE per table for each ticked reference. A header-drawing handler
' paints editable column headers according to the active skin palette.
Imports DevExpress.XtraGrid.Views
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils
Imports System.Drawing
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones
Public Class frmFusionMov

    ''' <summary>
    ''' Created in CargarReferencias only after the grid's columns exist, and kept in a field so it
    ''' lives as long as the form.
    ''' </summary>
    Private GridCheckGroup As GridCheckMarksSelection

    Private Sub frmFusionMov_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")
        Me.CargarReferencias()
        ' Both lookups are loaded from the same warehouse list, so origin and destination are
        ' chosen from one set of codes.
        objSlueGrid.CargarAlmacen(slueAlAlmacenView, slueAlAlmacen, "")
        objSlueGrid.CargarAlmacen(slueDelAlmacenView, slueDelAlmacen, "")

    End Sub

    Private Sub CargarReferencias()

        Dim DiseñoGrid As New DiseñoGrid
        Dim strSql As String

        ' Loads every article except the reference '.'; the Almacen column shows numCdAlmacen, so
        ' each row displays the article's current warehouse code.
        strSql = "SELECT strReferencia, strRefProve, strEan, strDescripcion, numCdAlmacen, numPVP, numTarifa1, numTarifa2, numTarifa3, numTarifa4, numCoste, numPVPIvaIclT0 FROM Articulos WHERE strReferencia<>'.' "
        ' Each row gives caption, field name, width and display format for one grid column.
        DiseñoGrid.sDatosGridView = New String(,) {{"Referencia", "strReferencia", "120", "Texto"},
                {"Referencia Proveedor", "strRefProve", "90", "Texto"},
                {"Descripción", "strDescripcion", "300", "Memo"},
                {"P.V.P.", "numPVP", "95", "Importe"},
                {"Tarifa 1", "numTarifa1", "100", "Precio"},
                {"Tarifa 2", "numTarifa2", "100", "Precio"},
                {"Tarifa 3", "numTarifa3", "100", "Precio"},
                {"Tarifa 4", "numTarifa4", "100", "Precio"},
                {"Coste", "numCoste", "100", "Precio"},
                {"P.V.P. + IVA", "numPVPIvaIclT0", "100", "Precio"},
                {"Código Barras", "strEan", "100", "Texto"},
                {"Almacen", "numCdAlmacen", "300", "Memo"}}
        ' CrearColumnasGrid builds the columns from the spec above, runs strSql and returns the
        ' grid's data source.
        grdReferencias.DataSource = objDesignerGridBand.CrearColumnasGrid(grdReferencias, grdReferenciasView, "Referencias", DiseñoGrid.sDatosGridView, "Listado de Referencias", "Articulos", strSql, False, False, False, False, False, Nothing)

        GridCheckGroup = New GridCheckMarksSelection(grdReferenciasView)
        grdReferenciasView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
    End Sub

    Private Sub Fusionar()

        Dim strSql As String

        With grdReferenciasView
            ' Row handles 0 to RowCount - 1 cover only the rows currently in the view, so ticked
            ' rows hidden by a filter are not merged.
            For I As Integer = 0 To .RowCount - 1
                If .GetRowCellValue(I, "bolSelected") = True Then

                    ' The change log entry is written once per reference, before its tables are
                    ' updated, and records both warehouse display texts.
                    objControlCambios.IncidenciaDirecta(objFunciones.Usuario, UCase("Articulo"),
                                        .GetRowCellValue(I, "strReferencia"), "Se Fusionó los Movimientos de los Almacenes: " & slueDelAlmacen.Text & " con " & slueAlAlmacen.Text)

                    ' Single quotes are doubled so a reference such as O'NEIL becomes O''NEIL
                    ' inside the SQL literal.
                    Dim strRef As String = Replace(CStr(.GetRowCellValue(I, "strReferencia")), "'", "''")

                    ' Every UPDATE matches only rows still on the origin warehouse, so lines of
                    ' the same reference in other warehouses are left as they are; statements run
                    ' one call at a time in the order shown.
                    strSql = "UPDATE Articulos SET numCdAlmacen='" & slueAlAlmacen.EditValue & "' WHERE strReferencia='" & strRef & "' AND numCdAlmacen=" & slueDelAlmacen.EditValue
                    objFunciones.ExecuteSql(strSql)

                    strSql = "UPDATE ConPreProveedores SET numCdAlmacen='" & slueAlAlmacen.EditValue & "' WHERE strReferencia='" & strRef & "' AND numCdAlmacen=" & slueDelAlmacen.EditValue
                    objFunciones.ExecuteSql(strSql)

                    strSql = "UPDATE ConPedProveedores SET numCdAlmacen='" & slueAlAlmacen.EditValue & "' WHERE strReferencia='" & strRef & "' AND numCdAlmacen=" & slueDelAlmacen.EditValue
                    objFunciones.ExecuteSql(strSql)

                    strSql = "UPDATE ConAlbProveedores SET numCdAlmacen='" & slueAlAlmacen.EditValue & "' WHERE strReferencia='" & strRef & "' AND numCdAlmacen=" & slueDelAlmacen.EditValue
                    objFunciones.ExecuteSql(strSql)

                    strSql = "UPDATE ConFacProveedores SET numCdAlmacen='" & slueAlAlmacen.EditValue & "' WHERE strReferencia='" & strRef & "' AND numCdAlmacen=" & slueDelAlmacen.EditValue
                    objFunciones.ExecuteSql(strSql)

                    strSql = "UPDATE ConPedClientes SET numCdAlmacen='" & slueAlAlmacen.EditValue & "' WHERE strReferencia='" & strRef & "' AND numCdAlmacen=" & slueDelAlmacen.EditValue
                    objFunciones.ExecuteSql(strSql)

                    strSql = "UPDATE ConAlbClientes SET numCdAlmacen='" & slueAlAlmacen.EditValue & "' WHERE strReferencia='" & strRef & "' AND numCdAlmacen=" & slueDelAlmacen.EditValue
                    objFunciones.ExecuteSql(strSql)

                    strSql = "UPDATE ConFacClientes SET numCdAlmacen='" & slueAlAlmacen.EditValue & "' WHERE strReferencia='" & strRef & "' AND numCdAlmacen=" & slueDelAlmacen.EditValue
                    objFunciones.ExecuteSql(strSql)

                    strSql = "UPDATE ConPreClientes SET numCdAlmacen='" & slueAlAlmacen.EditValue & "' WHERE strReferencia='" & strRef & "' AND numCdAlmacen=" & slueDelAlmacen.EditValue
                    objFunciones.ExecuteSql(strSql)

                    strSql = "UPDATE ConAlbClientes_Dev SET numCdAlmacen='" & slueAlAlmacen.EditValue & "' WHERE strReferencia='" & strRef & "' AND numCdAlmacen=" & slueDelAlmacen.EditValue
                    objFunciones.ExecuteSql(strSql)

                    ' The regularization table keeps its warehouse in numIdAlmacen rather than
                    ' numCdAlmacen.
                    strSql = "UPDATE Alma_Regula SET numIdAlmacen='" & slueAlAlmacen.EditValue & "' WHERE strReferencia='" & strRef & "' AND numIdAlmacen=" & slueDelAlmacen.EditValue
                    objFunciones.ExecuteSql(strSql)
                End If
            Next I
        End With

    End Sub

    Private Sub grdReferenciasView_CustomDrawColumnHeader(ByVal sender As Object, ByVal e As Grid.ColumnHeaderCustomDrawEventArgs) Handles grdReferenciasView.CustomDrawColumnHeader
        ' A Nothing column means the header area outside any column, which is left to default
        ' painting.
        If e.Column Is Nothing Then Return
        ' Headers are custom-painted only when both the column and the whole view allow editing;
        ' And evaluates both sides.
        If e.Column.OptionsColumn.AllowEdit And grdReferenciasView.OptionsBehavior.Editable Then
            ' Palettes other than these two keep whatever header colors are already set.
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                e.Column.AppearanceHeader.BackColor = System.Drawing.Color.Gold
                e.Column.AppearanceHeader.BackColor2 = System.Drawing.Color.Gold
                e.Column.AppearanceHeader.ForeColor = System.Drawing.Color.Black
            End If

            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                e.Column.AppearanceHeader.BackColor = System.Drawing.Color.DarkGoldenrod
                e.Column.AppearanceHeader.BackColor2 = System.Drawing.Color.DarkGoldenrod
                e.Column.AppearanceHeader.ForeColor = System.Drawing.Color.White
            End If

            e.Column.AppearanceHeader.GradientMode = LinearGradientMode.Vertical
            Dim r As Rectangle = e.Bounds
            ' The border uses the full bounds and the fill is inset by one pixel, so the gold
            ' border stays visible around the gradient.
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            r.Inflate(-1, -1)
            e.Graphics.FillRectangle(b, r)
            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
            ' Sort and filter glyphs are drawn after the caption so they sit on top of the fill.
            For Each element As DrawElementInfo In e.Info.InnerElements
                If Not element.Visible Then Continue For
                ObjectPainter.DrawObject(e.Cache, element.ElementPainter, element.ElementInfo)
            Next element
            ' Marking the event handled stops the grid from painting its default header over this
            ' one.
            e.Handled = True
        Else
            ' Non-editable columns get transparent header colors instead of custom painting.
            e.Column.AppearanceHeader.BackColor = System.Drawing.Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = System.Drawing.Color.Transparent
        End If
    End Sub

    Private Sub nbFusionar_Click(sender As Object, e As EventArgs) Handles nbFusionar.Click

        Dim iRespuesta As MsgBoxResult
        With grdReferenciasView
            ' Checks run in order (selection, origin, destination, distinct warehouses), and each
            ' failure focuses the offending control and stops.
            If .SelectedRowsCount = 0 Then
                objMsgBoxVoz.Show("Seleccione una Referencia", False, False, False, "", "")
                .Focus() : Exit Sub
            End If
            If slueDelAlmacen.Text = "" Then
                objMsgBoxVoz.Show("Seleccione El Almacen Inicial", False, False, False, "", "")
                slueDelAlmacen.Focus() : Exit Sub
            End If
            If slueAlAlmacen.Text = "" Then
                objMsgBoxVoz.Show("Seleccione El Almacen Final", False, False, False, "", "")
                slueAlAlmacen.Focus() : Exit Sub
            End If
            ' Texts are compared, so two warehouses with the same caption are also rejected.
            If slueDelAlmacen.Text = slueAlAlmacen.Text Then
                objMsgBoxVoz.Show("Los almacenes no pueden ser los mismos", False, False, False, "", "") : Exit Sub
            End If
            ' A zero code on either side stops silently, with no message.
            If slueAlAlmacen.EditValue = 0 Or slueDelAlmacen.EditValue = 0 Then Exit Sub

            ' Only a No answer cancels; any other result goes on to the merge.
            iRespuesta = objMsgBoxVoz.Show("¿Desea Fusionar las Referencias Seleccionadas?", False, True, False, "", "")
            If iRespuesta = MsgBoxResult.No Then Exit Sub
            Me.Fusionar()

        End With
    End Sub

End Class
