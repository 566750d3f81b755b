' Loads the grid of operators assigned to the current event and project, and handles the side
' panel for adding a work day and picking an operator. CargarOperariosEvento builds the query,
' lets objDesignerGridBand create columns and data, then attaches lookup and combo editors, groups
' by day and shows or hides price columns from bMostrarPreciosHR. The group-row draw handler adds
' each day's strInfoDia to the group caption. The two combo fields keep the editors from the
' previous load so each reload can swap and dispose them. The work-day button inserts a route
' sheet only when the event has none for the chosen date.
Imports DevExpress.Office.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports Funciones
Imports System.ComponentModel
Imports Google.Apis.Drive.v3.Data
Imports DevExpress.XtraEditors

Partial Public Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Shift combo attached on the previous load, kept so the next call can remove it from the grid
    ''' repository and dispose it; Nothing until the first load.
    ''' </summary>
    Private riceTurnoOperarios As RepositoryItemComboBox
    ''' <summary>
    ''' Category combo from the previous load; replaced only when bRejillaPrimeraVez is False, since
    ''' only that branch builds a new one.
    ''' </summary>
    Private riceCategoriaOperarios As RepositoryItemComboBox

    ''' <summary>
    ''' Needs nIdEvento and txtIdProyecto set beforehand; CLng on the project id throws if its
    ''' EditValue cannot be converted.
    ''' </summary>
    Public Sub CargarOperariosEvento()

        Dim sSql As String
        Dim oDatos As DiseñoGrid

        ' Existing grouping is dropped before the columns are rebuilt; grouping by day is
        ' reapplied near the end.
        objFunciones.EliminarGrupoGRID(GridTecnicos, GridTecnicoslView)

        ' The join with CRM_HojasRuta brings strInfoDia, which stays hidden but feeds the
        ' group-row caption; event and project ids are concatenated into the SQL text.
        sSql = "SELECT        CRM_HojasRuta_Operarios.nIdEventoDiaTrabajo, CRM_HojasRuta_Operarios.bDiaTrabajo, CRM_HojasRuta_Operarios.numOtrosPagos, CRM_HojasRuta_Operarios.strCategoria, 
                         CRM_HojasRuta_Operarios.numId, CRM_HojasRuta_Operarios.strNumHojaRuta, CRM_HojasRuta_Operarios.numCdOperario, CRM_HojasRuta_Operarios.strNomOperario, 
                         CRM_HojasRuta_Operarios.numCdCalidad, CRM_HojasRuta_Operarios.strHoraInicio, CRM_HojasRuta_Operarios.strHoraFin, CRM_HojasRuta_Operarios.fecFechaDia, 
                         CRM_HojasRuta_Operarios.numImporteDia, CRM_HojasRuta_Operarios.strObservaciones, CRM_HojasRuta_Operarios.bAsistioEvento, CRM_HojasRuta_Operarios.bAvisado, 
                         CRM_HojasRuta_Operarios.strTurno, CRM_HojasRuta_Operarios.numDietas, CRM_HojasRuta_Operarios.bConfirmado, CRM_HojasRuta_Operarios.numCdPaquete, 
                         CRM_HojasRuta_Operarios.numCdGrupoPaquete, CRM_HojasRuta.strInfoDia FROM CRM_HojasRuta_Operarios INNER JOIN CRM_HojasRuta ON CRM_HojasRuta_Operarios.strNumHojaRuta = CRM_HojasRuta.strNumHojaRuta WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & CLng(txtIdProyecto.EditValue)

        ' Each entry is caption, field name, width and a type keyword read by CrearColumnasGrid;
        ' numCdOperario, numCdCalidad and the package fields later get lookup editors bound to
        ' these fields.
        oDatos.sDatosGridView = {{" ", "imgEmail", "25", "Object"}, {"Día", "fecFechaDia", "110", "Fecha"},
            {"Avisado", "bAvisado", "80", "CheckBox"},
            {"Aceptado", "bConfirmado", "100", "CheckBox"},
            {"ID", "numId", "40", "Entero"},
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
            {"strInfoDia", "strInfoDia", "90", "Texto"},
            {"Asistió al Evento", "bAsistioEvento", "130", "CheckBox"},
            {"Día Trabajo", "bDiaTrabajo", "90", "CheckBox"},
            {"P. Productos", "numCdPaquete", "120", "Entero"},
            {"Evento Día Trabajo", "nIdEventoDiaTrabajo", "90", "Entero"},
            {"G. P. Productos", "numCdGrupoPaquete", "120", "Entero"}}

        ' CrearColumnasGrid runs sSql and returns the data source; bRejillaPrimeraVez is passed
        ' through to it.
        GridTecnicos.DataSource = objDesignerGridBand.CrearColumnasGrid(GridTecnicos, GridTecnicoslView, "Operarios", oDatos.sDatosGridView, "PERSONAL TECNICO", "CRM_HojasRuta_Operarios", sSql, False, bRejillaPrimeraVez, False, False, False, Nothing)

        ' With no operators the search panel and badge are hidden; the count is read before
        ' grouping by day is reapplied below.
        If GridTecnicoslView.RowCount = 0 Then
            scBuscarPersonal.Visible = False
            BadgeTecnicos.Visible = False
        Else
            scBuscarPersonal.Visible = True
            BadgeTecnicos.Visible = True
        End If

        BadgeTecnicos.Properties.Text = GridTecnicoslView.RowCount

        ' These fields stay in the data but are hidden; strNomOperario is covered by the lookup on
        ' numCdOperario.
        GridTecnicoslView.Columns("numId").Visible = False
        GridTecnicoslView.Columns("strInfoDia").Visible = False
        GridTecnicoslView.Columns("bDiaTrabajo").Visible = False
        GridTecnicoslView.Columns("strNumHojaRuta").Visible = False
        GridTecnicoslView.Columns("strNomOperario").Visible = False
        GridTecnicoslView.Columns("nIdEventoDiaTrabajo").Visible = False

        'Desplegable de Técnicos
        sSql = "SELECT numCdTecnico, strDescripcion FROM Tecnicos"
        ' Lookup on numCdCalidad shows technician descriptions keyed by numCdTecnico.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridTecnicoslView, "numCdTecnico", "Técnico", 95, "strDescripcion", "Técnico", 150, "numCdCalidad", False, False, False, "", "", 0, False, Nothing)

        'Desplegable de Operarios
        sSql = "SELECT numCodigo, strNombre + ' ' + strApellidos AS sNombreApellidos FROM Operarios"
        ' Lookup on numCdOperario shows name and surnames joined with a space.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridTecnicoslView, "numCodigo", "Operario", 95, "sNombreApellidos", "Operario", 450, "numCdOperario", False, False, False, "", "", 0, False, Nothing)

        'Desplegable de Paquetes
        sSql = "SELECT numCdPaquete, strDescripcion FROM Paquetes_Cab"
        ' Package and package-group lookups use LlenarSlueEnGridView, bound to fields of the same
        ' name.
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridTecnicoslView, "numCdPaquete", "Código", 80, "strDescripcion", "Paquete", 150, "numCdPaquete", False, False, False, "", "", 0, 0, 0)

        'Desplegable de Grupo Paquetes
        sSql = "SELECT numCdGrupoPaquete, strDescripcion FROM Paquetes_Grupos"
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridTecnicoslView, "numCdGrupoPaquete", "Código", 80, "strDescripcion", "Grupo", 150, "numCdGrupoPaquete", False, False, False, "", "", 0, 0, 0)

        ' The view is editable as a whole; which columns accept edits is set per column further
        ' down.
        GridTecnicoslView.OptionsBehavior.Editable = True

        'Turnos
        Dim riceTurno As New RepositoryItemComboBox
        ' Only these four shifts are offered, and HideTextEditor stops free typing, so strTurno
        ' can only take one of them.
        riceTurno.Items.AddRange(New String() {"Primero", "Segundo", "Tercero", "Cuarto"})
        riceTurno.TextEditStyle = TextEditStyles.HideTextEditor
        GridTecnicos.RepositoryItems.Add(riceTurno)
        GridTecnicoslView.Columns.ColumnByFieldName("strTurno").ColumnEdit = riceTurno
        ' The old editor is removed and disposed only after the column already points at the new
        ' one, so reloads do not pile up repository items.
        If riceTurnoOperarios IsNot Nothing Then
            GridTecnicos.RepositoryItems.Remove(riceTurnoOperarios)
            riceTurnoOperarios.Dispose()
        End If
        riceTurnoOperarios = riceTurno

        'Categorías
        Dim riceCategoria As New RepositoryItemComboBox
        Dim oDt As DataTable
        Dim oDr As DataRow
        ' Categories are loaded only when bRejillaPrimeraVez is False; otherwise strCategoria
        ' keeps whatever editor it already had.
        If bRejillaPrimeraVez = False Then

            oDt = objFunciones.LlenarDataTable("SELECT * FROM Categorias")
            If oDt.Rows.Count > 0 Then
                ' This assignment is overwritten by the loop, which walks every row.
                oDr = oDt.Rows(0)
                For Each oDr In oDt.Rows
                    ' One item per category row, taken from strNombre; the Standard style with
                    ' AutoComplete lets the user type values not in the list.
                    riceCategoria.Items.AddRange(New String() {oDr("strNombre")})
                Next
            End If

            riceCategoria.TextEditStyle = TextEditStyles.Standard
            riceCategoria.AutoComplete = True
            GridTecnicos.RepositoryItems.Add(riceCategoria)
            GridTecnicoslView.Columns.ColumnByFieldName("strCategoria").ColumnEdit = riceCategoria
            If riceCategoriaOperarios IsNot Nothing Then
                GridTecnicos.RepositoryItems.Remove(riceCategoriaOperarios)
                riceCategoriaOperarios.Dispose()
            End If
            riceCategoriaOperarios = riceCategoria
        End If

        ' Columns not listed here keep the edit setting given by CrearColumnasGrid.
        GridTecnicoslView.Columns.ColumnByFieldName("numCdOperario").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns.ColumnByFieldName("strTurno").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns.ColumnByFieldName("numCdCalidad").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns.ColumnByFieldName("numImporteDia").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns.ColumnByFieldName("numDietas").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns.ColumnByFieldName("strObservaciones").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns.ColumnByFieldName("bAvisado").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns.ColumnByFieldName("bAsistioEvento").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns.ColumnByFieldName("strHoraInicio").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns.ColumnByFieldName("strHoraFin").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns.ColumnByFieldName("strCategoria").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns.ColumnByFieldName("bConfirmado").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns.ColumnByFieldName("numCdPaquete").OptionsColumn.AllowEdit = True
        GridTecnicoslView.Columns.ColumnByFieldName("numCdGrupoPaquete").OptionsColumn.AllowEdit = True

        GridTecnicoslView.OptionsView.ShowViewCaption = True

        ' Rows are regrouped by fecFechaDia and every group is expanded so all operators stay
        ' visible.
        objFunciones.CrearGrupoGRID(GridTecnicos, GridTecnicoslView, "fecFechaDia", True, 1)
        GridTecnicoslView.ExpandAllGroups()

        ' The saved column layout is restored before the price block, so bMostrarPreciosHR decides
        ' price visibility regardless of the saved layout.
        If bRejillaPrimeraVez = False Then objBuscarGrid.CargaConfiguracionPosicionColGrid(GridTecnicos, GridTecnicoslView)

        If bMostrarPreciosHR = True Then
            GridTecnicoslView.Columns.ColumnByFieldName("numImporteDia").Visible = True
            GridTecnicoslView.Columns.ColumnByFieldName("numDietas").Visible = True
            GridTecnicoslView.Columns.ColumnByFieldName("numOtrosPagos").Visible = True
        Else
            GridTecnicoslView.Columns.ColumnByFieldName("numImporteDia").Visible = False
            GridTecnicoslView.Columns.ColumnByFieldName("numDietas").Visible = False
            GridTecnicoslView.Columns.ColumnByFieldName("numOtrosPagos").Visible = False
        End If

        ' Hands the event id to the assign-operators control.
        CtlAsignarOperarios1.nIdEventoDesdeFuera = nIdEvento

    End Sub

    ''' <summary>
    ''' Appends strInfoDia to the caption of innermost-level group rows only; with the single
    ''' grouping by fecFechaDia that is every day row. Example: group text "Día: X" and strInfoDia
    ''' "Montaje" give "Día: X  Montaje", with two spaces between.
    ''' </summary>
    Private Sub GridTecnicoslView_CustomDrawGroupRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles GridTecnicoslView.CustomDrawGroupRow
        Dim view As GridView = TryCast(sender, GridView)
        Dim aInfo As GridGroupRowInfo = TryCast(e.Info, GridGroupRowInfo)

        If aInfo.Column.GroupIndex = view.GroupCount - 1 Then
            Dim sInfo As String = view.GetGroupRowDisplayText(e.RowHandle)
            ' The strInfoDia value is read for the group row's handle, so rows of one day are
            ' expected to share the same text.
            Dim sInfoArea As String = view.GetGroupRowValue(aInfo.RowHandle, view.Columns("strInfoDia")).ToString()
            aInfo.GroupText = String.Format("{0}  {1}", sInfo, sInfoArea)
        End If
    End Sub

    ''' <summary>
    ''' Popup setup is delegated to the shared helper, as for slueTecnicos.
    ''' </summary>
    Private Sub slueOperarios_Popup(sender As Object, e As EventArgs) Handles slueOperarios.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Clicking the operator name box opens the operator lookup.
    ''' </summary>
    Private Sub txtOperario_Click(sender As Object, e As EventArgs) Handles txtOperario.Click
        slueOperarios.ShowPopup()
    End Sub

    ''' <summary>
    ''' The date picker and accept button are visible only while the box is checked; the picker
    ''' opens at once so a date is chosen first.
    ''' </summary>
    Private Sub chkDiaTrabajo_CheckedChanged(sender As Object, e As EventArgs) Handles chkDiaTrabajo.CheckedChanged

        If chkDiaTrabajo.Checked = True Then
            dtFechaTrabajo.Visible = True
            cmdAceptarDiaTrabajo.Visible = True

            dtFechaTrabajo.ShowPopup()
        Else
            dtFechaTrabajo.Visible = False
            cmdAceptarDiaTrabajo.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Creates a work-day route sheet for the chosen date, unless the event already has a sheet for
    ''' that date.
    ''' </summary>
    Private Sub cmdAceptarDiaTrabajo_Click(sender As Object, e As EventArgs) Handles cmdAceptarDiaTrabajo.Click

        Dim sSql As String
        Dim sCampos As String
        Dim sValores As String
        Dim nNumHojaRuta As Long
        Dim sNumHojaRuta As String

        ' The lookup compares fecDiaEvento against the date's default string form, whereas the
        ' insert below formats it as dd/MM/yyyy.
        sSql = "SELECT strNumHojaRuta FROM CRM_HojasRuta WHERE nIdEvento=" & nIdEvento & " AND fecDiaEvento='" & dtFechaTrabajo.EditValue & "'"

        Dim oDt As DataTable = objFunciones.LlenarDataTable(sSql)

        If oDt.Rows.Count = 0 Then

            ' The counter key includes the current year, so numbering runs per year;
            ' ComponerNumeroDoc builds the sheet number from series "A", the year and that
            ' counter.
            nNumHojaRuta = objFunciones.Contador("HOJASRUTACRM" & Year(Now), "A")
            sNumHojaRuta = objFunciones.ComponerNumeroDoc("A", Year(Now), nNumHojaRuta)

            sCampos = "strNumHojaRuta"
            sValores = "'" & sNumHojaRuta & "'"
            sCampos += ",fecDiaEvento"
            sValores += ",'" & Format(dtFechaTrabajo.EditValue, "dd/MM/yyyy") & "'"
            sCampos += ",nIdEvento"
            sValores += "," & nIdEvento
            sCampos += ",bDiaTrabajo"
            ' bDiaTrabajo = 1 marks the new sheet as a work day.
            sValores += ",1"
            sSql = "INSERT INTO CRM_HojasRuta (" & sCampos & ") VALUES (" & sValores & ")"

            objFunciones.ExecuteSql(sSql)

            ' Unchecking the box also fires CheckedChanged, which hides the accept button;
            ' ComprobarExistenHojasRuta then runs.
            dtFechaTrabajo.Visible = False
            chkDiaTrabajo.Checked = False
            chkDiaTrabajo.Visible = True

            ComprobarExistenHojasRuta()
        Else
            ' A second sheet for the same date is refused with a message, and nothing is inserted.
            objMsgBoxVoz.Show("El Día Seleccionado ya Existe", False, False, False, "", "")
        End If

    End Sub

    ''' <summary>
    ''' Clears the operator entry panel to zero amounts and empty text, and re-enables the accept
    ''' button.
    ''' </summary>
    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click

        chkDiaTrabajo.Checked = False
        cmdAceptarOper.Enabled = True
        txtImporteDia.EditValue = 0.0
        txtDietas.EditValue = 0.0
        slueOperarios.EditValue = 0
        slueTecnicos.EditValue = 0
        txtObservaciones.Text = ""
        txtOperario.Text = ""

    End Sub

    ''' <summary>
    ''' When the operator lookup closes, fills the name, technician, day price and diets from the
    ''' Operarios record of the focused code.
    ''' </summary>
    Private Sub slueOperarios_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueOperarios.QueryCloseUp

        Dim oFila As Object
        Dim sSql As String

        ' The key comes from the focused row of the popup view; with no matching row the handler
        ' exits and the fields stay as they were.
        oFila = slueOperarios.Properties.GetRowByKeyValue(slueViewOperarios.GetFocusedRowCellValue("numCodigo"))

        If oFila Is Nothing Then Exit Sub
        ' ItemArray(0) is the first column of the lookup's source row, used as numCodigo.
        sSql = "SELECT numCdTecnico, numPrecioDia, numDietas, strNombre, strApellidos FROM Operarios WHERE numCodigo=" & CType(oFila, DataRowView).Row.ItemArray(0)

        Dim oDt As DataTable = objFunciones.LlenarDataTable(sSql)

        If oDt.Rows.Count > 0 Then
            Dim row As DataRow
            row = oDt.Rows(0)

            txtOperario.Text = row("strNombre") & " " & row("strApellidos")
            slueTecnicos.EditValue = row("numCdTecnico")
            txtImporteDia.EditValue = row("numPrecioDia")
            txtDietas.EditValue = row("numDietas")
        End If

        ' Focus goes to the accept button when a day price is known, or to the price box when it
        ' is 0 so the user types it.
        If txtImporteDia.EditValue <> 0 Then
            cmdAceptarOper.Focus()
        Else
            txtImporteDia.Focus()
        End If

    End Sub

    Private Sub slueTecnicos_Popup(sender As Object, e As EventArgs) Handles slueTecnicos.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

End Class
