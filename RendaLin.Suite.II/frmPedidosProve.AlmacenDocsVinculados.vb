' Reverses the served quantities a supplier order recorded against linked supplier quote lines,
' subtracting each order line's quantity from its matching quote line.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every call subtracts again, so running it twice for one order reduces the quote lines twice.
    ''' </summary>
    Private Sub AlmacenYDocsVinculados()
        'SELECCIONAR EN EL DESPLEGABLE LOS DOCUMENTOS QUE ESTAN VINCULADOS
        Dim SqlPre As String
        Dim dtPre As DataTable
        Dim rowPre As DataRow
        Dim strPedido As String

        If txtNumeroDoc.Text <> "" Then
            strPedido = txtNumeroDoc.Text
        Else
            ' With no document number, the lines are looked up under the user number instead.
            strPedido = CStr(objFunciones.UsuarioNum)
        End If

        ' A positive nIdConPreProve marks a line linked to a quote line; doubled quotes keep the
        ' value inside the SQL literal.
        SqlPre = "SELECT * FROM ConPedProveedores WHERE strNumPedido='" & strPedido.Replace("'", "''") & "' AND nIdConPreProve>0"
        dtPre = objFunciones.LlenarDataTable(SqlPre)

        If dtPre.Rows.Count > 0 Then
            rowPre = dtPre.Rows(0)

            For Each rowPre In dtPre.Rows

                ' For example, numServidas 10 and numCantidad 4 leave 6 on the quote line matched
                ' by reference, line id and quote number.
                SqlPre = "UPDATE ConPreProveedores Set numServidas=numServidas-(" & objFunciones.PuntosXComas(CSng(rowPre("numCantidad")), False) & ")" &
                                " WHERE strReferencia='" & CStr(objFunciones.QuitarNulo(rowPre("strReferencia"))).Replace("'", "''") & "' AND nIdConPreProve=" & CStr(CInt(rowPre("nIdConPreProve"))) &
                                " AND strNumPresupuesto='" & CStr(objFunciones.QuitarNulo(rowPre("sNumPresupuesto"))).Replace("'", "''") & "'"
                objFunciones.ExecuteSql(SqlPre)
            Next

        End If

    End Sub

End Class
