' Turns a supplier delivery note into a purchase invoice, and also holds the smaller handlers of
' the delivery-note screen. The invoice button runs a chain of checks in order: query mode, the
' supplier balance, the rental-return rule and any invoice form still being edited. It then asks
' for confirmation and calls CrearDocumento. It copies the note's follow-up comments to the new
' invoice through PasarConversacionesDocNew, which calls InsertaConversa once per comment, and
' opens the invoice. The other handlers save per-line font formatting, restore the special-prices
' button colours, open treasury, build the rental caption, recheck availability when dates change,
' draw the availability icon and map Enter to OK.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraEditors
Imports DevExpress.XtraExport.Helpers
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.BandedGrid

Partial Public Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cmdFacturarDoc_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdFacturarDoc.ElementClick
        Dim strNumFactura As String
        Dim strSql As String
        Dim dtDatos As DataTable

        If Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS", False, False, False, "", "")
            Exit Sub
        End If

        ' Balance entries for this supplier, oldest first. If there is at least one, the balance
        ' form is shown before invoicing goes on; with none, nothing is shown.
        strSql = "SELECT numId, fecFecha, numImporte, strFactura, strNotas FROM SaldoProveedores" & " WHERE numCdProve=" & Me.txtCodigo.EditValue & " ORDER BY fecFecha"

        dtDatos = objFunciones.LlenarDataTable(strSql)

        If dtDatos.Rows.Count > 0 Then
            Dim frm As New frmSaldoProveedores
            frm.lblProve.Text = Me.slueNombre.Text
            frm.nCdProve = Me.txtCodigo.EditValue
            frm.DoShow()
        End If

        Dim nFilas As Integer
        Dim nCont As Integer

        ' Applies only to rental companies that do not allow invoicing before return. Each detail
        ' row's returned quantity numDevAlq must equal numCantidad; for example, 5 rented and 3
        ' returned stops the whole invoice.
        If objConfiguracion.struConfiGeneral.bEsEmpresaAlquiler Then
            If Not objConfiguracion.struConfiGeneral.PermitirFacSinDevol Then
                nFilas = Me.GridDetallesView.RowCount
                For nCont = 0 To nFilas
                    If Me.GridDetallesView.GetRowCellValue(nCont, "numDevAlq") <> Me.GridDetallesView.GetRowCellValue(nCont, "numCantidad") Then
                        objMsgBoxVoz.Show("No se puede Crear la Factura hasta que no se realice la Devolución del Material Alquilado.", False, False, False, "", "")
                        Exit Sub
                    End If
                Next
            End If
        End If

        ' Open forms are matched by name. An invoice form that is open in any mode other than
        ' CONSULTAS blocks the new invoice and gets the focus, because AbrirFacturaCompra later
        ' loads the new invoice into that same form.
        For i As Integer = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms(i).Name = "frmFacturasProve" Then
                If frmFacturasProve.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("Se ha Encontrado una Factura en Modo " & frmFacturasProve.CtlBarraMtoGestion1.ModoBarra, False, False, False, "Debe Validarlo antes de continuar", "")
                    frmFacturasProve.Focus()
                    Exit Sub
                End If
            End If
        Next

        If objMsgBoxVoz.Show("Desea crear una Factura de este Albarán?", False, True, False, "", "") = MsgBoxResult.Yes Then
            'Cargar Form Espere
            AbrirFrmEspere()

            ' For rental notes, a control line with action ELIMINAR is written and pending returns
            ' are handled through DevolPendientesProve, both before the invoice exists.
            If Me.chkAlquiler.EditValue = True Then
                InsertarLineaControlAlquiler(Me.txtNumeroDoc.Text, "Albarán Compra", objFunciones.Usuario, "ELIMINAR")

                objAvisosAlquiler.DevolPendientesProve(Me.txtNumeroDoc.Text, True)
            End If

            ' Lets the wait form paint before the long CrearDocumento call blocks the UI thread.
            Application.DoEvents()

            ' The lines copied under the user's number go if the invoice is not made.
            Try
                strNumFactura = CrearDocumento("Albaran Compra", Me.txtNumeroDoc.Text, Nothing, "", False, False)
            Catch
                objFunciones.ExecuteSql("DELETE FROM ConFacProveedores WHERE strNumFactura='" & objFunciones.UsuarioNum & "'")
                ' Rethrowing keeps the original exception for the caller once the temporary lines
                ' are gone.
                Throw
            End Try

            ' An empty number means no invoice was produced. Only the wait form is closed, so the
            ' button stays visible and no comments are copied.
            If strNumFactura = "" Then
                CerrarFrmEspere()
                Exit Sub
            End If

            ' The new invoice number goes into the shared field before the invoice form is opened,
            ' so the value is already in place when that form loads.
            Funciones.clsFunciones.sItemBuscarKeyDown = strNumFactura

            PasarConversacionesDocNew("AlbProveedores", Me.txtNumeroDoc.Text, strNumFactura)

            AbrirFacturaCompra(frmFacturasProve, True)

            ' Hiding the button stops the same note from being invoiced twice from this screen.
            Me.cmdFacturarDoc.Visible = False

            CerrarFrmEspere()
        End If
    End Sub

    ''' <summary>
    ''' Copies every follow-up comment of the delivery note to the new document as type Factura
    ''' Compra. Rows are read newest first, so they are inserted in that order. Only the comment
    ''' text is carried over; date, time and user come from InsertaConversa. With no rows, nothing
    ''' is inserted.
    ''' </summary>
    Private Sub PasarConversacionesDocNew(ByVal sTabla As String, ByVal strNumDoc As String, ByVal strNumDocNew As String)
        Dim strSql As String = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg WHERE" &
                               " strNumDocumento='" & Replace(strNumDoc, "'", "''") & "' AND" &
                               " strTipoDoc='Albarán Compra' ORDER BY fecFechaSeg DESC"
        Dim dtDatos As DataTable
        Dim miRow As DataRow

        dtDatos = objFunciones.LlenarDataTable(strSql)

        If dtDatos.Rows.Count > 0 Then
            For Each miRow In dtDatos.Rows
                InsertaConversa(miRow("strComentariosSeg"), strNumDocNew, "Factura Compra")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds the column list and the value list side by side, and each column must be appended
    ''' together with its value or the INSERT misaligns. The id is taken from ContadorPorMaximo on
    ''' numId. Time and date come from Now in HH:mm and dd/MM/yyyy formats. The text fields double
    ''' apostrophes, so it's becomes it''s; the type and user values are placed as given.
    ''' </summary>
    Private Sub InsertaConversa(ByVal ComentariosSeg As String, ByVal strNumDocNew As String, sTipo As String)
        Dim strCampos As String = "numID"
        Dim ID As Long = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")
        Dim strValores As String = ID

        strCampos &= ",Hora"
        strValores &= ",'" & Format(Now(), "HH:mm") & "'"

        strCampos &= ",fecFechaSeg"
        strValores &= ",'" & Format(Now(), "dd/MM/yyyy") & "'"

        strCampos &= ",strComentariosSeg"
        strValores &= ",'" & Replace(ComentariosSeg, "'", "''") & "'"

        strCampos &= ",strNumDocumento"
        strValores &= ",'" & Replace(strNumDocNew, "'", "''") & "'"

        strCampos &= ",strTipoDoc"
        strValores &= ",'" & sTipo & "'"

        strCampos &= ",strUsuario"
        strValores &= ",'" & objFunciones.Usuario & "'"

        objFunciones.ExecuteSql("INSERT INTO Documentos_Seg (" & strCampos & ") VALUES (" & strValores & ")")
    End Sub

    Private Sub cmdGuardarFuente_Click(sender As Object, e As EventArgs) Handles cmdGuardarFuente.Click
        ' Saves the formatting of the focused detail line. Check boxes go through CLng, so True is
        ' stored as -1 and False as 0. Colours are stored as ARGB integers. The grid is then
        ' reloaded and the focus is put back on the row held in nRow.
        objFunciones.ExecuteSql("UPDATE ConAlbProveedores SET bolItalica=" & CLng(Me.chkItalica.Checked) & ", bolTachado=" & CLng(Me.chkTachado.Checked) & ", bolNegrita=" & CLng(Me.chkNegrita.Checked) & ", bolSubRayado=" & CLng(Me.chkSubrayado.Checked) & ", strFuenteDescri='" & Replace(Me.feFuenteLinea.Text, "'", "''") & "', numFuenteSize=" & objFunciones.PuntosXComas(CSng(seTamaño.EditValue), False) & ", numColorFuente=" & ColorFuente.Color.ToArgb & ", numColorFondo=" & ColorFondo.Color.ToArgb() & " WHERE nIdConAlbProve=" & GridDetallesView.GetFocusedRowCellValue("nIdConAlbProve"))

        ' The footer page and the special-prices button colours follow chkUtilPREesp: page 1 in
        ' green and white when it is checked, page 0 with a transparent back colour otherwise.
        If Me.chkUtilPREesp.Checked Then
            Me.NavigationFramePie.SelectedPageIndex = 1
            Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            Me.NavigationFramePie.SelectedPageIndex = 0
            Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
            Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.DimGray
        End If

        MostrarDetalles()

        Me.GridDetallesView.FocusedRowHandle = nRow
    End Sub

    Private Sub GridDetallesView_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles GridDetallesView.LostFocus
        ' While editing with footer page 2 shown, the page is left alone and the discount button
        ' keeps its state. Every other path hides the discount button.
        If Me.NavigationFramePie.SelectedPageIndex = 2 And Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            Exit Sub
        End If

        If chkUtilPREesp.Checked Then
            ' Special prices in use select footer page 1 and highlight the button in green.
            Me.NavigationFramePie.SelectedPageIndex = 1
            Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Empty
            Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Empty
            Me.NavigationFramePie.SelectedPageIndex = 0

            ' Colours go back to the skin's defaults; the Calmness and Sharpness palettes then set their own.
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Black
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                Me.CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            End If
        End If

        Me.cmdDescuentos.Visible = False
    End Sub

    ''' <summary>
    ''' The show and hide buttons swap, so only one of them is visible at a time.
    ''' </summary>
    Private Sub cmdMostrarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdMostrarPanelAltas.Click
        Me.cmdOcultarPanelAltas.Visible = True
        Me.cmdMostrarPanelAltas.Visible = False

        Me.NavigationAltasRef.Visible = True
    End Sub

    Private Sub cmdOcultarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdOcultarPanelAltas.Click
        Me.cmdOcultarPanelAltas.Visible = False
        Me.cmdMostrarPanelAltas.Visible = True

        Me.NavigationAltasRef.Visible = False
    End Sub

    Private Sub nbInfoPendientes_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbInfoPendientes.ElementClick
        Dim frm As New frmTesoreria

        ' The vencimientos control is set up with the supplier tables and captions before the form
        ' is shown. The pending items are loaded after Show, filtered by the supplier's name.
        frm.CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores", "Proveedor", "VtosAgruCli", "Tesorería", "Proveedores", False)

        frm.CtlVencimientosII1.lblInfo.Text = "     TESORERÍA GENERAL DE PROVEEDORES"

        frm.MdiParent = frmPrincipal
        frm.Show()
        frm.AutoCargarVtosPendCliPro(Me.slueNombre.Text)
        frm.Focus()
    End Sub

    ''' <summary>
    ''' The caption is singular only when the text is exactly 1, so 3 gives Alquiler 3 Días, and 0
    ''' gives plain Alquiler. The label is hidden when the note is not a rental.
    ''' </summary>
    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
        If Me.chkAlquiler.Checked Then
            Me.lblAlquiler.Visible = True

            If Me.txtDiasAlq.EditValue <> 0 Then
                If Me.txtDiasAlq.Text = "1" Then
                    lblAlquiler.Caption = "Alquiler " & Me.txtDiasAlq.Text & " Día"
                Else
                    lblAlquiler.Caption = "Alquiler " & Me.txtDiasAlq.Text & " Días"
                End If
            Else
                lblAlquiler.Caption = "Alquiler"
            End If
        Else
            Me.lblAlquiler.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Returns False when BloqueoDeRegistro reports the note as locked. Otherwise it removes the
    ''' lock held under the current user's number and returns True.
    ''' </summary>
    Private Function ControlBloqueo() As Boolean
        Dim bBloqueo As Boolean

        bBloqueo = objBloqueos.BloqueoDeRegistro("AlbProveedores", Me.txtNumeroDoc.Text)
        If bBloqueo Then
            Return False
        Else
            objBloqueos.EliminaBloqueo("AlbProveedores", Me.txtNumeroDoc.Text, objFunciones.UsuarioNum)
            Return True
        End If
    End Function

    Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged
        ' Availability is rechecked only when both dates are valid, a reference is entered and the
        ' bar is in a mode other than CONSULTAS. An unset mode also skips the check.
        If Not (IsDate(dtInicio.EditValue)) Or Not (IsDate(dtFin.EditValue)) Then
            Exit Sub
        End If

        If Me.txtReferencia.Text = "" Then
            Exit Sub
        End If

        If Not IsNothing(Me.CtlBarraMtoGestion1.ModoBarra) Then
            If Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                AnalizarDisponibilidadReferencia(Me.txtReferencia.Text, Me.dtInicio.EditValue, Me.dtFin.EditValue, Me.txtCantidad.EditValue, Me.slueAlmacen.EditValue, True)
            End If
        End If
    End Sub

    Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged
        ' Mirrors dtInicio_TextChanged, so a change to either date triggers the same check.
        If Not (IsDate(dtInicio.EditValue)) Or Not (IsDate(dtFin.EditValue)) Then
            Exit Sub
        End If

        If Me.txtReferencia.Text = "" Then
            Exit Sub
        End If

        If Not IsNothing(Me.CtlBarraMtoGestion1.ModoBarra) Then
            If Me.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                AnalizarDisponibilidadReferencia(Me.txtReferencia.Text, Me.dtInicio.EditValue, Me.dtFin.EditValue, Me.txtCantidad.EditValue, Me.slueAlmacen.EditValue, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the unbound image column from the row's sDispo value: NO gives the not-available mark
    ''' and SI gives the Completado image. Any other value, including null after QuitarNulo, leaves
    ''' the cell empty.
    ''' </summary>
    Private Sub GridDetallesView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridDetallesView.CustomUnboundColumnData
        Dim View As BandedGridView = TryCast(sender, BandedGridView)

        If e.IsGetData Then
            ' Any exception while reading the row is caught and discarded, so a failing row is
            ' simply left without an icon.
            Try
                If (e.Column.FieldName = "imgNoDisponibles") Then
                    If (objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "NO") Then
                        e.Value = MarcaNoDisponible()
                    End If
                    If (objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "SI") Then
                        e.Value = My.Resources.Completado
                    End If
                End If

            Catch ex As Exception

            End Try

        End If

    End Sub

    Private Sub txtDiasAlq_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiasAlq.KeyDown
        ' Enter acts as pressing OK, but only when a reference has been entered. The focus moves
        ' to OK first, and then its click handler runs.
        If e.KeyCode = Keys.Enter Then
            If Me.txtReferencia.Text = "" Then
                Exit Sub
            End If

            Me.btnOK.Focus()
            btnOK_Click(sender, e)
        End If
    End Sub
End Class
