' Handles the detail-line part of the client invoice form. It turns text typed in the reference
' box into an article, computes the special-price totals, and saves the focused line's font
' settings. It also switches the footer page and opens the helper windows. The reference lookup
' runs in a fixed order (reference, supplier reference or model, description, alias) and stops at
' the first step that settles it: a single match goes to InformacionRef, and several matches open
' a selection dialog. The handlers share form state, mainly txtReferencia, the footer page index
' of NavigationFramePie and the chkUtilPREesp flag, which decides whether page 1 or page 0 is
' shown.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmFacturasClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Resolves the reference on Enter by trying each lookup step in turn. Each step either ends
    ''' the handler with Exit Sub or falls through to the next, so an earlier step with a single
    ''' match always wins over a later one.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown
        If (txtReferencia.Text = "") And (e.KeyCode = Keys.Enter) Then txtReferencia.Focus() : Exit Sub
        If e.KeyCode = Keys.F7 Then Exit Sub 'Con F7 mostramos la ventana de búsqueda, si la hubiera
        If (txtReferencia.Text <> "") And (e.KeyCode = Keys.Enter) Then

            ' sRefSql is the cleaned text with single quotes doubled so it can sit inside the
            ' quoted SQL literals. The unquoted text is still used for Vinculo, the dialogs and
            ' the alias window.
            txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)
            Dim sRefSql As String = Replace(txtReferencia.Text, "'", "''")

            Dim StrRef As String
            Dim dt As DataTable
            Dim dr As DataRow
            Dim strSQL As String

            'Buscamos Referencia
            strSQL = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
            ' Only the first Busquedas row for the field is read. Its bActivo turns the step on or
            ' off and its sContiene picks contains or starts-with matching.
            dt = objFunciones.LlenarDataTable(strSQL)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                If dr.Item("bActivo") = True Then
                    If dr.Item("sContiene") = True Then 'Buscar si la contiene
                        ' With "AB" typed, the contains form '%AB%' also matches "XAB1", while the
                        ' starts-with form 'AB%' matches only references beginning with "AB".
                        strSQL = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" & sRefSql & "%'"
                    Else
                        strSQL = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" & sRefSql & "%'"
                    End If
                    Dim dtRef As DataTable = objFunciones.LlenarDataTable(strSQL)
                    ' No matching rows fall through to the supplier-reference step below.
                    If dtRef.Rows.Count > 0 Then
                        Dim drRef As DataRow = dtRef.Rows(0)
                        If dtRef.Rows.Count = 1 Then
                            InformacionRef(drRef.Item("strReferencia"), False)
                            Exit Sub
                        Else 'Hay mas de un registro
                            ' Several matches open the article search window pre-filled with the
                            ' typed text, with the availability control hidden and only the first
                            ' split panel shown. The form passes itself in through frm.
                            Dim frm As New frmBusquedaArtiDocs
                            frm.frm = Me
                            frm.scBuscarAltas.Text = txtReferencia.Text
                            frm.CtlDisponibilidad1.Visible = False
                            frm.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
                            frm.ShowDialog()

                            ' After the modal window closes, the lines and totals are redrawn and
                            ' the cursor moves to quantity, whatever was chosen. The lookup does
                            ' not continue.
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            'Buscamos referencia de proveedor
            strSQL = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
            ' Unlike the other steps, this one does not read bActivo, so it runs whenever a
            ' Busquedas row for strRefProve exists.
            dt = objFunciones.LlenarDataTable(strSQL)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                If dr.Item("sContiene") = False Then 'Buscar con la clave
                    ' Vinculo is tried first with the column named in the row's sCampo, then with
                    ' strModelo. A non-empty result replaces the typed text before InformacionRef
                    ' is called.
                    StrRef = objFunciones.Vinculo("Articulos", "strReferencia", dr.Item("sCampo"), txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    If StrRef <> "" Then
                        txtReferencia.Text = StrRef
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    Else
                        StrRef = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                        If StrRef <> "" Then
                            txtReferencia.Text = StrRef
                            InformacionRef(txtReferencia.Text, False)
                            Exit Sub
                        End If
                    End If
                Else 'Buscar si la contiene o que la empieze por 
                    ' The contains form matches strRefProve anywhere, or strModelo exactly. Only a
                    ' single result acts here. Several results fall through to the description
                    ' step without opening a dialog.
                    strSQL = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" & sRefSql & "%' OR strModelo='" & sRefSql & "'"
                    Dim dtRef As DataTable = objFunciones.LlenarDataTable(strSQL)
                    If dtRef.Rows.Count > 0 Then
                        Dim drRef As DataRow = dtRef.Rows(0)
                        If dtRef.Rows.Count = 1 Then
                            InformacionRef(drRef.Item("strReferencia"), False)
                            Exit Sub
                        End If
                    End If
                End If
            End If

            'Buscamos Descripcion
            strSQL = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
            ' Same pattern as the reference step, but matching on strDescripcion: one match is
            ' used directly and several open the search window.
            dt = objFunciones.LlenarDataTable(strSQL)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                If dr.Item("bActivo") = True Then
                    If dr.Item("sContiene") = True Then 'Buscar si la contiene
                        strSQL = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" & sRefSql & "%'"
                    Else
                        strSQL = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" & sRefSql & "%'"
                    End If
                    Dim dtRef As DataTable = objFunciones.LlenarDataTable(strSQL)
                    If dtRef.Rows.Count > 0 Then
                        Dim drRef As DataRow = dtRef.Rows(0)
                        If dtRef.Rows.Count = 1 Then
                            InformacionRef(drRef.Item("strReferencia"), False)
                            Exit Sub
                        Else
                            Dim frm As New frmBusquedaArtiDocs
                            frm.frm = Me
                            frm.scBuscarAltas.Text = txtReferencia.Text
                            frm.CtlDisponibilidad1.Visible = False
                            frm.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
                            frm.ShowDialog()

                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            'Por Alias
            strSQL = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" & sRefSql & "%'"
            ' Aliases always use starts-with matching. With exactly one alias, the box takes its
            ' sReferencia before the lookup.
            dt = objFunciones.LlenarDataTable(strSQL)
            If dt.Rows.Count = 1 Then 'Tiene Alias
                dr = dt.Rows(0)
                txtReferencia.Text = dr.Item("sReferencia")
                InformacionRef(txtReferencia.Text, False)
                Exit Sub
            ElseIf dt.Rows.Count > 1 Then 'Tiene mas de un alias
                ' Several aliases open frmSelecAlias with the reference box itself, so that window
                ' can write the choice into it. InformacionRef then uses whatever text the box
                ' holds. With no alias, nothing happens and the typed text stays.
                Dim frm As New frmSelecAlias
                frm.sAlias = txtReferencia.Text
                frm.txtReferencia = txtReferencia
                frm.ShowDialog()
                InformacionRef(txtReferencia.Text, False)
            Else 'No hay leches
            End If
        Else
        End If
    End Sub

    Private Sub cmdCancelAlta_Click(sender As Object, e As EventArgs) Handles cmdCancelAlta.Click
        BorrarDatos()
    End Sub

    ''' <summary>
    ''' Opens the same article search window as the lookup, but with no pre-filled text, then
    ''' refreshes lines and totals and moves to quantity.
    ''' </summary>
    Private Sub cmdF7Ref_Click(sender As Object, e As EventArgs) Handles cmdF7Ref.Click
        Dim frm As New frmBusquedaArtiDocs
        frm.frm = Me
        frm.CtlDisponibilidad1.Visible = False
        frm.SplitContainerControl1.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        Call frm.ShowDialog()

        MostrarDetalles()
        MostrarTotales()
        txtCantidad.Focus()
    End Sub

    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        ' Runs just before the warehouse dropdown closes, passing the focused warehouse code, and
        ' only when a reference is present. e.Cancel is left alone, so the dropdown still closes.
        If txtReferencia.Text <> "" Then HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)
    End Sub

    ''' <summary>
    ''' Leaving any of the three special amount boxes recomputes the special totals.
    ''' </summary>
    Private Sub txtImpoMATesp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoMATesp.LostFocus
        CalcularPreciosEspeciales()
    End Sub

    Private Sub txtImpoPEResp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoPEResp.LostFocus
        CalcularPreciosEspeciales()
    End Sub

    Private Sub txtImpoTRANSesp_LostFocus(sender As Object, e As EventArgs) Handles txtImpoTRANSesp.LostFocus
        CalcularPreciosEspeciales()
    End Sub

    ''' <summary>
    ''' The base is the sum of the three amount boxes. VAT is 21% of the base, and the surcharge is
    ''' 5.2% only when cboRegiIva shows exactly "Recargo". Example: 100 + 50 + 10 = 160 gives VAT
    ''' 33.6 and surcharge 8.32, so the total is 201.92; under any other regime the surcharge is 0
    ''' and the total is 193.6.
    ''' </summary>
    Private Sub CalcularPreciosEspeciales()
        txtBIesp.EditValue = txtImpoMATesp.EditValue + txtImpoPEResp.EditValue + txtImpoTRANSesp.EditValue
        ' A zero base sets VAT, surcharge and total to zero.
        If txtBIesp.EditValue <> 0 Then
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            If cboRegiIva.Text = "Recargo" Then
                txtREesp.EditValue = (txtBIesp.EditValue * 5.2) / 100
            Else
                txtREesp.EditValue = 0
            End If
            txtImpTotalesp.EditValue = txtBIesp.EditValue + txtIVAesp.EditValue + txtREesp.EditValue
        Else
            txtIVAesp.EditValue = 0
            txtREesp.EditValue = 0
            txtImpTotalesp.EditValue = 0
        End If
    End Sub

    ''' <summary>
    ''' Sends the cursor back to the reference box while it is empty, so a description cannot be
    ''' typed before a reference. It has no Handles clause, so it runs only when attached with
    ''' AddHandler.
    ''' </summary>
    Private Sub txtDescripcion_GotFocus(sender As Object, e As EventArgs)
        If txtReferencia.Text = "" Then txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Builds the column list and the value list side by side, so each column name must be added in
    ''' the same order as its value. numID comes from ContadorPorMaximo on Documentos_Seg. The time
    ''' is written as HH:mm and the date as dd/MM/yyyy text, and every text value has its quotes
    ''' doubled.
    ''' </summary>
    Private Sub InsertaConversa(ComentariosSeg As String, strNumDocNew As String, sTipo As String)
        Dim SqlDoc, SqlValue As String
        SqlDoc = "numID" : Dim numID As Long : numID = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId") : SqlValue = numID
        SqlDoc = SqlDoc & ",Hora" : SqlValue = SqlValue & ",'" & Format(Now, "HH:mm") & "'"
        SqlDoc = SqlDoc & ",fecFechaSeg" : SqlValue = SqlValue & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        SqlDoc = SqlDoc & ",strComentariosSeg" : SqlValue = SqlValue & ",'" & Replace(ComentariosSeg, "'", "''") & "'"
        SqlDoc = SqlDoc & ",strNumDocumento" : SqlValue = SqlValue & ",'" & Replace(strNumDocNew, "'", "''") & "'"
        SqlDoc = SqlDoc & ",strTipoDoc" : SqlValue = SqlValue & ",'" & Replace(sTipo, "'", "''") & "'"
        SqlDoc = SqlDoc & ",strUsuario" : SqlValue = SqlValue & ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"
        objFunciones.ExecuteSql("INSERT INTO Documentos_Seg (" & SqlDoc & ") VALUES (" & SqlValue & ")")
    End Sub

    ''' <summary>
    ''' Writes the style controls into the ConFacClientes row of the focused grid line. In VB, True
    ''' * 1 is -1 and False * 1 is 0, so a checked box is stored as -1. Colours are stored as signed
    ''' ARGB integers from ToArgb.
    ''' </summary>
    Private Sub cmdGuardarFuente_Click(sender As Object, e As EventArgs) Handles cmdGuardarFuente.Click
        objFunciones.ExecuteSql("UPDATE ConFacClientes SET " &
                                "bolItalica=" & chkItalica.Checked * 1 &
                                ", bolTachado=" & chkTachado.Checked * 1 &
                                ", bolNegrita=" & chkNegrita.Checked * 1 &
                                ", bolSubRayado=" & chkSubrayado.Checked * 1 &
                                ", strFuenteDescri='" & Replace(feFuenteLinea.Text, "'", "''") &
                                "', numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue, False) &
                                ", numColorFuente=" & ColorFuente.Color.ToArgb &
                                ", numColorFondo=" & ColorFondo.Color.ToArgb &
                                " WHERE nIdConFacCliente=" & GridDetallesView.GetFocusedRowCellValue("nIdConFacCliente"))

        ' The footer shows page 1 with the special-prices button highlighted when special prices
        ' are in use, and page 0 otherwise.
        If (chkUtilPREesp.Checked = True) Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            NavigationFramePie.SelectedPageIndex = 0
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.DimGray
        End If

        ' Reloads the lines so the new style appears, then puts grid focus back on the row handle
        ' held in nRow.
        MostrarDetalles()

        GridDetallesView.FocusedRowHandle = nRow
    End Sub

    Private Sub GridDetallesView_LostFocus(sender As Object, e As EventArgs) Handles GridDetallesView.LostFocus
        ' While footer page 2 is open and the bar is not in CONSULTAS mode, leaving the grid keeps
        ' the footer as it is.
        If NavigationFramePie.SelectedPageIndex = 2 And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then Exit Sub
        If (chkUtilPREesp.Checked = True) Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            ' Color.Empty hands the button colours back to the skin before the palette-specific
            ' overrides below.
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
        ' The discounts button is hidden each time the grid loses focus, unless the first check
        ' ended the handler early.
        cmdDescuentos.Visible = False
    End Sub

    ''' <summary>
    ''' Show and hide form a pair: exactly one of the two buttons is visible, matching whether the
    ''' new-entry panel is shown.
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

    Private Sub nbInfoPendientes_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbInfoPendientes.ElementClick
        ' Opens the treasury window as an MDI child, configured with the client due-date tables
        ' and labels. It loads the pending items for the selected client name only after Show, so
        ' the window exists before loading.
        Dim frm As New frmTesoreria
        frm.CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente",
                                                       "BancosClientes", "strNomCliente",
                                                       "FacClientes", "Cliente",
                                                       "VtosAgruCli", "Tesorería", "Clientes", False)
        frm.CtlVencimientosII1.lblInfo.Text = "     TESORERÍA GENERAL DE CLIENTES"
        frm.MdiParent = frmPrincipal
        frm.Show()
        frm.AutoCargarVtosPendCliPro(slueNombre.Text)
        frm.Focus()
    End Sub

    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
        ' The caption only appears for rental documents. Example: 1 gives "Alquiler 1 Día", 3
        ' gives "Alquiler 3 Días", and 0 gives just "Alquiler".
        If chkAlquiler.Checked = True Then
            lblAlquiler.Visible = True
            If txtDiasAlq.EditValue <> 0 Then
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
    ''' Returns False when BloqueoDeRegistro reports True for this invoice number. Otherwise it
    ''' deletes the lock for the current user number and returns True.
    ''' </summary>
    Private Function ControlBloqueo() As Boolean
        Dim structBloqueo As Boolean
        'Bloqueo
        structBloqueo = objBloqueos.BloqueoDeRegistro("FacClientes", txtNumeroDoc.Text)
        If structBloqueo = True Then
            Return False
        Else
            objBloqueos.EliminaBloqueo("FacClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
        End If
        Return True
    End Function

    ''' <summary>
    ''' Hides the box whenever it is empty and shows it when it has text. It is wired to txtNumPresu
    ''' despite the method's name.
    ''' </summary>
    Private Sub txtNumFactuPresu_TextChanged(sender As Object, e As EventArgs) Handles txtNumPresu.TextChanged
        If txtNumPresu.Text <> "" Then
            txtNumPresu.Visible = True
        Else
            txtNumPresu.Visible = False
        End If
    End Sub

    Private Sub chkGastosGenerales_CheckedChanged(sender As Object, e As EventArgs) Handles chkGastosGenerales.CheckedChanged
        ' Does nothing while the lines grid is hidden.
        If GridDetalles.Visible = False Then Exit Sub
        If chkGastosGenerales.Checked = True Then
            ' Checking shows the two columns only when the user's configuration allows prices.
            ' Unchecking hides them regardless of that setting.
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then 'nivel para ver los precios
                GridDetallesView.Columns("numPorDtoGasto1").Visible = True
                GridDetallesView.Columns("numPorDtoGasto2").Visible = True
                chkGastosGenerales.BackColor = Color.Gold
            End If
        Else
            GridDetallesView.Columns("numPorDtoGasto1").Visible = False
            GridDetallesView.Columns("numPorDtoGasto2").Visible = False
            chkGastosGenerales.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' Supplies the image for the unbound availability column from each row's sDispo: "NO" gives
    ''' the MarcaNoDisponible mark and "SI" gives the Completado image. Any other value, or an
    ''' exception, which is caught and ignored, leaves the cell empty.
    ''' </summary>
    Private Sub GridDetallesView_CustomUnboundColumnData(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles GridDetallesView.CustomUnboundColumnData
        Dim View As BandedGridView = TryCast(sender, BandedGridView)
        ' Only reads are handled; the grid's write-back calls are ignored.
        If Not e.IsGetData Then Return
        Try
            If e.Column.FieldName = "imgNoDisponibles" Then
                If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "NO" Then
                    e.Value = MarcaNoDisponible()
                End If
                If objFunciones.QuitarNulo(View.GetListSourceRowCellValue(e.ListSourceRowIndex, View.Columns("sDispo"))) = "SI" Then
                    e.Value = My.Resources.Completado ' Imagen
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtDiasAlq_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDiasAlq.KeyDown
        ' Enter on the rental-days box confirms the line through btnOK only when a reference has
        ' been entered. The OK click handler is called directly with the key event arguments.
        If e.KeyCode = Keys.Enter Then
            If txtReferencia.Text = "" Then Exit Sub
            btnOK.Focus()
            btnOK_Click(sender, e)
        End If
    End Sub

End Class
