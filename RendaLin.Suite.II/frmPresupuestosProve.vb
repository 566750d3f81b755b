
' Presupuestos de proveedores (compras): cabecera en PreProveedores y líneas en ConPreProveedores,
' con la barra de gestión de los documentos (altas, edición, eliminación, búsqueda con F7).
Public Class frmPresupuestosProve
    ''' <summary>
    ''' Holds the detail lines bound to the grid. CargarLineas replaces it with a new table, and the
    ''' row states it tracks (added, modified, deleted, unchanged) decide what Validar writes to
    ''' ConPreProveedores.
    ''' </summary>
    Private dtLineas As DataTable
    Private Const sSelLineas As String = "SELECT nIdConPreProve, strReferencia, strDescripcion, numCantidad, numCoste, numDto, numImporte, numTipoIVA FROM ConPreProveedores WHERE strNumPresupuesto=@p0"

    ''' <summary>
    ''' The supplier and event lookups are loaded before anything else so that the editors can show
    ''' names for the codes set later. The screen is reset only when the bar has no mode yet, so a
    ''' mode that is already set is left alone.
    ''' </summary>
    Private Sub frmPresupuestosProve_Load(sender As Object, e As EventArgs) Handles Me.Load
        objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", True)
        objSlueGrid.CargarEventos(slueEventoView, slueEvento)
        If CtlBarraMtoGestion1.ModoBarra = "" Then
            Limpiar()
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
        End If
    End Sub

    ''' <summary>
    ''' Resets the header to its defaults (series A, today's date). Rebinding the lines through
    ''' CargarLineas throws away any unsaved line edits.
    ''' </summary>
    Private Sub Limpiar()
        txtSerie.Text = "A"
        txtNumeroDoc.Text = ""
        dtFecha.EditValue = Now
        ' The array is of Object, so each EditValue assignment is resolved at run time on the four
        ' editors.
        For Each ctl In New Object() {slueNombre, dtFechaInicio, dtFechaDevol, slueEvento}
            ctl.EditValue = Nothing
        Next
        txtIdEvento.EditValue = 0
        txtSolicitadoPor.Text = "" : memObservaciones.Text = "" : memNotas.Text = ""
        CargarLineas("")
    End Sub

    ''' <summary>
    ''' Builds a new lines table on each call. The ColumnChanged handler is attached to that table
    ''' only, so price and total recalculation follow whichever table is bound.
    ''' </summary>
    Private Sub CargarLineas(ByVal sNum As String)
        dtLineas = TablaPar(sSelLineas, sNum)
        AddHandler dtLineas.ColumnChanged, AddressOf Lineas_ColumnChanged
        GridDetalles.DataSource = dtLineas
        ' The line id and the amount are read-only: Validar assigns the id and
        ' Lineas_ColumnChanged computes numImporte.
        ColumnasEditables(GridDetallesView, Function(c) c <> "nIdConPreProve" AndAlso c <> "numImporte")
        GridDetallesView.Columns("nIdConPreProve").Visible = False
        CalcularTotales()
    End Sub

    ''' <summary>
    ''' The header panel and the grid are switched together, so a document is either fully editable
    ''' or fully read-only.
    ''' </summary>
    Private Sub Edicion(ByVal bEditable As Boolean)
        PanelCabecera.Enabled = bEditable
        GridDetallesView.OptionsBehavior.Editable = bEditable
    End Sub

    ''' <summary>
    ''' bNoDesplegar is True when the caller fills the supplier itself, so the supplier lookup does
    ''' not open.
    ''' </summary>
    Public Sub Altas(Optional ByVal bNoDesplegar As Boolean = False)
        Limpiar()
        CtlBarraMtoGestion1.ControlModo("ALTAS")
        Edicion(True)
        slueNombre.Enabled = True
        If Not bNoDesplegar Then slueNombre.ShowPopup()
    End Sub

    ' Alta desde otra ventana (p. ej. un evento del CRM) con el proveedor ya elegido, si llega.
    Public Sub AutoAltas(sNombre As String, nCdCodigo As Long)
        ' If the licence check fails, nothing on the form changes.
        If Not ControlLicencia() Then Exit Sub
        Altas(True)
        ' A code of 0 means no supplier was passed. If the code is not found in the lookup, the
        ' text stays empty and the popup below opens.
        If nCdCodigo <> 0 Then slueNombre.EditValue = nCdCodigo
        If slueNombre.Text = "" Then slueNombre.ShowPopup()
    End Sub

    ' Carga el presupuesto que la búsqueda deja en sItemBuscarKeyDown.
    Public Sub CargarDocumento()
        ' The shared value is read and then cleared, so a later call does not load the same number
        ' again. Nothing is treated as empty.
        Dim sNum As String = If(clsFunciones.sItemBuscarKeyDown, "")
        clsFunciones.sItemBuscarKeyDown = ""
        Dim dt As DataTable = If(sNum = "", Nothing, TablaPar("SELECT * FROM PreProveedores WHERE strNumPresupuesto=@p0", sNum))
        ' Without a number, no query runs and no message appears; the form is just reset. A number
        ' that is not found shows the message first.
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then
            If sNum <> "" Then objMsgBoxVoz.Show("El Presupuesto no Existe")
            Limpiar()
            CtlBarraMtoGestion1.ControlModo("CANCELAR")
            Edicion(False)
            Exit Sub
        End If
        Dim r As DataRow = dt.Rows(0)
        txtNumeroDoc.Text = sNum
        txtSerie.Text = objFunciones.QuitarNulo(r("strSerie"))
        ' DBNull values become Nothing so that the date and lookup editors show as empty and do
        ' not fail on conversion.
        dtFecha.EditValue = If(IsDBNull(r("fecFecha")), Nothing, r("fecFecha"))
        dtFechaInicio.EditValue = If(IsDBNull(r("fecFechaSolicitud")), Nothing, r("fecFechaSolicitud"))
        dtFechaDevol.EditValue = If(IsDBNull(r("fecFechaEntrega")), Nothing, r("fecFechaEntrega"))
        ' numCdProvedor is the header column that Validar's UPDATE writes.
        slueNombre.EditValue = If(IsDBNull(r("numCdProvedor")), Nothing, r("numCdProvedor"))
        slueEvento.EditValue = If(IsDBNull(r("nCdTipoEvento")), Nothing, r("nCdTipoEvento"))
        txtIdEvento.EditValue = objFunciones.QuitarNuloN(r("numIdEvento"))
        txtSolicitadoPor.Text = objFunciones.QuitarNulo(r("strNomSolicita"))
        memObservaciones.Text = objFunciones.QuitarNulo(r("strObserva"))
        memNotas.Text = objFunciones.QuitarNulo(r("memNotas"))
        ' The lines are loaded after the header, and the document is then shown read-only in
        ' CONSULTAS.
        CargarLineas(sNum)
        CtlBarraMtoGestion1.ControlModo("CONSULTAS")
        Edicion(False)
    End Sub

    ' Al poner la referencia se traen descripción, coste e IVA del artículo; el importe se recalcula.
    Private Sub Lineas_ColumnChanged(sender As Object, e As DataColumnChangeEventArgs)
        ' Assignments to other columns inside this handler fire it again. For a new reference,
        ' setting numCoste recalculates the amount with the current quantity. If the quantity was
        ' empty, setting it to 1 recalculates again: cost 10 gives an amount from 10 and 1.
        Select Case e.Column.ColumnName
            Case "strReferencia"
                ' In ColumnChanged, ProposedValue holds the new reference. If the reference is
                ' unknown, the description, cost and VAT keep what they had.
                Dim dt As DataTable = TablaPar("SELECT a.strDescripcion, a.numCoste, t.numTpcIva FROM Articulos a LEFT JOIN TiposIva t ON t.numCodigo=a.numCdTipoIva WHERE a.strReferencia=@p0", objFunciones.QuitarNulo(e.ProposedValue))
                If dt.Rows.Count > 0 Then
                    e.Row("strDescripcion") = dt.Rows(0)("strDescripcion")
                    e.Row("numCoste") = objFunciones.QuitarNuloN(dt.Rows(0)("numCoste"))
                    e.Row("numTipoIVA") = objFunciones.QuitarNuloN(dt.Rows(0)("numTpcIva"))
                End If
                If IsDBNull(e.Row("numCantidad")) Then e.Row("numCantidad") = 1
            Case "numCantidad", "numCoste", "numDto"
                ' Only quantity, cost and discount trigger the recalculation. A change to
                ' numTipoIVA alone does not refresh the totals.
                e.Row("numImporte") = objFunciones.Redondear(objFunciones.CalculaImporte(objFunciones.QuitarNuloN(e.Row("numCoste")), objFunciones.QuitarNuloN(e.Row("numCantidad")), objFunciones.QuitarNuloN(e.Row("numDto"))))
                CalcularTotales()
        End Select
    End Sub

    ' Base, IVA y total de las líneas, al pie.
    Private Sub CalcularTotales()
        ' VAT is summed line by line as amount × rate / 100 and rounded only at the end. For
        ' example, 100 at 21 and 50 at 10 give base 150, VAT 26 and total 176.
        Dim nBase, nIva As Double
        For Each r As DataRow In dtLineas.Rows
            ' Deleted rows are skipped because reading their current values throws.
            If r.RowState = DataRowState.Deleted Then Continue For
            nBase += objFunciones.QuitarNuloN(r("numImporte"))
            nIva += objFunciones.QuitarNuloN(r("numImporte")) * objFunciones.QuitarNuloN(r("numTipoIVA")) / 100
        Next
        nBase = objFunciones.Redondear(nBase) : nIva = objFunciones.Redondear(nIva)
        lblTotales.Text = "Base: " & Format(nBase, "#,##0.00") & "   IVA: " & Format(nIva, "#,##0.00") & "   Total: " & Format(nBase + nIva, "#,##0.00")
    End Sub

    ''' <summary>
    ''' These calls commit the cell being edited into dtLineas. Without them, the last typed value
    ''' would be missed by the checks and writes below.
    ''' </summary>
    Private Sub Validar()
        GridDetallesView.CloseEditor()
        GridDetallesView.UpdateCurrentRow()
        If objFunciones.QuitarNuloN(slueNombre.EditValue) = 0 Then slueNombre.ShowPopup() : Exit Sub
        ' Select() without a filter leaves out deleted rows, so a document whose lines were all
        ' deleted also counts as having none.
        If dtLineas.Select().Length = 0 Then
            objMsgBoxVoz.Show("No se puede Validar un Presupuesto sin líneas de Detalles", False, False, False, "Introduzca al menos una línea", "")
            Exit Sub
        End If
        ' The date order is checked only when both dates are filled.
        If IsDate(dtFechaInicio.EditValue) And IsDate(dtFechaDevol.EditValue) Then
            If CDate(dtFechaInicio.EditValue) > CDate(dtFechaDevol.EditValue) Then objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Fin") : Exit Sub
        End If
        ' The supplier's name, NIF, payment method and representative are copied into the header
        ' at each save.
        Dim dtPro As DataTable = TablaPar("SELECT strNombre, strNif, numCdFormaPago, numCdRepresentante FROM Proveedores WHERE numCdProveedor=@p0", slueNombre.EditValue)
        If dtPro.Rows.Count = 0 Then slueNombre.ShowPopup() : Exit Sub
        Dim rPro As DataRow = dtPro.Rows(0)
        If txtSerie.Text = "" Then txtSerie.Text = "A"

        ' A new document takes its number from a counter keyed by the document year and the
        ' series. A result of 0 stops the save. A minimal header row is inserted first, so the
        ' shared UPDATE below fills it the same way as an edited one.
        If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            Dim nAño As Integer = Year(If(IsDate(dtFecha.EditValue), dtFecha.EditValue, Now))
            Dim nNum As Long = objFunciones.Contador("PRESUPUESTOSCOMPRAS" & nAño, txtSerie.Text)
            If nNum = 0 Then Exit Sub
            txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(txtSerie.Text, nAño, nNum)
            If TablaPar("SELECT strNumPresupuesto FROM PreProveedores WHERE strNumPresupuesto=@p0", txtNumeroDoc.Text).Rows.Count > 0 Then
                objMsgBoxVoz.Show("El Número para Crear este Presupuesto ya existe", False, False, False, "", "")
                Exit Sub
            End If
            EjecutarPar("INSERT INTO PreProveedores (strNumPresupuesto, strEstado, strIdOperario) VALUES (@p0, 'Pendiente', @p1)", txtNumeroDoc.Text, objFunciones.Usuario)
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS COMPRAS", txtNumeroDoc.Text, "ALTA" & vbNewLine & "Presupuesto Compra Nº: " & txtNumeroDoc.Text & vbNewLine & slueNombre.Text)
        End If
        Dim sNum As String = txtNumeroDoc.Text
        EjecutarPar("UPDATE PreProveedores SET strSerie=@p1, fecFecha=@p2, fecFechaSolicitud=@p3, fecFechaEntrega=@p4, numCdProvedor=@p5, strNomProve=@p6, strNifCif=@p7, " &
                    "numCdFormaPago=@p8, numCdRepresentante=@p9, numIdEvento=@p10, nCdTipoEvento=@p11, strNomSolicita=@p12, strObserva=@p13, memNotas=@p14, Hora=@p15, bolModificado=1 WHERE strNumPresupuesto=@p0",
                    sNum, txtSerie.Text, ValorEditor(dtFecha.EditValue), ValorEditor(dtFechaInicio.EditValue), ValorEditor(dtFechaDevol.EditValue), slueNombre.EditValue,
                    rPro("strNombre"), rPro("strNif"), rPro("numCdFormaPago"), rPro("numCdRepresentante"), objFunciones.QuitarNuloN(txtIdEvento.EditValue),
                    objFunciones.QuitarNuloN(slueEvento.EditValue), txtSolicitadoPor.Text, memObservaciones.Text, memNotas.Text, Now)

        ' New lines get the user's default warehouse, or 1 when none is set.
        Dim nAlmacen As Integer = If(objConfiguracion.struConfiUsuarios.AlmaPredetV <> 0, objConfiguracion.struConfiUsuarios.AlmaPredetV, 1)
        ' Deleted rows are removed by their original id, because their current version cannot be
        ' read. Added rows get a new id and a minimal insert, then go through the UPDATE. Modified
        ' rows only run the UPDATE, and unchanged ones are skipped.
        For Each r As DataRow In dtLineas.Rows
            Select Case r.RowState
                Case DataRowState.Deleted
                    EjecutarPar("DELETE FROM ConPreProveedores WHERE nIdConPreProve=@p0 AND strNumPresupuesto=@p1", r("nIdConPreProve", DataRowVersion.Original), sNum)
                    Continue For
                Case DataRowState.Added
                    r("nIdConPreProve") = objFunciones.Contador("ContadorLineasDocs", "A")
                    EjecutarPar("INSERT INTO ConPreProveedores (nIdConPreProve, strNumPresupuesto, numCdAlmacen, numServidas) VALUES (@p0, @p1, @p2, 0)", r("nIdConPreProve"), sNum, nAlmacen)
                Case DataRowState.Unchanged
                    Continue For
            End Select
            ' The derived columns are computed in SQL from the same parameters. Quantity 2, cost
            ' 10 and discount 5 give numTotal 20 and numDescuento 1. An importe of 19 at 21 gives
            ' numIva 3.99.
            EjecutarPar("UPDATE ConPreProveedores SET strReferencia=@p2, strDescripcion=@p3, numCantidad=@p4, numCoste=@p5, numDto=@p6, numImporte=@p7, numTipoIVA=@p8, numTotal=@p4*@p5, numDescuento=@p4*@p5*@p6/100, numIva=@p7*@p8/100, " &
                        "strSerie=@p9, fecFecha=@p10, fecFechaInicio=@p11, fecFechaFin=@p12 WHERE nIdConPreProve=@p0 AND strNumPresupuesto=@p1",
                        r("nIdConPreProve"), sNum, r("strReferencia"), r("strDescripcion"), objFunciones.QuitarNuloN(r("numCantidad")), objFunciones.QuitarNuloN(r("numCoste")),
                        objFunciones.QuitarNuloN(r("numDto")), objFunciones.QuitarNuloN(r("numImporte")), objFunciones.QuitarNuloN(r("numTipoIVA")), txtSerie.Text,
                        ValorEditor(dtFecha.EditValue), ValorEditor(dtFechaInicio.EditValue), ValorEditor(dtFechaDevol.EditValue))
        Next
        ' Los totales de la cabecera salen del resumen de IVA de las líneas guardadas
        Dim ctlIva As New ctlResumenIva
        ' The header totals are read from the lines already saved, so this step must come after
        ' the line loop.
        ctlIva.CalcularResumenIva("numTotalPresupuesto", "Pre Com", sNum, "PreProveedores", "ConPreProveedores", "strNumPresupuesto", 0, False, 0, 0, 0, 0, False, "numCoste", 0, 0, 0, False, 0)
        EjecutarPar("UPDATE PreProveedores SET numImpBruto=@p1, numTotalImporte=@p2, numTotalIva=@p3, numTotalPresupuesto=@p4 WHERE strNumPresupuesto=@p0",
                    sNum, ctlIva.TotalBruto, ctlIva.BaseImponible, ctlIva.TotalIva, ctlIva.TotalDocumento)
        ' Reloading from the database replaces dtLineas, which resets every row state and shows
        ' the number that was assigned.
        clsFunciones.sItemBuscarKeyDown = sNum
        CtlBarraMtoGestion1.ControlModo("CONSULTAS")
        CargarDocumento()
    End Sub

    ''' <summary>
    ''' The lines are deleted before their header, then a BAJA entry is logged and the form is
    ''' cleared.
    ''' </summary>
    Private Sub Eliminar()
        If txtNumeroDoc.Text = "" Then Exit Sub
        If objConfiguracion.struConfiUsuarios.NoElimDocNiDetal Then
            objMsgBoxVoz.Show("La Configuración de este Usuario NO Permite Eliminar Documentos", False, False, False, "", "")
            Exit Sub
        End If
        ' Only a Yes answer continues with the deletion.
        If objMsgBoxVoz.Show("Desea Eliminar el Presupuesto?", False, True, False, "", "") <> vbYes Then Exit Sub
        EjecutarPar("DELETE FROM ConPreProveedores WHERE strNumPresupuesto=@p0", txtNumeroDoc.Text)
        EjecutarPar("DELETE FROM PreProveedores WHERE strNumPresupuesto=@p0", txtNumeroDoc.Text)
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS COMPRAS", txtNumeroDoc.Text, "BAJA" & vbNewLine & "Presupuesto Compra Nº: " & txtNumeroDoc.Text)
        Limpiar()
        CtlBarraMtoGestion1.ControlModo("CANCELAR")
        Edicion(False)
    End Sub

    ''' <summary>
    ''' The search dialog leaves the chosen number in sItemBuscarKeyDown. An empty value means
    ''' nothing was chosen, so the form is left as it was.
    ''' </summary>
    Private Sub Buscar()
        Dim frmB As New frmBusquedasDocs
        frmB.PresupuestoC()
        frmB.nbNuevo.Caption = "PRESUPUESTOS PROVEEDORES"
        frmB.nbNuevo.Visible = False
        frmB.ShowDialog()
        If clsFunciones.sItemBuscarKeyDown <> "" Then CargarDocumento()
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas
        ' When ClienteAsignado is non-zero, this form refuses new documents, edits, deletions and
        ' saves.
        If Not ControlLicencia() OrElse objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        Altas(False)
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEditar() Handles CtlBarraMtoGestion1.ClickEditar
        ' Editing needs a loaded document number.
        If txtNumeroDoc.Text = "" OrElse objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
        CtlBarraMtoGestion1.ControlModo("EDITAR")
        Edicion(True)
    End Sub

    Private Sub CtlBarraMtoGestion1_ClickEliminar() Handles CtlBarraMtoGestion1.ClickEliminar
        If objConfiguracion.struConfiUsuarios.ClienteAsignado = 0 Then Eliminar()
    End Sub

    ''' <summary>
    ''' Validar and Guardar both run the same save.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar, CtlBarraMtoGestion1.ClickGuardar
        If objConfiguracion.struConfiUsuarios.ClienteAsignado = 0 Then Validar()
    End Sub

    ' Cancelar vuelve a mostrar el presupuesto guardado, o deja la pantalla vacía si era un alta.
    Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar
        ' During an alta the number is still empty, so CargarDocumento clears the form without a
        ' message. Otherwise the stored document is reloaded and unsaved edits are discarded.
        clsFunciones.sItemBuscarKeyDown = If(CtlBarraMtoGestion1.ModoBarra = "ALTAS", "", txtNumeroDoc.Text)
        CtlBarraMtoGestion1.ControlModo("CONSULTAS")
        CargarDocumento()
    End Sub

    ''' <summary>
    ''' F7 opens the document search.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickF7() Handles CtlBarraMtoGestion1.ClickF7
        Buscar()
    End Sub
End Class
