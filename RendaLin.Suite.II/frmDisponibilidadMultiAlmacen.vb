' Shows, for one article reference and a date range, the day-by-day availability in up to twelve
' warehouses side by side in a banded DevExpress grid. AnalizarDisponibilidad goes through each
' warehouse that has a band and each day in the range. It computes availability from stock and
' from summed movement counters, and stores one row per day in DispoMultiAlmacenes_tmp through
' InsertarInfoDispoAlma, filling that warehouse's numbered columns.
' CrearColumnnasDisponibilidadReferencia then binds the grid to the current user's rows. The first
' activation builds the bands and sets bPrimeraVez, which stops later rebuilds and keeps the
' date-change checks silent until then. Callers pass reference, dates and quantity through
' AnalizarDisponibilidadReferencia before activation; style, unbound-data and draw events decorate
' the cells.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Public Class frmDisponibilidadMultiAlmacen

    ''' <summary>
    ''' Read on load from ConfiguracionGeneral row 1; when True, budgeted quantities (nPre) are left
    ''' out of the availability formula in AnalizarDisponibilidad.
    ''' </summary>
    Dim bNoCalcuPresuDispoActual As Boolean
    Dim sReferencia As String
    Dim sDescripcion As String
    ''' <summary>
    ''' Quantity subtracted from every day's availability on the first analysis run from Activated;
    ''' the filter button and reference picker run with 0 instead.
    ''' </summary>
    Dim nCantidad As Single
    Dim sTablaDoc As String
    ''' <summary>
    ''' Holds the code of the warehouse last processed by AnalizarDisponibilidad; it is only written
    ''' in this class.
    ''' </summary>
    Dim nIdAlmacen As Integer
    ''' <summary>
    ''' Number of warehouse column groups in use, capped at 12 because the grid layout defines
    ''' exactly twelve numbered groups; it drives band creation, image widths and the unbound image
    ''' lookup.
    ''' </summary>
    Dim nCantAlma As Integer
    ''' <summary>
    ''' Reference under analysis, shared by the analysis, the grid caption, the document panel and
    ''' the image lookup; an empty value blocks analysis.
    ''' </summary>
    Dim sRef As String
    ''' <summary>
    ''' False until the grid bands have been built once; CrearColumnnasDisponibilidadReferencia sets
    ''' it True at its end, and Activated, the band construction and both date TextChanged handlers
    ''' test it.
    ''' </summary>
    Dim bPrimeraVez As Boolean
    Dim bPrimeraVezAlq As Boolean
    ''' <summary>
    ''' Icons used by the unbound image column and by the date cell drawing, loaded once per form
    ''' instance from the project resources.
    ''' </summary>
    Dim imgNoDisponibles As Image = My.Resources.NoDisponibles
    Dim imgCompletado As Image = My.Resources.Completado
    Dim imgInsertar As Image = My.Resources.Insert_16x16

    ''' <summary>
    ''' Prepares the form: clears this user's leftover rows from the temporary table, loads the
    ''' reference picker and lists every warehouse in the checklist, all ticked.
    ''' </summary>
    Private Sub frmDisponibilidadMultiAlmacen_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim dt As DataTable
        Dim dr As DataRow
        objFunciones.InicializaForm(Me, "")
        ' Vinculo is given the table, the field to read, the key field, the key value and the key
        ' and result types, and returns the looked-up value converted to a Boolean here.
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, NumTipoDato.Numero, NumTipoDato.Logico, "")
        CtlDispoInfoDocus1.Visible = False
        ' Rows in DispoMultiAlmacenes_tmp are scoped by nIdUsuario, so several users can share the
        ' table; only the current user's rows are removed.
        objFunciones.ExecuteSql("DELETE FROM DispoMultiAlmacenes_tmp WHERE nIdUsuario=" & objFunciones.UsuarioNum)
        objSlueGrid.CargarReferenciasSoloEan(slueRefView, slueRef, "")
        dt = objFunciones.LlenarDataTable("SELECT * FROM Almacenes")
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            For Each dr In dt.Rows
                lstAlmacenes.Items.Add(dr("strNomAlmacen"))
            Next
        End If
        ' Every warehouse starts checked; the checklist's click handler later shows or hides the
        ' matching band.
        For dCheck As Integer = 0 To lstAlmacenes.ItemCount - 1
            lstAlmacenes.Items.Item(dCheck).CheckState = CheckState.Checked
        Next
        ' With 15 warehouses, for example, nCantAlma becomes 12, and only warehouses 1 to 12 get a
        ' band and therefore data.
        nCantAlma = dt.Rows.Count
        If nCantAlma > 12 Then nCantAlma = 12
    End Sub

    ''' <summary>
    ''' Entry point for callers that open this form for a given reference: it stores the reference,
    ''' dates and quantity, which Activated later uses for the first analysis.
    ''' </summary>
    Public Sub AnalizarDisponibilidadReferencia(sRefe As String, sFechaInicio As Date, sFechaFin As Date, nCanti As Single)
        sRef = sRefe
        dtInicio.EditValue = sFechaInicio
        dtFin.EditValue = sFechaFin
        nCantidad = nCanti
        ' A zero quantity leaves the information label hidden; any other value is announced as
        ' being discounted from availability.
        If nCanti = 0 Then Exit Sub
        lblInfoCantidad.Text = "DESCONTANDO " & nCanti & " DE LA DISPONIBILIDAD"
        lblInfoCantidad.Visible = True
    End Sub

    ''' <summary>
    ''' Binds the grid to this user's rows in DispoMultiAlmacenes_tmp and, on the first call only,
    ''' groups the columns into a fixed date band plus one band per warehouse named Almacen1,
    ''' Almacen2 and so on.
    ''' </summary>
    Public Sub CrearColumnnasDisponibilidadReferencia()
        Dim ds As New DataSet
        Dim sqlGrid As DiseñoGrid = Nothing
        Dim sWhere As String
        Dim sDescri As String
        ' Despite its name, sWhere holds the full SELECT that CrearColumnasGrid uses to load the
        ' data.
        sWhere = "Select * FROM DispoMultiAlmacenes_tmp WHERE nIdUsuario=" & objFunciones.UsuarioNum
        ' Each row of the layout is caption, field name, width and data type: one date column
        ' followed by twelve groups of eleven columns whose field names end in the warehouse
        ' number 1 to 12, matching the numbered columns written by InsertarInfoDispoAlma.
        sqlGrid.sDatosGridView = {
            {"Fecha", "fecFechaDia", "120", "Fecha"},
             {"ALMACEN", "sNombreAlma1", "40", "Texto"},
            {" ", "imgNoDisponibles1", "25", "Object"},
            {"Dispo.", "nCtdDisAlma1", "40", "Entero"},
            {"Stock", "nStockAlma1", "40", "Entero"},
            {"Presupuestadas", "nPresupuestadas1", "40", "Entero"},
            {"Pedidas", "nPedidas1", "40", "Entero"},
            {"Alquiladas", "nAlquiladas1", "40", "Entero"},
            {"Pedidas Proveedores", "nPedidasProv1", "40", "Entero"},
            {"Alquiladas Proveedores", "nAlquiladasProv1", "40", "Entero"},
            {"S.A.T.", "nSat1", "40", "Entero"},
            {"Perdidas", "nPerdidas1", "40", "Entero"},
            {"ALMACEN", "sNombreAlma2", "40", "Texto"},
            {" ", "imgNoDisponibles2", "25", "Object"},
            {"Dispo.", "nCtdDisAlma2", "40", "Entero"},
            {"Stock", "nStockAlma2", "40", "Entero"},
            {"Presupuestadas", "nPresupuestadas2", "40", "Entero"},
            {"Pedidas", "nPedidas2", "40", "Entero"},
            {"Alquiladas", "nAlquiladas2", "40", "Entero"},
            {"Pedidas Proveedores", "nPedidasProv2", "40", "Entero"},
            {"Alquiladas Proveedores", "nAlquiladasProv2", "40", "Entero"},
            {"S.A.T.", "nSat2", "40", "Entero"},
            {"Perdidas", "nPerdidas2", "40", "Entero"},
              {"ALMACEN", "sNombreAlma3", "40", "Texto"},
            {" ", "imgNoDisponibles3", "25", "Object"},
            {"Dispo.", "nCtdDisAlma3", "40", "Entero"},
            {"Stock", "nStockAlma3", "40", "Entero"},
            {"Presupuestadas", "nPresupuestadas3", "40", "Entero"},
            {"Pedidas", "nPedidas3", "40", "Entero"},
            {"Alquiladas", "nAlquiladas3", "40", "Entero"},
            {"Pedidas Proveedores", "nPedidasProv3", "40", "Entero"},
            {"Alquiladas Proveedores", "nAlquiladasProv3", "40", "Entero"},
            {"S.A.T.", "nSat3", "40", "Entero"},
            {"Perdidas", "nPerdidas3", "40", "Entero"},
              {"ALMACEN", "sNombreAlma4", "40", "Texto"},
            {" ", "imgNoDisponibles4", "25", "Object"},
            {"Dispo.", "nCtdDisAlma4", "40", "Entero"},
            {"Stock", "nStockAlma4", "40", "Entero"},
            {"Presupuestadas", "nPresupuestadas4", "40", "Entero"},
            {"Pedidas", "nPedidas4", "40", "Entero"},
            {"Alquiladas", "nAlquiladas4", "40", "Entero"},
            {"Pedidas Proveedores", "nPedidasProv4", "40", "Entero"},
            {"Alquiladas Proveedores", "nAlquiladasProv4", "40", "Entero"},
            {"S.A.T.", "nSat4", "40", "Entero"},
            {"Perdidas", "nPerdidas4", "40", "Entero"},
              {"ALMACEN", "sNombreAlma5", "40", "Texto"},
            {" ", "imgNoDisponibles5", "25", "Object"},
            {"Dispo.", "nCtdDisAlma5", "40", "Entero"},
            {"Stock", "nStockAlma5", "40", "Entero"},
            {"Presupuestadas", "nPresupuestadas5", "40", "Entero"},
            {"Pedidas", "nPedidas5", "40", "Entero"},
            {"Alquiladas", "nAlquiladas5", "40", "Entero"},
            {"Pedidas Proveedores", "nPedidasProv5", "40", "Entero"},
            {"Alquiladas Proveedores", "nAlquiladasProv5", "40", "Entero"},
            {"S.A.T.", "nSat5", "40", "Entero"},
            {"Perdidas", "nPerdidas5", "40", "Entero"},
          {"ALMACEN", "sNombreAlma6", "40", "Texto"},
            {" ", "imgNoDisponibles6", "25", "Object"},
            {"Dispo.", "nCtdDisAlma6", "40", "Entero"},
            {"Stock", "nStockAlma6", "40", "Entero"},
            {"Presupuestadas", "nPresupuestadas6", "40", "Entero"},
            {"Pedidas", "nPedidas6", "40", "Entero"},
            {"Alquiladas", "nAlquiladas6", "40", "Entero"},
            {"Pedidas Proveedores", "nPedidasProv6", "40", "Entero"},
            {"Alquiladas Proveedores", "nAlquiladasProv6", "40", "Entero"},
            {"S.A.T.", "nSat6", "40", "Entero"},
            {"Perdidas", "nPerdidas6", "40", "Entero"},
          {"ALMACEN", "sNombreAlma7", "40", "Texto"},
            {" ", "imgNoDisponibles7", "25", "Object"},
            {"Dispo.", "nCtdDisAlma7", "40", "Entero"},
            {"Stock", "nStockAlma7", "40", "Entero"},
            {"Presupuestadas", "nPresupuestadas7", "40", "Entero"},
            {"Pedidas", "nPedidas7", "40", "Entero"},
            {"Alquiladas", "nAlquiladas7", "40", "Entero"},
            {"Pedidas Proveedores", "nPedidasProv7", "40", "Entero"},
            {"Alquiladas Proveedores", "nAlquiladasProv7", "40", "Entero"},
            {"S.A.T.", "nSat7", "40", "Entero"},
            {"Perdidas", "nPerdidas7", "40", "Entero"},
          {"ALMACEN", "sNombreAlma8", "40", "Texto"},
            {" ", "imgNoDisponibles8", "25", "Object"},
            {"Dispo.", "nCtdDisAlma8", "40", "Entero"},
            {"Stock", "nStockAlma8", "40", "Entero"},
            {"Presupuestadas", "nPresupuestadas8", "40", "Entero"},
            {"Pedidas", "nPedidas8", "40", "Entero"},
            {"Alquiladas", "nAlquiladas8", "40", "Entero"},
            {"Pedidas Proveedores", "nPedidasProv8", "40", "Entero"},
            {"Alquiladas Proveedores", "nAlquiladasProv8", "40", "Entero"},
            {"S.A.T.", "nSat8", "40", "Entero"},
            {"Perdidas", "nPerdidas8", "40", "Entero"},
          {"ALMACEN", "sNombreAlma9", "40", "Texto"},
            {" ", "imgNoDisponibles9", "25", "Object"},
            {"Dispo.", "nCtdDisAlma9", "40", "Entero"},
            {"Stock", "nStockAlma9", "40", "Entero"},
            {"Presupuestadas", "nPresupuestadas9", "40", "Entero"},
            {"Pedidas", "nPedidas9", "40", "Entero"},
            {"Alquiladas", "nAlquiladas9", "40", "Entero"},
            {"Pedidas Proveedores", "nPedidasProv9", "40", "Entero"},
            {"Alquiladas Proveedores", "nAlquiladasProv9", "40", "Entero"},
            {"S.A.T.", "nSat9", "40", "Entero"},
            {"Perdidas", "nPerdidas9", "40", "Entero"},
          {"ALMACEN", "sNombreAlma10", "40", "Texto"},
            {" ", "imgNoDisponibles10", "25", "Object"},
            {"Dispo.", "nCtdDisAlma10", "40", "Entero"},
            {"Stock", "nStockAlma10", "40", "Entero"},
            {"Presupuestadas", "nPresupuestadas10", "40", "Entero"},
            {"Pedidas", "nPedidas10", "40", "Entero"},
            {"Alquiladas", "nAlquiladas10", "40", "Entero"},
            {"Pedidas Proveedores", "nPedidasProv10", "40", "Entero"},
            {"Alquiladas Proveedores", "nAlquiladasProv10", "40", "Entero"},
            {"S.A.T.", "nSat10", "40", "Entero"},
            {"Perdidas", "nPerdidas10", "40", "Entero"},
          {"ALMACEN", "sNombreAlma11", "40", "Texto"},
            {" ", "imgNoDisponibles11", "25", "Object"},
            {"Dispo.", "nCtdDisAlma11", "40", "Entero"},
            {"Stock", "nStockAlma11", "40", "Entero"},
            {"Presupuestadas", "nPresupuestadas11", "40", "Entero"},
            {"Pedidas", "nPedidas11", "40", "Entero"},
            {"Alquiladas", "nAlquiladas11", "40", "Entero"},
            {"Pedidas Proveedores", "nPedidasProv11", "40", "Entero"},
            {"Alquiladas Proveedores", "nAlquiladasProv11", "40", "Entero"},
            {"S.A.T.", "nSat11", "40", "Entero"},
            {"Perdidas", "nPerdidas11", "40", "Entero"},
          {"ALMACEN", "sNombreAlma12", "40", "Texto"},
            {" ", "imgNoDisponibles12", "25", "Object"},
            {"Dispo.", "nCtdDisAlma12", "40", "Entero"},
            {"Stock", "nStockAlma12", "40", "Entero"},
            {"Presupuestadas", "nPresupuestadas12", "40", "Entero"},
            {"Pedidas", "nPedidas12", "40", "Entero"},
            {"Alquiladas", "nAlquiladas12", "40", "Entero"},
            {"Pedidas Proveedores", "nPedidasProv12", "40", "Entero"},
            {"Alquiladas Proveedores", "nAlquiladasProv12", "40", "Entero"},
            {"S.A.T.", "nSat12", "40", "Entero"},
            {"Perdidas", "nPerdidas12", "40", "Entero"}
    }
        ' The article description is joined to the reference to form the grid's caption text.
        sDescri = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto, "")

        ' CrearColumnasGrid receives the column layout, captions, table name and query, and its
        ' result becomes the grid's data source; bPrimeraVez is passed through so it can tell a
        ' first build from a refresh.
        grdDisponibilidad.DataSource = objDesignerGridBand.CrearColumnasGrid(grdDisponibilidad, grdDisponibilidadView, "DISPONIBILIDAD DE LA REFERENCIA", sqlGrid.sDatosGridView, sRef & " - " & sDescri, "DispoMultiAlmacenes_tmp", sWhere, False, bPrimeraVez, False, False, False, Nothing)
        grdDisponibilidadView.OptionsView.ShowViewCaption = False
        grdDisponibilidadView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        ' With the horizontal scrollbar hidden and the date band fixed on the left, BestFitColumns
        ' sizes the columns before the date column is reset to 120.
        grdDisponibilidadView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        grdDisponibilidadView.BestFitColumns()
        grdDisponibilidadView.Columns("fecFechaDia").Width = 120
        ' Bands are built only once; later calls reuse them, so AnalizarDisponibilidad can find
        ' them by name and set their captions.
        If Not bPrimeraVez Then
            ' Clearing the bands created by CrearColumnasGrid lets this code place the columns
            ' into its own bands.
            grdDisponibilidadView.Bands.Clear()

            grdDisponibilidadView.OptionsView.ShowBands = True
            Dim bandPedidos As New GridBand
            ' The band name "Día" is what the next lookup by name uses to pin the date band to the
            ' left.
            bandPedidos = New GridBand With {.Name = "Día"}
            bandPedidos.Columns.Add(grdDisponibilidadView.Columns("fecFechaDia"))
            bandPedidos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            bandPedidos.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
            bandPedidos.AppearanceHeader.Options.UseTextOptions = True
            grdDisponibilidadView.Bands.Add(bandPedidos)
            grdDisponibilidadView.Bands("Día").Fixed = DevExpress.XtraGrid.Columns.FixedStyle.Left

            ' One band per warehouse slot; the band name Almacen plus the slot number must match
            ' the numCdAlmacen values that AnalizarDisponibilidad looks up.
            Dim unboundBands(nCantAlma) As GridBand
            For d As Integer = 0 To nCantAlma - 1
                unboundBands(d) = New GridBand With {.Name = "Almacen" & (d + 1)}
                ' Ten of the eleven columns of each group are placed in the band; the sNombreAlma
                ' column is left out, and the warehouse name is shown as the band caption instead.
                unboundBands(d).Columns.Add(grdDisponibilidadView.Columns("imgNoDisponibles" & (d + 1)))
                unboundBands(d).Columns.Add(grdDisponibilidadView.Columns("nCtdDisAlma" & (d + 1)))
                unboundBands(d).Columns.Add(grdDisponibilidadView.Columns("nStockAlma" & (d + 1)))
                unboundBands(d).Columns.Add(grdDisponibilidadView.Columns("nPresupuestadas" & (d + 1)))
                unboundBands(d).Columns.Add(grdDisponibilidadView.Columns("nPedidas" & (d + 1)))
                unboundBands(d).Columns.Add(grdDisponibilidadView.Columns("nAlquiladas" & (d + 1)))
                unboundBands(d).Columns.Add(grdDisponibilidadView.Columns("nPedidasProv" & (d + 1)))
                unboundBands(d).Columns.Add(grdDisponibilidadView.Columns("nAlquiladasProv" & (d + 1)))
                unboundBands(d).Columns.Add(grdDisponibilidadView.Columns("nSat" & (d + 1)))
                unboundBands(d).Columns.Add(grdDisponibilidadView.Columns("nPerdidas" & (d + 1)))
                unboundBands(d).AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                unboundBands(d).AppearanceHeader.Options.UseTextOptions = True
                grdDisponibilidadView.Bands.Add(unboundBands(d))
            Next
        End If
        grdDisponibilidadView.OptionsView.ShowViewCaption = True

        ' Runs after BestFitColumns so the 20-pixel width of the status icon columns is not
        ' overwritten.
        For d As Integer = 1 To nCantAlma
            grdDisponibilidadView.Columns("imgNoDisponibles" & d).Width = 20
        Next
        ' With no rows the grid and the document panel are hidden, so an empty result shows
        ' nothing rather than an empty grid.
        If grdDisponibilidadView.RowCount > 0 Then
            grdDisponibilidad.Visible = True
        Else
            grdDisponibilidad.Visible = False
            CtlDispoInfoDocus1.Visible = False
        End If
        ' From here on, date edits are validated and later calls skip band creation.
        bPrimeraVez = True
    End Sub

    ''' <summary>
    ''' Supplies the value of each unbound imgNoDisponibles column: it finds the slot number d whose
    ''' field name matches and reads that slot's availability from the same source row.
    ''' </summary>
    Private Sub grdDisponibilidadView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles grdDisponibilidadView.CustomUnboundColumnData
        Dim view As GridView = TryCast(sender, GridView)
        If e.IsGetData Then
            Try
                For d As Integer = 1 To nCantAlma
                    If e.Column.FieldName = "imgNoDisponibles" & d Then
                        ' A negative availability yields the "not available" icon converted to GIF
                        ' bytes; zero or positive yields the completed image itself. For example,
                        ' availability -2 shows the warning icon and 0 shows the completed one.
                        If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("nCtdDisAlma" & d))) < 0 Then
                            Dim imNoCumple As Image = imgNoDisponibles
                            e.Value = DevExpress.XtraEditors.Controls.ByteImageConverter.ToByteArray(imNoCumple, System.Drawing.Imaging.ImageFormat.Gif)
                        End If
                        If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("nCtdDisAlma" & d))) >= 0 Then
                            e.Value = imgCompletado
                        End If
                    End If
                Next
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Colours cells: the date cell by the availability of the whole row, the availability and
    ''' stock cells of each warehouse by their own value, and every numeric cell by zero or negative
    ''' value.
    ''' </summary>
    Private Sub grdDisponibilidadView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdDisponibilidadView.RowCellStyle
        Dim view As GridView = TryCast(sender, GridView)
        If e.Column.FieldName = "fecFechaDia" Then
            ' The date cell turns lime green only when all twelve availability columns are at
            ' least zero; otherwise it is red with white text.
            If view.GetRowCellValue(e.RowHandle, "nCtdDisAlma1") >= 0 And view.GetRowCellValue(e.RowHandle, "nCtdDisAlma2") >= 0 And view.GetRowCellValue(e.RowHandle, "nCtdDisAlma3") >= 0 And view.GetRowCellValue(e.RowHandle, "nCtdDisAlma4") >= 0 And view.GetRowCellValue(e.RowHandle, "nCtdDisAlma5") >= 0 And view.GetRowCellValue(e.RowHandle, "nCtdDisAlma6") >= 0 And view.GetRowCellValue(e.RowHandle, "nCtdDisAlma7") >= 0 And view.GetRowCellValue(e.RowHandle, "nCtdDisAlma8") >= 0 And view.GetRowCellValue(e.RowHandle, "nCtdDisAlma9") >= 0 And view.GetRowCellValue(e.RowHandle, "nCtdDisAlma10") >= 0 And view.GetRowCellValue(e.RowHandle, "nCtdDisAlma11") >= 0 And view.GetRowCellValue(e.RowHandle, "nCtdDisAlma12") >= 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.Black
            Else
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If

        ' Availability of zero or less paints red and positive paints lime green, both with white
        ' text; the loop runs over the checklist's item count to find the slot number of the
        ' column.
        For d As Integer = 1 To lstAlmacenes.ItemCount

            If e.Column.FieldName = "nCtdDisAlma" & d Then
                If view.GetRowCellValue(e.RowHandle, "nCtdDisAlma" & d) <= 0 Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Next
        ' Stock cells follow the same rule as availability: zero or less red, positive lime green.
        For d As Integer = 1 To lstAlmacenes.ItemCount
            If e.Column.FieldName = "nStockAlma" & d Then
                If view.GetRowCellValue(e.RowHandle, "nStockAlma" & d) <= 0 Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = Color.LimeGreen
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        Next

        ' Runs after the colouring above, so it can override it for numeric columns of any kind.
        Select Case e.Column.ColumnType
            Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32"), Type.GetType("System.Double")
                If e.Column.ColumnType <> Type.GetType("System.String") AndAlso (Not IsDBNull(e.CellValue)) Then
                    ' A zero value is hidden by drawing its text in the cell's background colour.
                    If e.CellValue = 0 Then
                        e.Appearance.ForeColor = e.Appearance.BackColor
                    End If
                    If e.CellValue < 0 Then
                        ' Under the "Sharpness" skin palette the background is also forced to
                        ' white so the red text of a negative number stays readable.
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.BackColor = Color.White
                            e.Appearance.ForeColor = Color.Red
                        Else
                            e.Appearance.ForeColor = Color.Red
                        End If
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds this user's rows in DispoMultiAlmacenes_tmp for one reference and date range,
    ''' warehouse by warehouse and day by day, then rebinds the grid through
    ''' CrearColumnnasDisponibilidadReferencia; the form is hidden and a waiting form shown while it
    ''' works.
    ''' </summary>
    Private Function AnalizarDisponibilidad(sRef As String, sFechaInicio As Date, sFechaFin As Date, nCanti As Single) As Boolean
        Dim dtDatos As DataTable
        Dim drDatos As DataRow
        Dim nAcumulados As Single
        Dim nDisponibles As Single
        Dim nReparaciones As Single
        Dim nAgendaPend As Single
        Dim sFechaDia As Date
        Dim sWhere As String
        AbrirFrmEspere()
        Me.Visible = False
        ' All previous rows of this user are removed first, because InsertarInfoDispoAlma only
        ' updates rows it finds by date and would otherwise mix old and new results.
        objFunciones.ExecuteSql("DELETE FROM DispoMultiAlmacenes_tmp WHERE nIdUsuario=" & objFunciones.UsuarioNum)
        ' Warehouses are processed in name order; each one only adds or updates its own numbered
        ' columns, so the order does not change the stored values.
        sWhere = "Select * FROM Almacenes ORDER BY strNomAlmacen"
        Dim dtAlma As DataTable = objFunciones.LlenarDataTable(sWhere)
        Dim drAlma As DataRow
        If dtAlma.Rows.Count > 0 Then
            drAlma = dtAlma.Rows(0)
            For Each drAlma In dtAlma.Rows

                Dim dAlma As Integer = drAlma("numCdAlmacen")
                ' A warehouse whose code has no band, for example code 13 when twelve slots exist,
                ' is skipped entirely and gets no data.
                If grdDisponibilidadView.Bands("Almacen" & dAlma) Is Nothing Then Continue For
                grdDisponibilidadView.Bands("Almacen" & dAlma).Caption = drAlma("strNomAlmacen")
                nIdAlmacen = dAlma
                ' Missing dates or an empty reference hide the grid and stop the analysis with
                ' False.
                If Not IsDate(sFechaInicio) Or Not IsDate(sFechaFin) Or sRef = "" Then
                    grdDisponibilidad.Visible = False
                    Return False
                End If
                ' The date editors take the passed dates only when empty; after that the editor
                ' values override the arguments for every remaining warehouse.
                If Not IsDate(dtInicio.EditValue) Then dtInicio.EditValue = sFechaInicio
                If Not IsDate(dtFin.EditValue) Then dtFin.EditValue = sFechaFin
                sFechaInicio = dtInicio.EditValue
                sFechaFin = dtFin.EditValue
                sFechaDia = sFechaInicio
                ' The range is walked one day at a time including both ends, so a three-day range
                ' costs three queries per warehouse.
                Do While sFechaDia <= sFechaFin
                    ' Sums the budgeted, ordered, rented, supplier-ordered and supplier-rented
                    ' counters of ControlDisponibles for this single day, reference and warehouse;
                    ' the same date is used as both lower and upper bound.
                    sWhere = "Select fecFecha, nIdAlmacen, SUM(numPresupuestadas) As nPre, SUM(numPedidas) As nPed, SUM(numAlquiladas) As nAlq, SUM(numPedidasProve) As nPedProv, SUM(numAlquiladasProve) As nAlqProv FROM ControlDisponibles WHERE fecFecha >='" & Format(sFechaDia, "dd/MM/yyyy") & "' AND fecFecha<='" & Format(sFechaDia, "dd/MM/yyyy") & "' AND strReferencia='" & Replace(sRef, "'", "''") & "' AND nIdAlmacen=" & dAlma & " GROUP BY nIdAlmacen, fecFecha ORDER BY fecFecha "
                    dtDatos = objFunciones.LlenarDataTable(sWhere)
                    If dtDatos.Rows.Count > 0 Then
                        drDatos = dtDatos.Rows(0)
                        ' Stock, repairs and pending agenda come from the per-warehouse table
                        ' whose name is Almacen plus the warehouse code, keyed by IdArticulo equal
                        ' to the reference.
                        nAcumulados = objFunciones.Vinculo("Almacen" & drDatos("nIdAlmacen"), "numStock", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numero, "")
                        nReparaciones = objFunciones.Vinculo("Almacen" & drDatos("nIdAlmacen"), "nReparaciones", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numero, "")
                        nAgendaPend = objFunciones.Vinculo("Almacen" & drDatos("nIdAlmacen"), "nAgendaPend", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numero, "")
                        If Not bNoCalcuPresuDispoActual Then
                            ' Example: stock 10, repairs 1, agenda 2, budgeted 3, ordered 1,
                            ' rented 2, quantity 0, supplier-ordered 1, supplier-rented 0 gives
                            ' 10-1-2-3-1-2-0+1+0 = 2; with the configuration flag set, budgeted is
                            ' not subtracted and the result is 5.
                            nDisponibles = nAcumulados - nReparaciones - nAgendaPend - drDatos("nPre") - drDatos("nPed") - drDatos("nAlq") - nCanti + drDatos("nPedProv") + drDatos("nAlqProv")
                        Else
                            nDisponibles = nAcumulados - nReparaciones - nAgendaPend - drDatos("nPed") - drDatos("nAlq") - nCanti + drDatos("nPedProv") + drDatos("nAlqProv")
                        End If
                        If nDisponibles >= 0 Then
                            ' Repairs and pending agenda are passed in the nSat and nPerdidas
                            ' positions, so those grid columns show them.
                            InsertarInfoDispoAlma(drDatos("fecFecha"), sRef, nAcumulados, nDisponibles, drDatos("nIdAlmacen"), drAlma("strNomAlmacen"), nReparaciones, nAgendaPend, drDatos("nPre"), drDatos("nPed"), drDatos("nAlq"), drDatos("nPedProv"), drDatos("nAlqProv"))
                        Else
                            InsertarInfoDispoAlma(drDatos("fecFecha"), sRef, nAcumulados, nDisponibles, drDatos("nIdAlmacen"), drAlma("strNomAlmacen"), nReparaciones, nAgendaPend, drDatos("nPre"), drDatos("nPed"), drDatos("nAlq"), drDatos("nPedProv"), drDatos("nAlqProv"))
                        End If
                    Else
                        ' With no movements on that day, availability is stock minus repairs minus
                        ' pending agenda minus the requested quantity, and every movement counter
                        ' is stored as zero.
                        nAcumulados = objFunciones.Vinculo("Almacen" & dAlma, "numStock", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numero, "")
                        nReparaciones = objFunciones.Vinculo("Almacen" & dAlma, "nReparaciones", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numero, "")
                        nAgendaPend = objFunciones.Vinculo("Almacen" & dAlma, "nAgendaPend", "IdArticulo", sRef, NumTipoDato.Texto, NumTipoDato.Numero, "")
                        nDisponibles = nAcumulados - nReparaciones - nAgendaPend - nCanti
                        InsertarInfoDispoAlma(sFechaDia, sRef, nAcumulados, nDisponibles, dAlma, drAlma("strNomAlmacen"), nReparaciones, nAgendaPend, 0, 0, 0, 0, 0)
                    End If
                    ' The loop uses the day from the loop counter, while rows with movements store
                    ' the date returned by the query.
                    sFechaDia = sFechaDia.AddDays(1)
                Loop
            Next
        End If
        CrearColumnnasDisponibilidadReferencia()
        CerrarFrmEspere()
        Me.Visible = True
    End Function

    ''' <summary>
    ''' Stores one warehouse's figures for one day: the first warehouse processed for a date inserts
    ''' the row for this user, and every later warehouse updates its own numbered columns in that
    ''' same row.
    ''' </summary>
    Private Sub InsertarInfoDispoAlma(sFechaDia As Date, sRef As String, nStock As Single, nDisponibles As Single, nAlma As Integer, sNombreAlma As String, nSat As Single, nPerdidas As Single, nPresupuestadas As Single, nPedidas As Single, nAlquiladas As Single, nPedidasProv As Single, nAlquiladasProv As Single)
        Dim nId As Long
        Dim sValue As String
        Dim sCampo As String
        ' The row is found by its day formatted as dd/MM/yyyy together with the user number, so
        ' each user holds at most one row per date.
        Dim sWhere As String = "SELECT fecFechaDia FROM  DispoMultiAlmacenes_tmp WHERE fecFechaDia='" & Format(sFechaDia, "dd/MM/yyyy") & "' AND nIdUsuario = " & objFunciones.UsuarioNum
        Dim dt As DataTable = objFunciones.LlenarDataTable(sWhere)
        If dt.Rows.Count > 0 Then
            ' Str writes numbers with a period as the decimal separator whatever the regional
            ' settings, which keeps the decimal values readable in the SQL text.
            sWhere = "UPDATE DispoMultiAlmacenes_tmp SET nCdAlma" & nAlma & "=" & nAlma & ", sNombreAlma" & nAlma & "='" & Replace(sNombreAlma, "'", "''") & "', nStockAlma" & nAlma & "=" & Str(nStock) & ", nCtdDisAlma" & nAlma & "=" & Str(nDisponibles) & " ,nSat" & nAlma & "=" & Str(nSat) & ",nPerdidas" & nAlma & "=" & Str(nPerdidas) & ",nPresupuestadas" & nAlma & "=" & Str(nPresupuestadas) & ",nPedidas" & nAlma & "=" & Str(nPedidas) & ",nAlquiladas" & nAlma & "=" & Str(nAlquiladas) & ",nPedidasProv" & nAlma & "=" & Str(nPedidasProv) & ",nAlquiladasProv" & nAlma & "=" & Str(nAlquiladasProv) & " WHERE fecFechaDia='" & Format(sFechaDia, "dd/MM/yyyy") & "' AND nIdUsuario=" & objFunciones.UsuarioNum
            objFunciones.ExecuteSql(sWhere)
        Else
            ' Contador gives the id for the new row; the columns of other warehouse slots are not
            ' written and keep the table's defaults until those warehouses update them.
            nId = objFunciones.Contador("DispoMultiAlmacenes_tmp", "A")
            sCampo = "nid"
            sValue = nId
            sCampo = sCampo & ",fecFechaDia"
            sValue = sValue & ",'" & Format(sFechaDia, "dd/MM/yyyy") & "'"
            sCampo = sCampo & ",strRef"
            sValue = sValue & ",'" & Replace(sRef, "'", "''") & "'"
            sCampo = sCampo & ",sNombreAlma" & nAlma
            sValue = sValue & ",'" & Replace(sNombreAlma, "'", "''") & "'"
            sCampo = sCampo & ",nCdAlma" & nAlma
            sValue = sValue & "," & nAlma
            sCampo = sCampo & ",nStockAlma" & nAlma
            sValue = sValue & "," & Str(nStock)
            sCampo = sCampo & ",nCtdDisAlma" & nAlma
            sValue = sValue & "," & Str(nDisponibles)
            sCampo = sCampo & ",nSat" & nAlma
            sValue = sValue & "," & Str(nSat)
            sCampo = sCampo & ",nPerdidas" & nAlma
            sValue = sValue & "," & Str(nPerdidas)
            sCampo = sCampo & ",nPresupuestadas" & nAlma
            sValue = sValue & "," & Str(nPresupuestadas)
            sCampo = sCampo & ",nPedidas" & nAlma
            sValue = sValue & "," & Str(nPedidas)
            sCampo = sCampo & ",nAlquiladas" & nAlma
            sValue = sValue & "," & Str(nAlquiladas)
            sCampo = sCampo & ",nPedidasProv" & nAlma
            sValue = sValue & "," & Str(nPedidasProv)
            sCampo = sCampo & ",nAlquiladasProv" & nAlma
            sValue = sValue & "," & Str(nAlquiladasProv)
            sCampo = sCampo & ",nIdUsuario"
            sValue = sValue & "," & objFunciones.UsuarioNum
            objFunciones.ExecuteSql("INSERT INTO DispoMultiAlmacenes_tmp(" & sCampo & ") VALUES (" & sValue & ")")
        End If
    End Sub

    ''' <summary>
    ''' Warns when the start date is moved past the end date; it stays silent until the first grid
    ''' build so that setting the initial values raises no message.
    ''' </summary>
    Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged
        If Not bPrimeraVez Then Exit Sub
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then Exit Sub
        If dtFin.EditValue < dtInicio.EditValue Then
            objMsgBoxVoz.Show("La Fecha Fin NO Puede ser Menor que la Fecha de Inicio", False, False, False, "", "")
            dtInicio.ShowPopup()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same check from the end date's side, reopening the start date picker.
    ''' </summary>
    Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged
        If Not bPrimeraVez Then Exit Sub
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then Exit Sub
        If dtInicio.EditValue > dtFin.EditValue Then
            objMsgBoxVoz.Show("La Fecha de Inicio NO Puede ser Mayor que la Fecha Fin", False, False, False, "", "")
            dtInicio.ShowPopup()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' FaltanDatos returns True only when dates and reference are valid, so the analysis runs only
    ''' then, with quantity 0 and the supplier column groups hidden.
    ''' </summary>
    Private Sub cmdFiltrar_Click(sender As Object, e As EventArgs) Handles cmdFiltrar.Click
        Dim bAnaliza As Boolean
        bAnaliza = FaltanDatos()
        If Not bAnaliza Then Exit Sub
        chkPediP.Checked = False
        chkAlquiP.Checked = False
        lblInfoCantidad.Visible = False
        AnalizarDisponibilidad(sRef, dtInicio.EditValue, dtFin.EditValue, 0)
        grdDisponibilidad.Focus()
    End Sub

    ''' <summary>
    ''' Returns True when both dates are set, the start is not after the end and a reference is
    ''' chosen; on the first failure it shows a message, opens the matching picker and returns
    ''' False.
    ''' </summary>
    Private Function FaltanDatos() As Boolean
        If Not IsDate(dtInicio.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha de Inicio", False, False, False, "", "")
            dtInicio.ShowPopup()
            Return False
        End If
        If Not IsDate(dtFin.EditValue) Then
            objMsgBoxVoz.Show("Seleccione una Fecha Fin", False, False, False, "", "")
            dtFin.ShowPopup()
            Return False
        End If
        If dtInicio.EditValue > dtFin.EditValue Then
            objMsgBoxVoz.Show("La Fecha de Inicio NO Puede ser Mayor que la Fecha Fin", False, False, False, "", "")
            dtInicio.ShowPopup()
            Return False
        End If
        If dtFin.EditValue < dtInicio.EditValue Then
            objMsgBoxVoz.Show("La Fecha Fin NO Puede ser Menor que la Fecha de Inicio", False, False, False, "", "")
            dtInicio.ShowPopup()
            Return False
        End If
        If sRef = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia", False, False, False, "", "")
            slueRef.ShowPopup()
            Return False
        End If
        Return True
    End Function

    Private Sub frmDisponibilidadMultiAlmacen_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub

    Private Sub grdDisponibilidadView_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grdDisponibilidadView.FocusedRowChanged

    End Sub

    ''' <summary>
    ''' Clicking a row loads the documents for that row's date and the current reference into the
    ''' document panel; clicks on rows without a valid date are ignored.
    ''' </summary>
    Private Sub grdDisponibilidadView_RowClick(sender As Object, e As RowClickEventArgs) Handles grdDisponibilidadView.RowClick
        If Not IsDate(grdDisponibilidadView.GetFocusedRowCellValue("fecFechaDia")) Then Exit Sub
        CtlDispoInfoDocus1.Visible = False
        CtlDispoInfoDocus1.sRef = sRef
        CtlDispoInfoDocus1.fDia = grdDisponibilidadView.GetFocusedRowCellValue("fecFechaDia")
        CtlDispoInfoDocus1.CargarDocumentos()
    End Sub

    ''' <summary>
    ''' Each checkbox shows or hides one kind of column in all twelve warehouse groups at once.
    ''' </summary>
    Private Sub chkStock_CheckedChanged(sender As Object, e As EventArgs) Handles chkStock.CheckedChanged
        For d As Integer = 1 To 12
            grdDisponibilidadView.Columns("nStockAlma" & d).Visible = chkStock.Checked
        Next
    End Sub

    Private Sub chkSat_CheckedChanged(sender As Object, e As EventArgs) Handles chkSat.CheckedChanged
        For d As Integer = 1 To 12
            grdDisponibilidadView.Columns("nSat" & d).Visible = chkSat.Checked
        Next
    End Sub

    Private Sub chkPerdidas_CheckedChanged(sender As Object, e As EventArgs) Handles chkPerdidas.CheckedChanged
        For d As Integer = 1 To 12
            grdDisponibilidadView.Columns("nPerdidas" & d).Visible = chkPerdidas.Checked
        Next
    End Sub

    Private Sub chkPresu_CheckedChanged(sender As Object, e As EventArgs) Handles chkPresu.CheckedChanged
        For d As Integer = 1 To 12
            grdDisponibilidadView.Columns("nPresupuestadas" & d).Visible = chkPresu.Checked
        Next
    End Sub

    Private Sub chkPedidas_CheckedChanged(sender As Object, e As EventArgs) Handles chkPedidas.CheckedChanged
        For d As Integer = 1 To 12
            grdDisponibilidadView.Columns("nPedidas" & d).Visible = chkPedidas.Checked
        Next
    End Sub

    Private Sub chkAlqui_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlqui.CheckedChanged
        For d As Integer = 1 To 12
            grdDisponibilidadView.Columns("nAlquiladas" & d).Visible = chkAlqui.Checked
        Next
    End Sub

    ''' <summary>
    ''' The filter button unticks this box and the next one, so the supplier columns are hidden
    ''' after each filtered run.
    ''' </summary>
    Private Sub chkPediP_CheckedChanged(sender As Object, e As EventArgs) Handles chkPediP.CheckedChanged
        For d As Integer = 1 To 12
            grdDisponibilidadView.Columns("nPedidasProv" & d).Visible = chkPediP.Checked
        Next
    End Sub

    Private Sub chkAlquiP_CheckedChanged(sender As Object, e As EventArgs) Handles chkAlquiP.CheckedChanged
        For d As Integer = 1 To 12
            grdDisponibilidadView.Columns("nAlquiladasProv" & d).Visible = chkAlquiP.Checked
        Next
    End Sub

    ''' <summary>
    ''' On the first activation only, it builds the grid, defaults empty dates to now, and either
    ''' opens the reference picker or loads image and description and runs the analysis with the
    ''' quantity given by the caller.
    ''' </summary>
    Private Sub frmDisponibilidadMultiAlmacen_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Not bPrimeraVez Then
            slueRef.EditValue = sRef
            CrearColumnnasDisponibilidadReferencia()
            If Not IsDate(dtInicio.EditValue) Then dtInicio.EditValue = Now
            If Not IsDate(dtFin.EditValue) Then dtFin.EditValue = Now
            If sRef = "" Then
                slueRef.ShowPopup()
            Else
                picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Imagen, "")
                picImage.Visible = True
                lblDescri.Text = objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Texto, "")
                AnalizarDisponibilidad(sRef, dtInicio.EditValue, dtFin.EditValue, nCantidad)
            End If
        End If
        Me.Focus()
    End Sub

    ''' <summary>
    ''' When the picker closes, the focused row's reference becomes current and, if every check
    ''' passes, its image and description are shown and availability is recalculated with quantity
    ''' 0.
    ''' </summary>
    Private Sub slueRef_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueRef.Closed
        Dim bAnaliza As Boolean
        CtlDispoInfoDocus1.Visible = False
        sRef = slueRefView.GetFocusedRowCellValue("strReferencia")
        bAnaliza = FaltanDatos()
        If Not bAnaliza Then Exit Sub
        picImage.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", sRef, NumTipoDato.Texto, NumTipoDato.Imagen, "")
        picImage.Visible = True
        lblDescri.Text = objFunciones.QuitarNulo(slueRefView.GetFocusedRowCellValue("strDescripcion"))
        slueRef.EditValue = sRef
        AnalizarDisponibilidad(sRef, dtInicio.EditValue, dtFin.EditValue, 0)
        slueRef.Refresh()
    End Sub

    Private Sub frmDisponibilidadMultiAlmacen_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Toggles the visibility of the band whose caption equals the clicked warehouse name; the
    ''' captions come from AnalizarDisponibilidad, so only warehouses with data can match.
    ''' </summary>
    Private Sub lstAlmacenes_Click(sender As Object, e As EventArgs) Handles lstAlmacenes.Click
        For dNum As Integer = 0 To nCantAlma
            If grdDisponibilidadView.Bands(dNum).Caption = lstAlmacenes.Text Then
                If grdDisponibilidadView.Bands(dNum).Visible = False Then
                    grdDisponibilidadView.Bands(dNum).Visible = True
                Else
                    grdDisponibilidadView.Bands(dNum).Visible = False
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' After the default drawing of each date cell, the insert icon is painted one pixel inside its
    ''' top-left corner; the new item row is left alone.
    ''' </summary>
    Private Sub grdDisponibilidadView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdDisponibilidadView.CustomDrawCell
        If e.RowHandle <> DevExpress.XtraGrid.GridControl.NewItemRowHandle Then
            If e.Column.FieldName = "fecFechaDia" Then
                e.DefaultDraw()
                e.Cache.DrawImage(imgInsertar, e.Bounds.X + 1, e.Bounds.Y + 1)
            End If
        End If
    End Sub
End Class
