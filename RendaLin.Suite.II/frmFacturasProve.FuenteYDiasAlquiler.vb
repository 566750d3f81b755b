' Handles part of the supplier-invoice form's detail grid. It saves a font and colours for the
' focused detail row, switches the footer page and the special-prices bar element's colours
' according to chkUtilPREesp, and toggles the new-references panel. It also opens a supplier
' treasury window, labels rental days and supplies an availability image for each grid row. After
' a font save, MostrarDetalles reloads the details and focus returns to the row held in nRow, so
' nRow must already hold the edited row. Both the save handler and the grid's LostFocus handler
' choose the footer page, and LostFocus also applies palette-specific colours.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel

Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid

Imports DevExpress.XtraScheduler.Reporting
Imports DevExpress.XtraReports.UI
Imports DevExpress.Tutorials

Imports System.Data.SqlClient
Imports DevExpress.XtraBars.Navigation

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmdGuardarFuente_Click(sender As Object, e As EventArgs) Handles cmdGuardarFuente.Click
        ' Booleans pass through CLng, so True is stored as -1 and False as 0. Single quotes in the
        ' font name are doubled so the name stays inside the SQL literal, and colours are stored
        ' as signed ARGB integers. The updated row is chosen by the focused grid row's
        ' nIdConFacProve.
        objFunciones.ExecuteSql("UPDATE ConFacProveedores SET bolItalica=" & CLng(chkItalica.Checked) & _
                                 ", bolTachado=" & CLng(chkTachado.Checked) & _
                                 ", bolNegrita=" & CLng(chkNegrita.Checked) & _
                                 ", bolSubRayado=" & CLng(chkSubrayado.Checked) & _
                                 ", strFuenteDescri='" & feFuenteLinea.Text.Replace("'", "''") & "'" & _
                                 ", numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue, False) & _
                                 ", numColorFuente=" & ColorFuente.Color.ToArgb & _
                                 ", numColorFondo=" & ColorFondo.Color.ToArgb & _
                                        " WHERE nIdConFacProve=" & GridDetallesView.GetFocusedRowCellValue("nIdConFacProve"))
        ' Special-price mode shows footer page 1 with a lime-green element and white text. Normal
        ' mode shows page 0 with a transparent element and dim-grey text.
        If chkUtilPREesp.Checked Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = System.Drawing.Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = System.Drawing.Color.White
        Else
            NavigationFramePie.SelectedPageIndex = 0
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = System.Drawing.Color.DimGray
        End If
        ' Reloading rebuilds the grid, so the focused row is set again afterwards from nRow.
        MostrarDetalles()
        GridDetallesView.FocusedRowHandle = nRow
    End Sub

    Private Sub GridDetallesView_LostFocus(sender As Object, e As EventArgs) Handles GridDetallesView.LostFocus
        ' While footer page 2 is shown, nothing changes in any bar mode other than CONSULTAS. In
        ' CONSULTAS mode the page is replaced as below.
        If NavigationFramePie.SelectedPageIndex = 2 And Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then Exit Sub
        If chkUtilPREesp.Checked Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = System.Drawing.Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = System.Drawing.Color.White
        Else
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Empty
            NavigationFramePie.SelectedPageIndex = 0
            ' Colours go back to the skin's defaults; the Calmness and Sharpness palettes then set their own.
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = System.Drawing.Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = System.Drawing.Color.White
            End If
        End If
        cmdDescuentos.Visible = False   'Necesita procesar el lostfocus para esconder el panel
    End Sub

    ''' <summary>
    ''' The show and hide buttons swap visibility, so only the one matching the panel's current
    ''' state is offered.
    ''' </summary>
    Private Sub cmdMostrarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdMostrarPanelAltas.Click
        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False
        NavigationAltasRef.Visible = True
    End Sub

    Private Sub cmdOcultarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdOcultarPanelAltas.Click
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False
    End Sub

    Private Sub nbInfoPendientes_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbInfoPendientes.ElementClick
        ' Each click creates a new treasury window. Its vencimientos control is configured with
        ' supplier tables and columns before Show, and pending items are loaded afterwards for the
        ' supplier name in slueNombre.
        Dim FrmTeso As New frmTesoreria
        FrmTeso.CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", _
                                                           "FacProveedores", "Proveedor", "VtosAgruCli", "Tesorería", _
                                                           "Proveedores", False)
        FrmTeso.CtlVencimientosII1.lblInfo.Text = "     TESORERÍA GENERAL DE PROVEEDORES"
        FrmTeso.MdiParent = frmPrincipal
        FrmTeso.Show()
        FrmTeso.AutoCargarVtosPendCliPro(slueNombre.Text)
        FrmTeso.Focus()
    End Sub

    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
        If chkAlquiler.Checked Then
            lblAlquiler.Visible = True
            ' A zero value gives the plain caption. Text of exactly "1" gives the singular, so 1
            ' becomes "Alquiler 1 Día" and 3 becomes "Alquiler 3 Días".
            If Me.txtDiasAlq.EditValue <> 0 Then
                If txtDiasAlq.Text = "1" Then
                    lblAlquiler.Caption = "Alquiler " & txtDiasAlq.Text & " Día"
                Else
                    lblAlquiler.Caption = "Alquiler " & txtDiasAlq.Text & " Días"
                End If
            Else
                lblAlquiler.Caption = "Alquiler"
            End If
        Else
            lblAlquiler.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Returns False when BloqueoDeRegistro reports this document number. Otherwise it removes the
    ''' lock entry for this document and the current user number, then returns True.
    ''' </summary>
    Private Function ControlBloqueo() As Boolean
        Dim bolBloq As Boolean = objBloqueos.BloqueoDeRegistro("FacProveedores", txtNumeroDoc.Text)
        If bolBloq Then Return False
        'Liberar registro de bloqueo
        objBloqueos.EliminaBloqueo("FacProveedores", txtNumeroDoc.Text, objFunciones.UsuarioNum)
        Return True
    End Function

    Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged
        If IsDate(dtInicio.EditValue) = False Or IsDate(dtFin.EditValue) = False Then Exit Sub
        If txtReferencia.Text = "" Then
        End If
    End Sub

    Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged
        If IsDate(dtInicio.EditValue) = False Or IsDate(dtFin.EditValue) = False Then Exit Sub
        If txtReferencia.Text = "" Then
        End If
    End Sub

    ''' <summary>
    ''' Fills the unbound imgNoDisponibles column from the row's sDispo value. The value is read
    ''' from the list source by ListSourceRowIndex, so it follows the data row rather than its
    ''' visible position. "NO" gives the MarcaNoDisponible image, "SI" gives the Completado
    ''' resource, and any other value leaves the cell empty. Exceptions during the lookup are caught
    ''' and ignored, so one row cannot stop the grid from painting.
    ''' </summary>
    Private Sub GridDetallesView_CustomUnboundColumnData(sender As Object, e As CustomColumnDataEventArgs) Handles GridDetallesView.CustomUnboundColumnData
        Dim lView As BandedGridView = TryCast(sender, BandedGridView)
        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    If objFunciones.QuitarNulo(lView.GetListSourceRowCellValue(e.ListSourceRowIndex, lView.Columns("sDispo"))) = "NO" Then
                        e.Value = MarcaNoDisponible()
                    End If
                    If objFunciones.QuitarNulo(lView.GetListSourceRowCellValue(e.ListSourceRowIndex, lView.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Enter confirms only when a reference has been typed. Focus moves to btnOK first, and then
    ''' the click handler is called directly with this key event's arguments.
    ''' </summary>
    Private Sub txtDiasAlq_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiasAlq.KeyDown
        If e.KeyCode = Keys.Enter Then     'Enter
            If txtReferencia.Text = "" Then Exit Sub
            btnOK.Focus()
            btnOK_Click(sender, e)
        End If
    End Sub

End Class
