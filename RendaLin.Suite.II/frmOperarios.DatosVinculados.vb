' Handles the data linked to an operator on the operator form: the bank popup, required-field
' validation, incidents, the loading of dependent grids for the selected tab, and the alert badges
' on the side button bar. Control enters through CargarDocumento, which copies the code held in
' sItemBuscarKeyDown into txtCodigo. In CONSULTAS mode it then loads the Operarios record and
' calls CargarDatosVinculados, which fills only the grid of the selected utility page and
' refreshes the badges through NotificacionesBarra. The methods share txtCodigo.EditValue as the
' operator key, the mode string CtlBarraMto.ModoBarra, and the search buffer sItemBuscarKeyDown,
' which both loading paths clear when they finish. The course grid is tied to attachments:
' double-clicking its clip column opens the attachments and then rewrites that course's
' bolAdjuntos flag.
Imports System.Data.SqlClient
Imports Auxiliares
Imports Funciones
Imports Funciones.clsFunciones
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraScheduler
Imports NodaTime

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm


#Region "PopUp Botones de la Barra"

    ''' <summary>
    ''' Opens bank maintenance for the loaded operator and then reloads the bank lookup, so a bank
    ''' created or edited in the popup can be picked straight away. A code of 0 means no record is
    ''' loaded, and the handler exits silently.
    ''' </summary>
    Private Sub cmdBanco_Click(sender As Object, e As EventArgs) Handles cmdBanco.Click

        'Comprobación para que si no hay ningún registro cargado, se salga
        If txtCodigo.EditValue = 0 Then Exit Sub

        ' Outside EDITAR mode the user gets a spoken message and nothing opens, because assigning
        ' a bank changes the operator record.
        If CtlBarraMto.ModoBarra <> "EDITAR" Then
            objMsgBoxVoz.Show("Para Crear/Modificar/Asignar un Banco Nuevo debe estar en MODO EDICIÓN", False)
            Exit Sub
        End If
        ' An empty lookup text is turned into key 0, so CargarBancos always receives a numeric key
        ' and never a blank value.
        If slueIdBanco.Text = "" Then
            slueIdBanco.EditValue = 0
        End If
        ' The filter limits the bank list to rows whose numCPRTA equals this operator's code. For
        ' example, code 57 produces " WHERE numCPRTA=57".
        CargarBancos("BANCOSOPERARIOS", "numId", slueIdBanco.EditValue, "BANCOSOPERARIOS", "Bancos del Operario", "El", txtCodigo.EditValue, txtNombre.Text, " WHERE numCPRTA=" & CLng(txtCodigo.EditValue), Me)
        ' The lookup is reloaded after the popup closes so that rows added or changed there appear
        ' in slueIdBanco.
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Operario", "BANCOSOPERARIOS")

        ' Finds the lookup row for the selected key. It is Nothing when no bank is selected or
        ' when the key is not in the reloaded list, and the info box is then emptied.
        Dim oRegistro = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
        If oRegistro Is Nothing Then txtInfoBanco.Text = "" : Exit Sub
        ' The info text joins the second and third columns of the lookup row (ItemArray indices 1
        ' and 2) with three spaces between them, so it depends on the column order of the lookup's
        ' query.
        txtInfoBanco.Text = CType(oRegistro, DataRowView).Row.ItemArray(1)

        txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(oRegistro, DataRowView).Row.ItemArray(2)

    End Sub



#End Region
#Region "Validacion de datos"
    ''' <summary>
    ''' With bCancelar False, one shared IsNotBlank rule is attached to the six required identity
    ''' and address fields. With True, validation is switched off and any error icons already shown
    ''' on those same six fields are cleared. The rule object is built on both paths but configured
    ''' only on the first.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)


        Dim condicionCuenta As New ConditionValidationRule()

        If bCancelar = False Then

            With condicionCuenta
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Critical
            End With

            ' In manual mode the rules are checked only when validation is run explicitly, not as
            ' focus leaves each field.
            DxValidationProvider1.ValidationMode = ValidationMode.Manual

            DxValidationProvider1.SetValidationRule(txtNombre, condicionCuenta)
            DxValidationProvider1.SetValidationRule(txtCif, condicionCuenta)
            DxValidationProvider1.SetValidationRule(txtDomicilio, condicionCuenta)
            DxValidationProvider1.SetValidationRule(txtCodPos, condicionCuenta)
            DxValidationProvider1.SetValidationRule(txtPoblacion, condicionCuenta)
            DxValidationProvider1.SetValidationRule(txtProvincia, condicionCuenta)
        Else
            DxValidationProvider1.ValidationMode = ValidationMode.None
            DxValidationProvider1.RemoveControlError(txtNombre)
            DxValidationProvider1.RemoveControlError(txtCif)
            DxValidationProvider1.RemoveControlError(txtDomicilio)
            DxValidationProvider1.RemoveControlError(txtCodPos)
            DxValidationProvider1.RemoveControlError(txtPoblacion)
            DxValidationProvider1.RemoveControlError(txtProvincia)
        End If

    End Sub
