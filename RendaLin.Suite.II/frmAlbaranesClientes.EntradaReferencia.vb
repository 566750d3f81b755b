' Handles reference entry and several footer and toolbar actions of the customer delivery-note
' form. Pressing Enter in the reference box runs a chain of lookups configured by rows in the
' Busquedas table: internal reference, supplier reference or model, EAN, description, and finally
' the AliasRef table. The chain stops at the first stage that resolves to one article and passes
' it to InformacionRef, or opens a search or alias-picker dialog when several match. Other
' handlers recompute the special-price totals, save per-line font settings, invoice the note and
' copy its follow-up notes onto the invoice, and recheck rental availability when the dates
' change. Many of them depend on CtlBarraMtoGestion1.ModoBarra, where "CONSULTAS" is the browsing
' mode.
Imports DevExpress.XtraBars.Docking2010.Customization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Math
Imports System.Drawing.Printing
Imports DevExpress.XtraScheduler.Utils
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Data
Imports DevExpress.XtraPrinting.Export.Pdf
Imports System.ComponentModel
Imports System.Drawing.Text
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.LookAndFeel

Partial Public Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Enter with an empty box only sends focus back to the box. F7 takes an empty branch and does
    ''' nothing here. Only Enter with text starts the lookup chain, and any other key leaves without
    ''' effect.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown
        If txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()
            Exit Sub
        Else
            If e.KeyCode = Keys.F7 Then
            Else
                If txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then
                    'comprobamos que la referencia no tenga carácteres no vlidos
                    txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)
                    Dim rsBusquedaAvanzada As DataTable
                    ' First stage. The Busquedas row for Articulos.strReferencia decides whether
                    ' this search runs (bActivo) and whether it matches anywhere in the text
                    ' (sContiene) or only as a prefix. With no row, or an inactive one, control
                    ' falls through to the supplier-reference stage.
                    Dim sql As String = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
                    rsBusquedaAvanzada = objFunciones.LlenarDataTable(sql)
                    Dim dtBV As DataRow
                    If rsBusquedaAvanzada.Rows.Count > 0 Then
                        dtBV = rsBusquedaAvanzada.Rows(0)
                        If dtBV.Item("bActivo") = True Then
                            Dim rsAR As DataTable
                            If dtBV.Item("sContiene") = True Then
                                ' Single quotes are doubled so the typed text stays inside the SQL
                                ' literal. For the text AB, sContiene gives LIKE '%AB%'; otherwise
                                ' the pattern is LIKE 'AB%'.
                                sql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
                            Else
                                sql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
                            End If
                            rsAR = objFunciones.LlenarDataTable(sql)
                            Dim dtAR As DataRow
                            ' Zero matches fall through to the next stage. Exactly one match is
                            ' loaded at once. Two or more open the article search dialog.
                            If rsAR.Rows.Count > 0 Then
                                dtAR = rsAR.Rows(0)
                                If rsAR.Rows.Count = 1 Then
                                    InformacionRef(dtAR.Item("strReferencia"), False)
                                    Exit Sub
                                Else 'mostramos la pantalla 
                                    ' The dialog receives this form through frm and starts
                                    ' filtered by the typed text. After it closes, the detail grid
                                    ' and totals are reloaded and focus moves to the quantity box.
                                    Dim frmBusqueda As New frmBusquedaArtiDocs
                                    frmBusqueda.frm = Me
                                    frmBusqueda.scBuscarAltas.Text = txtReferencia.Text
                                    frmBusqueda.ShowDialog()
                                    MostrarDetalles()
                                    MostrarTotales()
                                    txtCantidad.Focus()
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If

                    Dim strNumRef As String
                    ' Second stage. Unlike the other stages, it reads only sContiene and never
                    ' bActivo, so having a Busquedas row for strRefProve is enough for it to run.
                    sql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
                    rsBusquedaAvanzada = objFunciones.LlenarDataTable(sql)
                    If rsBusquedaAvanzada.Rows.Count > 0 Then
                        dtBV = rsBusquedaAvanzada.Rows(0)
                        If dtBV.Item("sContiene") = False Then
                            ' Vinculo is asked for the strReferencia of the article linked to the
                            ' typed text through the column named in sCampo. An empty string is
                            ' treated as no match.
                            strNumRef = objFunciones.Vinculo("Articulos", "strReferencia", dtBV.Item("sCampo"), txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                            If strNumRef <> "" Then
                                ' The box is overwritten with the resolved internal reference
                                ' before InformacionRef runs, so the box shows the article
                                ' reference rather than the supplier code.
                                txtReferencia.Text = strNumRef
                                InformacionRef(txtReferencia.Text, False)
                                Exit Sub
                            Else
                                ' When the supplier reference gives nothing, the same Vinculo
                                ' lookup is tried against strModelo.
                                strNumRef = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                                If strNumRef <> "" Then
                                    txtReferencia.Text = strNumRef
                                    InformacionRef(txtReferencia.Text, False)
                                    Exit Sub
                                End If
                            End If
                        Else
                            Dim rsAR2 As DataTable
                            ' In contains mode, strRefProve matches anywhere but strModelo must be
                            ' equal. For X12, this finds both strRefProve 'AX123' and strModelo
                            ' 'X12'. Only a single hit is loaded; several hits fall through to the
                            ' EAN stage without showing a dialog.
                            sql = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%' OR strModelo='" & Replace(txtReferencia.Text, "'", "''") & "'"
                            rsAR2 = objFunciones.LlenarDataTable(sql)
                            Dim dtAR2 As DataRow
                            If rsAR2.Rows.Count > 0 Then
                                dtAR2 = rsAR2.Rows(0)
                                If rsAR2.Rows.Count = 1 Then
                                    InformacionRef(dtAR2.Item("strReferencia"), False)
                                    Exit Sub
                                Else

                                End If
                            End If
                        End If
                    End If
                    Dim rsEAN As DataTable
                    ' Third stage, gated by bActivo. A hit on the EAN column replaces the box text
                    ' with the internal reference, as in the supplier stage.
                    sql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strEan'"
                    rsEAN = objFunciones.LlenarDataTable(sql)
                    If rsEAN.Rows.Count > 0 Then
                        dtBV = rsEAN.Rows(0)
                        If dtBV.Item("bActivo") = True Then
                            strNumRef = objFunciones.Vinculo("Articulos", "strReferencia", dtBV.Item("sCampo"), txtReferencia.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                            If strNumRef <> "" Then
                                txtReferencia.Text = strNumRef
                                InformacionRef(txtReferencia.Text, False)
                                Exit Sub
                            End If
                        End If
                    End If
                    ' Fourth stage, by description. It uses the same contains/prefix choice and
                    ' the same one-hit or dialog rule as the reference stage.
                    sql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
                    Dim rsDesc As DataTable
                    rsDesc = objFunciones.LlenarDataTable(sql)
                    If rsDesc.Rows.Count > 0 Then
                        dtBV = rsDesc.Rows(0)
                        If dtBV.Item("bActivo") = True Then
                            If dtBV.Item("sContiene") = True Then
                                sql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
                            Else
                                sql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
                            End If
                            Dim dtDESC As DataRow
                            Dim rsBusquedaDesc As DataTable
                            rsBusquedaDesc = objFunciones.LlenarDataTable(sql)
                            If rsBusquedaDesc.Rows.Count > 0 Then
                                dtDESC = rsBusquedaDesc.Rows(0)
                                If rsBusquedaDesc.Rows.Count = 1 Then
                                    InformacionRef(dtDESC.Item("strReferencia"), False)
                                    Exit Sub
                                Else
                                    Dim frmBusqueda As New frmBusquedaArtiDocs
                                    frmBusqueda.frm = Me
                                    frmBusqueda.scBuscarAltas.Text = txtReferencia.Text
                                    frmBusqueda.ShowDialog()
                                    MostrarDetalles()
                                    MostrarTotales()
                                    txtCantidad.Focus()
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If

                    ' COMPROBAMOS EL ALIAS
                    Dim rsAlias As DataTable
                    ' Last stage. It needs no Busquedas row and always matches the alias as a
                    ' prefix. When nothing matches here, the handler ends without loading any
                    ' article.
                    sql = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" + Replace(txtReferencia.Text, "'", "''") + "%'"
                    rsAlias = objFunciones.LlenarDataTable(sql)
                    Dim dtAR3 As DataRow
                    If rsAlias.Rows.Count = 1 Then
                        dtAR3 = rsAlias.Rows(0)
                        ' One alias hit replaces the typed alias with its real reference before
                        ' loading.
                        txtReferencia.Text = dtAR3.Item("sReferencia")
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    Else
                        If rsAlias.Rows.Count > 1 Then
                            ' The picker gets this form's txtReferencia itself. InformacionRef
                            ' then reads whatever text the box holds once the picker closes.
                            Dim frmSelAlias As New frmSelecAlias
                            frmSelAlias.sAlias = txtReferencia.Text
                            frmSelAlias.txtReferencia = Me.txtReferencia
                            frmSelAlias.ShowDialog()
                            InformacionRef(txtReferencia.Text, False)
                            Exit Sub
                        Else

                        End If
                    End If
                Else

                End If
            End If
        End If
    End Sub

    Private Sub cmdCancelAlta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelAlta.Click
        'Se cancela el Alta de la nueva referencia
        BorrarDatos()
    End Sub

    ''' <summary>
    ''' Opens the same article search as the Enter path but with no preset filter, then reloads the
    ''' grid and totals.
    ''' </summary>
    Private Sub cmdF7Ref_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdF7Ref.Click
        Dim frmBusqueda As New frmBusquedaArtiDocs
        frmBusqueda.frm = Me
        frmBusqueda.ShowDialog()
        MostrarDetalles()
        MostrarTotales()
        txtCantidad.Focus()
    End Sub

    ''' <summary>
    ''' Runs only when a reference is entered. It takes the warehouse code from the focused row of
    ''' the dropdown's popup view rather than from slueAlmacen.EditValue.
    ''' </summary>
    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        If txtReferencia.Text <> "" Then
            Dim numCdAlmacen As Integer = slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen")
            HistoricoAlmacen(numCdAlmacen, txtReferencia.Text)
        End If
    End Sub

    ''' <summary>
    ''' Each of the three special amount boxes triggers a recalculation when it loses focus.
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
    ''' Adds the three amounts into the base, then derives VAT at 21 and the surcharge at 5.2 per
    ''' hundred. Example: 100 + 50 + 20 gives a base of 170, VAT 35.7, surcharge 8.84 under
    ''' "Recargo", and a total of 214.54, or 205.7 without the surcharge.
    ''' </summary>
    Private Sub CalcularPreciosEspeciales()
        'Base Imponible
        txtBIesp.EditValue = txtImpoMATesp.EditValue + txtImpoPEResp.EditValue + txtImpoTRANSesp.EditValue
        ' A zero base sets VAT, surcharge and total to zero.
        If txtBIesp.EditValue <> 0 Then
            'IVA
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            'Recargo
            If cboRegiIva.Text = "Recargo" Then
                ' The surcharge applies only when the tax-regime combo text is exactly "Recargo";
                ' any other text gives 0.
                txtREesp.EditValue = (txtBIesp.EditValue * 5.2) / 100
            Else
                txtREesp.EditValue = 0
            End If

            'Importe Total
            txtImpTotalesp.EditValue = txtBIesp.EditValue + txtIVAesp.EditValue + txtREesp.EditValue
        Else
            txtIVAesp.EditValue = 0
            txtREesp.EditValue = 0
            txtImpTotalesp.EditValue = 0
        End If
    End Sub

    ''' <summary>
    ''' Sends focus back to the reference box, so the description cannot be edited before a
    ''' reference exists.
    ''' </summary>
    Private Sub txtDescripcion_GotFocus(sender As Object, e As EventArgs)
        If txtReferencia.Text = "" Then
            txtReferencia.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The guards run in this order: browsing mode, user permission, a balances window, the
    ''' rental-return check, an open invoice being edited, and confirmation. Only after all of them
    ''' is the document converted.
    ''' </summary>
    Private Sub cmdFacturarDoc_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles cmdFacturarDoc.ElementClick
        Dim strNumDocNew As String

        'Comprobamos que no esté en modo ALTA
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS", False, False, False, "", "")
            Exit Sub
        End If
        If objConfiguracion.struConfiUsuarios.bNoAltasFacturas Then
            objMsgBoxVoz.Show("No tiene Permisos para Crear FACTURAS", False, False, False, "", "")
            Exit Sub
        End If

        'Obtener los Saldos Pendientes del Cliente
        Dim sql As String
        sql = "SELECT numId, fecFecha, numImporte, strFactura, strNotas FROM SaldoClientes WHERE numCdCli=" & txtCodigo.EditValue & " ORDER BY fecFecha"
        Dim rsSaldos As DataTable
        rsSaldos = objFunciones.LlenarDataTable(sql)
        ' When the customer has pending balances, the window only shows them. Invoicing continues
        ' after it.
        If rsSaldos.Rows.Count > 0 Then
            Dim frmSaldoCli As New frmSaldoClientes
            frmSaldoCli.lblCli.Text = slueNombre.Text
            frmSaldoCli.nCdCli = txtCodigo.EditValue
            frmSaldoCli.DoShow()
        End If

        ' For rental notes, unless the configuration allows invoicing without returns or EAN use
        ' is on, every line's returned quantity must equal its quantity. For example, a line with
        ' 5 rented and 3 returned blocks the invoice.
        If chkAlquiler.Checked = True Then
            If objConfiguracion.struConfiGeneral.PermitirFacSinDevol = False Then
                If objConfiguracion.struConfiGeneral.UtilEan = False Then
                    For R As Integer = 0 To GridDetallesView.RowCount - 1
                        If GridDetallesView.GetRowCellValue(R, "numDevAlq") <> GridDetallesView.GetRowCellValue(R, "numCantidad") Then
                            objMsgBoxVoz.Show("No se puede Crear la Factura hasta que no se realice la Devolución del Material Alquilado.", False, False, False, "", "")
                            Exit Sub
                        End If
                    Next
                End If
            End If
        End If

        ' If frmFacturasClientes is open and not in CONSULTAS mode, conversion stops and that form
        ' is brought to the front.
        For i As Integer = 0 To Application.OpenForms.Count - 1
            If Application.OpenForms(i).Name = "frmFacturasClientes" Then
                If frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("Se ha Encontrado una Factura en Modo " & frmFacturasClientes.CtlBarraMtoGestion1.ModoBarra, False, False, False, "Debe Validarla antes de continuar", "")
                    frmFacturasClientes.Focus()
                    Exit Sub
                End If
            End If
        Next

        If objMsgBoxVoz.Show("Desea crear una Factura de este Albarán?", False, True, False, "", "") = MsgBoxResult.Yes Then
        Else
            Exit Sub
        End If

        ' DoEvents lets the wait form paint before CrearDocumento runs.
        AbrirFrmEspere()
        Application.DoEvents()
        strNumDocNew = CrearDocumento("Albaran Venta", txtNumeroDoc.Text, Nothing, "", False, False)

        ' An empty number from CrearDocumento means no invoice was created, so nothing else is
        ' done.
        If strNumDocNew = "" Then
            CerrarFrmEspere()
            Exit Sub
        Else
            ' The new number is placed in the shared clsFunciones.sItemBuscarKeyDown before the
            ' invoice form is opened.
            Funciones.clsFunciones.sItemBuscarKeyDown = strNumDocNew
        End If

        ' Follow-up notes are copied before the invoice form opens. The invoice button is hidden
        ' only after a successful conversion.
        PasarConversacionesDocNew("AlbClientes", txtNumeroDoc.Text, strNumDocNew)
        AbrirFacturaVenta(frmFacturasClientes, True)
        cmdFacturarDoc.Visible = False
        CerrarFrmEspere()
        frmFacturasClientes.Focus()

    End Sub
    ''' <summary>
    ''' Copies each follow-up note of the delivery note (type 'Albarán Venta') to the new document
    ''' as type 'Factura Venta'. Only the comment text carries over; InsertaConversa stamps each
    ''' copy with the current time, date and user. The rows are read newest first and inserted in
    ''' that order.
    ''' </summary>
    Private Sub PasarConversacionesDocNew(sTabla As String, strNumDoc As String, strNumDocNew As String)
        Dim sql As String
        sql = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario FROM Documentos_Seg WHERE strNumDocumento='" & Replace(strNumDoc, "'", "''") & "' AND strTipoDoc='Albarán Venta' ORDER BY fecFechaSeg DESC"
        Dim rsConv As DataTable
        rsConv = objFunciones.LlenarDataTable(sql)
        If rsConv.Rows.Count > 0 Then
            Dim Reg As DataRow
            For Each Reg In rsConv.Rows
                InsertaConversa(Reg.Item("strComentariosSeg"), strNumDocNew, "Factura Venta")
            Next
        End If

    End Sub

    ''' <summary>
    ''' Builds the INSERT column list and value list side by side. Each field added to strCampos
    ''' must be added to strValores at the same position.
    ''' </summary>
    Private Sub InsertaConversa(ComentariosSeg As String, strNumDocNew As String, sTipo As String)
        Dim strCampos As String
        Dim strValores As String
        Dim numID As Long
        strCampos = "numID"
        ' The new id comes from ContadorPorMaximo over Documentos_Seg.numId, computed for each
        ' inserted note.
        numID = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")
        'numid de comparacion
        strValores = numID

        strCampos = strCampos & ",Hora"
        ' The time is stored as HH:mm text and the date as dd/MM/yyyy text, both taken from the
        ' current clock.
        strValores = strValores & ",'" & Format(Now, "HH:mm") & "'"
        strCampos = strCampos & ",fecFechaSeg"
        strValores = strValores & ",'" & Format(Now, "dd/MM/yyyy") & "'"
        strCampos = strCampos & ",strComentariosSeg"
        strValores = strValores & ",'" & Replace(ComentariosSeg, "'", "''") & "'"
        strCampos = strCampos & ",strNumDocumento"
        strValores = strValores & ",'" & Replace(strNumDocNew, "'", "''") & "'"
        strCampos = strCampos & ",strTipoDoc"
        strValores = strValores & ",'" & sTipo & "'"
        strCampos = strCampos & ",strUsuario"
        strValores = strValores & ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"
        'ejecutamos la sentencia sql
        objFunciones.ExecuteSql("INSERT INTO Documentos_Seg (" & strCampos & ") VALUES (" & strValores & ")")
    End Sub

    ''' <summary>
    ''' Saves the focused line's font style. In VB, CLng turns True into -1 and False into 0. The
    ''' size goes through PuntosXComas, and the colours are stored as ARGB integers. The footer page
    ''' and the special-prices button are then set, the grid is reloaded, and focus returns to the
    ''' row stored in nRow.
    ''' </summary>
    Private Sub cmdGuardarFuente_Click(sender As Object, e As EventArgs) Handles cmdGuardarFuente.Click
        objFunciones.ExecuteSql("UPDATE ConAlbClientes SET bolItalica=" & CLng(chkItalica.Checked) & ", bolTachado=" & CLng(chkTachado.Checked) & ", bolNegrita=" & CLng(chkNegrita.Checked) & ", bolSubRayado=" & CLng(chkSubrayado.Checked) & ", strFuenteDescri='" & Replace(feFuenteLinea.Text, "'", "''") & "', numFuenteSize=" & objFunciones.PuntosXComas(CSng(seTamaño.EditValue), False) & ", numColorFuente=" & ColorFuente.Color.ToArgb() & ", numColorFondo=" & ColorFondo.Color.ToArgb() & " WHERE nIdConAlbCliente=" & GridDetallesView.GetFocusedRowCellValue("nIdConAlbCliente"))
        If chkUtilPREesp.Checked Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            NavigationFramePie.SelectedPageIndex = 0
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.DimGray
        End If
        MostrarDetalles()
        GridDetallesView.FocusedRowHandle = nRow

    End Sub
    ''' <summary>
    ''' While page 2 of the footer is shown and the form is not in CONSULTAS mode, nothing is
    ''' changed.
    ''' </summary>
    Private Sub GridDetallesView_LostFocus(sender As Object, e As EventArgs) Handles GridDetallesView.LostFocus
        If NavigationFramePie.SelectedPageIndex = 2 And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            Exit Sub
        End If

        If chkUtilPREesp.Checked Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            ' Colours are reset to Empty first, so any palette other than the two below keeps the
            ' skin defaults.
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

        ' The discounts button is hidden every time the handler gets past the first check.
        cmdDescuentos.Visible = False

    End Sub

    ''' <summary>
    ''' The show and hide buttons are toggled as a pair, so exactly one of them is visible along
    ''' with the panel state.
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

    ''' <summary>
    ''' Opens treasury as an MDI child configured for customer tables, then loads pending due items
    ''' filtered by this customer's name.
    ''' </summary>
    Private Sub nbInfoPendientes_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbInfoPendientes.ElementClick
        Dim frmTesoreria As New frmTesoreria
        frmTesoreria.CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Tesorería", "Clientes", False)
        frmTesoreria.CtlVencimientosII1.lblInfo.Text = "     TESORERÍA GENERAL DE CLIENTES"
        frmTesoreria.MdiParent = frmPrincipal
        frmTesoreria.Show()
        frmTesoreria.AutoCargarVtosPendCliPro(slueNombre.Text)
        frmTesoreria.Focus()

    End Sub

    ''' <summary>
    ''' Finds the distinct non-empty order numbers on this note's lines. Exactly one opens its load
    ''' order. Several, or none, only show a message.
    ''' </summary>
    Private Sub nbVerOrdenCarga_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbVerOrdenCarga.ElementClick
        Dim rsNumPedido As DataTable
        Dim dtNumPedido As DataRow
        Dim sql As String
        Dim frmOrdenCar As New frmVerOrdenCarga
        'Primero obtenemos el número de pedido asociado a este documento
        sql = "SELECT DISTINCT sNumPedido FROM ConAlbClientes WHERE strNumAlbaran='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND sNumPedido<>'' "
        rsNumPedido = objFunciones.LlenarDataTable(sql)
        If rsNumPedido.Rows.Count > 0 Then
            dtNumPedido = rsNumPedido.Rows(0)
            If rsNumPedido.Rows.Count = 1 Then
                frmOrdenCar.CrearColumnas()
                frmOrdenCar.CargarControlOrden(dtNumPedido.Item("sNumPedido"), False)
                frmOrdenCar.ShowDialog()
            Else
                objMsgBoxVoz.Show("Este Albarán tiene varias Órdenes de Carga Asociadas", False, False, False, "", "")
                Exit Sub
            End If
        Else
            objMsgBoxVoz.Show("Este Albarán No tiene ninguna Orden de Carga Asociada", False, False, False, "", "")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Examples: 1 gives "Alquiler 1 Día", 3 gives "Alquiler 3 Días", and 0 gives "Alquiler". The
    ''' singular check compares the displayed text with "1", not the value.
    ''' </summary>
    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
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
    ''' Returns False when BloqueoDeRegistro reports the document as locked. Otherwise it calls
    ''' EliminaBloqueo for this document and user number and returns True.
    ''' </summary>
    Private Function ControlBloqueo() As Boolean
        'Si el registro está bloqueado, permanece en modo Consultas
        If objBloqueos.BloqueoDeRegistro("AlbClientes", txtNumeroDoc.Text) = True Then
            Return False
        End If
        objBloqueos.EliminaBloqueo("AlbClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
        Return True
    End Function
    ''' <summary>
    ''' Does nothing while the grid is hidden. Checking shows the two expense-discount columns only
    ''' for users allowed to see prices. Unchecking always hides them.
    ''' </summary>
    Private Sub chkGastosGenerales_CheckedChanged(sender As Object, e As EventArgs) Handles chkGastosGenerales.CheckedChanged
        If Not GridDetalles.Visible Then Exit Sub
        If chkGastosGenerales.Checked = True Then
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                GridDetallesView.Columns.Item("numPorDtoGasto1").Visible = True
                GridDetallesView.Columns.Item("numPorDtoGasto2").Visible = True
                chkGastosGenerales.BackColor = Color.Gold
            End If
        Else
            GridDetallesView.Columns.Item("numPorDtoGasto1").Visible = False
            GridDetallesView.Columns.Item("numPorDtoGasto2").Visible = False
            chkGastosGenerales.BackColor = Color.Transparent
        End If
    End Sub

    ''' <summary>
    ''' The availability check needs both dates valid and a reference entered. The IsNothing test
    ''' matters because in VB a Nothing string compares unequal to "CONSULTAS", so without it an
    ''' unset mode would trigger the analysis.
    ''' </summary>
    Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub
        If Not IsNothing(CtlBarraMtoGestion1.ModoBarra) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the start-date handler, so changing either end of the period rechecks availability
    ''' with the same arguments.
    ''' </summary>
    Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged
        If Not IsDate(dtInicio.EditValue) Or Not IsDate(dtFin.EditValue) Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub
        If Not IsNothing(CtlBarraMtoGestion1.ModoBarra) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True)
            End If
        End If
    End Sub

End Class
