' Saves changes to an existing CRM event from this form and keeps its Google calendar entry in
' step. GuardarContinuar checks the form fields and, only if every check passes, calls
' EditaEvento. When the user has calendar sync on, EditaEvento first deletes the event's current
' calendar entry, using values still stored in the database. It then writes one UPDATE to
' CRM_Eventos and another to CRM_Eventos_Info for nIdEvento, and recreates the calendar entry from
' the new form values. CrearConceptosGastosPagos adds a fixed "Gastos Interno" expense row for
' nIdEvento when the event type has nonzero fixed costs.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraBars
Imports Funciones

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Eventos"

    Private Sub EditaEvento()
        Dim strSql, strValores As String
        Dim numIdEtapaDestino As Long
        ' Read before any UPDATE, so this holds the stage saved before this edit. It picks the old
        ' calendar below and is compared with slueGrupos to detect a stage change.
        numIdEtapaDestino = objFunciones.Vinculo("CRM_Eventos", "IdEtapa", "numID", nIdEvento, NumTipoDato.Texto, NumTipoDato.Normal, "")
        If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
            lstProcesos.Items.Add("Eliminando Cita en el Calendario Google...")
            lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
            Application.DoEvents()
            Dim nIdEventoGoogle As Long = objFunciones.Vinculo("CRM_Eventos", "nCdEvento", "numID", nIdEvento, NumTipoDato.Texto, NumTipoDato.Normal, "")
            ' The stored calendar id is read here so the old entry can be deleted before the row
            ' is overwritten.
            Dim strIdEventoGoogle As String = objFunciones.Vinculo("CRM_Eventos", "strIdEventoCalendario", "numID", nIdEvento, NumTipoDato.Texto, NumTipoDato.Normal, "")
            '****** Borrar El Evento de Google
            If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                ' With CalGoogleTipoEvento False the calendar comes from the stage
                ' (CRM.strCalendarioAsociado). Otherwise it comes from the event type
                ' (Eventos.strCalendarioGoogle).
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", numIdEtapaDestino, NumTipoDato.Texto, NumTipoDato.Normal, "")
                EliminarEventoGoogle(objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", numIdEtapaDestino, NumTipoDato.Texto, NumTipoDato.Normal, ""), strIdEventoGoogle)
            Else
                ' Uses the type stored in the row (nIdEventoGoogle), not slueEvento, so the
                ' deletion targets the calendar the entry was created in.
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", nIdEventoGoogle, NumTipoDato.Texto, NumTipoDato.Normal, "")
                EliminarEventoGoogle(objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", nIdEventoGoogle, NumTipoDato.Texto, NumTipoDato.Normal, ""), strIdEventoGoogle)
            End If
            '*********************************************************
            Application.DoEvents()
        End If

        ' strValores starts with no leading comma, and every later piece adds its own, so this
        ' assignment must stay first for the SET list to be valid. Text fields pass through
        ' CaracterNoValido and are wrapped in single quotes.
        strValores = "nCdCliente=" & objFunciones.QuitarNuloN(slueCliente.EditValue)
        strValores = strValores & ",numIdUsuario=" & objFunciones.QuitarNuloN(slueUsuario.EditValue)
        strValores = strValores & ",nCdEvento=" & objFunciones.QuitarNuloN(slueEvento.EditValue)
        strValores = strValores & ",numIdDomEnvio=" & objFunciones.QuitarNuloN(slueDomiEnvio.EditValue)
        strValores = strValores & ",strDomicilio='" & objFunciones.CaracterNoValido(txtInfoDomicilio.Text) & "'"
        strValores = strValores & ",numIdEspacio=" & objFunciones.QuitarNuloN(slueEspacio.EditValue)
        strValores = strValores & ",sLugar='" & objFunciones.CaracterNoValido(txtLugar.Text) & "'"
        strValores = strValores & ",sEmail='" & objFunciones.CaracterNoValido(txtEmail.Text) & "'"
        strValores = strValores & ",sTelefono1='" & objFunciones.CaracterNoValido(txtTelfono1.Text) & "'"
        strValores = strValores & ",sTelefono2='" & objFunciones.CaracterNoValido(txtTelfono2.Text) & "'"
        ' A date is written only when the control holds a valid date, so an empty control leaves
        ' the stored column unchanged. Valid dates are sent as day/month/year text.
        If IsDate(dtFecha.EditValue) = True Then
            strValores = strValores & ",fFechaEvento='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "'"
        End If
        If IsDate(dtFechaFin.EditValue) = True Then
            strValores = strValores & ",fFechaEventoFin='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "'"
        End If
        strValores = strValores & ",sContacto='" & objFunciones.CaracterNoValido(txtSolicitadoPor.Text) & "'"
        strValores = strValores & ",IdEtapa=" & objFunciones.QuitarNuloN(slueGrupos.EditValue)
        strValores = strValores & ",strObserva='" & objFunciones.CaracterNoValido(memObservaciones.Text) & "'"
        strValores = strValores & ",strProduccion='" & objFunciones.CaracterNoValido(memObservacionesEvento.Text) & "'"
        strValores = strValores & ",MemAnotaciones='" & objFunciones.CaracterNoValido(MemAnotaciones.Text) & "'"
        strValores = strValores & ",strNombreCliente='" & objFunciones.CaracterNoValido(txtNombre.Text) & "'"
        ' Every save marks the event as all-day, whatever the form shows.
        strValores = strValores & ",bTodoDiaCalendario=" & "1"
        strValores = strValores & ",strAccion='" & objFunciones.CaracterNoValido(cboAcciones.Text) & "'"
        ' Index 0 to 3 sets exactly one of the four flags to 1, for example index 2 gives
        ' bolBeneAlb=1 and the rest 0. Any other index adds none of them and leaves the stored
        ' flags as they are.
        Select Case rgBeneficio.SelectedIndex
            Case 0
                strValores = strValores & ",bolBenePre=" & "1"
                strValores = strValores & ",bolBenePed=" & "0"
                strValores = strValores & ",bolBeneAlb=" & "0"
                strValores = strValores & ",bolBeneFac=" & "0"
            Case 1
                strValores = strValores & ",bolBenePre=" & "0"
                strValores = strValores & ",bolBenePed=" & "1"
                strValores = strValores & ",bolBeneAlb=" & "0"
                strValores = strValores & ",bolBeneFac=" & "0"
            Case 2
                strValores = strValores & ",bolBenePre=" & "0"
                strValores = strValores & ",bolBenePed=" & "0"
                strValores = strValores & ",bolBeneAlb=" & "1"
                strValores = strValores & ",bolBeneFac=" & "0"
            Case 3
                strValores = strValores & ",bolBenePre=" & "0"
                strValores = strValores & ",bolBenePed=" & "0"
                strValores = strValores & ",bolBeneAlb=" & "0"
                strValores = strValores & ",bolBeneFac=" & "1"
        End Select
        ' CLng of a Boolean gives -1 for True and 0 for False, so a ticked box stores -1, not 1.
        strValores = strValores & ",bolPEspecial=" & CLng(chkPEspecial.Checked)
        strValores = strValores & ",strDocumentoProveedor='" & objFunciones.CaracterNoValido(cboOpcionesDocCompras.Text) & "'"
        If IsDate(dtFecAviso.EditValue) = True Then
            strValores = strValores & ",fecFechaAviso='" & Format(dtFecAviso.EditValue, "dd/MM/yyyy") & "'"
        End If
        '******** Comprobar si se esta avisando por Email de un cambio de etapa
        If numIdEtapaDestino <> objFunciones.QuitarNuloN(slueGrupos.EditValue) Then
            Dim strEtapa As String
            strEtapa = objFunciones.Vinculo("CRM", "sNombreEtapa", "IdEtapa", objFunciones.QuitarNuloN(slueGrupos.EditValue), NumTipoDato.Texto, NumTipoDato.Normal, "")
            If strEtapa = objConfiguracion.struConfiGeneral.EtapaAvisoEmail Then
                If objConfiguracion.struConfiGeneral.EmailCambioEtapa <> "" Then
                    Dim Enviado As Boolean
                    Enviado = objEnviarEmails.EnvioEmails(objConfiguracion.struConfiGeneral.EmailCambioEtapa, "Evento: " & txtNombre.Text, "Este Evento ha sido Cambiado a la Etapa " & objConfiguracion.struConfiGeneral.EtapaAvisoEmail & " por el Usuario " & objFunciones.Usuario, Nothing, Nothing, False, False)
                    If Enviado = False Then
                        objMsgBoxVoz.Alerta("Fallo en la Entrega de la cuenta de E-mail: " & objConfiguracion.struConfiGeneral.EmailCambioEtapa, Nothing)
                    End If
                End If
            End If
        End If
        '*********************
        Application.DoEvents()
        ' These values join the same SET list as the ones before the email check. Only their
        ' position in the code differs.
        strValores = strValores & ",strCodServicio='" & objFunciones.CaracterNoValido(txtCodServicio.Text) & "'"
        '*********** WP
        strValores = strValores & ",numIdWPlanner=" & objFunciones.QuitarNuloN(slueWP.EditValue)
        ' These checkboxes also store -1 when ticked, like chkPEspecial.
        strValores = strValores & ",bolDia=" & CLng(chkDia.Checked)
        strValores = strValores & ",bolNoche=" & CLng(chkNoche.Checked)
        strValores = strValores & ",strDJ='" & objFunciones.CaracterNoValido(txtDisckJokey.Text) & "'"
        strValores = strValores & ",strFotografo='" & objFunciones.CaracterNoValido(txtFotografo.Text) & "'"
        strValores = strValores & ",bolCeremonia=" & CLng(chkCeremonia.Checked)
        strValores = strValores & ",numPax=" & objFunciones.QuitarNuloN(txtPax.EditValue)
        strValores = strValores & ",numImportePropuesto=" & objFunciones.PuntosXComas(txtImportePropuesto.EditValue, False)

        ' All collected values go out in one statement, keyed by nIdEvento. No row changes until
        ' this line.
        strSql = "UPDATE CRM_Eventos SET " & strValores & " WHERE CRM_Eventos.numID=" & nIdEvento
        objFunciones.ExecuteSql(strSql)

        ' Unlike CRM_Eventos, both dates are written here unconditionally. When reached through
        ' GuardarContinuar, both dates have already passed IsDate.
        strSql = "UPDATE CRM_Eventos_Info SET " & "strEvento='" & objFunciones.CaracterNoValido(txtNombre.Text) & "', " & "fFechaInicio='" & Format(dtFecha.EditValue, "dd/MM/yyyy") & "', " & "fFechaFin='" & Format(dtFechaFin.EditValue, "dd/MM/yyyy") & "' " & "WHERE CRM_Eventos_Info.numIdEvento=" & nIdEvento
        objFunciones.ExecuteSql(strSql)

        ' The recreation now picks the calendar from the new slueGrupos or slueEvento value, so a
        ' changed stage or type moves the entry to the matching calendar.
        If objConfiguracion.struConfiUsuarios.GoogleCalendario Then
            '*****************************************************************
            If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", objFunciones.QuitarNuloN(slueGrupos.EditValue), NumTipoDato.Texto, NumTipoDato.Normal, "")
            Else
                objGoogleCalendario.cboCalendarioSeleccionado.Text = objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", slueEvento.EditValue, NumTipoDato.Texto, NumTipoDato.Normal, "")
            End If
            ' Runs after the target calendar text is set and before CrearEventoGoogle builds the
            ' new entry.
            SeleccionarInfoCalendario()
            lstProcesos.Items.Add("Añadiendo Cita Actual en el Calendario Google...")
            CrearEventoGoogle(nIdEvento)
        End If
        '*****************************************************************
        '***** Comprobar si existen Hojas de Ruta del Evento Anterior
        '***** Para Actualizar el Evento en Fecha y Borrar las Hojas de Ruta
        '*****************************************************************
        ComprobarExisteHojaRuta.ComprobarHojasRuta(nIdEvento, dtFecha.EditValue, dtFechaFin.EditValue, slueEvento.EditValue, slueGrupos.EditValue)
        '*****************************************************************
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order, and the first failure shows a message, opens or focuses the
    ''' field and exits without saving. EditaEvento is reached only after every check passes.
    ''' </summary>
    Private Sub GuardarContinuar()
        Dim dtFec1, dtFec2 As Date
        If IsDate(dtFecha.EditValue) = False Then
            objMsgBoxVoz.Show("Introduzca la Fecha de Inicio del Evento", False, False, False, "", "")
            dtFecha.ShowPopup()
            Exit Sub
        End If
        ' An empty end date is filled with the start date, so a one-day event needs only the
        ' start.
        If IsDate(dtFechaFin.EditValue) = False Then
            If IsDate(dtFecha.EditValue) = True Then
                dtFechaFin.EditValue = dtFecha.EditValue
            Else
                objMsgBoxVoz.Show("Introduzca la Fecha Final del Evento", False, False, False, "", "")
                dtFechaFin.ShowPopup()
                Exit Sub
            End If
        End If
        ' Format yields text without the time, which converts back to a midnight Date. The
        ' comparison below therefore ignores time of day: a start at 18:00 and an end at 09:00 on
        ' the same day pass.
        dtFec1 = Format(dtFecha.EditValue, "dd/MM/yyyy")
        dtFec2 = Format(dtFechaFin.EditValue, "dd/MM/yyyy")
        ' Equal start and end days are accepted. Only a start later than the end is refused.
        If dtFec1 > dtFec2 Then
            objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor", False, False, False, "", "")
            dtFecha.ShowPopup()
            Exit Sub
        End If
        If slueEvento.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Tipo de Evento", False, False, False, "", "")
            slueEvento.ShowPopup()
            Exit Sub
        End If
        If slueUsuario.Text = "" Then
            objMsgBoxVoz.Show("Asignelo a un Usuario", False, False, False, "", "")
            slueUsuario.ShowPopup()
            Exit Sub
        End If
        If txtNombre.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Nombre", False, False, False, "", "")
            txtNombre.Focus()
            Exit Sub
        End If
        '********** Comrpobar Espacio/Lugar **********
        Dim bolEspacio As Boolean = objFunciones.Vinculo("ConfiguracionGeneral", "bUsarEspacio", "Id", 1, NumTipoDato.Texto, NumTipoDato.Si_No, "")
        ' bUsarEspacio, read from ConfiguracionGeneral row 1, decides which field is required.
        ' When False only txtLugar must be filled, and when True only the slueEspacio lookup must
        ' be.
        If txtLugar.Text = "" And bolEspacio = False Then
            objMsgBoxVoz.Show("Introduzca un Lugar", False, False, False, "", "")
            txtLugar.Focus()
            Exit Sub
        Else
            If slueEspacio.Text = "" And bolEspacio = True Then
                objMsgBoxVoz.Show("Seleccione un Espacio", False, False, False, "", "")
                slueEspacio.ShowPopup()
                Exit Sub
            End If
        End If
        '******************************************
        EditaEvento()
    End Sub
    Private Sub CrearConceptosGastosPagos()
        Dim strSql As String
        Dim strCampos, strValores As String
        Dim numGastosFijos As Single
        Dim nIdItem As Integer
        ' The fixed cost of the selected event type is held as a Single.
        numGastosFijos = objFunciones.Vinculo("Eventos", "numGastosFijos", "nCdEvento", slueEvento.EditValue, NumTipoDato.Texto, NumTipoDato.Texto, "")
        ''--Gastos
        strCampos = "numID"
        ' The new row id comes from ContadorPorMaximo over CRM_GastosEvento.numId. It is computed
        ' even when no row ends up being inserted.
        nIdItem = objFunciones.ContadorPorMaximo("CRM_GastosEvento", "numId")
        strValores = nIdItem
        strCampos = strCampos & ",numIdEvento"
        strValores = strValores & "," & nIdEvento
        strCampos = strCampos & ",strConcepto"
        ' The same exact text that BloquearCeldaKit matches to lock the row in the grid.
        strValores = strValores & ",'Gastos Interno'"
        strCampos = strCampos & ",numGastos"
        strValores = strValores & "," & objFunciones.PuntosXComas(numGastosFijos, False)
        strCampos = strCampos & ",fDiaEvento"
        ' fDiaEvento records the day the row is created, not the event date.
        strValores = strValores & ",'" & Format(Now(), "dd/MM/yyyy") & "'"
        strSql = "INSERT INTO CRM_GastosEvento (" & strCampos & ") VALUES (" & strValores & ")"
        ' The INSERT is always built but runs only for a nonzero fixed cost, so an event type with
        ' no fixed costs adds no expense row.
        If objFunciones.QuitarNuloN(numGastosFijos) <> 0 Then
            objFunciones.ExecuteSql(strSql)
        End If
    End Sub

#End Region

End Class
