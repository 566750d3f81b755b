' Lists route-sheet days as tiles and lets the user assign operators to the chosen event, project
' and day. CargaEventos builds one cEventos per CRM_HojasRuta row that passes the date or event,
' user, stage and event-type filters, with a text summary of its operators, and binds the list to
' TileEventos. Pressing a tile stores nIdEvento, sNombreEvento, fFechaDia and strNumHojaRuta in
' shared fields, creates project 1 when the event has none, and calls ComprobarExisteHojaRuta.
' That method adds a CRM_HojasRuta row if the day lacks one, then CargarOperariosEvento loads the
' editable grid using those same fields. The tile HTML handlers and the day-completed button act
' on the stored values and reload the tiles where needed.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSpreadsheet.Import.Html
Imports DevExpress.XtraTreeList.Commands
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Tile
Imports DevExpress.XtraGrid.Views.Tile.ViewInfo
Imports DevExpress.XtraGrid.Views.Tile.Handler
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.Mask

Partial Public Class ctlAsignarOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Loads the operators of the current nIdEvento, nIdProyecto and fFechaDia into
    ''' gridOperariosHR, so those fields must be set before it runs, as TileEventosView_ItemPress
    ''' does.
    ''' </summary>
    Private Sub CargarOperariosEvento()

        Dim objDisenoGrid As Funciones.DiseñoGrid
        objDisenoGrid = New Funciones.DiseñoGrid
        Dim cSql As String


        ' Dates are sent as dd/MM/yyyy text, so the database must read that format for the day
        ' filter to match.
        cSql = "SELECT nIdEventoDiaTrabajo, bDiaTrabajo, numOtrosPagos, strCategoria, numID, strNumHojaRuta, numCdOperario, strNomOperario, numCdCalidad, strHoraInicio, strHoraFin, fecFechaDia, numImporteDia, strObservaciones, bAsistioEvento, bAvisado, strTurno, numDietas, bConfirmado, numCdPaquete, numCdGrupoPaquete FROM CRM_HojasRuta_Operarios WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & nIdProyecto & " AND fecFechaDia='" & Format(fFechaDia, "dd/MM/yyyy") & "'"

        ' Each row gives caption, field name, column width and a type keyword that
        ' CrearColumnasGrid uses to build the column.
        objDisenoGrid.sDatosGridView = {
            {" ", "imgEmail", "25", "Object"},
            {"Día", "fecFechaDia", "110", "Fecha"},
            {"Por Confirmar", "bConfirmado", "120", "CheckBox"},
            {"ID", "numID", "40", "Entero"},
            {"Nº Hoja Ruta", "strNumHojaRuta", "100", "Texto"},
            {"Operario", "numCdOperario", "200", "Entero"},
            {"Operario", "strNomOperario", "220", "Texto"},
            {"Asiste en Calidad de...", "numCdCalidad", "200", "Entero"},
            {"Observaciones", "strObservaciones", "230", "Memo"},
            {"H. Inicio", "strHoraInicio", "90", "Texto"},
            {"H. Fin", "strHoraFin", "80", "Texto"},
            {"Importe", "numImporteDia", "95", "Precio"},
            {"Dietas", "numDietas", "95", "Precio"},
            {"Otros Pagos", "numOtrosPagos", "105", "Precio"},
            {"Turno", "strTurno", "100", "Texto"},
            {"Categoría", "strCategoria", "90", "Texto"},
            {"Asistió al Evento", "bAsistioEvento", "130", "CheckBox"},
            {"Día Trabajo", "bDiaTrabajo", "90", "CheckBox"},
            {"P. Productos", "numCdPaquete", "120", "Entero"},
            {"Evento Día Trabajo", "nIdEventoDiaTrabajo", "90", "Entero"},
            {"G. P. Productos", "numCdGrupoPaquete", "120", "Entero"}
            }

        ' bSoloUnaVez is False only on the first load, because it is set to True further down.
        gridOperariosHR.DataSource = objDesignerGridBand.CrearColumnasGrid(gridOperariosHR, gridOperariosHRView, "Operarios", objDisenoGrid.sDatosGridView, "Listado de Operarios Evento " & sNombreEvento, "CRM_HojasRuta_Operarios", cSql, False, bSoloUnaVez)
        gridOperariosHRView.OptionsView.ShowViewCaption = False
        ' The operator's text name is hidden; the operator is shown through numCdOperario, which
        ' gets a name lookup below.
        gridOperariosHRView.Columns("numID").Visible = False
        gridOperariosHRView.Columns("bDiaTrabajo").Visible = False
        gridOperariosHRView.Columns("strNumHojaRuta").Visible = False
        gridOperariosHRView.Columns("strNomOperario").Visible = False
        gridOperariosHRView.Columns("nIdEventoDiaTrabajo").Visible = False

        cSql = "SELECT numCdTecnico, strDescripcion FROM Tecnicos"
        ' Turns numCdCalidad into a lookup over Tecnicos, so the cell shows the technician
        ' description instead of its code.
        objDesignerGridBand.LlenarSlueEnGrid(cSql, gridOperariosHRView, "numCdTecnico", "Técnico", 95, "strDescripcion", "Técnico", 150, "numCdCalidad")

        cSql = "SELECT numCodigo, strNombre + ' ' + strApellidos AS sNombreApellidos FROM Operarios"
        ' The lookup shows first name and surname joined by a space for each numCdOperario code.
        objDesignerGridBand.LlenarSlueEnGrid(cSql, gridOperariosHRView, "numCodigo", "Operario", 95, "sNombreApellidos", "Operario", 450, "numCdOperario")

        cSql = "SELECT numCdPaquete, strDescripcion FROM Paquetes_Cab"
        ' Package and package-group columns use the LlenarSlueEnGridView variant, with a code
        ' column of width 80.
        objDesignerGridBand.LlenarSlueEnGridView(cSql, gridOperariosHRView, "numCdPaquete", "Código", 80, "strDescripcion", "Paquete", 150, "numCdPaquete")

        cSql = "SELECT numCdGrupoPaquete, strDescripcion FROM Paquetes_Grupos"
        objDesignerGridBand.LlenarSlueEnGridView(cSql, gridOperariosHRView, "numCdGrupoPaquete", "Código", 80, "strDescripcion", "Grupo", 150, "numCdGrupoPaquete")

        gridOperariosHRView.OptionsBehavior.Editable = True

        ' HideTextEditor lets the user pick one of the four shifts but not type free text.
        Dim editor As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        editor.Items.AddRange(New String() {"Primero", "Segundo", "Tercero", "Cuarto"})
        editor.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        gridOperariosHR.RepositoryItems.Add(editor)
        gridOperariosHRView.Columns("strTurno").ColumnEdit = editor

        ' Created on every call, but only filled and attached on the first load.
        Dim editorCat As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox

        If Not bSoloUnaVez Then
            Dim dt As DataTable
            Dim dr As DataRow
            ' Adds each category's strNombre; with no rows the editor is still attached with an
            ' empty list.
            dt = objFunciones.LlenarDataTable("SELECT * FROM Categorias")
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                For Each dr In dt.Rows
                    editorCat.Items.AddRange(New String() {dr("strNombre")})
                Next
            End If

            ' Unlike the shift editor, this one accepts typed text and completes it from the
            ' category list.
            editorCat.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            editorCat.AutoComplete = True
            gridOperariosHR.RepositoryItems.Add(editorCat)
            gridOperariosHRView.Columns("strCategoria").ColumnEdit = editorCat
        End If


        ' The view is editable as a whole, and these columns are explicitly allowed to be edited.
        gridOperariosHRView.Columns("strTurno").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("numCdCalidad").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("numImporteDia").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("numDietas").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("strObservaciones").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("bAsistioEvento").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("strHoraInicio").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("strHoraFin").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("strCategoria").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("bConfirmado").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("numCdPaquete").OptionsColumn.AllowEdit = True
        gridOperariosHRView.Columns("numCdGrupoPaquete").OptionsColumn.AllowEdit = True
        ' Later reloads skip the category query and keep the editor attached on the first load.
        bSoloUnaVez = True
        ' The pay columns are shown only when bMostrarPreciosHR is True.
        If bMostrarPreciosHR = True Then
            gridOperariosHRView.Columns("numImporteDia").Visible = True
            gridOperariosHRView.Columns("numDietas").Visible = True
            gridOperariosHRView.Columns("numOtrosPagos").Visible = True
        Else
            gridOperariosHRView.Columns("numImporteDia").Visible = False
            gridOperariosHRView.Columns("numDietas").Visible = False
            gridOperariosHRView.Columns("numOtrosPagos").Visible = False
        End If
        gridOperariosHRView.ExpandAllGroups()
        gridOperariosHR.Visible = True

    End Sub

    ''' <summary>
    ''' Makes sure a CRM_HojasRuta row exists for nIdEvento and fFechaDia, then shows the lower
    ''' panel and loads the operator grid.
    ''' </summary>
    Private Sub ComprobarExisteHojaRuta()
        Dim dt As DataTable
        Dim dr As DataRow
        Dim cSql As String
        cSql = "SELECT DISTINCT fecDiaEvento FROM CRM_HojasRuta WHERE nIdEvento=" & nIdEvento & " AND fecDiaEvento='" & Format(fFechaDia, "dd/MM/yyyy") & "'"
        dt = objFunciones.LlenarDataTable(cSql)
        If dt.Rows.Count = 0 Then
            ' NUMERADOR
            Dim nNum As Long
            ' The counter key is HOJASRUTACRM followed by the year of Now, not the year of
            ' fFechaDia.
            nNum = objFunciones.Contador("HOJASRUTACRM" & Year(Now), "A")

            Dim cCodigo As String
            Dim cCampos As String
            Dim cValores As String
            ' The new sheet number is composed from series A, the current year and the counter
            ' value.
            cCodigo = objFunciones.ComponerNumeroDoc("A", Year(Now), nNum)

            cCampos = "strNumHojaRuta"
            cValores = "'" & cCodigo & "'"
            cCampos = cCampos & ",fecDiaEvento"
            cValores = cValores & ",'" & Format(fFechaDia, "dd/MM/yyyy") & "'"
            cCampos = cCampos & ",nIdEvento"
            cValores = cValores & "," & nIdEvento

            ' The new row holds only the sheet number, the day and the event id.
            cSql = "INSERT INTO CRM_HojasRuta (" & cCampos & ") VALUES (" & cValores & ")"

            objFunciones.ExecuteSql(cSql)

        Else
            dr = dt.Rows(0)
        End If

        ' The date is written as full weekday, day number and month name in the current culture.
        lblInfo.Text = "               " & UCase(sNombreEvento) & "      Día: " & Format(fFechaDia, "dddd d MMMM")
        PanelBajo.Visible = True
        CargarOperariosEvento()
    End Sub

    ''' <summary>
    ''' Copies the pressed tile's values into the shared fields that the later loading steps read.
    ''' </summary>
    Private Sub TileEventosView_ItemPress(sender As Object, e As DevExpress.XtraGrid.Views.Tile.TileViewItemClickEventArgs) Handles TileEventosView.ItemPress

        nIdEvento = TileEventosView.GetFocusedRowCellValue("numID")
        sNombreEvento = TileEventosView.GetFocusedRowCellValue("strNombreCliente")
        fFechaDia = TileEventosView.GetFocusedRowCellValue("fecDiaEvento")
        strNumHojaRuta = TileEventosView.GetFocusedRowCellValue("strNumHojaRuta")
        ' Projects are loaded before the sheet check because CargarOperariosEvento filters by
        ' nIdProyecto.
        objSlueGrid.CargarProyectosEvento(slueProyectosView, slueProyectos, nIdEvento)

        ' An event with no projects gets project 1 created and selected; otherwise nIdProyecto
        ' keeps the value it already held.
        If slueProyectosView.RowCount = 0 Then
            NuevoProyecto(nIdEvento, sNombreEvento)
            objSlueGrid.CargarProyectosEvento(slueProyectosView, slueProyectos, nIdEvento)
            slueProyectos.EditValue = 1
            nIdProyecto = 1
        End If

        txtProyectoSeleccionado.Text = slueProyectos.Text
        lblEvento.Text = sNombreEvento
        txtProyectoSeleccionado.Visible = True
        slueProyectos.Visible = True
        lblEvento.Visible = True

        ' Runs last so that every shared field it relies on is already set.
        ComprobarExisteHojaRuta()
        RowEventoHandler = e.Item.RowHandle
    End Sub

    ''' <summary>
    ''' Inserts project 1, named PROYECTO Nº 1, for an event only when CRM_Eventos_Info has no row
    ''' at all for that event.
    ''' </summary>
    Private Sub NuevoProyecto(ByVal nIdEve As Long, ByVal sNomEv As String)
        Dim cCampos As String
        Dim cValores As String
        Dim cSql As String = "SELECT numIdEvento FROM CRM_Eventos_Info WHERE numIdEvento =" & nIdEve
        Dim nNumRegistro As Long
        Dim dt As DataTable
        dt = objFunciones.LlenarDataTable(cSql)
        If dt.Rows.Count = 0 Then

            cCampos = "numID"
            ' The record id comes from the CRM_Eventos_Info counter, series A.
            nNumRegistro = objFunciones.Contador("CRM_Eventos_Info", "A")
            cValores = nNumRegistro

            cCampos = cCampos & ",numIdEvento"
            cValores = cValores & "," & nIdEve

            cCampos = cCampos & ",strEvento"
            ' Single quotes in the event name are doubled so the SQL literal stays intact.
            cValores = cValores & ",'" & Replace(sNomEv, "'", "''") & "'"

            cCampos = cCampos & ",numIdProyecto"
            cValores = cValores & ",1"

            cCampos = cCampos & ",sDescriProyecto"
            cValores = cValores & ",'PROYECTO Nº 1'"

            Dim dFechaI As Date
            ' Start and end dates are read from the CRM_Eventos row whose numID is the event id.
            dFechaI = objFunciones.Vinculo("CRM_Eventos", "fFechaEvento", "numID", nIdEve)

            cCampos = cCampos & ",fFechaInicio"
            cValores = cValores & ",'" & Format(dFechaI, "dd/MM/yyyy") & "'"

            Dim dFechaF As Date
            dFechaF = objFunciones.Vinculo("CRM_Eventos", "fFechaEventoFin", "numID", nIdEve)

            cCampos = cCampos & ",fFechaFin"
            cValores = cValores & ",'" & Format(dFechaF, "dd/MM/yyyy") & "'"

            cSql = "INSERT INTO CRM_Eventos_Info (" & cCampos & ") VALUES (" & cValores & ")"
            objFunciones.ExecuteSql(cSql)

        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the Eventos list from scratch; the tile data source is detached first and rebound
    ''' at the end.
    ''' </summary>
    Public Sub CargaEventos()
        TileEventos.DataSource = Nothing
        Eventos.Clear()
        Dim cSql As String
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sWhere As String

        ' With no event passed in, the filter is the FechaIni to FechaFin range, both ends
        ' inclusive; with one, only that event is shown and the filter and search panels are
        ' hidden.
        If nIdEventoDesdeFuera = 0 Then
            sWhere = " CRM_HojasRuta.fecDiaEvento>='" & Format(FechaIni, "dd/MM/yyyy") & "' AND CRM_HojasRuta.fecDiaEvento<='" & Format(FechaFin, "dd/MM/yyyy") & "' "
        Else
            sWhere = " CRM_HojasRuta.nIdEvento=" & nIdEventoDesdeFuera
            PanelFiltro.Visible = False
            scBuscarEventos.Visible = False
            PanelBuscar.Visible = False
            bNoIrAeventos = True
        End If

        ' Without multi-user CRM, only events owned by the current user are listed.
        If Not objConfiguracion.struConfiUsuarios.MultiUsuarioCRM Then
            sWhere = sWhere & " AND CRM_Eventos.numIdUsuario=" & objFunciones.UsuarioNum
        End If

        ' A configured rejected stage above zero excludes events in that stage.
        If objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM > 0 Then
            sWhere = sWhere & " AND CRM_Eventos.IdEtapa<>" & objConfiguracion.struConfiUsuarios.nEtpaRechazadoCRM
        End If

        ' Añadimos Los Eventos a Buscar
        cSql = "SELECT nCdEvento, sNombreEvento, bNoGenerarHR FROM Eventos WHERE bNoGenerarHR = 0"
        ' Only event types with bNoGenerarHR = 0 are allowed into the list.
        dt = objFunciones.LlenarDataTable(cSql)
        Dim sWhereEventos As String
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            Dim nNumEvento As Integer = 0
            For Each dr In dt.Rows
                nNumEvento = nNumEvento + 1
                ' The whole filter is repeated for each type because AND binds tighter than OR:
                ' types 3 and 5 give filter AND nCdEvento=3 OR filter AND nCdEvento=5.
                sWhereEventos = sWhereEventos & sWhere & " AND nCdEvento=" & dr("nCdEvento") & " "
                ' OR goes between branches, so the last one has no trailing OR.
                If nNumEvento < dt.Rows.Count Then
                    sWhereEventos = sWhereEventos & " OR "
                End If
            Next

        Else
            ' With no allowed types, 1=0 makes the query return nothing, so the tile list ends up
            ' empty.
            sWhereEventos = " 1=0 "
        End If

        cSql = " SELECT CRM_Eventos.strNombreCliente, CRM_HojasRuta.strNumHojaRuta, CRM_HojasRuta.fecDiaEvento, CRM_HojasRuta.memObservaciones, CRM_HojasRuta.nIdEvento
                    FROM CRM_HojasRuta LEFT OUTER JOIN CRM_Eventos ON CRM_HojasRuta.nIdEvento = CRM_Eventos.numID WHERE " & sWhereEventos
        ' CargarUltimoEvento receives the same query text before it is run here.
        CargarUltimoEvento(cSql)
        dt = objFunciones.LlenarDataTable(cSql)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)

            Dim sCadEvento As String
            Dim sCadena As String
            Dim dtOpe As DataTable
            Dim drOpe As DataRow
            Dim sNomProyecto As String
            Dim nNum As Integer
            Dim nIdProyAnt As Integer
            For Each dr In dt.Rows
                sCadena = ""
                ' Operators for that day and event across all projects, ordered by project and
                ' then name so the grouping below sees each project as one run.
                cSql = "SELECT CRM_HojasRuta_Operarios.numIdProyecto, CRM_HojasRuta_Operarios.bConfirmado, CRM_HojasRuta_Operarios.bAvisado, CRM_HojasRuta_Operarios.fecFechaDia, CRM_HojasRuta_Operarios.strNomOperario, Tecnicos.strDescripcion FROM CRM_HojasRuta_Operarios LEFT OUTER JOIN Tecnicos ON CRM_HojasRuta_Operarios.numCdCalidad = Tecnicos.numCdTecnico WHERE CRM_HojasRuta_Operarios.fecFechaDia='" & Format(dr("fecDiaEvento"), "dd/MM/yyyy") & "' AND CRM_HojasRuta_Operarios.numIdEvento=" & dr("nIdEvento") & " ORDER BY CRM_HojasRuta_Operarios.numIdProyecto, CRM_HojasRuta_Operarios.strNomOperario"
                dtOpe = objFunciones.LlenarDataTable(cSql)
                nNum = 0
                If dtOpe.Rows.Count > 0 Then
                    For Each drOpe In dtOpe.Rows

                        ' Looks up the project's description by event id and project number.
                        sNomProyecto = objFunciones.Vinculo("CRM_Eventos_Info", "sDescriProyecto", "numIdEvento", dr("nIdEvento"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Entero, " AND CRM_Eventos_Info.numIdProyecto=" & drOpe("numIdProyecto"))

                        ' NuevoProyecto only adds project 1 and only when the event has no info
                        ' row, so the second lookup can still be empty for other project numbers.
                        If sNomProyecto = "" Then
                            NuevoProyecto(dr("nIdEvento"), dr("strNombreCliente"))
                            sNomProyecto = objFunciones.Vinculo("CRM_Eventos_Info", "sDescriProyecto", "numIdEvento", dr("nIdEvento"), Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Entero, " AND CRM_Eventos_Info.numIdProyecto=" & drOpe("numIdProyecto"))
                        End If

                        ' Confirmed overrides notified, and a blank operator name overrides both
                        ' with ***; the marker is cleared after each line so it never carries
                        ' over.
                        If drOpe("bAvisado") = True Then sCadEvento = "▲"
                        If drOpe("bConfirmado") = True Then sCadEvento = "☺"
                        If Not objFunciones.QuitarNulo(drOpe("strNomOperario")) = "" Then
                        Else
                            sCadEvento = "*** "
                        End If
                        ' A dashed line and the uppercased project name start each new project and
                        ' the first operator of each sheet.
                        If nIdProyAnt <> drOpe("numIdProyecto") Or nNum = 0 Then
                            sCadena = sCadena & "-----------------------------------------------" & vbCrLf & UCase(sNomProyecto) & vbCrLf
                        End If
                        ' Each line holds the marker, then the name and the technician role passed
                        ' through AsignarLongitudCadena with lengths 20 and 16, the role in
                        ' parentheses.
                        sCadena = sCadena & sCadEvento & "  " & objFunciones.AsignarLongitudCadena(objFunciones.QuitarNulo(drOpe("strNomOperario")), 20) & " (" & objFunciones.AsignarLongitudCadena(objFunciones.QuitarNulo(drOpe("strDescripcion")), 16) & ")" & vbCrLf
                        sCadEvento = ""
                        nIdProyAnt = drOpe("numIdProyecto")
                        nNum = nNum + 1
                    Next

                End If
                ' One tile per sheet row, even with no operators, in which case sTecnicos is
                ' empty.
                Eventos.Add(New cEventos With {.strNombreCliente = objFunciones.QuitarNulo(dr("strNombreCliente")),
                            .sTecnicos = sCadena, .numID = objFunciones.QuitarNulo(dr("nIdEvento")), .fecDiaEvento = objFunciones.QuitarNulo(dr("fecDiaEvento")), .strNumHojaRuta = objFunciones.QuitarNulo(dr("strNumHojaRuta"))})
            Next
        End If

        ' Tiles are grouped by day, and the date editor shows weekday, day number and short month
        ' name.
        TileEventosView.ColumnSet.GroupColumn = TileEventosView.Columns("fecDiaEvento")
        Dim Editor As New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Editor.Mask.MaskType = MaskType.DateTime
        Editor.Mask.EditMask = "dddd d MMM"
        Editor.Mask.UseMaskAsDisplayFormat = True


        TileEventosView.Columns("fecDiaEvento").ColumnEdit = Editor

        TileEventosView.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Horizontal
        TileEventos.DataSource = Eventos

        TileEventos.Visible = True
    End Sub

    ''' <summary>
    ''' Opens the event in CustomAppointmentForm as a modal dialog for the clicked tile; an id of
    ''' zero does nothing.
    ''' </summary>
    Private Sub OnEvento(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim ev As cEventos
        ev = TryCast(e.Row, cEventos)
        If objFunciones.QuitarNuloN(ev.numID) = 0 Then Exit Sub
        Dim cita As New CustomAppointmentForm
        cita.bNoVieneDeCalen = True
        cita.CargarEvento(ev.numID)
        cita.ShowDialog()
        ' Tiles are reloaded only when the form sets bCargar.
        If cita.bCargar Then
            CargaEventos()
        End If
    End Sub

    ''' <summary>
    ''' After a Yes answer, deletes everything tied to the tile's strNumHojaRuta in four tables,
    ''' reloads the tiles and hides the operator panel.
    ''' </summary>
    Private Sub OnEliminarHR(ByVal sender As Object, ByVal e As TileViewHtmlElementMouseEventArgs)
        Dim ev As cEventos
        ev = TryCast(e.Row, cEventos)
        Dim cSql As String = ""
        Dim ResultadoMsgBox As MsgBoxResult
        ResultadoMsgBox = objMsgBoxVoz.Show("¿Desea Eliminar el Día " & ev.fecDiaEvento & "?" & vbCrLf & "!ATENCION!" & vbCrLf & "Se Eliminarán Todos los Operarios, Gastos y Vehículos asociados a esta Hoja de Ruta")
        If ResultadoMsgBox = MsgBoxResult.Yes Then
            cSql = "DELETE FROM CRM_HojasRuta_Operarios WHERE strNumHojaRuta='" & Replace(ev.strNumHojaRuta, "'", "''") & "'"
            objFunciones.ExecuteSql(cSql)
            cSql = "DELETE FROM CRM_GastosEvento WHERE strNumHojaRuta='" & Replace(ev.strNumHojaRuta, "'", "''") & "'"
            objFunciones.ExecuteSql(cSql)
            cSql = "DELETE FROM CRM_HojasRuta WHERE strNumHojaRuta='" & Replace(ev.strNumHojaRuta, "'", "''") & "'"
            objFunciones.ExecuteSql(cSql)
            cSql = "DELETE FROM CRM_HojasRuta_Vehiculos WHERE strNumHojaRuta='" & Replace(ev.strNumHojaRuta, "'", "''") & "'"
            objFunciones.ExecuteSql(cSql)
            CargaEventos()
            PanelBajo.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Marks as completed the sheet stored by the last tile press, then calls EscribirTecnicosGrid.
    ''' </summary>
    Private Sub cmdDiaCompletado_Click(sender As Object, e As EventArgs) Handles cmdDiaCompletado.Click
        objFunciones.ExecuteSql("UPDATE CRM_HojasRuta SET bDiaCompletado=1 WHERE strNumHojaRuta='" & Replace(strNumHojaRuta, "'", "''") & "'")
        EscribirTecnicosGrid()

    End Sub

End Class
