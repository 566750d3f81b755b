' Keeps three lists attached to the current event and project: time slots, contacts and
' hospitality entries. Each list has an entry form that inserts a row with a fresh id from
' objFunciones.Contador. Each also has a loader that rebuilds its grid from a SELECT filtered by
' nIdEvento and txtIdProyecto, and grid handlers that save edits cell by cell or delete the
' focused row. Every insert and delete ends by calling the matching loader, so the grid is re-read
' from the database and never kept in sync by hand. The display order of time slots is stored in
' nNumLineaDocumento; RenumerarLineas rewrites it after a drag and the loader sorts by it.
Imports System.Data.SqlClient
Imports DevExpress.Utils
Imports DevExpress.Utils.DragDrop
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "HORARIOS"

    ''' <summary>
    ''' Creates one time slot per day ticked in grdDiasEventoView, all sharing the typed title and
    ''' start and end hours. A title is required, and ControlSelecciondia must confirm that at least
    ''' one day is selected before anything is written.
    ''' </summary>
    Private Sub cmdAceptaHorario_Click(sender As Object, e As EventArgs) Handles cmdAceptaHorario.Click

        Dim sCampos As String, sValores As String, sSql As String
        Dim bSelectDia As Boolean
        Dim nID As Long

        If txtTituloHorario.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Título")
            txtTituloHorario.Focus()
            Exit Sub
        End If

        ' Compruebo si hay algun Día Seleccionado ...
        bSelectDia = ControlSelecciondia()
        ' With no day selected, nothing is inserted and the form keeps its values.
        If bSelectDia = False Then Exit Sub

        ' Recorro el GRID fijado por CONTROLSELECCIONDIA() para Añadir los registros de cada día marcado ...
        With grdDiasEventoView
            ' Only rows whose bolSelected cell is True produce an insert. With three days ticked,
            ' three rows are written that differ only in id and fDiaEvento.
            For i = 0 To .RowCount

                If .GetRowCellValue(i, "bolSelected") = True Then

                    sCampos = "numID"
                    ' The id is taken inside the loop, so each day's row gets its own counter
                    ' value just before its insert.
                    nID = objFunciones.Contador("CRM_Eventos_Horarios", "A")
                    sValores = CStr(nID)

                    sCampos = sCampos & ",numIdEvento"
                    sValores = sValores & "," & CStr(nIdEvento)

                    sCampos = sCampos & ",numIdProyecto"
                    sValores = sValores & "," & txtIdProyecto.EditValue

                    sCampos = sCampos & ",strTitulo"
                    sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtTituloHorario.Text) & "'"

                    sCampos = sCampos & ",fDiaEvento"
                    ' The day is sent as day-first text, so the fifth of March becomes '05/03/'
                    ' followed by the year. The database must read it in that order.
                    sValores = sValores & ",'" & Format(.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy") & "'"

                    sCampos = sCampos & ",HoraIni"
                    ' Hours are written in 24-hour form without seconds, so a half past two in the
                    ' afternoon start is stored as '14:30'.
                    sValores = sValores & ",'" & Format(deHoraIniHorario.EditValue, "HH:mm") & "'"

                    sCampos = sCampos & ",HoraFin"
                    sValores = sValores & ",'" & Format(deHoraFinHorario.EditValue, "HH:mm") & "'"

                    ' sCampos and sValores are built in step. A new field must be appended to both
                    ' strings at the same position, or values land in the wrong columns.
                    sSql = "INSERT INTO CRM_Eventos_Horarios (" & sCampos & ") VALUES (" & sValores & ")"
                    objFunciones.ExecuteSql(sSql)

                End If

            Next
        End With

        ' Reloading shows the new rows in stored order, together with whatever Duracion the table
        ' holds for them.
        CargaHorariosEventos()

        ' Clears the form for the next slot. The hour pickers go back to Nothing, matching their
        ' state after InicializarControl.
        cmdAceptaHorario.Enabled = True
        txtTituloHorario.Text = ""
        deHoraIniHorario.EditValue = Nothing
        deHoraFinHorario.EditValue = Nothing
        Me.txtTituloHorario.Focus()

    End Sub

    ''' <summary>
    ''' Rebuilds the time-slot grid. It builds the SELECT and a column spec, lets
    ''' objDesignerGridBand.CrearColumnasGrid create the columns and return the DataTable, then sets
    ''' up the time editors, the editable columns and the count badge.
    ''' </summary>
    Private Sub CargaHorariosEventos()

        Dim sSQl As String, tbGastosGrid As DataTable
        Dim sDatosGridView As String(,)
        Dim objDisenoGrid As New DiseñoGrid

        ' Grouping is removed before the columns are recreated; any groups that exist afterwards
        ' are expanded at the end.
        objFunciones.EliminarGrupoGRID(grdHorarios, grdHorariosView)

        ' The ORDER BY gives the order saved by RenumerarLineas. The insert in
        ' cmdAceptaHorario_Click does not set nNumLineaDocumento, so new rows sort by whatever
        ' value the table gives them until a drag renumbers them.
        sSQl = "SELECT numID, numIdEvento, strTitulo, fDiaEvento, HoraIni, HoraFin, Duracion" &
               " FROM CRM_Eventos_Horarios" &
               " WHERE numIdEvento=" & nIdEvento &
               " AND numIdProyecto=" & txtIdProyecto.EditValue &
               " ORDER BY nNumLineaDocumento"

        ' Each spec row holds caption, field name, width and a type name read by
        ' CrearColumnasGrid. The bounds (5, 3) mean six rows of four entries, so adding a column
        ' means raising the first bound.
        sDatosGridView = New String(5, 3) {
           {"ID", "numID", "40", "Entero"},
           {"Día", "fDiaEvento", "110", "Fecha"},
           {"Título", "strTitulo", "330", "Texto"},
           {"H. Inicio", "HoraIni", "80", "Texto"},
           {"H. Fin", "HoraFin", "80", "Texto"},
           {"Duración", "Duracion", "110", "Texto"}}

        objDisenoGrid.sDatosGridView = sDatosGridView
        'Función para el Diseño del Grid
        tbGastosGrid = objDesignerGridBand.CrearColumnasGrid(grdHorarios, grdHorariosView, "Operarios", objDisenoGrid.sDatosGridView, "HORARIOS", "CRM_Eventos_Horarios", sSQl, False, bRejillaPrimeraVez)
        'Cargamos los datos en el GRID
        grdHorarios.DataSource = tbGastosGrid

        grdHorariosView.OptionsView.ShowViewCaption = True

        grdHorariosView.Columns("numID").Visible = False

        ' One time editor is shared by the three time columns. Its HH:mm mask shows 24-hour times
        ' without seconds.
        Dim riTime As New RepositoryItemTimeEdit
        grdHorarios.RepositoryItems.Add(riTime)
        riTime.EditMask = "HH:mm"
        riTime.TimeEditStyle = TimeEditStyle.TouchUI

        grdHorariosView.Columns("HoraIni").ColumnEdit = riTime
        grdHorariosView.Columns("HoraFin").ColumnEdit = riTime
        grdHorariosView.Columns("Duracion").ColumnEdit = riTime

        'Hacemos editable el Grid
        grdHorariosView.OptionsBehavior.Editable = True
        ' These are the columns the code opens for editing. Changes are saved by
        ' grdHorariosView_CellValueChanged, which uses each column's FieldName as the database
        ' column.
        grdHorariosView.Columns("strTitulo").OptionsColumn.AllowEdit = True
        grdHorariosView.Columns("HoraIni").OptionsColumn.AllowEdit = True
        grdHorariosView.Columns("HoraFin").OptionsColumn.AllowEdit = True
        grdHorariosView.Columns("Duracion").OptionsColumn.AllowEdit = True

        ' The badge is hidden for an empty list and otherwise shows the row count.
        If grdHorariosView.RowCount = 0 Then
            BadgeHorarios.Visible = False
        Else
            BadgeHorarios.Visible = True
        End If

        BadgeHorarios.Properties.Text = grdHorariosView.RowCount

        grdHorariosView.ExpandAllGroups()

    End Sub

    ''' <summary>
    ''' Saves an edited cell straight to CRM_Eventos_Horarios. The column's FieldName is the column
    ''' updated, and the hidden numID picks the row. Strings are quoted with apostrophes doubled, so
    ''' O'Neil is written as 'O''Neil'. Dates are quoted in their default string form. Single,
    ''' Decimal and Int32 values go through PuntosXComas. A column of any other type is not saved.
    ''' </summary>
    Private Sub grdHorariosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdHorariosView.CellValueChanged

        Dim sSql As String

        Select Case e.Column.ColumnType

            Case Is = GetType(String)

                sSql = "UPDATE CRM_Eventos_Horarios SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" & grdHorariosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)

            Case Is = GetType(DateTime)

                sSql = "UPDATE CRM_Eventos_Horarios SET " & e.Column.FieldName & "='" & e.Value & "' WHERE numID=" & grdHorariosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)

            Case Is = GetType(Single), GetType(Decimal), GetType(Int32)

                sSql = "UPDATE CRM_Eventos_Horarios SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID=" & grdHorariosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)

        End Select

    End Sub

    ''' <summary>
    ''' When a date-typed cell of the time columns changes, a simulated Tab moves focus to the next
    ''' cell. Duracion also gets Enter, so a value picked in the touch editor is committed without
    ''' another keypress.
    ''' </summary>
    Private Sub grdHorariosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdHorariosView.CellValueChanging

        Select Case e.Column.ColumnType

            Case Is = GetType(DateTime)

                If e.Column.FieldName = "HoraIni" Or e.Column.FieldName = "HoraFin" Or e.Column.FieldName = "Duracion" Then
                    SendKeys.Send("{TAB}")
                End If

                If e.Column.FieldName = "Duracion" Then
                    SendKeys.Send("{ENTER}")
                End If


        End Select

    End Sub

    ''' <summary>
    ''' The Delete key asks for confirmation and then removes only the focused row from the
    ''' database, matched by its numID.
    ''' </summary>
    Private Sub grdHorariosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdHorariosView.KeyDown

        Dim sSql As String = "", eResult As MsgBoxResult

        If e.KeyCode = Keys.Delete Then
            eResult = objMsgBoxVoz.Show("¿Desea Eliminar este Horario?", , True)
            If eResult <> vbYes Then
                Exit Sub
            End If
            sSql = "DELETE FROM CRM_Eventos_Horarios WHERE numID=" & Me.grdHorariosView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSql)
            grdHorariosView.DeleteSelectedRows()
            grdHorariosView.UpdateCurrentRow()
            ' Reloading re-reads the table, so the grid matches the stored rows whatever
            ' DeleteSelectedRows removed locally.
            CargaHorariosEventos()
        End If

    End Sub

    ''' <summary>
    ''' Hides placeholder values by painting the text in the cell's background colour. And binds
    ''' tighter than Or, so HoraFin is hidden when it reads "01/01/1900" and Duracion is empty or
    ''' also reads "01/01/1900". Duracion is hidden whenever it reads "01/01/1900". For example, a
    ''' placeholder HoraFin next to a real Duracion stays visible.
    ''' </summary>
    Private Sub grdHorariosView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdHorariosView.RowCellStyle

        If e.Column.FieldName = "HoraFin" Then
            If objFunciones.QuitarNulo(grdHorariosView.GetRowCellValue(e.RowHandle, "HoraFin")) = "01/01/1900" And objFunciones.QuitarNulo(grdHorariosView.GetRowCellValue(e.RowHandle, "Duracion")) = Nothing Or
               objFunciones.QuitarNulo(grdHorariosView.GetRowCellValue(e.RowHandle, "HoraFin")) = "01/01/1900" And objFunciones.QuitarNulo(grdHorariosView.GetRowCellValue(e.RowHandle, "Duracion")) = "01/01/1900" Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If
        End If
        If e.Column.FieldName = "Duracion" Then
            If objFunciones.QuitarNulo(grdHorariosView.GetRowCellValue(e.RowHandle, "Duracion")) = "01/01/1900" Then
                e.Appearance.ForeColor = e.Appearance.BackColor
            End If
        End If

    End Sub

    ''' <summary>
    ''' A drag in the time-slot grid changes only the local row order; renumbering saves that order
    ''' so the next load, which sorts by nNumLineaDocumento, shows the same order.
    ''' </summary>
    Private Sub ddHorarios_EndDragDrop(sender As Object, e As EndDragDropEventArgs) Handles ddHorarios.EndDragDrop

        RenumerarLineas()

    End Sub

    ''' <summary>
    ''' Saves the current grid order in two phases. First every slot of this event and project is
    ''' set to 0. Then each row is written as 1 to n, moving the focus row by row and matching by
    ''' numID, so three rows after a drag become 1, 2 and 3. An empty grid writes nothing.
    ''' </summary>
    Private Sub RenumerarLineas(Optional bNoSalirModo As Boolean = False)

        Dim sSql As String, nCurRow As Integer

        With grdHorariosView
            If .RowCount = 0 Then Exit Sub

            sSql = "UPDATE CRM_Eventos_Horarios Set nNumLineaDocumento=0 WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & txtIdProyecto.EditValue
            objFunciones.ExecuteSql(sSql)

            For nCurRow = 0 To .RowCount - 1
                ' Moving the focus is how the loop reads numID, so the user's focused row ends up
                ' on the last row.
                .FocusedRowHandle = nCurRow
                sSql = "UPDATE CRM_Eventos_Horarios SET nNumLineaDocumento=" & nCurRow + 1 & " WHERE numID=" & .GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSql)
            Next

        End With


    End Sub

