' Runs a per-warehouse barcode inventory count. Each scanned EAN's first read is recorded in
' InventarioCodBar and stamped on Articulos_Ean.fFechaInventario, and the warehouse's
' Articulos_Ean rows are shown in a grouped, colour-coded grid. The selected warehouse is held in
' nAlma and shared by every query, so changing it in the lookup reloads the grid. A scan flows
' from the KeyDown handler to BuscarCodigoBarras and then to CargarListadoEan, which rebuilds the
' grid after each new read. Grid edits write notes and confirmed stock back, double-clicking the
' print column prints a label, and the password-checked new-inventory button clears the
' warehouse's reads.
Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars.Navigation
Imports Funciones
Imports Informes

Public Class frmInvenCodBar
    ''' <summary>
    ''' Starts at 1 until a warehouse is picked; it goes into every SELECT, INSERT, UPDATE and
    ''' DELETE here, and into the stock table name built in CellValueChanged.
    ''' </summary>
    Dim nAlma As Integer = 1
    ''' <summary>
    ''' False on the first CargarListadoEan call and True afterwards; it is passed to
    ''' CrearColumnasGrid so the first grid build can be told apart from reloads.
    ''' </summary>
    Dim bPrimera As Boolean
    ''' <summary>
    ''' Accumulator for the custom "Leídas" summary; it is reset at each Start, so groups are
    ''' counted one after another through this single field.
    ''' </summary>
    Dim TotalLeido As Double
    ''' <summary>
    ''' Name of the last clicked grid column, written by RowCellClick and read by DoubleClick, so
    ''' the click must arrive before the double-click for printing to trigger.
    ''' </summary>
    Dim sColListado As String
    ''' <summary>
    ''' Win32 import that sets the Windows default printer by name through the ANSI entry point; it
    ''' is called just before label printing so the report goes to the user's label printer.
    ''' </summary>
    <DllImport("winspool.drv", CharSet:=CharSet.Ansi, EntryPoint:="SetDefaultPrinterA", ExactSpelling:=True, SetLastError:=True)>
    Public Shared Function SetDefaultPrinter(
        <MarshalAs(UnmanagedType.VBByRefStr)> ByRef pszPrinter As String) As Boolean
    End Function

    ''' <summary>
    ''' When the warehouse lookup closes, the focused row's numCdAlmacen becomes the current
    ''' warehouse and the grid is rebuilt for it.
    ''' </summary>
    Private Sub slueAlmacen_Closed(sender As Object, e As ClosedEventArgs) Handles slueAlmacen.Closed
        nAlma = slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen")
        CargarListadoEan()

    End Sub

    ''' <summary>
    ''' Every time the form is activated, focus returns to the search box.
    ''' </summary>
    Private Sub frmInvenCodBar_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        scBuscar.Focus()
    End Sub

    ''' <summary>
    ''' Sets up the search control, band-grid events and both lookups before the first
    ''' CargarListadoEan call, so the grid loads with everything already wired.
    ''' </summary>
    Private Sub frmInvenCodBar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")

        Dim Dis As DiseñoGrid

        objBuscarGrid.InicializaControlBuscar(GridListado, GridListadoView, Name, scBuscar, False)

        clsColorearRejilla = New clsEventosBANDEDGRID(GridListadoView, False)
        objSlueGrid.CargarAlmacen(slueViewAlmacen, slueAlmacen, "")

        Dim sSql As String
        sSql = "SELECT sNombreReport, sDescripcion FROM InformesNew WHERE sGrupo='Etiquetas'"

        Dis = New DiseñoGrid
        ' sNombreReport serves as both display and value member, so slueFormatos.Text is the
        ' report name handed to MuestraFormatos when printing.
        Dis.sDatosGridView = {{"Nombre", "sNombreReport", "200", "Texto"},
                              {"Descripción", "sDescripcion", "200", "Texto"}}

        objDesignerGridBand.EnviarDiseñorComboSearch(Dis, slueFormatosView, slueFormatos, sSql, "InformesNew", "Diseños de Etiquetas", 600, 300)
        slueFormatos.Properties.DisplayMember = "sNombreReport"
        slueFormatos.Properties.ValueMember = "sNombreReport"

        ' The grid must be editable, otherwise CellValueChanged never fires for notes and stock.
        GridListadoView.OptionsBehavior.Editable = True

        CargarListadoEan()

    End Sub

    ''' <summary>
    ''' Enter ends a scan. A code whose first two characters are "83" is looked up in
    ''' ArticulosAgrupacionEanDetail, and each strEan found is placed in the text box and processed
    ''' as if scanned alone. If no rows match, nothing is recorded and the scanned text stays in the
    ''' box.
    ''' </summary>
    Private Sub txtCodBarras_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodBarras.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Microsoft.VisualBasic.Left(txtCodBarras.Text, 2) = "83" Then
                AbrirFrmEspere()
                Dim sSql As String
                sSql = "SELECT strEan, bolConfirCantLaser, nCantiAgrupacion FROM ArticulosAgrupacionEanDetail WHERE strCodBarrasAgrupacion='" & txtCodBarras.Text.Replace("'", "''") & "'"
                Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
                If dt.Rows.Count > 0 Then
                    txtCodBarras.Visible = False
                    For Each dr As DataRow In dt.Rows
                        txtCodBarras.Text = dr("strEan")
                        BuscarCodigoBarras()
                    Next
                    txtCodBarras.Visible = True
                End If
                CerrarFrmEspere()
            Else
                BuscarCodigoBarras()
            End If
        End If
    End Sub
    ''' <summary>
    ''' A duplicate read of an EAN already in InventarioCodBar for this warehouse does nothing, not
    ''' even a sound. An EAN with no reference gives the error sound. A known EAN is inserted with a
    ''' counter ID and today's date, stamped on Articulos_Ean, the grid is reloaded and the OK sound
    ''' plays.
    ''' </summary>
    Private Sub BuscarCodigoBarras()
        Dim sSql As String
        sSql = "SELECT strEan FROM InventarioCodBar WHERE strEan='" & txtCodBarras.Text.Replace("'", "''") & "' AND numCdAlmacen=" & nAlma
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count = 0 Then
            ' An empty result from this lookup is taken as "EAN not in Articulos_Ean".
            Dim sCod As String = objFunciones.Vinculo("Articulos_Ean", "strReferencia", "strEan", txtCodBarras.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
            If sCod <> "" Then
                Dim nID As Long
                ' The counter supplies the numID for the new InventarioCodBar row.
                nID = objFunciones.Contador("InventarioCodBar", "A")
                Dim sCampos, sDatos As String
                sCampos = "numID"
                sDatos = nID
                sCampos = sCampos & ",strEan"
                sDatos = sDatos & ",'" & txtCodBarras.Text.Replace("'", "''") & "'"
                sCampos = sCampos & ",fFechaInventario"
                sDatos = sDatos & ",'" & Format(Now, "dd/MM/yyyy") & "'"
                sCampos = sCampos & ",numCdAlmacen"
                sDatos = sDatos & "," & nAlma
                objFunciones.ExecuteSql("INSERT INTO InventarioCodBar (" & sCampos & ") VALUES (" & sDatos & ")")
                ' Writes the same date to Articulos_Ean so the grid colouring and the "Leídas"
                ' count reflect the read; if the EAN has no row for this warehouse, the update
                ' changes nothing but the insert above remains.
                objFunciones.ExecuteSql("UPDATE Articulos_Ean SET fFechaInventario='" & Format(Now, "dd/MM/yyyy") & "' WHERE strEan='" & txtCodBarras.Text.Replace("'", "''") & "' AND numCdAlmacen=" & nAlma)
                CargarListadoEan()
                objMsgBoxVoz.AlertaSonoraOK("")
            Else
                objMsgBoxVoz.AlertaSonoraError("")
            End If
        End If
        ' The box is cleared on every path so the next scan starts empty; in the grouping loop the
        ' next strEan simply overwrites it.
        txtCodBarras.Text = ""
        txtCodBarras.Focus()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole grid from Articulos_Ean for nAlma, newest inventory date first. It runs
    ''' after each new read, warehouse change, inventory reset and filter click.
    ''' </summary>
    Private Sub CargarListadoEan()
        Dim sSql As String
        Dim ds As New DataSet
        Dim Dis As DiseñoGrid

        Dis = New DiseñoGrid
        Dim sFiltro As String
        sFiltro = ""

        sSql = "SELECT strNumSerie, strNumSerieFabrica, numID, strReferencia, strDescripcion, strCodFamilia, strCodSubFamilia, bolConfirCantLaser, numStock, fFechaInventario, fFechaUltLeida, strEan, numCdAlmacen, nAgendaPend, nReparaciones, strObservaciones" _
               & " FROM Articulos_Ean" _
               & " WHERE numCdAlmacen=" & nAlma _
               & " ORDER BY fFechaInventario DESC"
        ' Each row gives caption, field, width and editor type. imgImprimir and bAñadido are not
        ' in the SELECT; the DoubleClick handler matches the column name "colimgImprimir" to
        ' print.
        Dis.sDatosGridView = {{" ", "imgImprimir", "25", "Object"},
                            {"Referencia", "strReferencia", "100", "Texto"},
                            {"Descripción", "strDescripcion", "250", "Texto"},
                            {"EAN", "strEan", "90", "Texto"},
                            {"Nº Serie", "strNumSerie", "125", "Texto"},
                            {"Nº Fabricante", "strNumSerieFabrica", "125", "Texto"},
                            {"Ultimo Registro", "fFechaUltLeida", "90", "Fecha"},
                            {"Fecha Inventario", "fFechaInventario", "90", "Fecha"},
                            {"Confirmar Cantidad", "bolConfirCantLaser", "100", "CheckBox"},
                            {"Stock", "numStock", "90", "Entero"},
                            {"S.AT.", "nReparaciones", "90", "Entero"},
                            {"Perdída", "nAgendaPend", "90", "Entero"},
                            {"Notas", "strObservaciones", "300", "Texto"},
                            {"Familia", "strCodFamilia", "200", "Texto"},
                            {"Sub Familia", "strCodSubFamilia", "300", "Texto"},
                            {"Almacen", "numCdAlmacen", "90", "Entero"},
                            {"id", "numID", "90", "Entero"},
                            {"Añadido", "bAñadido", "90", "CheckBox"}}

        GridListado.DataSource = objDesignerGridBand.CrearColumnasGrid(GridListado, GridListadoView, "Listado EAN", Dis.sDatosGridView, "Listado EAN", "Articulos_Ean", sSql, False, bPrimera, False, False, False, Nothing)
        bPrimera = True

        sSql = "SELECT strCdFamilia, strDescripcion From Familias Order By strCdFamilia "
        ' Lookup editors on the family, warehouse and subfamily columns show descriptions next to
        ' the stored codes.
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridListadoView, "strCdFamilia", "Código", 80, "strDescripcion", "Familia", 150, "strCodFamilia", False, False, False, "", "", 0, 0, 0)
        sSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridListadoView, "numCdAlmacen", "Almacen", 80, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, 0, 0)

        sSql = "SELECT strCdSubFamilia, strDescripcion FROM SubFamilias ORDER BY strCdSubFamilia "
        objDesignerGridBand.LlenarSlueEnGridView(sSql, GridListadoView, "strCdSubFamilia", "Código", 80, "strDescripcion", "SubFamilia", 150, "strCodSubFamilia", False, False, False, "", "", 0, 0, 0)

        ' numID and bAñadido stay in the grid but hidden, because CellValueChanged reads bAñadido.
        GridListadoView.Columns("numID").Visible = False
        GridListadoView.Columns("bAñadido").Visible = False

        ' Groups by family, then subfamily, then description, and all groups are expanded so every
        ' row is visible after each reload.
        objFunciones.CrearTRESGruposGRID(GridListado, GridListadoView, "strCodFamilia", "strCodSubFamilia", "strDescripcion", True, 2, 2, 2)

        GridListadoView.ExpandAllGroups()

        ' The footer sum is cleared before being added, so repeated reloads do not stack duplicate
        ' summaries.
        GridListadoView.Columns("numStock").Summary.Clear()
        GridListadoView.OptionsView.ShowFooter = True
        GridListadoView.Columns("numStock").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {
            New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numStock", "{0:n0}")})

        objFunciones.CrearSumatorioGrupoGRID(GridListado, GridListadoView, "numStock", "{0:n0}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(GridListado, GridListadoView, "nReparaciones", "{0:n0}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(GridListado, GridListadoView, "nAgendaPend", "{0:n0}", DevExpress.Data.SummaryItemType.Sum)
        ' A custom group summary on fFechaInventario is computed in CustomSummaryCalculate; for
        ' example, a group of 5 rows with 3 dated shows "Leídas: 3".
        objFunciones.CrearSumatorioGrupoGRID(GridListado, GridListadoView, "fFechaInventario", "Leídas: {0}", DevExpress.Data.SummaryItemType.Custom)

    End Sub
    ''' <summary>
    ''' The grid calls this in phases: Start resets the counter, Calculate adds 1 for each row whose
    ''' fFechaInventario is a date, and Finalize publishes the count.
    ''' </summary>
    Private Sub GridListadoView_CustomSummaryCalculate(sender As Object, e As DevExpress.Data.CustomSummaryEventArgs) Handles GridListadoView.CustomSummaryCalculate
        Dim View As GridView = TryCast(sender, GridView)
        Dim ColumnID As Integer = Convert.ToInt32(TryCast(e.Item, DevExpress.XtraGrid.GridSummaryItem).Tag)

        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Start Then
            TotalLeido = 0
        End If
        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate Then
            If IsDate(View.GetRowCellValue(e.RowHandle, "fFechaInventario")) Then
                TotalLeido += 1
            End If
        End If
        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Finalize Then
            e.TotalValue = TotalLeido
        End If

    End Sub
    ''' <summary>
    ''' Acts only when the last clicked column is the print column. It requires a label format,
    ''' switches the default printer, skips rows without a reference, asks for confirmation, then
    ''' prints directly or with preview depending on chkVistaPrevia.
    ''' </summary>
    Private Sub GridListadoView_DoubleClick(sender As Object, e As EventArgs) Handles GridListadoView.DoubleClick
        Dim view = TryCast(sender, GridView)
        Select Case sColListado
            Case "colimgImprimir"
                If slueFormatos.Text = "" Then
                    objMsgBoxVoz.Show("Seleccione un Formato de Etiquetas", False, False, False, "", "")
                    slueFormatos.ShowPopup()
                    Exit Sub
                End If
                ' The printer is switched before the confirmation, so it stays switched even if
                ' the user answers No.
                SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strEtiqueta)

                ' In VB, Nothing compares equal to "", so a missing reference also ends here.
                If view.GetFocusedRowCellValue("strReferencia") = "" Then
                    Exit Sub
                End If

                Dim result As MsgBoxResult
                result = objMsgBoxVoz.Show("¿Desea Imprimir el Código de Barras: " & Chr(13) & Chr(10) & view.GetFocusedRowCellValue("strEan") & "?", False, True, False, "", "")
                If result = MsgBoxResult.Yes Then

                    Dim sql As String

                    sql = "SELECT * FROM Articulos_Ean WHERE Articulos_Ean.strEan='" & TextoSql(view.GetFocusedRowCellValue("strEan")) & "'"

                    Dim dt As DataTable = objFunciones.LlenarDataTable(sql)

                    ' The label query is not filtered by warehouse, so it is run once, for the first
                    ' Articulos_Ean row with this EAN.
                    If dt.Rows.Count > 0 Then
                        Dim dr As DataRow = dt.Rows(0)
                        ' The only difference between the two calls is the fourth argument: False
                        ' when the preview box is unchecked, True when it is checked.
                        If Not chkVistaPrevia.Checked Then
                            objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas", " WHERE Articulos_Ean.strEan='" & TextoSql(dr("strEan")) & "'", False, "")
                        Else
                            objInformes.MuestraFormatos(slueFormatos.Text, "Etiquetas", " WHERE Articulos_Ean.strEan='" & TextoSql(dr("strEan")) & "'", True, "")
                        End If
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Remembers which column was clicked so DoubleClick can decide whether to print.
    ''' </summary>
    Private Sub GridListadoView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles GridListadoView.RowCellClick
        sColListado = e.Column.Name
    End Sub
    ''' <summary>
    ''' Reloads the grid whenever this check box changes.
    ''' </summary>
    Private Sub chkTodos_CheckedChanged(sender As Object, e As EventArgs)
        CargarListadoEan()
    End Sub
    ''' <summary>
    ''' Colours only the fFechaInventario cell. It is green when the row is dated and both
    ''' nAgendaPend and nReparaciones are 0, orange when it is dated but either is non-zero (e.g.
    ''' nAgendaPend = 1), and red when it has no date.
    ''' </summary>
    Private Sub GridListadoView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridListadoView.RowCellStyle
        If e.Column.FieldName = "fFechaInventario" Then
            If IsDate(GridListadoView.GetRowCellValue(e.RowHandle, "fFechaInventario")) And GridListadoView.GetRowCellValue(e.RowHandle, "nAgendaPend") = 0 And GridListadoView.GetRowCellValue(e.RowHandle, "nReparaciones") = 0 Then
                e.Appearance.BackColor = Color.LimeGreen
                e.Appearance.ForeColor = Color.White
            Else
                If IsDate(GridListadoView.GetRowCellValue(e.RowHandle, "fFechaInventario")) Then
                    e.Appearance.BackColor = Color.Orange
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The entry in txtDesbloqueo must match the user's stored sClaveBlocSalidasAlma before the
    ''' reset is offered. Once confirmed, only the current warehouse's reads are deleted and its
    ''' inventory dates nulled, so its cells turn red on reload.
    ''' </summary>
    Private Sub btnNuevo_ElementClick(sender As Object, e As NavElementEventArgs) Handles btnNuevo.ElementClick
        Dim sPass As String
        sPass = objFunciones.Vinculo("ConfiguracionUsuarios", "sClaveBlocSalidasAlma", "numIdUsuario", objFunciones.UsuarioNum, NumTipoDato.Numerico, NumTipoDato.Texto, "")
        If sPass <> txtDesbloqueo.Text Then
            objMsgBoxVoz.Show("Introduzca la Contraseña", False, False, False, "", "")
            txtDesbloqueo.Focus()
        Else
            Dim sSql As String
            Dim result As MsgBoxResult
            result = objMsgBoxVoz.Show("NUEVO INVENTARIO" & Chr(13) & Chr(10) & Chr(13) & Chr(10) &
                                       "NOTA:" & Chr(13) & Chr(10) &
                                       "Se Eliminarán Todos los Códigos de Barras que tenga Leídos" & Chr(13) & Chr(10) &
                                       "¿Desea Continuar?", False, True, False, "", "")
            If result = MsgBoxResult.Yes Then
                sSql = "DELETE FROM InventarioCodBar WHERE numCdAlmacen=" & nAlma
                objFunciones.ExecuteSql(sSql)
                sSql = "UPDATE Articulos_Ean SET fFechaInventario=NULL WHERE numCdAlmacen=" & nAlma
                objFunciones.ExecuteSql(sSql)
                CargarListadoEan()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Notes are saved by EAN and warehouse as soon as they are edited. Stock edits go through the
    ''' checks below.
    ''' </summary>
    Private Sub GridListadoView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles GridListadoView.CellValueChanged
        If e.Column.FieldName = "strObservaciones" Then
            Dim sql = "UPDATE Articulos_Ean SET strObservaciones='" & objFunciones.CaracterNoValido(GridListadoView.GetRowCellValue(e.RowHandle, "strObservaciones")) & "' WHERE strEan='" & TextoSql(GridListadoView.GetRowCellValue(e.RowHandle, "strEan")) & "' AND numCdAlmacen=" & nAlma
            objFunciones.ExecuteSql(sql)
        End If

        ' Rows flagged bAñadido cannot take stock: any non-zero value is refused and set back to
        ' 0. The zero check lets the reset finish quietly if it raises this handler again.
        If e.Column.FieldName = "numStock" And GridListadoView.GetRowCellValue(e.RowHandle, "bAñadido") = True Then
            If GridListadoView.GetRowCellValue(e.RowHandle, "numStock") = 0 Then Exit Sub
            objMsgBoxVoz.Show("No se puede Modificar el Stock de un Código Añadido", False, False, False, "", "")
            GridListadoView.SetRowCellValue(e.RowHandle, "numStock", 0)
            Exit Sub
        End If

        ' A zero is saved only on rows with bolConfirCantLaser set; on the other rows it is the
        ' reset value and nothing is written.
        If e.Column.FieldName = "numStock" Then
            If GridListadoView.GetRowCellValue(e.RowHandle, "numStock") = 0 AndAlso Not (GridListadoView.GetRowCellValue(e.RowHandle, "bolConfirCantLaser") = True) Then Exit Sub
            If GridListadoView.GetRowCellValue(e.RowHandle, "bolConfirCantLaser") = True Then
                Dim sql As String
                ' For rows confirmed by quantity, the stock goes to the per-warehouse table named
                ' from nAlma (warehouse 3 gives Almacen3), keyed by IdArticulo equal to the
                ' reference. Articulos_Ean is then updated to keep both in step.
                sql = "UPDATE Almacen" & nAlma & " SET numStock=" & objFunciones.PuntosXComas(CSng(GridListadoView.GetRowCellValue(e.RowHandle, "numStock")), False) & " WHERE IdArticulo='" & TextoSql(GridListadoView.GetRowCellValue(e.RowHandle, "strReferencia")) & "'"
                objFunciones.ExecuteSql(sql)
                sql = "UPDATE Articulos_Ean SET numStock=" & objFunciones.PuntosXComas(CSng(GridListadoView.GetRowCellValue(e.RowHandle, "numStock")), False) & ",bolConfirCantLaser=1 WHERE strEan='" & TextoSql(GridListadoView.GetRowCellValue(e.RowHandle, "strEan")) & "' AND numCdAlmacen=" & nAlma
                objFunciones.ExecuteSql(sql)
            Else
                ' Other rows hold single-unit barcodes, so a non-zero stock entry is refused and
                ' reset to 0.
                objMsgBoxVoz.Show("No se puede Modificar el Stock de un Código de Barras Unitario", False, False, False, "", "")
                GridListadoView.SetRowCellValue(e.RowHandle, "numStock", 0)
            End If
        End If

    End Sub

    Private Sub GridListadoView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridListadoView.KeyDown
    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing or DBNull into an empty string, and doubled single quotes
    ''' keep the value inside one SQL string literal.
    ''' </summary>
    Private Function TextoSql(valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' The filter button just rebuilds the grid for the current warehouse.
    ''' </summary>
    Private Sub btnFiltrar_Click(sender As Object, e As EventArgs) Handles btnFiltrar.Click
        CargarListadoEan()
    End Sub
End Class
