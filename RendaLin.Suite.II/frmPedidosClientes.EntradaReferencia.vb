' Turns a typed article reference into an order line and handles related actions on the customer
' order form. The lookup runs through four stages in a fixed order: main reference, supplier
' reference or model, description, and alias. The first stage that finds exactly one article loads
' it through InformacionRef. Several matches open a selection dialog, after which the detail grid
' and totals are refreshed. Other handlers work out special prices, convert the order into a
' delivery note, save per-line font styling, and re-check rental availability when dates change.
' Most editing actions depend on CtlBarraMtoGestion1.ModoBarra, whose "CONSULTAS" value marks
' browse mode.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Alta de Datos en el Detalle"

#Region "Creando Referencia"

    ''' <summary>
    ''' Enter with text runs the stages in order and stops at the first one that loads an article or
    ''' opens a dialog. If no stage matches, nothing is loaded and the box keeps the cleaned text.
    ''' Keys other than Enter do nothing here.
    ''' </summary>
    Private Sub txtReferencia_KeyDown(sender As Object, e As KeyEventArgs) Handles txtReferencia.KeyDown
        If txtReferencia.Text = "" And e.KeyCode = Keys.Enter Then
            txtReferencia.Focus()
            Exit Sub
        ElseIf e.KeyCode = Keys.F7 Then
            Exit Sub
        ElseIf txtReferencia.Text <> "" And e.KeyCode = Keys.Enter Then
            Dim strSql As String
            Dim dtTablaBusqueda As DataTable
            Dim drBus As DataRow
            Dim dtDatos As DataTable
            Dim drDatos As DataRow

            ' The box is overwritten with the CaracterNoValido result before any query, so every
            ' later stage searches with the cleaned value.
            txtReferencia.Text = objFunciones.CaracterNoValido(txtReferencia.Text)

            ' The Busquedas row for Articulos/strReferencia controls this stage. bActivo turns the
            ' stage on, and sContiene picks contains or starts-with matching. For example, typed
            ' AB12 becomes LIKE '%AB12%' or LIKE 'AB12%'.
            strSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strReferencia'"
            dtTablaBusqueda = objFunciones.LlenarDataTable(strSql)
            If dtTablaBusqueda.Rows.Count > 0 Then
                drBus = dtTablaBusqueda.Rows(0)
                If drBus("bActivo") = True Then
                    If drBus("sContiene") = True Then
                        ' si la búsqueda inteligente contiene el campo...
                        strSql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    Else
                        ' Single quotes are doubled before building the query, so O'B becomes LIKE
                        ' 'O''B%'.
                        strSql = "SELECT strReferencia FROM Articulos WHERE strReferencia LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    End If
                    dtDatos = objFunciones.LlenarDataTable(strSql)
                    ' With no rows the code falls through to the supplier-reference stage.
                    If dtDatos.Rows.Count > 0 Then
                        drDatos = dtDatos.Rows(0)
                        If dtDatos.Rows.Count = 1 Then
                            InformacionRef(drDatos("strReferencia"), False)
                            Exit Sub
                        Else
                            ' When several rows match, the search dialog opens already filled with
                            ' the typed text. After it closes, the detail and totals are refreshed
                            ' and focus moves to quantity, whatever the user chose.
                            Dim frm As New frmBusquedaArtiDocs
                            frm.frm = Me
                            frm.scBuscarAltas.Text = txtReferencia.Text
                            frm.ShowDialog()
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' Unlike the reference and description stages, this stage never reads bActivo, so it
            ' runs whenever the strRefProve row exists.
            strSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strRefProve'"
            dtTablaBusqueda = objFunciones.LlenarDataTable(strSql)
            If dtTablaBusqueda.Rows.Count > 0 Then
                drBus = dtTablaBusqueda.Rows(0)
                If drBus("sContiene") = False Then ' búsqueda inteligente NO contiene el campo...
                    'Buscamos si es el campo de RefProve
                    Dim sRef As String = objFunciones.Vinculo("Articulos", "strReferencia", drBus("sCampo"), txtReferencia.Text,
                                                              Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    ' An empty result counts as no match, and the search moves on to the model
                    ' field.
                    If sRef <> "" Then
                        txtReferencia.Text = sRef
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If

                    ' Second exact lookup, this time on strModelo. A hit replaces the typed text
                    ' with the article reference before loading.
                    sRef = objFunciones.Vinculo("Articulos", "strReferencia", "strModelo", txtReferencia.Text,
                                                              Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    If sRef <> "" Then
                        txtReferencia.Text = sRef
                        InformacionRef(txtReferencia.Text, False)
                        Exit Sub
                    End If
                Else
                    ' In contains mode, a single query matches part of strRefProve or the exact
                    ' strModelo. Several results do not open a dialog here; they fall through to
                    ' the description stage.
                    strSql = "SELECT strReferencia FROM Articulos WHERE strRefProve LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%' OR strModelo='" & Replace(txtReferencia.Text, "'", "''") & "'"
                    dtDatos = objFunciones.LlenarDataTable(strSql)
                    If dtDatos.Rows.Count > 0 Then
                        drDatos = dtDatos.Rows(0)
                        If dtDatos.Rows.Count = 1 Then
                            InformacionRef(drDatos("strReferencia"), False)
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' Works like the main-reference stage but matches strDescripcion. It also opens the
            ' search dialog when several articles match.
            strSql = "SELECT * FROM Busquedas WHERE sTabla='Articulos' AND sCampo='strDescripcion'"
            dtTablaBusqueda = objFunciones.LlenarDataTable(strSql)
            If dtTablaBusqueda.Rows.Count > 0 Then
                drBus = dtTablaBusqueda.Rows(0)
                If drBus("bActivo") = True Then
                    If drBus("sContiene") = True Then
                        ' si la búsqueda inteligente contiene el campo...
                        strSql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    Else
                        strSql = "SELECT strReferencia FROM Articulos WHERE strDescripcion LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
                    End If
                    dtDatos = objFunciones.LlenarDataTable(strSql)
                    If dtDatos.Rows.Count > 0 Then
                        drDatos = dtDatos.Rows(0)
                        If dtDatos.Rows.Count = 1 Then
                            InformacionRef(drDatos("strReferencia"), False)
                            Exit Sub
                        Else
                            Dim frm As New frmBusquedaArtiDocs
                            frm.frm = Me
                            frm.scBuscarAltas.Text = txtReferencia.Text
                            frm.ShowDialog()
                            MostrarDetalles()
                            MostrarTotales()
                            txtCantidad.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' The alias stage reads no Busquedas row and always uses starts-with matching on
            ' AliasRef.sAliasRefe.
            strSql = "SELECT sReferencia FROM AliasRef WHERE sAliasRefe LIKE '" & Replace(txtReferencia.Text, "'", "''") & "%'"
            dtDatos = objFunciones.LlenarDataTable(strSql)
            ' One alias match replaces the box text with the mapped sReferencia before loading.
            If dtDatos.Rows.Count = 1 Then
                drDatos = dtDatos.Rows(0)
                txtReferencia.Text = drDatos("sReferencia")
                InformacionRef(txtReferencia.Text, False)
                Exit Sub
            ElseIf dtDatos.Rows.Count > 1 Then
                ' frmSelecAlias is handed the reference box itself. Once it closes, InformacionRef
                ' loads whatever the box then holds, which is still the typed alias if nothing
                ' changed it.
                Dim frmSelecAlias As New frmSelecAlias
                frmSelecAlias.sAlias = txtReferencia.Text
                frmSelecAlias.txtReferencia = txtReferencia
                frmSelecAlias.ShowDialog()
                InformacionRef(txtReferencia.Text, False)
                Exit Sub
            Else
                ' no hemos encontrado ningún artículo con los diferentes criterios
            End If
        Else
            Exit Sub
        End If
    End Sub
#End Region

#Region "Cancelar Alta"
    Private Sub cmdCancelAlta_Click(sender As Object, e As EventArgs) Handles cmdCancelAlta.Click
        BorrarDatos()
    End Sub
#End Region

#Region "Boton Busqueda F7"
    ''' <summary>
    ''' Opens the same search dialog as the lookup, but with no text filled in, then refreshes
    ''' detail and totals.
    ''' </summary>
    Private Sub cmdF7Ref_Click(sender As Object, e As EventArgs) Handles cmdF7Ref.Click
        Dim frm As New frmBusquedaArtiDocs
        frm.frm = Me
        frm.ShowDialog()
        MostrarDetalles()
        MostrarTotales()
        txtCantidad.Focus()
    End Sub
#End Region

#Region "Pasar Almacen"
    ''' <summary>
    ''' Runs as the warehouse popup closes, using the numCdAlmacen of the row focused in its view.
    ''' It is skipped when no reference has been entered.
    ''' </summary>
    Private Sub slueAlmacen_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueAlmacen.QueryCloseUp
        If txtReferencia.Text <> "" Then
            HistoricoAlmacen(slueViewAlmacen.GetFocusedRowCellValue("numCdAlmacen"), txtReferencia.Text)
        End If
    End Sub
#End Region

#Region "Alta con Cantidad"
    ''' <summary>
    ''' Each of the three amount boxes recalculates the special price totals when it loses focus.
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
    ''' The base is the sum of the three amounts; VAT is 21% of it, and the surcharge is 5.2% only
    ''' under "Recargo". For example, 100 + 50 + 0 gives a base of 150, VAT 31.5 and surcharge 7.8,
    ''' so the total is 189.3.
    ''' </summary>
    Private Sub CalcularPreciosEspeciales()
        txtBIesp.EditValue = txtImpoMATesp.EditValue + txtImpoPEResp.EditValue + txtImpoTRANSesp.EditValue
        ' A zero base sets VAT, surcharge and total to zero.
        If txtBIesp.EditValue <> 0 Then
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            txtIVAesp.EditValue = (txtBIesp.EditValue * 21) / 100
            ' The surcharge applies only when the combo text is exactly "Recargo"; any other value
            ' sets it to 0.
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

#End Region

#Region "Foco en Descripcion"
    Private Sub txtDescripcion_GotFocus(sender As Object, e As EventArgs)
        If txtReferencia.Text = "" Then
            txtReferencia.Focus()
            Exit Sub
        End If
    End Sub

#End Region

#End Region


#Region "Facturar Documento"

    ''' <summary>
    ''' Each gate can stop the conversion in turn: browse mode, an open delivery note being edited,
    ''' the user's confirmation, and the rental availability lock. After these come creation,
    ''' notices, the comment copy, control lines, opening the new note, and hiding the button.
    ''' </summary>
    Private Sub cmdFacturarDoc_ElementClick(sender As Object, e As NavElementEventArgs) Handles cmdFacturarDoc.ElementClick
        If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            objMsgBoxVoz.Show("Debe estar en MODO CONSULTAS", False, False, False, "", "")
            Exit Sub
        End If
        ' Miro si hay un Albarán Abierto
        Dim nForm As Integer
        ' Looks at every open form by name and reads the edit mode through the default instance
        ' frmAlbaranesClientes. Any mode other than CONSULTAS blocks the conversion and brings
        ' that form forward.
        nForm = Application.OpenForms.Count - 1
        For i As Integer = 0 To nForm
            If Application.OpenForms.Item(i).Name = "frmAlbaranesClientes" Then
                If frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                    objMsgBoxVoz.Show("Se ha Encontrado un Albarán en Modo " & frmAlbaranesClientes.CtlBarraMtoGestion1.ModoBarra, False, False, False, "Debe Validarlo antes de continuar", "")
                    frmAlbaranesClientes.Focus()
                    Exit Sub
                End If
            End If
        Next

        If objMsgBoxVoz.Show("Desea crear un Albarán de este Pedido?", False, True, False, "", "") = MsgBoxResult.Yes Then
            ' DoEvents lets the wait form paint before the long work starts.
            AbrirFrmEspere()
            Application.DoEvents()

            ' The lock applies only when availability control, the rental checkbox,
            ' BloquearAlbDispo and at least one grid row are all present. Then any saved line of
            ' this order marked sDispo='NO' blocks the conversion.
            If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True Then

                If chkAlquiler.Checked = True Then
                    If objConfiguracion.struConfiGeneral.BloquearAlbDispo = True Then
                        If GridDetallesView.RowCount > 0 Then
                            Dim drDatos As DataTable
                            Dim strSql As String = "SELECT strReferencia FROM ConPedClientes WHERE strNumPedido='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND sDispo='NO'"
                            drDatos = objFunciones.LlenarDataTable(strSql)
                            If drDatos.Rows.Count > 0 Then
                                objMsgBoxVoz.Show("No se Puede Pasar este Pedido a Albarán", False, False, False, "Consulte la Disponibilidad del Material para las Fechas Solicitadas", "")
                                CerrarFrmEspere()
                                Exit Sub
                            End If
                        End If
                    End If
                End If
            End If

            Dim numNuevoAlbaran As String
            ' An empty return means creation failed. The rental notice call just below still runs
            ' before that check.
            numNuevoAlbaran = CrearDocumento("Pedido Venta", txtNumeroDoc.Text, Nothing, "", False, False)

            objAvisosAlquiler.PedidosClientes(txtNumeroDoc.Text, True)

            If numNuevoAlbaran = "" Then 'Hubo algún bloqueo o incidencia
                CerrarFrmEspere()
                Exit Sub
            Else
                ' The new number goes into the shared clsFunciones.sItemBuscarKeyDown field.
                Funciones.clsFunciones.sItemBuscarKeyDown = numNuevoAlbaran
            End If

            ' The material-exit email is sent only when the user's AvisoEmailSalMat setting is not
            ' empty.
            If objConfiguracion.struConfiUsuarios.AvisoEmailSalMat <> "" Then
                Call EnviarEmailSalidaMaterial(numNuevoAlbaran)
            End If

            ' Realizar el traspaso de las conversaciones
            objAvisosAlquiler.DevolAlbaranVenta(numNuevoAlbaran, False)
            PasarConversacionesDocNew("PedClientes", txtNumeroDoc.Text, numNuevoAlbaran)
            If chkAlquiler.EditValue = True Then
                ' One control line is logged against the order and one against the new delivery
                ' note.
                InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Pedido Venta", objFunciones.Usuario, "SALIDA REALIZADA")
                InsertarLineaControlAlquiler(numNuevoAlbaran, "Albarán Venta", objFunciones.Usuario, "ALBARÁN ALQUILER")
            End If

            Call AbrirAlbaranVenta(frmAlbaranesClientes, True)

            ' The button is hidden so it cannot be pressed again on this screen.
            Me.cmdFacturarDoc.Visible = False

            CerrarFrmEspere()
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Copies only the comment text of each follow-up row whose type is 'Pedido Venta'. The copies
    ''' get the current date, time and user, not the originals. Rows are read newest first, so the
    ''' newest comment receives the first new id.
    ''' </summary>
    Private Sub PasarConversacionesDocNew(sTabla As String, strNumDoc As String, strNumDocNew As String)
        Dim strSql As String
        Dim dtCon As DataTable
        Dim drCon As DataRow

        strSql = "SELECT numId, fecFechaSeg, Hora, strComentariosSeg, strUsuario " &
                 "FROM Documentos_Seg WHERE strNumDocumento='" & Replace(strNumDoc, "'", "''") &
                 "' AND strTipoDoc='Pedido Venta' ORDER BY fecFechaSeg DESC"
        dtCon = objFunciones.LlenarDataTable(strSql)

        If dtCon.Rows.Count > 0 Then
            For Each drCon In dtCon.Rows
                Call InsertaConversa(drCon("strComentariosSeg"), strNumDocNew, "Albarán Venta")
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds the column list and value list side by side, so each column added must be matched by
    ''' its value in the same order. The date and time are stored as text in dd/MM/yyyy and HH:mm
    ''' formats.
    ''' </summary>
    Private Sub InsertaConversa(ComentariosSeg As String, strNumDocNew As String, sTipo As String)
        ' Creamos el Nuevo
        Dim sqlInsert1 As String = "numID"
        Dim sqlInsert2 As String
        Dim lngCodigo As Long
        ' The new numId comes from ContadorPorMaximo on Documentos_Seg and is written unquoted as
        ' a number.
        lngCodigo = objFunciones.ContadorPorMaximo("Documentos_Seg", "numId")
        sqlInsert2 = lngCodigo

        sqlInsert1 = sqlInsert1 & ",Hora"
        sqlInsert2 = sqlInsert2 & ",'" & Format$(Now, "HH:mm") & "'"
        sqlInsert1 = sqlInsert1 & ",fecFechaSeg"
        sqlInsert2 = sqlInsert2 & ",'" & Format$(Now, "dd/MM/yyyy") & "'"
        sqlInsert1 = sqlInsert1 & ",strComentariosSeg"
        sqlInsert2 = sqlInsert2 & ",'" & Replace(ComentariosSeg, "'", "''") & "'"
        sqlInsert1 = sqlInsert1 & ",strNumDocumento"
        sqlInsert2 = sqlInsert2 & ",'" & Replace(strNumDocNew, "'", "''") & "'"

        sqlInsert1 = sqlInsert1 & ",strTipoDoc"
        sqlInsert2 = sqlInsert2 & ",'" & Replace(sTipo, "'", "''") & "'"

        sqlInsert1 = sqlInsert1 & ",strUsuario"
        sqlInsert2 = sqlInsert2 & ",'" & Replace(objFunciones.Usuario, "'", "''") & "'"


        objFunciones.ExecuteSql("INSERT INTO Documentos_Seg (" & sqlInsert1 & ") VALUES (" & sqlInsert2 & ")")
    End Sub

    Private Sub cmdGuardarFuente_Click(sender As Object, e As EventArgs) Handles cmdGuardarFuente.Click
        ' CLng of a checked box gives -1 and of an unchecked one 0. Colours are stored as ARGB
        ' integers, so opaque red is -65536. Only the grid line whose nIdConPedCliente is focused
        ' gets updated.
        objFunciones.ExecuteSql("UPDATE ConPedClientes SET bolItalica=" & CLng(chkItalica.Checked) &
                               ", bolTachado=" & CLng(chkTachado.Checked) &
                               ", bolNegrita=" & CLng(chkNegrita.Checked) &
                               ", bolSubRayado=" & CLng(chkSubrayado.Checked) &
                               ", strFuenteDescri='" & Replace(feFuenteLinea.Text, "'", "''") &
                               "', numFuenteSize=" & objFunciones.PuntosXComas(seTamaño.EditValue, False) &
                               ", numColorFuente=" & ColorFuente.Color.ToArgb &
                               ", numColorFondo=" & ColorFondo.Color.ToArgb &
                               " WHERE nIdConPedCliente=" & GridDetallesView.GetFocusedRowCellValue("nIdConPedCliente"))
        ' Shows footer page 1 and a green button when special prices are used; otherwise page 0
        ' and the plain colours.
        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            NavigationFramePie.SelectedPageIndex = 0
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.DimGray
        End If
        ' Reloads the grid, then sets focus to the row held in nRow.
        MostrarDetalles()
        GridDetallesView.FocusedRowHandle = nRow
    End Sub

    Private Sub GridDetallesView_LostFocus(sender As Object, e As EventArgs) Handles GridDetallesView.LostFocus
        ' While editing, footer page 2 stays open and nothing below runs.
        If NavigationFramePie.SelectedPageIndex = 2 And CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
            Exit Sub
        End If

        If chkUtilPREesp.Checked = True Then
            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        Else
            ' Colours are first cleared to Empty. Only the two palettes checked below set explicit
            ' colours.
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Empty
            NavigationFramePie.SelectedPageIndex = 0
            ' Colours go back to the skin's defaults; the Calmness and Sharpness palettes then set their own.
            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Black
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
            End If

        End If

        ' The discounts button is hidden on every path that gets past the first check.
        cmdDescuentos.Visible = False
    End Sub

    Private Sub cmdMostrarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdMostrarPanelAltas.Click
        ' The two buttons always show opposite visibility, matching whether the panel is open.
        cmdOcultarPanelAltas.Visible = True
        cmdMostrarPanelAltas.Visible = False
        NavigationAltasRef.Visible = True
    End Sub

    Private Sub cmdOcultarPanelAltas_Click(sender As Object, e As EventArgs) Handles cmdOcultarPanelAltas.Click
        cmdOcultarPanelAltas.Visible = False
        cmdMostrarPanelAltas.Visible = True
        NavigationAltasRef.Visible = False
    End Sub

