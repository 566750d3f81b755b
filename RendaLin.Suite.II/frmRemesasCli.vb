' Remesas de clientes: los recibos pendientes (VtosClientes) que vencen hasta una fecha se marcan y
' se remesan a uno de nuestros bancos (BancosRemesas); quedan en RemesasCli con el número de la
' remesa y cobrados en los vencimientos. Una remesa creada se consulta eligiéndola.
Public Class frmRemesasCli
    ''' <summary>
    ''' Set by a derived form before Load runs. It chooses the payment-form filter, the series
    ''' letter (P or R) and whether RemCliPagare rows are written.
    ''' </summary>
    Protected bPagare As Boolean
    ''' <summary>
    ''' Holds either the pending receipts with their selection column, or the rows of a loaded
    ''' remittance. btnCrearRemesa tells the two apart by checking for bolSelected.
    ''' </summary>
    Private dtRecibos As DataTable
    ''' <summary>
    ''' Number of the remittance last shown. It stops slueRemesa_EditValueChanged from reloading
    ''' when CargarDocumento sets the lookup itself.
    ''' </summary>
    Private sRemesaCargada As String = ""

    Private Sub frmRemesasCli_Load(sender As Object, e As EventArgs) Handles Me.Load
        dtHastaVto.EditValue = Now.Date
        dtFechaRemesa.EditValue = Now.Date
        slueBanco.Properties.DataSource = TablaPar("SELECT numID, strNomBan, strIBAN FROM BancosRemesas ORDER BY strNomBan")
        slueBanco.Properties.ValueMember = "numID"
        slueBanco.Properties.DisplayMember = "strNomBan"
        CargarRemesas()
    End Sub

    Private Sub CargarRemesas()
        ' Gives one row per remittance, with its latest date, receipt count and total amount,
        ' newest number first.
        slueRemesa.Properties.DataSource = TablaPar("SELECT strNumRemesa, MAX(fecFechaRemesa) AS fecFechaRemesa, COUNT(*) AS numRecibos, SUM(numImporteVto) AS numImporte FROM RemesasCli GROUP BY strNumRemesa ORDER BY strNumRemesa DESC")
        slueRemesa.Properties.ValueMember = "strNumRemesa"
        slueRemesa.Properties.DisplayMember = "strNumRemesa"
    End Sub

    ' Condición de los recibos de pagaré (forma de pago cuyo nombre lo dice).
    Private Function FiltroPagare() As String
        ' With bPagare, only receipts whose payment form's name contains PAGAR are kept. Otherwise
        ' NOT excludes them, so the two forms never offer the same receipt. The query must alias
        ' VtosClientes as v.
        Return If(bPagare, "", "NOT ") & "EXISTS (SELECT numCdFormaPago FROM FormasPago f WHERE f.numCdFormaPago=v.numCdFormaPago AND f.strNombre LIKE '%PAGAR%')"
    End Function

    Private Sub btnPendientes_Click(sender As Object, e As EventArgs) Handles btnPendientes.Click
        If Not IsDate(dtHastaVto.EditValue) Then Exit Sub
        ' Lists receipts that are still pending, have a nonzero pending amount, fall due by the
        ' chosen date and are in no remittance yet. The pending amount is exposed as
        ' numImporteVto, so a new remittance stores what is still owed. The bolSelected column
        ' read later is expected on this table.
        dtRecibos = ConMarca(TablaPar("SELECT v.strNumRecibo, v.numCdCliente, v.strNombre, v.fecFechaFactura, v.fecFechaVto, v.numPendienteVto AS numImporteVto, v.numCdCtaBancaria, v.numCdFormaPago, v.strNumAgrupacion " &
                             "FROM VtosClientes v WHERE v.bolPendiente=1 AND v.numPendienteVto<>0 AND v.fecFechaVto<=@p0 AND " & FiltroPagare() &
                             " AND NOT EXISTS (SELECT strNumRecibo FROM RemesasCli r WHERE r.strNumRecibo=v.strNumRecibo) ORDER BY v.fecFechaVto, v.strNumRecibo", CDate(dtHastaVto.EditValue)), True)
        ' Any column change recalculates the total, so ticking a row updates the label at once.
        AddHandler dtRecibos.ColumnChanged, Sub() MostrarTotal()
        GridRecibos.DataSource = dtRecibos
        MostrarTotal()
    End Sub

    Private Sub MostrarTotal()
        Dim aSel = dtRecibos.Select("bolSelected=True")
        ' Null amounts count as zero. For example, two ticked receipts of 100.50 and 20 show
        ' Recibos: 2 and Importe: 120.50 in the current culture's format.
        lblTotal.Text = "Recibos: " & aSel.Length & "   Importe: " & Format(aSel.Sum(Function(r) objFunciones.QuitarNuloN(r("numImporteVto"))), "#,##0.00")
    End Sub

    Private Sub btnCrearRemesa_Click(sender As Object, e As EventArgs) Handles btnCrearRemesa.Click
        If dtRecibos Is Nothing OrElse Not dtRecibos.Columns.Contains("bolSelected") Then Exit Sub
        ' Commits the checkbox still in edit, so the Select below sees the last tick.
        GridRecibosView.CloseEditor()
        GridRecibosView.UpdateCurrentRow()
        Dim aSel() As DataRow = dtRecibos.Select("bolSelected=True")
        If aSel.Length = 0 Then Exit Sub
        If objFunciones.QuitarNuloN(slueBanco.EditValue) = 0 Then objMsgBoxVoz.Show("Seleccione el Banco de la Remesa", False, False, False, "", "") : slueBanco.ShowPopup() : Exit Sub
        If Not IsDate(dtFechaRemesa.EditValue) Then dtFechaRemesa.Focus() : Exit Sub
        Dim fRemesa As Date = CDate(dtFechaRemesa.EditValue)
        If objMsgBoxVoz.Show("¿Desea Remesar " & aSel.Length & " Recibos?", False, True, False, "", "") <> vbYes Then Exit Sub
        Dim sSerie As String = If(bPagare, "P", "R")
        ' The counter key combines REMESASCLI with the remittance year, so each year numbers on
        ' its own.
        Dim sRemesa As String = objFunciones.ComponerNumeroDoc(sSerie, fRemesa.Year, objFunciones.Contador("REMESASCLI" & fRemesa.Year, "A"))
        For Each r As DataRow In aSel
            ' The chosen bank is stored as numCdCtaBancaria. The receipt's own account goes to
            ' numCdCtaBancariaCli.
            EjecutarPar("INSERT INTO RemesasCli (strNumRemesa, strNumRecibo, numCdCliente, strNombre, fecFechaRemesa, fecFechaVto, numImporteVto, numCdCtaBancaria, numCdCtaBancariaCli, numCdFormaPago, strNumAgrupacion, bolContabilizada) " &
                        "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, 0)", sRemesa, r("strNumRecibo"), r("numCdCliente"), r("strNombre"), fRemesa, r("fecFechaVto"),
                        r("numImporteVto"), slueBanco.EditValue, r("numCdCtaBancaria"), r("numCdFormaPago"), r("strNumAgrupacion"))
            ' Marks the due as no longer pending, collected and remitted. This, together with the
            ' NOT EXISTS check, keeps it out of later pending lists.
            EjecutarPar("UPDATE VtosClientes SET bolPendiente=0, bolCobrado=1, bolRemesado=1, numPendienteVto=0 WHERE strNumRecibo=@p0", r("strNumRecibo"))
        Next
        If bPagare Then
            ' Writes one RemCliPagare row per distinct client among the selected receipts.
            For Each nCli In aSel.Select(Function(r) r("numCdCliente")).Distinct()
                EjecutarPar("INSERT INTO RemCliPagare (strNumRemesa, numCdCliente, bolContabilizada) VALUES (@p0, @p1, 0)", sRemesa, nCli)
            Next
        End If
        objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "REMESAS", sRemesa, "ALTA" & vbNewLine & "Remesa Nº: " & sRemesa & "   Recibos: " & aSel.Length)
        CargarRemesas()
        ' The new remittance is shown through the same shared-key path that a search uses.
        Funciones.clsFunciones.sItemBuscarKeyDown = sRemesa
        CargarDocumento()
    End Sub

    Private Sub slueRemesa_EditValueChanged(sender As Object, e As EventArgs) Handles slueRemesa.EditValueChanged
        ' Skips an empty value and the remittance already shown. The assignment in CargarDocumento
        ' raises this event again.
        If objFunciones.QuitarNulo(slueRemesa.EditValue) = "" OrElse slueRemesa.EditValue = sRemesaCargada Then Exit Sub
        Funciones.clsFunciones.sItemBuscarKeyDown = slueRemesa.EditValue
        CargarDocumento()
    End Sub

    ' Muestra los recibos de la remesa que deja la búsqueda en sItemBuscarKeyDown.
    Public Sub CargarDocumento()
        ' The key is read and then cleared, so it cannot carry over into another load.
        sRemesaCargada = objFunciones.QuitarNulo(Funciones.clsFunciones.sItemBuscarKeyDown)
        Funciones.clsFunciones.sItemBuscarKeyDown = ""
        dtRecibos = TablaPar("SELECT strNumRemesa, strNumRecibo, numCdCliente, strNombre, fecFechaRemesa, fecFechaVto, numImporteVto, numCdCtaBancariaCli, numCdCtaBancaria, bolContabilizada FROM RemesasCli WHERE strNumRemesa=@p0 ORDER BY strNumRecibo", sRemesaCargada)
        GridRecibos.DataSource = dtRecibos
        slueRemesa.EditValue = sRemesaCargada
        lblTotal.Text = "Remesa " & sRemesaCargada & "   Recibos: " & dtRecibos.Rows.Count & "   Importe: " & Format(dtRecibos.AsEnumerable().Sum(Function(r) objFunciones.QuitarNuloN(r("numImporteVto"))), "#,##0.00")
    End Sub
End Class
