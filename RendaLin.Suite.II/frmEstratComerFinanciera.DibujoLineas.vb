' Partial form code for a grid with twelve month columns. RowCellStyle bolds every cell and shows
' a month cell in red with white text when its value is above numMensual on the same row.
' CustomDrawCell draws an icon on a month cell when that month's b<Month>Notas field is True. A
' right-click on any cell opens a modal notes dialog keyed by the row's numID, numAño and the
' clicked column, then calls CargarRejillaCierreGastos. Two handlers move focus on Enter and reset
' the year selector when it goes above 2040.
Imports DevExpress.XtraEditors.Repository


Imports DevExpress.Data.Filtering
Imports DevExpress.XtraCharts.Native
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraSpreadsheet.Commands.Internal
Imports iTextSharp.text.pdf.draw
Imports iTextSharp.text.pdf.fonts.cmaps
Imports System.Data.SqlClient
Imports Google.Apis.Calendar.v3
Imports DevExpress.XtraBars
Imports Informes
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSpreadsheet.Model.History
Imports DevExpress.Utils.VisualEffects

Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Declaraciones"

#End Region

#Region "Mantenimiento - Alta, Baja, Modificación"

    ''' <summary>
    ''' The grid raises this for each cell it styles. Every cell gets bold text. Only the twelve
    ''' month columns also get the comparison with numMensual. Both sides pass through
    ''' objFunciones.QuitarNuloN before the strict greater-than test.
    ''' </summary>
    Private Sub grdLineasView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles grdLineasView.RowCellStyle
        ' Bold is applied before any column check, so it covers every column, including numMensual
        ' and the note flag columns.
        e.Appearance.FontStyleDelta = FontStyle.Bold

        ' Worked example: numEnero 1200 with numMensual 1000 turns red with white text. 1000
        ' against 1000 stays unchanged, because equal values do not pass the strictly greater
        ' test. Each block reads only its own month field and the shared numMensual.
        If e.Column.FieldName = "numEnero" Then
            If objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numEnero")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual")) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        ' The same pattern repeats for each month. A new month-style column needs its own block,
        ' and the field name must be spelled exactly as the grid column's FieldName, or the
        ' comparison never runs.
        If e.Column.FieldName = "numFebrero" Then
            If objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numFebrero")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual")) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numMarzo" Then
            If objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMarzo")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual")) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numAbril" Then
            If objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numAbril")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual")) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numMayo" Then
            If objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMayo")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual")) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numJunio" Then
            If objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numJunio")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual")) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numJulio" Then
            If objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numJulio")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual")) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numAgosto" Then
            If objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numAgosto")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual")) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numSeptiembre" Then
            If objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numSeptiembre")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual")) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numOctubre" Then
            If objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numOctubre")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual")) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numNoviembre" Then
            If objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numNoviembre")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual")) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
        If e.Column.FieldName = "numDiciembre" Then
            If objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numDiciembre")) > objFunciones.QuitarNuloN(grdLineasView.GetRowCellValue(e.RowHandle, "numMensual")) Then
                e.Appearance.BackColor = Color.Red
                e.Appearance.ForeColor = Color.White
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the right mouse button does anything; left clicks fall through with no action. The
    ''' handler does not check which column was clicked, so strFieldName can be any column's
    ''' FieldName, not only a month.
    ''' </summary>
    Private Sub grdLineasView_RowCellClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowCellClickEventArgs) Handles grdLineasView.RowCellClick
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim f As New frmCierreGastosMensualesNotas
            ' GetRowCellValue returns Object, so these assignments depend on implicit conversion
            ' to the dialog's property types. An empty or incompatible value in numID or numAño
            ' fails here, before the dialog opens.
            f.numIdCierre = grdLineasView.GetRowCellValue(e.RowHandle, "numID")
            f.numAño = grdLineasView.GetRowCellValue(e.RowHandle, "numAño")
            f.strFieldName = e.Column.FieldName
            ' ShowDialog blocks until the user closes the notes form. The call below therefore
            ' runs only after the dialog is gone.
            f.ShowDialog()

            ' Runs after the dialog closes, so whatever it loads can reflect changes made in the
            ' notes form, such as the b<Month>Notas flags that drive the icons.
            CargarRejillaCierreGastos()
        End If
    End Sub

    ''' <summary>
    ''' Each matching block first calls DefaultDraw so the cell's value and the RowCellStyle colours
    ''' are painted. It then overlays Insert_16x16 on top, offset 1 pixel right and 5 pixels down
    ''' from the cell's top-left corner.
    ''' </summary>
    Private Sub grdLineasView_CustomDrawCell(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs) Handles grdLineasView.CustomDrawCell
        Try
            ' The row whose handle is -2147483647 is excluded before any note flag is read. The
            ' same guard is repeated in front of every month block.
            If e.RowHandle <> -2147483647 Then
                If e.Column.FieldName = "numEnero" Then
                    e.DefaultDraw()

                    ' The flag is compared to True as an Object. A value that cannot be compared
                    ' throws here, and the exception goes to the Catch at the end of the method.
                    If grdLineasView.GetRowCellValue(e.RowHandle, "bEneroNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If

            End If
            ' Same steps for February using bFebreroNotas. Each block pairs one month column with
            ' its own flag field, and a mismatch in either name means no icon for that month.
            If e.RowHandle <> -2147483647 Then
                If e.Column.FieldName = "numFebrero" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bFebreroNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If

            End If
            If e.RowHandle <> -2147483647 Then
                If e.Column.FieldName = "numMarzo" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bMarzoNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If

            End If
            If e.RowHandle <> -2147483647 Then
                If e.Column.FieldName = "numAbril" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bAbrilNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If

            End If
            If e.RowHandle <> -2147483647 Then
                If e.Column.FieldName = "numMayo" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bMayoNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If

            End If
            If e.RowHandle <> -2147483647 Then
                If e.Column.FieldName = "numJunio" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bJunioNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If

            End If
            If e.RowHandle <> -2147483647 Then
                If e.Column.FieldName = "numJulio" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bJulioNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If

            End If
            If e.RowHandle <> -2147483647 Then
                If e.Column.FieldName = "numAgosto" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bAgostoNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If

            End If
            If e.RowHandle <> -2147483647 Then
                If e.Column.FieldName = "numSeptiembre" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bSeptiembreNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If

            End If
            If e.RowHandle <> -2147483647 Then
                If e.Column.FieldName = "numOctubre" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bOctubreNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If

            End If
            If e.RowHandle <> -2147483647 Then
                If e.Column.FieldName = "numNoviembre" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bNoviembreNotas") = True Then
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If

            End If
            If e.RowHandle <> -2147483647 Then
                If e.Column.FieldName = "numDiciembre" Then
                    e.DefaultDraw()

                    If grdLineasView.GetRowCellValue(e.RowHandle, "bDiciembreNotas") = True Then
                        ' Only one FieldName can match per call, so at most one block paints the
                        ' icon for a given cell.
                        e.Cache.DrawImage(My.Resources.Insert_16x16, e.Bounds.X + 1, e.Bounds.Y + 5)
                    End If
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Enter in txtAnual moves focus to cmdOKConcepto. It does not click the button; the user still
    ''' has to press it. Other keys are not handled here.
    ''' </summary>
    Private Sub txtAnual_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAnual.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOKConcepto.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs on every text change of seAño, including each keystroke while a year is being typed.
    ''' </summary>
    Private Sub seAño_TextChanged(sender As Object, e As EventArgs) Handles seAño.TextChanged


        ' EditValue is compared late-bound with 2040. Worked examples: 2050 is replaced with the
        ' current year. 2039 and 2040 are left as they are, and sAñoElegido is not updated by this
        ' handler for those values.
        If seAño.EditValue > 2040 Then
            ' Format(Now, "yyyy") gives the current year as a four-digit string. That string
            ' becomes the editor's value, and it is converted back with CInt on the next line.
            seAño.EditValue = Format(Now, "yyyy")
            ' Only the reset path copies the year into CtlEstrategiaComercial1.sAñoElegido, so the
            ' control receives the current year rather than the rejected one.
            CtlEstrategiaComercial1.sAñoElegido = CInt(seAño.EditValue)
        End If


    End Sub

End Class
