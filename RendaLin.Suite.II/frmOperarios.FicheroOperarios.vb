' Drives the operator listing tab and the payroll-payments tab of the operator form.
' CargarFicheroOperarios builds a SQL query, optionally filtered by the type combo through
' CtlBusquedas1_EventoTipoOper, and passes it with a column layout to objDesignerGridBand to fill
' the search grid, then attaches technician lookups and a rating editor. Search-control events
' toggle per-column editing, reload the grid, or open the chosen record on the second navigation
' page through CargarDocumento. For payroll, CrearColumnas shapes the shared dtNominaPago table.
' btnNomina_Click then calls LLenarGrid, which empties that table, makes sure the current operator
' has a stored row (ComprobarRegistroNominaOper, then CrearRegistroPagoOper), and copies the
' stored rows back in. Revisiones separately lights the main form's alert button when check-ups
' are coming up.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "PESTAÑA LISTADO"

    ''' <summary>
    ''' sFiltro is spliced between the JOIN and ORDER BY, so it must be empty or a whole clause
    ''' starting with WHERE, as the type handler builds. Empty loads every operator; " WHERE
    ''' Operarios.bolActivo=1 " yields "... numID   WHERE Operarios.bolActivo=1  ORDER BY
    ''' Operarios.strNombre".
    ''' </summary>
    Private Sub CargarFicheroOperarios(Optional sFiltro As String = "")
        Dim striSQL As String
        Dim DisenoGrid As Funciones.DiseñoGrid

        DisenoGrid = New Funciones.DiseñoGrid

        ' Tells the search control which table and key field the grid rows come from; set before
        ' the grid is built.
        CtlBusquedas1.sTabla = "Operarios"
        CtlBusquedas1.sCampoCodigo = "numCodigo"

        ' The LEFT OUTER JOIN keeps operators with no bank account, whose strIBAN then comes back
        ' as NULL. The query also returns fields such as strDireccion, strCodPos and strIBAN that
        ' have no entry in the layout array below.
        striSQL = "SELECT Operarios.numCodigo, Operarios.strNombre, Operarios.strTel, Operarios.strMovil, Operarios.strCategoria, " &
                        "Operarios.strApellidos, Operarios.strNif, Operarios.strDireccion, Operarios.strPoblacion, Operarios.strCodPos, Operarios.strProvincia, " &
                        "Operarios.strEmail, Operarios.strApodo, Operarios.numCdTecnico, Operarios.numCdTecnico2, Operarios.numRanting, Operarios.numPrecioDia, " &
                        "Operarios.bControlAsistenciaWeb, Operarios.numCdCtaBancaria, BancosOperarios.strIBAN " &
                        "FROM Operarios LEFT OUTER JOIN BancosOperarios ON Operarios.numCdCtaBancaria = BancosOperarios.numID  " &
                         sFiltro & " " &
                        "ORDER BY Operarios.strNombre"

        ' Each layout row is caption, field name, width in pixels (as text) and a format keyword
        ' read by the grid builder. Both technician columns share one caption. numRanting has a
        ' blank caption and a 240 width to leave room for the ten-star editor set below.
        DisenoGrid.sDatosGridView = {{"Código", "numCodigo", "80", "Entero"},
                                {"Asiste de...", "numCdTecnico", "150", "Texto"},
                                {"Asiste de...", "numCdTecnico2", "150", "Texto"},
                                {" ", "numRanting", "240", "Cantidad"},
                                {"Nombre", "strNombre", "120", "Texto"},
                                {"Apellidos", "strApellidos", "170", "Texto"},
                                {"Población", "strPoblacion", "125", "Texto"},
                                {"Provincia", "strProvincia", "120", "Texto"},
                                {"Teléfono", "strTel", "90", "Texto"},
                                {"Móvil", "strMovil", "90", "Texto"},
                                {"N.I.F.", "strNif", "90", "Texto"},
                                {"E-mail", "strEmail", "170", "Texto"},
                                {"Apodo", "strApodo", "120", "Texto"},
                                {"Precio Día", "numPrecioDia", "90", "Precio"},
                                {"Utiliza App Móvil", "bControlAsistenciaWeb", "170", "CheckBox"}
                            }

        Dim Rating As RepositoryItemRatingControl

        ' bGridSoloconsulta is passed with the value it holds at this moment. The next line sets
        ' it to True, so every later reload passes True.
        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "Operarios", DisenoGrid.sDatosGridView, "Listado de Operarios", "Operarios",
                                                                                   striSQL, False, bGridSoloconsulta, False, False, False, Nothing)


        bGridSoloconsulta = True

        striSQL = "SELECT numCdTecnico, strDescripcion FROM Tecnicos "
        ' Lookup editors go on columns of the view that CrearColumnasGrid has just created, so
        ' they must come after it. Both calls read the same Tecnicos list, keyed by numCdTecnico
        ' and showing code (80) and description (150). They differ only in the target column:
        ' numCdTecnico here, numCdTecnico2 in the second call.
        objDesignerGridBand.LlenarSlueEnGrid(striSQL, CtlBusquedas1.grdBuscarView, "numCdTecnico", "Técnico", 80, "strDescripcion", "Descripción", 150, "numCdTecnico", False, False, False, "", "", 0, False, Nothing)

        striSQL = "SELECT numCdTecnico, strDescripcion FROM Tecnicos "
        objDesignerGridBand.LlenarSlueEnGrid(striSQL, CtlBusquedas1.grdBuscarView, "numCdTecnico", "Técnico", 80, "strDescripcion", "Descripción", 150, "numCdTecnico2", False, False, False, "", "", 0, False, Nothing)

        ' A ten-item rating control replaces the numRanting column editor, so the stored value is
        ' shown as stars out of ten.
        Rating = New RepositoryItemRatingControl
        Rating.ItemCount = 10
        CtlBusquedas1.grdBuscarView.Columns("numRanting").ColumnEdit = Rating

    End Sub

    ''' <summary>
    ''' Switches editing on or off for the whole view and for the listed columns only. Any column
    ''' not named here keeps whatever AllowEdit the grid builder gave it, whatever bEditar says.
    ''' </summary>
    Private Sub EditarColumnas(bEditar As Boolean)
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar

        CtlBusquedas1.grdBuscarView.Columns("numCdTecnico").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("numCdTecnico2").OptionsColumn.AllowEdit = bEditar

        CtlBusquedas1.grdBuscarView.Columns("bControlAsistenciaWeb").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strTel").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strMovil").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strDireccion").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strPoblacion").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strProvincia").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strEmail").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strNif").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("numPrecioDia").OptionsColumn.AllowEdit = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strApodo").OptionsColumn.AllowEdit = bEditar
    End Sub

    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        ' The decision rests on the button caption text. While it reads "Activar Modo Edición
        ' Rejilla", editing is turned on; any other caption turns it off. Changing that caption
        ' string would break the toggle.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
    End Sub

    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        ' Reloads with no filter, so a type chosen in the combo is not kept on reload.
        CargarFicheroOperarios()
    End Sub

    Private Sub CtlBusquedas1_EventoTipoOper() Handles CtlBusquedas1.EventoTipoOper
        Dim sTipo As String
        Dim sCondicion As String
        sTipo = CtlBusquedas1.cboTipo.Text

        Select Case sTipo
            Case "TODOS"
                sCondicion = ""
            Case "Activo"
                sCondicion = " WHERE Operarios.bolActivo=1 "
            Case "Autónomo"
                sCondicion = " WHERE Operarios.bolAutonomo=1 "
            Case "Freelance"
                sCondicion = " WHERE Operarios.bolFreelance=1 "
            Case "En Plantilla"
                sCondicion = " WHERE Operarios.bolEnPlantilla=1 "
        End Select

        CargarFicheroOperarios(sCondicion)
        CargarTileProfesiones()
    End Sub

    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick

        ' The focused row's code is read as display text and converted. A result of 0 means no
        ' usable code, so nothing opens and the page does not change.
        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("numCodigo")) = 0 Then Exit Sub

        ' Switches to page index 1 before loading the record. The key-down handler below does the
        ' same two steps in the opposite order and without the code check.
        NavigationMAIN.SelectedPageIndex = 1

        CargarDocumento()

    End Sub

    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1

    End Sub

