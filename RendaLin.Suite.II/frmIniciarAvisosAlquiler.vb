' Rebuilds the rental notice tables for a date range the user picks. Once the two date editors
' pass validation, the click handler empties ControlAlquiler and AvisosAlquiler. It then runs a
' fixed series of passes: confirmed quotes, customer orders due out, customer returns, supplier
' orders, supplier delivery notes, supplier orders by delivery date, and NotasAlquier rows. Each
' pass queries document numbers in the range and hands each one to a matching objAvisosAlquiler
' method. The passes share one progress bar and one date-column variable, and the form closes
' after the last pass.
Imports DevExpress.XtraEditors

Public Class frmIniciarAvisosAlquiler

    Private Sub frmIniciarAvisosAlquiler_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Form setup is delegated to the shared objFunciones.InicializaForm helper, passing an
        ' empty string as its second argument.
        objFunciones.InicializaForm(Me, "")
    End Sub

    Private Sub btnActuFechas_Click(sender As Object, e As EventArgs) Handles btnActuFechas.Click

        Dim cCampFecha As String = ""
        Dim strSql As String
        Dim dtDatos As DataTable
        Dim drDatos As DataRow
        ' A start date is required; without one the handler opens the picker and stops before any
        ' table is touched.
        If Not IsDate(dtFechaInicio.EditValue) Then
            objMsgBoxVoz.Show("Introduzca la Fecha de Inicio del Evento", False, False, False, "", "")
            dtFechaInicio.ShowPopup()
            Exit Sub
        End If
        ' A missing end date takes the start date, so entering only 05/03/2024 gives a one-day
        ' range from 05/03/2024 to 05/03/2024.
        If Not IsDate(dtFechaFin.EditValue) Then
            If IsDate(dtFechaInicio.EditValue) Then
                dtFechaFin.EditValue = dtFechaInicio.EditValue
            Else
                objMsgBoxVoz.Show("Introduzca la Fecha Final del Evento", False, False, False, "", "")
                dtFechaFin.ShowPopup()
                Exit Sub
            End If
        End If

        ' Formatting to dd/MM/yyyy and converting back to Date drops any time part, so the check
        ' below compares calendar days only.
        Dim dtInicio As Date = Format(dtFechaInicio.EditValue, "dd/MM/yyyy")
        Dim dtFinal As Date = Format(dtFechaFin.EditValue, "dd/MM/yyyy")

        ' A reversed range is rejected here, before the DELETE statements run, so existing notices
        ' survive bad input.
        If dtInicio > dtFinal Then
            objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor", False, False, False, "", "")
            dtFechaInicio.ShowPopup()
            Exit Sub
        End If

        ' Both tables are wiped before rebuilding, so notices outside the new range are lost;
        ' everything below recreates them only for the chosen dates.
        objFunciones.ExecuteSql("DELETE FROM ControlAlquiler")
        objFunciones.ExecuteSql("DELETE FROM AvisosAlquiler")
        ' The panel is disabled because the Application.DoEvents calls below let UI events run
        ' mid-loop. It is never re-enabled, because the form closes at the end.
        PanelControl1.Enabled = False

        ' One step per document. Maximum and position are reset before each pass, so the bar
        ' restarts for every document type.
        pbcDocus.Properties.Minimum = 0
        pbcDocus.Properties.Step = 1
        pbcDocus.Properties.PercentView = True

        ' Outbound date column: fecFechaMontaje when UtilFechaMyD is set, fecFechaSolicitud
        ' otherwise. UsarFechaRecyDev is checked last, so with both flags set the column is
        ' fecFechaRecogida.
        If objConfiguracion.struConfiUsuarios.UtilFechaMyD Then
            cCampFecha = "fecFechaMontaje"
        End If
        If Not objConfiguracion.struConfiUsuarios.UtilFechaMyD Then
            cCampFecha = "fecFechaSolicitud"
        End If

        If objConfiguracion.struConfiUsuarios.UsarFechaRecyDev Then
            cCampFecha = "fecFechaRecogida"
        End If

        pbcDocus.Properties.ShowTitle = True
        Application.DoEvents()

        ' The column name and the EditValue string form are concatenated straight into the SQL, so
        ' the database must parse that date text. Both bounds are inclusive, and only rental
        ' quotes with strEstado 'Confirmado' qualify.
        strSql = "SELECT DISTINCT strNumPresupuesto FROM PreClientes WHERE " & cCampFecha & ">='" & dtFechaInicio.EditValue & "' AND " & cCampFecha & "<='" & dtFechaFin.EditValue & "' AND bolAlquiler = 1 AND strEstado='Confirmado' ORDER BY strNumPresupuesto"
        dtDatos = objFunciones.LlenarDataTable(strSql)
        If dtDatos.Rows.Count > 0 Then
            lblInfo.Text = "Analizando Presupuestos Confirmados..."
            Application.DoEvents()
            pbcDocus.Properties.Maximum = dtDatos.Rows.Count
            pbcDocus.Position = 0
            drDatos = dtDatos.Rows(0)
            For Each drDatos In dtDatos.Rows
                ' Each quote number goes to PresupuestosConfirmados one at a time, with False as
                ' the second argument, and the bar advances one step per quote.
                objAvisosAlquiler.PresupuestosConfirmados(drDatos("strNumPresupuesto"), False)
                pbcDocus.PerformStep()
                pbcDocus.Update()
            Next
        End If

        ' With UtilEan, customer orders qualify through OrdenesCargaEAN when numSalidas is 0,
        ' meaning nothing has shipped. Otherwise they qualify when any order line has numServidas
        ' different from numCantidad.
        If objConfiguracion.struConfiGeneral.UtilEan Then
            strSql = "SELECT DISTINCT PedClientes.strNumPedido FROM PedClientes RIGHT OUTER JOIN OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE PedClientes." & cCampFecha & ">='" & dtFechaInicio.EditValue & "' AND PedClientes." & cCampFecha & "<='" & dtFechaFin.EditValue & "' AND OrdenesCargaEAN.numSalidas = 0 AND PedClientes.bolAlquiler = 1 ORDER BY PedClientes.strNumPedido"
        Else
            strSql = "SELECT DISTINCT PedClientes.strNumPedido FROM PedClientes INNER JOIN ConPedClientes ON PedClientes.strNumPedido = ConPedClientes.strNumPedido WHERE PedClientes." & cCampFecha & ">='" & dtFechaInicio.EditValue & "' AND PedClientes." & cCampFecha & "<='" & dtFechaFin.EditValue & "' AND PedClientes.bolAlquiler = 1 AND ConPedClientes.numCantidad<>ConPedClientes.numServidas  ORDER BY PedClientes.strNumPedido"
        End If

        dtDatos = objFunciones.LlenarDataTable(strSql)
        If dtDatos.Rows.Count > 0 Then
            lblInfo.Text = "Analizando Pedidos..."
            Application.DoEvents()
            pbcDocus.Properties.Maximum = dtDatos.Rows.Count
            pbcDocus.Position = 0
            drDatos = dtDatos.Rows(0)
            For Each drDatos In dtDatos.Rows
                objAvisosAlquiler.PedidosClientes(drDatos("strNumPedido"), False)
                pbcDocus.PerformStep()
                pbcDocus.Update()
            Next
        End If

        ' For the return-side pass the column switches to fecFechaDesMontaje or fecFechaEntrega.
        ' UsarFechaRecyDev again overrides both choices, here with fecFechaDevolucion.
        If objConfiguracion.struConfiUsuarios.UtilFechaMyD Then
            cCampFecha = "fecFechaDesMontaje"
        End If
        If Not objConfiguracion.struConfiUsuarios.UtilFechaMyD Then
            cCampFecha = "fecFechaEntrega"
        End If

        If objConfiguracion.struConfiUsuarios.UsarFechaRecyDev Then
            cCampFecha = "fecFechaDevolucion"
        End If

        ' The EAN branch picks orders that have shipped (numSalidas <> 0) but have nothing
        ' returned yet (numDevueltas = 0).
        If objConfiguracion.struConfiGeneral.UtilEan Then
            strSql = "SELECT DISTINCT PedClientes.strNumPedido FROM PedClientes RIGHT OUTER JOIN OrdenesCargaEAN ON PedClientes.strNumPedido = OrdenesCargaEAN.strNumPedido WHERE PedClientes." & cCampFecha & ">='" & dtFechaInicio.EditValue & "' AND PedClientes." & cCampFecha & "<='" & dtFechaFin.EditValue & "' AND OrdenesCargaEAN.numDevueltas = 0 AND OrdenesCargaEAN.numSalidas <> 0 AND PedClientes.bolAlquiler = 1  ORDER BY PedClientes.strNumPedido"
            dtDatos = objFunciones.LlenarDataTable(strSql)
            If dtDatos.Rows.Count > 0 Then
                lblInfo.Text = "Analizando Pedidos..."
                Application.DoEvents()
                pbcDocus.Properties.Maximum = dtDatos.Rows.Count
                pbcDocus.Position = 0
                drDatos = dtDatos.Rows(0)
                For Each drDatos In dtDatos.Rows
                    ' Vinculo looks up a strNumAlbaran in ConAlbClientes by sNumPedido, skipping
                    ' lines whose strReferencia is '.'. That delivery note number is passed with
                    ' the order number to DevolucionOrdenesCarga.
                    Dim cNumAlbVenta = objFunciones.Vinculo("ConAlbClientes", "strNumAlbaran", "sNumPedido", drDatos("strNumPedido"), Funciones.NumTipoDato.Cadena, Funciones.NumTipoDato.Cadena, " AND strReferencia<>'.'")
                    objAvisosAlquiler.DevolucionOrdenesCarga(drDatos("strNumPedido"), cNumAlbVenta, False)
                    pbcDocus.PerformStep()
                    pbcDocus.Update()
                    Application.DoEvents()
                Next
            End If
        Else
            ' Without EAN, a delivery note qualifies if any line is not fully returned. For
            ' example, a line with numCantidad 10 and numDevAlq 4 includes its note.
            strSql = "SELECT DISTINCT AlbClientes.strNumAlbaran FROM AlbClientes INNER JOIN ConAlbClientes ON AlbClientes.strNumAlbaran = ConAlbClientes.strNumAlbaran WHERE AlbClientes." & cCampFecha & ">='" & dtFechaInicio.EditValue & "' AND AlbClientes." & cCampFecha & "<='" & dtFechaFin.EditValue & "' AND ConAlbClientes.numDevAlq < ConAlbClientes.numCantidad And AlbClientes.bolAlquiler = 1  ORDER BY AlbClientes.strNumAlbaran"
            dtDatos = objFunciones.LlenarDataTable(strSql)
            If dtDatos.Rows.Count > 0 Then
                lblInfo.Text = "Analizando Albaranes..."
                Application.DoEvents()
                pbcDocus.Properties.Maximum = dtDatos.Rows.Count
                pbcDocus.Position = 0
                drDatos = dtDatos.Rows(0)
                For Each drDatos In dtDatos.Rows
                    objAvisosAlquiler.DevolAlbaranVenta(drDatos("strNumAlbaran"), False)
                    pbcDocus.PerformStep()
                    pbcDocus.Update()
                Next
            End If
        End If

        ' The supplier passes ignore the user date settings. Orders are filtered on
        ' fecFechaSolicitud and included when any line has numServidas different from numCantidad.
        strSql = "SELECT DISTINCT PedProveedores.strNumPedido FROM PedProveedores INNER JOIN ConPedProveedores ON PedProveedores.strNumPedido = ConPedProveedores.strNumPedido WHERE PedProveedores.bolAlquiler = 1 AND PedProveedores.fecFechaSolicitud>='" & dtFechaInicio.EditValue & "' AND PedProveedores.fecFechaSolicitud<='" & dtFechaFin.EditValue & "' AND ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
        dtDatos = objFunciones.LlenarDataTable(strSql)
        If dtDatos.Rows.Count > 0 Then
            lblInfo.Text = "Analizando Pedidos de Proveedores..."
            Application.DoEvents()
            pbcDocus.Properties.Maximum = dtDatos.Rows.Count
            pbcDocus.Position = 0
            drDatos = dtDatos.Rows(0)
            For Each drDatos In dtDatos.Rows
                objAvisosAlquiler.SalidasPendientesProve(drDatos("strNumPedido"), False)
                pbcDocus.PerformStep()
                pbcDocus.Update()
            Next
        End If

        ' Supplier delivery notes are filtered on fecFechaEntrega and included when any line still
        ' has numDevAlq below numCantidad.
        strSql = "SELECT DISTINCT AlbProveedores.strNumAlbaran FROM AlbProveedores INNER JOIN ConAlbProveedores ON AlbProveedores.strNumAlbaran = ConAlbProveedores.strNumAlbaran WHERE ConAlbProveedores.numDevAlq < ConAlbProveedores.numCantidad AND AlbProveedores.fecFechaEntrega>='" & dtFechaInicio.EditValue & "' AND AlbProveedores.fecFechaEntrega<='" & dtFechaFin.EditValue & "' AND AlbProveedores.bolAlquiler = 1 "
        dtDatos = objFunciones.LlenarDataTable(strSql)
        If dtDatos.Rows.Count > 0 Then
            lblInfo.Text = "Analizando Albaranes de Proveedores..."
            Application.DoEvents()
            pbcDocus.Properties.Maximum = dtDatos.Rows.Count
            pbcDocus.Position = 0
            drDatos = dtDatos.Rows(0)
            For Each drDatos In dtDatos.Rows
                objAvisosAlquiler.DevolPendientesProve(drDatos("strNumAlbaran"), False)
                pbcDocus.PerformStep()
                pbcDocus.Update()
            Next
        End If

        ' Uses the same partially-served filter as the earlier supplier order pass, but dated by
        ' fecFechaEntrega. An order can therefore appear in both passes and be handed to both
        ' methods.
        strSql = "SELECT DISTINCT PedProveedores.strNumPedido, PedProveedores.fecFechaEntrega, PedProveedores.strObserva, PedProveedores.memNotas, PedProveedores.strNomProve FROM PedProveedores INNER JOIN ConPedProveedores ON PedProveedores.strNumPedido = ConPedProveedores.strNumPedido WHERE PedProveedores.bolAlquiler = 1 AND PedProveedores.fecFechaEntrega>='" & dtFechaInicio.EditValue & "' AND PedProveedores.fecFechaEntrega<='" & dtFechaFin.EditValue & "' AND ConPedProveedores.numCantidad<>ConPedProveedores.numServidas "
        dtDatos = objFunciones.LlenarDataTable(strSql)
        If dtDatos.Rows.Count > 0 Then
            lblInfo.Text = "Analizando Fechas de Recogida de Pedidos de Compra..."
            Application.DoEvents()
            pbcDocus.Properties.Maximum = dtDatos.Rows.Count
            pbcDocus.Position = 0
            drDatos = dtDatos.Rows(0)
            For Each drDatos In dtDatos.Rows
                objAvisosAlquiler.InfoDevolPendientesPedProve(drDatos("strNumPedido"), False)
                pbcDocus.PerformStep()
                pbcDocus.Update()
            Next
        End If

        ' Every NotasAlquier row whose fecfecha falls in the range is passed to Avisos with its
        ' fecfecha and numId.
        strSql = "SELECT * FROM NotasAlquier WHERE fecfecha>='" & dtFechaInicio.EditValue & "' AND fecfecha<='" & dtFechaFin.EditValue & "'  "
        dtDatos = objFunciones.LlenarDataTable(strSql)
        If dtDatos.Rows.Count > 0 Then
            lblInfo.Text = "Analizando Fechas de Recogida de Pedidos de Compra..."
            Application.DoEvents()
            pbcDocus.Properties.Maximum = dtDatos.Rows.Count
            pbcDocus.Position = 0
            drDatos = dtDatos.Rows(0)
            For Each drDatos In dtDatos.Rows
                objAvisosAlquiler.Avisos(drDatos("fecfecha"), drDatos("numId"), False)
                pbcDocus.PerformStep()
                pbcDocus.Update()
            Next
        End If

        ' The form closes as soon as the last pass finishes; no summary or count is shown.
        Me.Close()

    End Sub

End Class
