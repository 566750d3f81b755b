' Runs a two-page wizard for the reports of one group: the first page picks a report, the second
' builds, stores and reuses filter conditions and up to three sort columns, then hands everything
' to frmVisorInfoNew. Field data from InformesClasi fills parallel combo boxes that share one
' index per field, and the SelectedIndexChanged handlers copy that index from the visible combos
' to the hidden column, table and type combos. Each condition is kept twice at one position, as a
' phrase in lstFrase and as SQL in lstSql. Stored filters live in InformesFiltros, and
' bNuevoFiltro with idFiltroEditado decides insert or update.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports Funciones.clsPDFReportes
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting.Control
Imports System.Data.OleDb
Imports DevExpress.XtraEditors.Repository

Public Class frmInformesList
    ''' <summary>
    ''' Report group given to the constructor; it limits the report list and is passed to the viewer
    ''' as its sGrupo.
    ''' </summary>
    Dim strGrupo As String

    ''' <summary>
    ''' The designer controls must exist before CargaInfos, which writes into slueInformes and
    ''' lblGrupo.
    ''' </summary>
    Public Sub New(ByRef sGrupo As String)

        ' Llamada necesaria al diseñador.
        InitializeComponent()

        strGrupo = sGrupo


        CargaInfos(sGrupo)

    End Sub

