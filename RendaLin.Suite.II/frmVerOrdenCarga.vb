' Shows the load-order lines of one customer order in a DevExpress grid and colours them by state.
' CrearColumnas must run first: it builds the grid columns and the shared dtTablas table, whose
' column order every row insert relies on, and it selects the user's default warehouse.
' CargarControlOrden then clears dtTablas, lets LLenarGrid append rows from OrdenesCargaEAN joined
' to Articulos_Ean, binds the result, and flags the order in PedClientes. While the grid paints,
' RowCellStyle compares each row's warehouse with the selected one and picks cell colours from the
' row's flags.
Imports System.Data.SqlClient
Imports DevExpress.Spreadsheet
Imports Funciones
Imports Auxiliares
Imports System.Data
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGantt
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.Utils.OAuth.Provider
Imports DevExpress.DXperience.Demos
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.XtraReports
Imports DevExpress.XtraScheduler

Public Class frmVerOrdenCarga

    ''' <summary>
    ''' Shared between CrearColumnas, which creates its columns, and LLenarGrid, which appends rows
    ''' to it and returns this same instance as the grid's data source.
    ''' </summary>
    Dim dtTablas As New DataTable

    Sub New()

        ' Llamada necesaria para el Diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Public Sub CrearColumnas()
        ' Fills the warehouse selector before a value is assigned to it. Its EditValue later
        ' decides which rows RowCellStyle highlights as belonging to another warehouse.
        objSlueGrid.CargarAlmacen(slueAlmaDelegacionView, slueAlmaDelegacion, "")
        slueAlmaDelegacion.EditValue = objConfiguracion.struConfiUsuarios.AlmaPredetV
        Dim miDiseñoJoin As DiseñoGrid
        Dim strSql As String = ""
        miDiseñoJoin = New DiseñoGrid
        ' Each entry holds a caption, field name, width and editor kind. LLenarGrid passes its 22
        ' values to Rows.Add positionally in exactly this order, so inserting, removing or
        ' reordering an entry means changing both Rows.Add calls too.
        miDiseñoJoin.sDatosGridView = {
            {"Nº Pedido", "strNumPedido", "90", "Texto"},
            {"Almacen", "numCdAlmacen", "80", "Entero"},
            {"Referencia", "strReferencia", "80", "Texto"},
            {"Descripción", "strDescripcion", "200", "Memo"},
            {"Confirmar Cantidad", "bolConfirCantLaser", "90", "CheckBox"},
            {"EAN", "strEan", "100", "Texto"},
            {"Articulo Añadido", "bAñadido", "90", "CheckBox"},
            {"Operario (Salida)", "strIdOperario", "120", "Texto"},
            {"F. Carga", "fecFechaCarga", "90", "Fecha"},
            {"Hora", "Hora", "60", "Hora"},
            {"Usuario Descarga", "strIdOperarioDev", "120", "Texto"},
            {"F. Descarga", "fecFechaDev", "100", "Fecha"},
            {"Hora Descarga", "HoraDev", "90", "Hora"},
            {"Cantidad", "numCantidad", "80", "Entero"},
            {"Pendientes Devolución", "numSalidas", "80", "Entero"},
            {"Leidas", "numLeidos", "80", "Entero"},
            {"Devueltas", "bDevueltas", "135", "CheckBox"},
            {"Evento", "strEvento", "120", "Texto"},
            {"Observaciones", "strObservaciones", "100", "Memo"},
            {"Nº de Serie Interno", "strNumSerie", "90", "Texto"},
            {"Nº de Serie Fabricante", "strNumSerieFabrica", "90", "Texto"},
            {"Lote", "strLote", "90", "Texto"}}
        dtTablas = objDesignerGridBand.CrearColumnasGridView(GridMaterial, GridMaterialView, miDiseñoJoin.sDatosGridView, "Articulos", "Articulos", False, True, False)
        GridMaterialView.Tag = "PedClientes"
        strSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Attaches a lookup built from the Almacenes query to the numCdAlmacen column, so the
        ' Almacen column can show strNomAlmacen beside the code.
        objDesignerGridBand.LlenarSlueEnGridView(strSql, GridMaterialView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, 0, 0)
    End Sub

    ''' <summary>
    ''' Reloads the grid for one order. Calling it before CrearColumnas leaves dtTablas without
    ''' columns, so the row inserts in LLenarGrid would fail.
    ''' </summary>
    Public Sub CargarControlOrden(sNumPedido As String, Optional bMostrarTodo As Boolean = False)
        ' The binding is dropped first because LLenarGrid returns the same dtTablas object.
        ' Clearing dtTablas is required because LLenarGrid only appends; without it, rows from the
        ' previous order would stay in the grid.
        GridMaterial.DataSource = Nothing
        dtTablas.Clear()
        GridMaterial.DataSource = LLenarGrid(sNumPedido, bMostrarTodo)
        ' PedClientes.strTieneOrden is set to 'SI' only when at least one row is visible, so an
        ' order with no load lines is left unchanged.
        If GridMaterialView.RowCount > 0 Then
            objFunciones.ExecuteSql("UPDATE PedClientes SET strTieneOrden='SI' WHERE strNumPedido ='" & Replace(sNumPedido, "'", "''") & "'")
        End If
        GridMaterialView.BestFitColumns()
    End Sub

    ''' <summary>
    ''' With bMostrarTodo False, the grid gets two groups of rows. First come lines still out
    ''' (numSalidas&gt;0), with bDevueltas False. Then come lines fully returned (numSalidas=0 and
    ''' numDevueltas&gt;0), with bDevueltas True. With bMostrarTodo True, one query returns every
    ''' line of the order and all of them get bDevueltas False.
    ''' </summary>
    Private Function LLenarGrid(sNumPedido As String, Optional bMostrarTodo As Boolean = False) As DataTable
        Dim strSql As String, str As String
        If Not bMostrarTodo Then
            strSql = "SELECT OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.numDevueltas, OrdenesCargaEAN.numCdAlmacen, " &
                                          "OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strReferencia, OrdenesCargaEAN.strDescripcion, " &
                                          "OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, " &
                                          "OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.strIdOperario, " &
                                          "OrdenesCargaEAN.strIdOperarioDev, Articulos_Ean.strNumSerie, " &
                                          "OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, " &
                                          "OrdenesCargaEAN.fecFechaDev, OrdenesCargaEAN.HoraDev, Articulos_Ean.strNumSerieFabrica, " &
                                          "Articulos_Ean.strObservaciones " &
                                          "FROM OrdenesCargaEAN LEFT OUTER JOIN Articulos_Ean ON " &
                                          "OrdenesCargaEAN.strEan = Articulos_Ean.strEan " &
                                          "WHERE OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' AND OrdenesCargaEAN.numSalidas>0 "
        Else
            strSql = "SELECT OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.numDevueltas, OrdenesCargaEAN.numCdAlmacen, " &
                                          "OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strReferencia, OrdenesCargaEAN.strDescripcion, " &
                                          "OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, " &
                                          "OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.strIdOperario, " &
                                          "OrdenesCargaEAN.strIdOperarioDev, Articulos_Ean.strNumSerie, " &
                                          "OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, " &
                                          "OrdenesCargaEAN.fecFechaDev, OrdenesCargaEAN.HoraDev, Articulos_Ean.strNumSerieFabrica, " &
                                          "Articulos_Ean.strObservaciones " &
                                          "FROM OrdenesCargaEAN LEFT OUTER JOIN Articulos_Ean ON " &
                                          "OrdenesCargaEAN.strEan = Articulos_Ean.strEan " &
                                          "WHERE OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "'  "
        End If

        Dim dtCarro As DataTable = objFunciones.LlenarDataTable(strSql)
        Dim dtRowComponente As DataRow
        If dtCarro.Rows.Count > 0 Then
            dtRowComponente = dtCarro.Rows(0)
            For Each dtRowComponente In dtCarro.Rows
                ' The result of Vinculo for PedClientes.strObserva, keyed by this row's
                ' strNumPedido, is passed through QuitarNulo and fills the Evento column. Every
                ' row carries the same order number, so this call repeats once per row with the
                ' same key.
                str = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", dtRowComponente("strNumPedido"), NumTipoDato.Texto, NumTipoDato.Texto, "")
                dtTablas.Rows.Add(dtRowComponente("strNumPedido"), dtRowComponente("numCdAlmacen"), dtRowComponente("strReferencia"), dtRowComponente("strDescripcion"),
                                   dtRowComponente("bolConfirCantLaser"), dtRowComponente("strEan"), dtRowComponente("bAñadido"), dtRowComponente("strIdOperario"),
                                   dtRowComponente("fecFechaCarga"), dtRowComponente("Hora"), dtRowComponente("strIdOperarioDev"), dtRowComponente("fecFechaDev"),
                                   dtRowComponente("HoraDev"), dtRowComponente("numDevueltas") + dtRowComponente("numSalidas"), dtRowComponente("numSalidas"), dtRowComponente("numLeidos"),
                                   False, objFunciones.QuitarNulo(str), dtRowComponente("strObservaciones"), dtRowComponente("strNumSerie"), dtRowComponente("strNumSerieFabrica"), dtRowComponente("strLote"))
            Next
        End If

        If Not bMostrarTodo Then
            strSql = "SELECT OrdenesCargaEAN.numLeidos, OrdenesCargaEAN.numSalidas, OrdenesCargaEAN.numCdAlmacen, " &
            "OrdenesCargaEAN.strNumPedido, OrdenesCargaEAN.strReferencia, OrdenesCargaEAN.strDescripcion, " &
             "OrdenesCargaEAN.numDevueltas, OrdenesCargaEAN.strEan, OrdenesCargaEAN.strLote, " &
            "OrdenesCargaEAN.bolConfirCantLaser, OrdenesCargaEAN.bAñadido, OrdenesCargaEAN.strIdOperario, " &
            "OrdenesCargaEAN.strIdOperarioDev, Articulos_Ean.strNumSerie, " &
            "OrdenesCargaEAN.fecFechaCarga, OrdenesCargaEAN.Hora, " &
            "OrdenesCargaEAN.fecFechaDev, OrdenesCargaEAN.HoraDev, Articulos_Ean.strNumSerieFabrica, " &
            "Articulos_Ean.strObservaciones " &
            "FROM OrdenesCargaEAN LEFT OUTER JOIN Articulos_Ean ON " &
            "OrdenesCargaEAN.strEan = Articulos_Ean.strEan " &
           "WHERE OrdenesCargaEAN.strNumPedido='" & Replace(sNumPedido, "'", "''") & "' AND numDevueltas>0 AND OrdenesCargaEAN.numSalidas = 0"

            dtCarro = objFunciones.LlenarDataTable(strSql)
            If dtCarro.Rows.Count > 0 Then
                dtRowComponente = dtCarro.Rows(0)
                For Each dtRowComponente In dtCarro.Rows
                    str = objFunciones.Vinculo("PedClientes", "strObserva", "strNumPedido", dtRowComponente("strNumPedido"), NumTipoDato.Texto, NumTipoDato.Texto, "")
                    dtTablas.Rows.Add(dtRowComponente("strNumPedido"), dtRowComponente("numCdAlmacen"), dtRowComponente("strReferencia"), dtRowComponente("strDescripcion"),
                                        dtRowComponente("bolConfirCantLaser"), dtRowComponente("strEan"), dtRowComponente("bAñadido"), dtRowComponente("strIdOperario"),
                                        dtRowComponente("fecFechaCarga"), dtRowComponente("Hora"), dtRowComponente("strIdOperarioDev"), dtRowComponente("fecFechaDev"),
                                        dtRowComponente("HoraDev"), dtRowComponente("numDevueltas"), dtRowComponente("numSalidas"), dtRowComponente("numLeidos"),
                                        True, objFunciones.QuitarNulo(str), dtRowComponente("strObservaciones"), dtRowComponente("strNumSerie"), dtRowComponente("strNumSerieFabrica"), dtRowComponente("strLote"))
                Next
            End If
        End If


        Return dtTablas
    End Function

    Private Sub GridMaterialView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridMaterialView.RowCellStyle
        Dim grid As GridView = TryCast(sender, GridView)

        ' Applies to every cell of a row whose warehouse differs from the one selected in
        ' slueAlmaDelegacion. The column-specific rules below run afterwards and override this
        ' background on their own cells.
        If objFunciones.QuitarNuloN(grid.GetRowCellValue(e.RowHandle, "numCdAlmacen")) <> slueAlmaDelegacion.EditValue Then e.Appearance.BackColor = Color.LemonChiffon

        ' A row with a lot number marks only its description cell, in orange with black text.
        If objFunciones.QuitarNulo(grid.GetRowCellValue(e.RowHandle, "strLote")) <> "" Then
            If e.Column.FieldName = "strDescripcion" Then
                e.Appearance.BackColor = Color.Orange
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        If objFunciones.QuitarNulo(grid.GetRowCellValue(e.RowHandle, "bAñadido")) Then
            If e.Column.FieldName = "bAñadido" Then
                e.Appearance.BackColor = Color.Gold
            End If
        End If

        If objFunciones.QuitarNulo(grid.GetRowCellValue(e.RowHandle, "bolConfirCantLaser")) Then
            If e.Column.FieldName = "bolConfirCantLaser" Then
                e.Appearance.BackColor = Color.Turquoise
            End If
        End If

        ' The bDevueltas cell is red for lines still pending return and green for fully returned
        ' lines. This follows the True and False values set in LLenarGrid.
        If Not objFunciones.QuitarNulo(grid.GetRowCellValue(e.RowHandle, "bDevueltas")) Then
            If e.Column.FieldName = "bDevueltas" Then
                e.Appearance.BackColor = Color.Red
            End If
        Else
            If e.Column.FieldName = "bDevueltas" Then
                e.Appearance.BackColor = Color.MediumSeaGreen
            End If
        End If

        Dim colType As System.Type = e.Column.ColumnType
        ' Only numeric columns pass this check, so text, date and check-box cells keep the colours
        ' chosen above.
        If colType Is GetType([Single]) OrElse colType Is GetType([Decimal]) OrElse colType Is GetType(Integer) OrElse colType Is GetType([Double]) Then
            If e.Column.ColumnType IsNot GetType(String) Then
                If Not IsDBNull(e.CellValue) Then
                    ' A zero value is hidden by giving it the same text colour as the background
                    ' already chosen in this handler, for example LemonChiffon. That is why this
                    ' step must stay after all the background assignments.
                    If e.CellValue = 0 Then
                        e.Appearance.ForeColor = e.Appearance.BackColor
                    End If
                    If e.CellValue < 0 Then
                        ' Under the Sharpness skin palette, the background is also forced to white
                        ' so the red text of a negative number stays readable.
                        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                            e.Appearance.BackColor = Color.White
                            e.Appearance.ForeColor = Color.Red
                        Else
                            e.Appearance.ForeColor = Color.Red
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub frmVerOrdenCarga_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Runs the shared form setup first, then hooks the search control scBuscar to this grid.
        Call objFunciones.InicializaForm(Me, "")
        Call objBuscarGrid.InicializaControlBuscar(GridMaterial, GridMaterialView, Me.Name, scBuscar, False)
        ' Assigns a grid event handler object for GridMaterialView to the clsColorearRejillaGrid
        ' variable.
        clsColorearRejillaGrid = New clsEventosGRIDVIEW(GridMaterialView, False)
    End Sub
    Private Sub frmVerOrdenCarga_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Each time the form becomes active, focus returns to the search box so the user can type
        ' a search at once.
        scBuscar.Focus()
    End Sub


End Class
