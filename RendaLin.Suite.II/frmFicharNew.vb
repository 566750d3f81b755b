' Fichar: el operario vinculado al usuario abre un periodo de trabajo (entrada) o cierra el que
' tiene abierto hoy (salida) en HorarioLaboral, con sus notas; el control horario suma los periodos.
Public Class frmFicharNew
    ''' <summary>
    ''' nIdAbierto is 0 when the operario has no period open today; otherwise it is the numID of
    ''' that period, and dEntrada then holds its entry time for working out the period at exit.
    ''' </summary>
    Private nOperario, nIdAbierto As Integer
    Private sNombre As String = ""
    Private dEntrada As Date

    Private Sub frmFicharNew_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only the first operario linked to the user is used. With none, the button stays disabled
        ' and nOperario stays 0.
        Dim dt As DataTable = TablaPar("SELECT numCodigo, strNombre, strApellidos FROM Operarios WHERE numCdUsuario=@p0", objFunciones.UsuarioNum)
        If dt.Rows.Count = 0 Then
            lblOperario.Text = objFunciones.Usuario
            lblEstado.Text = "Debe de Vincular su Perfil con su Operario"
            btnFichar.Enabled = False
            Exit Sub
        End If
        nOperario = CInt(dt.Rows(0)("numCodigo"))
        sNombre = Trim(objFunciones.QuitarNulo(dt.Rows(0)("strNombre")) & " " & objFunciones.QuitarNulo(dt.Rows(0)("strApellidos")))
        lblOperario.Text = sNombre
        Estado()
    End Sub

    Private Sub Estado()
        ' Only today's rows without an exit time count. If several are open, DESC picks the latest
        ' entry. A period left open on an earlier day is not found, so the next click opens a new
        ' one.
        Dim dt As DataTable = TablaPar("SELECT numID, sHoraEntrada FROM HorarioLaboral WHERE numCdOperario=@p0 AND fDia=@p1 AND sHoraSalida IS NULL ORDER BY sHoraEntrada DESC", nOperario, Now.Date)
        nIdAbierto = If(dt.Rows.Count = 0, 0, CInt(dt.Rows(0)("numID")))
        If nIdAbierto <> 0 Then dEntrada = CDate(dt.Rows(0)("sHoraEntrada"))
        lblEstado.Text = If(nIdAbierto = 0, "Sin periodo abierto hoy", "Entrada a las " & Format(dEntrada, "HH:mm"))
        btnFichar.Text = If(nIdAbierto = 0, "Fichar Entrada", "Fichar Salida")
    End Sub

    Private Sub btnFichar_Click(sender As Object, e As EventArgs) Handles btnFichar.Click
        Dim dAhora As Date = Now
        ' Example: entry at 08:15 and exit at 13:45 gives 5:30, stored as 01/01/1900 05:30.
        If nIdAbierto = 0 Then
            EjecutarPar("INSERT INTO HorarioLaboral (numID, numCdOperario, strNombre, fDia, sHoraEntrada, strNotasEntrada, nHorasTotalDia, nHorasReales) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, 0, 0)",
                        objFunciones.ContadorPorMaximo("HorarioLaboral", "numID"), nOperario, sNombre, dAhora.Date, dAhora, memNotas.Text)
        Else
            ' El periodo se guarda como hora del día (horas y minutos trabajados)
            EjecutarPar("UPDATE HorarioLaboral SET sHoraSalida=@p1, fHorasPeriodo=@p2, strNotasSalida=@p3 WHERE numID=@p0",
                        nIdAbierto, dAhora, New Date(1900, 1, 1).Add(dAhora - dEntrada), memNotas.Text)
        End If
        memNotas.Text = ""
        ' Estado reloads nIdAbierto and the caption, so the next click closes the period just
        ' opened instead of inserting another.
        Estado()
    End Sub

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Close()
    End Sub
End Class
