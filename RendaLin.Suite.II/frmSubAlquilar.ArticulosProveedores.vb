' Lets the user assign suppliers to the lines of the current customer order that cannot be met
' from stock, then creates purchase orders from the selected lines. CrearColumnnas must run before
' CargarGrid. It builds the master table of missing articles and the detail table of availability,
' and links them through strReferencia in one DataSet. Pressing a supplier tile remembers its code
' in nCdProve. Dropping onto an article row or pressing Delete writes ConPedClientes.nCdProveTmp
' and reloads the grid. cmdCrearPedidos groups the selected rows by that supplier code and calls
' CrearCabecera once per supplier before adding each line.
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.DragDrop
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Tile

Partial Public Class frmSubAlquilar
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Holds dtRef and dtDispo together so the "Dispo" relation can show availability rows under
    ''' each article row.
    ''' </summary>
    Dim ds As New DataSet
    ''' <summary>
    ''' Detail table of the master-detail grid; its column layout is built in CrearColumnnas and it
    ''' is cleared on every reload.
    ''' </summary>
    Dim dtDispo As New DataTable
    ''' <summary>
    ''' Master table; LLenarRejillaArticulos fills and returns this same instance, so it stays
    ''' inside ds and keeps its relation.
    ''' </summary>
    Dim dtRef As New DataTable
    Dim nIdAlmacen As Integer = 1

    ''' <summary>
    ''' CrearCabecera reads its EditValue as the delivery date (fecFechaEntrega) of each new
    ''' purchase order.
    ''' </summary>
    Public WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The call order matters: CrearColumnnas creates the tables and the relation that CargarGrid
    ''' clears and refills. The second clsEventosGRIDVIEW assignment replaces the field's reference
    ''' to the first instance.
    ''' </summary>
    Private Sub frmSubAlquilar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        bNoCalcuPresuDispoActual = objFunciones.Vinculo("ConfiguracionGeneral", "bNoCalcuPresuDispoActual", "Id", 1, Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Booleano, "")
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdArticulosView, False)
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(grdDisponibilidadView, False)

        objBuscarGrid.InicializaControlBuscar(grdFaltas, grdArticulosView, Me.Name, ctlBuscar, False)
        CargarProveedores()
        CrearColumnnas()
        CargarGrid()
    End Sub
    ''' <summary>
    ''' Each layout row is {caption, field name, width, type}. CrearColumnasGridView returns a
    ''' DataTable whose columns follow that order. PEDIR has no source in the query and is computed
    ''' later in LLenarRejillaArticulos.
    ''' </summary>
    Private Sub CrearColumnnas()
        Dim dgColumnasDetalle As New Funciones.DiseñoGrid

        Dim sSQL As String = "SELECT DISTINCT ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.nIdLinPedido, ConPedClientes.nCdProveTmp, ControlDisponibles.numPedidas, ControlDisponibles.nIdAlmacen " &
                                                                     " FROM ControlDisponibles INNER JOIN Almacen1 ON ControlDisponibles.strReferencia = Almacen1.IdArticulo INNER JOIN ConPedClientes ON ControlDisponibles.nIdLinPedido = ConPedClientes.nIdConPedCliente " &
                                                                     "WHERE ControlDisponibles.sDispo = 'NO' AND ControlDisponibles.numPedidas > 0 AND ControlDisponibles.strNumPedido='" & Replace(strNumPedido, "'", "''") & "' ORDER BY ControlDisponibles.strDescripcion "

        ' LLenarRejillaArticulos adds rows positionally, so this column order must match its
        ' Rows.Add argument order.
        dgColumnasDetalle.sDatosGridView = {{"Inicio", "fecFechaInicio", "100", "Fecha"},
                                            {"Fin", "fecFechaFin", "100", "Fecha"},
                                            {"Referencia", "strReferencia", "100", "Texto"},
                                            {"Descripción", "strDescripcion", "300", "Memo"},
                                            {"nIdLinPedido", "nIdLinPedido", "90", "Entero"},
                                            {"Proveedor", "nCdProveTmp", "250", "Entero"},
                                            {"Pedidas", "numPedidas", "90", "Entero"},
                                            {"PEDIR", "PEDIR", "90", "Entero"},
                                            {"Almacen", "nIdAlmacen", "150", "Entero"}}

        dtRef = objDesignerGridBand.CrearColumnasGridView(grdFaltas, grdArticulosView, dgColumnasDetalle.sDatosGridView, "Artículos", "ConPedClientes", False, False, False)
        ds.Tables.Add(dtRef)

        dgColumnasDetalle.sDatosGridView = {{"Ref.", "strReferencia", "100", "Texto"},
                                            {"Descripción", "strDescripcion", "200", "Texto"},
                                            {"Fecha", "fecFecha", "90", "Fecha"},
                                            {"Stock", "nStock", "90", "Entero"},
                                            {" ", "imgNoDisponibles", "25", "Object"},
                                            {"FALTAN", "nDispo", "90", "Entero"},
                                            {"Pre.", "nPre", "90", "Entero"},
                                            {"Pedidas", "nPed", "90", "Entero"},
                                            {"Alquiladas", "nAlq", "100", "Entero"},
                                            {"Pedidas Proveedor", "nPediProve", "90", "Entero"},
                                            {"Alquiladas Proveedor", "nAlquiProve", "100", "Entero"},
                                            {"Almacen", "nIdAlmacen", "200", "Entero"}}


        dtDispo = objDesignerGridBand.CrearColumnasGridView(grdFaltas, grdDisponibilidadView, dgColumnasDetalle.sDatosGridView, "Disponibilidad", "ControlDisponibles", False, False, False)
        ds.Tables.Add(dtDispo)

        ' Master and detail are joined on strReferencia. Passing False creates no constraints, so
        ' duplicate references in the master and detail rows with no parent are both allowed.
        ds.Relations.Add("Dispo", ds.Tables(dtRef.TableName).Columns("strReferencia"), ds.Tables(dtDispo.TableName).Columns("strReferencia"), False)
    End Sub

    ''' <summary>
    ''' Rebuilds the data on every call. The view setup inside the bPrimeraVez block runs only while
    ''' bPrimeraVez is False, and the flag is set True at the end, so later reloads after a drop or
    ''' a Delete refresh the rows only.
    ''' </summary>
    Private Sub CargarGrid()
        Dim sSQL As String

        ' ds.Clear empties every table in the set while keeping their columns and the relation, so
        ' the layout from CrearColumnnas survives.
        ds.Clear()
        dtRef.Clear()
        dtDispo.Clear()

        'Form Padre
        dtRef = LLenarRejillaArticulos()

        grdFaltas.DataSource = dtRef

        If bPrimeraVez = False Then

            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            ' Attaches a lookup built from Almacenes to the hidden nIdAlmacen column, keyed by
            ' numCdAlmacen and showing strNomAlmacen.
            objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdArticulosView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, 0, 0)

            sSQL = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY numCdProveedor "
            ' The Proveedor column stores nCdProveTmp. This lookup shows the supplier name for
            ' that code, while a value of 0 stays unassigned.
            objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdArticulosView, "numCdProveedor", "Código", 80, "strNombre", "Proveedor", 150, "nCdProveTmp", False, False, False, "", "", 0, 0, 0)
            grdArticulosView.Columns("nIdLinPedido").Visible = False
            grdArticulosView.Columns("numPedidas").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            grdArticulosView.Columns("numPedidas").AppearanceCell.Options.UseTextOptions = True
            grdArticulosView.Columns("PEDIR").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            grdArticulosView.Columns("PEDIR").AppearanceCell.Options.UseTextOptions = True
            grdArticulosView.Columns("PEDIR").AppearanceHeader.TextOptions.HAlignment = HorzAlignment.Center
            grdArticulosView.Columns("nIdAlmacen").Visible = False


            grdArticulosView.OptionsBehavior.Editable = True
            grdArticulosView.Columns("PEDIR").OptionsColumn.AllowEdit = True
            ' Adds check-mark row selection; cmdCrearPedidos reads each row's bolSelected cell to
            ' decide what to order.
            GridCheckGroupGridview = New Funciones.GridCheckMarksSelectionGridView(grdArticulosView)


            sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
            objDesignerGridBand.LlenarSlueEnGridView(sSQL, grdDisponibilidadView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "nIdAlmacen", False, False, False, "", "", 0, 0, 0)

            'Budy Gridview
            grdDisponibilidadView.OptionsView.ShowViewCaption = False
            grdDisponibilidadView.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

            grdFaltas.UseEmbeddedNavigator = False
            grdDisponibilidadView.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
            grdDisponibilidadView.Columns("strDescripcion").Visible = False
            grdDisponibilidadView.Columns("nPre").Visible = False
            grdDisponibilidadView.Columns("nStock").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            grdDisponibilidadView.Columns("nStock").AppearanceCell.Options.UseTextOptions = True
            grdDisponibilidadView.Columns("nDispo").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            grdDisponibilidadView.Columns("nDispo").AppearanceCell.Options.UseTextOptions = True
            grdDisponibilidadView.Columns("nPre").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            grdDisponibilidadView.Columns("nPre").AppearanceCell.Options.UseTextOptions = True
            grdDisponibilidadView.Columns("nPed").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            grdDisponibilidadView.Columns("nPed").AppearanceCell.Options.UseTextOptions = True
            grdDisponibilidadView.Columns("nAlq").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            grdDisponibilidadView.Columns("nAlq").AppearanceCell.Options.UseTextOptions = True
            grdDisponibilidadView.Columns("nPediProve").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            grdDisponibilidadView.Columns("nPediProve").AppearanceCell.Options.UseTextOptions = True
            grdDisponibilidadView.Columns("nAlquiProve").AppearanceCell.TextOptions.HAlignment = HorzAlignment.Center
            grdDisponibilidadView.Columns("nAlquiProve").AppearanceCell.Options.UseTextOptions = True

            grdDisponibilidadView.DetailHeight = 200
        End If

        ' Expands the first master row's first relation, so the availability detail of the first
        ' article is open on load.
        grdArticulosView.ExpandMasterRow(0, 0)

        bPrimeraVez = True
    End Sub

    ''' <summary>
    ''' Selects the distinct lines of the current order (strNumPedido) marked sDispo 'NO' with
    ''' numPedidas above 0. The join with Almacen1 keeps only references present there. Each row is
    ''' copied into dtRef with a computed PEDIR quantity, and dates are stored as dd/MM/yyyy text.
    ''' </summary>
    Private Function LLenarRejillaArticulos() As DataTable
        Dim sSQL As String = "SELECT DISTINCT ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, ControlDisponibles.strReferencia, ControlDisponibles.strDescripcion, ControlDisponibles.nIdLinPedido, ConPedClientes.nCdProveTmp, ControlDisponibles.numPedidas, ControlDisponibles.nIdAlmacen " &
                                                                     " FROM ControlDisponibles INNER JOIN Almacen1 ON ControlDisponibles.strReferencia = Almacen1.IdArticulo INNER JOIN ConPedClientes ON ControlDisponibles.nIdLinPedido = ConPedClientes.nIdConPedCliente " &
                                                                     "WHERE ControlDisponibles.sDispo = 'NO' AND ControlDisponibles.numPedidas > 0 AND ControlDisponibles.strNumPedido='" & Replace(strNumPedido, "'", "''") & "' ORDER BY ControlDisponibles.strDescripcion "
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL)

        ' On an empty result dtRef is returned with no rows and the grid shows nothing.
        If dt.Rows.Count > 0 Then
            Dim row As DataRow = dt.Rows(0)
            Dim nRes As Integer

            For Each row In dt.Rows
                ' The availability figure for the reference over the line's rental period and
                ' warehouse becomes the quantity to order.
                nRes = AnalizarDisponibilidadReferencia(row("strReferencia"), row("strDescripcion"), Format(row("fecFechaInicio"), "dd/MM/yyyy"), Format(row("fecFechaFin"), "dd/MM/yyyy"), 0, row("nIdAlmacen"), True)
                ' Only the magnitude is kept, so a result of -3 is shown as PEDIR 3 and a result
                ' of 5 stays 5.
                If nRes < 0 Then nRes = nRes * -1
                dtRef.Rows.Add(Format(row("fecFechaInicio"), "dd/MM/yyyy"), Format(row("fecFechaFin"), "dd/MM/yyyy"), row("strReferencia"), row("strDescripcion"), row("nIdLinPedido"), row("nCdProveTmp"), row("numPedidas"), nRes, row("nIdAlmacen"))
            Next
        End If

        Return dtRef
    End Function


    ''' <summary>
    ''' Binds the supplier tiles, ordered by name; each tile carries numCdProveedor, which
    ''' TileViewProveedores_ItemPress reads.
    ''' </summary>
    Sub CargarProveedores()
        Dim dgColumnasDetalle As New Funciones.DiseñoGrid

        Dim sSQL As String = "SELECT numCdProveedor, strNombre FROM Proveedores ORDER BY strNombre"
        TileProveedores.DataSource = objFunciones.LlenarDataTable(sSQL)
    End Sub

    Private Sub DDProveedores_DragEnter(sender As Object, e As DragEnterEventArgs) Handles DDProveedores.DragEnter
        Dim point As DevExpress.XtraGrid.Views.Tile.ViewInfo.TileViewHitInfo = TileViewProveedores.CalcHitInfo(TileProveedores.PointToClient(New Point(e.Location.X, e.Location.Y)))
    End Sub

    ''' <summary>
    ''' Assigns the supplier last pressed in the tiles to the order line under the drop point. For
    ''' example, pressing supplier 12 and dropping on a row with nIdLinPedido 345 runs UPDATE
    ''' ConPedClientes SET nCdProveTmp=12 WHERE nIdConPedCliente=345.
    ''' </summary>
    Private Sub DDArticulo_DragDrop(sender As Object, e As DragDropEventArgs) Handles DDArticulo.DragDrop

        ' nCdProve is 0 until a tile is pressed, so a drop without a chosen supplier changes
        ' nothing.
        If nCdProve = 0 Then
            MsgBox(nCdProve)
            Exit Sub
        End If

        ' The drop location is converted to grid client coordinates before hit-testing, so the row
        ' handle refers to the row under the cursor.
        Dim infoTarget As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = Me.grdArticulosView.CalcHitInfo(Me.grdFaltas.PointToClient(New Point(e.Location.X, e.Location.Y)))

        Dim nDestino As Long = objFunciones.QuitarNuloN(grdArticulosView.GetRowCellValue(infoTarget.RowHandle, "nIdLinPedido"))

        Dim sSQL As String = "UPDATE ConPedClientes SET nCdProveTmp=" & nCdProve & " WHERE nIdConPedCliente=" & nDestino
        objFunciones.ExecuteSql(sSQL)

        ' Reloading rereads nCdProveTmp from the database, so the Proveedor column and its
        ' colouring reflect the new assignment.
        CargarGrid()
    End Sub

    ''' <summary>
    ''' Delete resets the focused line's supplier to 0. That is the unassigned value painted green
    ''' by grdArticulosView_RowCellStyle and refused by cmdCrearPedidos.
    ''' </summary>
    Private Sub grdArticulosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdArticulosView.KeyDown
        If e.KeyCode = Keys.Delete Then
            If grdArticulosView.RowCount = 0 Then Exit Sub

            Dim sSQL As String = "UPDATE ConPedClientes SET nCdProveTmp=0 WHERE nIdConPedCliente=" & grdArticulosView.GetFocusedRowCellValue("nIdLinPedido")
            objFunciones.ExecuteSql(sSQL)

            CargarGrid()
        End If
    End Sub

    Private Sub TileViewProveedores_ItemPress(sender As Object, e As TileViewItemClickEventArgs) Handles TileViewProveedores.ItemPress
        ' Stores the pressed supplier's code for the next drop onto the article grid.
        nCdProve = TileViewProveedores.GetFocusedRowCellValue("numCdProveedor")
    End Sub

    ''' <summary>
    ''' Marks unassigned lines: an nCdProveTmp cell that is null or 0 (QuitarNuloN yields 0 for
    ''' null) gets a LimeGreen background.
    ''' </summary>
    Private Sub grdArticulosView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs)
        If e.Column.FieldName = "nCdProveTmp" Then

            If objFunciones.QuitarNuloN(grdArticulosView.GetRowCellValue(e.RowHandle, "nCdProveTmp")) = 0 Then e.Appearance.BackColor = Color.LimeGreen
        End If
    End Sub

    ''' <summary>
    ''' Runs three passes over the rows. First it aborts if any selected row lacks a supplier, then
    ''' it requires at least one selected row, and finally it creates the orders. Both checks finish
    ''' before anything is written, so a failed check creates no orders.
    ''' </summary>
    Private Sub cmdCrearPedidos_Click(sender As Object, e As EventArgs) Handles cmdCrearPedidos.Click

        Dim nProve As Long
        Dim bAlguna As Boolean

        Dim ResDem As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Crear los Pedidos?", False, True, False, "", "")
        If ResDem = MsgBoxResult.No Then Exit Sub

        For i As Integer = 0 To grdArticulosView.RowCount
            If grdArticulosView.GetRowCellValue(i, "bolSelected") = True And objFunciones.QuitarNuloN(grdArticulosView.GetRowCellValue(i, "nCdProveTmp")) = 0 Then
                objMsgBoxVoz.Show("Debe Asignar un Proveedor a la Referencia:" & vbCrLf & grdArticulosView.GetRowCellValue(i, "strReferencia") & " " & grdArticulosView.GetRowCellValue(i, "strDescripcion"), False, False, False, "", "")
                Exit Sub
            End If
        Next

        For j As Integer = 0 To grdArticulosView.RowCount
            If grdArticulosView.GetRowCellValue(j, "bolSelected") = True Then bAlguna = True
        Next
        If bAlguna = False Then
            objMsgBoxVoz.Show("Debe Seleccionar al menos una Referencia", False, False, False, "", "")
            Exit Sub
        End If

        ' Sorting by supplier makes rows of the same supplier adjacent; row handles follow the
        ' sorted order, so the loop below sees them grouped.
        grdArticulosView.Columns("nCdProveTmp").SortOrder = ColumnSortOrder.Ascending
        ' Lets the grid apply the new sort before row values are read by handle.
        Application.DoEvents()
        For j As Integer = 0 To grdArticulosView.RowCount
            If grdArticulosView.GetRowCellValue(j, "bolSelected") = True Then
                ' A new header is created whenever the supplier differs from the previous selected
                ' row. For selected rows with suppliers 3, 3 and 7, headers are made for 3 and 7,
                ' with two lines under the first and one under the second. Because nProve starts
                ' at 0 and selected rows were checked for a non-zero supplier, the first selected
                ' row always opens a header.
                If nProve = 0 Or nProve <> grdArticulosView.GetRowCellValue(j, "nCdProveTmp") Then
                    CrearCabecera(grdArticulosView.GetRowCellValue(j, "nCdProveTmp"))
                    ' sNumPedido was just set by CrearCabecera, so each created order number is
                    ' appended to the summary shown at the end.
                    sInfoPedidos = sInfoPedidos & "Pedido Nº " & sNumPedido & vbCrLf
                End If
                ' Each line is ordered in the PEDIR quantity, with the line's own rental start and
                ' end dates.
                AltasLineasDetalle(grdArticulosView.GetRowCellValue(j, "strReferencia"), grdArticulosView.GetRowCellValue(j, "strDescripcion"), grdArticulosView.GetRowCellValue(j, "PEDIR"), grdArticulosView.GetRowCellValue(j, "fecFechaInicio"), grdArticulosView.GetRowCellValue(j, "fecFechaFin"))
                nProve = grdArticulosView.GetRowCellValue(j, "nCdProveTmp")
            End If
        Next
        objMsgBoxVoz.Show("Se han Crerado los siguientes Pedidos:" & vbCrLf & vbCrLf & sInfoPedidos, False, False, False, "", "")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Inserts one PedProveedores header for the supplier, copying payment, transport, VAT, bank
    ''' account, collection address and withholding data from the supplier record. If the supplier
    ''' code is not found, nothing is inserted.
    ''' </summary>
    Private Sub CrearCabecera(nCodProveedor As Long)
        Dim sSQL As String = "SELECT * FROM Proveedores WHERE numCdProveedor=" & nCodProveedor
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL)
        If dt.Rows.Count > 0 Then
            Dim row As DataRow = dt.Rows(0)

            ' Takes the next counter for this year's purchase-order sequence and the supplier's
            ' series, then composes the document number from series, year and counter.
            sNumPedido = objFunciones.Contador("PEDIDOSCOMPRAS" & Year(Now), row("strSeriePed"))
            sNumPedido = objFunciones.ComponerNumeroDoc(row("strSeriePed"), Year(Now), sNumPedido)
            ' sCampos and sValores are built in step, one column and its value at a time, so any
            ' field added must be appended to both in the same position.
            Dim sCampos As String = "strNumPedido"
            ' Text values have single quotes doubled to remain valid SQL literals; QuitarNulo is
            ' applied first so null fields are not concatenated directly.
            Dim sValores As String = "'" & Replace(objFunciones.QuitarNulo(sNumPedido), "'", "''") & "'"
            sCampos = sCampos & ",fecFecha"
            sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",fecFechaSolicitud"
            ' The request date comes from the dtFechaInicio editor and the delivery date from
            ' dtFechaFin, both written as dd/MM/yyyy text.
            sValores = sValores & ",'" & Format(dtFechaInicio.EditValue, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",fecFechaEntrega"
            sValores = sValores & ",'" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",strSerie"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(row("strSeriePed")), "'", "''") & "'"
            sCampos = sCampos & ",numCdProvedor"
            sValores = sValores & "," & nCodProveedor
            sCampos = sCampos & ",numCdFormaPago"
            ' Numeric supplier fields pass through QuitarNuloN, which yields 0 for null, so the
            ' values list never has an empty slot.
            sValores = sValores & "," & objFunciones.QuitarNuloN(row("numCdFormaPago"))
            sCampos = sCampos & ",numCdTransportista"
            sValores = sValores & "," & objFunciones.QuitarNuloN(row("numCdTransportista"))
            sCampos = sCampos & ",strRegiIva"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(row("strRegiIva")), "'", "''") & "'"
            sCampos = sCampos & ",numTipoIva"
            ' Decimal rates go through PuntosXComas instead of being concatenated directly into
            ' the SQL text.
            sValores = sValores & "," & objFunciones.PuntosXComas(row("numTipoIva"), False)
            sCampos = sCampos & ",bolAlquiler"
            ' Every header created here is flagged as a rental purchase order.
            sValores = sValores & ",1"

            sCampos = sCampos & ",numCdCtaBancaria"
            sValores = sValores & "," & objFunciones.QuitarNuloN(row("numCdCtaBancaria"))
            sCampos = sCampos & ",strNomProve"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(row("strNombre")), "'", "''") & "'"
            sCampos = sCampos & ",numIdDomReco"
            sValores = sValores & "," & objFunciones.QuitarNuloN(row("numCdDomiReco"))
            sCampos = sCampos & ",Hora"
            sValores = sValores & ",'" & Format(Now, "HH:mm") & "'"
            sCampos = sCampos & ",strNifCif"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(row("strNif")), "'", "''") & "'"
            sCampos = sCampos & ",strIdOperario"
            ' The same current user is recorded as both operator and user.
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"
            sCampos = sCampos & ",strUsuario"
            sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(objFunciones.Usuario), "'", "''") & "'"
            sCampos = sCampos & ",numPorIrpf"
            sValores = sValores & "," & objFunciones.PuntosXComas(row("numIrpf"), False)

            sCampos = sCampos & ",numPorRecFin"
            sValores = sValores & "," & objFunciones.PuntosXComas(row("numPorRecFin"), False)

            sSQL = "INSERT INTO PedProveedores (" & sCampos & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSQL)

        End If
    End Sub
End Class