#Region "Consultas rápidas en ventana modal"

    ''' <summary>
    ''' Unlike the other quick query, the treasury window opens non-modally as an MDI child. It
    ''' loads the pending items for the customer name only after Show.
    ''' </summary>
    Private Sub nbInfoPendientes_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbInfoPendientes.ElementClick
        Dim frm As New frmTesoreria
        frm.CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente",
                                                        "FacClientes", "Cliente", "VtosAgruCli",
                                                        "Tesorería", "Clientes", False)
        frm.CtlVencimientosII1.lblInfo.Text = "     TESORERÍA GENERAL DE CLIENTES"
        frm.MdiParent = frmPrincipal
        frm.Show()
        frm.AutoCargarVtosPendCliPro(slueNombre.Text)
        frm.Focus()
    End Sub

    Private Sub nbVerOrdenCarga_ElementClick(sender As Object, e As NavElementEventArgs) Handles nbVerOrdenCarga.ElementClick
        Dim frm As New frmVerOrdenCarga
        ' Columns are created before loading and before the bDevueltas column is looked up by name
        ' and hidden.
        frm.CrearColumnas()
        frm.CargarControlOrden(txtNumeroDoc.Text, True)
        frm.GridMaterialView.Columns("bDevueltas").Visible = False
        frm.ShowDialog()
    End Sub

