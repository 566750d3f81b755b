' Manages the event's route sheets, technician assignments and the customer orders linked to the
' event, all inside the event information control. Route sheets are created per event day and then
' listed for selection. Technicians are assigned through a selection dialog that first checks for
' clashes with other sheets and the general calendar. Each operator's stored review documents can
' be exported into a per-event temporary folder and zipped to a chosen location. Orders are linked
' to the event and project through CRM_Eventos_Pedidos and shown as a master grid with their lines
' as details. Most methods read the shared fields nIdEvento, sNombreEvento and bOperTieneDoc.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraRichEdit.API.Native
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The operator cell opens a selection dialog rather than being typed into, and a cell that
    ''' already holds a nonzero operator code cannot be edited at all. A chosen operator is written
    ''' to the row only after both clash checks pass or the user chooses to continue; answering No
    ''' leaves the row unchanged.
    ''' </summary>
    Private Sub GridTecnicoslView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridTecnicoslView.ShowingEditor
        Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        view = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        If view.FocusedColumn.FieldName = "numCdOperario" AndAlso BloquearCeldaKit(view, view.FocusedRowHandle) = True Then
            e.Cancel = True
        Else
            If view.FocusedColumn.FieldName = "numCdOperario" Then
                Dim frmSelCampos As New frmSeleccionarOperario()
                Call frmSelCampos.ShowDialog()

                ' A code of zero or less means the dialog closed without a selection, so nothing
                ' is checked or assigned.
                If frmSelCampos.nCdOper > 0 Then
                    Dim dt As DataTable
                    Dim dr As DataRow
                    Dim sSQL As String

                    ' Finds any route sheet on the focused row's day that already has this
                    ' operator, in any event. Only the first match is named in the warning.
                    sSQL = "SELECT numIdEvento FROM CRM_HojasRuta_Operarios WHERE numCdOperario=" & frmSelCampos.nCdOper & " AND fecFechaDia='" & Format(GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia"), "dd/MM/yyyy") & "'"
                    dt = objFunciones.LlenarDataTable(sSQL)
                    If dt.Rows.Count > 0 Then
                        dr = dt.Rows(0)
                        Dim sEvento As String = objFunciones.Vinculo("CRM_Eventos", "strNombreCliente", "numID", dr("numIdEvento"))
                        Dim Resp As MsgBoxResult = objMsgBoxVoz.Show(frmSelCampos.sNomOper & vbCrLf & vbCrLf & " Trabaja ese día en el Evento: " & vbCrLf & vbCrLf & sEvento & vbCrLf & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True)
                        If Resp = MsgBoxResult.No Then
                            Exit Sub
                        End If
                    End If

                    ' A second check against the general calendar. A numCdAsistencia of 0 is not
                    ' treated as a commitment, so only nonzero codes raise a warning.
                    sSQL = "SELECT numCdAsistencia FROM CalendarioGeneral WHERE numCdOperario=" & frmSelCampos.nCdOper & " AND fFechaIni ='" & Format(GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia"), "dd/MM/yyyy") & "'"
                    dt = objFunciones.LlenarDataTable(sSQL)
                    If dt.Rows.Count > 0 Then
                        dr = dt.Rows(0)

                        If dr("numCdAsistencia") <> 0 Then
                            Dim sOcupado As String = objFunciones.Vinculo("Asistencias", "sNombre", "nCd", dr("numCdAsistencia"))
                            Dim Rsp As MsgBoxResult = objMsgBoxVoz.Show(frmSelCampos.sNomOper & " está Ocupado este Día por:" & vbCrLf & vbCrLf & sOcupado & vbCrLf & vbCrLf & "¿Desea Continuar?", False, True)

                            If Rsp = MsgBoxResult.No Then
                                Exit Sub
                            End If
                        End If
                    End If

                    GridTecnicoslView.SetRowCellValue(view.FocusedRowHandle, "numCdOperario", frmSelCampos.nCdOper)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the row already holds a nonzero operator code. An empty cell gives False:
    ''' a DBNull value makes Convert.ToInt32 throw, and the Catch returns False, so the cell stays
    ''' open for a first assignment.
    ''' </summary>
    Private Function BloquearCeldaKit(view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, row As Integer) As Boolean
        Try
            Dim valor As String = Convert.ToInt32(view.GetRowCellValue(row, "numCdOperario"))
            If valor <> 0 Then
                Return True
            Else
                Return False
            End If
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A right-click on a data row suppresses the grid's own menu and shows PopupMenu1 instead.
    ''' e.Point is converted to screen coordinates through the grid control so the menu opens under
    ''' the cursor.
    ''' </summary>
    Public Sub gridView1_PopupMenuShowing(sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.PopupMenuShowingEventArgs) Handles GridTecnicoslView.PopupMenuShowing
        If e.HitInfo.HitTest = DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitTest.Row Then
            e.Allow = False
            PopupMenu1.ShowPopup(GridTecnicos.PointToScreen(e.Point))
        End If
    End Sub

    ''' <summary>
    ''' Opens the payment groups dialog for the focused technician row and fills it from that row
    ''' and the current event. After the dialog closes, the row's other-payments total is
    ''' recalculated from the saved groups and written both to the grid and to
    ''' CRM_HojasRuta_Operarios.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As ItemClickEventArgs)
        Dim sSQL As String
        Dim frmGrupos As New frmGruposPagosOperHR
        frmGrupos.txtNumHojaRuta.Text = GridTecnicoslView.GetFocusedRowCellValue("strNumHojaRuta")
        frmGrupos.txtEvento.Text = lblEvento.Text
        ' Only the surname is looked up here, because the grid row holds just the first name in
        ' strNomOperario.
        Dim sApellidos As String = objFunciones.Vinculo("Operarios", "strApellidos", "numCodigo", GridTecnicoslView.GetFocusedRowCellValue("numCdOperario"))
        frmGrupos.txtOperario.Text = GridTecnicoslView.GetFocusedRowCellValue("strNomOperario") & " " & sApellidos
        frmGrupos.txtCdOperario.EditValue = GridTecnicoslView.GetFocusedRowCellValue("numCdOperario")
        frmGrupos.dtDia.EditValue = GridTecnicoslView.GetFocusedRowCellValue("fecFechaDia")
        frmGrupos.txtIdHojaRuta.EditValue = GridTecnicoslView.GetFocusedRowCellValue("numID")
        frmGrupos.txtIdEvento.EditValue = nIdEvento
        Call frmGrupos.ShowDialog()

        ' A SUM with no GROUP BY always returns exactly one row, with a null total when the sheet
        ' has no payment groups. The Rows.Count test therefore always passes, and the total is
        ' passed through QuitarNuloN before it is used.
        sSQL = "SELECT SUM(numImporte) AS nTotal FROM CRM_GrupoPagos_Operarios WHERE numIdHojaRuta = " & GridTecnicoslView.GetFocusedRowCellValue("numId")
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSQL)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            GridTecnicoslView.SetRowCellValue(GridTecnicoslView.FocusedRowHandle, "numOtrosPagos", objFunciones.QuitarNuloN(dr("nTotal")))
            sSQL = "UPDATE CRM_HojasRuta_Operarios SET numOtrosPagos=" & objFunciones.PuntosXComas(objFunciones.QuitarNuloN(dr("nTotal")), False) & " WHERE numId=" & GridTecnicoslView.GetFocusedRowCellValue("numId")
            objFunciones.ExecuteSql(sSQL)
        End If
    End Sub

    ''' <summary>
    ''' Makes sure the event has one route sheet per day from its start date to its end date, then
    ''' loads the list of days into grdDiasEvento. Both event dates must hold values, because they
    ''' are assigned straight to DateTime variables. If the event row is missing, no sheets are
    ''' created, but the day grid is still loaded from whatever sheets already exist.
    ''' </summary>
    Public Sub ComprobarExistenHojasRuta()
        Dim sSQL As String
        Dim dt As DataTable
        Dim dr As DataRow

        sSQL = "SELECT fFechaEvento, fFechaEventoFin FROM CRM_Eventos WHERE numID=" & nIdEvento
        dt = objFunciones.LlenarDataTable(sSQL)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            Dim fFechaInicial As DateTime = dr("fFechaEvento")
            Dim fFehaFinal As DateTime = dr("fFechaEventoFin")

            ' Inicializar la fecha actual al valor de fFechaInicial
            Dim fechaActual As DateTime = fFechaInicial
            ' Bucle que se repite hasta que la fecha actual sea mayor que fFehaFinal
            Dim lInicio As Long = fFechaInicial.Ticks
            Dim lFin As Long = fFechaInicial.AddDays(1).Ticks
            Dim lIntervalo As Long = lFin - lInicio

            ' Steps one day at a time from the start to the end of the event, inclusive.
            ' lIntervalo is one day in ticks (864,000,000,000), so a three-day event gives three
            ' iterations. If the end day is earlier than the start day, the loop does not run and no sheet
            ' is created.
            For Dia As Long = fFechaInicial.Date.Ticks To fFehaFinal.Date.Ticks Step lIntervalo
                fechaActual = New Date(Dia)
                sSQL = "SELECT strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento=" & nIdEvento & " AND fecDiaEvento='" & Format(fechaActual, "dd/MM/yyyy") & "'"
                dt = objFunciones.LlenarDataTable(sSQL)

                ' A sheet is created only for a day with none, so calling this method again does
                ' not duplicate sheets.
                If dt.Rows.Count = 0 Then
                    CrearHojaRuta(fechaActual)
                End If
            Next
        End If

        Dim dgDias As New Funciones.DiseñoGrid
        sSQL = "SELECT DISTINCT fecDiaEvento, strInfoDia, strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento=" & nIdEvento & " ORDER BY fecDiaEvento "
        dt = objFunciones.LlenarDataTable(sSQL)
        dgDias.sDatosGridView = {{"Día", "fecDiaEvento", "80", "Fecha"}, {"Nº Hoja Ruta", "strNumHojaRuta", "150", "Texto"}, {"Descripción", "strInfoDia", "150", "Texto"}}

        ' bRejillaPrimeraVez is passed through to the grid builder, and it also decides below
        ' whether the check-mark selection helper is attached.
        grdDiasEvento.DataSource = objDesignerGridBand.CrearColumnasGrid(grdDiasEvento, grdDiasEventoView, "Días del Evento", dgDias.sDatosGridView, "DIAS DEL EVENTO", "CRM_HojasRuta", sSQL, False, bRejillaPrimeraVez)
        grdDiasEventoView.OptionsView.ShowViewCaption = True
        grdDiasEventoView.OptionsBehavior.Editable = True
        ' The sheet number is loaded but hidden; the day grid shows only the date and the editable
        ' day description.
        grdDiasEventoView.Columns("strNumHojaRuta").Visible = False
        grdDiasEventoView.Columns("strInfoDia").OptionsColumn.AllowEdit = True

        If Not bRejillaPrimeraVez Then
            GridCheckGroup = New Funciones.GridCheckMarksSelection(grdDiasEventoView)
        End If
    End Sub

    ''' <summary>
    ''' Inserts one route sheet for the given day. Its number comes from a series-A counter keyed by
    ''' the current calendar year, not the event's year, so numbering restarts each year a sheet is
    ''' created.
    ''' </summary>
    Private Sub CrearHojaRuta(ByVal fFechaInicial As DateTime)
        Dim sNumHojaRuta As Long = objFunciones.Contador("HOJASRUTACRM" & Year(Now), "A")
        Dim strNumRuta As String = objFunciones.ComponerNumeroDoc("A", Year(Now), sNumHojaRuta)
        'Añadimos la Hoja de Ruta a la Tabla CRM_HojasRuta
        Dim sCampos, sValores As String
        sCampos = "strNumHojaRuta"
        sValores = "'" & strNumRuta & "'"
        sCampos &= ",fecDiaEvento"
        sValores &= ",'" & Format(fFechaInicial, "dd/MM/yyyy") & "'"
        sCampos &= ",nIdEvento"
        sValores &= "," & nIdEvento
        Dim sSQL As String = "INSERT INTO CRM_HojasRuta (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSQL)
    End Sub

    ''' <summary>
    ''' Exports the documents of every operator in the technician grid. Each operator gets a
    ''' subfolder under C:\Temp\&lt;event name&gt;, and the folder is then zipped into a directory
    ''' chosen by the user. bOperTieneDoc is set by ExtraerDocumentosOperario while the folders are
    ''' filled, and it is reset at the end so the next export starts clear.
    ''' </summary>
    Private Sub cmdDescargarDocOpe_Click(sender As Object, e As EventArgs) Handles cmdDescargarDocOpe.Click
        If objMsgBoxVoz.Show("¿Desea Enviar la Documentación de los Operarios?", False, True) = MsgBoxResult.Yes Then
            Dim dt As DataTable
            Dim dr As DataRow
            My.Computer.FileSystem.CreateDirectory("C:\Temp\" & sNombreEvento)
            ' The technician grid's DataSource must be a DataTable for this cast and the row loop
            ' to work.
            dt = GridTecnicos.DataSource
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                For Each dr In dt.Rows
                    ' Rows with no operator assigned are skipped. Two operators with the same name
                    ' share one subfolder.
                    If Not IsDBNull(dr("numCdOperario")) Then
                        BuscarDocumentosOper(dr("numCdOperario"), objFunciones.QuitarNulo(dr("strNomOperario")))
                    End If
                Next
            End If
            If bOperTieneDoc Then
                If File.Exists("C:\Temp\" & sNombreEvento & ".zip") Then
                    File.Delete("C:\Temp\" & sNombreEvento & ".zip")
                End If

                ' SelectedPath shows this dialog picks a folder rather than a file.
                ' ZipFile.CreateFromDirectory fails if the target zip already exists, so any
                ' earlier zip is deleted first; File.Delete does not fail when the file is absent.
                If openFileDialog1.ShowDialog() = DialogResult.OK Then
                    File.Delete(openFileDialog1.SelectedPath & "\" & sNombreEvento & ".zip")
                    System.IO.Compression.ZipFile.CreateFromDirectory("C:\Temp\" & sNombreEvento, openFileDialog1.SelectedPath & "\" & sNombreEvento & ".zip")
                    ' The temporary folder is removed only after a successful zip. On cancel, or
                    ' when no documents were found, it stays in C:\Temp.
                    System.IO.Directory.Delete("C:\Temp\" & sNombreEvento, True)
                    objMsgBoxVoz.Show("Archivo Comprimido creado con Éxito")
                Else
                    objMsgBoxVoz.Show("Proceso Cancelado, No se Creará el Archivo Comprimido")
                End If
            Else
                objMsgBoxVoz.Show("No se ha encontrado Documentación de Operarios")
            End If
            bOperTieneDoc = False
        End If
    End Sub
    ''' <summary>
    ''' Creates the operator's subfolder only when the operator has at least one review row not
    ''' flagged bolNoEnviarCRM. Otherwise no folder is made and nothing is extracted.
    ''' </summary>
    Private Sub BuscarDocumentosOper(ByVal numCdOperario As Integer, ByVal sNombreCarpeta As String)
        Dim sSQL As String
        Dim dt As DataTable
        Dim dr As DataRow

        sSQL = "SELECT * FROM Operarios_Revisiones WHERE numCdOperario=" & numCdOperario & " AND bolNoEnviarCRM=0 "

        dt = objFunciones.LlenarDataTable(sSQL)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            My.Computer.FileSystem.CreateDirectory("C:\Temp\" & sNombreEvento & "\" & sNombreCarpeta)
            ExtraerDocumentosOperario(numCdOperario, sNombreCarpeta)
        End If
    End Sub

    ''' <summary>
    ''' Writes each sendable review file to the operator's subfolder. Review rows are joined to
    ''' Revisiones so each file is named after its review type plus its stored extension. Rows whose
    ''' bArchivo is not True hold no file, are skipped and do not set bOperTieneDoc. Two rows with
    ''' the same review name and extension map to the same path.
    ''' </summary>
    Private Sub ExtraerDocumentosOperario(ByVal numCdOperario As Integer, ByVal sNombreCarpeta As String)
        Dim sSQL As String
        Dim dt As DataTable
        Dim dr As DataRow

        sSQL = "SELECT Operarios_Revisiones.numID, Operarios_Revisiones.memArchivo, Operarios_Revisiones.bArchivo, " &
    "Operarios_Revisiones.numIdRevision, Operarios_Revisiones.strExt, Revisiones.strRevision " &
    "FROM Operarios_Revisiones INNER JOIN Revisiones ON Operarios_Revisiones.numIdRevision = Revisiones.numId " &
    "WHERE Operarios_Revisiones.numCdOperario=" & numCdOperario & " AND Operarios_Revisiones.bolNoEnviarCRM=0 "

        dt = objFunciones.LlenarDataTable(sSQL)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)

            Dim abImage() As Byte

            For Each dr In dt.Rows
                If dr("bArchivo") = True Then
                    abImage = CType(dr("memArchivo"), Byte())
                    objFunciones.BytesAArchivo(abImage, "C:\Temp\" & sNombreEvento & "\" & sNombreCarpeta & "\" & dr("strRevision") & dr("strExt"))
                    bOperTieneDoc = True
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Page 3 of the navigation frame is the materials page, and the day-selection panel is hidden
    ''' there.
    ''' </summary>
    Private Sub aceMaterial_Click(sender As Object, e As EventArgs) Handles aceMaterial.Click
        NavigationFrame1.SelectedPageIndex = 3
        PanelSeleccionDias.Visible = False
    End Sub

    ''' <summary>
    ''' Reloads everything about the orders linked to this event and project. The picker offers
    ''' orders whose numIdEvento is this event. The master grid shows the linked orders, and the
    ''' detail view shows their lines grouped by reference group and subgroup. The materials badge
    ''' shows how many orders are linked.
    ''' </summary>
    Private Sub CargarPedidos()
        Dim dsDocVenta As New DataSet
        Dim dcDocVenta As DataTable
        Dim dcDocVentaV As DataTable
        Dim dgDocVenta As New Funciones.DiseñoGrid
        Dim sSQL As String

        sSQL = "SELECT DISTINCT strNumPedido, fecFecha, numCdCliente, strNomCliente, memNotas, strObserva, numTotalImporte FROM PedClientes" &
        " WHERE numIdEvento = " & nIdEvento & " ORDER BY strNumPedido DESC"

        objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, sSQL, "strNumPedido", "Pedido", "numCdCliente", "strNomCliente", "Pedidos del Cliente", "numTotalImporte")

        ' The RIGHT OUTER JOIN keeps link rows whose order is missing from PedClientes; those rows
        ' show an order number with empty customer and date fields.
        sSQL = "SELECT PedClientes.fecFechaEntrega, PedClientes.fecFechaSolicitud, PedClientes.strNomCliente, PedClientes.fecFecha, PedClientes.numTotalImporte, PedClientes.numTotalPedido, 
               PedClientes.strObserva, PedClientes.memNotas, PedClientes.strInfo, CRM_Eventos_Pedidos.numID, CRM_Eventos_Pedidos.strNumPedido, CRM_Eventos_Pedidos.numIdProyecto, CRM_Eventos_Pedidos.numIdEvento " &
               "FROM PedClientes RIGHT OUTER JOIN CRM_Eventos_Pedidos ON PedClientes.strNumPedido = CRM_Eventos_Pedidos.strNumPedido " &
               "WHERE CRM_Eventos_Pedidos.numIdEvento = " & nIdEvento & " AND CRM_Eventos_Pedidos.numIdProyecto =" & txtIdProyecto.EditValue & " ORDER BY PedClientes.fecFecha DESC "
        dgDocVenta.sDatosGridView = {{"Nº Pedido", "strNumPedido", "120", "Texto"},
                        {"Fecha", "fecFecha", "70", "Fecha"},
                        {"F. Inicio", "fecFechaSolicitud", "100", "Fecha"},
                        {"F. Fin", "fecFechaEntrega", "90", "Fecha"},
                        {"Cliente", "strNomCliente", "300", "Texto"},
                        {"Evento", "strObserva", "350", "Texto"},
                        {"ID", "numID", "90", "Entero"},
                        {"Notas", "memNotas", "300", "Texto"},
                        {"Información", "strInfo", "250", "Texto"}}

        dcDocVenta = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, grdDocumentosView, "Evento", dgDocVenta.sDatosGridView, "Evento",
                                                           "CRM_Eventos", sSQL, False, bRejillaPrimeraVez)
        dsDocVenta.Tables.Add(dcDocVenta)
        'hijo
        sSQL = "SELECT ConPedClientes.strNumPedido, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, " &
                "ConPedClientes.numCdAlmacen, ConPedClientes.numCantidad, ConPedClientes.numPrecio, " &
                "ConPedClientes.numServidas, ConPedClientes.numDto, ConPedClientes.numImporte, ConPedClientes.strSubGrupoRef, ConPedClientes.strGrupoRef " &
                "FROM ConPedClientes WHERE ConPedClientes.strReferencia<>'.' " &
                 "ORDER BY ConPedClientes.strReferencia "

        dgDocVenta.sDatosGridView = {{" ", "imgImagenes", "25", "Object"},
                                     {"Referencia", "strReferencia", "120", "Texto"},
                                     {"Descripción", "strDescripcion", "350", "Texto"},
                                     {"Cantidad", "numCantidad", "90", "Entero"},
                                     {"Grupo Referencia", "strGrupoRef", "250", "Memo"},
                                     {"SubGrupo Referencia", "strSubGrupoRef", "250", "Memo"},
                                     {"Almacen", "numCdAlmacen", "150", "Entero"}}

        dcDocVentaV = objDesignerGridBand.CrearColumnasGrid(grdDocumentos, GridViewPedV, "Referencias Incluídas", dgDocVenta.sDatosGridView, "Material",
                                                            "ConPedClientes", sSQL, False, bRejillaPrimeraVez)
        dsDocVenta.Tables.Add(dcDocVentaV)

        'relacion
        dsDocVenta.Relations.Add("PedidoV", dsDocVenta.Tables(dcDocVenta.TableName).Columns("strNumPedido"),
                                 dsDocVenta.Tables(dcDocVentaV.TableName).Columns("strNumPedido"), False)

        sSQL = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(sSQL, GridViewPedV, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

        GridViewPedV.DetailHeight = 700
        grdDocumentosView.OptionsView.ShowViewCaption = False
        grdDocumentos.Visible = True
        grdDocumentos.DataSource = dcDocVenta
        grdDocumentosView.Columns("numID").Visible = False

        ' With no linked orders, both the grid and the badge are hidden rather than showing an
        ' empty grid.
        If grdDocumentosView.RowCount = 0 Then
            grdDocumentos.Visible = False
            BadgeMaterial.Visible = False
        Else
            grdDocumentos.Visible = True
            BadgeMaterial.Visible = True
        End If

        BadgeMaterial.Properties.Text = grdDocumentosView.RowCount

        objFunciones.CrearDOSGruposGRID(grdDocumentos, GridViewPedV, "strGrupoRef", "strSubGrupoRef", False, 2, 2)
        GridViewPedV.ExpandAllGroups()

    End Sub

    ''' <summary>
    ''' Links the order chosen in the picker to this event and project. An order already linked to
    ''' the same event and project is refused, and the picker is cleared. Single quotes in the order
    ''' number are doubled in both the check and the insert.
    ''' </summary>
    Private Sub cmdAñadirPedido_Click(sender As Object, e As EventArgs) Handles cmdAñadirPedido.Click
        If slueDocPendientes.Text = "" Then
            objMsgBoxVoz.Show("Seleccione un Pedido")
            slueDocPendientes.ShowPopup()
        Else
            Dim sSQL As String
            Dim nID As Long
            Dim sCampos, sValores As String

            sSQL = "SELECT strNumPedido FROM CRM_Eventos_Pedidos WHERE strNumPedido = '" & Replace(slueDocPendientes.Text, "'", "''") & "' AND numIdEvento = " & nIdEvento & " AND numIdProyecto = " & txtIdProyecto.EditValue
            Dim dtTabla As DataTable = objFunciones.LlenarDataTable(sSQL)

            If dtTabla.Rows.Count > 0 Then
                objMsgBoxVoz.Show("El Pedido Nº " & slueDocPendientes.Text & " ya está añadido a este Proyecto")
                slueDocPendientes.Text = ""
            Else
                ' The button stays disabled while the row is inserted and the grids are reloaded,
                ' so a second click cannot insert the same link twice.
                cmdAñadirPedido.Enabled = False

                sCampos = "numID"
                nID = objFunciones.Contador("CRM_Eventos_Pedidos", "A")
                sValores = nID
                sCampos &= ",numIdEvento"
                sValores &= "," & nIdEvento
                sCampos &= ",numIdProyecto"
                sValores &= "," & txtIdProyecto.EditValue
                sCampos &= ",strNumPedido"
                sValores &= ",'" & Replace(slueDocPendientes.Text, "'", "''") & "'"
                sSQL = "INSERT INTO CRM_Eventos_Pedidos (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSQL)

                CargarPedidos()

                cmdAñadirPedido.Enabled = True
                slueDocPendientes.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Delete removes only the link row in CRM_Eventos_Pedidos, found by the hidden numID column;
    ''' the order in PedClientes is not touched. After the grid row is removed, CargarPedidos
    ''' reloads the grid, picker and badge from the database.
    ''' </summary>
    Private Sub grdDocumentosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdDocumentosView.KeyDown
        Dim Resp As MsgBoxResult
        Dim sSQL As String = ""

        If e.KeyCode = Keys.Delete Then
            Resp = objMsgBoxVoz.Show("¿Desea Quitar el Pedido?", False, True)
            If Resp <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            sSQL = "DELETE FROM CRM_Eventos_Pedidos WHERE numID=" & grdDocumentosView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSQL)
            grdDocumentosView.DeleteSelectedRows()
            grdDocumentosView.UpdateCurrentRow()
            CargarPedidos()
        End If
    End Sub

    ''' <summary>
    ''' Page 5 is the schedules page, which uses the day-selection panel, so the panel is shown
    ''' there.
    ''' </summary>
    Private Sub aceHorarios_Click(sender As Object, e As EventArgs) Handles aceHorarios.Click
        NavigationFrame1.SelectedPageIndex = 5
        PanelSeleccionDias.Visible = True
    End Sub
End Class
