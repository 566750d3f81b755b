' Turns a new taxable base typed by the user into one discount percentage and applies it to the
' lines of a client quote whose articles admit discounts, then recalculates the quote's totals and
' closes; other document types just close.
Imports System
Imports Funciones.clsFunciones
Imports Informes.clsPDF
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraGrid
Public Class frmCalculoDtoBaseImp
    ''' <summary>
    ''' These public fields are read but never assigned here, so they must hold the document's
    ''' values before the button is clicked.
    ''' </summary>
    Public sTipoDoc As String
    Public sNumDoc As String
    Public bAlquiler As Boolean
    Public bGastosGenerales As Boolean
    Public nBaseImpoReal, nArtiConDto, nArtiSinDto As Single

    Private Sub frmCalculoDtoBaseImp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
    End Sub

    Private Sub cmdBaseImpDto_Click(sender As Object, e As EventArgs) Handles cmdBaseImpDto.Click
        Dim sSQL As String
        Dim oTblCabFra As DataTable
        Dim oRowCabFra As DataRow
        Dim nPorcentaje As Single
        Select Case sTipoDoc
            Case "Presupuesto Cliente"
                'SE VA A APLICAR EN BASE A LA BASE IMPONIBLE Y LOS ARTICULOS QUE NO TIENEN MARCADA LA OPCION "NO ADMITE DESCUENTO"
                nPorcentaje = objFunciones.Redondear((((nBaseImpoReal - txtNuevaBI.EditValue) / (nBaseImpoReal - nArtiSinDto)) * 100), 2)
                ' Only lines whose article has bolSinDto = 0 are picked; quotes in the number are
                ' doubled for the SQL literal.
                sSQL = "SELECT ConPreClientes.nIdConPreCliente FROM ConPreClientes INNER JOIN Articulos ON ConPreClientes.strReferencia = Articulos.strReferencia WHERE        ConPreClientes.strNumPresupuesto = '" & Replace(sNumDoc, "'", "''") & "' AND Articulos.bolSinDto = 0"
                oTblCabFra = objFunciones.LlenarDataTable(sSQL)
                If oTblCabFra.Rows.Count > 0 Then
                    oRowCabFra = oTblCabFra.Rows(0)
                    For Each oRowCabFra In oTblCabFra.Rows
                        ' Every picked line gets the same percentage, replacing any earlier
                        ' discount it had.
                        sSQL = "UPDATE ConPreClientes SET numDto =" & objFunciones.PuntosXComas(nPorcentaje, False) & "  WHERE nIdConPreCliente =" & oRowCabFra.Item("nIdConPreCliente")
                        objFunciones.ExecuteSql(sSQL)
                    Next
                End If
                'ACTUALIZANDO LOS TOTALES EN DOCUMENTOS
                sSQL = "SELECT strReferencia, strDescripcion, numCdAlmacen, numImporte, numCantidad, numPrecio, numDto, numCoeficiente, numDiasAlq, numPrecioCoste, numPorBene FROM ConPreClientes WHERE strNumPresupuesto='" & Replace(sNumDoc, "'", "''") & "'"
                ' Runs after the updates so totals reflect the new discounts.
                RecalcularPrecios(sSQL, "strNumPresupuesto", "nIdConPreCliente", sNumDoc, "ConPreClientes", bAlquiler, "numPrecio", bGastosGenerales)
        End Select
        Me.Close()
    End Sub
End Class
