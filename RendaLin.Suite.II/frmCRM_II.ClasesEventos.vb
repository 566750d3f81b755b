' Resets an event's route sheets and refreshes the embedded event-info control from this form's
' fields, then moves the main navigation to that control's page. Two plain property classes hold
' event rows and recent-event rows.
Imports DevExpress.XtraEditors
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraScheduler
Imports Google.Apis.Calendar.v3.Data
Imports Google.Apis.Calendar.v3
Imports System.Security.Policy
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSpellChecker
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Imaging
Imports DevExpress.Utils.About
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraNavBar

Partial Public Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' The order matters: the route-sheet rows are deleted first, then the control gets the event
    ''' id before its project list is loaded and it is initialised.
    ''' </summary>
    Private Sub bbReiniciarDias_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbReiniciarDias.ItemClick
        ' Reiniciamos las hojas de ruta
        Dim sSql As String = "DELETE FROM CRM_HojasRuta WHERE nIdEvento=" & nIdEvento
        ' The query has no extra filter, so every route-sheet row for the current nIdEvento is
        ' removed.
        objFunciones.ExecuteSql(sSql)

        ' The id must be set here because the project load below receives the same nIdEvento.
        CtlInfoEvento1.nIdEvento = nIdEvento
        ' Carga de los proyectos presupuestados
        objSlueGrid.CargarProyectosEvento(CtlInfoEvento1.slueProyectosView, CtlInfoEvento1.slueProyectos, nIdEvento)

        CtlInfoEvento1.sNombreEvento = txtNombre.Text
        CtlInfoEvento1.lblEvento.Text = txtNombre.Text

        CtlInfoEvento1.dtFechaFin.EditValue = dtFechaFin.EditValue
        CtlInfoEvento1.dtFecha.EditValue = dtFecha.EditValue

        ' Observations and address are copied only when the control's fields are empty, so text
        ' already typed there is kept.
        If CtlInfoEvento1.memObservacionesEvento.Text = "" Then CtlInfoEvento1.memObservacionesEvento.Text = memObservacionesEvento.Text
        If CtlInfoEvento1.memDireccion.Text = "" Then CtlInfoEvento1.memDireccion.Text = txtLugar.Text

        ' This runs only after the name, dates and text fields have been copied into the control.
        CtlInfoEvento1.InicializarControl()

        ' Seleccionamos el proyecto
        CtlInfoEvento1.slueProyectos.EditValue = CtlInfoEvento1.txtIdProyecto.EditValue

        ' The index is zero-based, so 2 selects the third page.
        NavigationMAIN.SelectedPageIndex = 2

    End Sub

    ''' <summary>
    ''' Dates here are held as String, not Date, and numIdEspacio is also a String.
    ''' </summary>
    Public Class cEventos
        Public Property sNombreEvento As String
        Public Property sNombreEtapa As String
        Public Property strNombreCliente As String
        Public Property sLugar As String
        Public Property strNombre As String
        Public Property numID As Long
        Public Property strUsuario As String
        Public Property strObserva As String
        Public Property Photo As Image
        Public Property fFechaEvento As String
        Public Property fFechaEventoFin As String
        Public Property fProxContacto As String
        Public Property fUltContacto As String
        Public Property numIdEspacio As String
        Public Property sContacto As String
        Public Property sEmail As String
        Public Property sTelefono1 As String
    End Class

    ''' <summary>
    ''' This is a lighter row shape than cEventos, holding a client name, a colour integer, a stage
    ''' id and an id.
    ''' </summary>
    Public Class cUltimosEventos
        Public Property strNombreCliente As String
        Public Property nColor1 As Integer
        Public Property IdEtapa As Integer
        Public Property numID As Integer
    End Class
End Class
