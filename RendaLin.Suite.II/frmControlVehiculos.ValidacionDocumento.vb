' Handles the vehicle-control form's maintenance actions: delete, cancel, duplicate, validate and
' save, moving between records, and loading a record with its linked data. The current mode lives
' in CtlBarraMto.ModoBarra (ALTAS, EDITAR, CONSULTAS…), and nbModoBarra's caption and colour are
' set to match each time an action changes it. CargarDocumento takes the id to show from the
' shared clsFunciones.sItemBuscarKeyDown and fills obRegistros and iPos. When editing, Validar
' hands those same two values to change tracking before it writes. The Google Calendar and Drive
' helpers attach events and folders to a vehicle by writing their ids back into ControlVehiculos.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.TextEdit
Imports System.Data
Imports DevExpress.XtraCharts
Imports DevExpress.XtraBars
Imports Funciones

Partial Public Class frmControlVehiculos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Puts the bar in ELIMINAR mode before asking. Yes logs, deletes, clears the form and returns
    ''' to the first page in consultation state. No returns to CONSULTAS with the record still on
    ''' screen.
    ''' </summary>
    Private Sub Eliminar()
        CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.Appearance.BackColor = Color.Red

        If objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "") = MsgBoxResult.Yes Then
            ' The incidence text is built before Eliminar_Registro and BorrarPantalla, because
            ' those calls clear the id, brand, model and plate fields that make up the log line.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ControlVehiculos", txtIdCV.EditValue, "ELIMINADO" & vbCrLf & txtIdCV.EditValue & " " & txtMarcaCV.Text & " " & txtModeloCV.Text _
                                                & " " & txtMatriculaCV.Text)

            ' Deletes the ControlVehiculos row whose numId equals the id shown in txtIdCV.
            objFunciones.Eliminar_Registro("ControlVehiculos", "numId", txtIdCV.EditValue, "'", "", "")
            objFunciones.BorrarPantalla(Me)
            'Efecto
            NavigationUtilidades.SelectedPageIndex = 0
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.LimeGreen
            EnciendeBotonesBarra(False)
            CargarVehiculos("")
            NavigationMAIN.SelectedPageIndex = 0
        Else
            ' The user declined, so nothing is deleted and the loaded values stay in the fields.
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.LimeGreen
            txtMarcaCV.Focus()
        End If
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub

    ''' <summary>
    ''' How the cancel behaves depends on the mode: ALTAS drops the unsaved record by clearing the
    ''' form, EDITAR keeps the values and returns to CONSULTAS, and CONSULTAS clears the form. Any
    ''' other mode skips the Select, but everything after it still runs.
    ''' </summary>
    Private Sub Cancelar()
        Dim sModoBarra As String

        sModoBarra = CtlBarraMto.ModoBarra
        Select Case sModoBarra
            Case "ALTAS"
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                CtlBarraMto.ControlModo("CONSULTAS")
            Case "CONSULTAS"
                objFunciones.BorrarPantalla(Me)
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
        End Select
        ' After any cancel the label reads BÚSQUEDAS in red. The navigation and duplicate buttons,
        ' which duplicating hides, are shown again.
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.Appearance.BackColor = Color.Red
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceDuplicar.Visible = True

        EnciendeBotonesBarra(False)
        ' Switches validation to manual and removes the warning icons so warnings left from
        ' editing do not stay visible.
        ComprobarControlesObligados(True)
        'Efecto 
        NavigationUtilidades.SelectedPageIndex = 0

        ' Also resets clsFunciones.sItemBuscarKeyDown to an empty string.
        CargarDatosVinculados()
        txtIdCV.Enabled = True
        txtMatriculaCV.Enabled = True
        NavigationMAIN.SelectedPageIndex = 0
    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

    ''' <summary>
    ''' Duplicating needs a loaded vehicle (id not 0). The other fields are kept and the bar goes
    ''' into ALTAS, so the next Validar creates a new row from the copied values.
    ''' </summary>
    Private Sub CtlBarraMto_ClickDuplicarReg() Handles CtlBarraMto.ClickDuplicarReg
        If txtIdCV.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Vehículo para Duplicar", False, False, False, "", "")
            txtIdCV.Focus()
            Exit Sub
        End If
        'Efecto
        NavigationUtilidades.SelectedPageIndex = 0

        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "DUPLICAR VEHÍCULO"
        nbModoBarra.Appearance.BackColor = Color.Red
        ' Navigation and duplicate stay hidden until Cancelar or Validar shows them again, so the
        ' user cannot move to another record halfway through a copy.
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMto.aceDuplicar.Visible = False

        'limpiar campos copiados
        txtIdCV.EditValue = 0
        ' The id is set to 0 so Validar assigns the next counter. The plate is blanked because
        ' Validar rejects a plate that already exists in the table.
        txtMatriculaCV.Text = ""
        'calculos
        Revisiones()

        txtMatriculaCV.Focus()
    End Sub

    ''' <summary>
    ''' Nothing is saved when ControlForm reports errors against DxValidationProvider1. In EDITAR
    ''' the change log and the update run. In ALTAS the plate is checked, an id is assigned and
    ''' checked, then the row is logged and created. Both modes then save the photo and return to
    ''' CONSULTAS.
    ''' </summary>
    Private Sub Validar()
        Dim sMatriculaNueva As String
        Dim obDuplicado As struDatos
        'Control de errores
        If objFunciones.ControlForm(DxValidationProvider1) Then
            Exit Sub
        End If

        ' Graba los datos en la base de datos
        Dim sModoBarra As String

        sModoBarra = CtlBarraMto.ModoBarra
        Select Case sModoBarra
            Case "EDITAR"
                ' The change log runs before Modificar_Registro so it compares the on-screen
                ' values with the row CargarDocumento loaded into obRegistros at iPos.
                objControlcambios.ControlCambios(Me, "Editar", "ControlVehiculos", obRegistros.dsDatos, iPos, objFunciones.Usuario, "ControlVehiculos", txtIdCV)
                objFunciones.Modificar_Registro(Me, "ControlVehiculos", "numId", txtIdCV.EditValue)
            Case "ALTAS"

                ' Vinculo looks up strMatricula by the typed plate. If the plate it returns
                ' matches the text, the plate is already stored, for example typing "1234ABC" when
                ' a row holds "1234ABC" stops the save here.
                sMatriculaNueva = objFunciones.Vinculo("ControlVehiculos", "strMatricula", "strMatricula", txtMatriculaCV.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
                If sMatriculaNueva = txtMatriculaCV.Text Then
                    objMsgBoxVoz.Show("La Matricula ya existe", False, False, False, "", "")
                    txtMatriculaCV.Focus()
                    Exit Sub
                End If

                ' A zero id, from a new record or a duplicate, gets ContadorPorMaximo on numId. A
                ' non-zero id typed by the user is kept and checked in the next step.
                If txtIdCV.EditValue = 0 Then
                    txtIdCV.EditValue = objFunciones.ContadorPorMaximo("ControlVehiculos", "numId")
                End If

                ' A returned dataset means a row with this id already exists, so the save stops.
                ' The check applies to every ALTAS, not only to duplicates.
                obDuplicado = objFunciones.ConsultarRegistroNew("ControlVehiculos", txtIdCV.Tag, txtIdCV.EditValue)
                If Not obDuplicado.dsDatos Is Nothing Then
                    objMsgBoxVoz.Show("El Código para Duplicar ya existe, Introduzca otro", False, False, False, "", "")
                    txtIdCV.Focus()
                    Exit Sub
                End If

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "ControlVehiculos", txtIdCV.EditValue, "ALTA" & vbCrLf & txtIdCV.EditValue & " " & txtMarcaCV.Text & " " & txtModeloCV.Text _
                                                & " " & txtMatriculaCV.Text)
                objFunciones.Crear_Registro(Me, "ControlVehiculos")
        End Select

        ' The photo is saved after either branch, keyed by the id that is final at this point, so
        ' a new record stores its image under its assigned numId.
        objFunciones.GuardarImagen("ControlVehiculos", "numId", "imgFoto", 0, picFoto.Image, txtIdCV.EditValue, "")
        EnciendeBotonesBarra(True)

        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.Appearance.BackColor = Color.LimeGreen
        'Efecto 
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceDuplicar.Visible = True
        txtIdCV.Enabled = True
        ComprobarControlesObligados(True)

        ' Reloads obRegistros from the database so the next edit's change log compares against the
        ' row as just saved.
        obRegistros = objFunciones.ConsultarRegistroNew("ControlVehiculos", txtIdCV.Tag, txtIdCV.EditValue)
        CargarDatosVinculados()
        txtMatriculaCV.Enabled = True
    End Sub

    ''' <summary>
    ''' Creates an all-day appointment on fDia in the VEHICULOS calendar and writes it. It then
    ''' stores strIdNuevoEvento in the ControlVehiculos column named by sCampo for the current
    ''' vehicle. sCampo is pasted into the SQL as a column name, so it must name an existing column.
    ''' </summary>
    Private Sub AñadirEventoGoogleControlVehiculos(ByVal fDia As Date, sCampo As String, sSubject As String, sDescripcion As String)
        objGoogleCalendario.cboCalendarioSeleccionado.Text = "VEHICULOS"
        objGoogleCalendario.CreateApt()

        objGoogleCalendario.apt.AllDay = True
        ' Start and End are both fDia with AllDay set, so the event covers that single day.
        objGoogleCalendario.apt.Start = fDia
        objGoogleCalendario.apt.End = fDia

        objGoogleCalendario.apt.Subject = sSubject
        objGoogleCalendario.apt.Description = sDescripcion

        objGoogleCalendario.EscribirCalendario(objGoogleCalendario.apt, 0)

        ' Single quotes in the event id are doubled to fit inside the SQL literal. CLng raises an
        ' error if the id field is not numeric.
        objFunciones.ExecuteSql("UPDATE ControlVehiculos SET " & sCampo & "='" & Replace(strIdNuevoEvento, "'", "''") & "' WHERE numId=" & CLng(txtIdCV.EditValue))
    End Sub


    Private Sub EliminarEventoGoogleControlVehiculos(sIdEvento As String)
        ' An empty id means no event is linked, so there is nothing to remove.
        If sIdEvento = "" Then Exit Sub

        objGoogleCalendario.cboCalendarioSeleccionado.Text = "VEHICULOS"
        objGoogleCalendario.CreateApt()
        objGoogleCalendario.apt.CustomFields("eventId") = sIdEvento

        objGoogleCalendario.EliminarCalendario(objGoogleCalendario.apt, sIdEvento)
    End Sub

    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMto_ClickF7() Handles CtlBarraMto.ClickF7
        ' Opens the search and puts the cursor in its box.
        Buscar()
        CtlBusquedas1.scBuscar.Focus()
    End Sub

    Private Sub Imprimir()
        ' The report formats are filtered to the current vehicle's numId.
        objInformes.MuestraFormatos("ControlVehiculos", "ControlVehiculos", " WHERE numId=" & CLng(txtIdCV.EditValue))
    End Sub

    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes 'Informes
        Informes()
    End Sub

    Private Sub Informes()
        Call objInformes.MuestraInformes("Control Vehiculos")
    End Sub

    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs) Handles cmdRegAnterior.Click
        Dim bMover As Boolean
        ' "DESC" with "<" steps to the previous numId. CargarDocumento runs only when a move is
        ' reported, and it loads whatever id clsFunciones.sItemBuscarKeyDown holds at that moment.
        bMover = objFunciones.MoverRegistrosBotones("ControlVehiculos", "numId", "DESC", txtIdCV, cmdRegAnterior, cmdRegSiguiente, "<", "'")
        If bMover Then CargarDocumento()
    End Sub

    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs) Handles cmdRegSiguiente.Click
        Dim bMover As Boolean
        ' The mirror of the previous button: "ASC" with ">" steps to the next numId.
        bMover = objFunciones.MoverRegistrosBotones("ControlVehiculos", "numId", "ASC", txtIdCV, cmdRegAnterior, cmdRegSiguiente, ">", "'")
        If bMover Then CargarDocumento()
    End Sub

    Private Sub CtlBarraMto_ClickAdjuntos() Handles CtlBarraMto.ClickAdjuntos
        ' An id of 0 means no vehicle is loaded, so attachments have no record to belong to.
        If txtIdCV.EditValue = 0 Then
            Exit Sub
        End If
        objSuite.AdjuntarFicheros("ControlVehiculos", txtIdCV.EditValue)
    End Sub

    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim objSeguimientos As New frmSeguimiento()

        objSeguimientos.Text = "Vehículo: " & txtIdCV.EditValue & " - " & txtMarcaCV.Text & " " & txtModeloCV.Text & " " & txtMatriculaCV.Text
        objSeguimientos.MostrarSeguimiento(txtIdCV.EditValue, "ControlVehiculos")
        objSeguimientos.ShowDialog()

        ' The counters are refreshed after the dialog closes, so the Conversaciones badge includes
        ' entries added there.
        NotificacionesBarra()
    End Sub

    ''' <summary>
    ''' With bCancelar False, a blank-check warning rule is attached to brand, model and plate, and
    ''' validation runs automatically. With True, validation becomes manual and the error icons are
    ''' removed. The rules stay attached, but only fire when validated explicitly.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)
        Dim reglaObligatorios As New ConditionValidationRule()        'para condicionar controles que no pueden estar vacíos
        If Not bCancelar Then
            With reglaObligatorios
                .ConditionOperator = ConditionOperator.IsNotBlank 'vacio
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning 'tipo de error, para cambiar el icono
            End With

            DxValidationProvider1.ValidationMode = ValidationMode.Auto
            DxValidationProvider1.SetValidationRule(txtMarcaCV, reglaObligatorios)
            DxValidationProvider1.SetValidationRule(txtModeloCV, reglaObligatorios)
            DxValidationProvider1.SetValidationRule(txtMatriculaCV, reglaObligatorios)
        Else
            DxValidationProvider1.ValidationMode = ValidationMode.Manual
            DxValidationProvider1.RemoveControlError(txtMarcaCV)
            DxValidationProvider1.RemoveControlError(txtModeloCV)
            DxValidationProvider1.RemoveControlError(txtMatriculaCV)
        End If
    End Sub

    Private Sub Incidencias()
        If txtIdCV.EditValue = 0 Then
            Exit Sub
        End If
        objAuxiliares.MostrarIncidenciasDoc(txtIdCV.EditValue, "ControlVehiculos", "Incidencias del Vehículo " & txtIdCV.EditValue, "")
    End Sub

    Private Sub CargarDatosVinculados()
        ' Revisiones only runs while the first utilities page is showing, and the invoice and
        ' due-date lists only load on page 2. The notification counters refresh on every call.
        If NavigationUtilidades.SelectedPageIndex = 0 Then Revisiones()
        NotificacionesBarra()

        If NavigationUtilidades.SelectedPageIndex = 2 Then
            CargarFacturasVinculadas()
            CargarVtosVinculadas()
        End If
        ' Clearing the shared search id here means a later CargarDocumento with nothing new set
        ' takes its empty-id path.
        clsFunciones.sItemBuscarKeyDown = ""
    End Sub

    ''' <summary>
    ''' Counts the rows for this vehicle in Docu_Fotos, Documentos_Seg and Inciden. A count above
    ''' zero turns the matching button red with white text and the count in its caption, e.g. three
    ''' attachments gives "Adjuntos (3)". A count of zero restores a transparent grey button with
    ''' the plain caption.
    ''' </summary>
    Private Sub NotificacionesBarra()
        Dim objRegistros As DataTable
        Dim NumReg As Integer
        Dim sIdSeguro As String

        ' The id is compared as text in all three queries, with single quotes doubled to fit
        ' inside the literal.
        sIdSeguro = Replace(CStr(txtIdCV.EditValue), "'", "''")

        'adjuntos
        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='ControlVehiculos' AND strNumDoc='" & sIdSeguro & "' "
        objRegistros = objFunciones.LlenarDataTable(lSql)
        NumReg = objRegistros.Rows.Count

        'style
        If NumReg > 0 Then
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceAdjuntos.Text = "Adjuntos (" & NumReg & ")"
        Else
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.DimGray
            CtlBarraMto.aceAdjuntos.Text = "Adjuntos"
        End If

        'seguimientos
        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & sIdSeguro & "' AND strTipoDoc='ControlVehiculos' "
        objRegistros = objFunciones.LlenarDataTable(lSql)
        NumReg = objRegistros.Rows.Count

        'style
        If NumReg > 0 Then
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceConversaciones.Text = "Conversaciones (" & NumReg & ")"
        Else
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.DimGray
            CtlBarraMto.aceConversaciones.Text = "Conversaciones"
        End If

        'incidencias
        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & sIdSeguro & "' AND strTipoDocumento='ControlVehiculos' "
        objRegistros = objFunciones.LlenarDataTable(lSql)
        NumReg = objRegistros.Rows.Count

        'style
        If NumReg > 0 Then
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            CtlBarraMto.aceIncidencias.Text = "Incidencias (" & NumReg & ")"
        Else
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.DimGray
            CtlBarraMto.aceIncidencias.Text = "Incidencias"
        End If

    End Sub

    ''' <summary>
    ''' An empty shared id resets the form to consultation state and exits. Outside CONSULTAS the id
    ''' is only copied into txtIdCV, so values being typed in ALTAS or EDITAR are not overwritten.
    ''' Otherwise the row is loaded, or a not-found message is shown and the form is cleared.
    ''' </summary>
    Private Sub CargarDocumento()
        Dim sIdDocu As String

        If clsFunciones.sItemBuscarKeyDown = "" Then
            If clsFunciones.sItemBuscarKeyDown <> "" Then objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.LimeGreen
            objFunciones.BorrarPantalla(Me)
            clsFunciones.sItemBuscarKeyDown = ""
            Exit Sub
        End If
        txtIdCV.EditValue = clsFunciones.sItemBuscarKeyDown
        If Not CtlBarraMto.ModoBarra = "CONSULTAS" Then
            clsFunciones.sItemBuscarKeyDown = ""
            Exit Sub
        End If
        ' CLng requires the shared id to be numeric, otherwise this call raises an error.
        obRegistros = objFunciones.ConsultarRegistroNew("ControlVehiculos", txtIdCV.Tag, CLng(txtIdCV.EditValue))
        If Not obRegistros.dsDatos Is Nothing Then 'si existe el registro

            ' iPos is the matched row's index in the loaded table. CargarDatosNew uses it here,
            ' and Validar uses it later for the change log.
            iPos = obRegistros.dsDatos.Tables("ControlVehiculos").Rows.IndexOf(obRegistros.drFila)
            objFunciones.CargarDatosNew(Me, "ControlVehiculos", obRegistros.dsDatos, iPos)


            'Actualizo barra de modo
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.Appearance.BackColor = Color.LimeGreen
            EnciendeBotonesBarra(True)

            Revisiones()

            ' When Drive is enabled, each vehicle gets a folder inside the sIdGoogleDriveVehiculos
            ' root. If no folder id is stored yet, one is created from brand, model and plate
            ' passed through CaracterNoValido, and its id is written back so later loads simply
            ' enter it.
            If objConfiguracion.struConfiUsuarios.bGoogleDrive = True Then
                'BUSCAR IDGOOGLEDRIVE
                sIdDocu = objFunciones.Vinculo("ControlVehiculos", "sIdGoogleDriveVehiculos", "numID", txtIdCV.EditValue, NumTipoDato.Numero, NumTipoDato.Texto, "")
                If sIdDocu <> "" Then
                    CtlGoogleDrive1.EnterFolder(sIdGoogleDriveVehiculos) 'entro a la carpeta ROOT de Google
                    CtlGoogleDrive1.EnterFolder(sIdDocu) 'entro a la carpeta del vehículo
                Else
                    CtlGoogleDrive1.EnterFolder(sIdGoogleDriveVehiculos) 'entro a la carpeta ROOT de Google
                    CtlGoogleDrive1.CreateFolder(objFunciones.CaracterNoValido(txtMarcaCV.Text & " " & txtModeloCV.Text & " " & txtMatriculaCV.Text)) 'creo la carpeta del vehículo
                    ' After CreateFolder, sIdCarpeta holds the id that is entered and then saved
                    ' in the next statement.
                    CtlGoogleDrive1.EnterFolder(CtlGoogleDrive1.sIdCarpeta)
                    objFunciones.ExecuteSql("UPDATE ControlVehiculos SET sIdGoogleDriveVehiculos='" & Replace(CStr(CtlGoogleDrive1.sIdCarpeta), "'", "''") & "' WHERE numID=" & CLng(txtIdCV.EditValue))

                End If
            End If

            'CARGaR O ACTUALIZO FACTURAS VINCULADAS
            lSql = "SELECT DISTINCT strNumFactura, fecFecha, numCdProvedor, strNomProve, memNotas, strObserva, numTotalImporte FROM FacProveedores WHERE numIdVehiculoVin=0 ORDER BY strNumFactura DESC"
            objSlueGrid.CargarDocSlue(slueDocPendientesView, slueDocPendientes, lSql, "strNumFactura", "Factura", "numCdProvedor", "strNomProve", "Facturas de Proveedores", "numTotalImporte")

            'CARGA O ACTUALIZA VTOS PROVEEDORES VINCULADAS
            lSql = "SELECT VtosProveedores.strNumRecibo, VtosProveedores.fecFechaVto, VtosProveedores.numImporteVto, VtosProveedores.strNombre, VtosProveedores.strNumFactura, FacProveedores.strObserva, VtosProveedores.fecFechaFactura, FacProveedores.numCdProvedor FROM VtosProveedores INNER JOIN FacProveedores ON VtosProveedores.strNumFactura = FacProveedores.strNumFactura WHERE VtosProveedores.numIdVehiculoVin=0 ORDER BY VtosProveedores.fecFechaVto DESC"
            objSlueGrid.CargarDocSlue(slueVtoPendientesView, slueVtoPendientes, lSql, "strNumRecibo", "Nº Recibo", "numCdProvedor", "strNombre", "Vencimientos de Proveedores", "numImporteVto")

        Else

            objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")

            objFunciones.BorrarPantalla(Me)
            txtIdCV.Focus()
        End If
        ' Runs whether or not the record was found, so the badges and linked panels always match
        ' the id now in txtIdCV.
        CargarDatosVinculados()
        clsFunciones.sItemBuscarKeyDown = ""
    End Sub

End Class
