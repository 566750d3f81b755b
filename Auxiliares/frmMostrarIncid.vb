' Shows incident records from the Inciden table in a DevExpress grid. On load, the form is
' configured and the search control is bound to the grid, and then Incidencias builds the columns
' and fills the grid. Incidencias groups the rows by date and then by user. A header-drawing
' handler repaints the headers of editable columns in colours that depend on the active skin
' palette.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Public Class frmMostrarIncid


    Sub Incidencias()
        Dim strSQL As String

        Dim mvarGrid As New Funciones.DiseñoGrid

        'Iniciamos el Buscador
        objBuscarGrid.InicializaControlBuscar(Me.grdIncidencias, Me.grdIncidenciasView, Me.Name, Me.ctlBuscar, True)

        strSQL = "SELECT strDatos, fecFecha, sHora, strUsuario, strTipoDocumento FROM Inciden "

        ' Each row describes one grid column as caption, field name, width and type. The bounds
        ' (4, 3) give five columns of four values each. For example, row 3 shows strDatos under
        ' "Incidencias", 590 wide, as a Memo.
        ReDim mvarGrid.sDatosGridView(4, 3)
        mvarGrid.sDatosGridView(0, 0) = "Fecha"
        mvarGrid.sDatosGridView(0, 1) = "fecFecha"
        mvarGrid.sDatosGridView(0, 2) = "95"
        mvarGrid.sDatosGridView(0, 3) = "Fecha"
        mvarGrid.sDatosGridView(1, 0) = "Hora"
        mvarGrid.sDatosGridView(1, 1) = "sHora"
        mvarGrid.sDatosGridView(1, 2) = "80"
        mvarGrid.sDatosGridView(1, 3) = "Hora"
        mvarGrid.sDatosGridView(2, 0) = "Usuario"
        mvarGrid.sDatosGridView(2, 1) = "strUsuario"
        mvarGrid.sDatosGridView(2, 2) = "100"
        mvarGrid.sDatosGridView(2, 3) = "Texto"
        mvarGrid.sDatosGridView(3, 0) = "Incidencias"
        mvarGrid.sDatosGridView(3, 1) = "strDatos"
        mvarGrid.sDatosGridView(3, 2) = "590"
        mvarGrid.sDatosGridView(3, 3) = "Memo"
        mvarGrid.sDatosGridView(4, 0) = "Documento"
        mvarGrid.sDatosGridView(4, 1) = "strTipoDocumento"
        mvarGrid.sDatosGridView(4, 2) = "180"
        mvarGrid.sDatosGridView(4, 3) = "Texto"

        'rellemos el grid
        Me.grdIncidencias.DataSource = objDesignerGridBand.CrearColumnasGrid(Me.grdIncidencias, Me.grdIncidenciasView, " ", mvarGrid.sDatosGridView, "Listado de Incidencias", "Inciden", strSQL, False, False, False, False, False, Nothing)
        ' When either document filter holds text, the full-table result loaded just above is
        ' replaced by the rows from IncidenciasDocumento.
        If sNumDocumento <> "" OrElse sTipoDocumento <> "" Then Me.grdIncidencias.DataSource = IncidenciasDocumento()

        'Realizamos las agrupaciones de las Columnas del Grid
        objFunciones.CrearDOSGruposGRID(Me.grdIncidencias, Me.grdIncidenciasView, "fecFecha", "strUsuario", False, 2, 2)
        Me.grdIncidenciasView.OptionsView.ShowViewCaption = True
    End Sub

    Private Sub frmIncidencias_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        'Configuramos el Form
        objFunciones.InicializaForm(Me, "")
        'Iniciamos el Buscador
        objBuscarGrid.InicializaControlBuscar(Me.grdIncidencias, Me.grdIncidenciasView, Me.Name, Me.ctlBuscar, True)
        Incidencias()
    End Sub


    ''' <summary>
    ''' Custom painting applies only when both the column and the view allow editing. Otherwise the
    ''' default header drawing runs.
    ''' </summary>
    Private Sub grdIncidenciasView_CustomDrawColumnHeader(sender As System.Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles grdIncidenciasView.CustomDrawColumnHeader
        If e.Column Is Nothing Then Return
        If e.Column.OptionsColumn.AllowEdit And Me.grdIncidenciasView.OptionsBehavior.Editable Then
            ' Only the Calmness and Sharpness palettes get new colours. Under any other palette,
            ' the header keeps the colours it already has.
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                e.Column.AppearanceHeader.BackColor = Color.Gold
                e.Column.AppearanceHeader.BackColor2 = Color.Gold
                e.Column.AppearanceHeader.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                e.Column.AppearanceHeader.BackColor = Color.DarkGoldenrod
                e.Column.AppearanceHeader.BackColor2 = Color.DarkGoldenrod
                e.Column.AppearanceHeader.ForeColor = Color.White
            End If
            e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical
            'pintamos las cabeceras del grid que han sido modificadas, poniendo una borde determinado
            Dim r As Rectangle = e.Bounds
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            ' Shrinking the rectangle by one pixel keeps the gradient fill from covering the gold
            ' border drawn on the full bounds.
            r.Inflate(-1, -1)
            e.Graphics.FillRectangle(b, r)
            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
            ' Inner elements such as sort or filter glyphs are drawn after the caption, so they
            ' appear on top of the fill.
            For Each element As DevExpress.Utils.Drawing.DrawElementInfo In e.Info.InnerElements
                If Not element.Visible Then Continue For
                DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, element.ElementPainter, element.ElementInfo)
            Next
            ' Setting Handled stops the grid from drawing the default header over this painting.
            e.Handled = True
        Else
            ' Resetting to transparent clears any colours this handler set earlier, in case the
            ' column or view is no longer editable.
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
        End If
    End Sub


End Class
