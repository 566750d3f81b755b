''' <summary>
''' Shows the saved versions of one budget in a banded grid grouped by version, and lets the user
''' delete one version, delete all of them, or restore one over the live budget lines. The caller
''' must set sNumPresupuesto before the form loads, because Load builds the grid through Versiones.
''' Versiones is also rerun after each delete to refresh the grid. Double-clicking a row replaces
''' the budget's lines in ConPreClientes with that version's lines, stores the version in nVersion
''' and closes the form. The search box buttons toggle filters and cell merging, export to a
''' spreadsheet, and save or clear a per-user column layout kept in ConfiUsu_ColumnasGrid.
''' </summary>
Public Class frmControlVersionesPre
    ''' <summary>
    ''' Public so the caller can read it after the form closes. It is assigned from the
    ''' double-clicked row before the confirmation prompt, so a non-zero value alone does not show
    ''' that the restore ran.
    ''' </summary>
    Public nVersion As Long

    ''' <summary>
    ''' Every query here filters on this value, with single quotes doubled before it is embedded in
    ''' SQL text.
    ''' </summary>
    Public sNumPresupuesto As String

    Private Sub frmControlVersionesPre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        ' Back colour follows the active skin palette: white for Calmness, transparent for
        ' Sharpness, and unchanged for any other palette.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then Me.BackColor = Color.White
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then Me.BackColor = Color.Transparent

        clsColorearRejilla = New clsEventosBANDEDGRID(GridVersionesView, False)
        ' Binds the search box to this grid; the form's Name is passed as well.
        objBuscarGrid.InicializaControlBuscar(GridVersiones, GridVersionesView, Name, scBuscar, True)

        ' The grid is filled before focus moves to the search box, so typing can filter straight
        ' away.
        Versiones()

        scBuscar.Focus()

    End Sub

    ''' <summary>
    ''' Rebuilds the columns and data source from scratch on every call, which is why it can serve
    ''' as a refresh after deletes.
    ''' </summary>
    Private Sub Versiones()
        Dim struConf As Funciones.DiseñoGrid
        struConf = New Funciones.DiseñoGrid
        Dim dtsPresup As New DataSet, sConsulta As String
        ' Quote doubling keeps the literal intact: a budget number P'1 becomes 'P''1' in the WHERE
        ' clause. Ordering by numVersion keeps each version's lines together.
        sConsulta = "SELECT * FROM ConPreClientes_Versiones WHERE strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "' ORDER BY numVersion"
        ' Each row gives caption, field name, width and a format keyword. The blank caption with
        ' width 25 gives the image column an untitled, narrow header.
        struConf.sDatosGridView = {
            {"Referencia", "strReferencia", "95", "Texto"},
            {"Descripción", "strDescripcion", "200", "Memo"},
            {"Cant.", "numCantidad", "70", "Cantidad"},
            {" ", "imgImagen", "25", "Object"},
            {"Precio", "numPrecio", "80", "Precio"},
            {"% Dto.", "numDto", "80", "Porcentaje"},
            {"Importe", "numImporte", "90", "Importe"},
            {"% Dto. Prov.", "numPorDtoProve", "120", "Porcentaje"},
            {"Imp. Benef.", "numBene", "120", "Importe"},
            {"Días Alq.", "numDiasAlq", "110", "Entero"},
            {"Coef.", "numCoeficiente", "70", "Cantidad"},
            {"F. Inicio", "fecFechaInicio", "90", "Fecha"},
            {"F. Fin", "fecFechaFin", "90", "Fecha"},
            {"Grupo Referencia", "strGrupoRef", "150", "Memo"},
            {"SubGrupo Referencia", "strSubGrupoRef", "150", "Memo"},
            {"Suministrado por...", "strSuministrado", "150", "Memo"},
            {"Lote", "strLote", "80", "Texto"},
            {"Almacen", "numCdAlmacen", "120", "Entero"},
            {"Versión", "numVersion", "120", "Entero"}
        }

        ' The value returned by CrearColumnasGrid is what becomes the grid's data source, so this
        ' call both defines the columns and runs sConsulta.
        GridVersiones.DataSource = objDesignerGridBand.CrearColumnasGrid(GridVersiones, GridVersionesView, "", struConf.sDatosGridView, "",
                                                       "ConPreClientes_Versiones", sConsulta, False, False, False, False, False, Nothing)

        ' The saved layout is applied here and again after the lookups, hiding and grouping below
        ' have changed the columns.
        objBuscarGrid.CargaConfiguracionPosicionColGrid(GridVersiones, GridVersionesView)
        sConsulta = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        ' Value and display members are both strDescripcion, so the group column stores the
        ' description text itself rather than strCdGrupoRef.
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, GridVersionesView, "strDescripcion", "Descripción", 60,
                                             "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)

        sConsulta = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, GridVersionesView, "strDescripcion", "Descripción", 60,
                                             "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        sConsulta = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Unlike the two lookups above, this one keeps the numeric numCdAlmacen in the cell and
        ' shows strNomAlmacen as its text.
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, GridVersionesView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' The version number is hidden as a column; versions appear as group rows once the view is
        ' grouped by numVersion below.
        GridVersionesView.Columns("numVersion").Visible = False

        ' Adds a sum of numImporte formatted as currency with two decimals.
        objFunciones.CrearSumatorioGrupoGRID(GridVersiones, GridVersionesView, "numImporte", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objBuscarGrid.CargaConfiguracionPosicionColGrid(GridVersiones, GridVersionesView)
        objFunciones.CrearGrupoGRID(GridVersiones, GridVersionesView, "numVersion", True, 1)
    End Sub

    ''' <summary>
    ''' Delete removes only the version of the focused row, not just that one line, because the
    ''' DELETE keys on budget and version.
    ''' </summary>
    Private Sub GridVersionesView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridVersionesView.KeyDown
        Dim resp As Integer
        Dim GridView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        ' Stops before any cell is read when the grid is empty.
        If GridView.RowCount = 0 Then Exit Sub

        ' In VB, Nothing compares equal to "", so a focused row with no strNumPresupuesto value
        ' also stops here.
        If GridView.GetFocusedRowCellValue("strNumPresupuesto") = "" Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            resp = objMsgBoxVoz.Show("¿Desea Eliminar Esta Versión del Presupuesto?", False, True, False, "", "")
            If resp = MsgBoxResult.No Then Exit Sub
            ' The budget number comes from the form field, and only numVersion comes from the row.
            objFunciones.ExecuteSql("DELETE FROM ConPreClientes_Versiones WHERE strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "' AND numVersion=" & GridView.GetFocusedRowCellValue("numVersion"))
            ' Rebuilds the grid so the deleted version disappears.
            Versiones()
        End If

    End Sub

    ''' <summary>
    ''' Restores the focused row's version as the live budget.
    ''' </summary>
    Private Sub GridVersionesView_DoubleClick(sender As Object, e As EventArgs) Handles GridVersionesView.DoubleClick
        Dim resp As Integer
        Dim GridView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        nVersion = GridView.GetFocusedRowCellValue("numVersion")
        ' A row without a version value converts to 0 and is ignored.
        If nVersion = 0 Then Exit Sub
        resp = objMsgBoxVoz.Show("¿Desea Reemplazar la Versión del Presupuesto?", False, True, False, "", "")
        If resp = MsgBoxResult.No Then Exit Sub

        AbrirFrmEspere()
        ' Live lines are deleted before the copy, so the budget afterwards holds only the chosen
        ' version's lines rather than a mix of both.
        objFunciones.ExecuteSql("DELETE FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "'")
        CopiarLineaPresupuesto(sNumPresupuesto, "ConPreClientes_Versiones", "ConPreClientes", GridView.GetFocusedRowCellValue("numVersion"))
        CerrarFrmEspere()

        ' Closing hands control back to the caller, which can then read nVersion.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Removes every saved version of this budget after confirmation. The live lines in
    ''' ConPreClientes are left untouched, and the grid is rebuilt, now empty.
    ''' </summary>
    Private Sub nbEliminar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEliminar.ElementClick
        Dim GridView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim resp As Integer
        resp = objMsgBoxVoz.Show("¿Desea Eliminaar Todas las Versiones del Presupuesto?", False, True, False, "", "")
        If resp = MsgBoxResult.No Then Exit Sub
        objFunciones.ExecuteSql("DELETE FROM ConPreClientes_Versiones WHERE strNumPresupuesto='" & Replace(sNumPresupuesto, "'", "''") & "'")
        Versiones()
    End Sub

    ''' <summary>
    ''' Focus returns to the search box each time the window is reactivated.
    ''' </summary>
    Private Sub frmControlVersionesPre_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        scBuscar.Focus()
    End Sub

    Private Sub scBuscar_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles scBuscar.ButtonClick
        ' Button indexes 1 to 6 carry the grid tools; any other index does nothing here.
        Select Case e.Button.Index
            Case 1  ' FILTROS EN LAS COLUMNAS
                If CType(GridVersionesView.OptionsView, DevExpress.XtraGrid.Views.Grid.GridOptionsView).ShowAutoFilterRow = True Then
                    CType(GridVersionesView.OptionsView, DevExpress.XtraGrid.Views.Grid.GridOptionsView).ShowAutoFilterRow = False
                Else : CType(GridVersionesView.OptionsView, DevExpress.XtraGrid.Views.Grid.GridOptionsView).ShowAutoFilterRow = True
                End If

            Case 2  ' EXPORTAR A EXCEL
                ' Always writes the same excel.xlsx in the user's RutaPDF folder, replacing the
                ' previous export. The file is then opened and the form closes.
                GridVersionesView.ExportToXlsx(objConfiguracion.struConfiUsuarios.RutaPDF & "\excel.xlsx")
                objSuite.ArchivoHojaCalculoGPS(objConfiguracion.struConfiUsuarios.RutaPDF & "\excel.xlsx")
                Me.Close()

            Case 3  ' GUARDAR CONFIGURACIÓN REJILLA
                Dim resp As MsgBoxResult
                Dim sConsulta As String = ""
                Dim nID As Long
                Dim columna As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
                Dim sCampos As String, sValores As String

                resp = objMsgBoxVoz.Show("¿Desea Guardar la Configuración de la Rejilla?", False, True, False, "", "")
                If resp = MsgBoxResult.No Then Exit Sub

                ' Clears this user's earlier layout for this grid, view and window first, so the
                ' inserts below do not add to old rows.
                sConsulta = "DELETE FROM ConfiUsu_ColumnasGrid WHERE sNombreGrid='" & GridVersiones.Name & "' AND sNombreGridView='" & GridVersionesView.Name & "' AND sNombreVentana='" & Name & "' AND nCdUsuario=" & objFunciones.UsuarioNum
                objFunciones.ExecuteSql(sConsulta)

                ' GUARDA LA CONFIGURACIÓN POR COLUMNAS
                For Each columna In GridVersionesView.Columns
                    ' A new ID is fetched before each insert, so every column row gets its own
                    ' value from the table as it stands.
                    nID = objFunciones.ContadorPorMaximo("ConfiUsu_ColumnasGrid", "numID")
                    sCampos = "numID" : sValores = nID
                    sCampos += ",sNombreGrid" : sValores += ",'" & GridVersiones.Name & "'"
                    sCampos += ",sNombreGridView" : sValores += ",'" & GridVersionesView.Name & "'"
                    ' ColVIndex is -1 for a hidden column, so a visible third column saves 2 and a
                    ' hidden one saves -1.
                    sCampos += ",nPosicion" : sValores += ",'" & columna.ColVIndex & "'"
                    sCampos += ",nAncho" : sValores += "," & columna.Width
                    sCampos += ",nCdUsuario" : sValores += "," & objFunciones.UsuarioNum
                    ' CLng converts True to -1 and False to 0, so bVisible is stored as -1 or 0.
                    sCampos += ",bVisible" : sValores += "," & CLng(columna.Visible)
                    sCampos += ",sNombreColumna" : sValores += ",'" & columna.Name & "'"
                    sCampos += ",sNombreVentana" : sValores += ",'" & Name & "'"

                    sConsulta = "INSERT INTO ConfiUsu_ColumnasGrid (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sConsulta)
                Next

            Case 4  ' REINICIALIZAR CONFIGURACION DE LA REJILLA
                Dim resp As MsgBoxResult
                Dim sConsulta As String = ""

                resp = objMsgBoxVoz.Show("¿Desea Reinicializar la Rejilla a su estado Original?", False, True, False, "", "")
                If resp = MsgBoxResult.No Then Exit Sub

                ' Only the stored layout is removed. The open grid keeps its current layout, which
                ' is why the user is told to close the window.
                sConsulta = "DELETE FROM ConfiUsu_ColumnasGrid WHERE sNombreGrid='" & GridVersiones.Name & "' AND sNombreGridView='" & GridVersionesView.Name & "' AND sNombreVentana='" & Name & "' AND nCdUsuario=" & objFunciones.UsuarioNum
                objFunciones.ExecuteSql(sConsulta)
                objMsgBoxVoz.Show("Debe Cerrar la Ventana para que los Cambios tengan Efecto", False, False, False, "", "")

            Case 5  ' AGRUPAR CELDAS
                ' Toggles merging of adjacent cells that hold equal values.
                If CType(GridVersionesView.OptionsView, DevExpress.XtraGrid.Views.Grid.GridOptionsView).AllowCellMerge = True Then
                    CType(GridVersionesView.OptionsView, DevExpress.XtraGrid.Views.Grid.GridOptionsView).AllowCellMerge = False
                Else : CType(GridVersionesView.OptionsView, DevExpress.XtraGrid.Views.Grid.GridOptionsView).AllowCellMerge = True
                End If

            Case 6  ' QUITAR FILTROS
                ' Clears both the column filters and the search text, so no filtering is left.
                GridVersionesView.ClearColumnsFilter()
                scBuscar.Text = ""

        End Select
    End Sub

    ''' <summary>
    ''' Reads this user's saved rows ordered by nPosicion and applies position, width and visibility
    ''' to the column with the matching name. Rows naming no existing column are skipped.
    ''' </summary>
    Private Function CargaConfiguracionPosicionColGrid() As Boolean
        Dim sConsulta As String
        Dim tabla As DataTable
        Dim regConfig As DataRow
        Dim columna As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn

        ' CARGA LA CONFIGURACIÓN DE LA REJILLA EN BASE AL USUARIO
        sConsulta = "SELECT numID, sNombreGrid, sNombreGridView, nPosicion, nAncho, bVisible, nCdUsuario, sNombreVentana, sNombreColumna " &
                    "FROM ConfiUsu_ColumnasGrid WHERE sNombreGrid='" & GridVersiones.Name & "' AND sNombreGridView='" & GridVersionesView.Name & "' AND sNombreVentana='" & Name & "' " &
                    "AND nCdUsuario=" & objFunciones.UsuarioNum & " ORDER BY nPosicion"
        tabla = objFunciones.LlenarDataTable(sConsulta)
        ' With no saved rows, the grid keeps its default layout.
        If tabla.Rows.Count > 0 Then
            For Each regConfig In tabla.Rows

                For Each columna In GridVersionesView.Columns
                    If columna.Name = regConfig("sNombreColumna") Then
                        columna.ColVIndex = regConfig("nPosicion")
                        columna.Width = regConfig("nAncho")
                        columna.Visible = regConfig("bVisible")
                        ' Column names are matched once per saved row, and the first match ends
                        ' the inner search.
                        Exit For

                    End If
                Next columna
            Next regConfig
        End If
    End Function

    ''' <summary>
    ''' Paints the headers itself: editable columns in an editable view get a gold border, and
    ''' strNumPresupuesto gets a light green one. Each painted header draws its caption and visible
    ''' inner elements, then sets Handled to suppress the default drawing.
    ''' </summary>
    Private Sub GridVersionesView_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles GridVersionesView.CustomDrawColumnHeader
        If e.Column Is Nothing Then Return

        If e.Column.OptionsColumn.AllowEdit And GridVersionesView.OptionsBehavior.Editable Then
            e.Column.AppearanceHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
            Dim r As Rectangle = e.Bounds
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            ' Shrinking by one pixel per side keeps the fill off the border: 100×20 bounds become
            ' 98×18 at offset 1,1.
            r.Inflate(-1, -1)
            e.Graphics.FillRectangle(b, r)
            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
            For Each info As DevExpress.Utils.Drawing.DrawElementInfo In CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).InnerElements
                If info.Visible Then
                    DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, info.ElementPainter, info.ElementInfo)
                End If
            Next
            e.Handled = True
        End If

        ' Runs whether or not the block above ran, so an editable strNumPresupuesto header is
        ' painted twice and ends with the green border.
        Select Case e.Column.FieldName
            Case "strNumPresupuesto"
                e.Column.AppearanceHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
                Dim r As Rectangle = e.Bounds
                ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.LightGreen, ButtonBorderStyle.Solid)
                Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
                r.Inflate(-1, -1)
                e.Graphics.FillRectangle(b, r)
                e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
                For Each info As DevExpress.Utils.Drawing.DrawElementInfo In CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).InnerElements
                    If info.Visible Then
                        DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, info.ElementPainter, info.ElementInfo)
                    End If
                Next info
                e.Handled = True
        End Select
    End Sub

End Class
