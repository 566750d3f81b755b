' Event handlers for the supplier-order form: they save a detail line's font and colours, keep the
' special-prices footer button in step with its checkbox, show or hide the side panel, open
' supplier treasury, caption the rental days, check the record lock, re-check reference
' availability when dates change, fill the availability image column, and log follow-up notes to
' Documentos_Seg. Most handlers read shared form state rather than parameters. That state is the
' focused row of GridDetallesView, nRow, CtlBarraMtoGestion1.ModoBarra and chkUtilPREesp. Saving a
' line's style reloads the grid and then restores focus from nRow.
Imports System.Drawing.Printing
Imports Funciones.clsFunciones
Imports Informes

Imports DevExpress.CodeParser
Imports DevExpress.Utils
Imports DevExpress.Data.Helpers
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraEditors.Popup
Imports System.Drawing.Imaging.ImageFormat
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraSpreadsheet.Commands

Imports Informes.clsRptPedidoProveedor

Partial Public Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Builds a column list and a matching value list side by side, then runs a single INSERT. The
    ''' id comes from objFunciones.ContadorPorMaximo over Documentos_Seg.numId.
    ''' </summary>
    Private Sub InsertaConversa(ComentariosSeg As String, strNumDocNew As String, sTipo As String)
        Dim sValores As String
        Dim sCampos As String = "numID"
        Dim nId As Long = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")

        sValores = CStr(nId)
        sCampos = sCampos & ",Hora"
        ' Time and date are stored as text, as HH:mm and day-first dd/MM/yyyy, taken from Now when
        ' the note is written.
        sValores = sValores & ",'" & Format(Now, "HH:mm") & "'"
        sCampos = sCampos & ",fecFechaSeg"
        sValores = sValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        sCampos = sCampos & ",strComentariosSeg"
        ' Single quotes are doubled in every text value, so a note reading it's goes into the SQL
        ' as it''s and does not end the literal.
        sValores = sValores & ",'" & Replace(ComentariosSeg, "'", "''") & "'"
        sCampos = sCampos & ",strNumDocumento"
        sValores = sValores & ",'" & Replace(strNumDocNew, "'", "''") & "'"
        sCampos = sCampos & ",strTipoDoc"
        sValores = sValores & ",'" & Replace(sTipo, "'", "''") & "'"
        sCampos = sCampos & ",strUsuario"
        sValores = sValores & ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"

        ' Columns and values pair up by position, so any new field must be appended to both
        ' sCampos and sValores in the same order.
        objFunciones.ExecuteSql("INSERT INTO Documentos_Seg (" & sCampos & ") VALUES (" & sValores & ")")
    End Sub

    '15/11/2023 GUARDAMOS LA FUENTE DE LINEA, SI EXISTE UN CAMBIO
    Private Sub cmdGuardarFuente_Click(sender As Object, e As EventArgs) Handles cmdGuardarFuente.Click
        ' Checkboxes become numbers through CLng, so True is written as -1 and False as 0. Colours
        ' are stored as signed ARGB integers. The WHERE uses the focused row's nIdConPedProve, so
        ' a detail row must be focused when this runs.
        objFunciones.ExecuteSql("UPDATE ConPedProveedores SET bolItalica=" & CLng(chkItalica.Checked) & ", bolTachado=" & CLng(chkTachado.Checked) & ", bolNegrita=" & CLng(chkNegrita.Checked) & ", bolSubRayado=" & CLng(chkSubrayado.Checked) & ", strFuenteDescri='" & Replace(feFuenteLinea.Text, "'", "''") & "', numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue, False) & ", numColorFuente=" & ColorFuente.Color.ToArgb & ", numColorFondo=" & ColorFondo.Color.ToArgb & " WHERE nIdConPedProve=" & GridDetallesView.GetFocusedRowCellValue("nIdConPedProve"))

        ' Page 1 of the footer frame goes with a green, white-text special-prices button, and page
        ' 0 with a transparent, grey one.
        If chkUtilPREesp.Checked = True Then
            '20/11/2023 LIGAR EL CHECK QUE INDICA PRECIOS ESPECIALES, CON EL NAVBUTTON DE PIE DE PAGINA
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            NavigationFramePie.SelectedPageIndex = 0
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.DimGray
        End If

        ' MostrarDetalles reloads the detail grid, so focus is then put back on the row index held
        ' in nRow.
        MostrarDetalles()
        GridDetallesView.FocusedRowHandle = nRow

    End Sub

    '20/11/2023 LOCALIZAR FILA DE CONCEPTO, CADA VEZ QUE CAMBIA EL CONCEPTO, PARA QUE PINTE EL OBJETO  <<PRECIOS ESPECIALES>> CON EL COLOR DE FONDO
    Private Sub GridDetallesView_LostFocus(sender As Object, e As EventArgs) Handles GridDetallesView.LostFocus
        ' The empty Then branch leaves everything unchanged when the footer shows page 2 outside
        ' CONSULTAS mode. Every other case, consult mode included, re-syncs the footer with
        ' chkUtilPREesp.
        If NavigationFramePie.SelectedPageIndex = 2 And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
        Else
            If chkUtilPREesp.Checked = True Then
                NavigationFramePie.SelectedPageIndex = 1
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            Else
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Empty
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Empty
                NavigationFramePie.SelectedPageIndex = 0
                ' Colours go back to the skin's defaults; the Calmness and Sharpness palettes then set their own.
                If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                    CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                    CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Black
                End If
                If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                    CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                    CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
                End If
            End If
            ' The discounts button is hidden whenever the re-sync runs, checked or not.
            cmdDescuentos.Visible = False
        End If

    End Sub

    '04/07/2024 NAVEGACION A TRAVES DE LOS PANELES DE ALTAS LATERALES
    Private Sub cmdMostrarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdMostrarPanelAltas.Click
        ' The show and hide buttons swap visibility, so only one of them is visible at a time.
        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False
        NavigationAltasRef.Visible = True
    End Sub
    Private Sub cmdOcultarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdOcultarPanelAltas.Click
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False
    End Sub

    'NAVEGAR A LA TESORERIA DE PROVEEDORES...
    Private Sub nbInfoPendientes_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbInfoPendientes.ElementClick
        ' Opens treasury as an MDI child set up for suppliers: vencimientos, bank, invoice and
        ' grouping tables plus their field and caption names.
        Dim f_ As New frmTesoreria
        f_.CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores", "Proveedor", "VtosAgruCli", "Tesorería", "Proveedores", False)
        f_.CtlVencimientosII1.lblInfo.Text = "     TESORERÍA GENERAL DE PROVEEDORES"
        f_.MdiParent = frmPrincipal
        f_.Show()
        ' Pending due dates are loaded after Show, filtered by the supplier name currently in
        ' slueNombre.
        f_.AutoCargarVtosPendCliPro(slueNombre.Text)
        f_.Focus()

    End Sub

    '18/12/2024 INFORMACION DE LAS REFERENCIAS
    Private Sub seTarifa_Click(sender As Object, e As EventArgs) Handles seTarifa.Click
        Dim sRef As String

        ' Vinculo looks the typed reference up in Articulos. A non-empty result shows its
        ' information, and anything else clears the panel through BorrarDatos.
        sRef = objFunciones.Vinculo("Articulos", "strReferencia", "strReferencia", txtReferencia.Text, 1, 1, "")
        If sRef <> "" Then
            InformacionRef(txtReferencia.Text, False)
        Else
            BorrarDatos()
        End If

    End Sub

    '29/04/2021 PARA QUE APAREZCA EL LITERAL ALQUILER...
    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
        ' Example captions: 1 gives "Alquiler 1 Día", 3 gives "Alquiler 3 Días", and 0 gives plain
        ' "Alquiler". The label is hidden when the rental box is unchecked.
        If chkAlquiler.Checked = True Then
            lblAlquiler.Visible = True
            If txtDiasAlq.EditValue <> 0 Then
                ' The singular form is chosen by comparing the text with "1", not by comparing the
                ' number.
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

    '01/09/2022 SI EL DOCUMENTO ESTA BLOQUEADO, PASA A MODO NAVEGACION
    Private Function ControlBloqueo() As Boolean
        Dim bolSalir As Boolean

        ' When BloqueoDeRegistro returns True, the function returns False and leaves the lock
        ' alone. Otherwise it removes the lock for this document and the current user number, then
        ' returns True.
        bolSalir = objBloqueos.BloqueoDeRegistro("PedProveedores", txtNumeroDoc.Text)
        If bolSalir = True Then
            Return False
        End If

        'Y LO DESBLOQUEAMOS
        objBloqueos.EliminaBloqueo("PedProveedores", txtNumeroDoc.Text, objFunciones.UsuarioNum)

        Return True

    End Function

    '28/11/2022 LLAMAR A LA FUNCION PARA QUE CAMBIE EL COLOR DE DISPONIBILIDAD DE LAS REFERENCIAS
    Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged
        ' The start and end handlers are identical, so a change to either date re-runs the
        ' availability check. The check needs two valid dates, a reference, and a bar mode that is
        ' set and is not CONSULTAS.
        If IsDate(dtInicio.EditValue) = False Or IsDate(dtFin.EditValue) = False Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub
        If IsNothing(CtlBarraMtoGestion1.ModoBarra) = False Then If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True)
    End Sub
    Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged
        If IsDate(dtInicio.EditValue) = False Or IsDate(dtFin.EditValue) = False Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub
        If IsNothing(CtlBarraMtoGestion1.ModoBarra) = False Then If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True)
    End Sub

    '05/09/2024 PONER "No Disponibles" EN LUGAR DE "NO"
    Private Sub GridDetallesView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridDetallesView.CustomUnboundColumnData
        ' Only the unbound imgNoDisponibles column is filled, and its value comes from the row's
        ' sDispo field.
        Dim view As BandedGridView = TryCast(sender, BandedGridView)

        If e.IsGetData Then
            Try
                If e.Column.FieldName = "imgNoDisponibles" Then
                    ' QuitarNulo is applied before comparing. "NO" gives the MarcaNoDisponible
                    ' mark, "SI" gives the Completado icon, and any other value, null included,
                    ' leaves the cell empty.
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "NO" Then
                        e.Value = MarcaNoDisponible()
                    End If
                    If objFunciones.QuitarNulo(view.GetListSourceRowCellValue(e.ListSourceRowIndex, view.Columns("sDispo"))) = "SI" Then
                        e.Value = My.Resources.Completado
                    End If
                End If
            Catch ex As Exception
            End Try

        End If
    End Sub

    '02/09/2024 TRAS PONER LOS DIAS DE ALQUILER, ENTER PARA DAR SALIDA AL PEDIDO
    Private Sub txtDiasAlq_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiasAlq.KeyDown
        ' Enter only confirms when a reference is present. Focus moves to btnOK, then its click
        ' handler is called directly with the KeyEventArgs as its event argument.
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then Exit Sub
            btnOK.Focus()
            btnOK_Click(sender, e)
        End If
    End Sub

End Class
