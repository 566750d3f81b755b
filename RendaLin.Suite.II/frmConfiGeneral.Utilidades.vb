' Bulk maintenance actions run from buttons on the general configuration form, working directly on
' the database through objFunciones and reporting through objMsgBoxVoz. The availability rebuild
' empties ControlDisponibles and then refills it through objDisponibilidad.CrearDisponibilidad in
' three passes: delivery note lines, then rental order lines, then rental quote lines. Other
' handlers mark CRM events by whether an order is linked to them, strip separator characters from
' tax ID columns, store a chosen JSON file as binary in the ConfiguracionGeneral row with Id 1,
' and rebuild the EAN grouping detail table from Articulos_Ean. Long loops write their progress
' into the clicked button's text and call Application.DoEvents so the form repaints between rows.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones.Funciones.Utilidades
Imports System.Data.SqlClient
Imports DevExpress.Utils

Partial Public Class frmConfiGeneral
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Eventos Menú Configuración "

    ''' <summary>
    ''' Rebuilds availability from scratch. The table is emptied first, so each CrearDisponibilidad
    ''' call with "MODIFICAR" starts from an empty state. The three passes run in a fixed order:
    ''' delivery notes, then orders, then quotes.
    ''' </summary>
    Private Sub cmdInicializarDispo_Click(sender As Object, e As EventArgs) Handles cmdInicializarDispo.Click
        Dim strSql As String
        Dim row As DataRow

        ' Only an explicit No answer cancels. Any other result goes on to the deletion below.
        Dim bolConfirm As MsgBoxResult = objMsgBoxVoz.Show("¿Desea Inicializar el Control de Disponibilidad?", False, True, False, "", "")
        If bolConfirm = MsgBoxResult.No Then
            Exit Sub
        End If
        objMsgBoxVoz.Show("No Toque el sistema hasta que salga un mensaje de información", False, False, False, "", "")
        ' The deletion runs before any source row is read. If the process stops partway,
        ' ControlDisponibles holds only the entries created up to that point.
        objFunciones.ExecuteSql("DELETE FROM ControlDisponibles")
        ' bolConfirm is reused from here on as a row counter. MsgBoxResult is an integer enum, so
        ' += 1 works on it, and it is concatenated into the progress text.
        bolConfirm = 0

        ' Only EAN load lines with outgoing units (numSalidas > 0) are taken. The same order,
        ' reference and warehouse can appear on several load lines, and each such row repeats the
        ' delivery note lookup below.
        strSql = "SELECT strNumPedido, numCdAlmacen, strReferencia, numID FROM OrdenesCargaEAN WHERE numSalidas > 0 ORDER BY strNumPedido, numID"
        Dim objTable As DataTable = objFunciones.LlenarDataTable(strSql)
        If objTable.Rows.Count > 0 Then
            row = CType(objTable.Rows(0), DataRow)
            For Each row In objTable.Rows
                ' Delivery note lines are matched on order number, reference and warehouse. Text
                ' values have single quotes doubled. numCdAlmacen is concatenated without quotes,
                ' so it must hold a number.
                strSql = "Select strNumAlbaran, strReferencia, nIdConAlbCliente, numCdAlmacen, fecFechaInicio, fecFechaFin, numCantidad FROM ConAlbClientes " _
                      & "WHERE        sNumPedido = '" & row("strNumPedido").ToString().Replace("'", "''") & "' AND strReferencia = '" & row("strReferencia").ToString().Replace("'", "''") & "' AND numCdAlmacen=" & row("numCdAlmacen")
                Dim objLineaPedido As DataTable = objFunciones.LlenarDataTable(strSql)
                If objLineaPedido.Rows.Count > 0 Then
                    Dim row2 As DataRow = objLineaPedido.Rows(0)
                    For Each row2 In objLineaPedido.Rows
                        ' References of four characters or fewer are skipped. For example, "AB12"
                        ' is ignored and "AB123" is processed. The same length test is used in the
                        ' order and quote passes.
                        If Len(row2("strReferencia")) > 4 Then
                            ' The arguments are the document type label, the document number, the
                            ' reference, the line id, the warehouse, the start and end dates, the
                            ' quantity and the "MODIFICAR" mode, in that order. The order and
                            ' quote passes pass their own columns in the same positions.
                            Call objDisponibilidad.CrearDisponibilidad("Albarán", row2("strNumAlbaran"), row2("strReferencia"), row2("nIdConAlbCliente"), row2("numCdAlmacen"), row2("fecFechaInicio"), row2("fecFechaFin"), row2("numCantidad"), "MODIFICAR", Nothing)
                        End If
                    Next
                End If
                ' The counter advances once per load line, not once per delivery note line. With
                ' 120 load lines, the button ends at "Analizando Albaranes 120 de 120".
                bolConfirm += 1
                Me.cmdInicializarDispo.Text = "Analizando Albaranes " & bolConfirm & " de " & objTable.Rows.Count
                ' DoEvents lets the button text repaint during the loop. The rows in objTable are
                ' already loaded, so the loop is not affected by what happens on the form.
                Application.DoEvents()
            Next
        End If

        ' This pass takes rental order lines (bolAlquiler = 1) that start today or later, have
        ' nothing served, and do not have the reference '.'. Today's date is sent as a dd/MM/yyyy
        ' text literal, which SQL Server converts according to the session's date format.
        strSql = "SELECT ConPedClientes.strNumPedido, ConPedClientes.nIdConPedCliente, ConPedClientes.strReferencia, ConPedClientes.strDescripcion, ConPedClientes.numCdAlmacen, ConPedClientes.numCantidad, ConPedClientes.numServidas, " _
              & "ConPedClientes.fecFechaInicio, ConPedClientes.fecFechaFin, PedClientes.bolAlquiler FROM ConPedClientes INNER JOIN PedClientes ON ConPedClientes.strNumPedido = PedClientes.strNumPedido " _
              & "WHERE ConPedClientes.fecFechaInicio >= '" & Format(Now, "dd/MM/yyyy") & "' AND ConPedClientes.numServidas = 0 AND PedClientes.bolAlquiler = 1 AND ConPedClientes.strReferencia <> '.' ORDER BY ConPedClientes.nIdConPedCliente"
        ' The counter is reset so the order pass counts from 1.
        bolConfirm = 0
        objTable = objFunciones.LlenarDataTable(strSql)
        If objTable.Rows.Count > 0 Then
            row = CType(objTable.Rows(0), DataRow)
            For Each row In objTable.Rows
                If Len(row("strReferencia")) > 4 Then
                    ' Order lines use the line's own nIdConPedCliente as the line id, with
                    ' "Pedido" as the type label.
                    Call objDisponibilidad.CrearDisponibilidad("Pedido", row("strNumPedido"), row("strReferencia"), row("nIdConPedCliente"), row("numCdAlmacen"), row("fecFechaInicio"), row("fecFechaFin"), row("numCantidad"), "MODIFICAR", Nothing)
                End If
                bolConfirm += 1
                Me.cmdInicializarDispo.Text = "Analizando Pedidos " & bolConfirm & " de " & objTable.Rows.Count
                Application.DoEvents()
            Next
        End If
        ' The counter is reset before the quote pass.
        bolConfirm = 0

        ' This query mirrors the order query using the quote tables. It also uses the same date
        ' literal and the same rental, unserved and reference filters.
        strSql = "SELECT ConPreClientes.strNumPresupuesto, ConPreClientes.nIdConPreCliente, ConPreClientes.strReferencia, ConPreClientes.strDescripcion, ConPreClientes.numCdAlmacen, ConPreClientes.numCantidad, ConPreClientes.numServidas, ConPreClientes.fecFechaInicio, ConPreClientes.fecFechaFin, PreClientes.bolAlquiler" & vbCrLf _
              & "            FROM ConPreClientes INNER JOIN PreClientes ON ConPreClientes.strNumPresupuesto = PreClientes.strNumPresupuesto WHERE ConPreClientes.fecFechaInicio >= '" & Format(Now, "dd/MM/yyyy") & "' AND ConPreClientes.numServidas = 0 AND PreClientes.bolAlquiler = 1 AND ConPreClientes.strReferencia <> '.' ORDER BY ConPreClientes.nIdConPreCliente"
        objTable = objFunciones.LlenarDataTable(strSql)
        If objTable.Rows.Count > 0 Then
            row = CType(objTable.Rows(0), DataRow)
            For Each row In objTable.Rows
                If Len(row("strReferencia")) > 4 Then
                    Call objDisponibilidad.CrearDisponibilidad("Presupuesto", row("strNumPresupuesto"), row("strReferencia"), row("nIdConPreCliente"), row("numCdAlmacen"), row("fecFechaInicio"), row("fecFechaFin"), row("numCantidad"), "MODIFICAR", Nothing)
                End If
                bolConfirm += 1
                Me.cmdInicializarDispo.Text = "Analizando Presupuestos " & bolConfirm & " de " & objTable.Rows.Count
                Application.DoEvents()
            Next
        End If
        ' The message is shown whether or not any pass found rows.
        Call objMsgBoxVoz.Show("Proceso Finalizado", False, False, False, "", "")
    End Sub

    ''' <summary>
    ''' Sets strTienePedido to 'SI' or 'NO' on every CRM event. The choice depends on what Vinculo
    ''' returns when it looks up PedClientes by numIdEvento. No confirmation is asked.
    ''' </summary>
    Private Sub cmdMarcarPediCRM_Click(sender As Object, e As EventArgs) Handles cmdMarcarPediCRM.Click
        Dim lContar As Integer
        Dim numPedido As Long

        Dim objTable As DataTable
        Dim row As DataRow


        Dim strSql As String = "SELECT numId FROM CRM_Eventos "
        objTable = objFunciones.LlenarDataTable(strSql)
        If objTable.Rows.Count > 0 Then
            row = CType(objTable.Rows(0), DataRow)
            For Each row In objTable.Rows
                ' A result of 0 is treated as no linked order. Any other value counts as a linked
                ' order. The result is stored in a Long.
                numPedido = objFunciones.Vinculo("PedClientes", "numIdEvento", "numIdEvento", row("numId"), Nothing, Nothing, "")
                If numPedido = 0 Then
                    ' numId is concatenated unquoted, so it must hold a number. The 'SI' branch
                    ' below builds the same statement.
                    strSql = "UPDATE CRM_Eventos SET strTienePedido='NO' WHERE numId=" & row("numId")
                Else
                    strSql = "UPDATE CRM_Eventos SET strTienePedido='SI' WHERE numId=" & row("numId")
                End If
                lContar += 1
                objFunciones.ExecuteSql(strSql)
                Application.DoEvents()
                ' The button text shows progress. For example, the 3rd of 40 events reads "Evento:
                ' 3 de 40".
                Me.cmdMarcarPediCRM.Text = "Evento: " & lContar & " de " & objTable.Rows.Count
            Next
            ' The success message is shown only when CRM_Eventos has rows. With no events, the
            ' click ends silently.
            Call objMsgBoxVoz.Show("Proceso Realizado con éxito, Reinicie el C.R.M.", False, False, False, "", "")
        End If
    End Sub

    ''' <summary>
    ''' Opens the database utility form modally. The configuration form is blocked until it closes.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim frm As New Funciones.frmUtilBD
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Makes SimpleButton1 visible. This handler has no Handles clause, so it runs only if it is
    ''' attached with AddHandler.
    ''' </summary>
    Private Sub PictureEdit4_DoubleClick(sender As Object, e As EventArgs)
        Me.SimpleButton1.Visible = True
    End Sub

    ''' <summary>
    ''' Removes the characters . - _ / \ and space from tax ID columns. It covers client, shipping
    ''' address, supplier and pickup address tables, and client and supplier quote, order, delivery
    ''' note and invoice headers. For example, "B-12.345 678" becomes "B12345678". Each UPDATE has
    ''' no WHERE clause and covers the whole table. Running it again changes nothing already
    ''' stripped.
    ''' </summary>
    Private Sub btnIgualarCif_Click(sender As Object, e As EventArgs) Handles btnIgualarCif.Click

        ' Each table gets six statements, one per character. The same six characters are used for
        ' every table.
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '.', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '-', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '_', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '/', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, '\', '')")
        objFunciones.ExecuteSql("UPDATE Clientes SET strNif = REPLACE(strNif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '.', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '-', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '_', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '/', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, '\', '')")
        objFunciones.ExecuteSql("UPDATE DomEnvioClien SET strNif = REPLACE(strNif, ' ', '')")


        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '.', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '-', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '_', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '/', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, '\', '')")
        objFunciones.ExecuteSql("UPDATE Proveedores SET strNif = REPLACE(strNif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '.', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '-', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '_', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '/', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, '\', '')")
        objFunciones.ExecuteSql("UPDATE DomRecoProv SET strNif = REPLACE(strNif, ' ', '')")

        ' Document header tables keep the tax ID in strNifCif rather than strNif.
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PreClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PedClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE AlbClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE FacClientes SET strNifCif = REPLACE(strNifCif, ' ', '')")


        ' Supplier document headers, handled in the same way as the client documents above.
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PreProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE PedProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE AlbProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")

        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '.', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '-', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '_', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '/', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, '\', '')")
        objFunciones.ExecuteSql("UPDATE FacProveedores SET strNifCif = REPLACE(strNifCif, ' ', '')")

        ' Shown once every statement has been sent. ExecuteSql results are not checked here.
        objMsgBoxVoz.Show("Proceso realizado con éxito", False, False, False, "", "")
    End Sub

    ''' <summary>
    ''' Loads a JSON file chosen by the user into the memFicheroDrive column of the
    ''' ConfiguracionGeneral row with Id 1. If the dialog is cancelled, nothing is written.
    ''' </summary>
    Private Sub btnFichDrive_Click(sender As Object, e As EventArgs) Handles btnFichDrive.Click

        Dim sqlDat As SqlParameter
        Using dialogOpen As New OpenFileDialog
            ' In the filter, the text before the pipe is the label shown in the dialog and
            ' "*.json" after it is the pattern applied.
            Dim docs As String = "*.json: JSON GOOGLE |*.json"
            dialogOpen.DefaultExt = ".json"
            dialogOpen.Filter = docs

            If dialogOpen.ShowDialog() = DialogResult.OK Then

                ' This SqlParameter only holds the file's bytes. The command below gets its own
                ' @strFichero parameter, typed Binary, set from sqlDat.Value.
                sqlDat = New SqlParameter("@strFichero", SqlDbType.Image)
                sqlDat.Value = objFunciones.ArchivoABytes(dialogOpen.FileName)
                ' The command runs on the shared Conexion. SqlCommand.ExecuteNonQuery requires
                ' that connection to already be open.
                Using cmdImageInsert As SqlCommand = New SqlCommand("UPDATE ConfiguracionGeneral SET memFicheroDrive = @strFichero WHERE Id = @nID", Conexion)
                    With cmdImageInsert
                        .CommandType = CommandType.Text
                        .Parameters.Add("@strFichero", System.Data.SqlDbType.Binary).Value = sqlDat.Value
                        ' The row is fixed at Id 1. The affected-row count is not read, so the
                        ' success message appears even if no row has that Id.
                        .Parameters.Add("@nID", SqlDbType.Int).Value = 1
                        .ExecuteNonQuery()
                        objMsgBoxVoz.Show("Importación Realizada con éxito", False, False, False, "", "")
                    End With
                End Using

            End If

        End Using

    End Sub

    ''' <summary>
    ''' Same flow as btnFichDrive_Click, but the file goes into memFicheroJason of the Id 1 row.
    ''' </summary>
    Private Sub btnFichJson_Click(sender As Object, e As EventArgs) Handles btnFichJson.Click

        Dim sqlDat As SqlParameter
        Using dialogOpen As New OpenFileDialog
            Dim docs As String = "*.json: JSON GOOGLE |*.json"
            dialogOpen.DefaultExt = ".json"
            dialogOpen.Filter = docs

            If dialogOpen.ShowDialog() = DialogResult.OK Then

                sqlDat = New SqlParameter("@strFichero", SqlDbType.Image)
                sqlDat.Value = objFunciones.ArchivoABytes(dialogOpen.FileName)
                ' Only the target column differs from the Drive upload. The parameters and the
                ' fixed Id 1 are the same.
                Using cmdImageInsert As SqlClient.SqlCommand = New SqlCommand("UPDATE ConfiguracionGeneral SET memFicheroJason = @strFichero WHERE Id = @nID", Conexion)
                    With cmdImageInsert
                        .CommandType = CommandType.Text
                        .Parameters.Add("@strFichero", System.Data.SqlDbType.Binary).Value = sqlDat.Value
                        .Parameters.Add("@nID", SqlDbType.Int).Value = 1
                        .ExecuteNonQuery()
                        objMsgBoxVoz.Show("Importación Realizada con éxito", False, False, False, "", "")
                    End With
                End Using

            End If

        End Using

    End Sub

    ''' <summary>
    ''' Rebuilds ArticulosAgrupacionEanDetail from Articulos_Ean after a confirmation. Every row
    ''' that has a grouping barcode becomes one inserted row, with a new id from Contador.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        Dim confir As MsgBoxResult = objMsgBoxVoz.Show("¿Si continua se eliminarán todas las agrupaciones?", False, True, False, "", "")
        If confir = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim strSql As String
        ' All existing grouping rows are deleted before any are read back. Only a No answer avoids
        ' the deletion.
        objFunciones.ExecuteSql("DELETE FROM ArticulosAgrupacionEanDetail")
        Dim strCampos, strValores As String

        ' The <> '' test excludes empty codes, and also NULL codes, because a comparison with NULL
        ' is not true. Sorting by grouping code and then EAN fixes the order in which new ids are
        ' handed out.
        strSql = "SELECT strDescripcion, strReferencia, strNumSerie, strCodFamilia, strNumSerieFabrica, strEan, strObservaciones, bolConfirCantLaser, strCodBarrasAgrupacion, nCantiAgrupacion FROM     Articulos_Ean WHERE strCodBarrasAgrupacion <> '' ORDER BY strCodBarrasAgrupacion, strEan"
        Dim objTable As DataTable = objFunciones.LlenarDataTable(strSql)
        If objTable.Rows.Count > 0 Then
            Dim row As DataRow = objTable.Rows(0)
            Dim id As Long
            For Each row In objTable.Rows
                ' strCampos and strValores are built in lockstep. Any column added to one must
                ' have its value added to the other at the same position, or the INSERT column
                ' count will not match.
                strCampos = "numID"
                ' Each row gets a fresh id from Contador for this table, with "A" as the second
                ' argument.
                id = objFunciones.Contador("ArticulosAgrupacionEanDetail", "A")
                ' The Long id becomes the first value through implicit string conversion.
                strValores = id
                strCampos = strCampos & ",strDescripcion"
                strValores = strValores & ",'" & row("strDescripcion").ToString().Replace("'", "''") & "'"
                strCampos = strCampos & ",strReferencia"
                strValores = strValores & ",'" & row("strReferencia").ToString().Replace("'", "''") & "'"
                strCampos = strCampos & ",strNumSerie"
                strValores = strValores & ",'" & row("strNumSerie").ToString().Replace("'", "''") & "'"
                strCampos = strCampos & ",strNumSerieFabrica"
                strValores = strValores & ",'" & row("strNumSerieFabrica").ToString().Replace("'", "''") & "'"
                strCampos = strCampos & ",strEan"
                strValores = strValores & ",'" & row("strEan").ToString().Replace("'", "''") & "'"
                strCampos = strCampos & ",strObservaciones"
                strValores = strValores & ",'" & row("strObservaciones").ToString().Replace("'", "''") & "'"
                ' Both bolConfirCantLaser and nCantiAgrupacion are written only when the flag is
                ' True. For example, True with quantity 12 appends ",1,12". Otherwise both columns
                ' are left out of the INSERT and take the table's defaults.
                If row("bolConfirCantLaser") = True Then
                    strCampos = strCampos & ",bolConfirCantLaser"
                    strValores = strValores & ",1"
                    strCampos = strCampos & ",nCantiAgrupacion"
                    ' nCantiAgrupacion is concatenated unquoted, so it must hold a number.
                    strValores = strValores & "," & row("nCantiAgrupacion")
                End If
                strCampos = strCampos & ",strCodBarrasAgrupacion"
                strValores = strValores & ",'" & row("strCodBarrasAgrupacion").ToString().Replace("'", "''") & "'"


                ' The statement has the form INSERT INTO ArticulosAgrupacionEanDetail
                ' (numID,strDescripcion,...,strCodBarrasAgrupacion) VALUES (id,'...',...,'code').
                ' It runs once per source row.
                strSql = "INSERT INTO ArticulosAgrupacionEanDetail (" & strCampos & ") VALUES (" & strValores & ")"
                objFunciones.ExecuteSql(strSql)
            Next
        End If

        ' Completion uses a plain MsgBox instead of objMsgBoxVoz. It is shown even when no rows
        ' were inserted.
        MsgBox("Fin")
    End Sub

#End Region

End Class
