Imports System.Data.SqlClient
Imports DevExpress.XtraScheduler

' Ficha de un evento del CRM (fila de CRM_Eventos): la abren el calendario (con su cita) y las
' listas de eventos (CargarEvento / NuevoEvento). Al guardar deja bCargar a True para que el
' llamador recargue, y nIdEvento con el evento guardado.
Public Class CustomAppointmentForm

    Public bNoVieneDeCalen As Boolean
    Public bDesdeCRM As Boolean
    Public bCargar As Boolean
    Public bGuardarEditar As Boolean
    Public nIdEvento As Long
    Private bSlues As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    ' Desde el calendario: la cita trae el numID del evento, o solo las fechas si es nueva. El fin
    ' de la cita es exclusivo (el día siguiente al último), por eso se resta un día.
    Public Sub New(ByVal scheduler As SchedulerControl, ByVal apt As Appointment, ByVal bOpenRecurrenceForm As Boolean)
        Me.New()
        If CLng(objFunciones.QuitarNuloN(apt.Id)) <> 0 Then
            CargarEvento(CLng(apt.Id))
        Else
            NuevoEvento()
            dtFecha.EditValue = apt.Start.Date
            dtFechaFin.EditValue = If(apt.End.Date > apt.Start.Date, apt.End.AddDays(-1).Date, apt.Start.Date)
        End If
    End Sub

    Public Sub CargarSlues()
        If bSlues Then Exit Sub
        objSlueGrid.CargarCliPro(slueClienteView, slueCliente, "Clientes", "numCdCliente", True)
        objSlueGrid.CargarGruposCRM(slueGruposView, slueGrupos)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)
        objSlueGrid.CargarUsuarios(slueUsuarioView, slueUsuario, "", False)
        objSlueGrid.CargarEspaciosCustom(slueEspacioView, slueEspacio)
        ' Un evento nuevo es del usuario que lo crea (el CRM abre la ficha con CargarSlues y sus campos).
        If nIdEvento = 0 Then slueUsuario.EditValue = objFunciones.UsuarioNum
        bSlues = True
    End Sub

    Public Sub NuevoEvento()
        CargarSlues()
        nIdEvento = 0
        dtFecha.EditValue = Today
        dtFechaFin.EditValue = Today
        slueUsuario.EditValue = objFunciones.UsuarioNum
        Text = "*** Alta Evento ***"
    End Sub

    Public Sub CargarEvento(ByVal nId As Long)
        CargarSlues()
        Dim dt As DataTable = Ejecutar("SELECT * FROM CRM_Eventos WHERE numID=@numID", nId, True)
        If dt.Rows.Count = 0 Then
            NuevoEvento()
            Exit Sub
        End If
        Dim dr As DataRow = dt.Rows(0)
        nIdEvento = nId
        For Each c In Campos()
            Dim v As Object = If(IsDBNull(dr(c.Key)), Nothing, dr(c.Key))
            c.Value.EditValue = v
        Next
        Text = "Evento Nº " & nId & "  " & txtNombre.Text
    End Sub

    ' Columna de CRM_Eventos y editor que la muestra.
    Private Function Campos() As Dictionary(Of String, DevExpress.XtraEditors.BaseEdit)
        Return New Dictionary(Of String, DevExpress.XtraEditors.BaseEdit) From {
            {"strNombreCliente", txtNombre}, {"nCdCliente", slueCliente}, {"nCdEvento", slueEvento}, {"IdEtapa", slueGrupos},
            {"numIdUsuario", slueUsuario}, {"numIdEspacio", slueEspacio}, {"sLugar", txtLugar}, {"fFechaEvento", dtFecha},
            {"fFechaEventoFin", dtFechaFin}, {"sContacto", txtContacto}, {"sTelefono1", txtTelefono1}, {"sEmail", txtEmail},
            {"strObserva", memObservaciones}}
    End Function

    Private Function Ejecutar(ByVal sSql As String, ByVal nId As Long, Optional ByVal bConsulta As Boolean = False) As DataTable
        Dim dt As New DataTable
        Using cmd As New SqlCommand(sSql, Conexion)
            cmd.Parameters.AddWithValue("@numID", nId)
            If bConsulta Then
                Using da As New SqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            Else
                For Each c In Campos()
                    Dim v As Object = c.Value.EditValue
                    If c.Key.StartsWith("f") AndAlso IsDate(v) Then v = CDate(v).Date
                    ' Los textos vacíos se guardan como "" (las listas de eventos los leen como String).
                    cmd.Parameters.AddWithValue("@" & c.Key, If(v Is Nothing OrElse v.ToString = "", If(c.Key.StartsWith("s"), CObj(""), DBNull.Value), v))
                Next
                cmd.ExecuteNonQuery()
            End If
        End Using
        Return dt
    End Function

    Private Function Guardar() As Boolean
        If txtNombre.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Nombre", False, False, False, "", "")
            txtNombre.Focus()
            Return False
        End If
        If Not IsDate(dtFecha.EditValue) OrElse Not IsDate(dtFechaFin.EditValue) Then
            objMsgBoxVoz.Show("Introduzca las Fechas del Evento", False, False, False, "", "")
            Return False
        End If
        If CDate(dtFecha.EditValue).Date > CDate(dtFechaFin.EditValue).Date Then
            objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor", False, False, False, "", "")
            dtFecha.Focus()
            Return False
        End If
        Dim aCampos As List(Of String) = Campos().Keys.ToList
        If nIdEvento = 0 Then
            nIdEvento = objFunciones.Contador("CRM", "A")
            Ejecutar("INSERT INTO CRM_Eventos (numID, bTodoDiaCalendario, " & String.Join(", ", aCampos) & ") VALUES (@numID, 1, @" & String.Join(", @", aCampos) & ")", nIdEvento)
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "EVENTO CRM", nIdEvento, "ALTA EVENTO: " & UCase(txtNombre.Text))
        Else
            ' Con Google Calendar se borra antes su cita (del calendario de su etapa o tipo de evento guardados),
            ' como al cambiar de etapa en el CRM; CrearEventoGoogle la vuelve a crear con los datos nuevos.
            If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then
                Dim dr As DataRow = Ejecutar("SELECT IdEtapa, nCdEvento, strIdEventoCalendario FROM CRM_Eventos WHERE numID=@numID", nIdEvento, True).Rows(0)
                If objConfiguracion.struConfiGeneral.CalGoogleTipoEvento = False Then
                    EliminarEventoGoogle(objFunciones.Vinculo("CRM", "strCalendarioAsociado", "ID", dr("IdEtapa"), NumTipoDato.Numero, NumTipoDato.Texto, ""), objFunciones.QuitarNulo(dr("strIdEventoCalendario")))
                Else
                    EliminarEventoGoogle(objFunciones.Vinculo("Eventos", "strCalendarioGoogle", "nCdEvento", dr("nCdEvento"), NumTipoDato.Numero, NumTipoDato.Texto, ""), objFunciones.QuitarNulo(dr("strIdEventoCalendario")))
                End If
            End If
            Ejecutar("UPDATE CRM_Eventos SET " & String.Join(", ", aCampos.Select(Function(s) s & "=@" & s)) & " WHERE numID=@numID", nIdEvento)
        End If
        If objConfiguracion.struConfiUsuarios.GoogleCalendario = True Then CrearEventoGoogle(nIdEvento)
        bCargar = True
        Return True
    End Function

    Private Sub cmdGuardar_Click(sender As Object, e As EventArgs) Handles cmdGuardar.Click
        If Guardar() Then Close()
    End Sub

    ' Guarda y deja que el llamador abra el evento completo.
    Private Sub cmdGuardarEditar_Click(sender As Object, e As EventArgs) Handles cmdGuardarEditar.Click
        If Not Guardar() Then Exit Sub
        bGuardarEditar = True
        Close()
    End Sub

    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        Close()
    End Sub

    ' Da de alta un cliente con el nombre, teléfono y correo escritos y lo deja elegido.
    Private Sub cmdNuevoCliente_Click(sender As Object, e As EventArgs) Handles cmdNuevoCliente.Click
        If txtNombre.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Nombre del Cliente", False, False, False, "", "")
            txtNombre.Focus()
            Exit Sub
        End If
        Dim nCliente As Long = objFunciones.ContadorPorMaximo("Clientes", "numCdCliente")
        Using cmd As New SqlCommand("INSERT INTO Clientes (numCdCliente, strNombre, strTelefo, strEmail) VALUES (@n, @nombre, @tel, @email)", Conexion)
            cmd.Parameters.AddWithValue("@n", nCliente)
            cmd.Parameters.AddWithValue("@nombre", txtNombre.Text)
            cmd.Parameters.AddWithValue("@tel", txtTelefono1.Text)
            cmd.Parameters.AddWithValue("@email", txtEmail.Text)
            cmd.ExecuteNonQuery()
        End Using
        objSlueGrid.CargarCliPro(slueClienteView, slueCliente, "Clientes", "numCdCliente", True)
        slueCliente.EditValue = nCliente
    End Sub

End Class
