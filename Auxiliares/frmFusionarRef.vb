' Merges one article reference into another once the user confirms. For each warehouse, the source
' stock is added to the target and the source rows are removed. The listed document-line, barcode
' and alias tables are then repointed to the target, the source article row is deleted and a
' change incident is logged against the target. Each statement runs on its own through
' clsAuxiliares.Ejecutar.
Imports System.Data.SqlClient
Imports Funciones

' Fusiona una referencia en otra: sus líneas de documentos, alias, códigos de barras y stock pasan
' a la referencia destino y la referencia origen se elimina.
Public Class frmFusionarRef

    Private Sub frmFusionarRef_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        objSlueGrid.CargarReferenciasCustom(slueViewRefOrigen, slueRefOrigen)
        objSlueGrid.CargarReferenciasCustom(slueViewRefDestino, slueRefDestino)
    End Sub

    Private Sub cmdFusionar_Click(sender As Object, e As EventArgs) Handles cmdFusionar.Click
        Dim sOrigen As String = slueRefOrigen.Text, sDestino As String = slueRefDestino.Text
        If sOrigen = "" Or sDestino = "" Or sOrigen = sDestino Then
            objMsgBoxVoz.Show("Seleccione dos Referencias distintas", False, False, False, "", "")
            Exit Sub
        End If
        If objMsgBoxVoz.Show("¿Desea fusionar la Referencia " & sOrigen & " en la Referencia " & sDestino & "?" & vbCrLf & "La Referencia " & sOrigen & " se eliminará.", False, True, False, "", "") <> MsgBoxResult.Yes Then Exit Sub

        ' The lambdas build a new SqlParameter on each call, because one SqlParameter instance can
        ' belong to only one command's parameter collection.
        Dim pOrigen = Function() New SqlParameter("@sOrigen", sOrigen)
        Dim pDestino = Function() New SqlParameter("@sDestino", sDestino)
        For Each dr As DataRow In objFunciones.LlenarDataTable("SELECT numCdAlmacen FROM Almacenes").Rows
            ' Each warehouse has its own stock table, so warehouse code 3 gives the table
            ' Almacen3.
            Dim sAlmacen As String = "Almacen" & CInt(dr("numCdAlmacen"))
            ' This must run before the DELETE below, because it sums the source's rows while they
            ' still exist; ISNULL counts missing stock as 0.
            clsAuxiliares.Ejecutar("UPDATE " & sAlmacen & " SET numStock=ISNULL(numStock,0)+ISNULL((SELECT SUM(numStock) FROM " & sAlmacen & " WHERE idArticulo=@sOrigen),0) WHERE idArticulo=@sDestino", pOrigen(), pDestino())
            clsAuxiliares.Ejecutar("DELETE FROM " & sAlmacen & " WHERE idArticulo=@sOrigen", pOrigen())
        Next
        For Each sTabla As String In {"ConPreProveedores", "ConPedProveedores", "ConAlbProveedores", "ConFacProveedores", "ConPreClientes", "ConPedClientes", "ConAlbClientes", "ConFacClientes", "Articulos_Ean"}
            clsAuxiliares.Ejecutar("UPDATE " & sTabla & " SET strReferencia=@sDestino WHERE strReferencia=@sOrigen", pOrigen(), pDestino())
        Next
        clsAuxiliares.Ejecutar("UPDATE AliasRef SET sReferencia=@sDestino WHERE sReferencia=@sOrigen", pOrigen(), pDestino())
        ' The article row is deleted last, after every table that names it has been repointed to
        ' the target.
        clsAuxiliares.Ejecutar("DELETE FROM Articulos WHERE strReferencia=@sOrigen", pOrigen())
        objControlCambios.IncidenciaDirecta(objFunciones.Usuario, UCase("Articulo"), sDestino, "Se Fusionó la Referencia " & sOrigen & " en " & sDestino)

        objMsgBoxVoz.Show("Referencias fusionadas", False, False, False, "", "")
        objSlueGrid.CargarReferenciasCustom(slueViewRefOrigen, slueRefOrigen)
        slueRefOrigen.EditValue = Nothing
    End Sub
End Class
