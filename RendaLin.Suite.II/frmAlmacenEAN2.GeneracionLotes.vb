' Populates the Articulos_Ean table from the Arti stock list and handles the display events of the
' EAN grid and its image preview. The button handler reads every article in reference order and
' inserts EAN rows through objFunciones. Each inserted row gets an ID from objFunciones.Contador,
' and the EAN is that value added to the pattern typed in txtPatron. Both branches of the handler
' also add the article's quantity to sTablaAlma. The form-level fields sFamilia and sSubFamilia
' carry the current article's family codes between steps, and a visible lblInfoRecalcular blocks
' the form from closing.
Imports DevExpress.XtraEditors

Partial Public Class frmAlmacenEAN2
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Articles with bolConfirCantLaser False get one Articulos_Ean row per unit. Articles with it
    ''' True get a single row that carries the whole quantity. Running it twice inserts the rows
    ''' again and adds the stock again, because nothing checks what already exists.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' solo lo utilizamos la primera vez para generar los numeros de lote automaticamente en funcion de los que hay en el almacen para cada uno de los articulos que existan en el mismo
        Dim sSql As String
        Dim sIdEan As String
        Dim sCampos As String
        Dim nCont As Integer
        Dim nContAux As Integer
        Dim sNumSerie As Long
        Dim lEan As Long
        Dim sNumEan As Long

        Dim dtDatos As DataTable
        Dim dr As DataRow

        ' The reference, the quantity and the laser-confirmation flag are all that drive the
        ' generation; descriptions and family codes are looked up per row afterwards.
        sSql = "SELECT        arti.bolConfirCantLaser, arti.STRREF, arti.canti FROM  Arti ORDER BY arti.STRREF"
        dtDatos = objFunciones.LlenarDataTable(sSql)
        If dtDatos.Rows.Count > 0 Then
            dr = dtDatos.Rows(0)

            For Each dr In dtDatos.Rows
                If dr("bolConfirCantLaser") = False Then
                    Dim nCantiBucle As Integer = dr("canti")
                    ' The loop bound comes from canti; with a quantity of 0 or less no rows are
                    ' inserted, but the stock UPDATE below still runs with that quantity.
                    For nCont = 1 To nCantiBucle

                        'metemos 1 a 1 en la tabla articulo_EAN
                        sFamilia = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", dr("STRREF"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                        sSubFamilia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", dr("STRREF"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")

                        sCampos = "numID"
                        ' The same counter value is used twice, as the row's numID and as the
                        ' offset added to the EAN pattern, so IDs and EANs move in step.
                        sNumSerie = objFunciones.Contador("Articulos_Ean", "A")
                        sIdEan = sNumSerie

                        sCampos &= ",strReferencia"
                        sIdEan &= ",'" & EscaparSql(dr("STRREF")) & "'"

                        sCampos &= ",strDescripcion"
                        sIdEan &= ",'" & objFunciones.CaracterNoValido(objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", dr("STRREF"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")) & "'"

                        sCampos &= ",strNumSerie"
                        ' The serial number is reference, family, subfamily and unit index, so
                        ' reference A1, family F, subfamily S on the third unit gives 'A1-F-S-/3'.
                        sIdEan &= ",'" & EscaparSql(dr("STRREF")) & "-" & EscaparSql(sFamilia) & "-" & EscaparSql(sSubFamilia) & "-" & "/" & nCont & "'"

                        sCampos &= ",strCodFamilia"
                        sIdEan &= ",'" & EscaparSql(objFunciones.QuitarNulo(sFamilia)) & "'"
                        sCampos &= ",strCodSubFamilia"
                        sIdEan &= ",'" & EscaparSql(objFunciones.QuitarNulo(sSubFamilia)) & "'"

                        sCampos &= ",strEan"
                        lEan = txtPatron.EditValue

                        ' The EAN is the pattern plus the counter value. For example, pattern 1000
                        ' with counter 7 gives 1007, stored as text in strEan.
                        sNumEan = lEan + sNumSerie

                        sIdEan &= ",'" & sNumEan & "'"

                        sSql = "INSERT INTO Articulos_Ean (" & sCampos & ") VALUES (" & sIdEan & ")"
                        objFunciones.ExecuteSql(sSql)
                    Next

                    ' After all units of the article are inserted, both the stock and the count of
                    ' available EANs grow by the full quantity in the almacen table named by
                    ' sTablaAlma.
                    sSql = "UPDATE " & sTablaAlma & " SET numStock=numStock+(" & objFunciones.PuntosXComas(dr("canti"), False) & "), nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(dr("canti"), False) & ") WHERE IdArticulo='" & EscaparSql(dr("STRREF")) & "'"
                    objFunciones.ExecuteSql(sSql)

                    ' Clears the shared family fields so the next article starts without this
                    ' article's codes.
                    sFamilia = ""
                    sSubFamilia = ""
                    nContAux = 0

                Else
                    ' Single-row branch: the same fields are built as in the per-unit loop, but
                    ' the serial always ends in '/1'.
                    sFamilia = objFunciones.Vinculo("Articulos", "strCodFamilia", "strReferencia", dr("STRREF"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    sSubFamilia = objFunciones.Vinculo("Articulos", "strCodSubFamilia", "strReferencia", dr("STRREF"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")

                    sCampos = "numID"
                    sNumSerie = objFunciones.Contador("Articulos_Ean", "A")
                    sIdEan = sNumSerie

                    sCampos &= ",strReferencia"
                    sIdEan &= ",'" & EscaparSql(dr("STRREF")) & "'"

                    sCampos &= ",strDescripcion"
                    sIdEan &= ",'" & EscaparSql(objFunciones.Vinculo("Articulos", "strDescripcion", "strReferencia", dr("STRREF"), Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")) & "'"

                    sCampos &= ",strNumSerie"
                    sIdEan &= ",'" & EscaparSql(dr("STRREF")) & "-" & EscaparSql(sFamilia) & "-" & EscaparSql(sSubFamilia) & "-" & "/1'"

                    sCampos &= ",strCodFamilia"
                    sIdEan &= ",'" & EscaparSql(objFunciones.QuitarNulo(sFamilia)) & "'"
                    sCampos &= ",strCodSubFamilia"
                    sIdEan &= ",'" & EscaparSql(objFunciones.QuitarNulo(sSubFamilia)) & "'"

                    sCampos &= ",strEan"
                    lEan = txtPatron.EditValue

                    sNumEan = lEan + sNumSerie

                    sIdEan &= ",'" & sNumEan & "'"

                    ' This row is marked as laser-confirmed and stores the whole quantity in
                    ' numStock, so one EAN stands for all units of the article.
                    sCampos &= ",bolConfirCantLaser"
                    sIdEan &= ",1"

                    sCampos &= ",numStock"
                    sIdEan &= "," & objFunciones.PuntosXComas(dr("canti"), False)

                    sSql = "INSERT INTO Articulos_Ean (" & sCampos & ") VALUES (" & sIdEan & ")"
                    objFunciones.ExecuteSql(sSql)

                    sSql = "UPDATE " & sTablaAlma & " SET numStock=numStock+(" & objFunciones.PuntosXComas(dr("canti"), False) & "), nDisponibleEans=nDisponibleEans+(" & objFunciones.PuntosXComas(dr("canti"), False) & ") WHERE IdArticulo='" & EscaparSql(dr("STRREF")) & "'"
                    objFunciones.ExecuteSql(sSql)

                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal built by concatenation;
    ''' any object is first turned into its string form.
    ''' </summary>
    Private Function EscaparSql(valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Only headers of editable columns in an editable view get custom drawing; all other headers
    ''' keep the default painting with transparent backgrounds.
    ''' </summary>
    Private Sub grdEanView_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles grdEanView.CustomDrawColumnHeader
        If e.Column Is Nothing Then Return

        Dim bR As Rectangle
        Dim hGradientBrush As Brush
        If e.Column.OptionsColumn.AllowEdit And grdEanView.OptionsBehavior.Editable Then

            e.Column.AppearanceHeader.GradientMode = Drawing2D.LinearGradientMode.Vertical

            bR = e.Bounds

            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            hGradientBrush = e.Cache.GetGradientBrush(bR, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            ' The fill is shrunk by one pixel on each side so the gold border drawn just before
            ' stays visible around the gradient.
            bR.Inflate(-1, -1)
            e.Graphics.FillRectangle(hGradientBrush, bR)

            e.Appearance.DrawString(e.Cache, CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).Caption, CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).CaptionRect)

            Dim re As DevExpress.Utils.Drawing.DrawElementInfo
            ' Inner header elements such as sort or filter glyphs must be painted by hand, because
            ' Handled below suppresses the grid's own header drawing.
            For Each re In CType(e.Info, DevExpress.Utils.Drawing.HeaderObjectInfoArgs).InnerElements
                If re.Visible Then
                    DevExpress.Utils.Drawing.ObjectPainter.DrawObject(e.Cache, re.ElementPainter, re.ElementInfo)
                End If
            Next

            e.Handled = True
        Else
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Row colouring applies only under the Calmness palette. Alignment and the handling of zero
    ''' and negative numbers apply under every palette.
    ''' </summary>
    Private Sub grdEanView_RowCellStyle(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdEanView.RowCellStyle

        Dim eView As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then

            ' Later tests overwrite earlier ones. A row with pending agenda items and items under
            ' revision ends up red, and a row with pending agenda and repairs ends up dark orchid.
            If objFunciones.QuitarNuloN(eView.GetRowCellValue(e.RowHandle, "numSalidas")) <> 0 Then
                e.Appearance.ForeColor = Color.Red
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If

            If objFunciones.QuitarNuloN(eView.GetRowCellValue(e.RowHandle, "nAgendaPend")) > 0 Then
                e.Appearance.ForeColor = Color.Blue
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If

            If objFunciones.QuitarNuloN(eView.GetRowCellValue(e.RowHandle, "nReparaciones")) > 0 Then
                e.Appearance.ForeColor = Color.DarkOrchid
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If

            If objFunciones.QuitarNuloN(eView.GetRowCellValue(e.RowHandle, "numEnRevision")) <> 0 Then
                e.Appearance.ForeColor = Color.Red
                e.Appearance.FontStyleDelta = FontStyle.Regular
            End If


            ' fondo
            If e.Column.FieldName = "numCoste" Then
                If objFunciones.QuitarNuloN(eView.GetRowCellValue(e.RowHandle, "numCoste")) = 0 Then
                    e.Appearance.BackColor = Color.Red
                End If
            End If

            If e.Column.FieldName = "fecFechaCompra" Then
                If objFunciones.QuitarNulo(eView.GetRowCellValue(e.RowHandle, "fecFechaCompra")) = "" Then
                    e.Appearance.BackColor = Color.Red
                End If
            End If

        End If

        Select Case e.Column.Name
            Case "colnumSalidas", "colnReparaciones", "colnumEnRevision", "colnAgendaPend"
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        End Select
        ' Numeric columns get a second pass that runs after the row colours above, so it can
        ' override them.
        Select Case e.Column.ColumnType
            Case GetType(System.Single), GetType(System.Decimal), GetType(System.Int32), GetType(System.Double)
                ' Para controlar el color de negativos y ceros.
                If e.Column.ColumnType <> GetType(System.String) Then
                    If Not IsDBNull(e.CellValue) Then
                        ' A zero is painted in the cell's background colour, which hides it. This
                        ' also overrides any row foreground colour set earlier.
                        If e.CellValue = 0 Then e.Appearance.ForeColor = e.Appearance.BackColor
                        If e.CellValue < 0 Then
                            ' Under the Sharpness palette, negative values also get a white
                            ' background so the red text stays readable.
                            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                                e.Appearance.BackColor = Color.White
                                e.Appearance.ForeColor = Color.Red
                            Else
                                e.Appearance.ForeColor = Color.Red
                            End If
                        End If
                    End If
                End If

        End Select

    End Sub

    Private Sub picImagenZoom_DoubleClick(sender As Object, e As EventArgs) Handles picImagenZoom.DoubleClick

        grdEan.Visible = True
    End Sub

    ''' <summary>
    ''' Copies the thumbnail into the zoom picture box and hides the grid. Double-clicking the
    ''' zoomed image makes the grid visible again.
    ''' </summary>
    Private Sub picImage_DoubleClick(sender As Object, e As EventArgs) Handles picImage.DoubleClick
        picImagenZoom.Image = picImage.Image
        Me.grdEan.Visible = False
    End Sub

    Private Sub frmAlmacenEAN2_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Closing is cancelled for as long as the recalculation notice is visible, and the user is
        ' told to run Recalcular first.
        If Me.lblInfoRecalcular.Visible Then
            e.Cancel = True
            objMsgBoxVoz.Show("Debe Utilizar la Función de Recalcular antes de cerrar esta Ventana", False, False, False, "", "")
        End If
    End Sub

    Private Sub frmAlmacenEAN2_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed


    End Sub


End Class
