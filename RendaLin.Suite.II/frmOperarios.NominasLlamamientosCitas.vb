' Keeps one operator's form in step with the database across several tabs: the operator list
' filtered by technician family, the payroll lines from event expenses, the history of call-ups
' with an attached PDF, and the calendar appointments. Each tab builds its grid from a SQL query
' through objDesignerGridBand.CrearColumnasGrid, filtered by the operator code in
' txtCodigo.EditValue. Grid edits are written back straight away from the CellValueChanged
' handlers. Attaching or removing a call-up PDF changes the table and then calls llamamientos()
' again, so the icon and the green row style follow the stored bAceptado flag. Form-level flags
' bPrimeraNom and bCanceloCambio carry state between calls.
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.Widget
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Vinculo gets the Tecnicos table, its code and description fields, and the chosen family
    ''' name, and its result is used as the technician code. The list of operators is then loaded
    ''' again with only that technician's operators.
    ''' </summary>
    Private Sub CtlBusquedas1_TileItemBarFamilias() Handles CtlBusquedas1.TileItemBarFamilias
        Dim sNumTecnico As String = objFunciones.Vinculo("Tecnicos", "numCdTecnico", "strDescripcion", CtlBusquedas1.sNombreFamilia, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
        ' The unclassified family is mapped to code 0, so the filter becomes " WHERE
        ' Operarios.numCdTecnico=0".
        If CtlBusquedas1.sNombreFamilia = "SIN CLASIFICAR" Then sNumTecnico = 0
        Dim lWhere As String
        lWhere = " WHERE Operarios.numCdTecnico=" & sNumTecnico
        CargarFicheroOperarios(lWhere)
        CtlBusquedas1.cboTipo.Text = ""
    End Sub
#Region "Pestaña Nóminas"

    ''' <summary>
    ''' Builds the payroll grid for the current operator from the event expense rows joined to their
    ''' events. It then adds the footer totals and opens a few columns for editing, which
    ''' grdNominasView_CellValueChanged saves.
    ''' </summary>
    Private Sub Nominas()
        Dim lSql As String
        Dim Columnas As Funciones.DiseñoGrid = Nothing

        ' A code of 0 means no operator is loaded, so the grid is left as it is.
        If txtCodigo.EditValue = 0 Then
            Exit Sub
        End If

        ' This runs only when an earlier load has already filled the grid. It clears the old total
        ' before the grid is built again.
        If grdNominasView.RowCount > 0 Then
            grdNominasView.Columns("numGastos").Summary.Clear()
        End If

        ' Newest events come first, and the days within one event stay in ascending order, so a
        ' multi-day event reads top to bottom.
        lSql = "SELECT DISTINCT  CRM_GastosEvento.numID, CRM_GastosEvento.numIdEvento, CRM_GastosEvento.strConcepto, CRM_GastosEvento.numGastos, CRM_GastosEvento.numCdOperario, " &
               "CRM_GastosEvento.strNotas, CRM_GastosEvento.fDiaEvento, CRM_Eventos.strNombreCliente, CRM_Eventos.fFechaEvento, CRM_Eventos.fFechaEventoFin, " &
               "CRM_Eventos.sLugar, CRM_Eventos.nCdCliente, CRM_GastosEvento.strNumHojaRuta, CRM_GastosEvento.strCategoria," &
               "CRM_GastosEvento.numImporteIRPF, CRM_GastosEvento.numImporteTC1, CRM_GastosEvento.numTotIrpfTc1, CRM_GastosEvento.numTotalNomina, CRM_GastosEvento.strNumNomina " &
               "FROM CRM_GastosEvento INNER JOIN CRM_Eventos ON CRM_GastosEvento.numIdEvento = CRM_Eventos.numID  WHERE CRM_GastosEvento.numCdOperario=" & txtCodigo.EditValue &
               " ORDER BY  CRM_Eventos.fFechaEvento DESC, CRM_GastosEvento.fDiaEvento ASC"

        ' Each entry gives a caption, a field name, a width and a format kind. The field names
        ' must match the query columns, because the code below and the edit handler find columns
        ' by these names.
        Columnas.sDatosGridView = {{"Nombre", "strNombreCliente", "200", "Memo"}, {"Fecha Inicio", "fFechaEvento", "105", "FechaLetras"},
                                   {"Fecha Fin", "fFechaEventoFin", "105", "FechaLetras"}, {"Lugar", "sLugar", "250", "Memo"},
                                   {"id", "numID", "50", "Entero"}, {"id Evento", "numIdEvento", "50", "Entero"},
                                   {"Día Evento", "fDiaEvento", "105", "FechaLetras"},
                                   {"Nº Nómina", "strNumNomina", "120", "Texto"}, {"Importe IRPF", "numImporteIRPF", "100", "Importe"},
                                   {"Importe TC1", "numImporteTC1", "100", "Importe"}, {"Importe TC1+IRPF", "numTotIrpfTc1", "100", "Importe"},
                                   {"Importe Día", "numGastos", "100", "Importe"}, {"Total Nómina", "numTotalNomina", "110", "Importe"},
                                   {"Asiste de...", "strConcepto", "200", "Memo"},
                                   {"Notas", "strNotas", "250", "Memo"},
                                   {"Nº Hoja Ruta", "strNumHojaRuta", "120", "Texto"}}
        ' bPrimeraNom is passed in, so the first build and later rebuilds can act differently.
        grdNominas.DataSource = objDesignerGridBand.CrearColumnasGrid(grdNominas, grdNominasView, "Eventos Operario: " & txtNombre.Text, Columnas.sDatosGridView, "Listado de Eventos", "CRM_GastosEvento", lSql, False, bPrimeraNom, False, False, False, Nothing)

        grdNominasView.OptionsView.ShowViewCaption = False
        ' numID and numIdEvento are hidden but stay in the grid, because the edit handler reads
        ' numID to target its UPDATE.
        grdNominasView.Columns("numID").Visible = False
        grdNominasView.Columns("numIdEvento").Visible = False

        Dim sConsulta As String = "SELECT numIdUsuario, strUsuario FROM ConfiguracionUsuarios"
        ' Adds a user lookup built from ConfiguracionUsuarios, keyed on numIdUsuario.
        objDesignerGridBand.LlenarSlueEnGrid(sConsulta, grdNominasView, "numIdUsuario", "Código", 80, "strUsuario", "Nombre", 150, "numIdUsuario", False, False, False, "", "", 0, False, Nothing)

        ' Each amount column is cleared and then given one Sum item with two decimals. Running
        ' Nominas again therefore replaces the footer totals instead of stacking copies.
        grdNominasView.Columns("numGastos").Summary.Clear()
        grdNominasView.Columns("numGastos").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numGastos", "{0:n2}")})
        grdNominasView.Columns("numImporteIRPF").Summary.Clear()
        grdNominasView.Columns("numImporteIRPF").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteIRPF", "{0:n2}")})
        grdNominasView.Columns("numImporteTC1").Summary.Clear()
        grdNominasView.Columns("numImporteTC1").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numImporteTC1", "{0:n2}")})
        grdNominasView.Columns("numTotalNomina").Summary.Clear()
        grdNominasView.Columns("numTotalNomina").Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "numTotalNomina", "{0:n2}")})
        grdNominasView.OptionsView.ShowFooter = True

        'Habilitamos la edición
        grdNominasView.OptionsBehavior.Editable = True
        ' Only these columns are opened for editing. Each change that is committed goes to
        ' grdNominasView_CellValueChanged and is saved there.
        grdNominasView.Columns("strNotas").OptionsColumn.AllowEdit = True
        grdNominasView.Columns("strNumNomina").OptionsColumn.AllowEdit = True
        grdNominasView.Columns("numImporteIRPF").OptionsColumn.AllowEdit = True
        grdNominasView.Columns("numImporteTC1").OptionsColumn.AllowEdit = True
        grdNominasView.Columns("strNotas").OptionsColumn.AllowEdit = True

        ' The saved column layout is applied only on the first build. After that bPrimeraNom stays
        ' True, so later reloads keep the layout the user has now.
        If Not bPrimeraNom Then
            objBuscarGrid.CargaConfiguracionPosicionColGrid(grdNominas, grdNominasView)
        End If
        bPrimeraNom = True

    End Sub

    ''' <summary>
    ''' Saves one edited payroll cell to CRM_GastosEvento. The SQL literal is chosen by the column's
    ''' data type, and the row is found by its numID.
    ''' </summary>
    Private Sub grdNominasView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdNominasView.CellValueChanged
        Dim View As BandedGridView = TryCast(sender, BandedGridView)
        Dim lSql As String
        ' When bCanceloCambio is set, the next change is skipped once and the flag is cleared, so
        ' no UPDATE is sent for it.
        If bCanceloCambio Then
            bCanceloCambio = False
            Exit Sub
        End If

        'Ponemos el código para cuando cambia y cancela
        Select Case e.Column.ColumnType
            ' Text and dates are quoted after CaracterNoValido has processed the value.
            Case System.Type.GetType("System.String"), System.Type.GetType("System.DateTime")
                lSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdNominasView.GetRowCellValue(e.RowHandle, "numID")
            Case System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal"), System.Type.GetType("System.Int32")
                ' Numeric values are converted to Decimal and written with a dot as decimal separator.
                lSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CDec(e.Value), False) & " WHERE numID =" & grdNominasView.GetRowCellValue(e.RowHandle, "numID")
            ' Boolean cells are stored as 1 or 0.
            Case System.Type.GetType("System.Boolean")
                Dim lValor As String = "0"
                If e.Value = True Then
                    lValor = "1"
                End If
                lSql = "UPDATE CRM_GastosEvento SET " & e.Column.FieldName & "=" & lValor & " WHERE numID =" & grdNominasView.GetRowCellValue(e.RowHandle, "numID")

        End Select
        Debug.Print(lSql)
        objFunciones.ExecuteSql(lSql)

        ' A change to IRPF or TC1 recomputes both totals in the database for every row with the
        ' same route sheet number and operator, not only the edited row. Example: IRPF 10, TC1 5
        ' and numGastos 100 give numTotalNomina 115 and numTotIrpfTc1 15.
        If e.Column.FieldName = "numImporteIRPF" Or e.Column.FieldName = "numImporteTC1" Then
            ' The route sheet number gets its quotes doubled so it can be embedded, and & "" turns
            ' a null value into an empty string.
            lSql = "UPDATE CRM_GastosEvento SET numTotalNomina= numImporteIRPF+numImporteTC1+numGastos, numTotIrpfTc1=numImporteIRPF+numImporteTC1 WHERE strNumHojaRuta ='" & Replace(grdNominasView.GetRowCellValue(e.RowHandle, "strNumHojaRuta") & "", "'", "''") & "' AND numCdOperario=" & grdNominasView.GetRowCellValue(e.RowHandle, "numCdOperario")
            objFunciones.ExecuteSql(lSql)
            ' SetRowCellValue raises CellValueChanged again, so these totals are also written to
            ' the edited row through the numeric branch. They are not IRPF or TC1, so this block
            ' does not run a second time.
            View.SetRowCellValue(e.RowHandle, "numTotalNomina", grdNominasView.GetRowCellValue(e.RowHandle, "numImporteIRPF") + grdNominasView.GetRowCellValue(e.RowHandle, "numImporteTC1") + grdNominasView.GetRowCellValue(e.RowHandle, "numGastos"))
            View.SetRowCellValue(e.RowHandle, "numTotIrpfTc1", grdNominasView.GetRowCellValue(e.RowHandle, "numImporteIRPF") + grdNominasView.GetRowCellValue(e.RowHandle, "numImporteTC1"))
        End If

    End Sub
