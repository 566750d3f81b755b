' Paints the headers of grdAuxiliarView so that editable columns stand out. A header is
' highlighted only when its column allows editing and the view is editable. Highlighted headers
' are drawn by hand in palette-dependent colours, while other headers get cleared back colours and
' default painting.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing

Partial Public Class frmEstadoEmpresa
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub grdAuxiliarView_CustomDrawColumnHeader(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ColumnHeaderCustomDrawEventArgs) Handles grdAuxiliarView.CustomDrawColumnHeader
        If e.Column Is Nothing Then Exit Sub
        If e.Column.OptionsColumn.AllowEdit And grdAuxiliarView.OptionsBehavior.Editable Then
            Dim rex As Rectangle
            ' These colours are stored on the column, so under any other palette the last colours
            ' set stay in use.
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
            rex = e.Bounds
            ControlPaint.DrawBorder(e.Graphics, e.Bounds, Color.Gold, ButtonBorderStyle.Solid)
            Dim brush1 As Brush = e.Cache.GetGradientBrush(rex, e.Column.AppearanceHeader.BackColor, e.Column.AppearanceHeader.BackColor2, e.Column.AppearanceHeader.GradientMode)
            ' Shrinking by one pixel keeps the gold border visible around the fill.
            rex.Inflate(-1, -1)
            e.Graphics.FillRectangle(brush1, rex)
            e.Appearance.DrawString(e.Cache, e.Info.Caption, e.Info.CaptionRect)
            For Each inf As DrawElementInfo In e.Info.InnerElements
                If Not inf.Visible Then Continue For
                ObjectPainter.DrawObject(e.Cache, inf.ElementPainter, inf.ElementInfo)
            Next
            ' Stops the grid's own painting from overwriting this drawing.
            e.Handled = True
        Else
            ' This resets a previously highlighted column, and the grid then paints it normally.
            e.Column.AppearanceHeader.BackColor = Color.Transparent
            e.Column.AppearanceHeader.BackColor2 = Color.Transparent
        End If
    End Sub

End Class