#End Region
    ''' <summary>
    ''' Shows or hides all seven operator navigation buttons together. The rentability button is
    ''' hidden whatever bMostrar is.
    ''' </summary>
    Private Sub EnciendeBotonesBarra(bMostrar As Boolean)
        nbPagosEventos.Visible = bMostrar
        nbMuestras.Visible = bMostrar
        nbCursos.Visible = bMostrar
        nbHistoLaboral.Visible = bMostrar
        nbReviMedica.Visible = bMostrar
        nbNominas.Visible = bMostrar
        nbLlamamientos.Visible = bMostrar

        CtlBarraMto.aceRentabilidad.Visible = False

    End Sub

    Private Sub Revisiones()
        Dim lSql As String
        Dim dtDatos As DataTable

        ' Picks check-ups flagged bAvisar=1 whose date falls from today through fifteen days
        ' ahead. GETDATE is cut to a date, so a check-up dated fifteen days out still counts and
        ' one sixteen days out does not.
        lSql = "SELECT Operarios_Revisiones.fecFecha, Operarios.strNombre, Operarios_Revisiones.strNotas, Operarios.strApellidos, " &
               "Operarios_Revisiones.numIdRevision, Revisiones.strRevision, Operarios_Revisiones.bAvisar " &
               "FROM Operarios_Revisiones INNER JOIN " &
               "Operarios ON Operarios_Revisiones.numCdOperario = Operarios.numCodigo INNER JOIN " &
               "Revisiones ON Operarios_Revisiones.numIdRevision = Revisiones.numId " &
               "WHERE Operarios_Revisiones.fecFecha >= CONVERT(date, GETDATE()) AND Operarios_Revisiones.fecFecha <= CONVERT(date, DATEADD(dd, 15, GETDATE())) AND Operarios_Revisiones.bAvisar=1"

        dtDatos = objFunciones.LlenarDataTable(lSql)

        ' With rows found, the alert button is made visible and coloured red on white. With none,
        ' the button is left exactly as it was.
        If dtDatos.Rows.Count > 0 Then
            frmPrincipal.bbiAvisos.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            frmPrincipal.bbiAvisos.ItemAppearance.Normal.BackColor = Color.Red
            frmPrincipal.bbiAvisos.ItemAppearance.Normal.ForeColor = Color.White
        End If
    End Sub

    Private Sub btnNomina_Click(sender As Object, e As EventArgs) Handles btnNomina.Click

        ' Only in "EDICIÓN" mode is the salary checked and the grid refilled. In any other mode
        ' the button just switches to page 7 and shows whatever the grid already holds. A zero
        ' salary stops before the page switch.
        If nbModoBarra.Caption = "EDICIÓN" Then
            If txtSalario.EditValue = 0 Then
                objMsgBoxVoz.Show("Introduzca un Salario", False, False, False, "", "")
                txtSalario.Focus()
                Exit Sub
            Else
                ' LLenarGrid may first insert a row for the current year filled with this salary,
                ' then returns the refilled shared table.
                grdNominaPagos.DataSource = LLenarGrid()
            End If
        End If
        NavigationUtilidades.SelectedPageIndex = 7
    End Sub

    Private Sub CrearColumnas()
        Dim DisenoGrid As Funciones.DiseñoGrid

        DisenoGrid = New Funciones.DiseñoGrid

        ' Three leading fields plus twelve months × three fields (amount, paid flag, payment date)
        ' give 39 columns. This order must match the positional Rows.Add in LLenarGrid.
        DisenoGrid.sDatosGridView = {{"ID", "numId", "25", "Entero"},
                            {"Código", "numCdOperario", "75", "Entero"},
                            {"Año", "numAño", "60", "Entero"},
                            {"Enero", "nEnero", "80", "Importe"},
                            {"P", "bPagadoEne", "25", "CheckBox"},
                            {"Fecha Pago", "fFechaPagoEne", "80", "Fecha"},
                            {"Febrero", "nFebrero", "80", "Importe"},
                            {"P", "bPagadoFeb", "25", "CheckBox"},
                            {"Fecha Pago", "fFechaPagoFeb", "80", "Fecha"},
                            {"Marzo", "nMarzo", "80", "Importe"},
                            {"P", "bPagadoMar", "25", "CheckBox"},
                            {"Fecha Pago", "fFechaPagoMar", "80", "Fecha"},
                            {"Abril", "nAbril", "80", "Importe"},
                            {"P", "bPagadoAbr", "25", "CheckBox"},
                            {"Fecha Pago", "fFechaPagoAbr", "80", "Fecha"},
                            {"Mayo", "nMayo", "80", "Importe"},
                            {"P", "bPagadoMay", "25", "CheckBox"},
                            {"Fecha Pago", "fFechaPagoMay", "80", "Fecha"},
                            {"Junio", "nJunio", "80", "Importe"},
                            {"P", "bPagadoJun", "25", "CheckBox"},
                            {"Fecha Pago", "fFechaPagoJun", "80", "Fecha"},
                            {"Julio", "nJulio", "80", "Importe"},
                            {"P", "bPagadoJul", "25", "CheckBox"},
                            {"Fecha Pago", "fFechaPagoJul", "80", "Fecha"},
                            {"Agosto", "nAgosto", "80", "Importe"},
                            {"P", "bPagadoAgo", "25", "CheckBox"},
                            {"Fecha Pago", "fFechaPagoAgo", "80", "Fecha"},
                            {"Septiembre", "nSeptiembre", "80", "Importe"},
                            {"P", "bPagadoSep", "25", "CheckBox"},
                            {"Fecha Pago", "fFechaPagoSep", "80", "Fecha"},
                            {"Octubre", "nOctubre", "80", "Importe"},
                            {"P", "bPagadoOct", "25", "CheckBox"},
                            {"Fecha Pago", "fFechaPagoOct", "80", "Fecha"},
                            {"Noviembre", "nNoviembre", "80", "Importe"},
                            {"P", "bPagadoNov", "25", "CheckBox"},
                            {"Fecha Pago", "fFechaPagoNov", "80", "Fecha"},
                            {"Diciembre", "nDiciembre", "80", "Importe"},
                            {"P", "bPagadoDic", "25", "CheckBox"},
                            {"Fecha Pago", "fFechaPagoDic", "80", "Fecha"}
                           }

        ' The returned DataTable takes its schema from the layout and is kept in dtNominaPago,
        ' which LLenarGrid fills. So CrearColumnas must run before any LLenarGrid call. The grid
        ' is then detached and the table emptied so the tab starts blank.
        dtNominaPago = objDesignerGridBand.CrearColumnasGridView(grdNominaPagos, grdNominaPagosView, DisenoGrid.sDatosGridView, "Nómina", "CRM_Nomina_Operarios", False, False, False)
        grdNominaPagos.DataSource = Nothing
        dtNominaPago.Clear()
        ' The id and operator code stay in the table for row identity but are not shown.
        grdNominaPagosView.Columns("numId").Visible = False
        grdNominaPagosView.Columns("numCdOperario").Visible = False
        grdNominaPagosView.OptionsBehavior.Editable = True

        ' Each month's amount, paid flag and payment date are made editable one by one, on top of
        ' the view-wide Editable flag.
        grdNominaPagosView.Columns("nEnero").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("bPagadoEne").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("fFechaPagoEne").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("nFebrero").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("bPagadoFeb").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("fFechaPagoFeb").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("nMarzo").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("bPagadoMar").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("fFechaPagoMar").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("nAbril").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("bPagadoAbr").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("fFechaPagoAbr").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("nMayo").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("bPagadoMay").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("fFechaPagoMay").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("nJunio").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("bPagadoJun").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("fFechaPagoJun").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("nJulio").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("bPagadoJul").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("fFechaPagoJul").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("nAgosto").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("bPagadoAgo").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("fFechaPagoAgo").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("nSeptiembre").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("bPagadoSep").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("fFechaPagoSep").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("nOctubre").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("bPagadoOct").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("fFechaPagoOct").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("nNoviembre").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("bPagadoNov").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("fFechaPagoNov").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("nDiciembre").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("bPagadoDic").OptionsColumn.AllowEdit = True
        grdNominaPagosView.Columns("fFechaPagoDic").OptionsColumn.AllowEdit = True

    End Sub

    ''' <summary>
    ''' Any stored row for the operator counts, whatever its numAño. So an operator who already has
    ''' a row from an earlier year gets no new one; only an operator with no row at all reaches
    ''' CrearRegistroPagoOper.
    ''' </summary>
    Private Sub ComprobarRegistroNominaOper()
        Dim lSql As String
        Dim dtDatos As DataTable

        ' txtCodigo.EditValue is concatenated straight into the query, so it must hold a numeric
        ' code.
        lSql = "SELECT * FROM CRM_Nomina_Operarios WHERE numCdOperario=" & txtCodigo.EditValue

        dtDatos = objFunciones.LlenarDataTable(lSql)

        If dtDatos.Rows.Count = 0 Then
            CrearRegistroPagoOper()
        End If
    End Sub

    Private Function LLenarGrid() As DataTable
        Dim lSql As String
        Dim dtDatos As DataTable
        Dim drDatos As DataRow

        ' Detaching and clearing first stops repeated clicks from adding the same rows again.
        grdNominaPagos.DataSource = Nothing
        dtNominaPago.Clear()

        ' Runs before the SELECT so that a row inserted here shows up in this same load.
        ComprobarRegistroNominaOper()

        lSql = "SELECT * FROM CRM_Nomina_Operarios WHERE numCdOperario=" & txtCodigo.EditValue

        dtDatos = objFunciones.LlenarDataTable(lSql)

        If dtDatos.Rows.Count > 0 Then
            For Each drDatos In dtDatos.Rows
                ' Rows.Add is positional: these 39 values must follow the column order set in
                ' CrearColumnas, or values land in the wrong month or type.
                dtNominaPago.Rows.Add(drDatos("numId"), drDatos("numCdOperario"), drDatos("numAño"),
                                      drDatos("nEnero"), drDatos("bPagadoEne"), drDatos("fFechaPagoEne"),
                                      drDatos("nFebrero"), drDatos("bPagadoFeb"), drDatos("fFechaPagoFeb"),
                                      drDatos("nMarzo"), drDatos("bPagadoMar"), drDatos("fFechaPagoMar"),
                                      drDatos("nAbril"), drDatos("bPagadoAbr"), drDatos("fFechaPagoAbr"),
                                      drDatos("nMayo"), drDatos("bPagadoMay"), drDatos("fFechaPagoMay"),
                                      drDatos("nJunio"), drDatos("bPagadoJun"), drDatos("fFechaPagoJun"),
                                      drDatos("nJulio"), drDatos("bPagadoJul"), drDatos("fFechaPagoJul"),
                                      drDatos("nAgosto"), drDatos("bPagadoAgo"), drDatos("fFechaPagoAgo"),
                                      drDatos("nSeptiembre"), drDatos("bPagadoSep"), drDatos("fFechaPagoSep"),
                                      drDatos("nOctubre"), drDatos("bPagadoOct"), drDatos("fFechaPagoOct"),
                                      drDatos("nNoviembre"), drDatos("bPagadoNov"), drDatos("fFechaPagoNov"),
                                      drDatos("nDiciembre"), drDatos("bPagadoDic"), drDatos("fFechaPagoDic")
                                      )
            Next
        End If

        ' Returns the shared dtNominaPago instance itself, the same object CrearColumnas created.
        Return dtNominaPago
    End Function

    ''' <summary>
    ''' Builds the column list and the value list side by side. Each step appends one name and its
    ''' matching value, which keeps the two lists aligned for the INSERT.
    ''' </summary>
    Private Sub CrearRegistroPagoOper()
        Dim sCampos As String
        Dim sDatos As String
        Dim nCodigo As Integer

        ' With a zero salary nothing is inserted, and LLenarGrid then shows an empty grid for an
        ' operator without stored rows.
        If txtSalario.EditValue = 0 Then Exit Sub

        sCampos = "numId"
        ' The new numId is taken from ContadorPorMaximo over the numId column of
        ' CRM_Nomina_Operarios.
        nCodigo = objFunciones.ContadorPorMaximo("CRM_Nomina_Operarios", "numId")
        sDatos = nCodigo

        sCampos = sCampos & ",numCdOperario"
        sDatos = sDatos & "," & objFunciones.QuitarNuloN(txtCodigo.EditValue)

        sCampos = sCampos & ",numAño"
        ' The year is the current calendar year taken from the clock.
        sDatos = sDatos & "," & objFunciones.QuitarNuloN(Year(Now()))

        sCampos = sCampos & ",nEnero"
        ' All twelve months get the same salary, each passed through PuntosXComas. A salary of
        ' 1500 puts 1500 in every column from nEnero to nDiciembre, while the paid flags and
        ' payment dates are left out of the INSERT.
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtSalario.EditValue, False)

        sCampos = sCampos & ",nFebrero"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtSalario.EditValue, False)

        sCampos = sCampos & ",nMarzo"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtSalario.EditValue, False)

        sCampos = sCampos & ",nAbril"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtSalario.EditValue, False)

        sCampos = sCampos & ",nMayo"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtSalario.EditValue, False)

        sCampos = sCampos & ",nJunio"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtSalario.EditValue, False)

        sCampos = sCampos & ",nJulio"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtSalario.EditValue, False)

        sCampos = sCampos & ",nAgosto"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtSalario.EditValue, False)

        sCampos = sCampos & ",nSeptiembre"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtSalario.EditValue, False)

        sCampos = sCampos & ",nOctubre"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtSalario.EditValue, False)

        sCampos = sCampos & ",nNoviembre"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtSalario.EditValue, False)

        sCampos = sCampos & ",nDiciembre"
        sDatos = sDatos & "," & objFunciones.PuntosXComas(txtSalario.EditValue, False)

        lSql = "INSERT INTO CRM_Nomina_Operarios (" & sCampos & ") VALUES (" & sDatos & ")"

        objFunciones.ExecuteSql(lSql)

        ' After the payroll row is inserted, the same salary is also saved on the operator's own
        ' record in numSalario.
        lSql = "UPDATE Operarios SET numSalario=" & objFunciones.PuntosXComas(txtSalario.EditValue, False) & " WHERE numCodigo=" & txtCodigo.EditValue

        objFunciones.ExecuteSql(lSql)

    End Sub


End Class
