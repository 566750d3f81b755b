' Part of a user control for assigning operators to events. The exit button is forwarded to the
' parent form as the ClickSalir event. Closing the type dropdown reloads the operators. Confirming
' a work day adds a route-sheet row for the pending event in nIdEventoTemp, but only if that event
' has no row for the chosen date; the control then resets its panels. The nested classes are data
' holders for events, operators and recent events.
Partial Class ctlAsignarOperarios
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub cmdAceptarDiaTrabajo_Click(sender As Object, e As EventArgs) Handles cmdAceptarDiaTrabajo.Click
        Dim strSQL As String

        ' An empty result means the pending event has no route sheet for the chosen date yet, so
        ' the day may be added.
        strSQL = "SELECT strNumHojaRuta" & _
                 " FROM CRM_HojasRuta" & _
                 " WHERE nIdEvento=" & nIdEventoTemp & " AND fecDiaEvento='" & dtFechaTrabajo.EditValue & "'"

        Dim dt As DataTable
        Dim strNombreCampos As String
        Dim strValoresCampos As String
        Dim strNumEvento As String

        dt = objFunciones.LlenarDataTable(strSQL)

        If dt.Rows.Count = 0 Then
            Dim nNumHojaRuta As Long
            ' The counter key includes the current year, so each year draws from its own counter.
            nNumHojaRuta = CLng(objFunciones.Contador("HOJASRUTACRM" & Year(Now), "A"))

            strNumEvento = CStr(objFunciones.ComponerNumeroDoc("A", Year(Now), CStr(nNumHojaRuta)))

            ' Column names and values are built in parallel, so each column must be appended at
            ' the same position as its value.
            strNombreCampos = "strNumHojaRuta"
            strValoresCampos = "'" & strNumEvento & "'"

            strNombreCampos += ",fecDiaEvento"
            strValoresCampos += ",'" & Format(dtFechaTrabajo.EditValue, "dd/MM/yyyy") & "'"

            strNombreCampos += ",nIdEvento"
            strValoresCampos += "," & nIdEventoTemp

            strNombreCampos += ",bDiaTrabajo"
            ' A value of 1 marks this route sheet as a work day.
            strValoresCampos += ",1"

            strSQL = "INSERT INTO CRM_HojasRuta (" & strNombreCampos & ") VALUES (" & strValoresCampos & ")"
            objFunciones.ExecuteSql(strSQL)

            dtFechaTrabajo.Visible = False
            chkDiaTrabajo.Checked = False
            cmdAceptarDiaTrabajo.Visible = False


            ' Events are reloaded before nIdEventoTemp is cleared. Afterwards the entry controls
            ' stay hidden and only the button that shows the events panel remains.
            Call CargaEventos()

            nIdEventoTemp = 0

            PanelListadoEventos.Visible = False
            PanelSeleccEventos.Visible = False

            chkDiaTrabajo.Visible = False
            sbMostrarPanelEventos.Visible = True
        Else
            ' Nothing is inserted when the event already has a route sheet for that date.
            objMsgBoxVoz.Show("El Día Seleccionado ya Existe", False, False, False, "", "")
        End If
    End Sub

#Region "Declaraciones Clases del Userc Asignar Operarios"

    Public Class cEventos

        Property strNombreCliente As String
        Property strNumHojaRuta As String
        Property sTecnicos As String
        Property fecDiaEvento As String
        Public Property numID As Long
        Public Property numIdProyecto As Integer

    End Class

    ''' <summary>
    ''' The suffixes L, M, X, J, V, S and D line up with Lunes through Domingo, giving one date, one
    ''' integer and one calendar id per weekday.
    ''' </summary>
    Public Class cOperarios

        Property numCdOperario As Long
        Property strTitulo As String
        Property strDescripcion As String
        Property numCdAsistencia As Long
        Public Property nIdEvento As Long
        Public Property dDiaL As DateTime
        Public Property dDiaM As DateTime
        Public Property dDiaX As DateTime
        Public Property dDiaJ As DateTime
        Public Property dDiaV As DateTime
        Public Property dDiaS As DateTime
        Public Property dDiaD As DateTime

        Public Property Lunes As Integer
        Public Property Martes As Integer
        Public Property Miercoles As Integer
        Public Property Jueves As Integer
        Public Property Viernes As Integer
        Public Property Sabado As Integer
        Public Property Domingo As Integer

        Public Property IdCalendarioL As Long
        Public Property IdCalendarioM As Long
        Public Property IdCalendarioX As Long
        Public Property IdCalendarioJ As Long
        Public Property IdCalendarioV As Long
        Public Property IdCalendarioS As Long
        Public Property IdCalendarioD As Long
    End Class

    Public Class cUltimosEventos

        Property strNombreCliente As String
        ''' <summary>
        ''' All dates for the event are held in a single string.
        ''' </summary>
        Public Property fFechas As String
        Public Property nIdEvento As Integer

    End Class

#End Region

    ''' <summary>
    ''' This runs on every close of the dropdown, even when the selection did not change.
    ''' </summary>
    Private Sub cboTipo_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles cboTipo.Closed
        'Carga los operarios de cada partida
        Call CargarOperarios()
    End Sub

#Region "Envia Evento a formulario Padre"

    Public Delegate Sub ClickSalirEventHandler()

    ''' <summary>
    ''' The control only raises the event; the parent form decides what exiting means.
    ''' </summary>
    Private Sub cmdSalir_Click(sender As Object, e As EventArgs) Handles cmdSalir.Click
        RaiseEvent ClickSalir()
    End Sub

#End Region

End Class