#Region "Variables"
    ''' <summary>
    ''' True while a filter started with Nuevo filtro has not been saved; GuardaFiltro then inserts
    ''' a row instead of updating idFiltroEditado.
    ''' </summary>
    Dim bNuevoFiltro As Boolean = False
    ''' <summary>
    ''' Set after the first activation so the report picker pops up by itself only once.
    ''' </summary>
    Dim bActivate As Boolean
    ''' <summary>
    ''' idInfoCon of the filter loaded by double-click or last inserted; EditaFiltro updates this
    ''' row.
    ''' </summary>
    Dim idFiltroEditado As Integer = 0
#End Region

    ''' <summary>
    ''' Lists the group's reports with bFormato=0 in the search lookup; each row of sDatosGridView
    ''' gives caption, column, width and editor type. Display and value member are both
    ''' sNombreReport, so the editor's value is the report name that the wizard checks and the
    ''' viewer receives.
    ''' </summary>
    Private Sub CargaInfos(sGrupo As String)
        Dim sDatos As String
        Dim objDiseñoGrid As New Funciones.DiseñoGrid


        ' Single quotes in the group name are doubled so it stays inside its SQL literal; a group
        ' a'b becomes a''b.
        sDatos = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE bFormato=0 AND sGrupo='" & Replace(sGrupo, "'", "''") & "'"

        objDiseñoGrid.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"},
                                        {"Descripción", "sDescripcion", "300", "Texto"}}


        objDesignerGridBand.EnviarDiseñorComboSearch(objDiseñoGrid, slueInformesView, slueInformes, sDatos, "InformesNew", "Informes y Listados", 600, 300)
        slueInformes.Properties.DisplayMember = "sNombreReport"
        slueInformes.Properties.ValueMember = "sNombreReport"
        lblGrupo.Text = "Grupo: " & strGrupo

    End Sub

#Region "Codigo chupado"
    ''' <summary>
    ''' Loads the filterable fields of the chosen report. Each InformesClasi row adds one item to
    ''' every combo in the same order, so index i means the same field everywhere: alias in
    ''' cboCampos, column in cboCampoReal, table in cboTablaCampo, type in cboTipoCampo, and the
    ''' same alias, column and table for each of the three sort levels.
    ''' </summary>
    Private Sub LlenaListaCampos()
        Dim sSql As String
        Dim dtLocal As DataTable
        Dim rwTablaSel As DataRow
        Dim sOrden As String
        Dim sOrden2 As String
        Dim sOrden3 As String


        ' Conditions built for the previous report are dropped, since its columns may not exist in
        ' the new one.
        lstSql.Items.Clear()
        lstFrase.Items.Clear()

        cboCampos.Properties.Items.Clear()
        cboCampoReal.Properties.Items.Clear()
        cboCampoOrdena.Properties.Items.Clear()
        cboCampoOrdena2.Properties.Items.Clear()
        cboCampoOrdena3.Properties.Items.Clear()
        cboCampoOrdenaReal.Properties.Items.Clear()
        cboCampoOrdenaReal2.Properties.Items.Clear()
        cboCampoOrdenaReal3.Properties.Items.Clear()

        cboTablaOrdena.Properties.Items.Clear()
        cboTablaOrdena2.Properties.Items.Clear()
        cboTablaOrdena3.Properties.Items.Clear()


        cboTipoCampo.Properties.Items.Clear()
        cboTablaCampo.Properties.Items.Clear()

        '' Carga los campos que se van a buscar
        sSql = "SELECT * FROM InformesClasi WHERE NombreInforme='" & Replace(sNombreInforme, "'", "''") & "'"
        dtLocal = objFunciones.LlenarDataTable(sSql)

        For Each rwTablaSel In dtLocal.Rows
            cboCampos.Properties.Items.Add(rwTablaSel("CampoAlias"))
            cboCampoReal.Properties.Items.Add(rwTablaSel("CampoReal"))
            cboCampoOrdena.Properties.Items.Add(rwTablaSel("CampoAlias"))
            cboCampoOrdena2.Properties.Items.Add(rwTablaSel("CampoAlias"))
            cboCampoOrdena3.Properties.Items.Add(rwTablaSel("CampoAlias"))
            cboCampoOrdenaReal.Properties.Items.Add(rwTablaSel("CampoReal"))
            cboCampoOrdenaReal2.Properties.Items.Add(rwTablaSel("CampoReal"))
            cboCampoOrdenaReal3.Properties.Items.Add(rwTablaSel("CampoReal"))
            cboTablaOrdena.Properties.Items.Add(rwTablaSel("TablaCampo"))
            cboTablaOrdena2.Properties.Items.Add(rwTablaSel("TablaCampo"))
            cboTablaOrdena3.Properties.Items.Add(rwTablaSel("TablaCampo"))
            cboTipoCampo.Properties.Items.Add(rwTablaSel("TipoCampo"))
            cboTablaCampo.Properties.Items.Add(rwTablaSel("TablaCampo"))
        Next
        ' With no rows the combos stay empty and the user is sent to the report generator to
        ' define fields.
        If dtLocal.Rows.Count = 0 Then objMsgBoxVoz.Show("Este Informe no tiene campos de Filtraje." & vbNewLine & "Utilice el generador de informes para crearlos.", False, False, False, "", "")

        ' Selecting the first alias fires cboCampos_SelectedIndexChanged, which aligns the column
        ' and type combos and, through cboTipoCampo, rebuilds the operator list.
        cboCampos.SelectedIndex = 0 'Carga el primer campo
        cboCampos.SelectedIndex = 0 'Carga el primer campo

        If sOrden3 = "0" Then sOrden3 = ""
        If sOrden2 = "0" Then sOrden2 = ""

        ' Stored filters are loaded after the fields, so a double-clicked filter meets field
        ' combos that are already filled.
        CargaFiltros()

        ' The sort combos and the direction are locked when a fixed order is present and open
        ' otherwise.
        If sOrden <> "" Then
            cboCampoOrdena.Enabled = False
            cboCampoOrdena2.Enabled = False
            cboCampoOrdena3.Enabled = False
            cboAscDesc.Enabled = False
        Else
            cboCampoOrdena.Enabled = True
            cboCampoOrdena2.Enabled = True
            cboCampoOrdena3.Enabled = True
            cboAscDesc.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills grdFiltros with this report's stored filters ordered by idInfoCon, showing only the
    ''' readable phrase; the id and SQL columns stay in the data for double-click and delete.
    ''' </summary>
    Private Sub CargaFiltros()

        Dim sSql As String
        sSql = "SELECT idInfoCon,strFiltro,strFiltroSql FROM InformesFiltros WHERE Informe='" & Replace(sNombreInforme, "'", "''") & "' ORDER BY idInfoCon ASC"

        Dim objDiseñoGrid As New Funciones.DiseñoGrid

        objDiseñoGrid.sDatosGridView = {{"ID", "idInfoCon", "200", "Texto"},
                                    {"Filtro", "strFiltro", "800", "Memo"},
                                    {"Filtro SQL", "strFiltroSql", "200", "Memo"}}


        grdFiltros.DataSource = objDesignerGridBand.CrearColumnasGrid(grdFiltros, grdFiltrosView, "Haga Doble click para Seleccinar un Filtro", objDiseñoGrid.sDatosGridView, "Filtros Almacenados", "InformesFiltros", sSql, False, False, False, False, False, Nothing)

        grdFiltrosView.Columns.Item("idInfoCon").Visible = False
        grdFiltrosView.Columns.Item("strFiltroSql").Visible = False
        ' With no stored filters the grid is hidden and the wizard moves straight on to build a
        ' new one.
        If grdFiltrosView.RowCount = 0 Then
            grdFiltros.Visible = False
            WizardControl1.SetNextPage()
        Else
            grdFiltros.Visible = True
        End If

        ' The welcome page may go forward once the filters of the chosen report are loaded.
        WelcomeWizardPage1.AllowNext = True
    End Sub


    ''' <summary>
    ''' Rewrites row idFiltroEditado with the conditions now in lstFrase and lstSql. Selecting each
    ''' index in both lists makes .Text return that item, so the conditions are joined in list
    ''' order, and each item after the first brings its own AND or OR.
    ''' </summary>
    Private Sub EditaFiltro()

        Dim i As Integer
        Dim sStr As String
        Dim sFiltro As String = "", sFiltroFrase As String = ""
        sFiltroFrase = ""
        If lstSql.ItemCount > 0 Then

            For i = 0 To lstSql.ItemCount - 1
                lstSql.SelectedIndex = i
                lstFrase.SelectedIndex = i
                sFiltroFrase = sFiltroFrase & lstFrase.Text
                sFiltro = sFiltro & lstSql.Text
            Next i
            ' Apostrophes in the SQL become acute accents so the text fits inside its quoted
            ' column value; grdFiltrosView_DoubleClick turns them back. Example: Nombre='Ana' is
            ' stored as Nombre=´Ana´.
            sFiltro = Replace(sFiltro, "'", "´")

            sStr = "strFiltro='" & Replace(Trim(sFiltroFrase), "'", "''") & "'"
            sStr = sStr & ",strFiltroSql='" & Trim(sFiltro) & "'"

            Dim sSql As String
            sSql = "UPDATE InformesFiltros SET " & sStr & " WHERE idInfoCon=" & idFiltroEditado
            objFunciones.ExecuteSql(sSql)

            ' The grid is reloaded to show the new phrase, and the form leaves edit mode so stored
            ' filters can be picked again.
            CargaFiltros()
            bNuevoFiltro = False

            btnGuardar.Visible = False
            grdFiltros.Enabled = True

        Else
            ' An empty condition list is never written over a stored filter.
            objMsgBoxVoz.Show("Los Filtros deben tener al menos una condición. El Filtro no se actualizará", False, False, False, "", "")
        End If


    End Sub

    ''' <summary>
    ''' Asks first, then deletes the focused filter by its idInfoCon together with the current
    ''' report name, and reloads the grid.
    ''' </summary>
    Private Sub EliminaFiltro()
        Dim sSql As String
        If objMsgBoxVoz.Show("Desea realmente eliminar el filtro seleccionado?", False, True, False, "", "") = MsgBoxResult.Yes Then
            sSql = "DELETE FROM InformesFiltros WHERE idInfoCon=" & grdFiltrosView.GetFocusedRowCellValue("idInfoCon") & " AND Informe='" & Replace(sNombreInforme, "'", "''") & "'"
            objFunciones.ExecuteSql(sSql)
            CargaFiltros()
        End If
    End Sub

    ''' <summary>
    ''' Saves the conditions in both lists. With bNuevoFiltro False and at least one condition the
    ''' call goes to EditaFiltro as an update; otherwise a new InformesFiltros row is inserted, and
    ''' empty lists do nothing.
    ''' </summary>
    Private Sub GuardaFiltro()
        Dim i As Integer
        Dim sStr As String
        Dim sValores As String
        Dim sFiltro As String = "", sFiltroFrase As String = ""


        If bNuevoFiltro = False And lstSql.ItemCount > 0 Then
            EditaFiltro()
            Exit Sub
        End If
        sFiltroFrase = ""
        If lstSql.ItemCount > 0 Then

            ' Same join as in EditaFiltro: every item but the first already starts with its
            ' connector.
            For i = 0 To lstSql.ItemCount - 1
                lstSql.SelectedIndex = i
                lstFrase.SelectedIndex = i
                sFiltro = sFiltro & lstSql.Text
                sFiltroFrase = sFiltroFrase & lstFrase.Text
            Next i
            sFiltro = Replace(sFiltro, "'", "´")

            ' The id comes from objFunciones.ContadorPorMaximo over idInfoCon and is kept in
            ' idFiltroEditado, so saving the same filter again becomes an update.
            Dim idContador As Integer = objFunciones.ContadorPorMaximo("InformesFiltros", "idInfoCon")
            sStr = "idInfoCon"
            sValores = CStr(idContador)
            sStr = sStr & ",Informe"
            sValores = sValores & ",'" & Replace(Trim(sNombreInforme), "'", "''") & "'"

            sStr = sStr & ",strFiltro"
            sValores = sValores & ",'" & Replace(Trim(sFiltroFrase), "'", "''") & "'"
            sStr = sStr & ",strFiltroSql"
            ' strFiltroSql needs no quote doubling because its apostrophes were already turned
            ' into acute accents.
            sValores = sValores & ",'" & Trim(sFiltro) & "'"


            Dim sSql As String
            sSql = "INSERT INTO InformesFiltros (" & sStr & ") VALUES (" & sValores & ")"
            objFunciones.ExecuteSql(sSql)
            idFiltroEditado = idContador
            CargaFiltros()
            bNuevoFiltro = False
            btnGuardar.Visible = False
            grdFiltros.Enabled = True
        End If


    End Sub


    ''' <summary>
    ''' Builds the WHERE and ORDER BY parts and opens frmVisorInfoNew with them, the group, the
    ''' readable phrase and bFormato False. The WHERE text is the lstSql items joined in order
    ''' behind WHERE; with no conditions it is empty and every record is shown.
    ''' </summary>
    Private Sub TiraReport(Impresora As Boolean, Optional bNoPideImpresora As Boolean = False)
        Dim sFiltroLocal As String
        Dim sFrase As String, sAscDesc As String
        Dim sOrden As String, sOrden2 As String, sSql As String
        Dim sSqlPuro As String

        If sSqlPuro = "" Then
            If lstSql.ItemCount > 0 Then
                ' Each item is read through the selection so .Text returns it; phrase and SQL
                ' items share the index.
                For c As Integer = 0 To lstSql.ItemCount - 1
                    lstSql.SelectedIndex = c
                    lstFrase.SelectedIndex = c
                    sSql += lstSql.Text
                    sFrase += lstFrase.Text
                Next c
                sSqlPuro = " WHERE " & sSql
            Else
                sSqlPuro = ""
            End If
        End If

        ' ORDER BY is built from up to three table.column picks taken from the hidden sort combos,
        ' joined by commas, with one ASC or DESC from cboAscDesc at the end.
        If sOrden = "" Then
            If sOrden2 <> "" Then

                If cboAscDesc.SelectedIndex = 0 Then
                    sAscDesc = "ASC"
                Else
                    sAscDesc = "DESC"
                End If
                sOrden = " ORDER BY " & sOrden2
                sOrden = sOrden & " " & sAscDesc
            Else
                If cboAscDesc.SelectedIndex = 0 Then
                    sAscDesc = " ASC"
                Else
                    sAscDesc = " DESC"
                End If
                sOrden = " ORDER BY "
                If sOrden2 <> "" Then
                    sOrden = sOrden & sOrden2 & ", "
                End If
                ' An empty first level resets the clause so a later level can start it. Example:
                ' only level 2 set to Clientes.Cp with Descendente gives " ORDER BY Clientes.Cp
                ' DESC"; levels 1 and 3 give " ORDER BY t1.c1, t3.c3" plus the direction.
                If cboCampoOrdenaReal.Text <> "" Then
                    sOrden = sOrden & cboTablaOrdena.Text & "." & cboCampoOrdenaReal.Text
                Else
                    sOrden = ""
                End If
                If cboCampoOrdenaReal2.Text <> "" Then
                    sOrden = sOrden & If(sOrden = "", " ORDER BY ", ", ") & cboTablaOrdena2.Text & "." & cboCampoOrdenaReal2.Text

                End If
                If cboCampoOrdenaReal3.Text <> "" Then
                    sOrden = sOrden & If(sOrden = "", " ORDER BY ", ", ") & cboTablaOrdena3.Text & "." & cboCampoOrdenaReal3.Text
                End If
                ' The direction is appended only when at least one column was added.
                If sOrden <> "" Then sOrden = sOrden & " " & sAscDesc
            End If
        End If
        sFiltroLocal = sSqlPuro
        Dim frmVisorlocal As New frmVisorInfoNew  'Lo va a Abrir...
        frmVisorlocal.sGrupo = strGrupo
        frmVisorlocal.sWhere = sFiltroLocal
        frmVisorlocal.sOrden = sOrden
        frmVisorlocal.bFormato = False
        frmVisorlocal.sFiltro = sFrase

        ' The viewer receives the report name chosen in slueInformes.
        frmVisorlocal.MuestraInformes(sNombreInforme) 'Lo Tira...
        sSqlPuro = ""
        sOrden = ""

    End Sub

    ''' <summary>
    ''' Appends one condition to both lists from the chosen field, operator and value. The first has
    ''' no connector; later ones start with the cboCondi text in the phrase and the matching AND or
    ''' OR in the SQL. The field type decides how the value is written: quoted for dates and text,
    ''' bare for numbers, 1 or 0 for yes/no fields.
    ''' </summary>
    Private Sub AgregarFiltro()
        Dim strAndOr As String, strAndOr_SQL As String
        '' Rutina de construccion de filtros.
        Dim strTipoCampo As String
        '' Descartamos operadores sin datos
        If cboOperadores.Text = "" Then
            cboOperadores.Focus()
            Exit Sub
        End If
        If lstSql.ItemCount = 0 Then
            strAndOr = ""
            strAndOr_SQL = ""
        Else
            strAndOr = " " & cboCondi.Text & " "
            strAndOr_SQL = " " & cboCondiSql.Text & " "
        End If

        strTipoCampo = cboTipoCampo.Text
        ' A column whose name starts with a lowercase b is treated as Boolean whatever its stored
        ' type.
        If Strings.Left(cboCampoReal.Text, 1) = LCase("b") Then
            strTipoCampo = "Boolean"
        End If
        ' Types are matched as text: each name shares its branch with numeric codes, and "200" To
        ' "203" is a text range.
        Select Case strTipoCampo
            Case "Boolean", "11"
                lstFrase.Items.Add(strAndOr & cboCampos.Text & cboOperadores.Text & chkSiNo.Text)
                ' Checked is True or False; True is -1 in Visual Basic, so times -1 a ticked box
                ' gives Tabla.bCampo=1 and an empty one 0.
                lstSql.Items.Add(strAndOr_SQL & cboTablaCampo.Text & "." & cboCampoReal.Text & "=" & chkSiNo.Checked * -1)
            Case "DateTime", "135", "7"
                If cboOperadores.Text <> " entre " Then
                    lstFrase.Items.Add(strAndOr & cboCampos.Text & cboOperadores.Text & Fecha1.EditValue & " ")
                    ' Date operators already end in an opening quote, such as =' or BETWEEN ', so
                    ' only the closing quote is added; entre also adds AND with the second quoted
                    ' date.
                    lstSql.Items.Add(strAndOr_SQL & cboTablaCampo.Text & "." & cboCampoReal.Text & cboOperadorSql.Text & Fecha1.EditValue & "'")
                Else
                    lstFrase.Items.Add(strAndOr & cboCampos.Text & cboOperadores.Text & Fecha1.EditValue & " y " & Fecha2.EditValue & " ")
                    lstSql.Items.Add(strAndOr_SQL & cboTablaCampo.Text & "." & cboCampoReal.Text & cboOperadorSql.Text & Fecha1.EditValue & "'" & " AND " & "'" & Fecha2.EditValue & "'")
                End If
            Case "String", "200" To "203"
                If cboOperadores.Text <> " entre " Then
                    lstFrase.Items.Add(strAndOr & cboCampos.Text & cboOperadores.Text & txtCriterio1.Text & " ")
                    ' The LIKE wildcard is closed here: empieza por with ab gives LIKE 'ab%', and
                    ' contiene gives LIKE '%ab%' because its operator already holds the leading %.
                    If cboOperadores.Text = " empieza por " Or cboOperadores.Text = " no empieza por " Or cboOperadores.Text = " contiene " Or cboOperadores.Text = " no contiene " Then
                        lstSql.Items.Add(strAndOr_SQL & cboTablaCampo.Text & "." & cboCampoReal.Text & cboOperadorSql.Text & TextoSql(txtCriterio1.Text) & "%'")
                    Else
                        lstSql.Items.Add(strAndOr_SQL & cboTablaCampo.Text & "." & cboCampoReal.Text & cboOperadorSql.Text & TextoSql(txtCriterio1.Text) & "'")
                    End If
                Else
                    lstFrase.Items.Add(strAndOr & cboCampos.Text & cboOperadores.Text & txtCriterio1.Text & " y " & txtCriterio2.Text & " ")
                    lstSql.Items.Add(strAndOr_SQL & cboTablaCampo.Text & "." & cboCampoReal.Text & cboOperadorSql.Text & TextoSql(txtCriterio1.Text) & "' AND '" & TextoSql(txtCriterio2.Text) & "'")
                End If
            ' Every other type is numeric and its value goes in without quotes, so a non-numeric
            ' criterion sends focus back and nothing is added.
            Case Else

                If Not IsNumeric(txtCriterio1.Text) Then
                    txtCriterio1.Focus()
                    Exit Sub
                End If
                If cboOperadores.Text = " entre " AndAlso Not IsNumeric(txtCriterio2.Text) Then
                    txtCriterio2.Focus()
                    Exit Sub
                End If
                If cboOperadores.Text <> " entre " Then
                    lstFrase.Items.Add(strAndOr & cboCampos.Text & cboOperadores.Text & txtCriterio1.Text)
                    lstSql.Items.Add(strAndOr_SQL & cboTablaCampo.Text & "." & cboCampoReal.Text & cboOperadorSql.Text & txtCriterio1.Text)
                Else
                    lstFrase.Items.Add(strAndOr & cboCampos.Text & cboOperadores.Text & txtCriterio1.Text & " y " & txtCriterio2.Text)
                    lstSql.Items.Add(strAndOr_SQL & cboTablaCampo.Text & "." & cboCampoReal.Text & cboOperadorSql.Text & txtCriterio1.Text & " AND " & txtCriterio2.Text)
                End If

        End Select

        ' Criteria are cleared for the next condition; once a condition is listed, Guardar is
        ' offered and Nuevo filtro hidden.
        txtCriterio1.Text = ""
        txtCriterio2.Text = ""
        If lstSql.ItemCount = 0 Then
            btnGuardar.Visible = False
            btnNuevoFiltro.Visible = True
            cmdAgregarAFiltro.Enabled = False
        Else
            btnGuardar.Visible = True
            btnNuevoFiltro.Visible = False
            cmdAgregarAFiltro.Enabled = True
        End If
        cboCampos.Focus()
    End Sub

    ''' <summary>
    ''' Doubles single quotes in a text criterion so it stays inside its SQL literal; d'Or becomes
    ''' d''Or.
    ''' </summary>
    Private Function TextoSql(ByVal sTexto As String) As String
        Return Replace(sTexto, "'", "''")
    End Function

