''' <summary>
''' Records the return of rented material against one delivery note, for either a customer note
''' (AlbClientes) or a supplier note (AlbProveedores). Callers set the public fields before the form
''' loads, because every query is built from them. Load fills one grid control with two linked
''' views: the note's lines as master rows and the returns already recorded as detail rows. A
''' partial return (focused line) or a total return (all checked lines) each goes through
''' Devolucion, which moves stock, updates the line's returned count, inserts a return row and
''' appends a text line to sBody. sBody is emailed and cleared either by the total return or when
''' the form closes, and closing also calls objBloqueos.EliminaBloqueo for the note.
''' </summary>
Public Class frmDevolArticulos

    ''' <summary>
    ''' Note number, concatenated as a quoted literal into every query and insert; the total return
    ''' also reassigns it from each returned row.
    ''' </summary>
    Public sNumAlbaran As String
    ''' <summary>
    ''' Either "AlbClientes" or "AlbProveedores"; it selects the returns table, the stock movement
    ''' type, the incidence category and which availability counters are reduced.
    ''' </summary>
    Public sTabla As String
    ''' <summary>
    ''' Lines table joined to sTabla on strNumAlbaran; Devolucion uses its value to choose the
    ''' line-ID column written to the return row.
    ''' </summary>
    Public sTablaCon As String
    ''' <summary>
    ''' Name of the line-ID column in sTablaCon, used both as a grid field name and in the WHERE
    ''' clauses that target a single line.
    ''' </summary>
    Public sIdLineaCon As String
    ''' <summary>
    ''' Shown in the header label and written as strNombre in AgendaPendienteDev rows.
    ''' </summary>
    Public sNombre As String
    ''' <summary>
    ''' Written as numCdCliente when a return is sent to AgendaPendienteDev.
    ''' </summary>
    Public nCodigo As Long
    ''' <summary>
    ''' Availability counters in ControlDisponibles are adjusted only when this is True (together
    ''' with the general configuration flag).
    ''' </summary>
    Public bAlquiler As Boolean

    ''' <summary>
    ''' Rebuilt on every reload of the grids; the total return reads each master row's bolSelected
    ''' cell to find the checked lines.
    ''' </summary>
    Private GridCheckGroup As Funciones.GridCheckMarksSelection
    ''' <summary>
    ''' Set by CargarDevAlquiler to ConAlbClientes_Dev or ConAlbProveedores_Dev, and used for the
    ''' returns query, the insert in Devolucion and the print filters.
    ''' </summary>
    Private sTablaDev As String
    ''' <summary>
    ''' Accumulates one text line per return made in this session; it is cleared after the total
    ''' return or on close, so each return is emailed at most once by this form.
    ''' </summary>
    Private sBody As String

    Private Sub frmDevolArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Form setup must run before the grid and search controls are initialised below.
        objFunciones.InicializaForm(Me, "")

        ' Defaults the return date to now; Devolucion stores only the day part, formatted
        ' dd/MM/yyyy.
        dtFechaDevolucion.EditValue = Now()

        'Inicializa los Controles de Buscar de la Aplicacion
        objBuscarGrid.InicializaControlBuscar(grdLineas, grdLineasView, Me.Name, CtlBuscar, True)

        Dim bview As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        ' Each banded view gets its own clsEventosBANDEDGRID; each assignment replaces the
        ' previous reference held in clsColorearRejilla.
        For Each bview In grdLineas.ViewCollection
            clsColorearRejilla = New clsEventosBANDEDGRID(bview, False)
        Next

        'CARGAMOS LOS USUARIOS
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuarioRecepciona, "", False)

        'SELECCIONAMOS EL USUARIO QUE RECEPCIONA EL MATERIAL
        slueUsuarioRecepciona.EditValue = objFunciones.UsuarioNum

        If objConfiguracion.struConfiUsuarios.NoDevolTotal Then
            cmdDevolucionTotal.Visible = False
        End If

        ' Loads the grids and sets the total-return button visible, so the user restriction has to
        ' be applied again afterwards.
        CargarDevAlquiler()

        ' Repeats the earlier check because CargarDevAlquiler has just made the button visible
        ' again; without this the restriction would be lost.
        If objConfiguracion.struConfiUsuarios.NoDevolTotal Then
            cmdDevolucionTotal.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Prepares the form for the note in sNumAlbaran: sets the label, picks the returns table,
    ''' loads both grids and reports whether the note is locked.
    ''' </summary>
    Public Sub CargarDevAlquiler()

        'Mostramos el Numero de Albaran en el Label
        lblInfoDev.Text = "Albarán Nº " & sNumAlbaran & " - " & sNombre

        'Según la tabla selecciona la de devoluciones
        Select Case sTabla
            ' The returns table follows the note type; the other methods branch on sTablaDev, so
            ' this has to run before CargarInfoDevoluciones.
            Case "AlbClientes"
                sTablaDev = "ConAlbClientes_Dev"
            Case "AlbProveedores"
                sTablaDev = "ConAlbProveedores_Dev"
        End Select

        'Cargamos las devoluciones y Líneas para Control de Devoluciones
        CargarInfoDevoluciones()

        cmdDevolucionTotal.Visible = True

        ' A locked note only produces a message; the form stays open and every button remains
        ' usable.
        Dim bBloqueo As Boolean = objBloqueos.BloqueoDeRegistro(sTabla, sNumAlbaran)

        If bBloqueo Then
            objMsgBoxVoz.Show("Registro Bloqueado por otro Usuario", False, False, False, "", "")
        Else
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the master grid of note lines and the detail grid of returns on grdLineas and
    ''' relates them by reference. Each return calls it again, so the grids always reflect the
    ''' database after the UPDATE and INSERT statements have run.
    ''' </summary>
    Public Sub CargarInfoDevoluciones()

        Dim dtsDetalleDb As New DataSet
        Dim struDiseñoGrid As Funciones.DiseñoGrid
        Dim sSql As String
        struDiseñoGrid = New Funciones.DiseñoGrid

        AbrirFrmEspere()

        'LEEMOS EL DETALLE DE ALBARAN DE CLIENTE
        sSql = "SELECT " & sTabla & ".strNumAlbaran, " & sTabla & _
            ".fecFecha, " & sTablaCon & "." & sIdLineaCon & ", " & _
            sTablaCon & ".strDescripcion, " & sTablaCon & ".numCdAlmacen, " & _
            sTablaCon & ".strReferencia, " & sTablaCon & ".strLote, " & _
            sTablaCon & ".numCantidad, " & sTablaCon & ".numDiasAlq, " & _
            sTablaCon & ".numDevAlq, " & _
            sTablaCon & ".fecFechaInicio, " & sTablaCon & ".fecFechaFin, " & _
            sTabla & ".fecFecha + " & sTablaCon & ".numDiasAlq AS FecFechaMax FROM " & _
            sTabla & " INNER JOIN " & sTablaCon & " ON " & sTabla & ".strNumAlbaran = " & sTablaCon & _
            ".strNumAlbaran WHERE " & sTabla & ".strNumAlbaran='" & sNumAlbaran & "' "

        'CABECERAS DEL GRID DE ALBARANES
        With struDiseñoGrid
            ' Each row gives caption, field name, width and editor type; the ID column takes its
            ' field name from sIdLineaCon, so it matches whichever lines table is in use.
            .sDatosGridView = {{"Nº Albarán", "strNumAlbaran", "95", "Texto"}, _
                                {" ", "imgImagenes", "25", "Object"}, _
                                {"Referencia", "strReferencia", "100", "Texto"}, _
                                {"Descripción", "strDescripcion", "400", "Memo"}, _
                                {"Almacen", "numCdAlmacen", "150", "Entero"}, _
                                {"Cantidad", "numCantidad", "95", "Entero"}, _
                                {" ", "imgDevAlq", "25", "Object"}, _
                                {"Cantidad Devuelta", "numDevAlq", "95", "Entero"}, _
                                {"ID Línea", sIdLineaCon, "95", "Entero"}, _
                                {"Días Alquiler", "numDiasAlq", "80", "Entero"}, _
                                {"Fecha Inicio", "fecFechaInicio", "95", "Fecha"}, _
                                {"Fecha Fin", "fecFechaFin", "95", "Fecha"}, _
                                {"Fecha Máxima Devolución", "FecFechaMax", "110", "Fecha"}, _
                                {"Lote", "strLote", "100", "Texto"}}
        End With
        'CREAMOS EL ALBARAN DE CLIENTE
        grdLineas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdLineas, grdLineasView, "Material Alquilado", struDiseñoGrid.sDatosGridView, "Listado de Material Alquilado", sTablaCon, sSql, False, False, False, False, False, Nothing)

        grdLineasView.OptionsView.ShowViewCaption = False

        ' Hidden columns stay in the data source, so GetFocusedRowCellValue can still read the
        ' line ID and note number, and the return logic depends on both.
        grdLineasView.Columns(sIdLineaCon).Visible = False

        grdLineasView.Columns("strNumAlbaran").Visible = False

        objBuscarGrid.CargaConfiguracionPosicionColGrid(grdLineas, grdLineasView)

        Dim dtsCliDetCab As DataTable
        dtsCliDetCab = grdLineas.DataSource

        ' The master table has to be in the same DataSet as the detail table before the relation
        ' between them can be created.
        dtsDetalleDb.Tables.Add(dtsCliDetCab)

        'AÑADIMOS EL SLUE DE ALMACEN
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Replaces the numeric warehouse code in the master view with a lookup that shows the
        ' warehouse name from Almacenes.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdLineasView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'LEEMOS EL DETALLE DE ALBARAN DE PROVEEDOR DEVOLUCIONES
        If sTablaDev = "ConAlbProveedores_Dev" Then
            sSql = "SELECT numID, strReferencia, strEan, strLote, strDescripcion, numCdAlmacen, " & _
                    "numCantidad, numPendientes, strNombre, fecFecha, strNumAlbaran, strNombreRecoge, " & _
                    "memIncidencias  FROM " & sTablaDev & " WHERE strNumAlbaran='" & sNumAlbaran & "' AND strReferencia<>'.' ORDER BY strReferencia, numPendientes DESC"
        Else
            sSql = "SELECT numID, strReferencia, strEan, strLote, strDescripcion, numCdAlmacen, " & _
                  "numCantidad, numPendientes, strNombre, fecFecha, strNumAlbaran, strNombreRecoge, " & _
                  "memIncidencias, bolMtoPreventivo, bolReparacion, strAgendaDev  FROM " & sTablaDev & " WHERE strNumAlbaran='" & sNumAlbaran & "' AND strReferencia<>'.' ORDER BY strReferencia, numPendientes DESC"
        End If

        'CABECERAS DEL GRID DE ALBARANES PROVEEDOR
        With struDiseñoGrid
            .sDatosGridView = {{"Referencia", "strReferencia", "100", "Texto"}, _
                                {"Devueltas", "numCantidad", "95", "Entero"}, _
                                {"Fecha Devolución", "fecFecha", "95", "Fecha"}, _
                                {"Devuelve Material", "strNombre", "200", "Texto"}, _
                                {"Recepciona Material", "strNombreRecoge", "100", "Texto"}, _
                                {"Reparación", "bolReparacion", "95", "CheckBox"}, _
                                {"Almacen", "numCdAlmacen", "150", "Entero"}, _
                                {"Incidencias", "memIncidencias", "300", "Memo"}, _
                                {"Agenda", "strAgendaDev", "300", "Memo"}}

        End With

        Dim dtsCliCab As DataTable
        ' Uses the same grid control as the master but builds the columns on grdDevolucionesView,
        ' the detail view.
        dtsCliCab = objDesignerGridBand.CrearColumnasGrid(grdLineas, grdDevolucionesView, "Listado de Referencias", struDiseñoGrid.sDatosGridView, "Listado de Referencias Devueltas", sTablaDev, sSql, False, False, False, False, False, Nothing)

        dtsDetalleDb.Tables.Add(dtsCliCab)

        'OCULTAMOS LA COLUMNA DE REFERENCIAS EN EL GRID DE DEVOLUCIONES
        grdDevolucionesView.Columns("strReferencia").Visible = False

        'CREAMOS LA RELACION ENTRE EL ALBARAN DE VENTA Y EL ALBARAN CON LAS LINEAS
        dtsDetalleDb.Relations.Add("Level1", dtsDetalleDb.Tables(dtsCliDetCab.TableName).Columns("strReferencia"), dtsDetalleDb.Tables(dtsCliCab.TableName).Columns("strReferencia"), False)

        'AÑADIMOS EL SLUE DE ALMACEN
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdDevolucionesView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        'CheckMarks para las lineas del dataGrid
        GridCheckGroup = New Funciones.GridCheckMarksSelection(grdLineasView)

        ' Closes the wait form that was opened at the start of this method.
        CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Partial return of the focused master line using the quantity typed in the form. When
    ''' bAutomatica is False it requires rows and a confirmation. The caller shown,
    ''' cmdDevolParcial_Click, passes False.
    ''' </summary>
    Private Sub AceptarDevo(ByVal bAutomatica As Boolean)

        If Not bAutomatica Then

            Dim nMsg As MsgBoxResult
            If grdLineasView.RowCount = 0 Then
                Exit Sub
            End If
            nMsg = objMsgBoxVoz.Show("¿Desea Realizar la Devolución de " & txtCantidadADevolver.EditValue & " Unidad/es " & vbCrLf & "del Articulo " & grdLineasView.GetFocusedRowCellValue("strReferencia") & " - " & grdLineasView.GetFocusedRowCellValue("strDescripcion") & "?", False, True, False, "", "")
            If Not nMsg = MsgBoxResult.Yes Then
                Exit Sub
            End If

        End If

        ' Read as an Integer because Devolucion exits at once when the warehouse code is 0.
        Dim nCodAlma As Integer = CInt(grdLineasView.GetFocusedRowCellValue("numCdAlmacen"))

        ' The pending amount is worked out from grid values read before Devolucion updates the
        ' database. For example, 10 rented, 3 already returned and 4 now returned gives 3, which
        ' is stored as numPendientes.
        Devolucion(nCodAlma, txtCantidadADevolver.EditValue, grdLineasView.GetFocusedRowCellValue("strReferencia"), grdLineasView.GetFocusedRowCellValue("strDescripcion"), objFunciones.QuitarNulo(grdLineasView.GetFocusedRowCellValue("strLote")), grdLineasView.GetFocusedRowCellValue(sIdLineaCon), True, grdLineasView.GetFocusedRowCellValue("numCantidad") - grdLineasView.GetFocusedRowCellValue("numDevAlq") - txtCantidadADevolver.EditValue)

        ' ********** LINEAS DE CONTROL DEL ALQUIILER **********
        InsertarLineaControlAlquiler(sNumAlbaran, "Albarán Venta", objFunciones.Usuario, "DEVOLUCIÓN REALIZADA")

        objAvisosAlquiler.DevolAlbaranVenta(sNumAlbaran, False)

        ' A repair order and a direct incidence are created only when the repair box is checked.
        ' The stock counters are adjusted after the return has been recorded.
        If chkReparacion.Checked Then

            'Orden de Reparacion
            Dim strTipoIncidencia As String
            If chkReparacion.Checked Then
                strTipoIncidencia = "REPARACIÓN"
                CrearOrdenRep(strTipoIncidencia, sNumAlbaran, grdLineasView.GetFocusedRowCellValue("strReferencia"), grdLineasView.GetFocusedRowCellValue("strDescripcion"), txtCantidadADevolver.EditValue)
            End If

            ' The incidence category follows the note type, while the note number and user stay
            ' the same.
            If sTabla = "AlbClientes" Then
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "DEVOLUCIONES CLIENTES", sNumAlbaran, strTipoIncidencia)
            Else
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "DEVOLUCIONES PROVEEDORES", sNumAlbaran, strTipoIncidencia)
            End If
        End If

        ' Unchecking the repair box fires its handler, which clears the incidence text and
        ' re-enables the agenda box. The grids are then reloaded and the quantity goes back to 1
        ' for the next return.
        chkReparacion.Checked = False
        chkEnviaAgendaPenDev.Checked = False
        CargarInfoDevoluciones()
        txtCantidadADevolver.EditValue = 1
        txtIncidencias.Text = ""

    End Sub

    ''' <summary>
    ''' Inserts an OrdenReparacion row for the returned units and moves them from available to under
    ''' repair in the warehouse table. The customer and name are always read from AlbClientes by
    ''' note number, and the warehouse from the focused grid row, so the focus must still be on the
    ''' returned line.
    ''' </summary>
    Private Sub CrearOrdenRep(ByVal sTipoIncidencia As String, ByVal sNumAlbaran As String, ByVal sRef As String, ByVal sDescri As String, _
                              ByVal nCantidad As Single, Optional ByVal sEan As String = "")

        Dim sCampos As String
        Dim sValores As String

        Dim nIdCliente As Long = objFunciones.Vinculo("AlbClientes", "numCdCliente", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.EsCadena, Funciones.NumTipoDato.EsNumero, "")
        Dim sSerieOrden As String = objFunciones.Vinculo("Clientes", "strSerieOR", "numCdCliente", nIdCliente, Funciones.NumTipoDato.EsNumero, Funciones.NumTipoDato.EsNumero, "")
        Dim sNombre As String = objFunciones.Vinculo("AlbClientes", "strNomCliente", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.EsCadena, Funciones.NumTipoDato.EsNumero, "")
        ' When the customer has no repair-order series, series "A" is used.
        If sSerieOrden = "" Then sSerieOrden = "A"
        Dim sNumCarg As String
        'Obtiene el numero del ultimo contador de ordenes de reparacion
        sNumCarg = objFunciones.Contador("ORDENREPARACION" & Year(Now), sSerieOrden)

        'Compone el numero de la Orden de Reparacion
        sNumCarg = objFunciones.ComponerNumeroDoc(sSerieOrden, Year(Now), sNumCarg)

        ' Field names and values are built as two parallel comma lists, and each field appended
        ' must be paired with its value in the same position.
        sCampos = "strNumOrden"
        sValores = "'" & sNumCarg & "'"

        sCampos = sCampos & ",strSerie"
        sValores = sValores & ",'" & sSerieOrden & "'"

        sCampos = sCampos & ",fecFecha"
        sValores = sValores & ",'" & Now() & "'"

        sCampos = sCampos & ",numCdCliente"
        sValores = sValores & "," & nIdCliente

        sCampos = sCampos & ",numCdAlmacen"
        ' The warehouse is taken from the focused row, not passed in, so it must be the line that
        ' was just returned.
        sValores = sValores & "," & grdLineasView.GetRowCellValue(grdLineasView.FocusedRowHandle, "numCdAlmacen")

        sCampos = sCampos & ",strNomCliente"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(sNombre) & "'"

        sCampos = sCampos & ",strIdOperario"
        ' Stores the display text of the receiving-user lookup, not its key value.
        sValores = sValores & ",'" & slueUsuarioRecepciona.Text & "'"

        sCampos = sCampos & ",strTrabajo"
        sValores = sValores & ",'" & sTipoIncidencia & "'"

        sCampos = sCampos & ",strObservaciones"
        sValores = sValores & ",'Orden Generada desde el Módulo de Devoluciones de Material'"

        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & sRef & "'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(sDescri) & "'"

        sCampos = sCampos & ",strEstado"
        sValores = sValores & ",'Pendiente'"

        objFunciones.ExecuteSql("INSERT INTO OrdenReparacion (" & sCampos & ")" & _
                                " VALUES (" & sValores & ")")

        'Actualizamos los datos del Almacen
        objFunciones.ExecuteSql("UPDATE Almacen" & grdLineasView.GetFocusedRowCellValue("numCdAlmacen") & _
                                " SET nReparaciones=nReparaciones+(" & objFunciones.PuntosXComas(nCantidad, False) & _
                                "), nDisponibleEans=nDisponibleEans-(" & objFunciones.PuntosXComas(nCantidad, False) & _
                                ") WHERE IdArticulo='" & sRef & "'")

    End Sub

    ''' <summary>
    ''' Validates the date, the receiving user and the quantity, then either closes a "." line
    ''' outright or hands over to AceptarDevo.
    ''' </summary>
    Private Sub cmdDevolParcial_Click(sender As System.Object, e As System.EventArgs) Handles cmdDevolParcial.Click

        If Not IsDate(dtFechaDevolucion.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de la Devolución del Material.", False, False, False, "", "")
            dtFechaDevolucion.Focus()
            Exit Sub
        End If

        If slueUsuarioRecepciona.Text = "" Or slueUsuarioRecepciona.Text = " " Then
            objMsgBoxVoz.Show("Introduzca el Usuario que Recepciona la Mercancia", False, False, False, "", "")
            slueUsuarioRecepciona.ShowPopup()
            Exit Sub
        End If

        ' An empty or zero quantity becomes 1, so the zero check that follows finds 1 after these
        ' two assignments.
        If txtCantidadADevolver.Text = "" Then
            txtCantidadADevolver.EditValue = 1
        End If

        If txtCantidadADevolver.EditValue = 0 Then
            txtCantidadADevolver.EditValue = 1
        End If

        If txtCantidadADevolver.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la cantidad a devolver", False, False, False, "", "")
            txtCantidadADevolver.Focus()
            Exit Sub
        End If

        ' The quantity is capped at the units still out. For example, with numCantidad 10 and
        ' numDevAlq 7, entering 5 shows the message, resets the field to 3 and stops; the user
        ' must press the button again.
        If txtCantidadADevolver.EditValue > grdLineasView.GetFocusedRowCellValue("numCantidad") - grdLineasView.GetFocusedRowCellValue("numDevAlq") Then
            objMsgBoxVoz.Show("No se pueden Devolver mas Unidades de las Alquiladas", False, False, False, "", "")
            txtCantidadADevolver.EditValue = grdLineasView.GetFocusedRowCellValue("numCantidad") - grdLineasView.GetFocusedRowCellValue("numDevAlq")
            Exit Sub
        End If


        ' "." lines are marked fully returned directly, with no stock movement, no return row and
        ' no email line. The returns query also excludes these references.
        If grdLineasView.GetFocusedRowCellValue("strReferencia") = "." Then

            Dim sSql As String
            sSql = "UPDATE " & sTablaCon & " Set numDevAlq=numCantidad" & _
                    " WHERE strReferencia='" & grdLineasView.GetFocusedRowCellValue("strReferencia") & _
                    "' AND strNumAlbaran='" & grdLineasView.GetFocusedRowCellValue("strNumAlbaran") & _
                    "' AND " & sIdLineaCon & "=" & grdLineasView.GetFocusedRowCellValue(sIdLineaCon)
            objFunciones.ExecuteSql(sSql)
            CargarInfoDevoluciones()

        Else

            AceptarDevo(False)

        End If

    End Sub

    ''' <summary>
    ''' Shows the accept panel only when ConAlbClientes_Pendientes_Dev has no row for this reference
    ''' and note. Otherwise the panel is hidden and no partial return can be started. The same table
    ''' is queried whichever sTabla is set.
    ''' </summary>
    Private Sub grdLineasView_Click(sender As Object, e As EventArgs) Handles grdLineasView.Click

        Dim sSql As String
        Dim dtsExisteLinea As DataTable

        sSql = "SELECT strReferencia, strEan, strNumAlbaran, numCantidad FROM ConAlbClientes_Pendientes_Dev WHERE strReferencia = '" & grdLineasView.GetFocusedRowCellValue("strReferencia") & "' AND strNumAlbaran = '" & grdLineasView.GetFocusedRowCellValue("strNumAlbaran") & "'"
        dtsExisteLinea = objFunciones.LlenarDataTable(sSql)

        'Comprobamos si la linea que hemos leido pertenece a una nueva linea o a una ya devuelta
        If dtsExisteLinea.Rows.Count > 0 Then
            PanelAceptar.Visible = False
        Else
            PanelAceptar.Visible = True
            ' Prefills the pending units, e.g. 10 rented with 4 returned gives 6.
            txtCantidadADevolver.EditValue = grdLineasView.GetFocusedRowCellValue("numCantidad") - grdLineasView.GetFocusedRowCellValue("numDevAlq")
        End If

    End Sub

    Private Sub grdLineasView_FocusedColumnChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedColumnChangedEventArgs) Handles grdLineasView.FocusedColumnChanged

        ' Re-runs the same pending check and prefill when the focused column changes.
        grdLineasView_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Returns every checked line in full, then logs, emails the accumulated summary and closes the
    ''' form. Rows are read by index from 0 to RowCount-1, not through focus.
    ''' </summary>
    Private Sub cmdDevolucionTotal_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdDevolucionTotal.ElementClick

        If grdLineasView.RowCount = 0 Then
            Exit Sub
        End If

        If Not IsDate(dtFechaDevolucion.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de la Devolución del Material.", False, False, False, "", "")
            dtFechaDevolucion.Focus()
            Exit Sub
        End If

        If slueUsuarioRecepciona.Text = "" Or slueUsuarioRecepciona.Text = " " Then
            objMsgBoxVoz.Show("Introduzca el Usuario que Recepciona la Mercancia", False, False, False, "", "")
            slueUsuarioRecepciona.ShowPopup()
            Exit Sub
        End If

        Dim nMsg As MsgBoxResult
        nMsg = objMsgBoxVoz.Show("¿Desea Realizar la Devolución del Material Seleccionado?", False, True, False, "", "")
        If Not nMsg = MsgBoxResult.Yes Then
            Exit Sub
        End If

        AbrirFrmEspere()

        'Desde la primera línea del Grid
        grdLineasView.MoveFirst()

        Dim sSql As String
        Dim nRowActual As Integer

        ' The header is put in front of any lines left from earlier partial returns in this
        ' session; the lines added by the loop are appended after it.
        sBody = "Albarán Nº          Cant.  Referencia      Descripción" & sBody

        'Ahora recorremos todo el Grid hasta llegar a la ultima línea
        For nRowActual = 0 To grdLineasView.RowCount - 1

            'Comprueba si selecciono la linea
            If grdLineasView.GetRowCellValue(nRowActual, "bolSelected") = True Then

                'Compruebo que la linea tenga unidades Pendientes de Devolucion
                If grdLineasView.GetRowCellValue(nRowActual, "numCantidad") - grdLineasView.GetRowCellValue(nRowActual, "numDevAlq") <> 0 Then

                    'Devuelve una linea
                    Devolucion(objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(nRowActual, "numCdAlmacen")), grdLineasView.GetRowCellValue(nRowActual, "numCantidad") - objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(nRowActual, "numDevAlq")), grdLineasView.GetRowCellValue(nRowActual, "strReferencia"), objFunciones.QuitarNulo(grdLineasView.GetRowCellValue(nRowActual, "strDescripcion")), objFunciones.QuitarNulo(grdLineasView.GetRowCellValue(nRowActual, "strLote")), objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(nRowActual, sIdLineaCon)), True, 0)

                    'Marca la linea como devuelta
                    sSql = "UPDATE " & sTablaCon & " Set numDevAlq=numCantidad" & _
                           " WHERE strReferencia='" & grdLineasView.GetRowCellValue(nRowActual, "strReferencia") & _
                           "' AND strNumAlbaran='" & grdLineasView.GetRowCellValue(nRowActual, "strNumAlbaran") & _
                           "' AND " & sIdLineaCon & "=" & grdLineasView.GetRowCellValue(nRowActual, sIdLineaCon)
                    objFunciones.ExecuteSql(sSql)

                    ' Every row comes from a query filtered by sNumAlbaran, so this reassignment
                    ' gives the same number.
                    sNumAlbaran = grdLineasView.GetRowCellValue(nRowActual, "strNumAlbaran")

                End If

            End If

        Next


        Dim sNombreCliente As String

        sNombreCliente = objFunciones.Vinculo("AlbClientes", "strNomCliente", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.EsCadena, Funciones.NumTipoDato.EsCadena, "")

        InsertarLineaControlAlquiler(sNumAlbaran, "Albarán Venta", objFunciones.Usuario, "DEVOLUCIÓN REALIZADA")


        'Envia el Email sBody
        sBody = "Cliente: " & sNombreCliente & vbCrLf & _
                "Usuario " & objFunciones.Usuario & vbCrLf & _
                "Devuelve el Material: " & txtNombreDevuelve.Text & vbCrLf & "Entrada de Material" & vbCrLf & sBody
        If objConfiguracion.struConfiUsuarios.AvisoEmailEntMat <> "" Then
            EnviarEmailEntradaMaterial(sBody)
        End If
        ' Cleared whether or not an email was sent, so the Closed handler triggered by Me.Close
        ' finds it empty and does not send it again.
        sBody = ""

        objAvisosAlquiler.DevolAlbaranVenta(sNumAlbaran, False)

        CerrarFrmEspere()
        ' Closing runs frmDevolArticulos_Closed, which calls EliminaBloqueo for the note.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Prints every return of the note, choosing the client or supplier report from sTablaDev.
    ''' </summary>
    Private Sub cmdImprimirTodo_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdImprimirTodo.ElementClick

        If sTablaDev = "ConAlbClientes_Dev" Then
            objInformes.MuestraFormatos("Devoluciones Alquiler Clientes", "Devoluciones Clientes", " WHERE ConAlbClientes_Dev.strNumAlbaran='" & sNumAlbaran & "'", False, "")
        Else
            objInformes.MuestraFormatos("Devoluciones Alquiler Proveedores", "Devoluciones Proveedores", " WHERE ConAlbProveedores_Dev.strNumAlbaran='" & sNumAlbaran & "'", False, "")
        End If

    End Sub

    ''' <summary>
    ''' Repair and agenda are exclusive: checking repair disables the agenda box and fills the
    ''' incidence text that Devolucion stores in memIncidencias.
    ''' </summary>
    Private Sub chkReparacion_CheckedChanged(sender As Object, e As EventArgs) Handles chkReparacion.CheckedChanged

        If chkReparacion.Checked Then
            chkEnviaAgendaPenDev.Enabled = False
            txtIncidencias.Text = "Reparación"
        Else
            chkEnviaAgendaPenDev.Enabled = True
            txtIncidencias.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Checking agenda disables repair and unchecks it. If repair was checked, its handler then
    ''' clears the incidence text and re-enables the agenda box.
    ''' </summary>
    Private Sub chkEnviaAgendaPenDev_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnviaAgendaPenDev.CheckedChanged

        If chkEnviaAgendaPenDev.Checked Then
            chkReparacion.Enabled = False
            chkReparacion.Checked = False
        Else
            chkReparacion.Enabled = True
            txtIncidencias.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Filters also on fecFecha with the same dd/MM/yyyy format that Devolucion writes, so only
    ''' returns dated on the selected day are printed.
    ''' </summary>
    Private Sub cmdImprimirPorDia_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdImprimirPorDia.ElementClick

        If sTablaDev = "ConAlbClientes_Dev" Then
            objInformes.MuestraFormatos("Devoluciones Alquiler Clientes", "Devoluciones Clientes", " WHERE ConAlbClientes_Dev.strNumAlbaran='" & sNumAlbaran & "' AND ConAlbClientes_Dev.fecFecha='" & Format(dtFechaDevolucion.EditValue, "dd/MM/yyyy") & "'", False, "")
        Else
            objInformes.MuestraFormatos("Devoluciones Alquiler Proveedores", "Devoluciones Proveedores", " WHERE ConAlbProveedores_Dev.strNumAlbaran='" & sNumAlbaran & "' AND ConAlbProveedores_Dev.fecFecha='" & Format(dtFechaDevolucion.EditValue, "dd/MM/yyyy") & "'", False, "")
        End If

    End Sub

    'bRefresLineas: Sirve para evitar un bucle infinito de actualizar lineas, en el grid
    Private Sub Devolucion(ByVal nCdAlma As Integer, ByVal nCanti As Single, ByVal sRef As String, ByVal sDescri As String, _
                            ByVal sLote As String, ByVal nIdLinea As Long, ByVal bRefresLineas As Boolean, ByVal nCantiPend As Single)

        ' Nothing converts to 0 for an Integer, so a line with warehouse 0 records no return at
        ' all.
        If nCdAlma = Nothing Then Exit Sub

        Dim sCampos As String
        Dim sValores As String
        Dim sSql As String

        ' Read once so that the agenda row and the return row carry the same date.
        Dim dFechaDevol As Date = dtFechaDevolucion.EditValue


        'MUEVE EL MATERIAL AL ALMACEN DE SEGUN SU CATEGORIA DE VENTAS
        If sTabla = "AlbClientes" Then

            ' For customer notes the stock is moved back either way; the agenda option also
            ' records the units as pending in AgendaPendienteDev.
            If chkEnviaAgendaPenDev.Checked = False Then

                objFunciones.MoverAlmacenALQUILER("DEVOLUCION ALQUILER", sRef, nCdAlma, nCanti)

            Else    'Crea la Agenda de Perdida de Material

                ' The new Id is obtained from ContadorPorMaximo on AgendaPendienteDev before the
                ' insert.
                Dim nMaxId As Long = objFunciones.ContadorPorMaximo("AgendaPendienteDev", "Id")

                sCampos = "Id"
                sValores = nMaxId

                sCampos = sCampos & ",fecPrevistaDevo"
                sValores = sValores & ",'" & Format(dFechaDevol, "dd/MM/yyyy") & "'"

                sCampos = sCampos & ",strNumAlbaran"
                sValores = sValores & ",'" & sNumAlbaran & "'"

                sCampos = sCampos & ",numCdCliente"
                sValores = sValores & "," & nCodigo

                sCampos = sCampos & ",strNombre"
                sValores = sValores & ",'" & sNombre & "'"

                sCampos = sCampos & ",strReferencia"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(sRef) & "'"

                sCampos = sCampos & ",strDescripcion"
                sValores = sValores & ",'" & objFunciones.QuitarNulo(sDescri) & "'"

                sCampos = sCampos & ",numCantidad"
                sValores = sValores & "," & objFunciones.PuntosXComas(nCanti, False)

                sCampos = sCampos & ",numCdAlmacen"
                sValores = sValores & "," & nCdAlma

                Dim nIdEvento As Long = objFunciones.Vinculo("AlbClientes", "numIdEvento", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.EsCadena, Funciones.NumTipoDato.EsNumero, "")

                ' Event details are added only when the note has a non-zero numIdEvento.
                If nIdEvento <> Nothing Then

                    Dim sLugar As String = objFunciones.Vinculo("CRM_Eventos", "sLugar", "numID", nIdEvento, Funciones.NumTipoDato.EsNumero, Funciones.NumTipoDato.EsCadena, "")
                    Dim nIdEspac As Long = objFunciones.Vinculo("CRM_Eventos", "numIdEspacio", "numID", nIdEvento, Funciones.NumTipoDato.EsNumero, Funciones.NumTipoDato.EsNumero, "")
                    Dim sNombreEspacio As String = objFunciones.Vinculo("CRM_Espacios", "strEspacio", "numIdEspacio", nIdEspac, Funciones.NumTipoDato.EsNumero, Funciones.NumTipoDato.EsCadena, "")
                    Dim sNombreEvent As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", nIdEvento, Funciones.NumTipoDato.EsNumero, Funciones.NumTipoDato.EsCadena, "")

                    sCampos = sCampos & ",strLugar"
                    sValores = sValores & ",'" & objFunciones.QuitarNulo(sLugar) & "'"

                    sCampos = sCampos & ",strNombreEspacio"
                    sValores = sValores & ",'" & objFunciones.QuitarNulo(sNombreEspacio) & "'"

                    sCampos = sCampos & ",IdEvento"
                    sValores = sValores & "," & nIdEvento

                    sCampos = sCampos & ",strNombreEvento"
                    sValores = sValores & ",'" & objFunciones.QuitarNulo(sNombreEvent) & "'"

                End If

                sSql = "INSERT INTO AgendaPendienteDev (" & sCampos & ")" & _
                                " VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql)

                objFunciones.MoverAlmacenALQUILER("DEVOLUCION ALQUILER", sRef, nCdAlma, nCanti)

                ' The units are moved back and then counted as agenda-pending rather than
                ' available. For example, 2 units in warehouse 5 add 2 to nAgendaPend and subtract
                ' 2 from nDisponibleEans in Almacen5.
                sSql = "UPDATE Almacen" & nCdAlma & _
                " SET nAgendaPend=nAgendaPend+(" & objFunciones.PuntosXComas(nCanti, False) & ")" & _
                 ", nDisponibleEans = nDisponibleEans-(" & objFunciones.PuntosXComas(nCanti, False) & ")" & _
                " WHERE IdArticulo='" & sRef & "'"
                objFunciones.ExecuteSql(sSql)

            End If

        Else    'Devolucion por compras

            ' Supplier notes use a different movement type and have no agenda option.
            objFunciones.MoverAlmacenALQUILER("DEVOLUCION ALQUILER COMPRAS", sRef, nCdAlma, nCanti)

        End If


        'REALIZAMOS LA DEVOLUCION CON FECHA Y ASIGNAMOS LA DEVOLUCION DINAMICAMENTE
        'AÑADIMOS DATOS AL NUMERO DE DEVOLUCIONES AL CONTENIDO DEL ALBARAN
        sSql = "UPDATE " & sTablaCon & _
                " Set numDevAlq=numDevAlq+(" & objFunciones.PuntosXComas(nCanti, False) & ")" & _
                " WHERE strReferencia='" & sRef & _
                "' AND strNumAlbaran='" & sNumAlbaran & _
                "' AND " & sIdLineaCon & "=" & nIdLinea
        objFunciones.ExecuteSql(sSql)

        'CREAMOS UNA NUEVA DEVOLUCION Y LA REGISTRAMOS
        Dim nArtDevo As Long = objFunciones.ContadorPorMaximo(sTablaDev, "numId")
        sCampos = "numCdAlmacen"
        sValores = nCdAlma

        sCampos = sCampos & ",numID"
        sValores = sValores & "," & nArtDevo

        sCampos = sCampos & ",strNumAlbaran"
        sValores = sValores & ",'" & sNumAlbaran & "'"

        sCampos = sCampos & ",strReferencia"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(sRef) & "'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(sDescri) & "'"

        sCampos = sCampos & ",numCantidad"
        sValores = sValores & "," & objFunciones.PuntosXComas(nCanti, False)

        sCampos = sCampos & ",fecFecha"
        sValores = sValores & ",'" & Format(dFechaDevol, "dd/MM/yyyy") & "'"

        sCampos = sCampos & ",strNombre"
        ' Single quotes are doubled only in the returner's name and the incidence text.
        sValores = sValores & ",'" & objFunciones.QuitarNulo(txtNombreDevuelve.Text).Replace("'", "''") & "'"

        sCampos = sCampos & ",numPendientes"
        sValores = sValores & "," & objFunciones.PuntosXComas(nCantiPend, False)

        sCampos = sCampos & ",strNombreRecoge"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(slueUsuarioRecepciona.Text) & "'"

        sCampos = sCampos & ",memIncidencias"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(txtIncidencias.Text).Replace("'", "''") & "'"

        sCampos = sCampos & ",strNumOrdenRep"
        ' Stores the text shown in lblNumOrden with the return.
        sValores = sValores & ",'" & objFunciones.QuitarNulo(lblNumOrden.Text) & "'"

        sCampos = sCampos & ",strLote"
        sValores = sValores & ",'" & objFunciones.QuitarNulo(sLote) & "'"

        sCampos = sCampos & ", bolReparacion"
        ' CLng of a Boolean gives -1 for True and 0 for False, so this value is stored.
        sValores = sValores & "," & CLng(chkReparacion.Checked)

        ' The line ID goes into nIdConAlbProve for ConAlbProveedores and into nIdConAlbCliente for
        ' any other lines table.
        If sTablaCon = "ConAlbProveedores" Then
            sCampos = sCampos & ", nIdConAlbProve"
        Else
            sCampos = sCampos & ", nIdConAlbCliente"
        End If

        sValores = sValores & "," & nIdLinea

        If chkEnviaAgendaPenDev.Checked Then
            sCampos = sCampos & ",strAgendaDev"
            sValores = sValores & ",'" & objFunciones.QuitarNulo("Esta Referencia está en la Agenda de Devoluciones") & "'"
        End If

        sSql = "INSERT INTO " & sTablaDev & " (" & sCampos & ")" & _
                " VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        ' Adds one summary line for the email; the total-return handler or the Closed handler
        ' later adds the header and customer details.
        sBody = sBody & vbCrLf & sNumAlbaran & "      " & nCanti & "          " & sRef & "          " & sDescri

        ' ************* CONTROL DE DISPONIBLES *******************
        If objConfiguracion.struConfiGeneral.ControlDisponibilidad And bAlquiler And sRef <> "." Then

            Select Case sTabla
                Case "AlbClientes"  'Albarán Venta
                    'RECALCULA EN LA TABLA CONTROL DE DISPONIBLES
                    sSql = "UPDATE ControlDisponibles" & _
                            " SET numAlquiladas=numAlquiladas-(" & objFunciones.PuntosXComas(nCanti, False) & ")" & _
                            " WHERE strReferencia='" & sRef & _
                            "' AND strNumAlbaran='" & sNumAlbaran & _
                            "' AND nIdLinAlbaran=" & nIdLinea
                    objFunciones.ExecuteSql(sSql)

                    'SI NUMALQUILADAS = 0 LO ELIMINARA EL REGISTRO DE LAS LINEAS DE EVENTOS
                    sSql = "DELETE FROM ControlDisponibles" & _
                            " WHERE numAlquiladas=0 AND strReferencia='" & sRef & _
                            "' AND strNumAlbaran='" & sNumAlbaran & _
                            "' AND nIdLinAlbaran=" & nIdLinea
                    objFunciones.ExecuteSql(sSql)
                Case "AlbProveedores"   'Albarán Compra
                    'RECALCULA EN LA TABLA CONTROL DE DISPONIBLES
                    sSql = "UPDATE ControlDisponibles" & _
                            " SET numAlquiladasProve=numAlquiladasProve-(" & objFunciones.PuntosXComas(nCanti, False) & ")" & _
                            " WHERE strReferencia='" & sRef & _
                            "' AND strNumAlbaranProve='" & sNumAlbaran & _
                            "' AND nIdLinAlbaranProve=" & nIdLinea
                    objFunciones.ExecuteSql(sSql)

                    'SI NUMALQUILADAS = 0 LO ELIMINARA EL REGISTRO DE LAS LINEAS DE EVENTOS
                    sSql = "DELETE FROM ControlDisponibles" & _
                            " WHERE numAlquiladasProve=0 AND strReferencia='" & sRef & _
                            "' AND strNumAlbaranProve='" & sNumAlbaran & _
                            "' AND nIdLinAlbaranProve=" & nIdLinea
                    objFunciones.ExecuteSql(sSql)
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Calls EliminaBloqueo for the note and, if partial returns left text in sBody, builds and
    ''' emails the same summary as the total return.
    ''' </summary>
    Private Sub frmDevolArticulos_Closed(sender As Object, e As EventArgs) Handles Me.Closed

        'ELIMINA EL BLOQUEO DEL REGISTRO
        objBloqueos.EliminaBloqueo(sTabla, sNumAlbaran, objFunciones.UsuarioNum)

        'Si hubiera alguna devolucion realizada la envia por correo
        If sBody <> "" Then

            ' Only partial returns reach this point with text, because the total return clears
            ' sBody before closing.
            sBody = "Albarán Nº          Cant.  Referencia      Descripción" & vbCrLf & sBody

            Dim sNombreCliente As String

            sNombreCliente = objFunciones.Vinculo("AlbClientes", "strNomCliente", "strNumAlbaran", sNumAlbaran, Funciones.NumTipoDato.EsCadena, Funciones.NumTipoDato.EsCadena, "")
            sBody = "Cliente: " & sNombreCliente & vbCrLf & _
                    "Usuario " & objFunciones.Usuario & vbCrLf & _
                    "Devuelve el Material: " & txtNombreDevuelve.Text & vbCrLf & "Entrada de Material" & vbCrLf & sBody
            If objConfiguracion.struConfiUsuarios.AvisoEmailEntMat <> "" Then
                EnviarEmailEntradaMaterial(sBody)
            End If
            ' Cleared even when no email address is configured.
            sBody = ""
        End If

    End Sub

End Class