#End Region
#Region "Incidencias"
    ''' <summary>
    ''' Does nothing when no operator is loaded. After the incidents window returns, the badges are
    ''' refreshed so the Incidencias count includes any incidents just added.
    ''' </summary>
    Private Sub Incidencias()
        If txtCodigo.EditValue = 0 Then Exit Sub
        objAuxiliares.MostrarIncidenciasDoc(txtCodigo.EditValue, "Operario", "Incidencias del Operario " & txtNombre.Text)
        NotificacionesBarra()
    End Sub
#End Region

#Region "Otras Funciones"

    ''' <summary>
    ''' The bank lookup is reloaded every time, but each dependent grid is loaded only when its page
    ''' is the selected one. Page index 2 has no loader here, and page 7 binds the result of
    ''' LLenarGrid directly.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        'Cargamos las fichas dependientes del Operario
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Operario", "BANCOSOPERARIOS")


        'Eventos CRM
        If NavigationUtilidades.SelectedPageIndex = 0 Then EventosCRM()

        'Grid de Nominas
        If NavigationUtilidades.SelectedPageIndex = 1 Then Nominas()

        'Grid Laboral
        If NavigationUtilidades.SelectedPageIndex = 3 Then Laboral()

        'Grid de Cursos
        If NavigationUtilidades.SelectedPageIndex = 4 Then Cursos()

        'Grid Revision Medica
        If NavigationUtilidades.SelectedPageIndex = 5 Then RevMedica()

        'Grid de Muestras
        If NavigationUtilidades.SelectedPageIndex = 6 Then Muestras()

        'Nominas
        If NavigationUtilidades.SelectedPageIndex = 7 Then grdNominaPagos.DataSource = LLenarGrid()

        'Llamamientos
        If NavigationUtilidades.SelectedPageIndex = 8 Then llamamientos()

        'Formaciones
        If NavigationUtilidades.SelectedPageIndex = 9 Then Citas()

        ' Badges are refreshed after the grids. The search buffer is then cleared so a later
        ' CargarDocumento call does not reload the same code.
        NotificacionesBarra()
        sItemBuscarKeyDown = ""

    End Sub
    ''' <summary>
    ''' Runs three queries keyed on the operator code: attachments, conversations and incidents.
    ''' Each button turns red with white text and shows the number of rows returned, so three
    ''' attachment rows give "Adjuntos (3)". With no rows, the button gets its plain caption and the
    ''' palette-dependent colours.
    ''' </summary>
    Private Sub NotificacionesBarra()

        ' -- CONTROL DE BOTONES CON ALERTAS --
        'Control para que en la barra de botones de la izquierda salgan los indicadores de Alertas.
        Dim dt As DataTable

        '----ARCHIVOS ADJUNTOS----
        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Operario' AND strNumDoc='" & CStr(CLng(txtCodigo.EditValue)) & "' "
        ' The code goes through CLng and then CStr, so an edit value of 57 is compared as the text
        ' '57' against strNumDoc.
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceAdjuntos.Text = "Adjuntos (" & dt.Rows.Count & ")"
        Else
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
            ' Colours go back to the skin's defaults; the Calmness and Sharpness palettes then set their own.
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMto.aceAdjuntos.Text = "Adjuntos"
        End If
        '----FIN ARCHIVOS ADJUNTOS----

        '----Conversaciones----
        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & CLng(txtCodigo.EditValue) & "' AND strTipoDoc='Operario' "
        ' Conversations are counted from Documentos_Seg rows whose strNumDocumento matches the
        ' operator code and whose type is 'Operario'.
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceConversaciones.Text = "Conversaciones (" & dt.Rows.Count & ")"
        Else
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Empty
            ' Same palette handling as the attachments button. Calmness gets black text and
            ' Sharpness gets white text, both on a transparent background.
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMto.aceConversaciones.Text = "Conversaciones"
        End If
        '----Fin Conversaciones----

        '****INCIDENCIAS****
        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & CLng(txtCodigo.EditValue) & "' AND strTipoDocumento='Operario' "
        ' Incidents are counted from Inciden rows for this operator code whose strTipoDocumento is
        ' 'Operario'. The count matches what Incidencias displays for the same key.
        dt = objFunciones.LlenarDataTable(lSql)
        If dt.Rows.Count > 0 Then
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceIncidencias.Text = "Incidencias (" & dt.Rows.Count & ")"
        Else
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Empty

            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMto.aceIncidencias.Text = "Incidencias"
        End If
    End Sub

