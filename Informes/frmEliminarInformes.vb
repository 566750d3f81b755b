' Lets the user tick reports in a grid and delete them from the informesNew table. Loading the
' form fills the grid through CargaInfos; the nbEliminar click runs Eliminar, which asks for
' confirmation, deletes each ticked report by name, then reloads the grid and its check-mark
' selection.
Imports DevExpress.XtraBars.Navigation
Imports System.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports Funciones

Public Class frmEliminarInformes
    Private GridCheckGroup As GridCheckMarksSelection
    Private Sub frmEliminarInformes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        CargaInfos()
    End Sub

    Private Sub Eliminar()
        Dim sSql As String
        Dim iRes As MsgBoxResult
        Dim i As Integer

        ' Only a No answer cancels; any other result goes on to the delete loop.
        iRes = objMsgBoxVoz.Show("¿Desea Eliminar los Informes Seleccionados?", False, True, False, "", "")
        If iRes = MsgBoxResult.No Then Exit Sub

        ' Rows are checked by index, and each ticked one runs its own DELETE statement.
        For i = 0 To BandedGridView1.RowCount - 1
            If BandedGridView1.GetRowCellValue(i, "bolSelected") = True Then
                ' Single quotes are doubled, so A'B becomes 'A''B'; every table row with that name
                ' is deleted.
                sSql = "DELETE FROM informesNew WHERE sNombreReport='" & Replace(CStr(BandedGridView1.GetRowCellValue(i, "sNombreReport")), "'", "''") & "'"
                objFunciones.ExecuteSql(sSql)
            End If
        Next

        CargaInfos()

    End Sub

    Private Sub CargaInfos()
        Dim sSql As String
        Dim objDiseñoGrid As New DiseñoGrid
        Dim dtDatosGrid As DataTable

        sSql = "SELECT sNombreReport,sDescripcion, sGrupo FROM informesNew ORDER BY sNombreReport ASC"

        ' Each entry gives caption, field, width and type; the field names match the SELECT
        ' columns.
        objDiseñoGrid.sDatosGridView = {
                {"Nombre", "sNombreReport", "300", "Texto"},
                {"Descripción", "sDescripcion", "350", "Texto"},
                {"Grupo", "sGrupo", "180", "Texto"}}

        dtDatosGrid = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Informes", objDiseñoGrid.sDatosGridView, "Informes y Listados", "InformesNew", sSql, True, False, False, False, False, Nothing)
        GridControl.DataSource = dtDatosGrid
        ' A new selection object is attached after every load.
        GridCheckGroup = New GridCheckMarksSelection(BandedGridView1)
    End Sub

    Private Sub nbEliminar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbEliminar.ElementClick
        Eliminar()
    End Sub
End Class
