' Lets the user pick pending source documents of one customer or supplier (quotes, orders or
' delivery notes) and copies their unserved lines into the lines table of the document being
' built. The caller fills the public fields first, because every query and INSERT is assembled
' from those table and column names. Load fills the lookups but not the grid; CargarDocsPendientes
' fills the grid whenever a lookup closes or the checkbox changes. Row clicks keep a running total
' and pull notes and dates from the selected rows. btnCrearDoc_Click validates, then for each
' selected row writes a heading line through AltasLineaSeparacion and the copied lines through
' AltasLineasDetalle, leaving results such as portes, event and dates in public fields when the
' form closes.
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The public fields are the contract with the caller: some are inputs naming the source and target
''' tables and columns, others are outputs read after the form is closed.
''' </summary>
Public Class frmCrearDocDeDocNew
    ''' <summary>
    ''' Initial values for the five lookups, written back from the focused popup row whenever the
    ''' user closes that lookup.
    ''' </summary>
    Public nIdBanco As Integer
    Public nIdDomi As Integer
    ''' <summary>
    ''' Passed to CargarDomicilioCli; sIdLineaDomicilio is also the column name read back when the
    ''' address lookup closes.
    ''' </summary>
    Public sTablaDomi As String
    Public sIdLineaDomicilio As String
    Public sIdLineaDomCliPro As String
    Public nCdFP As Integer
    Public nRep As Integer
    Public nTrans As Integer
    ''' <summary>
    ''' Target header table; only "PedClientes" and "AlbClientes" trigger the availability check
    ''' before creation.
    ''' </summary>
    Public sTabla As String
    ''' <summary>
    ''' Target lines table receiving every INSERT; its value also picks the heading wording and the
    ''' column that stores the source document number.
    ''' </summary>
    Public sTablaCon As String
    ''' <summary>
    ''' Column of the target lines table that receives objFunciones.UsuarioNum as the document
    ''' number, so all inserted lines hang off that working number.
    ''' </summary>
    Public sCampoDoc As String
    ''' <summary>
    ''' Identifier column of the target lines; it is filled from the "ContadorLineasDocs" counter.
    ''' </summary>
    Public sNombreCampoId As String
    ''' <summary>
    ''' Source header table, looked up by document number to fetch the event id and the request and
    ''' delivery dates.
    ''' </summary>
    Public sTablaVin As String
    ''' <summary>
    ''' Source document number column; it must exist both in the grid rows and in the source lines
    ''' table, since both are read with it.
    ''' </summary>
    Public sCampoDocVin As String
    ''' <summary>
    ''' Source line identifier column, copied into the new line and used to match the source line
    ''' when its served quantity is updated.
    ''' </summary>
    Public sNombreCampoIdVin As String
    ''' <summary>
    ''' In rental mode, "Pedido Venta" or "Pedido Compra" here makes the copy also fill numDevAlq.
    ''' </summary>
    Public sTipoDocVin As String
    ''' <summary>
    ''' Source lines table: read for pending lines, updated with served quantities and checked for
    ''' sDispo='NO'.
    ''' </summary>
    Public sTablaConVin As String
    ''' <summary>
    ''' Customer or supplier code used in the grid filter built by CargarDocsPendientes.
    ''' </summary>
    Public nCodigo As Long
    ''' <summary>
    ''' "Cliente" groups the grid by strNomCliente; any other value groups by strNomProve.
    ''' </summary>
    Public sCliPro As String
    Public sNombre As String
    ''' <summary>
    ''' Price column copied from source to target; "numPrecio" also copies cost and margin columns
    ''' and fetches the event id.
    ''' </summary>
    Public sNombreCampoPrecio As String
    Public sNomTablaBanco As String
    ''' <summary>
    ''' Target document type; it decides which earlier-stage documents the grid lists and which
    ''' alert is raised per copied document.
    ''' </summary>
    Public sTipoDoc As String
    ''' <summary>
    ''' When True, each copied line also carries days, coefficient and start and end dates of the
    ''' rental.
    ''' </summary>
    Public bAlquiler As Boolean
    Public bDepositos As Boolean
    ''' <summary>
    ''' Outputs taken from the last selected grid row during row clicks (group and requester) and
    ''' from the notes box on creation.
    ''' </summary>
    Public sGrupoDoc As String
    Public sSolicita As String
    Public sNotas As String
    Public sObserva As String
    ''' <summary>
    ''' Outputs set from the date editors on creation, only for rental companies and only when the
    ''' editor holds a valid date.
    ''' </summary>
    Public fFechaInicio As Date
    Public fFechaDevol As Date
    ''' <summary>
    ''' Set inside the copy loop on every pass, so it ends True whenever the grid had any data row
    ''' when creation ran.
    ''' </summary>
    Public bCrearDocPulsado As Boolean
    ''' <summary>
    ''' Accumulates numPortes of each selected row on top of whatever value the caller left in it.
    ''' </summary>
    Public nPortes As Single
    ''' <summary>
    ''' Overwritten by each selected row, so it ends with the prompt-payment discount of the last
    ''' selected row in loop order.
    ''' </summary>
    Public nPorDtoPP As Single
    Public nImpBiMenosImpDtoPP As Single
    Public nTotBi As Single
    ''' <summary>
    ''' Event id of the source header, fetched per selected row when the price column is
    ''' "numPrecio"; the last one wins.
    ''' </summary>
    Public nIdEvento As Long
    ''' <summary>
    ''' "EDITAR" enables adding copied order lines to the load order when EAN use is configured.
    ''' </summary>
    Public sModoVentana As String
    Dim bNoCargar As Boolean

    ''' <summary>
    ''' Lookups are loaded before their EditValue is assigned so each stored code can match a row of
    ''' its list.
    ''' </summary>
    Private Sub frmCrearDocDeDoc_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        objFunciones.InicializaForm(Me, "")
        objSlueGrid.CargarFormasPago(slueViewFormaPago, slueFormaPago)
        objSlueGrid.CargarRepresentantes(slueViewRepresentante, slueRepresentante)
        objSlueGrid.CargarTransportistas(slueViewTransportista, slueTransportista)
        ' Address and bank lists are restricted to nCodigo, so the caller must set it before
        ' showing the form.
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, nCodigo, sTablaDomi, sCliPro, sIdLineaDomicilio, sIdLineaDomCliPro)
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, nCodigo, sCliPro, sNomTablaBanco)

        slueFormaPago.EditValue = nCdFP
        slueRepresentante.EditValue = nRep
        slueTransportista.EditValue = nTrans
        slueDomiEnvio.EditValue = nIdDomi
        slueIdBanco.EditValue = nIdBanco

        ' Companies that are not rental companies never see the start and return dates, so those
        ' editors stay empty and the date check on creation is skipped.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler = False Then
            lblFechaDevol.Visible = False
            lblFechaInicio.Visible = False

            dtFechaDevol.Visible = False
            dtFechaInicio.Visible = False
        End If

        ' These buttons of the embedded documents control are hidden here; CargarDocsPendientes
        ' makes chkArchivados and cmdIncluirVinculos visible again.
        CtlDocumentosII1.cmdSoloPend.Visible = False
        CtlDocumentosII1.chkArchivados.Visible = False
        CtlDocumentosII1.pcCli.Visible = False
        CtlDocumentosII1.pcPro.Visible = False
        CtlDocumentosII1.cmdIncluirVinculos.Visible = False

    End Sub

    ''' <summary>
    ''' Each lookup close stores the chosen code in its public field and rebuilds the pending
    ''' documents grid.
    ''' </summary>
    Private Sub slueFormaPago_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueFormaPago.QueryCloseUp
        nCdFP = slueViewFormaPago.GetFocusedRowCellValue("numCdFormaPago")
        CargarDocsPendientes(chkControlValores.Checked)
    End Sub

    Private Sub slueRepresentante_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueRepresentante.QueryCloseUp
        nRep = slueViewRepresentante.GetFocusedRowCellValue("numCdRepresentante")
        CargarDocsPendientes(chkControlValores.Checked)
    End Sub

    Private Sub slueTransportista_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueTransportista.QueryCloseUp
        nTrans = slueViewTransportista.GetFocusedRowCellValue("numCdTransportista")
        CargarDocsPendientes(chkControlValores.Checked)
    End Sub

    Private Sub slueIdBanco_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueIdBanco.QueryCloseUp
        nIdBanco = slueViewIdBanco.GetFocusedRowCellValue("numCdCtaBancaria")
        CargarDocsPendientes(chkControlValores.Checked)
    End Sub

    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
        ' The column read depends on the caller's sIdLineaDomicilio, as the address id column
        ' differs per table.
        nIdDomi = slueViewDomicilio.GetFocusedRowCellValue(sIdLineaDomicilio)
        CargarDocsPendientes(chkControlValores.Checked)
    End Sub

    ''' <summary>
    ''' The grid is rebuilt first, then the five lookups are enabled only while the checkbox is
    ''' ticked.
    ''' </summary>
    Private Sub chkControlValores_CheckedChanged(sender As Object, e As EventArgs) Handles chkControlValores.CheckedChanged
        CargarDocsPendientes(chkControlValores.Checked)

        If chkControlValores.Checked Then
            Valores(True)
        Else
            Valores(False)
        End If
    End Sub

    ''' <summary>
    ''' Enables or disables all five header lookups together.
    ''' </summary>
    Private Sub Valores(ByVal bActivo As Boolean)
        slueFormaPago.Enabled = bActivo
        slueRepresentante.Enabled = bActivo
        slueTransportista.Enabled = bActivo
        slueIdBanco.Enabled = bActivo
        slueDomiEnvio.Enabled = bActivo
    End Sub

    ''' <summary>
    ''' Lists the documents of the stage before the target: a sales order lists quotes, a sales
    ''' delivery note lists orders, a sales invoice lists delivery notes, and the purchase types do
    ''' the same on supplier tables. For example, sTipoDoc "Albarán Venta" with nCodigo 42 gives the
    ''' filter " WHERE PedClientes.numCdCliente=42" and an order grid. Any other sTipoDoc leaves the
    ''' filter and grid as they were. The grid is then made editable for ticking, sorted newest
    ''' first, grouped by the party name and fully expanded.
    ''' </summary>
    Public Sub CargarDocsPendientes(ByVal bFiltrovinculos As Boolean)

        CtlDocumentosII1.cmdIncluirVinculos.Text = "Ocultar Documentos Vinculados"
        CtlDocumentosII1.cmdSoloPend.Appearance.BackColor = Color.LimeGreen
        CtlDocumentosII1.cmdSoloPend.Appearance.ForeColor = Color.White

        CtlDocumentosII1.chkArchivados.Visible = True

        CtlDocumentosII1.cmdIncluirVinculos.Visible = True
        ' This caption is replaced by "DOCUMENTOS PENDIENTES" at the end of the method, which is
        ' what the user finally sees.
        CtlDocumentosII1.lblInfoDoc.Text = "    DOCUMENTOS VINCULADOS "


        Select Case sTipoDoc
            Case "Pedido Venta"
                CtlDocumentosII1.sFiltro = " WHERE PreClientes.numCdCliente=" & nCodigo
                CtlDocumentosII1.InicializaRejillaPresupuestosV()
            Case "Albarán Venta"
                CtlDocumentosII1.sFiltro = " WHERE PedClientes.numCdCliente=" & nCodigo
                CtlDocumentosII1.InicializaRejillaPedidoV()
            Case "Factura Venta"
                CtlDocumentosII1.sFiltro = " WHERE AlbClientes.numCdCliente=" & nCodigo
                CtlDocumentosII1.InicializaRejillaAlbaranV()
            Case "Pedido Compra"
                CtlDocumentosII1.sFiltro = " WHERE PreProveedores.numCdProvedor=" & nCodigo
                CtlDocumentosII1.InicializaRejillaPresupuestosC()
            Case "Albarán Compra"
                CtlDocumentosII1.sFiltro = " WHERE PedProveedores.numCdProvedor=" & nCodigo
                CtlDocumentosII1.InicializaRejillaPedidoC()
            Case "Factura Compra"
                CtlDocumentosII1.sFiltro = " WHERE AlbProveedores.numCdProvedor=" & nCodigo
                CtlDocumentosII1.InicializaRejillaAlbaranC()
        End Select

        CtlDocumentosII1.cmdSoloPend.Visible = False

        ' Editing has to be on so the user can tick rows; the creation code reads the ticks from
        ' the bolSelected column.
        CtlDocumentosII1.BandedGridView1.OptionsBehavior.Editable = True

        CtlDocumentosII1.BandedGridView1.Columns("fecFecha").SortOrder = DevExpress.Data.ColumnSortOrder.Descending

        ' The selection helper is attached to the view; the row-click handler and
        ' btnCrearDoc_Click read the resulting bolSelected values per row.
        Dim GMarks As New Funciones.GridCheckMarksSelection(CtlDocumentosII1.BandedGridView1)


        If sCliPro = "Cliente" Then
            objFunciones.CrearGrupoGRID(CtlDocumentosII1.GridControl, CtlDocumentosII1.BandedGridView1, "strNomCliente", True, 1)
        Else
            objFunciones.CrearGrupoGRID(CtlDocumentosII1.GridControl, CtlDocumentosII1.BandedGridView1, "strNomProve", True, 1)
        End If

        CtlDocumentosII1.BandedGridView1.ExpandAllGroups()

        CtlDocumentosII1.BandedGridView1.OptionsView.ShowViewCaption = False

        CtlDocumentosII1.lblInfoDoc.Text = "    DOCUMENTOS PENDIENTES"

    End Sub

    ''' <summary>
    ''' Inserts one text-only line into the target lines table ahead of each copied source document,
    ''' as a heading naming it. The id from the counter is also used as nNumLineaDocumento, so lines
    ''' keep the order in which ids are drawn. Its reference "." marks it as a non-article line,
    ''' which AltasLineasDetalle checks for elsewhere. Example: target "ConAlbClientes", number
    ''' "P-15", customer document "ABC" gives "Pedido Nº P-15 - Fecha: " plus the date plus " - Nº
    ''' Documento: ABC".
    ''' </summary>
    Private Sub AltasLineaSeparacion(ByVal sNumero As String, ByVal sFecha As Date, ByVal nImporte As Single, ByVal sDocu As String)

        Dim nId As Long
        Dim lCampos As String
        Dim lValores As String
        Dim sSQL As String

        ' Each call draws a new value from the shared line counter.
        nId = objFunciones.Contador("ContadorLineasDocs", "A")

        lCampos = sNombreCampoId
        lValores = nId
        lCampos = lCampos & "," & sCampoDoc
        lValores = lValores & ",'" & objFunciones.UsuarioNum & "'"

        lCampos = lCampos & ",nNumLineaDocumento"
        lValores = lValores & "," & nId

        lCampos = lCampos & ",strReferencia"
        lValores = lValores & ",'.'"
        lCampos = lCampos & ",strLote"
        lValores = lValores & ",''"
        lCampos = lCampos & ",strDescripcion"

        ' With no customer document number the description ends in just the date and a trailing
        ' space.
        If sDocu <> "" Then sDocu = "- Nº Documento: " & sDocu

        ' The wording names the source stage: order lines are headed by a quote, delivery notes by
        ' an order, invoices by a delivery note.
        Select Case sTablaCon
            Case "ConPedClientes", "ConPedProveedores"
                ' The date is turned into text by plain string concatenation, so its format
                ' follows the current culture.
                lValores = lValores & ",'Presupuesto Nº " & TextoSql(sNumero) & " - Fecha: " & sFecha & " " & TextoSql(objFunciones.QuitarNulo(sDocu)) & "'"
            Case "ConAlbClientes", "ConAlbProveedores"
                lValores = lValores & ",'Pedido Nº " & TextoSql(sNumero) & " - Fecha: " & sFecha & " " & TextoSql(objFunciones.QuitarNulo(sDocu)) & "'"
            Case "ConFacClientes", "ConFacProveedores"
                lValores = lValores & ",'Albarán Nº " & TextoSql(sNumero) & " - Fecha: " & sFecha & " " & TextoSql(objFunciones.QuitarNulo(sDocu)) & "'"
        End Select

        sSQL = "INSERT INTO " & sTablaCon & " (" & lCampos & ") VALUES (" & lValores & ")"

        objFunciones.ExecuteSql(sSQL)

    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing or DBNull; otherwise doubles each single quote so the
    ''' text fits inside a quoted SQL literal, e.g. O'Neil becomes O''Neil.
    ''' </summary>
    Private Function TextoSql(ByVal vValor As Object) As String
        If vValor Is Nothing OrElse IsDBNull(vValor) Then Return ""
        Return CStr(vValor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Creation runs in this order: rental date check, confirmation, date outputs, availability
    ''' check, sort, copy loop, notes output, close. Any stop before the loop writes nothing.
    ''' </summary>
    Private Sub btnCrearDoc_Click(sender As Object, e As EventArgs) Handles btnCrearDoc.Click

        ' In rental mode a start date after the return date is refused; the start date is reset to
        ' the return date and the user must press again.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            If (IsDate(dtFechaInicio.EditValue) = True And IsDate(dtFechaDevol.EditValue) = True) Then
                If dtFechaInicio.EditValue > dtFechaDevol.EditValue Then
                    objMsgBoxVoz.Show("La Fecha de Inicio no puede ser Mayor a la Fecha Devolución", False, False, False, "", "")
                    dtFechaInicio.EditValue = dtFechaDevol.EditValue
                    Exit Sub
                End If
            End If
        End If

        ' Anything but Yes leaves the form open with nothing written.
        If objMsgBoxVoz.Show("¿Desea Crear el Documento?", False, True, False, "", "") <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            If IsDate(dtFechaInicio.EditValue) Then
                fFechaInicio = dtFechaInicio.EditValue
            End If
            If IsDate(dtFechaDevol.EditValue) Then
                fFechaDevol = dtFechaDevol.EditValue
            End If
        End If

        ' When both availability flags are on, a selected source document with any line marked
        ' sDispo='NO' stops the whole creation before a single line is copied, naming that
        ' document in the message.
        Select Case sTabla
            Case "PedClientes"
                Dim dat2 As DataTable
                Dim f As New Integer
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And objConfiguracion.struConfiGeneral.BloquearPedDispo Then
                    For f = 0 To CtlDocumentosII1.BandedGridView1.DataRowCount - 1
                        If CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, "bolSelected") = True Then
                            dat2 = objFunciones.LlenarDataTable("SELECT * FROM " & sTablaConVin & " WHERE " & sCampoDocVin & "='" & TextoSql(CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, sCampoDocVin)) & "' AND sDispo='NO'")
                            If dat2.Rows.Count > 0 Then
                                objMsgBoxVoz.Show("ATENCION" & vbCrLf & "No se Puede Pasar este Presupuesto a Pedido" & vbCrLf & "Consulte la Disponibilidad del Material para las Fechas Solicitadas" & vbCrLf & "Presupuesto Nº " & CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, sCampoDocVin), False, False, False, "", "")
                                CerrarFrmEspere()
                                Exit Sub
                            End If
                        End If
                    Next f
                End If
            Case "AlbClientes"
                Dim dat2 As DataTable
                Dim f As New Integer
                If objConfiguracion.struConfiGeneral.ControlDisponibilidad And objConfiguracion.struConfiGeneral.BloquearAlbDispo Then
                    For f = 0 To CtlDocumentosII1.BandedGridView1.DataRowCount - 1
                        If CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, "bolSelected") = True Then
                            dat2 = objFunciones.LlenarDataTable("Select * FROM " & sTablaConVin & " WHERE " & sCampoDocVin & "='" & TextoSql(CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, sCampoDocVin)) & "' AND sDispo='NO'")
                            If dat2.Rows.Count > 0 Then
                                objMsgBoxVoz.Show("ATENCION" & vbCrLf & "No se Puede Pasar este Pedido a Albarán" & vbCrLf & "Consulte la Disponibilidad del Material para las FechasFechas Solicitadas" & vbCrLf & "Pedido Nº " & CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, sCampoDocVin), False, False, False, "", "")
                                CerrarFrmEspere()
                                Exit Sub
                            End If
                        End If
                    Next f
                End If
        End Select

        Dim sSql As String
        ' Sorting by the source document number between BeginSort and EndSort makes the grid
        ' re-sort once, so the loop below walks the rows by handle in that order.
        CtlDocumentosII1.BandedGridView1.BeginSort()
        Try
            CtlDocumentosII1.BandedGridView1.ClearSorting()
            CtlDocumentosII1.BandedGridView1.Columns(sCampoDocVin).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        Finally
            CtlDocumentosII1.BandedGridView1.EndSort()
        End Try


        ' For each ticked row, only source lines not fully served are copied
        ' (numCantidad<>numServidas); a line of 10 with 4 served is copied with 6.
        For f As Integer = 0 To CtlDocumentosII1.BandedGridView1.DataRowCount - 1

            If CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, "bolSelected") = True Then

                sSql = "SELECT * FROM " & sTablaConVin & " WHERE " & sCampoDocVin & "='" & TextoSql(CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, sCampoDocVin)) & "' AND numCantidad<>numServidas "

                ' The heading is inserted before the detail lines so it sits above them in counter
                ' order.
                Call AltasLineaSeparacion(CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, sCampoDocVin), CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, "fecFecha"), CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, "numTotalImporte"), objFunciones.QuitarNulo(CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, "strSuDocumento")))

                Call AltasLineasDetalle(sSql)

                ' Each copied source document is reported to the alerts object for the matching
                ' target type; invoice targets and "Pedido Compra" raise no alert.
                Select Case sTipoDoc
                    Case "Pedido Venta"
                        Call objAvisosAlquiler.PresupuestosConfirmados(CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, sCampoDocVin), True)
                    Case "Albarán Venta"
                        Call objAvisosAlquiler.PedidosClientes(CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, sCampoDocVin), True)
                    Case "Albarán Compra"
                        Call objAvisosAlquiler.SalidasPendientesProve(CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, sCampoDocVin), True)
                End Select

                ' Portes add up across selected rows: 5 and 7 on a starting value of 0 give 12.
                nPortes = nPortes + CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, "numPortes")

                If sNombreCampoPrecio = "numPrecio" Then
                    ' The event id is read from the source header by document number, only when
                    ' the price column is "numPrecio".
                    nIdEvento = objFunciones.Vinculo(sTablaVin, "numIdEvento", sCampoDocVin, CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, sCampoDocVin), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                End If

                nPorDtoPP = CtlDocumentosII1.BandedGridView1.GetRowCellValue(f, "numPorDtoPP")
            End If


            bCrearDocPulsado = True

        Next

        ' The notes box was filled from the last selected row on click but may have been edited,
        ' so the text is read here on creation.
        sObserva = memObservaciones.Text

        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies every row returned by lSql into the target lines table, one new counter id per row,
    ''' with quantity numCantidad minus numServidas. After each insert the source line's numServidas
    ''' is raised by that same amount, so a line of 10 with 4 served is inserted with 6 and left at
    ''' 10 served, no longer pending. It also moves availability records, load orders and
    ''' compra-venta stock for the new line when the configuration asks for it.
    ''' </summary>
    Private Sub AltasLineasDetalle(ByVal lSql As String)

        Dim dat As DataTable
        Dim fila As DataRow
        Dim sCampos As String
        Dim sValores As String
        Dim nIdLin As Long
        Dim nPre As Single
        Dim bControlDisponibilidad As Boolean

        dat = objFunciones.LlenarDataTable(lSql)

        For Each fila In dat.Rows
            nIdLin = objFunciones.Contador("ContadorLineasDocs", "A")

            sCampos = sNombreCampoId
            sValores = nIdLin
            sCampos = sCampos & "," & sCampoDoc
            sValores = sValores & ",'" & objFunciones.UsuarioNum & "'"

            sCampos = sCampos & ",nNumLineaDocumento"
            sValores = sValores & "," & nIdLin

            ' The column holding the source document number depends on the target stage: quote
            ' number on orders, order number on delivery notes, delivery note number on invoices.
            Select Case sTablaCon
                Case "ConPedClientes", "ConPedProveedores"
                    sCampos = sCampos & ",sNumPresupuesto"
                Case "ConAlbClientes", "ConAlbProveedores"
                    sCampos = sCampos & ",sNumPedido"
                Case "ConFacClientes", "ConFacProveedores"
                    sCampos = sCampos & ",sNumAlbaran"
            End Select

            sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(fila(sCampoDocVin))) & "'"

            sCampos = sCampos & "," & sNombreCampoIdVin
            ' The source line id is carried over so the new line stays linked to the line it came
            ' from.
            sValores = sValores & "," & objFunciones.QuitarNuloN(fila(sNombreCampoIdVin))

            sCampos = sCampos & ",strReferencia"
            sValores = sValores & ",'" & TextoSql(fila.Item("strReferencia")) & "'"
            sCampos = sCampos & ",strRefFabricante"
            sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(fila.Item("strRefFabricante"))) & "'"
            sCampos = sCampos & ",strDescripcion"
            sValores = sValores & ",'" & objFunciones.CaracterNoValido(fila.Item("strDescripcion")) & "'"

            sCampos = sCampos & ",numCdAlmacen"
            sValores = sValores & "," & fila.Item("numCdAlmacen")

            sCampos = sCampos & ",numCantidad"
            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numCantidad") - fila.Item("numServidas"), False)

            ' For rental companies copying from orders, an article whose bNoControlDispo value is
            ' True also gets the pending quantity in numDevAlq.
            If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
                Select Case sTipoDocVin
                    Case "Pedido Venta", "Pedido Compra"
                        bControlDisponibilidad = objFunciones.Vinculo("Articulos", "bNoControlDispo", "strReferencia", fila.Item("strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")

                        If bControlDisponibilidad Then
                            sCampos = sCampos & ",numDevAlq"
                            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numCantidad") - fila.Item("numServidas"), False)
                        End If
                End Select
            End If

            ' The price column is copied under the same name it has in the source.
            sCampos = sCampos & "," & sNombreCampoPrecio
            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item(sNombreCampoPrecio), False)

            ' With "numPrecio" the cost, net price and both margin percentages travel too; other
            ' price columns copy only the price and the discount.
            If sNombreCampoPrecio = "numPrecio" Then
                sCampos = sCampos & ",nTpcSobreCoste"
                sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("nTpcSobreCoste"), False)

                sCampos = sCampos & ",nTpcSobreVenta"
                sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("nTpcSobreVenta"), False)

                sCampos = sCampos & ",numPrecioCoste"
                sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numPrecioCoste"), False)

                sCampos = sCampos & ",numPrecioNeto"
                sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numPrecioNeto"), False)

            Else
                nPre = objFunciones.RestaTantoporCiento(fila.Item(sNombreCampoPrecio), fila.Item("numDto"))
            End If

            sCampos = sCampos & ",numDto"
            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numDto"), False)

            sCampos = sCampos & ",numImporte"
            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numImporte"), False)

            sCampos = sCampos & ",numValorDivisa"
            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numValorDivisa"), False)

            sCampos = sCampos & ",numDescuento"
            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numDescuento"), False)

            sCampos = sCampos & ",strCtaConta"
            sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(fila.Item("strCtaConta"))) & "'"
            sCampos = sCampos & ",numTipoIVA"
            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numTipoIVA"), False)
            sCampos = sCampos & ",numTipoRE"
            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numTipoRE"), False)
            sCampos = sCampos & ",numIva"
            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numIva"), False)
            sCampos = sCampos & ",numRe"
            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numRe"), False)
            sCampos = sCampos & ",numTotal"
            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numTotal"), False)

            ' Rental dates are placed inside quotes as text, so their format follows the current
            ' culture.
            If bAlquiler Then
                sCampos = sCampos & ",numDiasAlq"
                sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numDiasAlq"), False)

                sCampos = sCampos & ",numCoeficiente"
                sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numCoeficiente"), False)

                sCampos = sCampos & ",fecFechaInicio"
                sValores = sValores & ",'" & fila.Item("fecFechaInicio") & "'"

                sCampos = sCampos & ",fecFechaFin"
                sValores = sValores & ",'" & fila.Item("fecFechaFin") & "'"

            End If

            ' Only invoice targets carry colour, brand, model and serial numbers.
            Select Case sTablaCon
                Case "ConFacClientes", "ConFacProveedores"
                    sCampos = sCampos & ",strColor"
                    sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(fila.Item("strColor"))) & "'"
                    sCampos = sCampos & ",strMarca"
                    sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(fila.Item("strMarca"))) & "'"
                    sCampos = sCampos & ",strModelo"
                    sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(fila.Item("strModelo"))) & "'"
                    sCampos = sCampos & ",strNumSeries"
                    sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(fila.Item("strNumSeries"))) & "'"
            End Select

            ' CLng turns a Boolean into -1 for True and 0 for False, which is what these flag
            ' columns receive.
            sCampos = sCampos & ",bolNegrita"
            sValores = sValores & "," & CLng(fila.Item("bolNegrita"))
            sCampos = sCampos & ",bolSubRayado"
            sValores = sValores & "," & CLng(fila.Item("bolSubRayado"))
            sCampos = sCampos & ",bolTachado"
            sValores = sValores & "," & CLng(fila.Item("bolTachado"))
            sCampos = sCampos & ",bolItalica"
            sValores = sValores & "," & CLng(fila.Item("bolItalica"))
            sCampos = sCampos & ",strFuenteDescri"
            sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(fila.Item("strFuenteDescri"))) & "'"
            sCampos = sCampos & ",numFuenteSize"
            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numFuenteSize"), False)
            sCampos = sCampos & ",numColorFuente"
            sValores = sValores & "," & objFunciones.PuntosXComas(fila.Item("numColorFuente"), False)
            sCampos = sCampos & ",strGrupoRef"
            sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(fila.Item("strGrupoRef"))) & "'"
            sCampos = sCampos & ",strSubGrupoRef"
            sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(fila.Item("strSubGrupoRef"))) & "'"
            sCampos = sCampos & ",strFormulaDto"
            sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(fila.Item("strFormulaDto"))) & "'"
            sCampos = sCampos & ",bolLote"
            sValores = sValores & "," & CLng(fila.Item("bolLote"))
            sCampos = sCampos & ",strLote"
            sValores = sValores & ",'" & TextoSql(objFunciones.QuitarNulo(fila.Item("strLote"))) & "'"
            sCampos = sCampos & ",nIdLoteCon"
            sValores = sValores & "," & objFunciones.QuitarNuloN(fila.Item("nIdLoteCon"))

            ' The command is built into lSql, so the parameter is reused for the insert and the
            ' update that follows.
            lSql = "INSERT INTO " & sTablaCon & " (" & sCampos & ") VALUES (" & sValores & ")"

            objFunciones.ExecuteSql(lSql)

            'Vemos si hay que añadir las cantidades de servidas en el docuemnto de proveedor o cliente
            lSql = "UPDATE " & sTablaConVin & " SET numServidas=numServidas+(" & objFunciones.PuntosXComas(fila.Item("numCantidad") - fila.Item("numServidas"), False) & ")" _
                & " WHERE strReferencia='" & TextoSql(fila.Item("strReferencia")) & "' AND " & sCampoDocVin & "='" & TextoSql(fila.Item(sCampoDocVin)) & "' AND " & sNombreCampoIdVin & "=" & fila.Item(sNombreCampoIdVin)
            ' The source line is matched by reference, document number and line id before its
            ' served quantity is raised.
            objFunciones.ExecuteSql(lSql)

            ' Availability is moved only for real articles (reference not ".") with valid start
            ' and end dates; only customer order and delivery note targets are handled.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad And fila.Item("strReferencia") <> "." Then
                If IsDate(fila.Item("fecFechaInicio")) And IsDate(fila.Item("fecFechaFin")) Then
                    Dim sDispo As String

                    Select Case sTablaCon
                        Case "ConPedClientes"
                            ' The availability rows of the source quote line are removed and new
                            ' ones are created for the new order line id nIdLin, so the
                            ' reservation follows the line into the new document.
                            lSql = "DELETE FROM ControlDisponibles WHERE nIdLinPresupuesto=" & fila.Item(sNombreCampoIdVin)
                            objFunciones.ExecuteSql(lSql)
                            objDisponibilidad.CrearDisponibilidad("Pedido", objFunciones.UsuarioNum, fila.Item("strReferencia"), nIdLin, fila.Item("numCdAlmacen"), fila.Item("fecFechaInicio"), fila.Item("fecFechaFin"), fila.Item("numCantidad") - fila.Item("numServidas"), "CREAR", Nothing)

                            ' The availability status of the source line is copied onto the new
                            ' line, found by its id and the working document number.
                            sDispo = objFunciones.Vinculo("ConPreClientes", "sDispo", sNombreCampoIdVin, fila.Item(sNombreCampoIdVin), Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

                            lSql = "UPDATE ConPedClientes SET sDispo='" & TextoSql(sDispo) & "' WHERE nIdConPedCliente=" & nIdLin & " AND strNumPedido='" & objFunciones.UsuarioNum & "'"
                            objFunciones.ExecuteSql(lSql)

                        Case "ConAlbClientes"
                            ' Same move for delivery notes: the order line's availability rows are
                            ' replaced by ones keyed to the new delivery note line.
                            lSql = "DELETE FROM ControlDisponibles WHERE nIdLinPedido=" & fila.Item(sNombreCampoIdVin)
                            objFunciones.ExecuteSql(lSql)

                            objDisponibilidad.CrearDisponibilidad("Albarán", objFunciones.UsuarioNum, fila.Item("strReferencia"), nIdLin, fila.Item("numCdAlmacen"), fila.Item("fecFechaInicio"), fila.Item("fecFechaFin"), fila.Item("numCantidad") - fila.Item("numServidas"), "CREAR", Nothing)

                            sDispo = objFunciones.Vinculo("ConPedClientes", "sDispo", sNombreCampoIdVin, fila.Item(sNombreCampoIdVin), Funciones.NumTipoDato.Numero, Funciones.NumTipoDato.Texto, "")

                            lSql = "UPDATE ConAlbClientes SET sDispo='" & TextoSql(sDispo) & "' WHERE nIdConAlbCliente=" & nIdLin & " AND strNumAlbaran='" & objFunciones.UsuarioNum & "'"
                            objFunciones.ExecuteSql(lSql)
                    End Select
                End If
            End If

            ' In "EDITAR" mode, with EAN use configured and a customer order target, each real
            ' article line is added to the load order with its pending quantity, dates and lot.
            If sModoVentana = "EDITAR" Then
                If objConfiguracion.struConfiGeneral.UtilEan And sTablaCon = "ConPedClientes" Then
                    If fila.Item("strReferencia") <> "." Then
                        objOrdenCarga.AñadirReferenciaOrdenCarga(fila.Item("strReferencia"), fila.Item("numCantidad") - fila.Item("numServidas"), fila.Item("strDescripcion"), objFunciones.UsuarioNum, fila.Item("numCdAlmacen"), fila.Item("fecFechaInicio"), fila.Item("fecFechaFin"), objFunciones.QuitarNulo(fila.Item("strLote")))
                    End If
                End If
            End If

            'Mover Compra-Venta a Tienda
            Dim bControlCompraVenta As Boolean
            ' The switch below reads sTablaCon from modCrearDocumentoAuto.struCmposDocu rather
            ' than this form's field, so the stock move depends on that structure describing the
            ' same document.
            bControlCompraVenta = objFunciones.Vinculo("Articulos", "bolCompraVenta", "strReferencia", fila.Item("strReferencia"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Booleano, "")

            If bControlCompraVenta Then
                Select Case modCrearDocumentoAuto.struCmposDocu.sTablaCon
                    ' A customer delivery note takes compra-venta stock out; a supplier delivery
                    ' note brings it in, both for the pending quantity.
                    Case "ConAlbClientes"
                        'Salida
                        objFunciones.MoverAlmacenCompraVenta("SALIDA", fila.Item("strReferencia"), objFunciones.QuitarNuloN(fila.Item("numCdAlmacen")), objFunciones.QuitarNuloN(fila.Item("numCantidad") - fila.Item("numServidas")), 0)
                    Case "ConAlbProveedores"
                        'Entrada
                        objFunciones.MoverAlmacenCompraVenta("ENTRADA", fila.Item("strReferencia"), objFunciones.QuitarNuloN(fila.Item("numCdAlmacen")), objFunciones.QuitarNuloN(fila.Item("numCantidad") - fila.Item("numServidas")), 0)

                End Select

            End If

        Next

    End Sub

    ''' <summary>
    ''' Puts the request and delivery dates of the focused row's source header into the two date
    ''' editors.
    ''' </summary>
    Private Sub DatosIniciales()

        dtFechaInicio.EditValue = objFunciones.Vinculo(sTablaVin, "fecFechaSolicitud", sCampoDocVin, CtlDocumentosII1.BandedGridView1.GetFocusedDataRow.Item(sCampoDocVin), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, "")
        dtFechaDevol.EditValue = objFunciones.Vinculo(sTablaVin, "fecFechaEntrega", sCampoDocVin, CtlDocumentosII1.BandedGridView1.GetFocusedDataRow.Item(sCampoDocVin), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Fecha, "")

    End Sub

    ''' <summary>
    ''' Every lookup popup goes through the same objFunciones.sluePopupIntro.
    ''' </summary>
    Private Sub slueRepresentante_Popup(sender As Object, e As EventArgs) Handles slueRepresentante.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueTransportista_Popup(sender As Object, e As EventArgs) Handles slueTransportista.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueDivisa_Popup(sender As Object, e As EventArgs)
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    Private Sub slueFormaPago_Popup(sender As Object, e As EventArgs) Handles slueFormaPago.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub


    ''' <summary>
    ''' Recomputes the selected total from zero on every click by summing numTotalImporte over
    ''' ticked rows: rows of 100 and 250 give 350. Notes, dates, requester and group are overwritten
    ''' by each ticked row, so the last ticked row in handle order wins. Dates are taken only when
    ''' the cell holds a valid date, keeping earlier values otherwise.
    ''' </summary>
    Private Sub CtlDocumentosII1_EventoRowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles CtlDocumentosII1.EventoRowClick

        Dim IView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        IView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        txtImporteSelec.EditValue = 0
        Dim f As New Integer

        For f = 0 To IView.RowCount
            If IView.GetRowCellValue(f, "bolSelected") = True Then

                txtImporteSelec.EditValue = txtImporteSelec.EditValue + IView.GetRowCellValue(f, "numTotalImporte")
                memObservaciones.Text = objFunciones.QuitarNulo(IView.GetRowCellValue(f, "strObserva"))
                If IsDate(IView.GetRowCellValue(f, "fecFechaEntrega")) Then
                    dtFechaDevol.EditValue = IView.GetRowCellValue(f, "fecFechaEntrega")
                End If

                If IsDate(IView.GetRowCellValue(f, "fecFechaSolicitud")) Then
                    dtFechaInicio.EditValue = IView.GetRowCellValue(f, "fecFechaSolicitud")
                End If

                sSolicita = objFunciones.QuitarNulo(IView.GetRowCellValue(f, "strNomSolicita"))
                sGrupoDoc = objFunciones.QuitarNulo(IView.GetRowCellValue(f, "strGrupoMat"))

            End If
        Next

        ' DoEvents lets the form repaint the new total and fields before the click handling
        ' returns.
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' An empty box is forced back to 0, and a zero total clears the notes; since the row-click
    ''' handler resets the total to 0 before summing, notes shown afterwards come only from ticked
    ''' rows.
    ''' </summary>
    Private Sub txtImporteSelec_EditValueChanged(sender As Object, e As EventArgs) Handles txtImporteSelec.EditValueChanged

        If txtImporteSelec.Text = "" Then
            txtImporteSelec.EditValue = 0
        End If

        If txtImporteSelec.EditValue = 0 Then
            memObservaciones.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Returns the column layout for a movements grid, one entry per column as caption, field name,
    ''' width and data type. The first column's caption is "Nº " followed by sTituloCampoDoc, and
    ''' the document, party code, party name and price columns take the field names passed in.
    ''' </summary>
    Private Function MovimientosGrid(ByVal sTituloCampoDoc As String, ByVal sNombreCampo As String, ByVal sNombreCampoCdCliPro As String, sNombreCampoCliPro As String, ByVal sNombrePrecio As String) As Funciones.DiseñoGrid

        Dim sCliPro As String

        If CtlDocumentosII1.ssTipoComprasVentas = "Ventas" Then
            sCliPro = "Cliente"
        Else
            sCliPro = "Proveedor"
        End If

        MovimientosGrid.sDatosGridView = {{"Nº " & sTituloCampoDoc, sNombreCampo, "115", "Texto"},
                                             {"Fecha", "fecFecha", "95", "Fecha"},
                                             {"Código", sNombreCampoCdCliPro, "70", "Entero"},
                                             {"Nombre", sNombreCampoCliPro, "200", "Texto"},
                                             {"Almacen", "numCdAlmacen", "125", "Entero"},
                                             {"Referencia", "strReferencia", "145", "Texto"},
                                             {" ", "imgImagenes", "25", "Object"},
                                             {" ", "imgEvolRef", "25", "Object"},
                                             {"Descripción", "strDescripcion", "300", "Memo"},
                                             {"Cantidad", "numCantidad", "90", "Cantidad"},
                                             {" ", "imgImagen", "25", "Object"},
                                             {"Pedidas", "numServidas", "90", "Cantidad"},
                                             {"Precio", sNombrePrecio, "95", "Precio"},
                                             {"% Dto.", "numDto", "80", "Porcentaje"},
                                             {"Importe", "numImporte", "95", "Importe"},
                                             {"Días Alquiler", "numDiasAlq", "60", "Entero"},
                                             {"Coeficiente", "numCoeficiente", "70", "Cantidad"},
                                             {"Fecha Inicio", "fecFechaInicio", "95", "Fecha"},
                                             {"Fecha Fin", "fecFechaFin", "95", "Fecha"},
                                             {"Grupo Referencia", "strGrupoRef", "150", "Texto"},
                                             {"SubGrupo Referencia", "strSubGrupoRef", "150", "Texto"}}

    End Function

End Class