#End Region

#Region "Pestaña Llamamientos"
    ''' <summary>
    ''' The grid is loaded before the navigation switches to the call-up page.
    ''' </summary>
    Private Sub nbLlamamientos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbLlamamientos.ElementClick
        llamamientos()
        NavigationUtilidades.SelectedPageIndex = 8
        CambiarColorBoton(8)
    End Sub


    ''' <summary>
    ''' Loads the call-up history for the current operator. The imgPDF column is not in the query;
    ''' grdLlamamientosView_CustomUnboundColumnData fills it.
    ''' </summary>
    Private Sub llamamientos()
        Dim dsTrn As New DataSet
        Dim Columnas As Funciones.DiseñoGrid = Nothing

        Dim lSql As String = "SELECT  numID, numCodigo, strNombre, strCif, strSS, fLlamamiento, fEnvio, strUsuario, bAceptado FROM Operarios_Llamamientos WHERE numCodigo=" & txtCodigo.EditValue

        Columnas.sDatosGridView = {{"numID", "numID", "80", "Entero"}, {"F. Llamamiento", "fLlamamiento", "150", "Fecha"}, {"F. Envío", "fEnvio", "150", "Fecha"}, {"Aceptado", "bAceptado", "90", "CheckBox"}, {" ", "imgPDF", "25", "Object"}}

        grdLlamamientos.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(grdLlamamientos, grdLlamamientosView, "Histórico de Llamamientos al Operario", Columnas.sDatosGridView, "Histórico de Llamamientos al Operario " & txtNombre.Text, "Operarios_Llamamientos", lSql, False, False, False, False, False, Nothing)

        ' numID stays in the grid while hidden, because the attach, open and delete actions find
        ' the row by it.
        grdLlamamientosView.Columns("numID").Visible = False

    End Sub

#End Region
#Region "Pestaña Citas"
    Private Sub nbCitas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCitas.ElementClick
        Citas()
        NavigationUtilidades.SelectedPageIndex = 9
        CambiarColorBoton(9)
    End Sub
#End Region
#Region "Pestaña Permisos App"
    ''' <summary>
    ''' No data is loaded here; the page opens with the focus in the admin password box.
    ''' </summary>
    Private Sub nbPermisosApp_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPermisosApp.ElementClick
        NavigationUtilidades.SelectedPageIndex = 10
        CambiarColorBoton(10)

        txtClaveAdmin.Focus()
    End Sub
