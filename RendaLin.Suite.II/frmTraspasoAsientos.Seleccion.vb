' Selects accounting journal entries in XDiario by entry-number range, optional series range and
' date range, and exports them as link files for accounting packages. Selection state lives only
' in the bolSeleccionTMP column. Seleccionar sets it, the Delete key and Cancel clear it, and both
' export buttons read it. Entries that have already been exported carry BOLTRAS=1 and are left out
' of every query here. The A3 export writes SUENLACE.DAT one entry at a time, marks each handled
' entry as transferred, and then calls Seleccionar again so the grid shows what is still pending.
Imports System.IO
Imports DevExpress.XtraEditors
Imports System.Data.Odbc
Imports DevExpress.XtraBars.Navigation

Partial Public Class frmTraspasoAsientos
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Checks the filter fields, builds a WHERE clause, and replaces the whole selection. The
    ''' checks run in order: entry numbers, then series when the all-series box is unchecked, then
    ''' dates. The first failing check shows a message, moves focus to the field and returns before
    ''' any UPDATE runs, so the earlier selection stays as it was.
    ''' </summary>
    Private Sub Seleccionar()

        Dim strSql As String
        Dim strWhere As String = ""
        Dim sCRITERIO1 As String
        Dim sCRITERIO2 As String
        Dim strFechas As String = ""
        Dim strSeries As String = ""

        If modInicio.objConfiguracion.struConfiGeneral.RutaContabilidad = "" Then
            objMsgBoxVoz.Show("Debe de establecer una ruta en la configuración General para crear los ficheros puente de contabilidad", 0)
            Exit Sub
        End If

        ' A zero entry number means empty. Only the case where both numbers are greater than zero
        ' gets past these three checks.
        If (txtAsienDesde.EditValue = 0 And txtAsienHasta.EditValue = 0) Then
            objMsgBoxVoz.Show("Seleccione un Nº de Asiento Inicial")
            txtAsienDesde.Focus()
            Exit Sub
        End If

        If (txtAsienDesde.EditValue = 0 And txtAsienHasta.EditValue > 0) Then
            objMsgBoxVoz.Show("Seleccione un Nº de Asiento Inicial")
            txtAsienDesde.Focus()
            Exit Sub
        End If

        If (txtAsienHasta.EditValue = 0 And txtAsienDesde.EditValue > 0) Then
            objMsgBoxVoz.Show("Seleccione un Nº de Asiento Final")
            txtAsienHasta.Focus()
            Exit Sub
        End If

        ' Both bounds are inclusive.
        If (txtAsienHasta.EditValue > 0 And txtAsienDesde.EditValue > 0) Then
            sCRITERIO1 = "Del Nº de Asiento " & txtAsienDesde.EditValue & " Hasta el Nº de Asiento " & txtAsienHasta.EditValue
            strWhere = "ASIEN>=" & txtAsienDesde.EditValue & " AND ASIEN<=" & txtAsienHasta.EditValue
        End If

        ' The series range is checked and added only when the all-series box is unchecked.
        ' Otherwise no sCLAVE condition is added.
        If chkTodasSeries.Checked = False Then
            If slueDeSerie.Text = "" And slueASerie.Text = "" Then
                objMsgBoxVoz.Show("Seleccione una Serie Inicial")
                slueDeSerie.ShowPopup()
                Exit Sub
            End If

            If slueDeSerie.Text = "" And (slueASerie.Text <> "") Then
                objMsgBoxVoz.Show("Seleccione una Serie Inicial")
                slueDeSerie.ShowPopup()
                Exit Sub
            End If

            If slueDeSerie.Text <> "" And slueASerie.Text = "" Then
                objMsgBoxVoz.Show("Seleccione una Serie Final")
                slueASerie.Focus()
                Exit Sub
            End If

            If slueDeSerie.Text <> "" And slueASerie.Text <> "" Then
                sCRITERIO2 = "De la Serie " & slueDeSerie.Text & " Hasta la Serie " & slueASerie.Text
                ' Doubling each single quote keeps a series code that contains an apostrophe
                ' inside its SQL string literal.
                strSeries = "sCLAVE>='" & Replace(slueDeSerie.Text, "'", "''") & "' AND sCLAVE<='" & Replace(slueASerie.Text, "'", "''") & "'"
            End If
        End If

        ' An empty date editor is detected as DBNull. Both dates must be set before anything is
        ' written.
        If (IsDBNull(dtFechaDesde.EditValue) And IsDBNull(dtFechaHasta.EditValue)) Then
            objMsgBoxVoz.Show("Introduzca una Fecha Inicial")
            dtFechaDesde.Focus()
            Exit Sub
        End If

        If (IsDBNull(dtFechaDesde.EditValue) And (Not IsDBNull(dtFechaHasta.EditValue))) Then
            objMsgBoxVoz.Show("Introduzca una Fecha Inicial")
            dtFechaDesde.Focus()
            Exit Sub
        End If

        If (Not IsDBNull(dtFechaDesde.EditValue) And IsDBNull(dtFechaHasta.EditValue)) Then
            objMsgBoxVoz.Show("Introduzca una Fecha Final")
            dtFechaHasta.Focus()
            Exit Sub
        End If

        If (Not IsDBNull(dtFechaDesde.EditValue) And Not IsDBNull(dtFechaHasta.EditValue)) Then
            sCRITERIO2 = "De Fecha " & Format(dtFechaDesde.EditValue, "dd/MM/yyyy") & " A Fecha " & Format(dtFechaHasta.EditValue, "dd/MM/yyyy")
            ' Dates are sent as dd/MM/yyyy text literals, so the comparison depends on how the
            ' database reads that text.
            strFechas = "FECHA>='" & Format(dtFechaDesde.EditValue, "dd/MM/yyyy") & "' AND FECHA<='" & Format(dtFechaHasta.EditValue, "dd/MM/yyyy") & "'"
        End If

        ' Clearing the flag on every row first means the new filter replaces the last selection
        ' instead of adding to it.
        strSql = "UPDATE XDiario SET bolSeleccionTMP=0 "
        objFunciones.ExecuteSql(strSql)

        'Validaciones Fechas Y series
        strWhere = strWhere
        If strSeries <> "" Then
            strWhere = strWhere & " AND " & strSeries
        End If
        ' For example, entries 100 to 120 with series A to B give "ASIEN>=100 AND ASIEN<=120 AND
        ' sCLAVE>='A' AND sCLAVE<='B' AND FECHA>=... AND FECHA<=...". The final UPDATE then flags
        ' only the matching rows that are not yet transferred.
        strWhere = strWhere & " AND " & strFechas
        'fin
        strSql = "UPDATE XDiario SET bolSeleccionTMP=1 WHERE " & strWhere & " AND BOLTRAS=0"
        objFunciones.ExecuteSql(strSql)

        ' Reloads the grid from the newly flagged rows.
        CargarAsientosSeleccionados()
    End Sub

    ''' <summary>
    ''' Runs the ContaPlus export on the current selection. It needs a configured accounting path
    ''' and a Yes answer, and it shows the wait form while it runs.
    ''' </summary>
    Private Sub nbAceptar_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAceptar.ElementClick

        Dim sResp As MsgBoxResult
        Dim strSql As String

        If modInicio.objConfiguracion.struConfiGeneral.RutaContabilidad = "" Then
            objMsgBoxVoz.Show("Antes de Iniciar el Traspaso de Asientos debe especificar una Ruta en la configuración General.", 0)
            Exit Sub
        End If

        sResp = objMsgBoxVoz.Show("Ha seleccionado la opción CONTA PLUS, ¿Desea continuar?", , True)

        If sResp <> vbYes Then
            Exit Sub
        End If

        modInicio.AbrirFrmEspere()

        ContaPlus()

        ' After the export, every selection flag is cleared, so a second click exports nothing
        ' until the user selects again.
        strSql = "UPDATE XDiario SET bolSeleccionTMP=0"
        objFunciones.ExecuteSql(strSql)

        modInicio.CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Clears the selection on every row and refreshes the grid. Transfer flags are not touched.
    ''' </summary>
    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click

        Dim strSql As String

        strSql = "UPDATE XDiario SET bolSeleccionTMP=0"
        objFunciones.ExecuteSql(strSql)

        CargarAsientosSeleccionados()

    End Sub

    ''' <summary>
    ''' Sets up the form. The entry-number and date ranges default to the lowest and highest
    ''' untransferred entries, and the dates fall back to today when no such entry exists.
    ''' </summary>
    Private Sub frmTraspasoAsientos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim strSql As String
        Dim dtAsientos As DataTable
        Dim drAsientos As DataRow
        Dim dtFecha As DateTime

        modInicio.objFunciones.InicializaForm(Me, "")

        dtFechaDesde.EditValue = Now
        dtFechaHasta.EditValue = Now

        modInicio.objSlueGrid.CargarSeries("SeriesCli", slueViewDeSerie, slueDeSerie, "")
        modInicio.objSlueGrid.CargarSeries("SeriesCli", slueViewASerie, slueASerie, "")

        ' These series defaults have no effect on the selection while the all-series box, checked
        ' just below, stays checked.
        slueDeSerie.Text = "A"
        slueASerie.Text = "A"
        txtAsienDesde.EditValue = 0
        txtAsienHasta.EditValue = 0

        chkTodasSeries.Checked = True

        modInicio.objBuscarGrid.InicializaControlBuscar(grdAsientos, grdAsientosView, MyBase.Name, scBuscar, True)

        clsColorearRejilla = New clsEventosBANDEDGRID(grdAsientosView, False)

        ' MIN returns one row even on an empty table, with a NULL value, which is why the value is
        ' tested for DBNull rather than relying on the row count alone.
        strSql = "SELECT MIN(ASIEN) AS ASIENTO FROM XDiario WHERE BOLTRAS=0"

        dtAsientos = modInicio.objFunciones.LlenarDataTable(strSql)

        If dtAsientos.Rows.Count > 0 Then
            drAsientos = dtAsientos.Rows(0)
            If Not IsDBNull(drAsientos("ASIENTO")) Then
                txtAsienDesde.EditValue = drAsientos("ASIENTO")
                ' Looks up the FECHA of that entry in XDIARIO, keyed by ASIEN, and uses it as the
                ' start date.
                dtFecha = objFunciones.Vinculo("XDIARIO", "FECHA", "ASIEN", drAsientos("ASIENTO"), 0, 2, "")
                dtFechaDesde.EditValue = dtFecha
            End If
        End If

        strSql = "SELECT MAX(ASIEN) AS ASIENTO FROM XDiario WHERE BOLTRAS=0"
        dtAsientos = modInicio.objFunciones.LlenarDataTable(strSql)

        If dtAsientos.Rows.Count > 0 Then
            drAsientos = dtAsientos.Rows(0)
            If Not IsDBNull(drAsientos("ASIENTO")) Then

                txtAsienHasta.EditValue = drAsientos("ASIENTO")

                dtFecha = objFunciones.Vinculo("XDIARIO", "FECHA", "ASIEN", drAsientos("ASIENTO"), 0, 2, "")
                dtFechaHasta.EditValue = dtFecha

            End If
        End If

    End Sub

    ''' <summary>
    ''' Pressing Delete removes the focused entry from the selection after the user confirms. The
    ''' XDiario rows themselves stay in the table.
    ''' </summary>
    Private Sub grdAsientosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdAsientosView.KeyDown

        Dim sResp As MsgBoxResult
        Dim strSql As String

        If e.KeyCode = Keys.Delete Then
            sResp = objMsgBoxVoz.Show("¡ATENCION! ¿Está seguro que desea Eliminar el Asiento Nº " & grdAsientosView.GetFocusedRowCellValue("ASIEN") & " de la Selección?", , True)
            If sResp = vbYes Then
                ' Clears the flag on every line of that entry number, so the whole entry leaves
                ' the grid.
                strSql = "UPDATE XDiario SET bolSeleccionTMP=0 WHERE ASIEN='" & grdAsientosView.GetFocusedRowCellValue("ASIEN") & "'"
                objFunciones.ExecuteSql(strSql)
                CargarAsientosSeleccionados()
            Else
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes the flagged, untransferred entries to SUENLACE.DAT in the accounting path, in the A3
    ''' format.
    ''' </summary>
    Private Sub nbAceptarA3Software_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbAceptarA3Software.ElementClick

        Dim sResp As MsgBoxResult
        Dim strSql As String
        Dim dtAsientosSeleccionados As DataTable
        Dim drAsientosSeleccionados As DataRow
        Dim fsArchEnlace As Stream = Nothing
        Dim oSWArchivoEnlace As StreamWriter = Nothing

        If modInicio.objConfiguracion.struConfiGeneral.RutaContabilidad = "" Then
            objMsgBoxVoz.Show("Antes de Iniciar el Traspaso de Asientos debe especificar una Ruta en la configuración General.", 0)
            Exit Sub
        End If

        sResp = objMsgBoxVoz.Show("Ha seleccionado la opción A3 ASESOR, ¿Desea continuar?", , True)
        If sResp <> vbYes Then
            Exit Sub
        End If

        ' This check comes before any old link file is deleted. With no code, the export stops
        ' and the previous file is kept.
        sCodigoEmpresa = modInicio.objFunciones.Vinculo("ConfiguracionGeneral", "strCodEmpA3", "Id", 1, 0, 1, "")

        If sCodigoEmpresa = "" Then
            objMsgBoxVoz.Show("Debe Introducir el Código de Empresa A3 en la configuración General.", 0)
            Exit Sub
        End If

        ' An existing SUENLACE.DAT from the last export is deleted only if the user confirms.
        ' Answering No stops the export and keeps the old file.
        If Dir(modInicio.objConfiguracion.struConfiGeneral.RutaContabilidad & "\SUENLACE.DAT") <> "" Then
            sResp = objMsgBoxVoz.Show("Se Eliminarán los Archivos de Asientos del Último Traspaso de contabilidad: (SUENLACE.DAT). ¿Desea Continuar?", , True)
            If sResp = vbYes Then
                If Dir(modInicio.objConfiguracion.struConfiGeneral.RutaContabilidad & "\SUENLACE.DAT") <> "" Then
                    Kill(modInicio.objConfiguracion.struConfiGeneral.RutaContabilidad & "\SUENLACE.DAT")
                End If
            Else
                Exit Sub
            End If
        End If

        ' Returns one row per entry and source table, so each entry is written once even though it
        ' has several lines.
        strSql = "SELECT DISTINCT ASIEN, TABLA FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 ORDER BY ASIEN ASC"

        Try
        ' File.Create truncates any existing file. The writer uses the system's default ANSI code
        ' page.
        fsArchEnlace = File.Create(modInicio.objConfiguracion.struConfiGeneral.RutaContabilidad & "\SUENLACE.DAT")
        oSWArchivoEnlace = New StreamWriter(fsArchEnlace, System.Text.Encoding.Default)

        dtAsientosSeleccionados = modInicio.objFunciones.LlenarDataTable(strSql)

        For Each drAsientosSeleccionados In dtAsientosSeleccionados.Rows

            ' Entries whose TABLA matches none of these cases write no lines and are left to be
            ' transferred.
            Select Case drAsientosSeleccionados("TABLA")
                Case "FacClientes"
                    A3AsesorAsientosFACTURAS(drAsientosSeleccionados("ASIEN"), oSWArchivoEnlace, True)
                Case "FacProveedores"
                    A3AsesorAsientosFACTURAS(drAsientosSeleccionados("ASIEN"), oSWArchivoEnlace, False)
                Case "CajaMovi"
                    CobroVtoA3SOFTWARE(drAsientosSeleccionados("ASIEN"), oSWArchivoEnlace)
                Case "RemesasCli"
                    RemesaCliente(drAsientosSeleccionados("ASIEN"), oSWArchivoEnlace)
                Case Else
                    Continue For
            End Select

            ' The entry is marked transferred only after its writer routine returns. This keeps it
            ' out of later selections and exports.
            modInicio.objFunciones.ExecuteSql("UPDATE XDiario SET BOLTRAS=1 WHERE ASIEN=" & drAsientosSeleccionados("ASIEN"))

        Next

        Finally
            ' Closing the StreamWriter also closes the stream under it. The stream is closed on
            ' its own only when the writer was never built.
            If oSWArchivoEnlace IsNot Nothing Then
                oSWArchivoEnlace.Close()
            ElseIf fsArchEnlace IsNot Nothing Then
                fsArchEnlace.Close()
            End If
        End Try


        ' Selects again with the same filters. Entries exported just now now have BOLTRAS=1 and
        ' drop out of the grid.
        Seleccionar()

    End Sub

    ''' <summary>
    ''' Writes one invoice entry. bFacVenta is True for customer invoices and False for supplier
    ''' invoices. Lines are read in SUBCTA order and sent to header, tax and closing writers.
    ''' </summary>
    Private Sub A3AsesorAsientosFACTURAS(sAsiento As Long, sw As StreamWriter, bFacVenta As Boolean)

        Dim strSql As String
        Dim dtLineas As DataTable
        Dim drLineas As DataRow
        Dim strCodCliPro As String

        strSql = "SELECT * FROM XDiario WHERE bolSeleccionTMP=1 AND BOLTRAS=0 AND ASIEN=" & sAsiento & " ORDER BY SUBCTA ASC"

        dtLineas = objFunciones.LlenarDataTable(strSql)

        For Each drLineas In dtLineas.Rows

            ' Subaccounts beginning 40, 41 or 43 produce the header line. For example, "430000012"
            ' matches "43" and becomes strCodCliPro, while "477000000" matches "477" in the next
            ' test and produces a tax line.
            If Strings.Left(drLineas("SUBCTA"), 2) = "40" Or Strings.Left(drLineas("SUBCTA"), 2) = "41" Or Strings.Left(drLineas("SUBCTA"), 2) = "43" Then
                A3AsientosFACTURAS1LINEA(drLineas("ASIEN"), sw, bFacVenta, drLineas("SUBCTA"))
                strCodCliPro = drLineas("SUBCTA")
            End If

            If Strings.Left(drLineas("SUBCTA"), 3) = "472" Or Strings.Left(drLineas("SUBCTA"), 3) = "477" Then
                A3AsientosFACTURAS2LINEA(drLineas("ASIEN"), sw, bFacVenta, drLineas("SUBCTA"))
            End If

        Next

        ' The loop variable still holds the last row read, and that row is the highest SUBCTA of
        ' the entry. The closing line uses it together with the last customer or supplier
        ' subaccount found.
        A3AsientosFACTURAS3LINEA(drLineas("ASIEN"), sw, bFacVenta, strCodCliPro)

        ' Fiscal data for the customer or supplier is written only when the box is checked. The
        ' table name depends on whether the invoice is a sale.
        If chkDatosFiscales.Checked = True Then
            If bFacVenta = True Then
                AltaClienteProveA3SOFTWARE("Clientes", strCodCliPro, sw, drLineas("SUBCTA"))
            Else
                AltaClienteProveA3SOFTWARE("Proveedores", strCodCliPro, sw, drLineas("SUBCTA"))
            End If
        End If

    End Sub

End Class
