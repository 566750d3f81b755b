' Keeps a checklist of items for one event type, stored in Eventos_CheckList and filtered by the
' id in txtIdTipoEvento. On load the form and grid are set up and CargarCheckListEventos binds the
' rows. cmdAceptar runs nbAñadir, which inserts a row and reloads the grid. Edits to a description
' cell are written back at once with an UPDATE keyed by the hidden nIdCheckList column. Header
' painting marks editable columns, and the unbound colour columns convert between stored integers
' and Color values.
Imports Informes
Imports Funciones
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

Public Class frmSgtoEventos

    Private Sub nbAñadir()

        ' The new row's key comes from objFunciones.Contador for Eventos_CheckList rather than
        ' from the database.
        Dim nContador As Long = objFunciones.Contador("Eventos_CheckList", "A")
        Dim sslqlNombreColumnas, sslqlValoresColumnas As String

        sslqlNombreColumnas = "nIdCheckList"
        sslqlValoresColumnas = nContador
        sslqlNombreColumnas = sslqlNombreColumnas & ",nIdTipoEvento"
        ' The event type id is joined unquoted, so it goes into the statement as a numeric
        ' literal.
        sslqlValoresColumnas = sslqlValoresColumnas & "," & txtIdTipoEvento.EditValue
        sslqlNombreColumnas = sslqlNombreColumnas & ",sDescriCheckList"
        ' Single quotes are doubled so the text stays one SQL string, for example it's becomes
        ' it''s.
        sslqlValoresColumnas = sslqlValoresColumnas & ",'" & Replace(txtDescripcion.Text, "'", "''") & "'"

        objFunciones.ExecuteSql("INSERT INTO Eventos_CheckList (" & sslqlNombreColumnas & ") VALUES (" & sslqlValoresColumnas & ")")
        ' The grid is reloaded so the new row appears, then the box is cleared and focused for the
        ' next entry.
        CargarCheckListEventos()
        txtDescripcion.Text = "" : txtDescripcion.Focus()

    End Sub

    Private Sub frmSgtoEventos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call objFunciones.InicializaForm(Me, "")
        BandedGridView1.OptionsBehavior.Editable = 1
        CargarCheckListEventos()

    End Sub

    Private Sub CargarCheckListEventos()

        Dim sql As String
        Dim oDiseñoGrid As New DiseñoGrid

        ' nColor1 and nColorTexto are selected so the unbound colour columns can read and write
        ' them through the DataView.
        sql = "SELECT nIdTipoEvento, sDescriCheckList, nIdCheckList, nColor1, nColorTexto FROM Eventos_CheckList WHERE nIdTipoEvento=" & txtIdTipoEvento.EditValue
        ' Each entry gives caption, field name, width and value type.
        oDiseñoGrid.sDatosGridView = {{"ID", "nIdCheckList", "50", "Entero"},
                                     {"Descripción", "sDescriCheckList", "320", "Texto"}}
        GridControl.DataSource = objDesignerGridBand.CrearColumnasGrid(GridControl, BandedGridView1, "Eventos", oDiseñoGrid.sDatosGridView, "Listado de Eventos", "Eventos_CheckList", sql, False, False, False, False, False, Nothing)
        ' The id column is hidden but stays in the data, because CellValueChanged reads it to find
        ' the row to update.
        BandedGridView1.Columns("nIdCheckList").Visible = False

        BandedGridView1.Columns("sDescriCheckList").OptionsColumn.AllowEdit = True

    End Sub

    Private Sub BandedGridView1_CellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        Dim sql As String

        ' The test uses the column's Name, not its FieldName, and only this column is saved; edits
        ' in other columns are not written.
        If e.Column.Name = "colsDescriCheckList" Then
            sql = "UPDATE Eventos_CheckList SET " & e.Column.FieldName & "='" & objFunciones.CaracterNoValido(e.Value) & "'" & " WHERE" & " nIdCheckList =" & BandedGridView1.GetRowCellValue(e.RowHandle, "nIdCheckList")
            objFunciones.ExecuteSql(sql)
        End If

    End Sub

    Private Sub BandedGridView1_CellValueChanging(sender As Object, e As CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanging
        Try
            ' Sending Enter commits a colour chosen in a ColorEdit straight away. Columns with no
            ' ColumnEdit throw here, and that exception is swallowed.
            If BandedGridView1.Columns.Item(e.Column.FieldName).ColumnEdit.EditorTypeName = "ColorEdit" Then
                SendKeys.Send("{ENTER}")
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BandedGridView1_CustomDrawColumnHeader(sender As Object, e As ColumnHeaderCustomDrawEventArgs) Handles BandedGridView1.CustomDrawColumnHeader
        If (e.Column Is Nothing) Then Return
        If e.Column.OptionsColumn.AllowEdit And BandedGridView1.OptionsBehavior.Editable Then

            ' Only these two palettes get a gold tint; under any other palette the header keeps
            ' its current colours.
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                e.Column.AppearanceHeader.BackColor = Color.Gold
                e.Column.AppearanceHeader.BackColor2 = Color.Gold
            End If
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                e.Column.AppearanceHeader.BackColor = Color.DarkGoldenrod
                e.Column.AppearanceHeader.BackColor2 = Color.DarkGoldenrod
            End If
            e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical
            Dim bounds As Rectangle = e.Bounds

            ' The border is drawn on the full bounds and the fill is shrunk by one pixel, so the
            ' border stays visible.
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid) 'Dibuja borde

            Dim brush As Brush = e.Cache.GetGradientBrush(bounds, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            bounds.Inflate(-1, -1)
            e.Graphics.FillRectangle(brush, bounds) ' Rellena el fondo 
            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect) ' Escribe la cabecera
            For Each elem As DevExpress.Utils.Drawing.DrawElementInfo In e.Info.InnerElements
                If elem.Visible Then DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, elem.ElementPainter, elem.ElementInfo)
            Next
            ' Without Handled the default painter would draw over the custom header.
            e.Handled = True 'Indica que ya no procese más con la cabecera

        Else
            ' Headers of read-only columns are reset to transparent so they look plain.
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
        End If
    End Sub

    Private Sub BandedGridView1_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles BandedGridView1.CustomUnboundColumnData

        Dim v As GridView = TryCast(sender, GridView)
        ' Rows are found by ListSourceRowIndex, the position in the source DataView, which is
        ' unaffected by the grid's sorting.
        Dim dt As DataView = TryCast(v.DataSource, DataView)
        Dim sUnboundExpresionBD As String

        If e.Column.Name = "colColor1" Then
            sUnboundExpresionBD = "nColor1"

            If e.IsGetData Then
                e.Value = objFunciones.GetColorFromString(dt.Item(e.ListSourceRowIndex).Item(sUnboundExpresionBD).ToString)
            Else
                ' The colour is stored as a signed ARGB integer, for example opaque pure red
                ' becomes -65536.
                dt.Item(e.ListSourceRowIndex).Item(sUnboundExpresionBD) = e.Value.ToArgb()
            End If
        End If
        ' This column has the same read and write logic, but it maps to nColorTexto.
        If e.Column.Name = "colColorFuente" Then
            sUnboundExpresionBD = "nColorTexto"
            If e.IsGetData Then
                e.Value = objFunciones.GetColorFromString(dt.Item(e.ListSourceRowIndex).Item(sUnboundExpresionBD).ToString)
            Else
                dt.Item(e.ListSourceRowIndex).Item(sUnboundExpresionBD) = e.Value.ToArgb()
            End If
        End If

    End Sub

    Private Sub cmdAceptar_Click(sender As Object, e As EventArgs) Handles cmdAceptar.Click
        Call nbAñadir()
    End Sub
End Class