#End Region

    ''' <summary>
    ''' Saves a changed checkbox, in practice bAceptado, to Operarios_Llamamientos as 1 or 0.
    ''' </summary>
    Private Sub grdLlamamientosView_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles grdLlamamientosView.CellValueChanged

        'Ponemos el código para cuando cambia y cancela
        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.Boolean")
                Dim lValor As String = "0"
                If e.Value = True Then
                    lValor = "1"
                End If
                lSql = "UPDATE Operarios_Llamamientos SET " & e.Column.FieldName & "=" & lValor & " WHERE numID =" & grdLlamamientosView.GetRowCellValue(e.RowHandle, "numID")

        End Select
        Debug.Print(lSql)
        objFunciones.ExecuteSql(lSql)
    End Sub
    ''' <summary>
    ''' Outside of auto-filter mode, a change in a date, checkbox or integer cell sends TAB to move
    ''' to the next cell. This commits the editor, so CellValueChanged saves the value at once.
    ''' </summary>
    Private Sub grdLlamamientosView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdLlamamientosView.CellValueChanging
        If grdLlamamientosView.OptionsView.ShowAutoFilterRow = True Then Exit Sub
        Select Case e.Column.ColumnType
            Case System.Type.GetType("System.DateTime"), System.Type.GetType("System.Boolean"), System.Type.GetType("System.Int32")
                System.Windows.Forms.SendKeys.Send("{TAB}")
        End Select
    End Sub
    Private Sub cmdAdjuntarLlamamiento_Click(sender As Object, e As EventArgs) Handles cmdAdjuntarLlamamiento.Click
        ' Call-up attachments are limited to PDF files.
        AbrirArchivo("Archivos PDF (*.pdf)|*.pdf")
    End Sub
    ''' <summary>
    ''' Needs a focused call-up row with a nonzero numID. After the file is chosen, its bytes are
    ''' stored on that row, the row is marked accepted, and the grid is reloaded.
    ''' </summary>
    Private Sub AbrirArchivo(sFilter As String)
        If objFunciones.QuitarNuloN(grdLlamamientosView.GetFocusedRowCellValue("numID")) = 0 Then
            objMsgBoxVoz.Show("Debe Seleccionar un Registro para Adjuntar el archivo PDF", False, False, False, "", "")
            Exit Sub
        End If
        Dim sRuta As String
        Dim openFileDialog As New OpenFileDialog()

        openFileDialog.InitialDirectory = "c:\"
        openFileDialog.Filter = sFilter
        openFileDialog.FilterIndex = 2
        openFileDialog.RestoreDirectory = True

        ' If the dialog is cancelled, nothing changes in the database or the grid.
        If openFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            sRuta = openFileDialog.FileName
            GuardarArchivo(grdLlamamientosView.GetFocusedRowCellValue("numID"), sRuta)
            ' The flag is set only after GuardarArchivo has stored the file, so an accepted row is
            ' the one the double-click handler can open.
            objFunciones.ExecuteSql("UPDATE Operarios_Llamamientos SET bAceptado=1 WHERE numID=" & grdLlamamientosView.GetFocusedRowCellValue("numID"))
            llamamientos()
        End If
    End Sub

    ''' <summary>
    ''' Reads the file into a byte array and writes it to memFichero with a parameterised UPDATE on
    ''' the given numID.
    ''' </summary>
    Private Sub GuardarArchivo(nIdLinea As Long, sRutaArchivo As String)
        ' Los datos de la imagen se Convierten a un array de Bytes
        Dim Image As SqlParameter = New SqlParameter("@imgFichero", SqlDbType.Image)
        Image.Value = objFunciones.ArchivoABytes(sRutaArchivo)

        ' La Conexión a la Base de Datos se establece y se utiliza
        ' dentro de un bloque Using para garantizar su cierre y eliminación
        Using sqlConnection1 As New SqlConnection(sConexionString)

            Dim SQL As String = "UPDATE Operarios_Llamamientos SET memFichero = @imgFichero WHERE numID = @nCtoID"

            Using cmd As New SqlCommand(SQL, sqlConnection1)
                With cmd
                    .CommandType = CommandType.Text
                    ' The command adds its own @imgFichero parameter as Binary. The SqlParameter
                    ' made earlier only holds the bytes.
                    .Parameters.Add("@imgFichero", SqlDbType.Binary).Value = Image.Value
                    .Parameters.Add("@nCtoID", SqlDbType.NVarChar).Value = nIdLinea

                    'Utilizaremos ExecuteNonQuery para realizar consultas INSERT, UPDATE y DELETE
                    sqlConnection1.Open()
                    .ExecuteNonQuery()
                End With
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Fills the unbound imgPDF column. Accepted rows get the attachment icon and other rows get a
    ''' blank image. The row is read by its list-source index, because unbound data is asked for by
    ''' data-source row.
    ''' </summary>
    Private Sub grdLlamamientosView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles grdLlamamientosView.CustomUnboundColumnData
        Dim View As GridView = TryCast(sender, GridView)

        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgPDF" Then
                    If View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("bAceptado")) = True Then
                        e.Value = My.Resources.AttachmentObject_16x16
                    Else
                        e.Value = My.Resources.BLANCO
                    End If
                End If
            Catch ex As Exception
                ' Any error is shown as an alert and not thrown, so one bad row does not stop the
                ' grid from drawing.
                objMsgBoxVoz.Alerta(ex.Message, Nothing)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the stored PDF of the focused call-up. It does nothing unless a row is focused, the
    ''' row is accepted, and memFichero is not null.
    ''' </summary>
    Private Sub grdLlamamientosView_DoubleClick(sender As Object, e As EventArgs) Handles grdLlamamientosView.DoubleClick
        If grdLlamamientosView.GetFocusedDataRow() Is Nothing Then Exit Sub
        If grdLlamamientosView.GetFocusedDataRow()("bAceptado") = False Then Exit Sub
        Dim lSql As String

        lSql = "SELECT memFichero FROM Operarios_Llamamientos WHERE numID=" & grdLlamamientosView.GetFocusedDataRow()("numID")
        Dim dtEvento As DataTable = objFunciones.LlenarDataTable(lSql)

        Dim Fichero() As Byte
        Dim row As DataRow
        Dim nIdLinea As Long
        If dtEvento.Rows.Count > 0 Then
            row = dtEvento.Rows(0)
            If IsDBNull(row("memFichero")) Then Exit Sub
            Fichero = CType(row("memFichero"), Byte())
        End If
        nIdLinea = grdLlamamientosView.GetFocusedDataRow()("numID")

        ' Each time, the file is written to the same fixed temp path and replaces the previous
        ' copy. The viewer gets both the path and the bytes.
        objFunciones.BytesAArchivo(Fichero, "C:\Temp\Llamamiento.pdf")
        objSuite.ArchivoVisorPDF("C:\Temp\Llamamiento.pdf", Fichero, frmPrincipal, nIdLinea)

    End Sub

    ''' <summary>
    ''' The Delete key, after the user confirms, clears the attachment and resets bAceptado
    ''' together. The call-up row is kept, and the reload removes its icon and green style.
    ''' </summary>
    Private Sub grdLlamamientosView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdLlamamientosView.KeyDown
        Dim lResu As MsgBoxResult
        If grdLlamamientosView.RowCount = 0 Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            lResu = objMsgBoxVoz.Show("¿Desea Eliminar el PDF adjunto?", False, True, False, "", "")
            If lResu <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            objFunciones.ExecuteSql("UPDATE Operarios_Llamamientos SET bAceptado=0, memFichero=NULL WHERE numID=" & grdLlamamientosView.GetFocusedRowCellValue("numID"))
            llamamientos()
        End If

    End Sub

    ''' <summary>
    ''' Accepted call-ups get a green background with white text. The value goes through QuitarNulo
    ''' before CBool, so a null cell is handled.
    ''' </summary>
    Private Sub grdLlamamientosView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdLlamamientosView.RowCellStyle
        If CBool(objFunciones.QuitarNulo(grdLlamamientosView.GetRowCellValue(e.RowHandle, "bAceptado"))) = True Then
            e.Appearance.BackColor = Color.LimeGreen
            e.Appearance.ForeColor = Color.White
        End If

    End Sub
