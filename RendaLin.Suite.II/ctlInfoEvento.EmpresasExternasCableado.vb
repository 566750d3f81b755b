' Backs four sections of the event screen: hotel bookings, external companies, cabling material
' and the attachment picker. Each list is read with a query filtered by nIdEvento and the selected
' project, built through objDesignerGridBand.CrearColumnasGrid, and shown with a badge holding its
' row count. Cell edits are written back at once by numID, and the Delete key removes a record
' after confirmation and reloads its grid. External companies take the days picked in
' grdDiasEventoView, material takes quantities typed into an article list, and the PDF picker
' fills the fields that cmdAceptarAdjunto_Click saves.
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class ctlInfoEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

#Region "32"

    ''' <summary>
    ''' A date cell sends Enter to the active window as soon as its value starts changing. This
    ''' closes the editor and commits the picked date without a further keystroke.
    ''' </summary>
    Private Sub grdAlojaView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdAlojaView.CellValueChanging
        Select Case e.Column.ColumnType
            Case Is = System.Type.GetType("System.DateTime")
                SendKeys.Send("{ENTER}")
        End Select
    End Sub
    Private Sub grdAlojaView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdAlojaView.KeyDown
        Dim sSQL As String = ""
        Dim Resp As MsgBoxResult

        If e.KeyCode = Keys.Delete Then
            ' Rows are grouped by day, and a group row has no numID of its own, so Delete on a
            ' group header is ignored.
            If grdAlojaView.IsGroupRow(grdAlojaView.FocusedRowHandle) Then Exit Sub
            Resp = objMsgBoxVoz.Show("¿Desea Eliminar este Hotel?", False, True, False, "", "")
            If Resp = MsgBoxResult.Yes Then
                sSQL = "DELETE FROM CRM_Eventos_Alojamiento WHERE numID=" & grdAlojaView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSQL)
                grdAlojaView.DeleteSelectedRows()
                grdAlojaView.UpdateCurrentRow()
                CargaAlojamientos()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Grouping is removed before the columns are rebuilt and applied again on fDiaEvento at the
    ''' end, with all groups expanded. The project ID goes directly into the WHERE, so txtIdProyecto
    ''' must hold a value.
    ''' </summary>
    Private Sub CargaAlojamientos()

        Dim sSql As String
        Dim DiseñoGrid As New Funciones.DiseñoGrid

        '#Alojamiento
        objFunciones.EliminarGrupoGRID(grdAloja, grdAlojaView)
        sSql = "SELECT   numID, numIdEvento, fDiaEvento, strHoraEntrada, strHotel, strDireccion, nCantHabitaciones, nNumeroPersonas, strGoogleMaps FROM CRM_Eventos_Alojamiento WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & txtIdProyecto.EditValue
        DiseñoGrid.sDatosGridView = {{"ID", "numID", "40", "Entero"}, {"Día", "fDiaEvento", "110", "Fecha"}, {"Hotel", "strHotel", "250", "Texto"}, {"Entrada", "strHoraEntrada", "80", "Texto"}, {"Habitaciones", "nCantHabitaciones", "110", "Entero"}, {"Personas", "nNumeroPersonas", "90", "Entero"}, {"Dirección", "strDireccion", "250", "Memo"}, {"Enlace Google Maps", "strGoogleMaps", "150", "Texto"}}
        grdAloja.DataSource = objDesignerGridBand.CrearColumnasGrid(grdAloja, grdAlojaView, "Operarios", DiseñoGrid.sDatosGridView, "ALOJAMIENTO", "CRM_Eventos_Alojamiento", sSql, False, bRejillaPrimeraVez, False, False, False, Nothing)
        grdAlojaView.OptionsView.ShowViewCaption = True
        ' numID is hidden but must stay in the source, because deletion reads it from the focused
        ' row.
        grdAlojaView.Columns("numID").Visible = False

        ' The entry time is edited with a touch-style time editor masked as HH:mm, bound to the
        ' text column strHoraEntrada.
        Dim repositoryItemTime2 As New DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
        Me.grdAloja.RepositoryItems.Add(repositoryItemTime2)
        repositoryItemTime2.EditMask = "HH:mm"
        repositoryItemTime2.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        grdAlojaView.Columns("strHoraEntrada").ColumnEdit = repositoryItemTime2

        'Hacerla editable
        grdAlojaView.OptionsBehavior.Editable = True
        grdAlojaView.Columns("strHotel").OptionsColumn.AllowEdit = True 'editable
        grdAlojaView.Columns("strHoraEntrada").OptionsColumn.AllowEdit = True 'editable
        grdAlojaView.Columns("nCantHabitaciones").OptionsColumn.AllowEdit = True 'editable
        grdAlojaView.Columns("nNumeroPersonas").OptionsColumn.AllowEdit = True 'editable
        grdAlojaView.Columns("strGoogleMaps").OptionsColumn.AllowEdit = True 'editable
        grdAlojaView.Columns("strDireccion").OptionsColumn.AllowEdit = True 'editable

        ' The badge is hidden for an empty list. Its text is the row count read before grouping is
        ' applied.
        If Me.grdAlojaView.RowCount = 0 Then
            BadgeAloja.Visible = False
        Else
            BadgeAloja.Visible = True
        End If

        BadgeAloja.Properties.Text = grdAlojaView.RowCount
        objFunciones.CrearGrupoGRID(grdAloja, grdAlojaView, "fDiaEvento", False, 1)
        grdAlojaView.ExpandAllGroups()

    End Sub
#End Region
#Region "4"
    ''' <summary>
    ''' Opens the external companies page and shows the day selector, because new companies are
    ''' saved once per selected day.
    ''' </summary>
    Private Sub aceEmpresasExternas_Click(sender As Object, e As EventArgs) Handles aceEmpresasExternas.Click

        NavigationFrame1.SelectedPageIndex = 12
        PanelSeleccionDias.Visible = True
    End Sub

    ''' <summary>
    ''' Saves the company once for each day ticked in grdDiasEventoView. Each row gets its own ID
    ''' from objFunciones.Contador under the key EMPRESASEXTEVENTO plus the current year. For
    ''' example, three ticked days give three rows with the same company data and different
    ''' fDiaEvento values. It stops when the name is empty or when ControlSelecciondia returns
    ''' False.
    ''' </summary>
    Private Sub cmdAceptarEmpresaExt_Click(sender As Object, e As EventArgs) Handles cmdAceptarEmpresaExt.Click
        Dim sSql, Valor, Campos As String
        Dim newId As Long
        If txtEmpresaExterna.Text = "" Then
            objMsgBoxVoz.Show("Introduzca el Nombre de la Empresa", False, False, False, "", "")
            txtEmpresaExterna.Focus()

            Exit Sub
        End If

        Dim bContinuar As Boolean = ControlSelecciondia()

        If bContinuar = False Then Exit Sub

        For nn = 0 To grdDiasEventoView.RowCount
            If grdDiasEventoView.GetRowCellValue(nn, "bolSelected") = True Then
                newId = objFunciones.Contador("EMPRESASEXTEVENTO" & Year(Now), "A")
                Campos = "numID"
                Valor = newId

                Campos = Campos & ",fDiaEvento"
                ' The day is written as a dd/MM/yyyy literal, so the server's date format must
                ' read it in that order.
                Valor = Valor & ",'" & Format(grdDiasEventoView.GetRowCellValue(nn, "fecDiaEvento"), "dd/MM/yyyy") & "'"

                Campos = Campos & ",numIdEvento"
                Valor = Valor & "," & nIdEvento

                Campos = Campos & ",numIdProyecto"
                Valor = Valor & "," & txtIdProyecto.EditValue

                Campos = Campos & ",strEmpresa"
                ' Text fields have their single quotes doubled before they go into the literal
                ' INSERT.
                Valor = Valor & ",'" & Replace(txtEmpresaExterna.Text, "'", "''") & "'"

                Campos = Campos & ",strContacto"
                Valor = Valor & ",'" & Replace(txtContactoExterna.Text, "'", "''") & "'"

                Campos = Campos & ",strTel"
                Valor = Valor & ",'" & Replace(txtTelExterna.Text, "'", "''") & "'"

                Campos = Campos & ",strNotas"
                Valor = Valor & ",'" & Replace(txtNotasExterna.Text, "'", "''") & "'"

                sSql = "INSERT INTO CRM_Eventos_EmpresasExt (" & Campos & ") VALUES (" & Valor & ")"
                objFunciones.ExecuteSql(sSql)
            End If
        Next
        ' Only the text inputs are cleared; the ticked days stay selected for the next company.
        CargarEmpresasExternas()
        txtEmpresaExterna.Text = ""
        txtContactoExterna.Text = ""
        txtTelExterna.Text = ""
        txtNotasExterna.Text = ""
    End Sub
    ''' <summary>
    ''' Loads the event's external companies for the selected project, grouped by day. Company,
    ''' contact and notes are editable and are saved by grdEmpresasExtView_CellValueChanged.
    ''' </summary>
    Private Sub CargarEmpresasExternas()
        Dim sSql As String
        Dim DiseñoGrid As New Funciones.DiseñoGrid

        '#EMPRESAS EXTERNAS
        objFunciones.EliminarGrupoGRID(grdEmpresasExt, grdEmpresasExtView)
        ' As in the accommodation query, the project ID is concatenated into the WHERE, so a
        ' project must be selected.
        sSql = "SELECT numID, numIdEvento, strEmpresa, fDiaEvento, strContacto, strTel, strNotas FROM CRM_Eventos_EmpresasExt WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & txtIdProyecto.EditValue
        DiseñoGrid.sDatosGridView = {{"Día", "fDiaEvento", "110", "Fecha"}, {"Empresa", "strEmpresa", "250", "Texto"}, {"Contacto", "strContacto", "200", "Texto"}, {"Teléfono", "strTel", "130", "Texto"}, {"Notas", "strNotas", "350", "Texto"}, {"ID", "numID", "60", "Entero"}}
        grdEmpresasExt.DataSource = objDesignerGridBand.CrearColumnasGrid(grdEmpresasExt, grdEmpresasExtView, "Empresas Externas", DiseñoGrid.sDatosGridView, "EMPRESAS EXTERNAS", "CRM_Eventos_EmpresasExt", sSql, False, bRejillaPrimeraVez, False, False, False, Nothing)
        grdEmpresasExtView.OptionsView.ShowViewCaption = True
        grdEmpresasExtView.Columns("numID").Visible = False

        'Hacerla editable
        grdEmpresasExtView.OptionsBehavior.Editable = True
        grdEmpresasExtView.Columns("strEmpresa").OptionsColumn.AllowEdit = True 'editable
        grdEmpresasExtView.Columns("strContacto").OptionsColumn.AllowEdit = True 'editable
        grdEmpresasExtView.Columns("strNotas").OptionsColumn.AllowEdit = True 'editable

        If Me.grdEmpresasExtView.RowCount = 0 Then
            BadgeEmpresasExt.Visible = False
        Else
            BadgeEmpresasExt.Visible = True
        End If

        BadgeEmpresasExt.Properties.Text = grdEmpresasExtView.RowCount
        objFunciones.CrearGrupoGRID(grdEmpresasExt, grdEmpresasExtView, "fDiaEvento", False, 1)
        grdEmpresasExtView.ExpandAllGroups()
    End Sub
    Private Sub grdEmpresasExtView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdEmpresasExtView.KeyDown
        Dim sSQL As String = ""
        Dim Resp As MsgBoxResult

        If e.KeyCode = Keys.Delete Then
            If grdEmpresasExtView.IsGroupRow(grdEmpresasExtView.FocusedRowHandle) Then Exit Sub
            Resp = objMsgBoxVoz.Show("¿Desea Eliminar la Empresa Externa?", False, True, False, "", "")
            If Resp = MsgBoxResult.Yes Then
                sSQL = "DELETE FROM CRM_Eventos_EmpresasExt WHERE numID=" & grdEmpresasExtView.GetFocusedRowCellValue("numID")
                objFunciones.ExecuteSql(sSQL)
                grdEmpresasExtView.DeleteSelectedRows()
                grdEmpresasExtView.UpdateCurrentRow()
                CargarEmpresasExternas()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Text cells are saved with doubled quotes. Single, Decimal and Int32 cells are converted to
    ''' Single and formatted by objFunciones.PuntosXComas before being placed in the UPDATE. Other
    ''' column types, such as the day, are not saved.
    ''' </summary>
    Private Sub grdEmpresasExtView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdEmpresasExtView.CellValueChanged
        Dim sSql As String
        Select Case e.Column.ColumnType
            Case Is = System.Type.GetType("System.String")
                sSql = "UPDATE CRM_Eventos_EmpresasExt SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" & grdEmpresasExtView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)
            Case Is = System.Type.GetType("System.Single"), System.Type.GetType("System.Decimal"), System.Type.GetType("System.Int32")
                sSql = "UPDATE CRM_Eventos_EmpresasExt SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CSng(e.Value), False) & " WHERE numID=" & grdEmpresasExtView.GetRowCellValue(e.RowHandle, "numID")
                objFunciones.ExecuteSql(sSql)
        End Select
    End Sub

#End Region

#Region "34"

    ''' <summary>
    ''' Fills the family lookup before the cabling page is shown, so articles can be chosen by
    ''' family. The day selector is not used here.
    ''' </summary>
    Private Sub cmdCableado_Click(sender As Object, e As EventArgs) Handles cmdCableado.Click

        objSlueGrid.CargarFamilias(slueViewFamilias, slueFamilias)

        NavigationFrame1.SelectedPageIndex = 11
        PanelSeleccionDias.Visible = False
    End Sub

    ''' <summary>
    ''' The cabling grid is not grouped, so no group-row check is made. After deletion, Material
    ''' reloads the list and the badge.
    ''' </summary>
    Private Sub grdCableadoView_KeyDown(sender As Object, e As KeyEventArgs) Handles grdCableadoView.KeyDown
        Dim Resp As MsgBoxResult

        If e.KeyCode = Keys.Delete Then
            Resp = objMsgBoxVoz.Show("¿Desea Eliminar la Referencia?", False, True, False, "", "")
            If Resp = MsgBoxResult.Yes Then
                objFunciones.ExecuteSql("DELETE FROM CRM_Material WHERE numID=" & grdCableadoView.GetFocusedRowCellValue("numID"))
                grdCableadoView.DeleteSelectedRows()
                grdCableadoView.UpdateCurrentRow()
                Material()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only text and Int32 columns are saved; the quantity goes through objFunciones.PuntosXComas
    ''' after conversion to Single.
    ''' </summary>
    Private Sub grdCableadoView_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdCableadoView.CellValueChanged
        Dim sSql As String
        Select Case e.Column.ColumnType
            Case Is = System.Type.GetType("System.String")
                sSql = "UPDATE CRM_Material SET " & e.Column.FieldName & "='" & Replace(e.Value & "", "'", "''") & "' WHERE numID=" & grdCableadoView.GetRowCellValue(e.RowHandle, "numId")
                objFunciones.ExecuteSql(sSql)
            Case Is = System.Type.GetType("System.Int32")
                sSql = "UPDATE CRM_Material SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(CSng(e.Value), False) & " WHERE numID=" & grdCableadoView.GetRowCellValue(e.RowHandle, "numId")
                objFunciones.ExecuteSql(sSql)
        End Select
    End Sub
    ''' <summary>
    ''' Int32 cells such as the quantity send Enter while changing, which commits the value straight
    ''' away.
    ''' </summary>
    Private Sub grdCableadoView_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdCableadoView.CellValueChanging
        Select Case e.Column.ColumnType
            Case Is = System.Type.GetType("System.Int32")
                SendKeys.Send("{ENTER}")
        End Select
    End Sub
    ''' <summary>
    ''' Shows the event's material for the selected project. The whole grid, not only the badge, is
    ''' hidden when nothing has been added, and only numCantidad is editable.
    ''' </summary>
    Private Sub Material()
        Dim sSql As String
        Dim DiseñoGrid As New Funciones.DiseñoGrid
        Dim dsMaterial As New DataSet

        sSql = " SELECT numId, strReferencia, strDescripcion, numCantidad FROM CRM_Material WHERE numIdEvento=" & nIdEvento & " AND numIdProyecto=" & txtIdProyecto.EditValue
        DiseñoGrid.sDatosGridView = {{"numId", "numId", "120", "Texto"}, {"Referencia", "strReferencia", "120", "Texto"}, {"Descripción", "strDescripcion", "400", "Texto"}, {"Cantidad", "numCantidad", "95", "Entero"}}
        grdCableado.DataSource = objDesignerGridBand.CrearColumnasGrid(grdCableado, grdCableadoView, "Listado de Cableado", DiseñoGrid.sDatosGridView, "CABLEADO", "CRM_Material", sSql, False, bRejillaPrimeraVez, False, False, False, Nothing)
        grdCableadoView.OptionsView.ShowViewCaption = True
        grdCableadoView.Columns("numId").Visible = False

        grdCableadoView.OptionsBehavior.Editable = True
        grdCableadoView.Columns("numCantidad").OptionsColumn.AllowEdit = True 'editable

        If Me.grdCableadoView.RowCount = 0 Then
            BadgeCableado.Visible = False
            grdCableado.Visible = False
        Else
            grdCableado.Visible = True
            BadgeCableado.Visible = True
        End If

        BadgeCableado.Properties.Text = grdCableadoView.RowCount

    End Sub
    ''' <summary>
    ''' When the family lookup closes, lists that family's articles with the temporary quantity
    ''' column nCantiTemp editable. The quantities typed there are what cmdAñadirCableado_Click
    ''' adds, and the family code comes from the lookup's focused row.
    ''' </summary>
    Private Sub slueFamilias_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueFamilias.Closed
        Dim sSql As String
        Dim DiseñoGrid As New Funciones.DiseñoGrid

        ' The family code has its quotes doubled before it is put into the query literal.
        sSql = " SELECT strReferencia, strDescripcion, nCantiTemp FROM Articulos WHERE strCodFamilia='" & Replace(slueViewFamilias.GetFocusedRowCellValue("strCdFamilia") & "", "'", "''") & "'"
        DiseñoGrid.sDatosGridView = {{"Referencia", "strReferencia", "120", "Texto"}, {"Descripción", "strDescripcion", "400", "Texto"}, {"Cantidad", "nCantiTemp", "95", "Entero"}}
        grdArticulos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdArticulos, grdArticulosView, "Artículos", DiseñoGrid.sDatosGridView, "ARTICULOS", "Articulos", sSql, False, False, False, False, False, Nothing)
        grdArticulosView.OptionsView.ShowViewCaption = True

        grdArticulosView.OptionsBehavior.Editable = True
        grdArticulosView.Columns("nCantiTemp").OptionsColumn.AllowEdit = True 'editable

    End Sub


    ''' <summary>
    ''' Adds one CRM_Material row for each article whose typed quantity is above zero, each with a
    ''' new ID from objFunciones.Contador("CRM_Material", "A"). For example, quantities 4, 0 and 2
    ''' add two rows, with 4 and 2.
    ''' </summary>
    Private Sub cmdAñadirCableado_Click(sender As Object, e As EventArgs) Handles cmdAñadirCableado.Click

        Dim sSql, Valor, Campos As String
        Dim VistaArticulos As DevExpress.XtraGrid.Views.Grid.GridView
        Dim newId As Long
        Dim DiseñoGrid As New Funciones.DiseñoGrid

        '#ARTICULOS
        VistaArticulos = grdArticulosView
        For nn = 0 To VistaArticulos.RowCount - 1
            If objFunciones.QuitarNuloN(VistaArticulos.GetRowCellValue(nn, "nCantiTemp")) > 0 Then
                Campos = "numID"
                newId = objFunciones.Contador("CRM_Material", "A")
                Valor = newId

                Campos = Campos & ",numIdEvento"
                Valor = Valor & "," & nIdEvento

                Campos = Campos & ",numIdProyecto"
                ' Each material row is tied to the event and the currently selected project, which
                ' is how Material finds it again.
                Valor = Valor & "," & txtIdProyecto.EditValue

                Campos = Campos & ",strReferencia"
                Valor = Valor & ",'" & Replace(objFunciones.QuitarNulo(VistaArticulos.GetRowCellValue(nn, "strReferencia")), "'", "''") & "'"

                Campos = Campos & ",strDescripcion"
                Valor = Valor & ",'" & Replace(objFunciones.QuitarNulo(VistaArticulos.GetRowCellValue(nn, "strDescripcion")), "'", "''") & "'"

                Campos = Campos & ",numCantidad"
                Valor = Valor & "," & objFunciones.QuitarNuloN(VistaArticulos.GetRowCellValue(nn, "nCantiTemp"))

                sSql = "INSERT INTO CRM_Material (" & Campos & ") VALUES (" & Valor & ")"
                objFunciones.ExecuteSql(sSql)


            End If
        Next

        DiseñoGrid = Nothing
        sSql = " SELECT strReferencia, strDescripcion, nCantiTemp FROM Articulos WHERE strCodFamilia='SIN FAMILIA'"
        DiseñoGrid.sDatosGridView = {{"Referencia", "strReferencia", "120", "Texto"}, {"Descripción", "strDescripcion", "400", "Texto"}, {"Cantidad", "nCantiTemp", "95", "Entero"}}
        grdArticulos.DataSource = objDesignerGridBand.CrearColumnasGrid(grdArticulos, grdArticulosView, "Artículos", DiseñoGrid.sDatosGridView, "ARTICULOS", "Articulos", sSql, False, False, False, False, False, Nothing)
        grdArticulosView.OptionsView.ShowViewCaption = True

        grdArticulosView.OptionsBehavior.Editable = True
        grdArticulosView.Columns("nCantiTemp").OptionsColumn.AllowEdit = True 'editable

        Material()
    End Sub

#End Region

#Region "36"
    ''' <summary>
    ''' Shows the attachment page. Adding starts from nbAbrirPDF, which fills the panel's fields.
    ''' </summary>
    Private Sub aceAdjuntarArchivos_Click(sender As Object, e As EventArgs) Handles aceAdjuntarArchivos.Click
        NavigationFrame1.SelectedPageIndex = 13
        PanelSeleccionDias.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the attachment panel and asks for a PDF. On OK it fills the path and the extension,
    ''' which Path.GetExtension returns with its dot (".pdf"), and moves focus to the notes;
    ''' cancelling hides the panel again. RestoreDirectory puts the process's current directory back
    ''' after the dialog closes.
    ''' </summary>
    Private Sub nbAbrirPDF_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbAbrirPDF.ElementClick
        Dim openFileDialog1 As New System.Windows.Forms.OpenFileDialog()

        PanelSeleccionDias.Visible = False
        PanelAdjuntos.Visible = True

        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = "Archivos PDF |*.pdf"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

            txtArchivoAdjunto.Text = openFileDialog1.FileName
            txtExtension.Text = System.IO.Path.GetExtension(openFileDialog1.FileName)
            txtNotasAdjunto.Focus()

        Else
            PanelAdjuntos.Visible = False
        End If
    End Sub
#End Region


End Class
