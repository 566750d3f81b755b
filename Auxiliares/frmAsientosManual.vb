' Records manual accounting entries: each line is inserted into the draft table Asientos_tmp and
' shown, grouped by entry number, in grdAsientosView while bolPasado is 0. Validating an entry
' checks that its debit and credit totals match, sets bolPasado to 1 and copies every line into
' XDiario and XsubCta. The second page lists validated entries in BandedGridView2, where a
' double-click reopens one as a draft and Delete removes it from all three tables, unless the
' Vinculo lookup on XDIARIO.BOLTRAS returns True. txtNumAsiento is the shared state: zero means
' the next line starts a new entry, and any other value names the entry being built, validated or
' reopened.
Imports Funciones
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Windows
Imports System.Data.SqlClient

''' <summary>
''' The form keeps no fields of its own, so all state between handlers lives in the controls and in
''' Asientos_tmp.
''' </summary>
Public Class frmAsientosManual
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Clears only the per-line fields. Date, series, concept, document number and entry number
    ''' stay, so consecutive lines of one entry reuse them.
    ''' </summary>
    Private Sub LimpiarCampos()
        slueCuenta.Text = "" : txtTitulo.Text = "" : txtImpDebe.EditValue = 0.0# : txtImpHaber.EditValue = 0.0#
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order, and the first failing check shows its message, moves focus to
    ''' that control and exits before anything is written. When all pass, it builds one INSERT for a
    ''' single line.
    ''' </summary>
    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Dim sInsert As String
        Dim sCampos As String
        Dim sValores As String
        Dim lContador As Long

        If IsDate(dtpFecFecha.EditValue) = False Then
            objMsgBoxVoz.Show("Introduzca una Fecha para El Asiento", False, False, False, "", "")
            dtpFecFecha.Focus() : Exit Sub
        End If
        If slueSerie.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Serie", False, False, False, "", "")
            slueSerie.ShowPopup() : Exit Sub
        End If
        If slueCuenta.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Cuenta Contable", False, False, False, "", "")
            slueCuenta.ShowPopup() : Exit Sub
        End If
        If txtTitulo.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Título para la Cuenta Contable", False, False, False, "", "")
            txtTitulo.Focus() : Exit Sub
        End If
        If txtConcepto.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Concepto", False, False, False, "", "")
            txtConcepto.Focus() : Exit Sub
        End If
        ' Rejects a line only when both amounts are zero. A line with both a debit and a credit
        ' amount passes.
        If txtImpDebe.EditValue = 0 And txtImpHaber.EditValue = 0 Then
            objMsgBoxVoz.Show("Introduzca un Importe en el DEBE ó en el HABER", False, False, False, "", "")
            txtImpDebe.Focus() : Exit Sub
        End If

        sInsert = "INSERT INTO Asientos_tmp ("
        ' The row id comes from ContadorPorMaximo on Asientos_tmp.numId. EditarAsiento and the
        ' Delete key handlers look rows up by this id or by numAsiento.
        sCampos = "numId" : lContador = objFunciones.ContadorPorMaximo("Asientos_tmp", "numId")
        sValores = lContador
        sCampos = sCampos & ",numAsiento"
        ' A zero entry number starts a new entry. Its number comes from the XDiario.ASIEN counter
        ' and is written back to txtNumAsiento, so every later line joins the same entry until
        ' validation resets the box to 0.
        If txtNumAsiento.EditValue = 0 Then
            lContador = objFunciones.ContadorPorMaximo("XDiario", "ASIEN") : txtNumAsiento.EditValue = lContador
        Else
            lContador = CLng(txtNumAsiento.EditValue)
        End If
        sValores = sValores & "," & lContador
        sCampos = sCampos & ",fecFecha"
        ' The date is sent as a quoted day-first text literal, not as a typed parameter.
        sValores = sValores & ",'" & Format(dtpFecFecha.EditValue, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",strSerie"
        ' Single quotes inside text are doubled so the value stays inside its SQL literal. The
        ' same is done for every text column below.
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(slueSerie.Text), "'", "''") & "'"
        sCampos = sCampos & ",strNumDoc"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtNumDoc.Text), "'", "''") & "'"
        sCampos = sCampos & ",strCuenta"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(slueCuenta.Text), "'", "''") & "'"
        sCampos = sCampos & ",strTitulo"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtTitulo.Text), "'", "''") & "'"
        sCampos = sCampos & ",strConcepto"
        sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(txtConcepto.Text), "'", "''") & "'"
        sCampos = sCampos & ",numDebe"
        ' CDbl keeps the amount as Double, about 15 significant digits, so amounts such as
        ' 1234567.89 keep their cents.
        sValores = sValores & "," & objFunciones.PuntosXComas(CDbl(txtImpDebe.EditValue), False)
        ' Both amounts go through PuntosXComas and are concatenated unquoted, as bare numeric
        ' literals.
        sCampos = sCampos & ",numHaber"
        sValores = sValores & "," & objFunciones.PuntosXComas(CDbl(txtImpHaber.EditValue), False)
        sInsert = sInsert & sCampos & ") VALUES (" & sValores & ")"
        objFunciones.ExecuteSql(sInsert)

        ' Focus returns to the account lookup so the next line can be typed straight away.
        LimpiarCampos()
        CargarRejilla()
        slueCuenta.Focus()
    End Sub
    ''' <summary>
    ''' Loads every draft row with bolPasado = 0, whatever its entry number, so unvalidated lines
    ''' from an earlier session show up too.
    ''' </summary>
    Private Sub CargarRejilla()
        Dim sSql As String
        sSql = "SELECT * FROM Asientos_tmp WHERE bolPasado=0"
        CreaColumnsGridAsientos("Asientos_tmp", sSql)
    End Sub

    ''' <summary>
    ''' Each array row gives caption, field name, width and value kind. CrearColumnasGrid builds the
    ''' columns and returns the data source. The column lookups by name that follow rely on those
    ''' field names being in the array.
    ''' </summary>
    Private Sub CreaColumnsGridAsientos(ByVal sTabla As String, ByVal lSql As String)
        Dim sArrayGrid As DiseñoGrid
        sArrayGrid = New DiseñoGrid
        sArrayGrid.sDatosGridView = {{"Asiento", "numAsiento", "100", "Entero"},
                                    {"Serie", "strSerie", "80", "Texto"},
                                    {"Fecha", "fecFecha", "95", "Fecha"},
                                    {"Cuenta", "strCuenta", "90", "Texto"},
                                    {"Título", "strTitulo", "630", "Texto"},
                                    {"Concepto", "strConcepto", "500", "Texto"},
                                    {"Debe", "numDebe", "95", "Importe"},
                                    {"Haber", "numHaber", "95", "Importe"},
                                    {"Nº Documento", "strNumDoc", "120", "Texto"},
                                    {"ID", "numId", "100", "Entero"}}
        grdAsientos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdAsientos, grdAsientosView, "Asientos", sArrayGrid.sDatosGridView, "Listado de Asientos", sTabla, lSql, False, False, False, False, False, Nothing)

        ' Footer totals of debit and credit over all shown rows. They are formatted as currency
        ' with two decimals in the current culture.
        grdAsientosView.Columns("numDebe").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDebe", "{0:c2}")})
        grdAsientosView.Columns("numHaber").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numHaber", "{0:c2}")})
        grdAsientosView.OptionsView.ShowFooter = True
        ' numId is hidden but still loaded, because the Delete key handler reads it from the
        ' focused row.
        grdAsientosView.Columns("numId").Visible = False
        ' Groups by numAsiento, so each entry shows its line count and its own debit and credit
        ' sums in the group row.
        objFunciones.CrearGrupoGRID(grdAsientos, grdAsientosView, "numAsiento", True, 1)
        objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "strConcepto", "Líneas: {0}", DevExpress.Data.SummaryItemType.Count)
        objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "numDebe", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAsientos, grdAsientosView, "numHaber", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        grdAsientosView.ExpandAllGroups()
    End Sub
    ''' <summary>
    ''' Same layout as the draft grid, with slightly different widths, applied to the
    ''' validated-entries view BandedGridView2.
    ''' </summary>
    Private Sub CreaColumnsGridAsientosPas(ByVal sTabla As String, ByVal lSql As String)
        Dim sArrayGrid As DiseñoGrid
        sArrayGrid = New DiseñoGrid
        sArrayGrid.sDatosGridView = {{"Asiento", "numAsiento", "120", "Entero"},
                                    {"Serie", "strSerie", "80", "Texto"},
                                    {"Fecha", "fecFecha", "95", "Fecha"},
                                    {"Cuenta", "strCuenta", "90", "Texto"},
                                    {"Título", "strTitulo", "620", "Texto"},
                                    {"Concepto", "strConcepto", "500", "Texto"},
                                    {"Debe", "numDebe", "95", "Importe"},
                                    {"Haber", "numHaber", "95", "Importe"},
                                    {"Nº Documento", "strNumDoc", "120", "Texto"},
                                    {"ID", "numId", "100", "Entero"}}
        grdAsientosPas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdAsientosPas, BandedGridView2, "Asientos Introducidos Manualmente", sArrayGrid.sDatosGridView, "Listado de Asientos Introducidos Manualmente", sTabla, lSql, False, False, False, False, False, Nothing)
        BandedGridView2.Columns("numDebe").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numDebe", "{0:c2}")})
        BandedGridView2.Columns("numHaber").Summary.AddRange(New GridSummaryItem() {New GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numHaber", "{0:c2}")})
        BandedGridView2.OptionsView.ShowFooter = True
        BandedGridView2.Columns("numId").Visible = False
        objFunciones.CrearGrupoGRID(grdAsientosPas, BandedGridView2, "numAsiento", True, 1)
        objFunciones.CrearSumatorioGrupoGRID(grdAsientosPas, BandedGridView2, "strConcepto", "Líneas: {0}", DevExpress.Data.SummaryItemType.Count)
        objFunciones.CrearSumatorioGrupoGRID(grdAsientosPas, BandedGridView2, "numDebe", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        objFunciones.CrearSumatorioGrupoGRID(grdAsientosPas, BandedGridView2, "numHaber", "{0:c2}", DevExpress.Data.SummaryItemType.Sum)
        BandedGridView2.ExpandAllGroups()
    End Sub
    ''' <summary>
    ''' Reopens a flagged entry as a draft. It deletes the entry's XDiario and XsubCta rows so that
    ''' validating again does not write them a second time.
    ''' </summary>
    Private Sub EditarAsiento()
        Dim sSql As String
        ' The caller has already copied the focused row's numAsiento into txtNumAsiento, so this
        ' UPDATE and the two DELETEs act on the same entry.
        sSql = "UPDATE Asientos_tmp SET bolPasado=0 WHERE numAsiento=" & CLng(txtNumAsiento.EditValue) : objFunciones.ExecuteSql(sSql)
        sSql = "DELETE FROM XDiario WHERE ASIEN=" & BandedGridView2.GetFocusedRowCellValue("numAsiento") : objFunciones.ExecuteSql(sSql)
        clsAuxiliares.Ejecutar("DELETE FROM XsubCta WHERE ASIEN=@ASIEN", New System.Data.SqlClient.SqlParameter("@ASIEN", BandedGridView2.GetFocusedRowCellValue("numAsiento")))
        ' Unlike CargarRejilla, this query has no bolPasado filter. The draft grid shows only the
        ' reopened entry's lines.
        sSql = "SELECT * FROM Asientos_tmp WHERE numAsiento=" & CLng(txtNumAsiento.EditValue) : CreaColumnsGridAsientos("Asientos_tmp", sSql)
        ' Returns to the entry page and swaps which navigation button is visible, as
        ' nbIntroAsiento_ElementClick does.
        NavigationFrame1.SelectedPageIndex = 0 : nbMovimientos.Visible = True : nbIntroAsiento.Visible = False
    End Sub

    ''' <summary>
    ''' Loads only the validated rows, with bolPasado = 1.
    ''' </summary>
    Private Sub CargarRejillaPas()
        Dim sSql As String
        sSql = "SELECT * FROM Asientos_tmp WHERE bolPasado=1"
        CreaColumnsGridAsientosPas("Asientos_tmp", sSql)
    End Sub

    ''' <summary>
    ''' Clears only the line being typed. Lines already inserted stay in Asientos_tmp.
    ''' </summary>
    Private Sub cmdCancelar_Click(sender As Object, e As EventArgs) Handles cmdCancelar.Click
        LimpiarCampos()
    End Sub

    ''' <summary>
    ''' Does nothing when the draft grid is empty. Otherwise it works on the entry in txtNumAsiento,
    ''' which the focused draft row keeps up to date.
    ''' </summary>
    Private Sub cmdValidar_Click(sender As Object, e As EventArgs) Handles cmdValidar.Click
        If grdAsientosView.RowCount = 0 Then Exit Sub
        Dim sSql As String
        Dim oTabla As DataTable
        Dim oRegistro As DataRow

        ' Example: debit lines of 100.00 and 50.00 against one credit line of 150.00 sum to 150
        ' each and pass. A credit of 140.00 would show the message and leave everything unchanged.
        ' The sums are compared exactly, with no tolerance.
        sSql = "SELECT SUM(numDebe) AS Debe, SUM(numHaber) AS Haber FROM Asientos_tmp WHERE numAsiento=" & CLng(txtNumAsiento.EditValue)
        oTabla = objFunciones.LlenarDataTable(sSql)
        ' The aggregate query returns a single row, so this loop runs once.
        For Each oRegistro In oTabla.Rows
            If objFunciones.QuitarNuloN(oRegistro("Debe")) <> objFunciones.QuitarNuloN(oRegistro("Haber")) Then
                objMsgBoxVoz.Show("Asiento Descuadrado, Revíselo antes de Continuar", False, False, False, "", "")
                Exit Sub
            End If
        Next

        ' The flag is set before the copy, so the entry moves off the draft grid once both grids
        ' are reloaded at the end.
        sSql = "UPDATE Asientos_tmp SET bolPasado=1  WHERE numAsiento=" & CLng(txtNumAsiento.EditValue) : objFunciones.ExecuteSql(sSql)

        Dim sCampos As String, sValores As String
        sSql = "SELECT * FROM Asientos_tmp WHERE numAsiento=" & CLng(txtNumAsiento.EditValue)
        oTabla = objFunciones.LlenarDataTable(sSql)
        ' Each draft line yields one XDiario row and one XsubCta row. For example, a three-line
        ' entry writes three rows to each table.
        For Each oRegistro In oTabla.Rows
            sCampos = "ASIEN" : sValores = oRegistro("numAsiento")
            sCampos = sCampos & ",FECHA" : sValores = sValores & ",'" & Format(oRegistro("fecFecha"), "dd/MM/yyyy") & "'"
            sCampos = sCampos & ",sDOCUMENTO" : sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(oRegistro("strNumDoc")), "'", "''") & "'"
            sCampos = sCampos & ",SUBCTA" : sValores = sValores & ",'" & Replace(oRegistro("strCuenta") & "", "'", "''") & "'"
            sCampos = sCampos & ",TITULO" : sValores = sValores & ",'" & Replace(oRegistro("strTitulo") & "", "'", "''") & "'"
            sCampos = sCampos & ",CONCEPTO" : sValores = sValores & ",'" & Replace(oRegistro("strConcepto") & "", "'", "''") & "'"
            sCampos = sCampos & ",EURODEBE" : sValores = sValores & "," & objFunciones.PuntosXComas(CDbl(oRegistro("numDebe")), False)
            sCampos = sCampos & ",EUROHABER" : sValores = sValores & "," & objFunciones.PuntosXComas(CDbl(oRegistro("numHaber")), False)
            sCampos = sCampos & ",MONEDAUSO" : sValores = sValores & ",2"
            ' The series is written to both sCLAVE and SERIE.
            sCampos = sCampos & ",sCLAVE" : sValores = sValores & ",'" & Replace(oRegistro("strSerie") & "", "'", "''") & "'"
            sCampos = sCampos & ",SERIE" : sValores = sValores & ",'" & Replace(oRegistro("strSerie") & "", "'", "''") & "'"
            ' The literal 'Manual' in TABLA marks these journal rows as entered through this form.
            sCampos = sCampos & ",TABLA" : sValores = sValores & ",'Manual'"

            sSql = "INSERT INTO XDiario (" & sCampos & " ) VALUES (" & sValores & ")" : objFunciones.ExecuteSql(sSql)

            ' The XsubCta row carries the account code, title, document, series as CLAVE, and the
            ' entry number used by the DELETEs in EditarAsiento and BandedGridView2_KeyDown.
            sCampos = "COD" : sValores = "'" & Replace(oRegistro("strCuenta") & "", "'", "''") & "'"
            sCampos = sCampos & ",TITULO" : sValores = sValores & ",'" & Replace(oRegistro("strTitulo") & "", "'", "''") & "'"
            sCampos = sCampos & ",sDOCUMENTO" : sValores = sValores & ",'" & Replace(objFunciones.QuitarNulo(oRegistro("strNumDoc")), "'", "''") & "'"
            sCampos = sCampos & ",CLAVE" : sValores = sValores & ",'" & Replace(oRegistro("strSerie") & "", "'", "''") & "'"
            sCampos = sCampos & ",ASIEN" : sValores = sValores & "," & oRegistro("numAsiento")

            sSql = "INSERT INTO XsubCta (" & sCampos & " ) VALUES (" & sValores & ")" : objFunciones.ExecuteSql(sSql)
        Next
        LimpiarCampos()
        ' Resetting the entry number to 0 makes the next accepted line draw a fresh number.
        ' Concept and document number are cleared here because LimpiarCampos keeps them.
        txtNumAsiento.EditValue = 0 : CargarRejilla() : CargarRejillaPas() : txtConcepto.Text = "" : txtNumDoc.Text = "" : txtNumDoc.Focus()
    End Sub

    ''' <summary>
    ''' Fills the account and series lookups before anything else, defaults the date to now, and
    ''' starts with no current entry. Draft rows left from a previous session load at once.
    ''' </summary>
    Private Sub frmAsientosManual_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        objFunciones.InicializaForm(Me, "")
        objSlueGrid.CargarSubCuentas(slueCuentaView, slueCuenta)
        objSlueGrid.CargarSeries("SeriesCli", slueViewSerie, slueSerie, "")
        dtpFecFecha.EditValue = Now()
        txtNumAsiento.EditValue = 0 : CargarRejilla()
    End Sub

    ''' <summary>
    ''' Only warns. The rows stay in Asientos_tmp with bolPasado = 0, and the next Load shows them
    ''' through CargarRejilla.
    ''' </summary>
    Private Sub frmAsientosManual_Closed(sender As Object, e As EventArgs) Handles MyBase.Closed
        If grdAsientosView.RowCount > 0 Then objMsgBoxVoz.Show("Tiene un Asiento Pendiente de Validar. Este será mostrado la Próxima que abra este módulo", False, False, False, "", "")
    End Sub

    ''' <summary>
    ''' Delete removes just the focused line, by numId. Its entry's other lines remain.
    ''' </summary>
    Private Sub BandedGridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles grdAsientosView.KeyDown
        Dim sSql As String
        Dim iRes As MsgBoxResult
        If grdAsientosView.RowCount = 0 Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            iRes = objMsgBoxVoz.Show("¿Desea Eliminar la Línea del Asiento?", False, True, False, "", "")
            If iRes = MsgBoxResult.Yes Then
                sSql = "DELETE FROM Asientos_tmp WHERE numId=" & grdAsientosView.GetFocusedRowCellValue("numId")
                objFunciones.ExecuteSql(sSql) : LimpiarCampos() : CargarRejilla() : slueCuenta.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refuses while any draft rows exist, so only one entry is open for editing at a time. It also
    ''' refuses when Vinculo on XDIARIO.BOLTRAS returns True for the focused entry.
    ''' </summary>
    Private Sub BandedGridView2_DoubleClick(sender As Object, e As EventArgs) Handles BandedGridView2.DoubleClick
        Dim bRes As Boolean

        If grdAsientosView.RowCount > 0 Then
            objMsgBoxVoz.Show("Se ha encontrado un Asiento en Modo Altas ó Edición. Valídelo antes de continuar.", False, False, False, "", "")
        Else
            If BandedGridView2.RowCount = 0 Then Exit Sub
            bRes = objFunciones.Vinculo("XDIARIO", "BOLTRAS", "ASIEN", BandedGridView2.GetFocusedRowCellValue("numAsiento"), NumTipoDato.Numero, NumTipoDato.Booleano, "")
            If bRes = True Then
                objMsgBoxVoz.Show("Asiento contabilizado, No se puede Editar", False, False, False, "", "")
            Else
                txtNumAsiento.EditValue = BandedGridView2.GetFocusedRowCellValue("numAsiento")
                EditarAsiento()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes a whole validated entry. Other keys and an empty grid exit before any lookup.
    ''' </summary>
    Private Sub BandedGridView2_KeyDown(sender As Object, e As KeyEventArgs) Handles BandedGridView2.KeyDown
        Dim sSql As String
        Dim iRes As MsgBoxResult
        Dim bRes As Boolean
        If BandedGridView2.RowCount = 0 Then Exit Sub
        If e.KeyCode <> Keys.Delete Then Exit Sub
        ' The lookup runs only for the Delete key. On an entry with the flag set, the message
        ' is shown.
        bRes = objFunciones.Vinculo("XDIARIO", "BOLTRAS", "ASIEN", BandedGridView2.GetFocusedRowCellValue("numAsiento"), NumTipoDato.Numero, NumTipoDato.Booleano, "")
        If bRes = True Then
            objMsgBoxVoz.Show("Asiento contabilizado, No se puede eliminar", False, False, False, "", "")
        Else
            If e.KeyCode = Keys.Delete Then
                iRes = objMsgBoxVoz.Show("¿Desea Eliminar el Asiento?", False, True, False, "", "")
                If iRes = MsgBoxResult.Yes Then
                    ' Removes the entry from the draft table, XDiario and XsubCta, by entry number.
                    sSql = "DELETE FROM Asientos_tmp WHERE numAsiento=" & BandedGridView2.GetFocusedRowCellValue("numAsiento")
                    objFunciones.ExecuteSql(sSql)
                    sSql = "DELETE FROM XDiario WHERE ASIEN=" & BandedGridView2.GetFocusedRowCellValue("numAsiento")
                    objFunciones.ExecuteSql(sSql)
                    clsAuxiliares.Ejecutar("DELETE FROM XsubCta WHERE ASIEN=@ASIEN", New System.Data.SqlClient.SqlParameter("@ASIEN", BandedGridView2.GetFocusedRowCellValue("numAsiento")))
                    ' Only the validated grid is reloaded, since the draft grid is not affected.
                    CargarRejillaPas()
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Page 1 holds the validated entries, and they are reloaded on every visit so recent
    ''' validations appear.
    ''' </summary>
    Private Sub nbMovimientos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbMovimientos.ElementClick
        NavigationFrame1.SelectedPageIndex = 1
        nbMovimientos.Visible = False : nbIntroAsiento.Visible = True
        CargarRejillaPas()
    End Sub

    ''' <summary>
    ''' Going back to the entry page does not reload the draft grid.
    ''' </summary>
    Private Sub nbIntroAsiento_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbIntroAsiento.ElementClick
        NavigationFrame1.SelectedPageIndex = 0
        nbMovimientos.Visible = True : nbIntroAsiento.Visible = False
    End Sub

    ''' <summary>
    ''' Popup behaviour of the account lookup is delegated to sluePopupIntro.
    ''' </summary>
    Private Sub slueCuenta_Popup(sender As Object, e As EventArgs) Handles slueCuenta.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Each time focus leaves the account box, the title is looked up from SubCuentas by code,
    ''' overwriting any title the user typed.
    ''' </summary>
    Private Sub slueCuenta_LostFocus(sender As Object, e As EventArgs) Handles slueCuenta.LostFocus
        txtTitulo.Text = objFunciones.Vinculo("SubCuentas", "strTitulo", "strCodigo", slueCuenta.Text, NumTipoDato.Cadena, NumTipoDato.Cadena, "")
    End Sub
    ''' <summary>
    ''' Enter jumps from the account to the concept.
    ''' </summary>
    Private Sub slueCuenta_KeyDown(sender As Object, e As KeyEventArgs) Handles slueCuenta.KeyDown
        If e.KeyCode = Keys.Enter Then txtConcepto.Focus()
    End Sub

    ''' <summary>
    ''' Keeps txtNumAsiento in step with the focused draft row, so validation acts on the focused
    ''' entry when several are pending. Null or zero values leave the box unchanged.
    ''' </summary>
    Private Sub grdAsientosView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles grdAsientosView.FocusedRowChanged
        If objFunciones.QuitarNuloN(grdAsientosView.GetFocusedRowCellValue("numAsiento")) <> 0 Then txtNumAsiento.EditValue = grdAsientosView.GetFocusedRowCellValue("numAsiento")
    End Sub

    ''' <summary>
    ''' Custom-paints headers only for editable columns in an editable view. It draws a gold border,
    ''' fills the area inside it by one pixel with a vertical gradient, then draws the caption and
    ''' any visible glyphs. Setting Handled stops the default painting. The colours depend on the
    ''' active palette, and any other palette keeps the appearance's existing colours.
    ''' </summary>
    Private Sub grdAsientosView_CustomDrawColumnHeader(sender As Object, e As ColumnHeaderCustomDrawEventArgs) Handles grdAsientosView.CustomDrawColumnHeader
        If ReferenceEquals(e.Column, Nothing) Then Exit Sub
        Dim bounds As Rectangle, brush As Brush
        If e.Column.OptionsColumn.AllowEdit And DirectCast(grdAsientosView.OptionsBehavior, ColumnViewOptionsBehavior).Editable Then
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                e.Column.AppearanceHeader.BackColor = Color.Gold : e.Column.AppearanceHeader.BackColor2 = Color.Gold : e.Column.AppearanceHeader.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                e.Column.AppearanceHeader.BackColor = Color.DarkGoldenrod : e.Column.AppearanceHeader.BackColor2 = Color.DarkGoldenrod : e.Column.AppearanceHeader.ForeColor = Color.White
            End If

            e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical
            bounds = e.Bounds
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            brush = e.Cache.GetGradientBrush(bounds, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            bounds.Inflate(-1, -1)
            e.Graphics.FillRectangle(brush, bounds)
            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
            For Each val As DrawElementInfo In e.Info.InnerElements
                If val.Visible Then
                    ObjectPainter.DrawObject(e.Cache, val.ElementPainter, val.ElementInfo)
                End If
            Next
            e.Handled = True
        Else
            ' Non-editable headers get transparent colours and are left to the default painter.
            e.Column.AppearanceHeader.BackColor = Color.Transparent : e.Column.AppearanceHeader.BackColor2 = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Same header painting as grdAsientosView_CustomDrawColumnHeader, applied to the
    ''' validated-entries view.
    ''' </summary>
    Private Sub BandedGridView2_CustomDrawColumnHeader(sender As Object, e As ColumnHeaderCustomDrawEventArgs) Handles BandedGridView2.CustomDrawColumnHeader
        If ReferenceEquals(e.Column, Nothing) Then Exit Sub
        Dim bounds As Rectangle, brush As Brush
        If e.Column.OptionsColumn.AllowEdit And DirectCast(BandedGridView2.OptionsBehavior, ColumnViewOptionsBehavior).Editable Then
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                e.Column.AppearanceHeader.BackColor = Color.Gold : e.Column.AppearanceHeader.BackColor2 = Color.Gold : e.Column.AppearanceHeader.ForeColor = Color.Black
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                e.Column.AppearanceHeader.BackColor = Color.DarkGoldenrod : e.Column.AppearanceHeader.BackColor2 = Color.DarkGoldenrod : e.Column.AppearanceHeader.ForeColor = Color.White
            End If


            e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical
            bounds = e.Bounds
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            brush = e.Cache.GetGradientBrush(bounds, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            bounds.Inflate(-1, -1)
            e.Graphics.FillRectangle(brush, bounds)
            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
            For Each val As DrawElementInfo In e.Info.InnerElements
                If val.Visible Then
                    ObjectPainter.DrawObject(e.Cache, val.ElementPainter, val.ElementInfo)
                End If
            Next
            e.Handled = True
        Else
            e.Column.AppearanceHeader.BackColor = Color.Transparent : e.Column.AppearanceHeader.BackColor2 = Color.Transparent
        End If
    End Sub

End Class
