' Avisos próximos: revisiones de EAN (15 días), ITV, fin de seguro y revisión de vehículos (30 días)
' y revisiones de operarios con aviso (15 días); los mismos plazos con que el inicio de sesión
' enciende el botón de avisos.
Public Class frmAvisos

    Private Sub frmAvisos_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim d As Date = Now.Date
        GridAvisos.DataSource = TablaPar(
            "SELECT 'Revisión EAN' AS strTipo, fecFechaRevision AS fecFecha, strReferencia + ' ' + strEan AS strDescripcion FROM Articulos_Ean WHERE fecFechaRevision>=@p0 AND fecFechaRevision<=@p1 UNION ALL " &
            "SELECT 'ITV', fecFechaITV, strMarca + ' ' + strTipoCV + ' ' + strMatricula FROM ControlVehiculos WHERE fecFechaITV>=@p0 AND fecFechaITV<=@p2 UNION ALL " &
            "SELECT 'Fin Seguro', fecFechaHasSeg, strMarca + ' ' + strTipoCV + ' ' + strMatricula FROM ControlVehiculos WHERE fecFechaHasSeg>=@p0 AND fecFechaHasSeg<=@p2 UNION ALL " &
            "SELECT 'Revisión Vehículo', fecProximaRev, strMarca + ' ' + strTipoCV + ' ' + strMatricula FROM ControlVehiculos WHERE fecProximaRev>=@p0 AND fecProximaRev<=@p2 UNION ALL " &
            "SELECT 'Revisión Operario', r.fecFecha, o.strNombre + ' ' + o.strApellidos + ': ' + v.strRevision + ' ' + r.strNotas FROM Operarios_Revisiones r INNER JOIN Operarios o ON r.numCdOperario=o.numCodigo " &
            "INNER JOIN Revisiones v ON r.numIdRevision=v.numId WHERE r.fecFecha>=@p0 AND r.fecFecha<=@p1 AND r.bAvisar=1 ORDER BY fecFecha", d, d.AddDays(15), d.AddDays(30))
        GridAvisosView.OptionsBehavior.Editable = False
    End Sub
End Class