#End Region

    Private Sub txtDiasAlq_TextChanged(sender As Object, e As EventArgs) Handles txtDiasAlq.TextChanged
        If chkAlquiler.Checked = True Then
            lblAlquiler.Visible = True
            If txtDiasAlq.EditValue <> 0 Then
                ' The singular form is used only when the text is exactly "1". For example, 3
                ' shows "Alquiler 3 Días" and 0 shows just "Alquiler".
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
    ''' Returns False when BloqueoDeRegistro reports a lock. Otherwise it removes this user's lock
    ''' on the order and returns True.
    ''' </summary>
    Private Function ControlBloqueo() As Boolean
        Dim bloqueo As Boolean

        bloqueo = objBloqueos.BloqueoDeRegistro("PedClientes", txtNumeroDoc.Text)

        If bloqueo = True Then
            Return False
        Else
            objBloqueos.EliminaBloqueo("PedClientes", txtNumeroDoc.Text, objFunciones.UsuarioNum)
            Return True
        End If
    End Function

    Private Sub chkGastosGenerales_CheckedChanged(sender As Object, e As EventArgs) Handles chkGastosGenerales.CheckedChanged
        ' The change is ignored while the grid is hidden.
        If GridDetalles.Visible = False Then Exit Sub
        If Me.chkGastosGenerales.Checked = True Then
            ' The expense columns appear only for users allowed to see prices. Unchecking hides
            ' them whatever the permission.
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
                GridDetallesView.Columns("numPorDtoGasto1").Visible = True
                GridDetallesView.Columns("numPorDtoGasto2").Visible = True
                Me.chkGastosGenerales.BackColor = Color.Gold
            End If
        Else
            GridDetallesView.Columns("numPorDtoGasto1").Visible = False
            GridDetallesView.Columns("numPorDtoGasto2").Visible = False
            Me.chkGastosGenerales.BackColor = Color.Transparent
        End If
    End Sub

    Private Sub dtInicio_TextChanged(sender As Object, e As EventArgs) Handles dtInicio.TextChanged
        ' Availability is re-checked only when both dates are valid, a reference is entered and
        ' the bar is in an editing mode. The current quantity and warehouse are used.
        If IsDate(dtInicio.EditValue) = False Or IsDate(dtFin.EditValue) = False Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub
        If Not IsNothing(CtlBarraMtoGestion1.ModoBarra) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same check as the start-date handler, so changing either end of the period re-runs the
    ''' analysis.
    ''' </summary>
    Private Sub dtFin_TextChanged(sender As Object, e As EventArgs) Handles dtFin.TextChanged
        If IsDate(dtInicio.EditValue) = False Or IsDate(dtFin.EditValue) = False Then Exit Sub
        If txtReferencia.Text = "" Then Exit Sub
        If Not IsNothing(CtlBarraMtoGestion1.ModoBarra) Then
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                AnalizarDisponibilidadReferencia(txtReferencia.Text, dtInicio.EditValue, dtFin.EditValue, txtCantidad.EditValue, slueAlmacen.EditValue, True)
            End If
        End If
    End Sub

End Class
