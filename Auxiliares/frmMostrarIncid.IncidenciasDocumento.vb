' Lists the incidents in the Inciden table that match the document number, type and extra filter
' stored by VerIncidencias, so that call must come before the query is built. With bVerOpciones
' set, Insert asks for a text, logs it through objControlCambios and reloads the grid from the
' same query.
Imports System.Data.SqlClient

' Incidencias de un documento (VerIncidencias); sin documento, las de todos los usuarios
Partial Public Class frmMostrarIncid
    ' Con opciones se pueden añadir incidencias al documento (tecla Insert)
    Public bVerOpciones As Boolean
    Private sNumDocumento As String = ""
    Private sTipoDocumento As String = ""
    Private sFiltroDoc As String = ""

    Public Sub VerIncidencias(ByVal sNumDoc As String, ByVal sTipoDoc As String, ByVal sTitulo As String, Optional ByVal sFiltro As String = "")
        sNumDocumento = sNumDoc
        sTipoDocumento = sTipoDoc
        sFiltroDoc = sFiltro
        Text = sTitulo
    End Sub

    Private Function IncidenciasDocumento() As DataTable
        Dim sSql As String = "SELECT strDatos, fecFecha, sHora, strUsuario, strTipoDocumento FROM Inciden WHERE 1=1"
        ' An empty value drops its condition, so with all three empty every incident is returned;
        ' both parameters are passed either way.
        If sNumDocumento <> "" Then sSql &= " AND nNumDocumento=@nNumDocumento"
        If sTipoDocumento <> "" Then sSql &= " AND strTipoDocumento=@strTipoDocumento"
        If sFiltroDoc <> "" Then sSql &= " AND " & sFiltroDoc
        Return clsAuxiliares.Consulta(sSql, New SqlParameter("@nNumDocumento", sNumDocumento), New SqlParameter("@strTipoDocumento", sTipoDocumento))
    End Function

    Private Sub grdIncidenciasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdIncidenciasView.KeyDown
        If Not bVerOpciones OrElse e.KeyCode <> Keys.Insert Then Exit Sub
        Dim sTexto As String = InputBox("Nueva incidencia:", Text)
        ' Cancelling the InputBox also returns "", so nothing is logged.
        If sTexto = "" Then Exit Sub
        objControlCambios.IncidenciaDirecta(objFunciones.Usuario, sTipoDocumento, sNumDocumento, sTexto)
        grdIncidencias.DataSource = IncidenciasDocumento()
    End Sub
End Class
