' Handles the treasury grid's events: it ungroups a receipt from its grouping receipt, turns grid
' clicks and the Delete key into the control's events or an ungroup, confirms groupings, and
' stamps each pending due item with a day-count status. The work is done by building SQL text
' against the table named in sTablaVtos, running it through objFunciones, and then reloading the
' grid through Vencimientos and EditarColumnas. The list buttons share one handler. SeñalarBoton
' paints the chosen button, and CompruebaDocSelec reads those colours back, so the button colour
' records which listing is current. Wherever sTablaVtos is "VtosProveedores", the code writes
' 'PAGO PENDIENTE' calendar entries; otherwise it writes 'COBRO PENDIENTE' ones.
Imports System.Data.SqlClient
Imports Funciones.MetodosGenericos
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.Charts.Model
Imports DevExpress.XtraGrid.Views.Base

Partial Public Class ctlVencimientosII
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' Handler signatures for the control's events: ClickRecibos carries the clicked banded column,
    ''' and the others carry no data.
    ''' </summary>
    Public Delegate Sub ClickCerrarEventHandler()
    Public Delegate Sub ClickRecibosEventHandler(e As BandedGridColumn)
    Public Delegate Sub DobleClickRecibosEventHandler()
    Public Delegate Sub ReciboNuevoEventHandler()

    ''' <summary>
    ''' Runs in four steps: it refuses when the grouping receipt is partly settled, resets the
    ''' chosen receipt to fully pending and ungrouped, recomputes the grouping receipt from the
    ''' receipts still linked to it (deleting it when nothing remains), and then gives the freed
    ''' receipt its own calendar entry before removing its grid row.
    ''' </summary>
    Private Sub DesagruparVto(sNumRecibo As String, sNumAgrupacion As String, fFechaVto As Date, nImportePend As Single, sNombreCliPro As String)
        Dim sSql As String
        Dim delMsg As MsgBoxResult
        Dim oDT As DataTable, oDr As DataRow, oRw As DataRow
        Dim nId As Integer, sCampos As String, sValores As String, sObserva As String

        ' Reads the grouping receipt itself, meaning the row whose own receipt number is the
        ' grouping number, not its member receipts.
        sSql = "SELECT numImporteVto, numPendienteVto FROM " & sTablaVtos & " WHERE strNumRecibo='" & TextoSql(sNumAgrupacion) & "'"
        oDT = objFunciones.LlenarDataTable(sSql)
        For Each oDr In oDT.Rows
            ' Any payment on the grouping receipt blocks ungrouping; for example, an amount of 300
            ' with 200 pending aborts before anything is written.
            If oDr("numImporteVto") <> oDr("numPendienteVto") Then
                objMsgBoxVoz.Show("No se puede Excluír un Vencimiento si el Recibo Agrupado NO está Pendiente.", False, False, False, "", "")
                Exit Sub
            End If
        Next

        delMsg = objMsgBoxVoz.Show("¿ Desea Desagrupar el Recibo Nº " & sNumRecibo & " de la Matriz Nº " & sNumAgrupacion & " ?", False, True, False, "", "")
        If delMsg = MsgBoxResult.Yes Then
            ' This must run before the SUM below, because clearing strNumAgrupacion is what drops
            ' the freed receipt out of the grouping's total.
            sSql = "UPDATE " & sTablaVtos & " SET numPendienteVto=numImporteVto, bolPendiente=1, bolAgrupado=0,strNumAgrupacion=''" & " WHERE strNumRecibo='" & TextoSql(sNumRecibo) & "'"
            objFunciones.ExecuteSql(sSql)
            ' An aggregate without GROUP BY returns exactly one row even when no member receipts
            ' remain; in that case TOTAL is NULL.
            sSql = "SELECT SUM(numImporteVto) As TOTAL FROM " & sTablaVtos & " WHERE strNumAgrupacion='" & TextoSql(sNumAgrupacion) & "'"
            oDT = objFunciones.LlenarDataTable(sSql)
            If oDT.Rows.Count > 0 Then
                oRw = oDT.Rows(0)
                ' A zero or null total means the grouping is empty, so the grouping receipt and
                ' its pending calendar entry are both deleted.
                If objFunciones.QuitarNuloN(oRw("TOTAL")) = 0 Then
                    sSql = "DELETE FROM " & sTablaVtos & "  WHERE strNumRecibo='" & TextoSql(sNumAgrupacion) & "'"
                    objFunciones.ExecuteSql(sSql)
                    If sTablaVtos = "VtosProveedores" Then
                        objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='PAGO PENDIENTE' AND nIdDocumento='" & TextoSql(sNumAgrupacion) & "'")
                    Else
                        objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE sTipoCita='COBRO PENDIENTE' AND nIdDocumento='" & TextoSql(sNumAgrupacion) & "'")
                    End If
                Else
                    ' Both the amount and the pending amount become the new sum; for example,
                    ' members of 100, 150 and 50 with the 50 freed leave 250 in both fields.
                    sSql = "UPDATE " & sTablaVtos & " SET numPendienteVto" & "=" & objFunciones.PuntosXComas(oRw("TOTAL"), False) & ", numImporteVto" & "=" & objFunciones.PuntosXComas(oRw("TOTAL"), False) & " WHERE strNumRecibo='" & TextoSql(sNumAgrupacion) & "'"
                    objFunciones.ExecuteSql(sSql)
                    If sTablaVtos = "VtosProveedores" Then
                        ' The grouping's calendar entry is found through nIdDocumento holding the
                        ' grouping number, and its description is rewritten with the new total.
                        sSql = "UPDATE CalendarioGeneral SET strDescripcion='" & "IMPORTE: " & objFunciones.PuntosXComas(oRw("TOTAL"), False) & "€" & " (Recibo Nº " & TextoSql(sNumAgrupacion) & "' WHERE nIdDocumento='" & TextoSql(sNumAgrupacion) & "'" & " AND sTipoCita='PAGO PENDIENTE'"
                    Else
                        sSql = "UPDATE CalendarioGeneral SET strDescripcion='" & "IMPORTE: " & objFunciones.PuntosXComas(oRw("TOTAL"), False) & "€" & " (Recibo Nº " & TextoSql(sNumAgrupacion) & "' WHERE nIdDocumento='" & TextoSql(sNumAgrupacion) & "'" & " AND sTipoCita='COBRO PENDIENTE'"
                    End If

                    objFunciones.ExecuteSql(sSql)
                End If

                ' Builds the calendar entry for the freed receipt as two parallel strings, so each
                ' column added to sCampos must be followed by its value in sValores in the same
                ' order.
                nId = objFunciones.Contador("CalendarioGeneral", "A")
                sCampos = "numId"
                sValores = nId
                sCampos = sCampos & ",numCdOperario"
                sValores = sValores & "," & 0
                sCampos = sCampos & ",fFechaIni"
                ' Start and end are both the due date, and the entry is flagged all-day further
                ' down.
                sValores = sValores & "," & "'" & fFechaVto & "'"
                sCampos = sCampos & ",fFechaFin"
                sValores = sValores & "," & "'" & fFechaVto & "'"
                sCampos = sCampos & ",strTitulo"
                sValores = sValores & "," & "'" & objFunciones.CaracterNoValido(sNombreCliPro) & "'"
                sCampos = sCampos & ",strDescripcion"
                If sTablaVtos = "VtosProveedores" Then
                    ' The observations are looked up in the invoice table by the first 11
                    ' characters of the receipt number.
                    sObserva = objFunciones.Vinculo("FacProveedores", "strObserva", "strNumFactura", Strings.Left(sNumRecibo, 11), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")

                Else
                    sObserva = objFunciones.Vinculo("FacClientes", "strObserva", "strNumFactura", Strings.Left(sNumRecibo, 11), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")

                End If
                ' The amount shown is the nImportePend argument, which the Delete-key handler
                ' fills from the row's numImporteVto.
                sValores = sValores & "," & "'IMPORTE: " & nImportePend & "€" & " (Recibo Nº " & TextoSql(sNumRecibo) & vbCrLf & "Evento:" & vbCrLf & TextoSql(sObserva) & " '"
                sCampos = sCampos & ",bTodoDiaCalendario"
                sValores = sValores & "," & 1
                sCampos = sCampos & ",sTipoCita"
                ' Supplier receipts get the payment type and one colour pair; any other table gets
                ' the collection type and a different pair.
                If sTablaVtos = "VtosProveedores" Then
                    sValores = sValores & "," & "'PAGO PENDIENTE'"
                    sCampos = sCampos & ",nColor"
                    sValores = sValores & "," & (-2031617)
                    sCampos = sCampos & ",nColorF"
                    sValores = sValores & "," & (-16777216)
                Else
                    sValores = sValores & "," & "'COBRO PENDIENTE'"
                    sCampos = sCampos & ",nColor"
                    sValores = sValores & "," & (-65536)
                    sCampos = sCampos & ",nColorF"
                    sValores = sValores & "," & (-1)
                End If

                ' Linking the entry through the receipt number is what lets a later grouping
                ' update or delete find it, just as the grouping's own entry was found above.
                sCampos = sCampos & ",nIdDocumento"
                sValores = sValores & "," & "'" & TextoSql(sNumRecibo) & "'"
                sSql = "INSERT INTO CalendarioGeneral (" & sCampos & ")" & " VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sSql)
            End If

            objFunciones.EliminarRow(GridTesoreria)
            ' Re-reads the grouping receipt and deletes it when its amount is not positive; if it
            ' was already deleted above, no rows come back and the loop does nothing.
            sSql = "SELECT numImporteVto FROM " & sTablaVtos & " WHERE strNumRecibo='" & TextoSql(sNumAgrupacion) & "'"
            oDT = objFunciones.LlenarDataTable(sSql)
            For Each oDr In oDT.Rows
                If oDr("numImporteVto") <= 0 Then
                    sSql = "DELETE FROM " & sTablaVtos & " WHERE strNumRecibo='" & TextoSql(sNumAgrupacion) & "'"
                    objFunciones.ExecuteSql(sSql)
                    GridVtosViewT.Focus()
                    objFunciones.EliminarRow(GridTesoreria)
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal; for example, O'Brien
    ''' becomes O''Brien.
    ''' </summary>
    Private Function TextoSql(oValor As Object) As String
        Return Convert.ToString(oValor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Forwards a double-click on the receipts view as DobleClickRecibos, without saying which row
    ''' was clicked.
    ''' </summary>
    Private Sub GridVtosViewT_DoubleClick(sender As Object, e As EventArgs) Handles GridVtosViewT.DoubleClick
        RaiseEvent DobleClickRecibos()
    End Sub

    ''' <summary>
    ''' Forwards the clicked column so listeners can react according to which column was clicked.
    ''' </summary>
    Private Sub GridVtosViewT_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridVtosViewT.RowCellClick
        RaiseEvent ClickRecibos(e.Column)
    End Sub

    ''' <summary>
    ''' The Delete key on the groupings view ungroups the focused receipt.
    ''' </summary>
    Private Sub GridAgrupacionesViewT_KeyDown(sender As Object, e As KeyEventArgs) Handles GridAgrupacionesViewT.KeyDown
        If e.KeyCode = Keys.Delete Then

            Dim oView = TryCast(GridTesoreria.FocusedView, BandedGridView)
            ' GetDataRow returns Nothing for group or other non-data rows, so Delete on such a row
            ' is ignored.
            If oView.GetDataRow(oView.FocusedRowHandle) Is Nothing Then Exit Sub

            ' Passes the row's receipt number, grouping number, due date, amount (used as the
            ' pending amount) and name.
            DesagruparVto(oView.GetDataRow(oView.FocusedRowHandle)("strNumRecibo").ToString, oView.GetDataRow(oView.FocusedRowHandle)("strNumAgrupacion").ToString, oView.GetDataRow(oView.FocusedRowHandle)("fecFechaVto"), oView.GetDataRow(oView.FocusedRowHandle)("numImporteVto"), oView.GetDataRow(oView.FocusedRowHandle)("strNombre"))
        End If
    End Sub

    Private Sub GridFacturasViewT_KeyDown(sender As Object, e As KeyEventArgs) Handles GridFacturasViewT.KeyDown
        If e.KeyCode = Keys.Delete Then

            Dim oView = TryCast(GridTesoreria.FocusedView, BandedGridView)
        End If
    End Sub

    ''' <summary>
    ''' After grouping, both grouping buttons are hidden and the first-selection state is cleared,
    ''' so the next selection starts a new candidate group.
    ''' </summary>
    Private Sub btnAgruVtosCliPro_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles btnAgruVtosCliPro.ElementClick
        Dim delMsg As MsgBoxResult
        delMsg = objMsgBoxVoz.Show("Desea Agrupar los Vencimientos Seleccionados  del " & sTipoCliPro & " " & sNombre, False, True, False, "", "")
        If delMsg = MsgBoxResult.Yes Then
            CrearAgrupacion()
            btnAgruVtosFactura.Visible = False
            btnAgruVtosCliPro.Visible = False
            sPrimerNumFactura = ""
            nPrimerCodigo = 0
            sNombre = ""
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the customer/supplier grouping, but it groups only the receipts of the first
    ''' selected invoice, through AgruparVtosFactura.
    ''' </summary>
    Private Sub btnAgruVtosFactura_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles btnAgruVtosFactura.ElementClick
        Dim delMsg As MsgBoxResult
        delMsg = objMsgBoxVoz.Show("Desea Agrupar los Recibos de la Factura Nº " & sPrimerNumFactura, False, True, False, "", "")
        If delMsg = MsgBoxResult.Yes Then
            AgruparVtosFactura()
            btnAgruVtosFactura.Visible = False
            btnAgruVtosCliPro.Visible = False
            sPrimerNumFactura = ""
            nPrimerCodigo = 0
            sNombre = ""
        End If
    End Sub
    ''' <summary>
    ''' Stamps strControl on every row with pending money, counting days to or past its due date,
    ''' and copies the invoice notes into memNotas; it then reloads the pending listing and shows
    ''' the status column.
    ''' </summary>
    Private Sub EstadoPendientes()
        Dim sSql As String, sNotas As String
        Dim oDt As DataTable, oDr As DataRow

        ' Encendemos el Reloj 
        AbrirFrmEspere()
        ' Ponemos el campo de Texto " Analizando..."
        sSql = "UPDATE " & sTablaVtos & " SET strControl='(Vencimiento sin analizar...)'"
        ' The unfiltered UPDATE resets every row first, so rows no longer pending keep the "not
        ' analysed" marker instead of an old status.
        objFunciones.ExecuteSql(sSql)
        sSql = "SELECT " & sTablaVtos & ".strNumRecibo, " & sTablaVtos & ".fecFechaVto, " & sTablaVtos & ".numPendienteVto, " & sTablaVtos & ".numImporteVto, " & sTablaVtos & ".memNotas, " & sTablaVtos & ".strNombre, " & sTablaVtos & ".numCdFormaPago, " & sTablaVtos & ".fecFechaFactura, " & sTablaVtos & ".strControl FROM " & sTablaVtos & " WHERE " & sTablaVtos & ".numPendienteVto <> 0  ORDER BY " & sTablaVtos & ".fecFechaVto DESC"
        oDt = objFunciones.LlenarDataTable(sSql)
        For Each oDr In oDt.Rows
            frmPrincipal.IniciaBarraProgreso(oDt.Rows.Count, "Analizando Vencimientos...")
            ' Rows without a due date are skipped and keep the marker.
            If Not IsDBNull(oDr("fecFechaVto")) Then
                sNotas = ""
                ' The notes come from the invoice table in sTablaFac, matched on the first 11
                ' characters of the receipt number.
                sNotas = objFunciones.Vinculo(sTablaFac, "memNotas", "strNumFactura", Strings.Left(oDr("strNumRecibo"), 11), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                ' The difference is due date to now, so future dates are negative: due in 10 days
                ' gives -10, written as "FALTAN 10"; due 3 days ago gives 3, written as "PASAN 3";
                ' 0 gives "HOY".
                Select Case DateDiff(DateInterval.Day, CDate(oDr("fecFechaVto")), Now)
                    Case Is < 0
                        sSql = "UPDATE " & sTablaVtos & " SET strControl='FALTAN " & ((DateDiff(DateInterval.Day, CDate(oDr("fecFechaVto")), Now)) * -1) & " Días para Fecha Vto',memNotas='" & objFunciones.CaracterNoValido(sNotas) & "' WHERE strNumRecibo='" & TextoSql(oDr("strNumRecibo")) & "'"
                        objFunciones.ExecuteSql(sSql)
                    Case Is > 0
                        sSql = "UPDATE " & sTablaVtos & " SET strControl='PASAN " & DateDiff(DateInterval.Day, CDate(oDr("fecFechaVto")), Now) & " Días de Fecha Vto',memNotas='" & objFunciones.CaracterNoValido(sNotas) & "' WHERE strNumRecibo='" & TextoSql(oDr("strNumRecibo")) & "'"
                        objFunciones.ExecuteSql(sSql)
                    Case 0
                        sSql = "UPDATE " & sTablaVtos & " SET strControl='HOY es la Fecha Vto',memNotas='" & objFunciones.CaracterNoValido(sNotas) & "' WHERE strNumRecibo='" & TextoSql(oDr("strNumRecibo")) & "'"
                        objFunciones.ExecuteSql(sSql)
                End Select

            End If

        Next

        ' Uses the same filter and title as the "Control Pendientes" case in CompruebaDocSelec, so
        ' a later reload of that listing shows the same rows.
        Call Vencimientos(" WHERE numPendienteVto<>0  ", "Estado de los Vencimientos Pendientes con Fecha de Vencimiento es Menor ó igual al " & Format(Now, "dd/MM/yyyy"), True, True)
        EditarColumnas(True)
        ' Painting the button orange is what makes CompruebaDocSelec reload this listing
        ' afterwards.
        SeñalarBoton("Control Pendientes")
        ' Se hace visible SOLO CUANDO SE USA ESTE PROCESO
        GridVtosViewT.Columns("strControl").Visible = True
        CerrarFrmEspere()
    End Sub

    Private Sub nbEstado_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEstado.ElementClick
        Dim delMsg As MsgBoxResult
        delMsg = objMsgBoxVoz.Show("Este Proceso Analilza los recibos con Fecha de Vencimiento es Menor ó igual al " & Format(Now, "dd/MM/yyyy") & vbCrLf & "¿Desea Continuar?", False, True, False, "", "")
        If delMsg = MsgBoxResult.Yes Then
            bPrimeraVEz = False
            Call EstadoPendientes()
        End If

    End Sub

    ''' <summary>
    ''' Sets up the search box on the receipts view and attaches a colouring handler object to every
    ''' view in the grid.
    ''' </summary>
    Private Sub ctlVencimientos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objBuscarGrid.InicializaControlBuscar(GridTesoreria, GridVtosViewT, "tlVencimientosII", scBuscar, False)
        Dim oView As BandedGridView

        'Para Colorear mas de una vista en un mismo grid
        For Each oView In GridTesoreria.ViewCollection
            ' The same field is reassigned on each pass, so it keeps only the last view's handler
            ' object.
            clsColorearRejilla = New clsEventosBANDEDGRID(oView, False)

        Next

        GridVtosViewT.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False

    End Sub


    ''' <summary>
    ''' When the focused row changes, reloads the bank-account lookup of the numCdCtaBancaria column
    ''' with the accounts of that row's customer or supplier.
    ''' </summary>
    Private Sub GridVtosViewT_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridVtosViewT.FocusedRowChanged
        Dim sSql As String

        ' Exits when the code column name is unset or the focused row has no code.
        If sNombreCdCliPro = Nothing Then Exit Sub
        If GridVtosViewT.GetFocusedRowCellValue(sNombreCdCliPro) = Nothing Then Exit Sub
        sSql = "SELECT numID, strIBAN FROM " & sNomTablaBanco & " WHERE numCPRTA=" & GridVtosViewT.GetFocusedRowCellValue(sNombreCdCliPro)
        objDesignerGridBand.LlenarSlueEnGrid(sSql, GridVtosViewT, "numID", ("Banco"), 80, "strIBAN", "IBAN", 300, "numCdCtaBancaria", False, False, False, "", "", 0, False, Nothing)
    End Sub

    ''' <summary>
    ''' When checked, groups the receipts by strNombre and expands all groups; when unchecked, it
    ''' removes that grouping.
    ''' </summary>
    Private Sub chkAgrupar_CheckedChanged(sender As Object, e As EventArgs) Handles chkAgrupar.CheckedChanged
        objFunciones.CrearGrupoGRID(GridTesoreria, GridVtosViewT, "strNombre", True, 1)
        If chkAgrupar.Checked = True Then
            objFunciones.CrearGrupoGRID(GridTesoreria, GridVtosViewT, "strNombre", True, 1)
            GridVtosViewT.ExpandAllGroups()

        Else
            bPrimeraVEz = False
            GridVtosViewT.Columns("strNombre").UnGroup()
        End If
    End Sub


    ''' <summary>
    ''' Colours the status cells written by EstadoPendientes by the prefix of their text: green text
    ''' for "FALTAN", red text for "PASAN" and a gold background for "HOY".
    ''' </summary>
    Private Sub GridVtosViewT_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridVtosViewT.RowCellStyle
        Dim view As BandedGridView = TryCast(sender, BandedGridView)
        If e.Column.FieldName = "strControl" Then
            If Strings.Left(objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strControl")), 6) = "FALTAN" Then
                e.Appearance.BackColor = Color.White
                e.Appearance.ForeColor = Color.Green
            End If
            If Strings.Left(objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strControl")), 5) = "PASAN" Then
                e.Appearance.BackColor = Color.White
                e.Appearance.ForeColor = Color.Red

            End If
            If Strings.Left(objFunciones.QuitarNulo(view.GetRowCellValue(e.RowHandle, "strControl")), 3) = "HOY" Then
                e.Appearance.BackColor = Color.White
                e.Appearance.BackColor = Color.Gold

            End If
        End If
    End Sub

    ' Botones de listado: cada uno queda marcado y carga los vencimientos que le corresponden.
    Private Sub nbListado_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbTodos.ElementClick, nbPendientes.ElementClick, nbRemesados.ElementClick, nbAgrupados.ElementClick, nbDevueltos.ElementClick, nbCobrosPagos.ElementClick, nbAgrupaciones.ElementClick, nbDocumentos.ElementClick
        ' Strips the "nb" prefix from the button name, so nbRemesados yields "Remesados", the key
        ' that SeñalarBoton and CompruebaDocSelec compare against.
        SeñalarBoton(DirectCast(sender, DevExpress.XtraBars.Navigation.NavButton).Name.Substring(2))
        ' Passing False makes CompruebaDocSelec read back the colour just painted and load that
        ' listing.
        CompruebaDocSelec(False)
    End Sub

    ' Pinta de verde el botón del listado mostrado (de naranja el control de fechas) y quita el color a los demás.
    Private Sub SeñalarBoton(ByVal sBoton As String)
        ' nbEstado is in the loop only to be cleared, because "nbControl Pendientes" never matches
        ' any button name; the orange marker is set separately.
        For Each nb In {nbTodos, nbPendientes, nbRemesados, nbAgrupados, nbDevueltos, nbCobrosPagos, nbAgrupaciones, nbDocumentos, nbEstado}
            nb.Appearance.BackColor = If(nb.Name = "nb" & sBoton, Color.LimeGreen, Color.Empty)
        Next
        If sBoton = "Control Pendientes" Then nbEstado.Appearance.BackColor = Color.DarkOrange
    End Sub

    ' Carga el listado del botón marcado; con bTodos, o sin botón marcado, muestra todos los vencimientos.
    Public Sub CompruebaDocSelec(ByVal bTodos As Boolean)
        ' Filters are built as " WHERE " plus the table name plus ".column", so every case appends
        ' a column starting with a dot.
        Dim sVtos As String = " WHERE " & sTablaVtos
        Dim sBoton As String = "Todos"
        If Not bTodos Then
            For Each nb In {nbPendientes, nbRemesados, nbAgrupados, nbDevueltos, nbCobrosPagos, nbAgrupaciones, nbDocumentos}
                If nb.Appearance.BackColor = Color.LimeGreen Then sBoton = nb.Name.Substring(2)
            Next
            If nbEstado.Appearance.BackColor = Color.DarkOrange Then sBoton = "Control Pendientes"
        End If
        Select Case sBoton
            Case "Pendientes" : Vencimientos(" WHERE numPendienteVto<>0  ", "Listado de Vencimientos Pendientes", True, False)
            Case "Control Pendientes" : Vencimientos(" WHERE numPendienteVto<>0  ", "Estado de los Vencimientos Pendientes con Fecha de Vencimiento es Menor ó igual al " & Format(Now, "dd/MM/yyyy"), True, True)
            Case "Remesados" : Vencimientos(sVtos & ".bolRemesado=1", "Listado de Vencimientos Remesados")
            Case "Agrupados" : Vencimientos(sVtos & ".bolAgrupado=1", "Listado de Vencimientos Agrupados")
            Case "Devueltos" : Vencimientos(sVtos & ".bolDevolucion=1", "Listado de Vencimientos Devueltos")
            Case "CobrosPagos" : Vencimientos(sVtos & ".bolCobrado=1", "Listado de " & nbCobrosPagos.Caption)
            Case "Agrupaciones" : Vencimientos(sVtos & ".strNumFactura LIKE 'AG/%'", "Listado de Agrupaciones")
            Case "Documentos" : Vencimientos(sVtos & ".strNumRecibo IN (SELECT strNumRecibo FROM Caja_Docu)", "Listado de Vencimientos con Talones")
            Case Else : Vencimientos("", "Listado de Vencimientos")
        End Select
        ' EditarColumnas gets True only for "Pendientes" and "Control Pendientes", because both
        ' keys end with that word.
        EditarColumnas(sBoton.EndsWith("Pendientes"))
        ' Repainting afterwards keeps the colours in step with what was loaded; with bTodos, for
        ' example, nbTodos turns green.
        SeñalarBoton(sBoton)
    End Sub

End Class
