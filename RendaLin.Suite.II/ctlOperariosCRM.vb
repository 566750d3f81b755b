' A user control that lists event expense lines, joined to their event and their operator, in a
' banded grid. Users tick "paid", set the payment date and edit notes, and each edit is written
' straight back to CRM_GastosEvento. The radio group and the grouping checkbox both call
' Seleccionar, which picks a WHERE clause and a grouping mode and rebuilds the grid through
' EventosCRM. An edit passes through CellValueChanging, which sends Enter to commit it, and then
' CellValueChanged, which issues one UPDATE keyed by numID.
Imports System.Data.SqlClient

Public Class ctlOperariosCRM

    ''' <summary>
    ''' Set to the focused cell's display text each time CellValueChanging fires.
    ''' </summary>
    Dim sAntiguoValor As String

    ''' <summary>
    ''' When True, the next CellValueChanged resets it to False and writes nothing to the database.
    ''' </summary>
    Dim bCanceloCambio As Boolean = False

    ''' <summary>
    ''' sFiltro is spliced between the joins and ORDER BY, so it must be empty or a complete clause
    ''' with a leading space. nGrupo 0 groups by operator and then paid, 1 by operator only, and any
    ''' other value adds no grouping. Grouping applies only while chkGrupos is checked.
    ''' </summary>
    Public Sub EventosCRM(ByVal sFiltro As String, ByVal nGrupo As Byte)

        Dim sSELECT As String
        Dim objDise As New Funciones.DiseñoGrid
        ' The inner join keeps only expenses whose event exists. The left join keeps expenses with
        ' no operator, and for those sOper is null. Name and surname are joined with no separator,
        ' and the newest events come first.
        sSELECT = "SELECT CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.bolPagado, 
                CRM_GastosEvento.fecFechaPago, CRM_GastosEvento.strNotas, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.sLugar, CRM_Eventos.nCdCliente, 
                CRM_Eventos.numIdUsuario, Operarios.strNombre + Operarios.strApellidos AS sOper, CRM_GastosEvento.numCdOperario FROM CRM_GastosEvento INNER JOIN
                CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID LEFT OUTER JOIN Operarios ON CRM_GastosEvento.numCdOperario = Operarios.numCodigo " & sFiltro & " ORDER BY  CRM_Eventos.fFechaEvento DESC"

        ' Each entry is caption, field, width and format kind. numCdOperario and sOper share the
        ' caption "Operario", and the code column is hidden below.
        objDise.sDatosGridView = {{"Operario", "numCdOperario", "150", "Entero"}, {"Operario", "sOper", "150", "Texto"}, {"Usuario", "numIdUsuario", "150", "Entero"}, {"F. Evento", "fFechaEvento", "105", "FechaLetras"}, {"Lugar", "sLugar", "300", "Memo"}, {"id", "numID", "50", "Entero"}, {"id Evento", "numIdEvento", "50", "Entero"}, {"Importe", "numGastos", "90", "Importe"}, {"Concepto del Pago", "strConcepto", "200", "Memo"}, {"Pagado", "bolPagado", "20", "CheckBox"}, {"F. Pago", "fecFechaPago", "90", "Fecha"}, {"Nombre", "strNombreCliente", "250", "Memo"}, {"Notas", "strNotas", "350", "Memo"}}
        CRMGrid.DataSource = objDesignerGridBand.CrearColumnasGrid(CRMGrid, CRMGridView, "Eventos", objDise.sDatosGridView, "Listado de Eventos", "CRM_GastosEvento", sSELECT, False, False, False, False, False, Nothing)

        CRMGridView.OptionsView.ShowViewCaption = False

        ' These id columns stay in the data source though hidden, and CellValueChanged reads numID
        ' from the row to key every UPDATE.
        CRMGridView.Columns.Item("numID").Visible = False
        CRMGridView.Columns.Item("numIdEvento").Visible = False
        CRMGridView.Columns.Item("numCdOperario").Visible = False

        sSELECT = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        ' Shows numIdUsuario through a lookup on ConfiguracionUsuarios, displaying strUsuario
        ' beside the code.
        objDesignerGridBand.LlenarSlueEnGrid(sSELECT, CRMGridView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)

        ' The footer total uses two decimals, while the group totals added next use currency
        ' format.
        CRMGridView.Columns.Item("numGastos").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numGastos", "{0:n2}")})
        objFunciones.CrearSumatorioGrupoGRID(CRMGrid, CRMGridView, "numGastos", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        CRMGridView.OptionsView.ShowFooter = True

        ' These three columns are opened for editing here; what the other columns allow comes from
        ' the grid helper.
        CRMGridView.OptionsBehavior.Editable = True
        CRMGridView.Columns.Item("fecFechaPago").OptionsColumn.AllowEdit = True
        CRMGridView.Columns.Item("bolPagado").OptionsColumn.AllowEdit = True
        CRMGridView.Columns.Item("strNotas").OptionsColumn.AllowEdit = True

        ' When grouped, the operator name is hidden as a column because it already shows in the
        ' group rows.
        If chkGrupos.Checked = True Then

            CRMGridView.Columns.Item("sOper").Visible = False

            Select Case nGrupo
                Case 0
                    objFunciones.CrearDOSGruposGRID(CRMGrid, CRMGridView, "sOper", "bolPagado", True, 2, 2)
                Case 1
                    objFunciones.CrearGrupoGRID(CRMGrid, CRMGridView, "sOper", True, 1)
            End Select
        Else
            CRMGridView.Columns.Item("sOper").Visible = True
        End If

    End Sub

    Private Sub CRMGridView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles CRMGridView.CellValueChanged
        Dim objView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        Dim sUPDATE As String
        Dim sNotas As String = ""

        Dim sSELECTAnt As String
        Dim oDsAnt As DataTable
        Dim oDrwAnt As DataRow
        'Variable Para capturar el valor Antes de Cambiarlo
        Dim oValorAntiguo As Object

        ' A pending cancel consumes one change event without touching the database.
        If bCanceloCambio Then
            bCanceloCambio = False
        Else
            ' The column's FieldName is used directly as the table column, so only columns that
            ' belong to CRM_GastosEvento can be edited through this handler.
            sSELECTAnt = "SELECT " & e.Column.FieldName & " FROM CRM_GastosEvento WHERE numID=" & CRMGridView.GetRowCellValue(e.RowHandle, "numID")
            oDsAnt = objFunciones.LlenarDataTable(sSELECTAnt)

            ' An old value is captured only when exactly one row matches; otherwise oValorAntiguo
            ' stays Nothing.
            If oDsAnt.Rows.Count = 1 Then
                oDrwAnt = oDsAnt.Rows(0)
                'Capturamos el valor Antes de Cambiarlo
                oValorAntiguo = oDrwAnt(e.Column.FieldName)
            End If

            ' Strings and dates are quoted after passing through CaracterNoValido. Single, Decimal
            ' and Int32 values go through QuitarNuloN, CDec and PuntosXComas and are written
            ' unquoted. For example, ticking Pagado on numID 42 runs "UPDATE CRM_GastosEvento SET
            ' bolPagado=1, fecFechaPago='<today>' WHERE numID =42".
            Select Case e.Column.ColumnType
                Case Type.GetType("System.String"), Type.GetType("System.DateTime")
                    sUPDATE = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & CRMGridView.GetRowCellValue(e.RowHandle, "numID")
                Case Type.GetType("System.Single"), Type.GetType("System.Decimal"), Type.GetType("System.Int32")
                    sUPDATE = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CDec(objFunciones.QuitarNuloN(e.Value)), False) & " WHERE numID =" & CRMGridView.GetRowCellValue(e.RowHandle, "numID")
                Case Type.GetType("System.Boolean")
                    If e.Value = True Then
                        ' Marking a line paid also stamps today's date, formatted dd/MM/yyyy, as
                        ' the payment date.
                        sUPDATE = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=1, fecFechaPago='" & Format(Now, "dd/MM/yyyy") & "' WHERE numID =" & CRMGridView.GetRowCellValue(e.RowHandle, "numID")
                        ' Shows the stamped date in the focused row, so the grid matches what was
                        ' written.
                        objView.SetFocusedRowCellValue("fecFechaPago", Format(Now, "dd/MM/yyyy"))
                    Else
                        ' Unticking stores 0 but leaves any existing payment date in place.
                        sUPDATE = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=0 WHERE numID =" & CRMGridView.GetRowCellValue(e.RowHandle, "numID")
                    End If
            End Select
            ' Each edit runs at once as one statement; there is no separate save step.
            objFunciones.ExecuteSql(sUPDATE)
        End If

    End Sub

    ''' <summary>
    ''' Sends Enter so that the edit commits, and CellValueChanged fires, as soon as a value is
    ''' picked. This happens for LookUpEdit editors and for DateTime, Boolean and Int32 columns.
    ''' </summary>
    Private Sub CRMGridView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles CRMGridView.CellValueChanging

        sAntiguoValor = CRMGridView.GetFocusedDisplayText()

        ' Nothing is sent while the auto-filter row is visible.
        If Not CRMGridView.OptionsView.ShowAutoFilterRow Then
            ' A column with no ColumnEdit raises on the EditorTypeName access, and the empty Catch
            ' swallows that error.
            Try
                If CRMGridView.Columns.Item(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{ENTER}")
                End If
            Catch ex As Exception
            End Try
            Select Case e.Column.ColumnType
                Case Type.GetType("System.DateTime"), Type.GetType("System.Boolean"), Type.GetType("System.Int32")
                    SendKeys.Send("{ENTER}")
            End Select

        End If

    End Sub

    ''' <summary>
    ''' Rows whose event date is earlier than now get white-on-red Pagado and payment-date cells.
    ''' The test uses column Name, not FieldName.
    ''' </summary>
    Private Sub CRMGridView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles CRMGridView.RowCellStyle
        Dim View As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)

        ' The comparison includes the time of day, so an event stored at 00:00 today is already
        ' painted red at 10:00 today.
        If View.GetRowCellValue(e.RowHandle, "fFechaEvento") < Now() Then

            If e.Column.Name = "colbolPagado" Or e.Column.Name = "colfecFechaPago" Then
                e.Appearance.ForeColor = System.Drawing.Color.White
                e.Appearance.BackColor = System.Drawing.Color.Red
            End If
        End If

    End Sub

    ''' <summary>
    ''' Load only sets up row colouring and the search box; rows appear once Seleccionar runs from
    ''' the radio group or the checkbox.
    ''' </summary>
    Private Sub ctlOperariosCRM_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        clsColorearRejilla = New clsEventosBANDEDGRID(CRMGridView, False)

        objBuscarGrid.InicializaControlBuscar(CRMGrid, CRMGridView, Name, ctlBuscar, True)

    End Sub

    Private Sub rgOpciones_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rgOpciones.SelectedIndexChanged
        Seleccionar(rgOpciones.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Every option excludes the "Gastos Interno" concept. Option 0 also keeps lines without an
    ''' operator and uses two-level grouping, while options 1 to 8 require numCdOperario&lt;&gt;0
    ''' and group by operator only. Date options compare against today as dd/MM/yyyy text with
    ''' strict &lt; and &gt;.
    ''' </summary>
    Private Sub Seleccionar(nOpcion As Int32)
        ' The wait form is closed even when the index matches no case and the grid is left
        ' unchanged.
        AbrirFrmEspere()

        Select Case nOpcion
            Case 0
                EventosCRM(" WHERE CRM_GastosEvento.strConcepto<>'Gastos Interno' ", 0)
                lblSelec.Text = "     MOSTRANDO TODOS LOS OPERARIOS"
            Case 1
                EventosCRM(" WHERE CRM_GastosEvento.strConcepto<>'Gastos Interno' AND CRM_GastosEvento.bolPagado=0 AND CRM_GastosEvento.numCdOperario<>0 ", 1)
                lblSelec.Text = "     MOSTRANDO TODOS LOS OPERARIOS PENDIENTES DE PAGO"
            Case 2
                EventosCRM(" WHERE CRM_GastosEvento.strConcepto<>'Gastos Interno' AND CRM_GastosEvento.bolPagado=1 AND CRM_GastosEvento.numCdOperario<>0 ", 1)
                lblSelec.Text = "     MOSTRANDO TODOS LOS OPERARIOS CON EL PAGO REALIZADO"
            Case 3
                EventosCRM(" WHERE CRM_GastosEvento.strConcepto<>'Gastos Interno' AND CRM_GastosEvento.numCdOperario<>0 AND fFechaEvento<'" & Format(Now, "dd/MM/yyyy") & "'", 1)
                lblSelec.Text = "     MOSTRANDO TODOS LOS OPERARIOS CON FECHA ANTERIOR"
            Case 4
                EventosCRM(" WHERE CRM_GastosEvento.strConcepto<>'Gastos Interno' AND CRM_GastosEvento.numCdOperario<>0 AND fFechaEvento>'" & Format(Now, "dd/MM/yyyy") & "'", 1)
                lblSelec.Text = "     MOSTRANDO TODOS LOS OPERARIOS CON FECHA POSTERIOR"
            Case 5
                EventosCRM(" WHERE CRM_GastosEvento.strConcepto<>'Gastos Interno' AND CRM_GastosEvento.bolPagado=0 AND CRM_GastosEvento.numCdOperario<>0 AND fFechaEvento<'" & Format(Now, "dd/MM/yyyy") & "'", 1)
                lblSelec.Text = "     MOSTRANDO TODOS LOS OPERARIOS PENDIENTES DE FAGO CON FECHA ANTERIOR"
            Case 6
                EventosCRM(" WHERE CRM_GastosEvento.strConcepto<>'Gastos Interno' AND CRM_GastosEvento.bolPagado=0 AND CRM_GastosEvento.numCdOperario<>0 AND fFechaEvento>'" & Format(Now, "dd/MM/yyyy") & "'", 1)
                lblSelec.Text = "     MOSTRANDO TODOS LOS OPERARIOS PENDIENTES DE FAGO CON FECHA POSTERIOR"
            Case 7
                EventosCRM(" WHERE CRM_GastosEvento.strConcepto<>'Gastos Interno' AND CRM_GastosEvento.bolPagado=1 AND CRM_GastosEvento.numCdOperario<>0 AND fFechaEvento<'" & Format(Now, "dd/MM/yyyy") & "'", 1)
                lblSelec.Text = "     MOSTRANDO TODOS LOS OPERARIOS CON EL PAGO REALIZADO CON FECHA ANTERIOR"
            Case 8
                EventosCRM(" WHERE CRM_GastosEvento.strConcepto<>'Gastos Interno' AND CRM_GastosEvento.bolPagado=1 AND CRM_GastosEvento.numCdOperario<>0 AND fFechaEvento>'" & Format(Now, "dd/MM/yyyy") & "'", 1)
                lblSelec.Text = "     MOSTRANDO TODOS LOS OPERARIOS CON EL PAGO REALIZADO CON FECHA POSTERIOR"
        End Select

        CerrarFrmEspere()

    End Sub

    ''' <summary>
    ''' Changing grouping reruns the current option, so the whole grid is rebuilt from the database.
    ''' </summary>
    Private Sub chkGrupos_CheckedChanged(sender As Object, e As EventArgs) Handles chkGrupos.CheckedChanged
        Seleccionar(rgOpciones.SelectedIndex)
    End Sub

End Class
