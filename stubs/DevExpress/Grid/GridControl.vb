' Stand-in for DevExpress (area Grid): DevExpress.XtraGrid.GridControl, shown with a Windows Forms DataGridView bound to
' the BindingSource of its MainView, plus a footer for the column summaries.
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Partial Public Class GridControl
        Inherits Global.DevExpress.Utils.ControlTransparente
        Implements ISupportInitialize
        Public Const InvalidRowHandle As Integer = -2147483648
        Public Const NewItemRowHandle As Integer = -2147483647
        Public Const AutoFilterRowHandle As Integer = -2147483646
        Friend ReadOnly Tabla As New DataGridView With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .RowHeadersWidth = 24, .BackgroundColor = SystemColors.Window, .BorderStyle = BorderStyle.None}
        Private ReadOnly pnlPie As New Panel With {.Dock = DockStyle.Bottom, .Height = 22, .Visible = False}
        Private oOrigen As Object, sMiembro As String = "", oVista As BaseView, nBloqueo As Integer
        Public ReadOnly Property ViewCollection As New ColeccionVistas
        Public ReadOnly Property RepositoryItems As New DXCollection(Of XtraEditors.Repository.RepositoryItem)
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' Setting this shows nothing in this stub. In DevExpress, True displays the embedded data
        ''' navigator along the bottom of the grid.
        ''' </summary>
        Public Property UseEmbeddedNavigator As Boolean
        Public Property ShowOnlyPredefinedDetails As Boolean

        Public Sub New()
            Controls.Add(Tabla)
            Controls.Add(pnlPie)
            AddHandler Tabla.DataError, Sub(s, e) e.ThrowException = False
            AddHandler Tabla.KeyDown, Sub(s, e)
                                          OnKeyDown(e)
                                          If oVista IsNot Nothing AndAlso Not e.Handled Then oVista.AvisarTecla(e, True)
                                      End Sub
            AddHandler Tabla.KeyUp, Sub(s, e) If oVista IsNot Nothing Then oVista.AvisarTecla(e, False)
            AddHandler Tabla.KeyPress, Sub(s, e) If oVista IsNot Nothing Then oVista.AvisarKeyPress(e)
            AddHandler Tabla.Click, Sub(s, e)
                                        OnClick(e)
                                        If oVista IsNot Nothing Then oVista.AvisarClick(False)
                                    End Sub
            AddHandler Tabla.DoubleClick, Sub(s, e)
                                              OnDoubleClick(e)
                                              If oVista IsNot Nothing Then oVista.AvisarClick(True)
                                          End Sub
            AddHandler Tabla.Enter, Sub() If oVista IsNot Nothing Then oVista.AvisarFoco(True)
            AddHandler Tabla.Leave, Sub() If oVista IsNot Nothing Then oVista.AvisarFoco(False)
            AddHandler Tabla.CellFormatting, AddressOf Tabla_CellFormatting
            AddHandler Tabla.CellPainting, AddressOf Tabla_CellPainting
            AddHandler Tabla.CellMouseClick, AddressOf Tabla_CellMouseClick
            AddHandler Tabla.CellValueChanged, Sub(s, e) If Vista IsNot Nothing AndAlso e.RowIndex >= 0 AndAlso ColDe(e.ColumnIndex) IsNot Nothing Then Vista.AvisarCambio(e.RowIndex, ColDe(e.ColumnIndex), Tabla(e.ColumnIndex, e.RowIndex).Value, False) : pnlPie.Invalidate()
            AddHandler Tabla.CurrentCellDirtyStateChanged, Sub()
                                                               Dim c = Tabla.CurrentCell
                                                               If Vista IsNot Nothing AndAlso c IsNot Nothing AndAlso Tabla.IsCurrentCellDirty Then Vista.AvisarCambio(c.RowIndex, ColDe(c.ColumnIndex), c.EditedFormattedValue, True)
                                                           End Sub
            AddHandler Tabla.CurrentCellChanged, Sub() If Vista IsNot Nothing AndAlso Tabla.CurrentCell IsNot Nothing Then Vista.FocusedColumn = ColDe(Tabla.CurrentCell.ColumnIndex)
            AddHandler Tabla.CellBeginEdit, Sub(s, e)
                                                Dim c = ColDe(e.ColumnIndex)
                                                ValorAnterior = If(Vista Is Nothing OrElse c Is Nothing, Nothing, Vista.GetRowCellValue(e.RowIndex, c))
                                                e.Cancel = Vista Is Nothing OrElse c Is Nothing OrElse TypeOf c.ColumnEdit Is XtraEditors.Repository.RepositoryItemColorEdit OrElse Not (Vista.OptionsBehavior.Editable AndAlso Not Vista.OptionsBehavior.ReadOnly AndAlso c.OptionsColumn.AllowEdit AndAlso Not c.OptionsColumn.ReadOnly) OrElse Not Vista.AvisarEditor()
                                            End Sub
            AddHandler Tabla.CellDoubleClick, Sub(s, e)
                                                  Dim c = ColDe(e.ColumnIndex)
                                                  ' Color columns are never edited inside the cell,
                                                  ' because CellBeginEdit cancels them. A double click
                                                  ' opens a Windows Forms ColorDialog instead of the
                                                  ' DevExpress color drop-down.
                                                  If e.RowIndex < 0 OrElse c Is Nothing OrElse Not TypeOf c.ColumnEdit Is XtraEditors.Repository.RepositoryItemColorEdit OrElse Not c.OptionsColumn.AllowEdit OrElse Not Vista.OptionsBehavior.Editable Then Return
                                                  Dim v = Vista.GetRowCellValue(e.RowIndex, c)
                                                  Using dlg As New ColorDialog With {.Color = If(TypeOf v Is Color, CType(v, Color), Color.White)}
                                                      If dlg.ShowDialog() = DialogResult.OK Then Vista.SetRowCellValue(e.RowIndex, c, dlg.Color)
                                                  End Using
                                              End Sub
            AddHandler Tabla.ColumnWidthChanged, Sub() pnlPie.Invalidate()
            AddHandler Tabla.Scroll, Sub() pnlPie.Invalidate()
            AddHandler pnlPie.Paint, AddressOf Pie_Paint
            EnlazarRaton()
            Size = New Size(400, 200)
        End Sub

        Private ReadOnly Property Vista As ColumnView
            Get
                Return TryCast(oVista, ColumnView)
            End Get
        End Property
        Public Property MainView As BaseView
            Get
                Return oVista
            End Get
            Set(value As BaseView)
                oVista = value
                If value IsNot Nothing Then
                    value.GridControl = Me
                    ViewCollection.Add(value)
                End If
                Enlazar()
            End Set
        End Property
        ' Como en DevExpress, la vista ya registrada (la MainView que el diseñador repite en AddRange) no se añade dos veces.
        Public Class ColeccionVistas
            Inherits DXCollection(Of BaseView)
            Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As BaseView)
                If Not Contains(item) Then MyBase.InsertItem(index, item)
            End Sub
        End Class
        ''' <summary>
        ''' This always returns the main view. In DevExpress the focused view can be an expanded
        ''' detail view.
        ''' </summary>
        Public ReadOnly Property FocusedView As BaseView
            Get
                Return oVista
            End Get
        End Property
        Public ReadOnly Property DefaultView As BaseView
            Get
                Return oVista
            End Get
        End Property
        <AttributeProvider(GetType(IListSource))>
        Public Property DataSource As Object
            Get
                Return oOrigen
            End Get
            Set(value As Object)
                oOrigen = value : Enlazar()
            End Set
        End Property
        Public Property DataMember As String
            Get
                Return sMiembro
            End Get
            Set(value As String)
                sMiembro = If(value, "") : Enlazar()
            End Set
        End Property

        Private Sub Enlazar()
            If nBloqueo > 0 Then Return
            For Each v In ViewCollection
                v.GridControl = Me
            Next
            If Vista Is Nothing Then Return
            Tabla.DataSource = Nothing
            Vista.FijarOrigen(oOrigen, sMiembro)
            ReconstruirColumnas()
            Tabla.DataSource = Vista.Datos
        End Sub
        Public Sub RefreshDataSource()
            If Vista IsNot Nothing Then Vista.Datos.ResetBindings(False)
            Invalidar()
        End Sub
        Public Sub ForceInitialize()
            Enlazar()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            nBloqueo += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            nBloqueo = Math.Max(0, nBloqueo - 1)
            If nBloqueo = 0 Then Enlazar()
        End Sub
        ''' <summary>
        ''' Here BeginUpdate and EndUpdate share the BeginInit and EndInit counter, so the outermost
        ''' EndUpdate rebinds the data source and rebuilds every column. In DevExpress, EndUpdate
        ''' only resumes updating and repainting.
        ''' </summary>
        Public Sub BeginUpdate()
            BeginInit()
        End Sub
        Public Sub EndUpdate()
            EndInit()
        End Sub
        Friend Sub Invalidar()
            Tabla.Invalidate()
            pnlPie.Invalidate()
        End Sub

        Private Function ColDe(ByVal i As Integer) As GridColumn
            Return If(i >= 0 AndAlso i < Tabla.Columns.Count, TryCast(Tabla.Columns(i).Tag, GridColumn), Nothing)
        End Function
        Friend Sub EnfocarCelda(ByVal h As Integer, ByVal col As GridColumn)
            For Each c As DataGridViewColumn In Tabla.Columns
                If c.Tag Is col AndAlso h >= 0 AndAlso h < Tabla.Rows.Count AndAlso c.Visible Then Tabla.CurrentCell = Tabla(c.Index, h) : Exit For
            Next
        End Sub

        ' Columnas visibles de la vista -> columnas del DataGridView
        Friend Sub ReconstruirColumnas()
            Dim v = Vista
            If v Is Nothing OrElse nBloqueo > 0 Then Return
            Dim gv = TryCast(v, GridView)
            Dim editable = v.OptionsBehavior.Editable AndAlso Not v.OptionsBehavior.ReadOnly
            Dim cols = v.Columns.Where(Function(c) c.Visible AndAlso c.FieldName <> "").ToList()
            Dim bgv = TryCast(v, Views.BandedGrid.BandedGridView)
            If bgv IsNot Nothing Then
                cols = cols.Where(Function(c)
                                      Dim b = TryCast(c, Views.BandedGrid.BandedGridColumn)?.OwnerBand
                                      Return b Is Nothing OrElse b.Visible
                                  End Function).OrderBy(Function(c)
                                                            Dim b = TryCast(c, Views.BandedGrid.BandedGridColumn)?.OwnerBand
                                                            Return If(b Is Nothing, 0, bgv.Bands.IndexOf(b))
                                                        End Function).ThenBy(Function(c) c.VisibleIndex).ToList()
            Else
                cols = cols.OrderBy(Function(c) c.VisibleIndex).ToList()
            End If
            Tabla.Columns.Clear()
            For Each c In cols
                Dim t = c.ColumnType
                Dim dc As DataGridViewColumn
                If t Is GetType(Boolean) OrElse TypeOf c.ColumnEdit Is XtraEditors.Repository.RepositoryItemCheckEdit Then
                    dc = New DataGridViewCheckBoxColumn
                ElseIf TypeOf c.ColumnEdit Is XtraEditors.Repository.RepositoryItemComboBox Then
                    Dim cc As New DataGridViewComboBoxColumn With {.FlatStyle = FlatStyle.Flat}
                    cc.Items.AddRange(CType(c.ColumnEdit, XtraEditors.Repository.RepositoryItemComboBox).Items.ToArray())
                    dc = cc
                ElseIf TypeOf c.ColumnEdit Is XtraEditors.Repository.RepositoryItemLookUpEditBase Then
                    Dim rl = CType(c.ColumnEdit, XtraEditors.Repository.RepositoryItemLookUpEditBase)
                    dc = New DataGridViewComboBoxColumn With {.FlatStyle = FlatStyle.Flat, .DataSource = rl.Lista, .DisplayMember = rl.DisplayMember, .ValueMember = rl.ValueMember}
                ElseIf t Is GetType(Byte()) OrElse GetType(Image).IsAssignableFrom(t) Then
                    dc = New DataGridViewImageColumn With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
                Else
                    dc = New DataGridViewTextBoxColumn
                End If
                dc.Tag = c
                dc.Name = If(c.Name <> "", c.Name, c.FieldName)
                dc.HeaderText = c.GetCaption()
                dc.Width = Math.Max(20, c.Width)
                If c.UnboundType = UnboundColumnType.Bound Then dc.DataPropertyName = c.FieldName
                dc.DefaultCellStyle.Format = FormatoNet(c.DisplayFormat.FormatString)
                dc.SortMode = If(c.UnboundType = UnboundColumnType.Bound, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
                Tabla.Columns.Add(dc)
            Next
            TryCast(v, Views.Tile.TileView)?.AñadirElementos(Tabla)
            Tabla.MultiSelect = v.OptionsSelection.MultiSelect
            Tabla.SelectionMode = If(Not editable OrElse (gv IsNot Nothing AndAlso gv.FocusRectStyle = DrawFocusRectStyle.RowFocus), DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.CellSelect)
            Tabla.RowHeadersVisible = gv Is Nothing OrElse gv.OptionsView.ShowIndicator
            Tabla.ColumnHeadersVisible = gv Is Nothing OrElse gv.OptionsView.ShowColumnHeaders
            Tabla.AutoSizeColumnsMode = If(gv IsNot Nothing AndAlso gv.OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            pnlPie.Visible = gv IsNot Nothing AndAlso gv.OptionsView.ShowFooter
            Invalidar()
        End Sub
        Private Shared Function FormatoNet(ByVal f As String) As String
            If String.IsNullOrEmpty(f) Then Return ""
            If f.StartsWith("{0:") AndAlso f.EndsWith("}") Then Return f.Substring(3, f.Length - 4)
            Return f
        End Function

        Private Sub Tabla_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            Dim col = ColDe(e.ColumnIndex), gv = TryCast(oVista, GridView)
            If col Is Nothing OrElse e.RowIndex < 0 OrElse gv Is Nothing Then Return
            If col.UnboundType <> UnboundColumnType.Bound Then
                Dim valor = gv.GetRowCellValue(e.RowIndex, col)
                If TypeOf Tabla.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn Then
                    e.Value = If(col.DisplayFormat.FormatString <> "", col.DisplayFormat.GetDisplayText(valor), Convert.ToString(valor)) : e.FormattingApplied = True
                Else
                    e.Value = valor
                End If
            End If
            If TypeOf e.Value Is Color Then e.CellStyle.BackColor = CType(e.Value, Color) : e.CellStyle.SelectionBackColor = CType(e.Value, Color) : e.Value = "" : e.FormattingApplied = True
            Dim ap As New AppearanceObject
            If col.AppearanceCell.Options.UseBackColor Then ap.BackColor = col.AppearanceCell.BackColor
            If col.AppearanceCell.Options.UseForeColor Then ap.ForeColor = col.AppearanceCell.ForeColor
            If col.AppearanceCell.Options.UseFont Then ap.Font = col.AppearanceCell.Font
            If gv.TieneEstiloCelda Then gv.AvisarEstilo(e.RowIndex, col, ap)
            If ap.Options.UseBackColor AndAlso ap.BackColor.A > 0 Then e.CellStyle.BackColor = ap.BackColor
            If ap.Options.UseForeColor AndAlso ap.ForeColor.A > 0 Then e.CellStyle.ForeColor = ap.ForeColor
            If ap.Options.UseFont Then e.CellStyle.Font = ap.Font
        End Sub

        Private Sub Tabla_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs)
            Dim gv = TryCast(oVista, GridView), col = ColDe(e.ColumnIndex)
            If gv Is Nothing OrElse col Is Nothing Then Return
            If e.RowIndex = -1 AndAlso gv.TieneDibujoCabecera Then
                Dim info As New HeaderObjectInfoArgs With {.Bounds = e.CellBounds, .Caption = col.GetCaption(), .CaptionRect = Rectangle.Inflate(e.CellBounds, -4, 0)}
                If col.SortOrder <> ColumnSortOrder.None Then
                    info.InnerElements.Add(New DrawElementInfo With {.ElementPainter = New SortGlyphPainter With {.Ascendente = col.SortOrder = ColumnSortOrder.Ascending},
                                           .ElementInfo = New ObjectInfoArgs With {.Bounds = New Rectangle(e.CellBounds.Right - 16, e.CellBounds.Y, 14, e.CellBounds.Height)}})
                End If
                Dim a As New ColumnHeaderCustomDrawEventArgs(New GraphicsCache(e.Graphics), e.CellBounds, col, info)
                gv.AvisarDibujoCabecera(a)
                e.Handled = a.Handled
            ElseIf e.RowIndex >= 0 AndAlso gv.TieneDibujoCelda Then
                Dim a As New RowCellCustomDrawEventArgs(New GraphicsCache(e.Graphics), e.CellBounds, New AppearanceObject, e.RowIndex, col, gv.GetRowCellValue(e.RowIndex, col), Convert.ToString(e.FormattedValue))
                gv.AvisarDibujoCelda(a)
                e.Handled = a.Handled
            End If
        End Sub

        Private Sub Tabla_CellMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            Dim gv = TryCast(oVista, GridView), col = ColDe(e.ColumnIndex)
            If gv Is Nothing OrElse e.RowIndex < 0 Then Return
            If e.ColumnIndex < 0 Then gv.AlternarCasilla(e.RowIndex)
            Dim r = If(e.ColumnIndex >= 0, Tabla.GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, False), Tabla.GetRowDisplayRectangle(e.RowIndex, False))
            Dim p As New Point(r.X + e.X, r.Y + e.Y)
            gv.AvisarRowClick(New RowClickEventArgs(New MouseEventArgs(e.Button, e.Clicks, p.X, p.Y, e.Delta), Localizar(p)))
            If col Is Nothing Then Return
            gv.AvisarRowCellClick(New Views.Grid.RowCellClickEventArgs(e, e.RowIndex, col, gv.GetRowCellValue(e.RowIndex, col)))
        End Sub

        ' Pie con los totales de las columnas
        Private Sub Pie_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim gv = TryCast(oVista, GridView)
            If gv Is Nothing Then Return
            For Each dc As DataGridViewColumn In Tabla.Columns
                Dim col = ColDe(dc.Index)
                ' Only the column's SummaryItem is computed and drawn in the single-height footer.
                ' DevExpress can show every item in the column's Summary collection, stacked in
                ' the footer.
                If col Is Nothing OrElse col.Summary.Count = 0 OrElse col.SummaryItem.SummaryType = SummaryItemType.None Then Continue For
                Dim r = Tabla.GetColumnDisplayRectangle(dc.Index, False)
                If r.Width = 0 Then Continue For
                r = New Rectangle(r.X, 0, r.Width, pnlPie.Height)
                Dim item = col.SummaryItem
                item.Calcular(gv)
                Dim info As New FooterCellInfoArgs With {.SummaryItem = item, .DisplayText = item.GetDisplayText(item.SummaryValue), .Bounds = r}
                Dim a As New FooterCellCustomDrawEventArgs(New GraphicsCache(e.Graphics), r, col, info, gv.Appearance.FooterPanel)
                gv.AvisarDibujoPie(a)
                If Not a.Handled Then TextRenderer.DrawText(e.Graphics, info.DisplayText, Font, r, ForeColor, TextFormatFlags.Right Or TextFormatFlags.VerticalCenter)
            Next
        End Sub

    End Class
End Namespace
