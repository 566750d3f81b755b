' Manages an event's hospitality, vehicle and accommodation grids. It adds rows for each day
' ticked in the days grid and writes cell edits back to their tables. A vehicle insert also
' creates a 'VEHICULOS' calendar entry whose nIdDocumento is the vehicle's numID, so deleting or
' retiming a vehicle can find and update that entry. CargarTransporte rebuilds the vehicle grid
' after each insert, delete or text edit; accommodation inserts reload through CargaAlojamientos.
' The CellValueChanging handlers send Enter on date, Boolean or hour cells so CellValueChanged
' saves without the user leaving the cell.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid

Partial Public Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Writes a hospitality cell edit to CRM_Eventos_Hospitalidad, keyed by the row's numID. Text
    ''' is quoted with single quotes doubled, numbers go through CSng and PuntosXComas, and a
    ''' Boolean becomes '1' or '0'.
    ''' </summary>
    Private Sub grdHospView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdHospView.CellValueChanged
        Dim strSQL As String
        Dim aux As Integer
        If e.Column.ColumnType = Type.GetType("System.String") Then
            strSQL = "UPDATE CRM_Eventos_Hospitalidad SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" & grdHospView.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(strSQL)
        ElseIf e.Column.ColumnType = Type.GetType("System.Single") OrElse e.Column.ColumnType = Type.GetType("System.Decimal") OrElse e.Column.ColumnType = Type.GetType("System.Int32") Then
            strSQL = "UPDATE CRM_Eventos_Hospitalidad SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CSng(e.Value), False) & " WHERE numID=" & grdHospView.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(strSQL)
        ElseIf e.Column.ColumnType = Type.GetType("System.Boolean") Then
            ' A ticked box is stored as '1', and anything equal to False as '0'.
            If e.Value = False Then
                aux = 0
            Else
                aux = 1
            End If
            strSQL = "UPDATE CRM_Eventos_Hospitalidad SET " & e.Column.FieldName & "='" & aux & "' WHERE numID=" & grdHospView.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(strSQL)
        End If
    End Sub
    ''' <summary>
    ''' Enter commits date and checkbox edits straight away so CellValueChanged saves them.
    ''' </summary>
    Private Sub grdHospView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdHospView.CellValueChanging
        If e.Column.ColumnType = Type.GetType("System.DateTime") OrElse e.Column.ColumnType = Type.GetType("System.Boolean") Then
            SendKeys.Send("{ENTER}")
        End If
    End Sub
    ''' <summary>
    ''' Shows navigation page 2 together with the day-selection panel the vehicle form relies on.
    ''' </summary>
    Private Sub aceTransporte_Click(sender As Object, e As EventArgs) Handles aceTransporte.Click
        NavigationFrame1.SelectedPageIndex = 2
        PanelSeleccionDias.Visible = True
    End Sub
    ''' <summary>
    ''' Adds the chosen vehicle to every ticked day of the days grid. Nothing is inserted unless
    ''' ControlSelecciondia passes. Each ticked day gets a CRM_Eventos_Vehiculos row and a matching
    ''' calendar entry, and afterwards the inputs are cleared and the grid reloaded.
    ''' </summary>
    Private Sub cmdAceptaVehiculo_Click(sender As Object, e As EventArgs) Handles cmdAceptaVehiculo.Click
        If ControlSelecciondia() = False Then Exit Sub
        Dim StrSql As String
        Dim strCampos As String
        Dim strLetraSerie As String
        Dim nIdRegistro As Long
        Dim nId As Long

        For i = 0 To grdDiasEventoView.RowCount
            If grdDiasEventoView.GetRowCellValue(i, "bolSelected") = True Then
                ' The counter key includes the current year, so vehicle ids are drawn from a
                ' sequence chosen per year.
                nIdRegistro = objFunciones.Contador("VEHICULOSEVENTO" & Year(Now), "A")
                strCampos = "numID"
                StrSql = nIdRegistro
                strCampos &= ",fDia"
                ' Dates are written as dd/MM/yyyy text.
                StrSql &= ",'" & Format(grdDiasEventoView.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy") & "'"
                strCampos &= ",numIdEvento"
                StrSql &= "," & nIdEvento
                strCampos &= ",numIdProyecto"
                StrSql &= "," & txtIdProyecto.EditValue
                strCampos &= ",strMatricula"
                StrSql &= ",'" & Replace(slueVehiculo.EditValue & "", "'", "''") & "'"
                strCampos &= ",strHoraIni"
                StrSql &= ",'" & Replace(teHoraIniEntrega.Text, "'", "''") & "'"
                strCampos &= ",strHorario"
                StrSql &= ",'" & objFunciones.CaracterNoValido(txtConceptoTransporte.Text) & "' "
                ' Type and make are looked up from ControlVehiculos only when a vehicle is
                ' selected, and lookup errors are ignored. If the lookup is skipped, the value
                ' appended with "" is written as an empty string.
                Try
                    If slueVehiculo.Text <> "" Then strLetraSerie = objFunciones.Vinculo("ControlVehiculos", "strTipoCV", "strMatricula", slueVehiculo.EditValue, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                Catch ex As Exception
                End Try
                strCampos &= ",strTipo"
                StrSql &= ",'" & Replace(strLetraSerie & "", "'", "''") & "'"

                Dim strMarca As String
                Try
                    If slueVehiculo.Text <> "" Then strMarca = objFunciones.Vinculo("ControlVehiculos", "strMarca", "strMatricula", slueVehiculo.EditValue, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                Catch ex As Exception
                End Try
                strCampos &= ",strMarca"
                StrSql &= ",'" & Replace(strMarca & "", "'", "''") & "'"

                strCampos &= ",numImporteVehiculo"
                ' The price is formatted by PuntosXComas, not quoted.
                StrSql = StrSql & "," & objFunciones.PuntosXComas(txtImporteVehiculo.EditValue, False)
                strCampos &= ",strNotas"
                StrSql &= ",'" & objFunciones.CaracterNoValido(txtNotas.Text) & "'"

                StrSql = "INSERT INTO CRM_Eventos_Vehiculos (" & strCampos & ") VALUES (" & StrSql & ")"
                objFunciones.ExecuteSql(StrSql)

                'Aqui creamos el CALENDARIO
                nId = objFunciones.Contador("CalendarioGeneral", "A")
                ' A calendar entry for the same day with operator code 0. Its description combines
                ' type, make, plate, concept and start time.
                strCampos = "numId"
                StrSql = nId

                strCampos &= ",numCdOperario"
                StrSql &= ",0"

                strCampos &= ",fFechaIni"
                StrSql &= ",'" & Format(grdDiasEventoView.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy") & "'"
                strCampos &= ",fFechaFin"
                StrSql &= ",'" & Format(grdDiasEventoView.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy") & "'"
                strCampos &= ",strTitulo"
                StrSql &= ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(lblEvento.Text)) & "'"
                strCampos &= ",strDescripcion"
                StrSql &= ",'" & Replace(strLetraSerie & " - " & strMarca & " - " & slueVehiculo.EditValue & vbNewLine & " " & txtConceptoTransporte.Text & " a las " & teHoraIniEntrega.Text, "'", "''") & "'"
                strCampos &= ",bTodoDiaCalendario"
                StrSql &= ",1"

                strCampos &= ",sTipoCita"
                StrSql &= ",'VEHICULOS'"

                strCampos &= ",nColor"
                StrSql &= ",-16728065"

                strCampos &= ",nColorF"
                StrSql &= ",-1"

                strCampos &= ",nIdDocumento"
                ' Linking the entry to nIdRegistro lets the delete and edit handlers find it by
                ' the vehicle's numID.
                StrSql &= ",'" & nIdRegistro & "'"

                StrSql = "INSERT INTO CalendarioGeneral (" & strCampos & ") VALUES (" & StrSql & ")"
                objFunciones.ExecuteSql(StrSql)
            End If
        Next
        ' The form is cleared only after every selected day has been inserted. The grid is then
        ' rebuilt from the database.
        slueVehiculo.EditValue = 0
        teHoraIniEntrega.Text = ""
        txtImporteVehiculo.EditValue = 0
        txtNotas.Text = ""
        CargarTransporte()
    End Sub
    ''' <summary>
    ''' Rebuilds the vehicle grid for the current event and project. Each sDatosGridView row gives
    ''' caption, field, width and format for one column. The start hour gets an HH:mm time editor,
    ''' prices are shown only when bMostrarPreciosHR is set, the grid and badge are hidden when
    ''' there are no rows, and rows are grouped by day.
    ''' </summary>
    Private Sub CargarTransporte()
        Dim StrSql As String
        Dim objDisenoGrid As New Funciones.DiseñoGrid

        ' The existing grouping is removed before the data source is replaced; it is recreated on
        ' fDia at the end.
        objFunciones.EliminarGrupoGRID(grdVehiculos, grdVehiculosView)
        StrSql = "SELECT  numID, numIdEvento, fDia, strHorario, strHoraIni, strHoraFin, strTipo, strMarca, strMatricula, numImporteVehiculo, strNotas"
        StrSql &= " FROM CRM_Eventos_Vehiculos WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & txtIdProyecto.EditValue

        objDisenoGrid.sDatosGridView = {{"Día", "fDia", "110", "Fecha"}, {"Concepto", "strHorario", "90", "Texto"},
                                        {"H. Inicio", "strHoraIni", "90", "Texto"},
                                        {"Vehículo", "strTipo", "150", "Texto"}, {"Marca", "strMarca", "150", "Texto"},
                                        {"Matrícula", "strMatricula", "90", "Texto"},
                                        {"Importe", "numImporteVehiculo", "80", "Importe"}, {"Observaciones", "strNotas", "150", "Texto"},
                                        {"ID", "numID", "60", "Entero"}}

        grdVehiculos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdVehiculos, grdVehiculosView, "Vehículos", objDisenoGrid.sDatosGridView,
                                                                  "TRANSPORTE", "CRM_Eventos_Vehiculos", StrSql, False, bRejillaPrimeraVez,
                                                                  False, False, False, Nothing)
        grdVehiculosView.OptionsView.ShowViewCaption = True

        ' A new time editor is created and registered on every reload.
        Dim repositoryItemTimeEdit As New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
        grdVehiculos.RepositoryItems.Add(repositoryItemTimeEdit)
        repositoryItemTimeEdit.EditMask = "HH:mm"
        repositoryItemTimeEdit.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        grdVehiculosView.Columns("strHoraIni").ColumnEdit = repositoryItemTimeEdit

        grdVehiculosView.Columns("numID").Visible = False
        grdVehiculosView.OptionsBehavior.Editable = True
        grdVehiculosView.Columns("strHoraIni").OptionsColumn.AllowEdit = True
        grdVehiculosView.Columns("strNotas").OptionsColumn.AllowEdit = True
        grdVehiculosView.Columns("numImporteVehiculo").OptionsColumn.AllowEdit = True
        grdVehiculosView.Columns("strMarca").OptionsColumn.AllowEdit = True
        grdVehiculosView.Columns("strMatricula").OptionsColumn.AllowEdit = True
        grdVehiculosView.Columns("strTipo").OptionsColumn.AllowEdit = True
        If bMostrarPreciosHR Then
            grdVehiculosView.Columns("numImporteVehiculo").Visible = True
        Else
            grdVehiculosView.Columns("numImporteVehiculo").Visible = False
        End If
        ' An empty result hides both the grid and the count badge.
        If grdVehiculosView.RowCount = 0 Then
            grdVehiculos.Visible = False
            BadgeTransporte.Visible = False
        Else
            grdVehiculos.Visible = True
            BadgeTransporte.Visible = True
        End If
        ' The badge text is the number of visible rows, group rows included.
        BadgeTransporte.Properties.Text = grdVehiculosView.RowCount
        objFunciones.CrearGrupoGRID(grdVehiculos, grdVehiculosView, "fDia", False, 1)
        grdVehiculosView.ExpandAllGroups()
    End Sub
    ''' <summary>
    ''' On Delete, removes the focused vehicle and its 'VEHICULOS' calendar entry by numID after
    ''' confirmation. Group rows are ignored because they carry no numID.
    ''' </summary>
    Private Sub grdVehiculosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdVehiculosView.KeyDown
        Dim StrSql As String = ""
        Dim Resultado As MsgBoxResult
        If e.KeyCode = Keys.Delete Then
            If grdVehiculosView.IsGroupRow(grdVehiculosView.FocusedRowHandle) Then Exit Sub
            Resultado = objMsgBoxVoz.Show("¿Desea Eliminar este Vehículo?" & vbNewLine & vbNewLine & grdVehiculosView.GetFocusedRowCellValue("strTipo") & "   " & grdVehiculosView.GetFocusedRowCellValue("strMatricula"), False, True, False, "", "")
            If Resultado = MsgBoxResult.Yes Then
                StrSql = "DELETE FROM CRM_Eventos_Vehiculos WHERE numID=" & grdVehiculosView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(StrSql)
                objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='VEHICULOS' AND nIdDocumento=" & grdVehiculosView.GetFocusedRowCellValue("numID"))
                grdVehiculosView.DeleteSelectedRows()
                grdVehiculosView.UpdateCurrentRow()
                CargarTransporte()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves a vehicle cell edit. For any text column, the start hour must not be after the end
    ''' hour; if it is, the grid is reloaded, which discards the edit. Hour columns are stored as
    ''' HH:mm and the calendar description is rebuilt. Other text is stored quoted, and numbers
    ''' through PuntosXComas.
    ''' </summary>
    Private Sub grdVehiculosView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdVehiculosView.CellValueChanged
        Dim strSQL As String
        If e.Column.ColumnType = Type.GetType("System.String") Then
            ' DevuelveHora is applied to both hour cells. For example, a start of 18:00 and an end
            ' of 09:00 is rejected before anything is written.
            If objFunciones.DevuelveHora(grdVehiculosView.GetFocusedRowCellValue("strHoraIni")) > objFunciones.DevuelveHora(grdVehiculosView.GetFocusedRowCellValue("strHoraFin")) Then
                objMsgBoxVoz.Show("La hora de inicio no puede se mayor a la hora final", False, False, False, "", "")
                CargarTransporte()
                Exit Sub
            End If
            If e.Column.Name = "colstrHoraIni" Or e.Column.Name = "colstrHoraFin" Then
                ' The edited value is converted to DateTime so it can be formatted as HH:mm.
                Dim myhora As DateTime = e.Value
                strSQL = "UPDATE CRM_Eventos_Vehiculos SET " & e.Column.FieldName & "='" & Format(myhora, "HH:mm") & "' WHERE numID=" & grdVehiculosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(strSQL)

                ' The calendar description is rebuilt from the row's current cells, plus the
                ' edited time, for the entry linked by numID.
                strSQL = "UPDATE CalendarioGeneral SET strDescripcion='" & Replace(grdVehiculosView.GetRowCellValue(e.RowHandle, "strTipo") & " - " & grdVehiculosView.GetRowCellValue(e.RowHandle, "strMarca") & " - " & grdVehiculosView.GetRowCellValue(e.RowHandle, "strMatricula") & vbNewLine & grdVehiculosView.GetRowCellValue(e.RowHandle, "strHorario") & " " & grdVehiculosView.GetRowCellValue(e.RowHandle, "strHoraIni") & " - " & myhora, "'", "''") & "' WHERE sTipoCita='VEHICULOS'  AND nIdDocumento=" & grdVehiculosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(strSQL)
            Else
                strSQL = "UPDATE CRM_Eventos_Vehiculos SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" & grdVehiculosView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(strSQL)
            End If
            ' A reload after each text edit shows the stored, formatted value.
            CargarTransporte()
        ElseIf e.Column.ColumnType = Type.GetType("System.Single") OrElse e.Column.ColumnType = Type.GetType("System.Decimal") OrElse e.Column.ColumnType = Type.GetType("System.Int32") Then
            strSQL = "UPDATE CRM_Eventos_Vehiculos SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID=" & grdVehiculosView.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(strSQL)
        End If
    End Sub
    ''' <summary>
    ''' Hour cells are committed with Enter as soon as they change, so the start/end check runs
    ''' immediately.
    ''' </summary>
    Private Sub grdVehiculosView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdVehiculosView.CellValueChanging
        If e.Column.ColumnType = Type.GetType("System.String") OrElse e.Column.ColumnType = Type.GetType("System.Boolean") Then
            If e.Column.FieldName = "strHoraIni" Or e.Column.FieldName = "strHoraFin" Then SendKeys.Send("{ENTER}")
        End If
    End Sub
    ''' <summary>
    ''' Shows navigation page 10 together with the day-selection panel used by the accommodation
    ''' form.
    ''' </summary>
    Private Sub aceAlojamiento_Click(sender As Object, e As EventArgs) Handles aceAlojamiento.Click
        NavigationFrame1.SelectedPageIndex = 10
        PanelSeleccionDias.Visible = True
    End Sub
    ''' <summary>
    ''' Adds an accommodation booking for every ticked day. An empty room count or person count is
    ''' set to 0 and then rejected, so both must be non-zero before the day selection is checked.
    ''' </summary>
    Private Sub cmdAceptarAloja_Click(sender As Object, e As EventArgs) Handles cmdAceptarAloja.Click
        If txtAlojaHabitacion.Text = "" Then txtAlojaHabitacion.EditValue = 0
        If txtAlojaPersonas.Text = "" Then txtAlojaPersonas.EditValue = 0

        If txtAlojaHabitacion.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca la Cantidad de Habitaciones", False, False, False, "", "")
            txtAlojaHabitacion.Focus()
            Exit Sub
        End If
        If txtAlojaPersonas.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca las Personas", False, False, False, "", "")
            txtAlojaPersonas.Focus()
            Exit Sub
        End If
        If ControlSelecciondia() = False Then Exit Sub

        Dim StrSql As String
        Dim strCampos As String
        Dim nId As Long

        ' Each selected day gets its own CRM_Eventos_Alojamiento row with a new "ALOJAEVENTO"
        ' counter id.
        For i = 0 To grdDiasEventoView.RowCount
            If grdDiasEventoView.GetRowCellValue(i, "bolSelected") = True Then
                nId = objFunciones.Contador("ALOJAEVENTO", "A")
                strCampos = "numID"
                StrSql = nId
                strCampos &= ",fDiaEvento"
                StrSql &= ",'" & Format(grdDiasEventoView.GetRowCellValue(i, "fecDiaEvento"), "dd/MM/yyyy") & "'"
                strCampos &= ",numIdEvento"
                StrSql &= "," & nIdEvento
                strCampos &= ",numIdProyecto"
                StrSql &= "," & txtIdProyecto.EditValue

                strCampos &= ",strHoraEntrada"
                StrSql &= ",'" & Replace(txtAlojaHoraEntra.Text, "'", "''") & "'"

                strCampos &= ",strHotel"
                StrSql &= ",'" & Replace(txtAlojaHotel.Text, "'", "''") & "'"

                strCampos &= ",strDireccion"
                StrSql &= ",'" & objFunciones.CaracterNoValido(memAlojaDireccion.Text) & "'"

                strCampos &= ",strGoogleMaps"
                StrSql &= ",'" & objFunciones.CaracterNoValido(txtAlojaGoogle.Text) & "'"

                strCampos &= ",nCantHabitaciones"
                ' Room and person counts are converted with CLng before being written as unquoted
                ' numbers.
                StrSql &= "," & CLng(txtAlojaHabitacion.EditValue)

                strCampos &= ",nNumeroPersonas"
                StrSql &= "," & CLng(txtAlojaPersonas.EditValue)

                StrSql = "INSERT INTO CRM_Eventos_Alojamiento (" & strCampos & ") VALUES (" & StrSql & ")"
                objFunciones.ExecuteSql(StrSql)
            End If
        Next

        ' The list is reloaded before the inputs are cleared.
        CargaAlojamientos()
        txtAlojaHoraEntra.Text = ""
        txtAlojaHotel.Text = ""
        memAlojaDireccion.Text = ""
        txtAlojaGoogle.Text = ""
        txtAlojaHabitacion.EditValue = 0
        txtAlojaPersonas.EditValue = 0
    End Sub
    ''' <summary>
    ''' Writes an accommodation cell edit keyed by numID. Date columns are written like text, inside
    ''' quotes, using the value's default string form.
    ''' </summary>
    Private Sub grdAlojaView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdAlojaView.CellValueChanged
        Dim strSQL As String
        If e.Column.ColumnType = Type.GetType("System.String") OrElse e.Column.ColumnType = Type.GetType("System.DateTime") Then
            strSQL = "UPDATE CRM_Eventos_Alojamiento SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" & grdAlojaView.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(strSQL)
        ElseIf e.Column.ColumnType = Type.GetType("System.Single") OrElse e.Column.ColumnType = Type.GetType("System.Decimal") OrElse e.Column.ColumnType = Type.GetType("System.Int32") Then
            strSQL = "UPDATE CRM_Eventos_Alojamiento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID=" & grdAlojaView.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(strSQL)
        End If
    End Sub

End Class
