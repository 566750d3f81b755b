' Switches the groups grid between read-only and editable, and inserts a new CRM event built from
' the form's editors. The toolbar handler reads the grid's current Editable flag to choose the new
' mode and updates its caption to match. AltaEvento builds a column list and a value list side by
' side, inserts them into CRM_Eventos, and logs the change. It then reloads the event's related
' panels, optionally creates a Google Calendar entry, and checks route sheets. The new id is kept
' in nIdEvento, which the later calls rely on.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraScheduler
Imports DevExpress.Utils
Imports DevExpress.XtraTab
Imports DevExpress.Utils.Frames
Imports DevExpress.Tutorials

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The caption shows the next action, so after editing is switched on the same button reads as
    ''' cancelling it.
    ''' </summary>
    Private Sub bbEditarRejilla_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbEditarRejilla.ItemClick
        If grdGruposView.OptionsBehavior.Editable = False Then
            EditarRejilla(True)
            bbEditarRejilla.Caption = "Cancelar Edición"
        Else
            EditarRejilla(False)
            bbEditarRejilla.Caption = "Editar Rejilla"
        End If
    End Sub
    ''' <summary>
    ''' Both the view-level Editable flag and each listed column's AllowEdit are set to the same
    ''' value, so one call locks or unlocks the whole set; columns not named here keep whatever
    ''' AllowEdit they already had. Each string must match a column's name in grdGruposView.
    ''' </summary>
    Private Sub EditarRejilla(ByVal bModo As Boolean)
        grdGruposView.OptionsBehavior.Editable = bModo
        grdGruposView.Columns.Item("IdEtapa").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("sLugar").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("sTelefono1").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("bolDia").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("bolNoche").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("sContacto").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("fFechaEvento").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("fFechaEventoFin").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("strDJ").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("strFotografo").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("nCdEvento").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("numIdUsuario").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("numIdEspacio").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("bCobrado").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("bFacturado").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("sEmail").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("bolArchivado").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("strObserva").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("fProxContacto").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("memAnotaciones").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("bolCeremonia").OptionsColumn.AllowEdit = bModo
        grdGruposView.Columns.Item("numImportePropuesto").OptionsColumn.AllowEdit = bModo
    End Sub

    Private Sub AltaEvento()
        Dim strSQL As String = ""
        Dim strCampos As String = ""
        Dim strInsertados As String = ""
        Dim nId As Integer
        ' The id is stored in nIdEvento before the insert, because the change log, calendar and
        ' route-sheet calls below all identify the event by it.
        nId = objFunciones.Contador("CRM", "A")
        strCampos = "numID"
        strInsertados = nId
        nIdEvento = nId
        ' From here on, every field name added to strCampos must be matched by exactly one value
        ' added to strInsertados in the same position; adding or removing a field means changing
        ' both lines.
        strCampos = strCampos & ",IdEtapa"
        strInsertados = strInsertados & "," & objFunciones.QuitarNuloN(slueGrupos.EditValue)
        strCampos = strCampos & ",numIdUsuario"
        strInsertados = strInsertados & "," & objFunciones.QuitarNuloN(slueUsuario.EditValue)
        strCampos = strCampos & ",nCdCliente"
        ' Unlike its neighbours, the client value is appended without QuitarNuloN, so a client
        ' must be selected for the value list to keep one entry per column.
        strInsertados = strInsertados & "," & slueCliente.EditValue
        strCampos = strCampos & ",nCdEvento"
        strInsertados = strInsertados & "," & objFunciones.QuitarNuloN(slueEvento.EditValue)
        strCampos = strCampos & ",numIdDomEnvio"
        strInsertados = strInsertados & "," & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        strCampos = strCampos & ",strDomicilio"
        ' Text fields are passed through CaracterNoValido and wrapped in single quotes, while
        ' numeric ids are appended bare.
        strInsertados = strInsertados & ",'" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        strCampos = strCampos & ",numIdEspacio"
        strInsertados = strInsertados & "," & objFunciones.QuitarNuloN(slueEspacio.EditValue)
        strCampos = strCampos & ",sLugar"
        strInsertados = strInsertados & ",'" & objFunciones.CaracterNoValido(txtLugar.Text) & "'"
        strCampos = strCampos & ",sEmail"
        strInsertados = strInsertados & ",'" & objFunciones.CaracterNoValido(txtEmail.Text) & "'"
        strCampos = strCampos & ",fFechaEvento"
        ' Dates are written day first: day 5 of month 3 becomes '05/03/' followed by the
        ' four-digit year.
        strInsertados = strInsertados & ",'" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        strCampos = strCampos & ",fFechaEventoFin"
        strInsertados = strInsertados & ",'" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
        strCampos = strCampos & ",fFechaCreado"
        ' Now is turned into text by the default conversion for the current culture and includes
        ' the time of day.
        strInsertados = strInsertados & ",'" & Now & "'"
        strCampos = strCampos & ",sTelefono1"
        strInsertados = strInsertados & ",'" & objFunciones.CaracterNoValido(txtTelfono1.Text) & "'"
        strCampos = strCampos & ",sTelefono2"
        strInsertados = strInsertados & ",'" & objFunciones.CaracterNoValido(txtTelfono2.Text) & "'"
        strCampos = strCampos & ",sContacto"
        strInsertados = strInsertados & ",'" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        strCampos = strCampos & ",strObserva"
        strInsertados = strInsertados & ",'" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        strCampos = strCampos & ",strNombreCliente"
        strInsertados = strInsertados & ",'" & objFunciones.CaracterNoValido(txtNombre.Text) & "'"
        strCampos = strCampos & ",strProduccion"
        strInsertados = strInsertados & ",'" & objFunciones.CaracterNoValido(memObservacionesEvento.Text) & "'"
        strCampos = strCampos & ",memAnotaciones"
        strInsertados = strInsertados & ",'" & objFunciones.CaracterNoValido(MemAnotaciones.Text) & "'"
        strCampos = strCampos & ",strAccion"
        ' QuitarNulo runs first, so an empty action combo reaches CaracterNoValido as text rather
        ' than as a null.
        strInsertados = strInsertados & ",'" & objFunciones.CaracterNoValido(objFunciones.QuitarNulo(cboAcciones.Text)) & "'"
        ' The selected index turns on exactly one of the four benefit flags. For example, index 2
        ' gives Pre 0, Ped 0, Alb 1, Fac 0. Any index outside 0 to 3, such as -1 when nothing is
        ' selected, adds none of the four columns.
        Select Case rgBeneficio.SelectedIndex
            Case 0
                strCampos = strCampos & ",bolBenePre"
                strInsertados = strInsertados & ",1"
                strCampos = strCampos & ",bolBenePed"
                strInsertados = strInsertados & ",0"
                strCampos = strCampos & ",bolBeneAlb"
                strInsertados = strInsertados & ",0"
                strCampos = strCampos & ",bolBeneFac"
                strInsertados = strInsertados & ",0"
            Case 1
                strCampos = strCampos & ",bolBenePre"
                strInsertados = strInsertados & ",0"
                strCampos = strCampos & ",bolBenePed"
                strInsertados = strInsertados & ",1"
                strCampos = strCampos & ",bolBeneAlb"
                strInsertados = strInsertados & ",0"
                strCampos = strCampos & ",bolBeneFac"
                strInsertados = strInsertados & ",0"
            Case 2
                strCampos = strCampos & ",bolBenePre"
                strInsertados = strInsertados & ",0"
                strCampos = strCampos & ",bolBenePed"
                strInsertados = strInsertados & ",0"
                strCampos = strCampos & ",bolBeneAlb"
                strInsertados = strInsertados & ",1"
                strCampos = strCampos & ",bolBeneFac"
                strInsertados = strInsertados & ",0"
            Case 3
                strCampos = strCampos & ",bolBenePre"
                strInsertados = strInsertados & ",0"
                strCampos = strCampos & ",bolBenePed"
                strInsertados = strInsertados & ",0"
                strCampos = strCampos & ",bolBeneAlb"
                strInsertados = strInsertados & ",0"
                strCampos = strCampos & ",bolBeneFac"
                strInsertados = strInsertados & ",1"
        End Select
        strCampos = strCampos & ",bolPEspecial"
        ' In VB, CLng(True) is -1 and CLng(False) is 0, so a checked box stores -1.
        strInsertados = strInsertados & "," & CLng(chkPEspecial.Checked)
        strCampos = strCampos & ",strDocumentoProveedor"
        strInsertados = strInsertados & ",'" & objFunciones.CaracterNoValido(cboOpcionesDocCompras.Text) & "'"
        ' When the editor holds no valid date, the fecFechaAviso column is left out of the INSERT
        ' entirely rather than written as empty.
        If IsDate(dtFecAviso.EditValue) Then
            strCampos = strCampos & ",fecFechaAviso"
            strInsertados = strInsertados & ",'" & Format(dtFecAviso.EditValue, "dd/MM/yyyy") & "'"
        End If
        ' Every new event gets these three fixed values: all-day set to 1, order status 'NO', and
        ' calendar flag set to 1.
        strCampos = strCampos & ",bTodoDiaCalendario"
        strInsertados = strInsertados & ",1"
        strCampos = strCampos & ",strTienePedido"
        strInsertados = strInsertados & ",'" & "NO" & "'"
        strCampos = strCampos & ",bPasadoCalendario"
        strInsertados = strInsertados & ",1"

        ' The two lists are joined as INSERT INTO CRM_Eventos (numID,IdEtapa,...) VALUES
        ' (id,stage,...), so their counts and order must agree.
        strSQL = "INSERT INTO CRM_Eventos" &
                        " (" & strCampos & ")" &
                        " VALUES (" & strInsertados & ")"
        objFunciones.ExecuteSql(strSQL)
        Dim sCons As String
        ' The log text puts the uppercased name first, then client, event type, place and space,
        ' each on its own line, using the editors' display text rather than their ids.
        sCons = "ALTA EVENTO: " & UCase(txtNombre.Text) &
            vbNewLine & "Cliente: " & slueCliente.Text &
            vbNewLine & "Tipo Evento: " & slueEvento.Text &
            vbNewLine & "Lugar: " & txtLugar.Text &
            vbNewLine & "Espacio: " & slueEspacio.Text
        ' The change is recorded under the current user, in the "EVENTO CRM" category, keyed by
        ' the new event id.
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "EVENTO CRM", nIdEvento, sCons)
        bEventoNuevo = True
        CrearConceptosGastosPagos()

        ' These reloads run after the insert and the concepts step, so the new event already
        ' exists when its documents, expenses, payments and follow-ups are loaded.
        CargarDocumentosEvento()
        CargarControlGastos(False)
        CargarControlPagos()
        CargarSeguimientos()

        ' The calendar step runs only when the user's settings enable Google Calendar. The
        ' calendar name is taken from the CRM record of the selected group when
        ' CalGoogleTipoEvento is False, or from the event type's record when it is True.
        If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
            If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", slueGrupos.EditValue, 0, 1, "")
            Else
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", slueEvento.EditValue, 0, 1, "")
            End If
            ' The calendar selection and its info must be in place before CrearEventoGoogle runs
            ' for nIdEvento.
            Call SeleccionarInfoCalendario()
            Call modElimiCrearAptGoogleCalen.CrearEventoGoogle(nIdEvento)
        End If

        ' Route sheets are checked for every new event, whatever the calendar settings, using the
        ' new id, the start and end dates, the event type and the group.
        ComprobarExisteHojaRuta.ComprobarHojasRuta(nIdEvento, CDate(dtFecha.EditValue), CDate(dtFechaFin.EditValue), CInt(slueEvento.EditValue), CInt(slueGrupos.EditValue))

    End Sub

End Class
