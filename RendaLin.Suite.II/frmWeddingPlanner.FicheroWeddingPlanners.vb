' Displays the wedding planner list and styles a second grid whose rows are grouped by stage. The
' list is loaded by building a SELECT over WeddingPlanners and handing it to objDesignerGridBand
' together with a column layout. The search control's events reload the list, toggle grid editing,
' or open the focused record and switch NavigationMAIN to page 1. For the stage grid, group rows
' take their colours from CRM, groups sort by IdEtapa, and individual cells are highlighted
' according to order and date values in the same row.
Imports Funciones
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmWeddingPlanner
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each group row is coloured by passing its display value as the sNombreEtapa key to two
    ''' Vinculo calls on CRM, one for the background and one for the text. The results go to
    ''' Color.FromArgb(Integer), so the high byte of each stored number is the alpha channel.
    ''' </summary>
    Private Sub grdGruposView_CustomDrawGroupRow(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectCustomDrawEventArgs) Handles grdGruposView.CustomDrawGroupRow

        Dim nColor, nColorTexto As Integer

        Dim strGroupValue As String = grdGruposView.GetGroupRowValue(e.RowHandle)
        nColor = objFunciones.Vinculo("CRM", "nColor1", "sNombreEtapa", strGroupValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")
        nColorTexto = objFunciones.Vinculo("CRM", "nColorTexto", "sNombreEtapa", strGroupValue, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Texto, "")

        e.Appearance.BackColor = Color.FromArgb(nColor)
        e.Appearance.ForeColor = Color.FromArgb(nColorTexto)

    End Sub
    ''' <summary>
    ''' Compares IdEtapa values as integers, so stage groups follow their numeric id rather than the
    ''' alphabetical order of their names. For example, ids 2 and 5 give -1, which places 2 first.
    ''' </summary>
    Private Sub grdGruposView_CustomColumnSort(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnSortEventArgs) Handles grdGruposView.CustomColumnSort
        Dim val1 As Integer = Convert.ToInt32(grdGruposView.GetListSourceRowCellValue(e.ListSourceRowIndex1, grdGruposView.Columns("IdEtapa")))
        Dim val2 As Integer = Convert.ToInt32(grdGruposView.GetListSourceRowCellValue(e.ListSourceRowIndex2, grdGruposView.Columns("IdEtapa")))

        If val1 < val2 Then
            e.Result = -1
        ElseIf val1 > val2 Then
            e.Result = 1
        Else
            e.Result = 0
        End If

        ' Without Handled set, the grid ignores e.Result and applies its default sort.
        e.Handled = True

    End Sub
    ''' <summary>
    ''' The sFiltro text is inserted between FROM and ORDER BY, so it must be a complete clause such
    ''' as a WHERE condition, or empty.
    ''' </summary>
    Private Sub CargarFicheroWeddinPlanners(Optional ByVal sFiltro As String = "")
        Dim sSQL As String

        Dim DiseñoColumnas As DiseñoGrid = New DiseñoGrid

        CtlBusquedas1.sTabla = "WeddingPlanners"
        CtlBusquedas1.sCampoCodigo = "numCodigo"

        sSQL = "SELECT numIdWPlanner, strWeddingPlanner, strDireccion, strPoblacion, strCodPos, strProvincia, strPais, strEmail, strContacto, strTelContacto, strTel, strMovil, memNotas, imgFoto " &
            "FROM WeddingPlanners " &
            sFiltro & " ORDER BY strWeddingPlanner"


        DiseñoColumnas.sDatosGridView = {
                    {"ID", "numIdWPlanner", "80", "Entero"},
                    {"Imagen", "imgFoto", "200", "Imagen"},
                    {"Nombre Wedding Planner", "strWeddingPlanner", "300", "Texto"},
                    {"Domicilio", "strDireccion", "200", "Texto"},
                    {"C.P.", "strCodPos", "60", "Texto"},
                    {"Población", "strPoblacion", "175", "Texto"},
                    {"Provincia", "strProvincia", "120", "Texto"},
                    {"Teléfono", "strTel", "90", "Texto"},
                    {"Móvil", "strMovil", "90", "Texto"},
                    {"E-mail", "strEmail", "200", "Texto"},
                    {"Notas", "memNotas", "300", "Texto"}
                    }

        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "WeddingPlanners", DiseñoColumnas.sDatosGridView, "Listado de Wedding Planners ", "WeddingPlanners", sSQL, False, bPrimera, False, False, False, Nothing)

        ' The ID column stays in the grid's data even though it is hidden, because the
        ' double-click handler reads numIdWPlanner from the focused row.
        CtlBusquedas1.grdBuscarView.Columns("numIdWPlanner").Visible = False

        bPrimera = True
    End Sub
    Private Sub EditarColumnas(ByVal bEditar As Boolean)

        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar

        Dim colTecnico As DevExpress.XtraGrid.Columns.GridColumn = CtlBusquedas1.grdBuscarView.Columns("numCdTecnico")
        ' This grid may have no numCdTecnico column, so the lookup can return Nothing and must be
        ' checked before use.
        If colTecnico IsNot Nothing Then colTecnico.OptionsColumn.AllowEdit = bEditar

    End Sub
    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla

        ' The button caption is read as the current state: while the caption offers activation,
        ' editing is switched on, and otherwise it is switched off.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If

    End Sub
    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla

        CargarFicheroWeddinPlanners("")

    End Sub
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick

        ' A focused row whose ID is empty or zero has no record to open, so the handler returns
        ' without loading or changing pages.
        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("numIdWPlanner")) = 0 Then Exit Sub

        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1

    End Sub
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm

        ' Unlike the double-click path, this handler does not check the ID before loading.
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1

    End Sub
    Private Sub EnciendeBotonesBarra(ByVal bMostrar As Boolean)

        nbweb.Visible = bMostrar
        ' aceRentabilidad is hidden whatever value bMostrar has.
        CtlBarraMto.aceRentabilidad.Visible = False
    End Sub
    Private Sub grdGruposView_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles grdGruposView.RowCellStyle

        ' Obtener la vista bandedGrid desde el parámetro sender
        Dim bandedGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = TryCast(sender, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)

        ' A client name turns pale green only when strTienePedido in the same row is exactly "SI".
        If e.Column.FieldName = "strNombreCliente" Then
            If objFunciones.QuitarNulo(bandedGridView.GetRowCellValue(e.RowHandle, "strTienePedido")) = "SI" Then
                e.Appearance.BackColor = Color.PaleGreen
                e.Appearance.ForeColor = Color.Black
            End If
        End If

        ' The end date turns red only for stage 4 rows whose end date has already passed. For
        ' example, an end date of yesterday at stage 4 turns red, while the same date at stage 3
        ' keeps its normal colour.
        If e.Column.FieldName = "fFechaEventoFin" Then
            If objFunciones.QuitarNuloN(bandedGridView.GetRowCellValue(e.RowHandle, "IdEtapa")) = 4 Then
                If CDate(objFunciones.QuitarNulo(bandedGridView.GetRowCellValue(e.RowHandle, "fFechaEventoFin"))) < Now Then
                    e.Appearance.BackColor = Color.Red
                    e.Appearance.ForeColor = Color.White
                End If
            End If
        End If
    End Sub

    Private Sub nbweb_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbweb.ElementClick
        ' An empty address opens nothing.
        If txtWeb.Text <> "" Then
            objSuite.CargarWeb(txtWeb.Text)
        End If
    End Sub

    Private Sub txtWeb_EditValueChanged(sender As Object, e As EventArgs) Handles txtWeb.EditValueChanged
        ' The navigation element's caption mirrors the typed address, so its visible text always
        ' matches the address that clicking it would open.
        nbweb.Caption = txtWeb.Text
    End Sub

End Class
