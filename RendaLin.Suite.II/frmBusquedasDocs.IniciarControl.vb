' Custom-paints column headers of the banded grid view and declares a structure of table and field
' names. For each header the handler first chooses a gold-bordered gradient for editable columns,
' or transparent colours under two skin palettes when the view is read-only. It then repaints
' headers of listed key and reference fields with a light-green border.
Imports System.Data.OleDb
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports Funciones

Partial Public Class frmBusquedasDocs
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Groups three names per document kind (suffixes Pre, Ped, Alb, Fac), each a table, a second
    ''' table and a line-id field, plus party, price and due-date field names.
    ''' </summary>
    Public Structure IniCtlDocs
        Dim sTablaPre As String
        Dim sTablaConPre As String
        Dim sIdLineaPre As String
        Dim sTablaPed As String
        Dim sTablaConPed As String
        Dim sIdLineaPed As String
        Dim sTablaAlb As String
        Dim sTablaConAlb As String
        Dim sIdLineaAlb As String
        Dim sTablaFac As String
        Dim sTablaConFac As String
        Dim sIdLineaFac As String
        Dim sNombreCampoCliPro As String
        Dim sNombrePrecio As String
        Dim sNombreCampoCdCliPro As String
        Dim sTablaVtos As String
    End Structure

    Private Sub BandedGridView1_CustomDrawColumnHeader(ByVal sender As Object, ByVal e As ColumnHeaderCustomDrawEventArgs) Handles BandedGridView1.CustomDrawColumnHeader
        If e.Column Is Nothing Then Return
        ' The gold style needs both the column's AllowEdit and the view's Editable to be true; a
        ' read-only view never gets it, even for editable columns.
        If e.Column.OptionsColumn.AllowEdit And BandedGridView1.OptionsBehavior.Editable = True Then
            e.Column.AppearanceHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
            Dim r As Rectangle = e.Bounds
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            ' Shrinks the rectangle one pixel per side so the gradient fill leaves the border
            ' visible; 100x20 bounds become 98x18, starting one pixel in.
            r.Inflate(-1, -1)
            e.Graphics.FillRectangle(b, r)
            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
            For Each element As DrawElementInfo In e.Info.InnerElements
                If element.Visible Then ObjectPainter.DrawObject(e.Cache, element.ElementPainter, element.ElementInfo)
            Next element
            ' Setting Handled stops the grid's default header painting from drawing over this
            ' output.
            e.Handled = True
        Else
            ' Clearing both back colours only changes how later painting looks; nothing is drawn
            ' here.
            If BandedGridView1.OptionsBehavior.Editable = False Then
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    e.Column.AppearanceHeader.BackColor = Color.Transparent
                    e.Column.AppearanceHeader.BackColor2 = Color.Transparent
                End If
                If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    e.Column.AppearanceHeader.BackColor = Color.Transparent
                    e.Column.AppearanceHeader.BackColor2 = Color.Transparent
                End If
            End If

        End If

        ' This check runs even after the gold painting, so an editable key column is painted again
        ' over the same bounds and ends with the light-green border. Both spellings numCdProveedor
        ' and numCdProvedor match.
        Select Case e.Column.FieldName
            Case "strReferencia", "strNumPresupuesto", "strNumPedido", "strNumAlbaran", "sNumPresupuesto", "sNumPedido", _
                "sNumAlbaran", "strNumFactura", "numCdCliente", "numCdProveedor", "numCdProvedor", "strNumDocumento", "strLote", _
                "strNomOperario", "strNumAlbaranVarios", "sDOCUMENTO", "strNumOrden", "numCdOperario", "strNumHojaRuta", "strNumOrdenCli"

                e.Column.AppearanceHeader.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
                Dim r As Rectangle = e.Bounds
                ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.LightGreen, ButtonBorderStyle.Solid)
                Dim b As Brush = e.Cache.GetGradientBrush(r, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
                r.Inflate(-1, -1)
                e.Graphics.FillRectangle(b, r)
                e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
                For Each element As DrawElementInfo In e.Info.InnerElements
                    If element.Visible Then ObjectPainter.DrawObject(e.Cache, element.ElementPainter, element.ElementInfo)
                Next element
                e.Handled = True
            Case Else

        End Select
    End Sub


End Class