#End Region
#Region "Procedimientos Movimientos Barra (Primero-Anterior-Siguiente-Ultimo-Cancelar-Buscar"

#Region "Cargar Documento"

    ''' <summary>
    ''' Expects sItemBuscarKeyDown to hold the code to load. The record is read only in CONSULTAS
    ''' mode. In any other mode, a non-empty buffer is only copied into txtCodigo and then cleared.
    ''' </summary>
    Private Sub CargarDocumento()

        If sItemBuscarKeyDown <> "" Then
            txtCodigo.EditValue = sItemBuscarKeyDown
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then

                'Cargamos los datos de cabecera
                objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, txtCodigo.EditValue, "Operario", "BancosOperarios")

                ' ConsultarRegistroNew returns the dataset together with the matching row.
                ' txtCodigo.Tag is passed along with the numeric code for the lookup.
                obRegistros = objFunciones.ConsultarRegistroNew("Operarios", txtCodigo.Tag, CLng(txtCodigo.EditValue))
                If obRegistros.dsDatos IsNot Nothing Then

                    ' The index of the found row within the Operarios table tells CargarDatosNew
                    ' which row to copy into the form's controls.
                    iPos = obRegistros.dsDatos.Tables("Operarios").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "Operarios", obRegistros.dsDatos, iPos)

                    'Controles de datos y Barra Movimientos
                    CtlBarraMto.ControlModo("CONSULTAS")
                    nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.Appearance.BackColor = Color.LimeGreen

                    ' Runs after CargarDatosNew has set slueIdBanco.EditValue, and builds the bank
                    ' info text the same way as the bank button.
                    Dim oRegistro = slueIdBanco.Properties.GetRowByKeyValue(slueIdBanco.EditValue)
                    If oRegistro Is Nothing Then
                        txtInfoBanco.Text = ""
                    Else
                        txtInfoBanco.Text = CType(oRegistro, DataRowView).Row.ItemArray(1)
                        txtInfoBanco.Text = txtInfoBanco.Text & "   " & CType(oRegistro, DataRowView).Row.ItemArray(2)
                    End If
                    '## ADJUNTAR AL CURSO ##
                    AdjuntarAlCurso(False)

                    EnciendeBotonesBarra(True)

                Else
                    ' An unknown code gives a message, clears the screen and returns focus to the
                    ' code box. CargarDatosVinculados still runs afterwards, using the cleared
                    ' form.
                    objMsgBoxVoz.Show("El Código no Existe")
                    objFunciones.BorrarPantalla(Me)
                    txtCodigo.Focus()
                End If

                'Cargamos las fichas dependientes del Operario
                CargarDatosVinculados()
            End If

        Else
            If sItemBuscarKeyDown <> "" Then objMsgBoxVoz.Show("El Código no Existe")
            ' With an empty buffer the bar is reset to its cancel state and the screen is cleared,
            ' while the caption still shows CONSULTAS in green.
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.LimeGreen
            objFunciones.BorrarPantalla(Me)
        End If
        sItemBuscarKeyDown = ""


    End Sub
    ''' <summary>
    ''' Only in CONSULTAS mode: switches to the first main page, reloads the operator list with an
    ''' empty filter and resets the bar.
    ''' </summary>
    Private Sub Buscar()
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            NavigationMAIN.SelectedPageIndex = 0
            CargarFicheroOperarios("")
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
        End If
    End Sub
