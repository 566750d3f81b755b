' Hojas de ruta de un evento (CRM_HojasRuta, una por día): la cabecera común (cliente, evento,
' dirección, contactos, observaciones) y, por día, los horarios, vehículos e incidencias, que se
' editan en la rejilla. Las hojas que faltan entre las fechas del evento se crean al iniciar.
Public Class ctlHojaRutaConResumen
    Public fecFechaInicio, fecFechaDovol As Date
    Public bIrAOperario As Boolean
    Private nIdEvento As Long
    Private ReadOnly aFijas() As String = {"strNumHojaRuta", "fecDiaEvento"}

    ' Cada editor de la cabecera con su columna en las hojas
    Private Function Cabecera() As (ctl As Control, sCampo As String)()
        Return {(txtNombre, "strNombreCliente"), (txtEvento, "strEvento"), (txtDescriEvento, "strDescriEvento"), (txtDomicilio, "strDireccion"),
                (txtTel1, "strTel1"), (txtTel2, "strTel2"), (txtContacto1, "strContacto1"), (txtObservacionesEvento, "memObservaciones")}
    End Function

    Public Sub Borrar()
        For Each c In Cabecera()
            c.ctl.Text = ""
        Next
        txtIdEvento.EditValue = Nothing
        lblInfo.Text = ""
        GridHojas.DataSource = Nothing
    End Sub

    ' Carga las hojas del evento; lo ya guardado en ellas manda sobre la cabecera recibida.
    Public Sub CargaHojas(ByVal nId As Long)
        nIdEvento = nId
        Dim dt As DataTable = TablaPar("SELECT strNumHojaRuta, fecDiaEvento, strCargaAlmacen, strLlegadaLugar, strPruebaSonido, strComienzaEvento, strFinalizaEvento, strDuracionEvento, " &
                                       "strVehiculos, memIncidencias, bDiaCompletado, " & String.Join(", ", Cabecera().Select(Function(c) c.sCampo)) &
                                       " FROM CRM_HojasRuta WHERE nIdEvento=@p0 ORDER BY fecDiaEvento", nIdEvento)
        If dt.Rows.Count > 0 Then
            For Each c In Cabecera()
                If objFunciones.QuitarNulo(dt.Rows(0)(c.sCampo)) <> "" Then c.ctl.Text = objFunciones.QuitarNulo(dt.Rows(0)(c.sCampo))
            Next
        End If
        For Each c In Cabecera()
            dt.Columns.Remove(c.sCampo)
        Next
        GridHojas.DataSource = dt
        ColumnasEditables(GridHojasView, Function(s) Not aFijas.Contains(s))
    End Sub

    ' Crea las hojas que faltan entre las fechas del evento y les pone la cabecera.
    Public Sub InicializaCarga()
        Dim dt As DataTable = TablaPar("SELECT nCdEvento, IdEtapa FROM CRM_Eventos WHERE numID=@p0", nIdEvento)
        If dt.Rows.Count > 0 Then ComprobarHojasRuta(nIdEvento, fecFechaInicio, fecFechaDovol, CInt(objFunciones.QuitarNuloN(dt.Rows(0)("nCdEvento"))), CInt(objFunciones.QuitarNuloN(dt.Rows(0)("IdEtapa"))))
        For Each c In Cabecera()
            EjecutarPar("UPDATE CRM_HojasRuta SET " & c.sCampo & "=@p1 WHERE nIdEvento=@p0 AND " & c.sCampo & " IS NULL", nIdEvento, c.ctl.Text)
        Next
        CargaHojas(nIdEvento)
    End Sub

    ' Avisa cuando el evento tiene dos o más pedidos, que comparten estas hojas.
    Public Sub ConsultarDosOmasPedidos()
        Dim dt As DataTable = TablaPar("SELECT strNumPedido FROM PedClientes WHERE numIdEvento=@p0 ORDER BY strNumPedido", nIdEvento)
        lblInfo.Text = If(dt.Rows.Count < 2, "", "El Evento tiene " & dt.Rows.Count & " Pedidos: " & String.Join(", ", dt.AsEnumerable().Select(Function(r) CStr(r("strNumPedido")))))
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        If nIdEvento = 0 Then Exit Sub
        For Each c In Cabecera()
            EjecutarPar("UPDATE CRM_HojasRuta SET " & c.sCampo & "=@p1 WHERE nIdEvento=@p0", nIdEvento, c.ctl.Text)
        Next
        objMsgBoxVoz.Show("Hojas de Ruta Guardadas", False, False, False, "", "")
    End Sub

    Private Sub GridHojasView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridHojasView.CellValueChanged
        If aFijas.Contains(e.Column.FieldName) Then Exit Sub
        EjecutarPar("UPDATE CRM_HojasRuta SET " & e.Column.FieldName & "=@p1 WHERE strNumHojaRuta=@p0", GridHojasView.GetRowCellValue(e.RowHandle, "strNumHojaRuta"), If(IsDBNull(e.Value), Nothing, e.Value))
    End Sub

    ' Deja ir a la ficha de operarios para asignarlos, cerrando las hojas.
    Private Sub btnOperarios_Click(sender As Object, e As EventArgs) Handles btnOperarios.Click
        bIrAOperario = True
        frmOperarios.MdiParent = frmPrincipal
        frmOperarios.Show()
        ParentForm?.Close()
    End Sub
End Class
