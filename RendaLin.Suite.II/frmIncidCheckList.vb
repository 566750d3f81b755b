' Incidencias del check list de un evento: cada cambio de estado de sus puntos, con fecha, hora y
' usuario.
Public Class frmIncidCheckList
    Public nIdEvento As Long

    Private Sub frmIncidCheckList_Load(sender As Object, e As EventArgs) Handles Me.Load
        GridIncid.DataSource = TablaPar("SELECT fFecha, Hora, Usuario, sDescripcionCL, bEstado FROM CRM_CheckList_Incid WHERE numIdEvento=@p0 ORDER BY fFecha DESC, Hora DESC", nIdEvento)
        GridIncidView.OptionsBehavior.Editable = False
    End Sub
End Class
