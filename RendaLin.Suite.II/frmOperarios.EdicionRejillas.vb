' Handles cell editing, header painting, row colouring and page navigation for the operator form's
' grids. Each editable grid uses the same two steps. First, CellValueChanging stores the focused
' cell's display text in sAntiguoValor and may send Tab so typed values commit at once. Then
' CellValueChanged builds an UPDATE for the matching table, keyed by the row's numID. The
' form-wide bCanceloCambio flag lets a handler ignore the extra CellValueChanged raised when code
' writes a value back into the grid. For the events grid, ShowingEditor and KeyDown together make
' the Delete key the only way to clear a paid flag that is already set.
Imports System.Drawing.Drawing2D
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Variables públicas"

#End Region

#Region "Declaraciones de nombre de columnas en los grid"

#End Region

    ''' <summary>
    ''' Runs while the user edits an events-grid cell. sAntiguoValor is read from the focused cell's
    ''' display text before the edit is posted, so GridEventosView_CellValueChanged can write it
    ''' back if the user declines changing a paid amount. When the auto-filter row is hidden, a Tab
    ''' keystroke is queued for LookUpEdit columns and for DateTime, Boolean and Int32 columns. Tab
    ''' moves focus to the next cell, which commits the value so CellValueChanged runs immediately.
    ''' </summary>
    Private Sub GridEventosView_CellValueChanging(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridEventosView.CellValueChanging

        'preguntamos si el grid tiene la barra de autofiltrado
        sAntiguoValor = DirectCast(GridEventosView, GridView).GetFocusedDisplayText 'Guardo valor por si el usuario cancela cambio
        If Not DirectCast(GridEventosView.OptionsView, GridOptionsView).ShowAutoFilterRow Then
            'preguntamos si es un lookupedit para hacerle el tab
            Try
                ' A column with no repository editor has no ColumnEdit, so this access throws; the
                ' empty Catch then simply skips the lookup Tab and carries on to the type check.
                If GridEventosView.Columns(e.Column.FieldName).ColumnEdit.EditorTypeName = "LookUpEdit" Then
                    SendKeys.Send("{TAB}")
                End If
            Catch ex As Exception

            End Try
            ' obtenemos el tipo de dato de la columna
            Select Case e.Column.ColumnType
                Case GetType(DateTime), GetType(Boolean), GetType(Int32) 'tab al escribir valor
                    SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Custom-paints only the header captioned "Nº Hoja Ruta"; every other header keeps default
    ''' drawing because e.Handled stays False for it.
    ''' </summary>
    Private Sub GridEventosView_CustomDrawColumnHeader(sender As Object, e As ColumnHeaderCustomDrawEventArgs) Handles GridEventosView.CustomDrawColumnHeader

        If e.Column Is Nothing Then Return
        If e.Column.Caption = "Nº Hoja Ruta" Then
            ' The gradient mode is set on the column appearance before the brush is built, so the
            ' brush below takes its vertical direction from it.
            e.Column.AppearanceHeader.GradientMode = LinearGradientMode.Vertical
            Dim r As Rectangle = e.Bounds
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            ' The brush is built from the full, unshrunk bounds, blending the header appearance's
            ' BackColor into BackColor2.
            Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            ' The gold border was drawn on the full bounds, so the fill is shrunk by one pixel per
            ' side to keep the border visible; for example, bounds of 100x20 at (0,0) give a fill
            ' of 98x18 starting at (1,1).
            r.Inflate(-1, -1)
            e.Graphics.FillRectangle(b, r)
            ' Default painting is suppressed below, so the caption and the header's inner elements
            ' must be drawn here by hand, after the fill so they sit on top of it.
            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
            For Each painter As DrawElementInfo In e.Info.InnerElements
                ' Hidden inner elements are skipped, so only the elements currently shown get
                ' painted.
                If Not painter.Visible Then Continue For
                ObjectPainter.DrawObject(e.Cache, painter.ElementPainter, painter.ElementInfo)
            Next painter
            ' Marks the header as painted so the grid does not draw its default header over this
            ' one.
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Reports whether the row's bolPagado is set. A value Convert.ToBoolean cannot convert, such
    ''' as DBNull, throws and is treated as False, so ShowingEditor lets the cell be edited.
    ''' </summary>
    Private Function BloquearCeldaKit(ByVal view As BandedGridView, ByVal row As Integer) As Boolean
        Try
            Dim Valor As Boolean = Convert.ToBoolean(view.GetRowCellValue(row, "bolPagado"))
            Return Valor
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same check as BloquearCeldaKit, applied to bolPagadoDietas; a failed conversion again yields
    ''' False.
    ''' </summary>
    Private Function BloquearCeldaKitDietas(ByVal view As BandedGridView, ByVal row As Integer) As Boolean
        Try
            Dim Valor As Boolean = Convert.ToBoolean(view.GetRowCellValue(row, "bolPagadoDietas"))
            Return Valor
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Cancels opening the editor on bolPagado or bolPagadoDietas when that flag is already True,
    ''' so a paid flag cannot be unticked by clicking. The Delete key handler below is the path that
    ''' clears it. Flags that are still False open normally and can be ticked.
    ''' </summary>
    Private Sub GridEventosView_ShowingEditor(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles GridEventosView.ShowingEditor
        Dim view As BandedGridView = TryCast(sender, BandedGridView)

        If view.FocusedColumn.FieldName = "bolPagado" Then
            If (BloquearCeldaKit(view, view.FocusedRowHandle)) Then
                e.Cancel = True
            End If
        End If

        ' Both checks run independently; the focused column's FieldName decides which one, if any,
        ' can cancel the editor.
        If view.FocusedColumn.FieldName = "bolPagadoDietas" Then
            If (BloquearCeldaKitDietas(view, view.FocusedRowHandle)) Then
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' On Delete over a paid-flag column, asks for confirmation and then clears that flag and its
    ''' payment date, both in CRM_GastosEvento and in the grid. The column is chosen by
    ''' sNombreColum, which is compared against column Names (colbolPagado, colbolPagadoDietas), not
    ''' against field names.
    ''' </summary>
    Private Sub GridEventosView_KeyDown(sender As Object, e As KeyEventArgs) Handles GridEventosView.KeyDown
        Dim view As BandedGridView = TryCast(sender, BandedGridView)

        If e.KeyCode = Keys.Delete Then

            If sNombreColum = "colbolPagado" Then
                Dim r As Microsoft.VisualBasic.MsgBoxResult
                r = objMsgBoxVoz.Show("¿Desea Anular el Pago del Día?", False, True, False, "", "")
                ' Only a No answer stops here; any other result goes on to clear the payment.
                If r = Microsoft.VisualBasic.MsgBoxResult.No Then
                    Exit Sub
                End If

                ' The database row is cleared first, keyed by the focused row's numID; the grid
                ' cells are then set to match.
                objFunciones.ExecuteSql("UPDATE CRM_GastosEvento SET bolPagado=0, fecFechaPago=NULL WHERE numID =" & view.GetFocusedRowCellValue("numID"))

                ' These grid writes raise CellValueChanged, so GridEventosView_CellValueChanged
                ' also runs for bolPagado and fecFechaPago with the new values.
                GridEventosView.SetFocusedRowCellValue("bolPagado", 0)

                GridEventosView.SetFocusedRowCellValue("fecFechaPago", Nothing)
            End If

            ' Same confirmation, database reset and grid reset as above, applied to
            ' bolPagadoDietas and fecFechaPagoDietas.
            If sNombreColum = "colbolPagadoDietas" Then
                Dim r As Microsoft.VisualBasic.MsgBoxResult
                r = objMsgBoxVoz.Show("¿Desea Anular el Pago de las Dietas?", False, True, False, "", "")
                If r = Microsoft.VisualBasic.MsgBoxResult.No Then
                    Exit Sub
                End If

                objFunciones.ExecuteSql("UPDATE CRM_GastosEvento SET bolPagadoDietas=0, fecFechaPagoDietas=NULL WHERE numID =" & view.GetFocusedRowCellValue("numID"))

                GridEventosView.SetFocusedRowCellValue("bolPagadoDietas", 0)

                GridEventosView.SetFocusedRowCellValue("fecFechaPagoDietas", Nothing)
            End If


        End If
    End Sub

#Region "GRID Laboral"

    ''' <summary>
    ''' Saves a Laboral grid edit straight to Operarios_Laboral. The column's FieldName is used as
    ''' the table column and the row's numID as the key.
    ''' </summary>
    Private Sub grdLaboralView_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdLaboralView.CellValueChanged
        Dim grdLaboraView As BandedGridView = TryCast(sender, BandedGridView)

        ' bCanceloCambio is one field shared by every grid on the form, so a True left by any
        ' handler is consumed by whichever CellValueChanged runs next.
        If bCanceloCambio Then
            'Si se ha cancelado el cambioE.Cancel=True en CellValueChanging, 
            'este evento nos supone una llamada cuando el valor vuelve a al original 
            'Por tanto hay que hacer E.Cancel=False y salir para que no se nos entre en bucle
            bCanceloCambio = False
            Exit Sub
        End If

        Dim sSQL As String
        Dim svar As Object
        Dim sCadena As String = ""

        ' Reads the stored value of the edited column into svar; it is taken only when exactly one
        ' row matches.
        sSQL = "SELECT " & e.Column.FieldName & " FROM Operarios_Laboral WHERE numID=" & grdLaboraView.GetRowCellValue(e.RowHandle, "numID")

        Dim dtEventos As DataTable = objFunciones.LlenarDataTable(sSQL)

        If dtEventos.Rows.Count = 1 Then
            Dim drEventos As DataRow = dtEventos.Rows(0)
            svar = drEventos(e.Column.FieldName)
        End If

        ' Resetting sSQL means a column type not listed below reaches ExecuteSql as Nothing
        ' instead of running the SELECT text again.
        sSQL = Nothing
        Select Case e.Column.ColumnType
            ' Text and dates are quoted after passing through CaracterNoValido; numbers go
            ' unquoted through PuntosXComas; Booleans become 1 or 0. For example, True on the row
            ' with numID 42 gives UPDATE Operarios_Laboral SET <column>=1 WHERE numID =42.
            Case GetType(String), GetType(DateTime)
                sSQL = "UPDATE Operarios_Laboral SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdLaboraView.GetRowCellValue(e.RowHandle, "numID")
            Case GetType(Single), GetType(Decimal), GetType(Int32)
                sSQL = "UPDATE Operarios_Laboral SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & grdLaboraView.GetRowCellValue(e.RowHandle, "numID")
            Case GetType(Boolean)
                Dim svalor As String = "0"
                If e.Value = True Then
                    svalor = "1"
                End If
                sSQL = "UPDATE Operarios_Laboral SET " & e.Column.FieldName & "=" & svalor & " WHERE numID =" & grdLaboraView.GetRowCellValue(e.RowHandle, "numID")
        End Select

        objFunciones.ExecuteSql(sSQL)

    End Sub

    ''' <summary>
    ''' Stores the pre-edit display text and, when the auto-filter row is hidden, queues Tab for
    ''' DateTime, Boolean and Int32 columns so the edit commits at once. Unlike the events grid,
    ''' there is no LookUpEdit check.
    ''' </summary>
    Private Sub grdLaboralView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdLaboralView.CellValueChanging
        Dim grdLaboraView As BandedGridView = TryCast(sender, BandedGridView)

        sAntiguoValor = grdLaboraView.GetFocusedDisplayText 'Guardo valor por si el usuario cancela cambio
        'preguntamos si el grid tiene la barra de autofiltrado
        If Not DirectCast(grdLaboraView.OptionsView, GridOptionsView).ShowAutoFilterRow Then
            ' obtenemos el tipo de dato de la columna
            Select Case e.Column.ColumnType
                Case GetType(DateTime), GetType(Boolean), GetType(Int32) 'tab al escribir valor
                    SendKeys.Send("{TAB}")
            End Select
        End If

    End Sub


#End Region

#Region "GRID Material"


    ''' <summary>
    ''' Same save path as the Laboral grid, writing to Operarios_Material.
    ''' </summary>
    Private Sub grdMuestrasView_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdMuestrasView.CellValueChanged
        Dim grdMueView As BandedGridView = TryCast(sender, BandedGridView)

        If bCanceloCambio Then
            'Si se ha cancelado el cambio E.Cancel=True en CellValueChanging, 
            'este evento nos supone una llamada cuando el valor vuelve a al original 
            'Por tanto hay que hacer E.Cancel=False y salir para que no se nos entre en bucle
            bCanceloCambio = False
            Exit Sub
        End If

        Dim sSQL As String
        Dim svar As Object
        Dim sCadena As String = ""

        sSQL = "SELECT " & e.Column.FieldName & " FROM Operarios_Material WHERE numID=" & grdMueView.GetRowCellValue(e.RowHandle, "numID")

        Dim dtEventos As DataTable = objFunciones.LlenarDataTable(sSQL)

        If dtEventos.Rows.Count = 1 Then
            Dim drEventos As DataRow = dtEventos.Rows(0)
            svar = drEventos(e.Column.FieldName)
        End If

        sSQL = Nothing
        Select Case e.Column.ColumnType
            Case GetType(String), GetType(DateTime)
                sSQL = "UPDATE Operarios_Material SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdMueView.GetRowCellValue(e.RowHandle, "numID")
            ' This grid also writes Double columns as numbers; in the other Operarios_* handlers a
            ' Double column matches no case and produces no statement.
            Case GetType(Single), GetType(Decimal), GetType(Int32), GetType(Double)
                sSQL = "UPDATE Operarios_Material SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & grdMueView.GetRowCellValue(e.RowHandle, "numID")
            Case GetType(Boolean)
                Dim svalor As String = "0"
                If e.Value = True Then
                    svalor = "1"
                End If
                sSQL = "UPDATE Operarios_Material SET " & e.Column.FieldName & "=" & svalor & " WHERE numID =" & grdMueView.GetRowCellValue(e.RowHandle, "numID")
        End Select

        objFunciones.ExecuteSql(sSQL)

    End Sub

    ''' <summary>
    ''' Same pre-edit capture and Tab behaviour as the Laboral grid.
    ''' </summary>
    Private Sub grdMuestrasView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdMuestrasView.CellValueChanging
        Dim grdMueView As BandedGridView = TryCast(sender, BandedGridView)

        sAntiguoValor = grdMueView.GetFocusedDisplayText 'Guardo valor por si el usuario cancela cambio
        'preguntamos si el grid tiene la barra de autofiltrado
        If Not DirectCast(grdMueView.OptionsView, GridOptionsView).ShowAutoFilterRow Then
            ' obtenemos el tipo de dato de la columna
            Select Case e.Column.ColumnType
                Case GetType(DateTime), GetType(Boolean), GetType(Int32) 'tab al escribir valor
                    SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub

#End Region

#Region "GRID Revisiones Médicas"

    ''' <summary>
    ''' Saves Revisiones grid edits to Operarios_Revisiones. numIdRevision gets its own statement;
    ''' every other column goes through the shared type switch.
    ''' </summary>
    Private Sub grdRevMedicaView_CellValueChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdRevMedicaView.CellValueChanged
        Dim grdRevMedView As BandedGridView = TryCast(sender, BandedGridView)

        If bCanceloCambio Then
            'Si se ha cancelado el cambio E.Cancel=True en CellValueChanging, 
            'este evento nos supone una llamada cuando el valor vuelve a al original 
            'Por tanto hay que hacer E.Cancel=False y salir para que no se nos entre en bucle
            bCanceloCambio = False
            Exit Sub
        End If

        Dim sSQL As String
        Dim svar As Object
        Dim sCadena As String = ""

        sSQL = "SELECT " & e.Column.FieldName & " FROM Operarios_Revisiones WHERE numID=" & grdRevMedView.GetRowCellValue(e.RowHandle, "numID")

        Dim dtEventos As DataTable = objFunciones.LlenarDataTable(sSQL)

        If dtEventos.Rows.Count = 1 Then
            Dim drEventos As DataRow = dtEventos.Rows(0)
            svar = drEventos(e.Column.FieldName)
        End If

        ' numIdRevision is written unquoted from the row's current cell value, not from e.Value,
        ' whatever the column's type.
        If e.Column.FieldName = "numIdRevision" Then
            sSQL = "UPDATE Operarios_Revisiones SET numIdRevision=" & grdRevMedView.GetRowCellValue(e.RowHandle, "numIdRevision") & " WHERE numID=" & grdRevMedView.GetRowCellValue(e.RowHandle, "numID")
            objFunciones.ExecuteSql(sSQL)
        Else
            sSQL = Nothing
            Select Case e.Column.ColumnType
                Case GetType(String), GetType(DateTime)
                    sSQL = "UPDATE Operarios_Revisiones SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdRevMedView.GetRowCellValue(e.RowHandle, "numID")
                Case GetType(Single), GetType(Decimal), GetType(Int32)
                    sSQL = "UPDATE Operarios_Revisiones SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & grdRevMedView.GetRowCellValue(e.RowHandle, "numID")
                Case GetType(Boolean)
                    Dim svalor As String = "0"
                    If e.Value = True Then
                        svalor = "1"
                    End If
                    sSQL = "UPDATE Operarios_Revisiones SET " & e.Column.FieldName & "=" & svalor & " WHERE numID =" & grdRevMedView.GetRowCellValue(e.RowHandle, "numID")
            End Select

            objFunciones.ExecuteSql(sSQL)
        End If

    End Sub

    ''' <summary>
    ''' Same pre-edit capture and Tab behaviour as the Laboral grid.
    ''' </summary>
    Private Sub grdRevMedicaView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdRevMedicaView.CellValueChanging
        Dim grdRevMedView As BandedGridView = TryCast(sender, BandedGridView)

        sAntiguoValor = grdRevMedView.GetFocusedDisplayText 'Guardo valor por si el usuario cancela cambio
        'preguntamos si el grid tiene la barra de autofiltrado
        If Not DirectCast(grdRevMedView.OptionsView, GridOptionsView).ShowAutoFilterRow Then
            ' obtenemos el tipo de dato de la columna
            Select Case e.Column.ColumnType
                Case GetType(DateTime), GetType(Boolean), GetType(Int32) 'tab al escribir valor
                    SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub

#End Region

#Region "Grid CURSOS"

    ''' <summary>
    ''' Same save path as the Laboral grid, writing to Operarios_Cursos; Single, Decimal and Int32
    ''' are the numeric types handled.
    ''' </summary>
    Private Sub grdCursosView_CellValueChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles grdCursosView.CellValueChanged
        Dim grdCursView As BandedGridView = TryCast(sender, BandedGridView)

        If bCanceloCambio Then
            'Si se ha cancelado el cambio E.Cancel=True en CellValueChanging, 
            'este evento nos supone una llamada cuando el valor vuelve a al original 
            'Por tanto hay que hacer E.Cancel=False y salir para que no se nos entre en bucle
            bCanceloCambio = False
            Exit Sub
        End If

        Dim sSQL As String
        Dim svar As Object
        Dim sCadena As String = ""

        sSQL = "SELECT " & e.Column.FieldName & " FROM Operarios_Cursos WHERE numID=" & grdCursView.GetRowCellValue(e.RowHandle, "numID")

        Dim dtEventos As DataTable = objFunciones.LlenarDataTable(sSQL)

        If dtEventos.Rows.Count = 1 Then
            Dim drEventos As DataRow = dtEventos.Rows(0)
            svar = drEventos(e.Column.FieldName)
        End If

        sSQL = Nothing
        Select Case e.Column.ColumnType
            Case GetType(String), GetType(DateTime)
                sSQL = "UPDATE Operarios_Cursos SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "' WHERE numID =" & grdCursView.GetRowCellValue(e.RowHandle, "numID")
            Case GetType(Single), GetType(Decimal), GetType(Int32)
                sSQL = "UPDATE Operarios_Cursos SET " & e.Column.FieldName & "=" & objFunciones.PuntosXComas(e.Value, False) & " WHERE numID =" & grdCursView.GetRowCellValue(e.RowHandle, "numID")
            Case GetType(Boolean)
                Dim svalor As String = "0"
                If e.Value = True Then
                    svalor = "1"
                End If
                sSQL = "UPDATE Operarios_Cursos SET " & e.Column.FieldName & "=" & svalor & " WHERE numID =" & grdCursView.GetRowCellValue(e.RowHandle, "numID")
        End Select

        objFunciones.ExecuteSql(sSQL)

    End Sub

    ''' <summary>
    ''' Same pre-edit capture and Tab behaviour as the Laboral grid.
    ''' </summary>
    Private Sub grdCursosView_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles grdCursosView.CellValueChanging
        Dim grdCursView As BandedGridView = TryCast(sender, BandedGridView)

        sAntiguoValor = grdCursView.GetFocusedDisplayText 'Guardo valor por si el usuario cancela cambio
        'preguntamos si el grid tiene la barra de autofiltrado
        If Not DirectCast(grdCursView.OptionsView, GridOptionsView).ShowAutoFilterRow Then
            ' obtenemos el tipo de dato de la columna
            Select Case e.Column.ColumnType
                Case GetType(DateTime), GetType(Boolean), GetType(Int32) 'tab al escribir valor
                    SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub

#End Region

#Region "Navegación"

    ''' <summary>
    ''' Each navigation element loads its data first, then shows its page and highlights its button.
    ''' Page indexes and CambiarColorBoton codes differ (page/code): nbPagosEventos 0/0, nbNominas
    ''' 1/7, nbHistoLaboral 3/5, nbCursos 4/4, nbReviMedica 5/6, nbMuestras 6/3.
    ''' </summary>
    Private Sub nbPagosEventos_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbPagosEventos.ElementClick
        EventosCRM()
        NavigationUtilidades.SelectedPageIndex = 0
        CambiarColorBoton(0)
    End Sub

    Private Sub nbNominas_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbNominas.ElementClick
        Nominas()
        NavigationUtilidades.SelectedPageIndex = 1
        CambiarColorBoton(7)
    End Sub

    Private Sub nbMuestras_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbMuestras.ElementClick
        Muestras()
        NavigationUtilidades.SelectedPageIndex = 6
        CambiarColorBoton(3)
    End Sub
    Private Sub nbCursos_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbCursos.ElementClick
        Cursos()
        NavigationUtilidades.SelectedPageIndex = 4
        CambiarColorBoton(4)
    End Sub

    Private Sub nbHistoLaboral_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbHistoLaboral.ElementClick
        Laboral()
        NavigationUtilidades.SelectedPageIndex = 3
        CambiarColorBoton(5)
    End Sub

    Private Sub nbReviMedica_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbReviMedica.ElementClick
        RevMedica()
        NavigationUtilidades.SelectedPageIndex = 5
        CambiarColorBoton(6)
    End Sub

    ''' <summary>
    ''' Colours the payment flag and payment date cells of each events row. The checks run in order,
    ''' and later ones overwrite earlier colours. A past event paints the day cells red, then a set
    ''' bolPagado repaints them green. For example, an event dated yesterday with bolPagado True
    ''' ends green, while an unpaid one stays red. The dietas pair follows the same rule with
    ''' bolPagadoDietas. Columns are matched by Name, not FieldName.
    ''' </summary>
    Private Sub GridEventosView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridEventosView.RowCellStyle
        Dim gv As GridView = TryCast(sender, GridView)

        ' The comparison with Now includes the time of day: an fFechaEvento at midnight today is
        ' already earlier than Now during that same day.
        If gv.GetRowCellValue(e.RowHandle, "fFechaEvento") < Now Then
            If e.Column.Name = "colbolPagado" Or e.Column.Name = "colfecFechaPago" Then
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.Red
            End If
        End If

        If gv.GetRowCellValue(e.RowHandle, "bolPagado") = True Then
            If e.Column.Name = "colbolPagado" Or e.Column.Name = "colfecFechaPago" Then
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.MediumSeaGreen
            End If
        End If

        If gv.GetRowCellValue(e.RowHandle, "fFechaEvento") < Now Then
            If e.Column.Name = "colbolPagadoDietas" Or e.Column.Name = "colfecFechaPagoDietas" Then
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.Red
            End If
        End If

        If gv.GetRowCellValue(e.RowHandle, "bolPagadoDietas") = True Then
            If e.Column.Name = "colbolPagadoDietas" Or e.Column.Name = "colfecFechaPagoDietas" Then
                e.Appearance.ForeColor = Color.White
                e.Appearance.BackColor = Color.MediumSeaGreen
            End If
        End If

    End Sub

#End Region

End Class