#End Region
#End Region
#Region "Diseño Grid GridView"

    ''' <summary>
    ''' Each row of sDatosGridView gives a caption, field, width and type. CrearColumnasGrid builds
    ''' the columns from these rows, runs sSql against Operarios_Material and returns the data
    ''' source to bind.
    ''' </summary>
    Private Sub Muestras()
        Dim dsDatos As New DataSet
        Dim Dg As DiseñoGrid
        Dim sSql As String
        sSql = "SELECT numID, numCdOperario, numCdAlmacen, strReferencia, strDescripcion, numCantidad FROM Operarios_Material WHERE numCdOperario=" & CLng(txtCodigo.EditValue)

        Dg.sDatosGridView = {{"Referencia", "strReferencia", "150", "Texto"},
                             {"Descripción", "strDescripcion", "700", "Texto"},
                             {"Cantidad", "numCantidad", "95", "Entero"},
                             {"Almacen", "numCdAlmacen", "200", "Entero"},
                             {"numID", "numID", "95", "Entero"}
            }

        grdMuestras.DataSource = objDesignerGridBand.CrearColumnasGrid(
            grdMuestras,
            grdMuestrasView, "Listado de Muestras Entregadas al Operario",
            Dg.sDatosGridView,
            "Listado de Muestras Entregadas al Operario " & txtNombre.Text, "Operarios_Material", sSql)

        ' numID stays in the grid as a column but is hidden from view.
        grdMuestrasView.Columns("numID").Visible = False
        'Slue en el Grid de las Muestras
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        ' Turns the Almacen column into a lookup over Almacenes, which shows strNomAlmacen while
        ' the cell keeps numCdAlmacen.
        objDesignerGridBand.LlenarSlueEnGrid(sSql, grdMuestrasView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen")

    End Sub
    ''' <summary>
    ''' Builds the editable employment-history grid from Operarios_Laboral. numID and numCdOperario
    ''' are kept as hidden columns, and every visible column is opened for editing.
    ''' </summary>
    Private Sub Laboral()
        Dim Dg As DiseñoGrid
        Dim sSql As String
        sSql = " SELECT numID, numCdOperario, strModelo, strTipo, strTrabajo, strDescriTrabajo, fecInicio, fecFin FROM Operarios_Laboral WHERE numCdOperario=" & CLng(txtCodigo.EditValue)

        Dg.sDatosGridView = {{"Modelo", "strModelo", "95", "Texto"},
                             {"Tipo de Contrato", "strTipo", "95", "Texto"},
                             {"Fecha Inicio", "fecInicio", "95", "Fecha"},
                             {"Fecha Final", "fecFin", "95", "Fecha"},
                             {"Lugar de Trabajo", "strTrabajo", "150", "Texto"},
                             {"Descripción del Trabajo", "strDescriTrabajo", "750", "Texto"},
                             {"numID", "numID", "95", "Entero"},
                             {"Operario", "numCdOperario", "95", "Entero"}
            }


        grdLaboral.DataSource = objDesignerGridBand.CrearColumnasGrid(
            grdLaboral, grdLaboralView, "Histórico laboral",
            Dg.sDatosGridView, "Histórico laboral del Operario " & txtNombre.Text, "Operarios_Laboral", sSql)

        'Las 2 siguientes líneas se para que le mantenga la conexión al grid de la que parte la información.
        grdLaboralView.Columns("numID").Visible = False
        grdLaboralView.Columns("numCdOperario").Visible = False

        grdLaboralView.OptionsBehavior.Editable = True
        grdLaboralView.Columns("strModelo").OptionsColumn.AllowEdit = True

        'Combo en el Grid Laboral
        Dim rpComb As DevExpress.XtraEditors.Repository.RepositoryItemComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        ' The contract type can only be one of these three values.
        rpComb.Items.AddRange(New String() {"C. Anexo", "Prorroga", "Contrato"})
        ' DisableTextEditor stops typing in the cell, so a value must be picked from the list.
        rpComb.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        grdLaboral.RepositoryItems.Add(rpComb)
        grdLaboralView.Columns("strTipo").ColumnEdit = rpComb
        grdLaboralView.Columns("strTipo").OptionsColumn.AllowEdit = True

        grdLaboralView.Columns("fecInicio").OptionsColumn.AllowEdit = True
        grdLaboralView.Columns("fecFin").OptionsColumn.AllowEdit = True
        grdLaboralView.Columns("strTrabajo").OptionsColumn.AllowEdit = True
        grdLaboralView.Columns("strDescriTrabajo").OptionsColumn.AllowEdit = True
    End Sub

#Region "Nueva visualizaciones de Cursos con botones de adjuntos"

    ''' <summary>
    ''' The query selects every column, but only the fields listed in sDatosGridView become grid
    ''' columns. The imgClip column is an Object column used as the attachment cell that users
    ''' double-click.
    ''' </summary>
    Private Sub Cursos()
        Dim dsDatos As New DataSet
        Dim Dg As DiseñoGrid
        Dim sSql As String
        sSql = "SELECT * FROM Operarios_Cursos WHERE numCdOperario=" & CLng(txtCodigo.EditValue)

        Dg.sDatosGridView = {{"numId", "numID", "95", "Entero"},
                             {"A", "bolAdjuntos", "25", "CheckBox"},
                             {" ", "imgClip", "25", "Object"},
                             {"Fecha Inicio", "fecFecha", "95", "Fecha"},
                             {"Fecha Final", "fecFechaFin", "95", "Fecha"},
                             {"Tipo de Curso", "strTipo", "1200", "Texto"},
                             {"Asistentes", "numAsistentes", "95", "Entero"},
                             {"Operario", "numCdOperario", "95", "Entero"}
            }
        grdCursos.DataSource = objDesignerGridBand.CrearColumnasGrid(
            grdCursos, grdCursosView, "Cursos de Formación",
            Dg.sDatosGridView,
            "Cursos de Formación del Operario " & txtNombre.Text, "Operarios_Cursos", sSql)

        'Las 3 siguientes líneas se para que le mantenga la conexión al grid de la que parte la información.
        grdCursosView.Columns("numID").Visible = False
        ' bolAdjuntos is hidden but stays in the grid, so AdjuntarAlCurso can read and update the
        ' course's attachment state.
        grdCursosView.Columns("bolAdjuntos").Visible = False
        grdCursosView.Columns("numCdOperario").Visible = False

        ' Only the dates, the attendee count and the course type are opened for editing. The clip
        ' and key columns are not.
        grdCursosView.OptionsBehavior.Editable = True

        grdCursosView.Columns("fecFecha").OptionsColumn.AllowEdit = True
        grdCursosView.Columns("fecFechaFin").OptionsColumn.AllowEdit = True
        grdCursosView.Columns("numAsistentes").OptionsColumn.AllowEdit = True
        grdCursosView.Columns("strTipo").OptionsColumn.AllowEdit = True

    End Sub
    ''' <summary>
    ''' Exits when the focused course has numID 0. Otherwise it can open the attachment window, then
    ''' counts the Docu_Fotos rows of type 'OperariosCursos' for that course and stores 1 in
    ''' bolAdjuntos if any exist, or 0 if none. For example, course 12 with two attachments gets
    ''' bolAdjuntos=1.
    ''' </summary>
    Private Sub AdjuntarAlCurso(ByVal bAbrir As Boolean)
        Dim dt As DataTable

        If grdCursosView.GetFocusedRowCellValue("numID") = 0 Then Exit Sub
        If bAbrir Then objSuite.AdjuntarFicheros("OperariosCursos", grdCursosView.GetFocusedRowCellValue("numID"))
        Dim sSql As String = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='OperariosCursos' AND strNumDoc='" & CLng(grdCursosView.GetFocusedRowCellValue("numID")) & "' "
        dt = objFunciones.LlenarDataTable(sSql)
        grdCursosView.Columns("bolAdjuntos").OptionsColumn.AllowEdit = True

        If dt.Rows.Count = 0 Then
            sSql = "UPDATE Operarios_Cursos SET bolAdjuntos=0 WHERE Operarios_Cursos.numID=" & CLng(grdCursosView.GetFocusedRowCellValue("numID"))
        Else
            sSql = "UPDATE Operarios_Cursos SET bolAdjuntos=1 WHERE Operarios_Cursos.numID=" & CLng(grdCursosView.GetFocusedRowCellValue("numID"))
        End If

        ' The update is written straight to the database. The grid's own row is not refreshed
        ' here, so the new flag appears the next time Cursos loads the grid.
        objFunciones.ExecuteSql(sSql)

    End Sub

    ''' <summary>
    ''' Only a double-click on the clip column opens attachments; double-clicks on any other column
    ''' are ignored.
    ''' </summary>
    Private Sub grdCursosView_DoubleClick(sender As Object, e As EventArgs) Handles grdCursosView.DoubleClick

        If grdCursosView.FocusedColumn.FieldName = "imgClip" Then
            AdjuntarAlCurso(True)
            Exit Sub
        End If
    End Sub


#End Region
#End Region
#Region "Funciones usadas en los Fichados de la Derecha (Grid)"


#End Region
End Class