#End Region

#Region "CONTACTOS"

    ''' <summary>
    ''' Opens page 6 of NavigationFrame1 and hides the day-selection panel, which the contact entry
    ''' does not read.
    ''' </summary>
    Private Sub aceContactos_Click(sender As Object, e As EventArgs) Handles aceContactos.Click

        NavigationFrame1.SelectedPageIndex = 6
        PanelSeleccionDias.Visible = False

    End Sub

    ''' <summary>
    ''' Inserts one contact for the current event and project. Only the name is required; the other
    ''' fields are saved as typed, even when blank.
    ''' </summary>
    Private Sub cmdAceptarContacto_Click(sender As Object, e As EventArgs) Handles cmdAceptarContacto.Click

        Dim sCampos As String, sValores As String, sSql As String
        Dim nID As Long

        If txtTituloContacto.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Nombre")
            txtTituloContacto.Focus()
            Exit Sub
        End If

        ' The button stays disabled until the reload and the form reset below have run.
        cmdAceptarContacto.Enabled = False

        sCampos = "numID"
        nID = objFunciones.Contador("CRM_Eventos_Contactos", "A")
        sValores = CStr(nID)

        sCampos = sCampos & ",numIdEvento"
        sValores = sValores & "," & CStr(nIdEvento)

        sCampos = sCampos & ",numIdProyecto"
        sValores = sValores & "," & txtIdProyecto.EditValue

        sCampos = sCampos & ",strTitulo"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtTituloContacto.Text) & "'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescripcionContacto.Text) & "'"

        sCampos = sCampos & ",strTel"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtTelContacto.Text) & "'"

        sCampos = sCampos & ",strEmail"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtEmailContacto.Text) & "'"

        sCampos = sCampos & ",memNotas"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtNotasContactos.Text) & "'"

        sSql = "INSERT INTO CRM_Eventos_Contactos (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        CargaContactosEventos()

        cmdAceptarContacto.Enabled = True
        txtTituloContacto.Text = ""
        txtDescripcionContacto.Text = ""
        txtTelContacto.Text = ""
        txtEmailContacto.Text = ""
        txtNotasContactos.Text = ""

    End Sub

    ''' <summary>
    ''' Loads the contacts grid the same way as the time slots. Unlike that loader, this query has
    ''' no ORDER BY and no grouping is cleared first. memNotas uses the "Memo" type in the column
    ''' spec.
    ''' </summary>
    Private Sub CargaContactosEventos()

        Dim sDatosGridView As String(,)
        Dim objDisenoGrid As New DiseñoGrid
        Dim tbGastosGrid As DataTable, sSQl As String

        sSQl = "SELECT numID, numIdEvento, strTitulo, strDescripcion, strTel, strEmail, memNotas" &
               " FROM CRM_Eventos_Contactos" &
               " WHERE numIdEvento=" & nIdEvento &
               " AND numIdProyecto=" & txtIdProyecto.EditValue

        sDatosGridView = New String(5, 3) {
           {"ID", "numID", "40", "Entero"},
           {"Nombre", "strTitulo", "250", "Texto"},
           {"Cargo", "strDescripcion", "300", "Texto"},
           {"Teléfono", "strTel", "120", "Texto"},
           {"E-mail", "strEmail", "120", "Texto"},
           {"Notas", "memNotas", "450", "Memo"}}

        objDisenoGrid.sDatosGridView = sDatosGridView
        'Función para el Diseño del Grid
        tbGastosGrid = objDesignerGridBand.CrearColumnasGrid(grdContactos, grdContactosView, "Operarios", objDisenoGrid.sDatosGridView, "CONTACTOS", "CRM_Eventos_Contactos", sSQl, False, bRejillaPrimeraVez)
        'Cargamos los datos en el GRID
        grdContactos.DataSource = tbGastosGrid

        grdContactosView.OptionsView.ShowViewCaption = True

        ' numID is hidden but remains in the data; the update and delete handlers read it to find
        ' the database row.
        grdContactosView.Columns("numID").Visible = False

        grdContactosView.OptionsBehavior.Editable = True
        grdContactosView.Columns("strTitulo").OptionsColumn.AllowEdit = True
        grdContactosView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        grdContactosView.Columns("strTel").OptionsColumn.AllowEdit = True
        grdContactosView.Columns("strEmail").OptionsColumn.AllowEdit = True
        grdContactosView.Columns("memNotas").OptionsColumn.AllowEdit = True

        If grdContactosView.RowCount = 0 Then
            BadgeContactos.Visible = False
        Else
            BadgeContactos.Visible = True
        End If

        BadgeContactos.Properties.Text = grdContactosView.RowCount

    End Sub

    ''' <summary>
    ''' Saves an edited contact cell only for String-typed columns, using the same quoting as the
    ''' time-slot handler; edits of any other type are not written.
    ''' </summary>
    Private Sub grdContactosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdContactosView.CellValueChanged

        Dim sSql As String

        Select Case e.Column.ColumnType

            Case Is = GetType(String)

                sSql = "UPDATE CRM_Eventos_Contactos SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" & grdContactosView.GetRowCellValue(e.RowHandle, "numID")

                objFunciones.ExecuteSql(sSql)

        End Select

    End Sub

    ''' <summary>
    ''' Same flow as the time-slot delete: confirm, delete the focused row by numID, then reload
    ''' from the database.
    ''' </summary>
    Private Sub grdContactosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdContactosView.KeyDown

        Dim sSql As String = "", eResult As MsgBoxResult

        If e.KeyCode = Keys.Delete Then
            eResult = objMsgBoxVoz.Show("¿Desea Eliminar este Contacto?", , True)
            If eResult <> vbYes Then
                Exit Sub
            End If
            sSql = "DELETE FROM CRM_Eventos_Contactos WHERE numID=" & Me.grdContactosView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSql)
            grdContactosView.DeleteSelectedRows()
            grdContactosView.UpdateCurrentRow()
            CargaContactosEventos()
        End If

    End Sub

#End Region

#Region "HOSPITALIDAD"

    ''' <summary>
    ''' Inserts one hospitality entry. Title and description are both required; the strGoogleMaps
    ''' text may be left empty.
    ''' </summary>
    Private Sub cmdAceptarHosp_Click(sender As Object, e As EventArgs) Handles cmdAceptarHosp.Click

        Dim sCampos As String, sValores As String, sSql As String
        Dim nID As Long

        If txtTituloHosp.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Título")
            txtTituloHosp.Focus()
            Exit Sub
        End If

        If txtDescripcionHosp.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Descripción")
            txtDescripcionHosp.Focus()
            Exit Sub
        End If

        cmdAceptarHosp.Enabled = False

        sCampos = "numID"
        nID = objFunciones.Contador("CRM_Eventos_Hospitalidad", "A")
        sValores = CStr(nID)

        sCampos = sCampos & ",numIdEvento"
        sValores = sValores & "," & CStr(nIdEvento)

        sCampos = sCampos & ",numIdProyecto"
        sValores = sValores & "," & txtIdProyecto.EditValue

        sCampos = sCampos & ",strTitulo"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtTituloHosp.Text) & "'"

        sCampos = sCampos & ",strDescripcion"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescripcionHosp.Text) & "'"

        sCampos = sCampos & ",strGoogleMaps"
        sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtGoogleHosp.Text) & "'"

        sSql = "INSERT INTO CRM_Eventos_Hospitalidad (" & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sSql)

        CargaHospitalidadEventos()

        cmdAceptarHosp.Enabled = True
        txtTituloHosp.Text = ""
        txtDescripcionHosp.Text = ""
        txtGoogleHosp.Text = ""

    End Sub

    ''' <summary>
    ''' Loads the hospitality grid for the current event and project. It has four columns with numID
    ''' hidden, and unlike the other two loaders it does not update a badge.
    ''' </summary>
    Private Sub CargaHospitalidadEventos()

        Dim sSQl As String, tbGastosGrid As DataTable
        Dim sDatosGridView As String(,)
        Dim objDisenoGrid As New DiseñoGrid

        sSQl = "SELECT numID, numIdEvento, strTitulo, strDescripcion, strGoogleMaps" &
               " FROM  CRM_Eventos_Hospitalidad" &
               " WHERE numIdEvento=" & nIdEvento &
               " AND numIdProyecto=" & txtIdProyecto.EditValue

        sDatosGridView = New String(3, 3) {
               {"ID", "numID", "40", "Entero"},
               {"Título", "strTitulo", "200", "Texto"},
               {"Descripción", "strDescripcion", "230", "Texto"},
               {"GoogleMaps", "strGoogleMaps", "200", "Texto"}}


        objDisenoGrid.sDatosGridView = sDatosGridView
        'Función para el Diseño del Grid
        tbGastosGrid = objDesignerGridBand.CrearColumnasGrid(grdHosp, grdHospView, "Operarios", objDisenoGrid.sDatosGridView, "HOSPITALIDAD", "CRM_Eventos_Hospitalidad", sSQl, False, bRejillaPrimeraVez)
        'Cargamos los datos en el GRID
        grdHosp.DataSource = tbGastosGrid

        grdHospView.OptionsView.ShowViewCaption = True

        grdHospView.Columns("numID").Visible = False

        grdHospView.OptionsBehavior.Editable = True
        grdHospView.Columns("strTitulo").OptionsColumn.AllowEdit = True
        grdHospView.Columns("strDescripcion").OptionsColumn.AllowEdit = True
        grdHospView.Columns("strGoogleMaps").OptionsColumn.AllowEdit = True

    End Sub

    ''' <summary>
    ''' Same flow as the other deletes. The confirmation must return exactly vbYes; any other answer
    ''' leaves the row in place.
    ''' </summary>
    Private Sub grdHospView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdHospView.KeyDown

        Dim sSql As String = "", eResult As MsgBoxResult

        If e.KeyCode = Keys.Delete Then
            eResult = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", , True)
            If eResult <> vbYes Then
                Exit Sub
            End If
            sSql = "DELETE FROM CRM_Eventos_Hospitalidad WHERE numID=" & grdHospView.GetFocusedRowCellValue("numID")
            objFunciones.ExecuteSql(sSql)
            grdHospView.DeleteSelectedRows()
            grdHospView.UpdateCurrentRow()
            CargaHospitalidadEventos()
        End If

    End Sub

#End Region

End Class