#Region "Pestaña Citas"

    ''' <summary>
    ''' Loads the operator's calendar appointments from CalendarioGeneral, newest first. numId is
    ''' hidden but kept for the delete handler.
    ''' </summary>
    Private Sub Citas()
        Dim dsTrn As New DataSet
        Dim Columnas As Funciones.DiseñoGrid = Nothing

        Dim lSql As String = "SELECT numId, fFechaIni, fFechaFin, numCdOperario, strTitulo, strDescripcion, bTodoDiaCalendario, sTipoCita, nColor, nColorF, nIdDocumento, numCdAsistencia, bBloquearDia FROM            CalendarioGeneral WHERE numCdOperario=" & txtCodigo.EditValue & " ORDER BY fFechaIni DESC"

        Columnas.sDatosGridView = {{"ID", "numId", "80", "Entero"}, {"F. Inicio", "fFechaIni", "90", "Fecha"}, {"F. Fin", "fFechaFin", "90", "Fecha"}, {"Título", "strTitulo", "400", "Memo"}, {"Observaciones", "strDescripcion", "700", "Memo"}, {"Tipo", "sTipoCita", "250", "Texto"}, {"Color", "nColor", "200", "Entero"}, {"Color", "nColorF", "200", "Entero"}}


        grdCitas.DataSource = modInicio.objDesignerGridBand.CrearColumnasGrid(grdCitas, grdCitasView, "Listado de Citas del Calendario", Columnas.sDatosGridView, "Listado de Citas del Calendario del Operario " & txtNombre.Text, "CRM_HojasRuta_Operarios", lSql, False, False, False, False, False, Nothing)

        grdCitasView.Columns("numId").Visible = False
        ' Both colour columns are loaded but kept hidden.
        grdCitasView.Columns("nColor").Visible = False
        grdCitasView.Columns("nColorF").Visible = False
    End Sub

    ''' <summary>
    ''' The Delete key removes the focused appointment after the user confirms. The database row is
    ''' deleted first, and then the grid row is removed in place without loading the grid again.
    ''' </summary>
    Private Sub grdCitasView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdCitasView.KeyDown
        If grdCitasView.RowCount = 0 Then Exit Sub
        Dim lResu As Byte
        If e.KeyCode = Keys.Delete Then
            ' Appointments put by a route sheet (type OPERARIO EVENTO) cannot be deleted from this screen.
            If objFunciones.QuitarNulo(grdCitasView.GetFocusedRowCellValue("sTipoCita")) = "OPERARIO EVENTO" Then
                objMsgBoxVoz.Show("No se Permite Eliminar Citas que Vengan de una Hoja de Ruta", False, False, False, "", "")
                Exit Sub
            End If
            lResu = objMsgBoxVoz.Show("¿Desea Eliminar el Registro?", False, True, False, "", "")
            If lResu = MsgBoxResult.Yes Then
                objFunciones.ExecuteSql("DELETE FROM CalendarioGeneral WHERE numId=" & grdCitasView.GetFocusedRowCellValue("numId"))
                grdCitasView.DeleteSelectedRows()
                grdCitasView.UpdateCurrentRow()
            End If
        End If
    End Sub
#End Region


    Private Sub GridEventosView_RowCellClick(sender As Object, e As RowCellClickEventArgs) Handles GridEventosView.RowCellClick
        ' Stores the name of the clicked column in the form field sNombreColum.
        sNombreColum = e.Column.Name
    End Sub

    Private Sub cmdAdjuntarPDFRev_Click(sender As Object, e As EventArgs) Handles cmdAdjuntarPDFRev.Click
        ' Unlike call-up attachments, this one accepts files of any type.
        AdjuntarArchivoRevisoin("Archivos  (*.*)|*.*")
    End Sub


End Class