#End Region


    Private Sub cmdAgregarAFiltro_Click(sender As Object, e As EventArgs) Handles cmdAgregarAFiltro.Click
        AgregarFiltro()
    End Sub

    ''' <summary>
    ''' Each visible sort combo drives its hidden column combo by index, which drives the table
    ''' combo, so one choice yields table and column.
    ''' </summary>
    Private Sub cboCampoOrdena_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCampoOrdena.SelectedIndexChanged
        cboCampoOrdenaReal.SelectedIndex = cboCampoOrdena.SelectedIndex
    End Sub

    ''' <summary>
    ''' Delete clears this level and the two below it, and level 3 stays disabled until level 2 is
    ''' chosen again; Return moves to level 2.
    ''' </summary>
    Private Sub cboCampoOrdena_KeyDown(sender As Object, e As KeyEventArgs) Handles cboCampoOrdena.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboCampoOrdena.SelectedIndex = -1
            cboCampoOrdenaReal.SelectedIndex = -1
            cboTablaOrdena.SelectedIndex = -1
            cboCampoOrdena2.SelectedIndex = -1
            cboCampoOrdenaReal2.SelectedIndex = -1
            cboTablaOrdena2.SelectedIndex = -1
            cboCampoOrdena3.SelectedIndex = -1
            cboCampoOrdenaReal3.SelectedIndex = -1
            cboTablaOrdena3.SelectedIndex = -1
            cboCampoOrdena3.Enabled = False
        End If
        If e.KeyCode = Keys.Return Then cboCampoOrdena2.Focus()
    End Sub

    ''' <summary>
    ''' Choosing a second sort level opens the third.
    ''' </summary>
    Private Sub cboCampoOrdena2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCampoOrdena2.SelectedIndexChanged
        cboCampoOrdenaReal2.SelectedIndex = cboCampoOrdena2.SelectedIndex
        cboCampoOrdena3.Enabled = True
    End Sub

    ''' <summary>
    ''' Delete clears levels 2 and 3; Return goes to level 3 when it is open, otherwise to the
    ''' direction.
    ''' </summary>
    Private Sub cboCampoOrdena2_KeyDown(sender As Object, e As KeyEventArgs) Handles cboCampoOrdena2.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboCampoOrdena2.SelectedIndex = -1
            cboCampoOrdenaReal2.SelectedIndex = -1
            cboTablaOrdena2.SelectedIndex = -1
            cboCampoOrdena3.SelectedIndex = -1
            cboCampoOrdenaReal3.SelectedIndex = -1
            cboTablaOrdena3.SelectedIndex = -1
            cboCampoOrdena3.Enabled = False
        End If
        If e.KeyCode = Keys.Return Then
            If cboCampoOrdena3.Enabled = True Then
                cboCampoOrdena3.Focus()
            Else
                cboAscDesc.Focus()
            End If
        End If
    End Sub

    Private Sub cboCampoOrdena3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCampoOrdena3.SelectedIndexChanged
        cboCampoOrdenaReal3.SelectedIndex = cboCampoOrdena3.SelectedIndex
    End Sub

    ''' <summary>
    ''' Delete clears only the third level; Return goes to the direction.
    ''' </summary>
    Private Sub cboCampoOrdena3_KeyDown(sender As Object, e As KeyEventArgs) Handles cboCampoOrdena3.KeyDown
        If e.KeyCode = Keys.Delete Then
            cboCampoOrdena3.SelectedIndex = -1
            cboCampoOrdenaReal3.SelectedIndex = -1
            cboTablaOrdena3.SelectedIndex = -1
        End If
        If e.KeyCode = Keys.Return Then cboAscDesc.Focus()
    End Sub

    Private Sub cboCampoOrdenaReal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCampoOrdenaReal.SelectedIndexChanged
        cboTablaOrdena.SelectedIndex = cboCampoOrdenaReal.SelectedIndex
    End Sub

    Private Sub cboCampoOrdenaReal2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCampoOrdenaReal2.SelectedIndexChanged
        cboTablaOrdena2.SelectedIndex = cboCampoOrdenaReal2.SelectedIndex
    End Sub
    Private Sub cboCampoOrdenaReal3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCampoOrdenaReal3.SelectedIndexChanged
        cboTablaOrdena3.SelectedIndex = cboCampoOrdenaReal3.SelectedIndex
    End Sub

    ''' <summary>
    ''' Keeps the table of the filter field aligned with its column name.
    ''' </summary>
    Private Sub cboCampoReal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCampoReal.SelectedIndexChanged
        cboTablaCampo.SelectedIndex = cboCampoReal.SelectedIndex
    End Sub

    Private Sub cboCampos_KeyDown(sender As Object, e As KeyEventArgs) Handles cboCampos.KeyDown
        If e.KeyCode = Keys.Return Then cboOperadores.Focus()
    End Sub

    ''' <summary>
    ''' cboCondiSql holds AND and OR in the same order as the phrases in cboCondi.
    ''' </summary>
    Private Sub cboCondi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCondi.SelectedIndexChanged
        cboCondiSql.SelectedIndex = cboCondi.SelectedIndex
    End Sub

    Private Sub cboCondi_KeyDown(sender As Object, e As KeyEventArgs) Handles cboCondi.KeyDown
        If e.KeyCode = Keys.Return Then cboCampos.Focus()
    End Sub

    ''' <summary>
    ''' Shows the value editors for the chosen operator and field type and aligns cboOperadorSql by
    ''' index. entre shows two editors and the label between them; numeric fields get a whole-number
    ''' mask starting at 0. Focus then goes to the editor shown, or back to the operator list when
    ''' none is chosen.
    ''' </summary>
    Private Sub cboOperadores_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboOperadores.SelectedIndexChanged
        lblY.Visible = False
        txtCriterio1.Visible = False
        txtCriterio2.Visible = False
        Fecha1.Visible = False
        Fecha2.Visible = False
        chkSiNo.Visible = False
        cboOperadorSql.SelectedIndex = cboOperadores.SelectedIndex

        If cboOperadores.Text = " entre " Then
            lblY.Visible = True
            Select Case cboTipoCampo.Text
                Case "DateTime", "135", "7"
                    Fecha1.Visible = True
                    Fecha2.Visible = True
                Case "String", "200" To "203"
                    txtCriterio1.Visible = True
                    txtCriterio2.Visible = True
                    txtCriterio1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                    txtCriterio2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                Case Else

                    'Mascara Integer
                    Me.txtCriterio1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    Me.txtCriterio1.Properties.Mask.EditMask = "d"
                    Me.txtCriterio1.Properties.Mask.UseMaskAsDisplayFormat = True
                    Me.txtCriterio1.EditValue = 0
                    Me.txtCriterio1.Visible = True

                    Me.txtCriterio2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    Me.txtCriterio2.Properties.Mask.EditMask = "d"
                    Me.txtCriterio2.Properties.Mask.UseMaskAsDisplayFormat = True
                    Me.txtCriterio2.EditValue = 0
                    Me.txtCriterio2.Visible = True

            End Select

        Else
            ' Same lowercase b rule as in AgregarFiltro, so such columns get the yes/no box.
            Select Case If(Microsoft.VisualBasic.Left(cboCampoReal.Text, 1) = LCase("b"), "Boolean", cboTipoCampo.Text)
                Case "String", "200" To "203"
                    txtCriterio1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
                    txtCriterio1.Visible = True

                Case "DateTime", "135", "7"
                    Fecha1.Visible = True
                Case "Boolean", "11"
                    chkSiNo.Visible = True

                Case Else
                    'Mascara Integer
                    Me.txtCriterio1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                    Me.txtCriterio1.Properties.Mask.EditMask = "d"
                    Me.txtCriterio1.Properties.Mask.UseMaskAsDisplayFormat = True
                    Me.txtCriterio1.EditValue = 0
                    Me.txtCriterio1.Visible = True
            End Select

            ' A single-value operator never leaves the second editors showing from an earlier
            ' entre.
            txtCriterio2.Visible = False
            Fecha2.Visible = False

        End If

        If cboOperadores.Text <> "" Then
            If txtCriterio1.Visible = True Then txtCriterio1.Focus()
            If Fecha1.Visible = True Then Fecha1.Focus()
            If chkSiNo.Visible = True Then chkSiNo.Focus()
        Else
            cboOperadores.Focus()
        End If

        WizardControl1.UseCancelButton = False
    End Sub

    Private Sub cboOperadores_KeyDown(sender As Object, e As KeyEventArgs) Handles cboOperadores.KeyDown
        If e.KeyCode = Keys.Return Then
            If cboOperadores.Text <> "" Then
                If txtCriterio1.Visible = True Then txtCriterio1.Focus()
                If Fecha1.Visible = True Then Fecha1.Focus()
                If chkSiNo.Visible = True Then chkSiNo.Focus()
            Else
                cboOperadores.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the operator lists for the field's type. cboOperadores and cboOperadorSql are
    ''' filled in pairs so the SQL operator at an index matches its phrase; date and text operators
    ''' end in an opening quote that AgregarFiltro closes, numeric ones have none.
    ''' </summary>
    Private Sub cboTipoCampo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTipoCampo.SelectedIndexChanged
        '' Rutina de construccion de filtros.
        Dim strTipoCampo As String

        cboOperadores.Properties.Items.Clear()
        cboOperadorSql.Properties.Items.Clear()
        txtCriterio1.Visible = False
        txtCriterio2.Visible = False
        Fecha1.Visible = False
        Fecha2.Visible = False
        chkSiNo.Visible = False

        strTipoCampo = cboTipoCampo.Text
        If Strings.Left(cboCampoReal.Text, 1) = LCase("b") Then
            strTipoCampo = "Boolean"
        End If

        Select Case strTipoCampo
            Case "Boolean", "11"
                cboOperadores.Properties.Items.Add(" " & "igual a" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "=")
                cboOperadores.Properties.Items.Add(" igual a ")
                chkSiNo.Visible = True

            Case "DateTime", "135", "7"
                cboOperadores.Properties.Items.Add(" " & "igual a" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "='")
                cboOperadores.Properties.Items.Add(" " & "entre" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "BETWEEN '")
                cboOperadores.Properties.Items.Add(" " & "distinto a" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "<>'")
                cboOperadores.Properties.Items.Add(" " & "menor que" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "<'")
                cboOperadores.Properties.Items.Add(" " & "mayor que" & " ")
                cboOperadorSql.Properties.Items.Add(" " & ">'")
                cboOperadores.Properties.Items.Add(" " & "menor o igual que" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "<='")
                cboOperadores.Properties.Items.Add(" " & "mayor o igual que" & " ")
                cboOperadorSql.Properties.Items.Add(" " & ">='")

                Fecha1.Visible = True
            Case "String", "200" To "203"
                cboOperadores.Properties.Items.Add(" " & "igual a" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "='")
                cboOperadores.Properties.Items.Add(" " & "entre" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "BETWEEN '")
                cboOperadores.Properties.Items.Add(" " & "distinto a" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "<>'")
                cboOperadores.Properties.Items.Add(" " & "empieza por" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "LIKE '")
                cboOperadores.Properties.Items.Add(" " & "no empieza por" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "NOT LIKE '")
                cboOperadores.Properties.Items.Add(" " & "menor que" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "<'")
                cboOperadores.Properties.Items.Add(" " & "mayor que" & " ")
                cboOperadorSql.Properties.Items.Add(" " & ">'")
                cboOperadores.Properties.Items.Add(" " & "menor o igual que" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "<='")
                cboOperadores.Properties.Items.Add(" " & "mayor o igual que" & " ")
                cboOperadorSql.Properties.Items.Add(" " & ">='")
                cboOperadores.Properties.Items.Add(" " & "contiene" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "LIKE '%")
                cboOperadores.Properties.Items.Add(" " & "no contiene" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "NOT LIKE '%")

                txtCriterio1.Visible = True

            Case Else
                cboOperadores.Properties.Items.Add(" " & "igual a" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "=")
                cboOperadores.Properties.Items.Add(" " & "entre" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "BETWEEN ")
                cboOperadores.Properties.Items.Add(" " & "distinto a" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "<>")
                cboOperadores.Properties.Items.Add(" " & "menor que" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "<")
                cboOperadores.Properties.Items.Add(" " & "mayor que" & " ")
                cboOperadorSql.Properties.Items.Add(" " & ">")
                cboOperadores.Properties.Items.Add(" " & "menor o igual que" & " ")
                cboOperadorSql.Properties.Items.Add(" " & "<=")
                cboOperadores.Properties.Items.Add(" " & "mayor o igual que" & " ")
                cboOperadorSql.Properties.Items.Add(" " & ">=")

                txtCriterio1.Visible = True

        End Select

        ' Selecting the first operator fires cboOperadores_SelectedIndexChanged, which shows the
        ' right value editor.
        cboOperadores.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' The Si or No text is what goes into the readable phrase; the SQL uses the Checked state.
    ''' </summary>
    Private Sub chkSiNo_Click(sender As Object, e As EventArgs) Handles chkSiNo.Click
        If chkSiNo.Text = "No" Then
            chkSiNo.Text = "Si"
        Else
            chkSiNo.Text = "No"
        End If
    End Sub

    Private Sub chkSiNo_KeyDown(sender As Object, e As KeyEventArgs) Handles chkSiNo.KeyDown
        If e.KeyCode = Keys.Return Then cboCondi.Focus()
    End Sub
    Private Sub Fecha1_KeyDown(sender As Object, e As KeyEventArgs) Handles Fecha1.KeyDown
        If e.KeyCode = Keys.Return Then
            If Fecha2.Visible = True Then
                Fecha2.Focus()
            Else
                cmdAgregarAFiltro.Focus()
            End If
        End If
    End Sub

    Private Sub Fecha2_KeyDown(sender As Object, e As KeyEventArgs) Handles Fecha2.KeyDown
        If e.KeyCode = Keys.Return Then
            cmdAgregarAFiltro.Focus()
        End If
    End Sub

    ''' <summary>
    ''' F11 and Escape close the form.
    ''' </summary>
    Private Sub frmCargaInformes_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F11 Or e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' cboCondi and cboCondiSql get matching pairs, además with AND and o_bién with OR.
    ''' grdFiltrosView_DoubleClick splits stored phrases on these exact words, so changing them
    ''' changes how stored filters are read back.
    ''' </summary>
    Private Sub frmCargaInformes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        cboCondi.Properties.Items.Add(" " & "además" & " ")
        cboCondi.Properties.Items.Add(" " & "o_bién" & " ")
        cboCondiSql.Properties.Items.Add("AND")
        cboCondiSql.Properties.Items.Add("OR")
        cboCondi.SelectedIndex = 0 'Carga el primer campo
        cboAscDesc.Properties.Items.Add("Ascendente")
        cboAscDesc.Properties.Items.Add("Descendente")
        cboAscDesc.SelectedIndex = 0 'Carga el primer campo
    End Sub

    ''' <summary>
    ''' Choosing a field aligns its column and type by index, which rebuilds the operators, and
    ''' clears the operator choice.
    ''' </summary>
    Private Sub cboCampos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCampos.SelectedIndexChanged
        cboCampoReal.SelectedIndex = cboCampos.SelectedIndex
        cboTipoCampo.SelectedIndex = cboCampos.SelectedIndex
        cboOperadores.SelectedIndex = -1

    End Sub


    ''' <summary>
    ''' Return goes to the second criterion when entre shows it, otherwise to the add button.
    ''' </summary>
    Private Sub txtCriterio1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio1.KeyDown
        If e.KeyCode = Keys.Return Then
            If txtCriterio2.Visible = True Then
                txtCriterio2.Focus()
            Else
                cmdAgregarAFiltro.Focus()
            End If
        End If
    End Sub

    Private Sub txtCriterio2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCriterio2.KeyDown
        If e.KeyCode = Keys.Return Then
            cmdAgregarAFiltro.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closing the picker takes the focused report name into sNombreInforme and reloads its fields
    ''' and stored filters.
    ''' </summary>
    Private Sub slueInformes_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueInformes.QueryCloseUp
        sNombreInforme = slueInformesView.GetFocusedRowCellValue("sNombreReport")
        LlenaListaCampos()
        btnNuevoFiltro.Visible = True
    End Sub

    ''' <summary>
    ''' Without conditions the preview shows all records, so the user must confirm first.
    ''' </summary>
    Private Sub nbVistaPrevia_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVistaPrevia.ElementClick

        If lstFrase.Items.Count = 0 Then
            Dim Result As MsgBoxResult = objMsgBoxVoz.Show("No ha introducido ningún Filtro" & vbCrLf & _
                                       "Si Continua se Visualizarán todos los Registros" & vbCrLf & _
                                       "¿Desea Continuar?", False, True, False, "", "")
            If Result <> MsgBoxResult.Yes Then Exit Sub
        End If
        TiraReport(False, False)

    End Sub

    ''' <summary>
    ''' Loads a stored filter back into both lists by splitting its texts at spaces. In the phrase,
    ''' además or o_bién starts a new item; in the SQL, after acute accents become apostrophes
    ''' again, AND or OR does. An AND after BETWEEN becomes " AND" so it no longer matches and stays
    ''' in its item: a BETWEEN 1 AND 5 OR b=2 gives the range and then OR b=2.
    ''' </summary>
    Private Sub grdFiltrosView_DoubleClick(sender As Object, e As EventArgs) Handles grdFiltrosView.DoubleClick
        Dim i As Integer, sChr As String, sStr As String, sFrase As String
        Dim sWhere As String
        lstFrase.Items.Clear()
        sFrase = "" : sStr = ""
        For i = 1 To Len(grdFiltrosView.GetFocusedRowCellValue("strFiltro"))
            sChr = Mid(grdFiltrosView.GetFocusedRowCellValue("strFiltro"), i, 1)
            If sChr <> " " Then
                sStr = sStr & sChr
            Else
                If sStr = "además" Or sStr = "o_bién" Then
                    lstFrase.Items.Add(sFrase)
                    sFrase = sStr & sChr
                    sStr = ""

                Else
                    sFrase = sFrase & sStr & sChr
                    sStr = ""
                End If
            End If
        Next i
        lstFrase.Items.Add(sFrase & sStr)
        lstSql.Items.Clear()
        sFrase = "" : sStr = "" : Dim sentido As String = ""
        sWhere = Replace(grdFiltrosView.GetFocusedRowCellValue("strFiltroSql"), "´", "'")
        For i = 1 To Len(sWhere)
            sChr = Mid(sWhere, i, 1)
            If sChr <> " " Then
                sStr = sStr & sChr
            Else
                If sentido <> "" And sStr = "AND" Then
                    sStr = " AND"
                    sentido = ""
                End If
                If sStr = "AND" Or sStr = "OR" Then
                    lstSql.Items.Add(sFrase)
                    sFrase = sStr & sChr
                    sStr = ""
                Else
                    If sStr = "BETWEEN" Then sentido = sStr
                    sFrase = sFrase & sStr & sChr
                    sStr = ""
                End If
            End If
        Next i
        lstSql.Items.Add(sFrase & sStr)

        ' Later saves update this row; the wizard moves to the condition page with Guardar hidden
        ' until a condition is added.
        idFiltroEditado = CInt(grdFiltrosView.GetFocusedRowCellValue("idInfoCon"))
        bNuevoFiltro = False
        btnNuevoFiltro.Visible = False
        btnGuardar.Visible = False
        btnCancelar.Visible = True
        cmdAgregarAFiltro.Enabled = True
        WizardControl1.SetNextPage()
    End Sub

    ''' <summary>
    ''' Delete removes the focused stored filter after confirmation.
    ''' </summary>
    Private Sub grdFiltrosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdFiltrosView.KeyDown
        If e.KeyCode = Keys.Delete And grdFiltrosView.RowCount <> 0 Then EliminaFiltro()
    End Sub

    ''' <summary>
    ''' Selecting a phrase selects the SQL at the same index, keeping both lists in step.
    ''' </summary>
    Private Sub lstFrase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstFrase.SelectedIndexChanged
        lstSql.SelectedIndex = lstFrase.SelectedIndex
    End Sub

    Private Sub frmInformesListados_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If bActivate = False Then slueInformes.ShowPopup()
        bActivate = True


    End Sub

    Private Sub slueInformes_Popup(sender As Object, e As EventArgs) Handles slueInformes.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


    ''' <summary>
    ''' Leaving the first page needs a chosen report; otherwise the wizard stays on page 0. Moving
    ''' on clears the condition lists and resets the buttons to the choice between a stored filter
    ''' and a new one.
    ''' </summary>
    Private Sub WizardControl1_NextClick(sender As Object, e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles WizardControl1.NextClick

        If slueInformes.EditValue = "" Then
            objMsgBoxVoz.Show("Seleccione un Informe", False, False, False, "", "")
            WizardControl1.SelectedPageIndex = 0
            slueInformes.Focus()
            e.Handled = True
            Exit Sub
        End If
        bNuevoFiltro = False
        lstFrase.Items.Clear()
        lstSql.Items.Clear()
        btnGuardar.Visible = False
        btnCancelar.Visible = False
        btnNuevoFiltro.Visible = True
        cmdAgregarAFiltro.Enabled = False
        grdFiltros.Enabled = True
    End Sub

    ''' <summary>
    ''' Drops the conditions being built and returns to choosing a stored filter or starting a new
    ''' one.
    ''' </summary>
    Private Sub btnCancelar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles btnCancelar.ElementClick
        bNuevoFiltro = False
        lstFrase.Items.Clear()
        lstSql.Items.Clear()
        btnGuardar.Visible = False
        btnNuevoFiltro.Visible = True
        cmdAgregarAFiltro.Enabled = False
        grdFiltros.Enabled = True
        btnCancelar.Visible = False
    End Sub

    Private Sub btnGuardar_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles btnGuardar.ElementClick
        GuardaFiltro()
    End Sub

    ''' <summary>
    ''' Starts a new filter: the stored grid is disabled so a double-click cannot switch to editing,
    ''' and the next save inserts a row.
    ''' </summary>
    Private Sub btnNuevoFiltro_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles btnNuevoFiltro.ElementClick
        bNuevoFiltro = True
        lstFrase.Items.Clear()
        lstSql.Items.Clear()
        btnGuardar.Visible = False
        grdFiltros.Enabled = False
        btnNuevoFiltro.Visible = False
        cmdAgregarAFiltro.Enabled = True
        cboCampos.Focus()
        btnCancelar.Visible = True
    End Sub

End Class
