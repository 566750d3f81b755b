' Validates and saves the article maintenance form, and handles its toolbar, record navigation,
' lookup-table editors and the loading of data linked to the current reference. Validar is the
' central path: it checks the required fields in order, then branches on the toolbar mode string
' ctlBarraMtoArticulos1.ModoBarra. In EDITAR it updates the article and its image, EAN and lot
' rows; in ALTAS or DUPLICAR it creates the article, its warehouse entries and its image row. It
' then puts the form back into CONSULTAS mode and reloads obRegistros. ClickDuplicarReg stores the
' source reference in sRefAntigua, which DuplicarLote reads during the next Validar. TextoSql
' doubles single quotes in every value that is concatenated into SQL text here.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports Funciones
Imports Google.Apis.Drive.v3.Data

Partial Public Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Procedimientos y Funciones"


    ''' <summary>
    ''' Each check stops at the first failure, shows a voice message box and moves focus to the
    ''' offending control or opens its popup, so nothing is written until every check passes.
    ''' </summary>
    Private Sub Validar()

        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Introduzca un Código de Referencia.", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If

        If txtDescripcion.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Descripción.", False, False, False, "", "")
            txtDescripcion.Focus()
            Exit Sub
        End If

        If slueFamilias.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una Familia.", False, False, False, "", "")
            slueFamilias.ShowPopup()
            Exit Sub
        End If

        If slueSubFamilias.Text = "" Then
            objMsgBoxVoz.Show("Introduzca una SubFamilia.", False, False, False, "", "")
            slueSubFamilias.ShowPopup()
            Exit Sub
        End If

        ' Applies only in EDITAR with chkLote checked. At least one of the three inclusion options
        ' must be ticked; for example, chkLote ticked with all three options unticked shows the
        ' message and exits.
        If ctlBarraMtoArticulos1.ModoBarra = "EDITAR" And Not chkIncluirPreLote.Checked And Not chkIncluirPreArtiLote.Checked And Not chkIncluirTodosPreLote.Checked And chkLote.Checked Then
            objMsgBoxVoz.Show("Debe Seleccionar el Tipo de Lote", False, False, False, "", "")
            chkIncluirPreLote.Focus()
            Exit Sub
        End If

        Dim sNombreFich As String = ""

        ' Stays empty when there is no picture. The branches below treat a non-empty result as
        ' meaning an ArticulosImagen row already exists for this reference.
        If picImage.Image IsNot Nothing Then
            '   Nombre de la Imagen
            sNombreFich = objFunciones.Vinculo("ArticulosImagen", "strReferencia", "strReferencia", txtReferencia.Text, NumTipoDato.Texto, NumTipoDato.Texto, "")
        End If

        ' In CONSULTAS nothing is saved, and the mode switch and record reload at the end are
        ' skipped as well.
        If ctlBarraMtoArticulos1.ModoBarra = "CONSULTAS" Then Exit Sub

        Dim struDat As struDatos
        Dim dt As DataTable
        Dim dr As DataRow

        ' The duplicate manufacturer-reference check only warns and does not exit, so the save
        ' continues. A match whose strReferencia equals the current reference is the article
        ' itself and raises no warning.
        If txtRefFabricante.Text <> "" Then
            lSql = "SELECT strReferencia, strRefProve FROM Articulos WHERE strRefProve='" & TextoSql(txtRefFabricante.Text) & "'"
            dt = objFunciones.LlenarDataTable(lSql)
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                If dr.Item("strReferencia") <> txtReferencia.Text Then
                    objMsgBoxVoz.Show("El Código de Proveedor ya existe.", False, False, False, "", "")
                End If
            End If
        End If


        ' Any mode other than EDITAR, ALTAS or DUPLICAR writes nothing here but still runs the
        ' post-save steps below.
        Select Case ctlBarraMtoArticulos1.ModoBarra
            Case "EDITAR"
                '   Control de Cambios
                objControlcambios.ControlCambios(Me, "Editar", "Articulos", obRegistros.dsDatos, iPos, objFunciones.Usuario, "Articulos", txtReferencia, True)

                objFunciones.Modificar_Registro(Me, "Articulos", "strReferencia", txtReferencia.Text, "'")

                ' Si no hay imagen Seleccionada, comprobamos si va a quedar sin imagen
                If sNombreFich <> "" Then
                    objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFoto", 1, picImage.Image, txtReferencia.Text, picImage.ToolTipTitle)
                Else
                    If picImage.Image IsNot Nothing Then
                        objFunciones.ExecuteSql("INSERT INTO ArticulosImagen (strReferencia) VALUES ('" & TextoSql(txtReferencia.Text) & "')")
                        objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFoto", 1, picImage.Image, txtReferencia.Text, picImage.ToolTipTitle)
                    Else
                        objFunciones.ExecuteSql("DELETE FROM ArticulosImagen WHERE strReferencia='" & TextoSql(txtReferencia.Text) & "'")
                    End If
                End If

                ' The new description is copied to the article's EAN rows and to Lotes rows whose
                ' strLote is this reference. The description passes through CaracterNoValido
                ' rather than TextoSql.
                lSql = "UPDATE Articulos_Ean SET strDescripcion='" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "' WHERE strReferencia='" & TextoSql(txtReferencia.Text) & "'"
                objFunciones.ExecuteSql(lSql)

                lSql = "UPDATE Lotes SET strDescriLote='" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "' WHERE strLote='" & TextoSql(txtReferencia.Text) & "'"
                objFunciones.ExecuteSql(lSql)

                ActualizarPreciosLotes()

            Case "ALTAS", "DUPLICAR"

                ' The creation date is set before the existence check and before Crear_Registro,
                ' so both the stored record and the incident text carry it.
                dtFechaAlta.EditValue = Now

                'comprobamos si el alta ya existe
                struDat = objFunciones.ConsultarRegistroNew("Articulos", txtReferencia.Tag, txtReferencia.Text, 1)
                ' A non-Nothing dsDatos means the reference already exists. The method aborts
                ' before any row is created, although the creation date field has already been
                ' changed.
                If struDat.dsDatos IsNot Nothing Then
                    objMsgBoxVoz.Show("La Referencia ya existe, Introduzca otra Referencia", False, False, False, "", "")
                    txtReferencia.Focus()
                    Exit Sub
                End If

                ' For reference A100 the text is "ALTA", a newline, then "A100    Fecha: "
                ' followed by the date as two-digit day, two-digit month and four-digit year.
                Dim sIncidAlta As String = "ALTA" & vbNewLine & txtReferencia.Text + _
                                           "    Fecha: " + Format(dtFechaAlta.EditValue, "dd/MM/yyyy")

                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "Articulos", txtReferencia.Text, sIncidAlta)

                objFunciones.Crear_Registro(Me, "Articulos")

                ' Creates one warehouse entry per row of Almacenes for the new reference.
                DarDeAltaRefEnAlmacen()


                If picImage.Image IsNot Nothing Then
                    ' The key row is inserted with a parameter only when no existing image row was
                    ' found. GuardarImagen then stores the picture into it.
                    If sNombreFich = "" Then
                        EjecutarPar("INSERT INTO ArticulosImagen (strReferencia) VALUES (@p0)", txtReferencia.Text)
                    End If
                    objFunciones.GuardarImagen("ArticulosImagen", "strReferencia", "imgFoto", 1, picImage.Image, txtReferencia.Text, picImage.ToolTipTitle)
                End If

                ' Copies the lot lines of the duplicated article (sRefAntigua) under the new
                ' reference. sRefAntigua is cleared afterwards so a later save cannot copy them
                ' again.
                If ctlBarraMtoArticulos1.ModoBarra = "DUPLICAR" Then
                    DuplicarLote()
                    sRefAntigua = ""
                End If

                ' Refreshes the stock display for the selected warehouse. HistoricoAlma ignores
                ' warehouse 0.
                HistoricoAlma(slueAlmacen.EditValue, txtReferencia.Text)

                ' The profitability page (index 3) is only refreshed when it is the page being
                ' shown.
                If NavigationUtilidades.SelectedPageIndex = 3 Then   ' Rentabilidad
                    ctlRentabilidad1.VentasRef(txtReferencia.Text)
                End If

        End Select

        ' Runs after any non-CONSULTAS save, whether the mode was EDITAR, ALTAS or DUPLICAR.
        CrearImagenMINI()

        ComprobarGoogleDrive()

        ' Restores the consultation state and reverses what ClickDuplicarReg changed: a green mode
        ' indicator, visible navigation buttons and a visible duplicate action.
        ctlBarraMtoArticulos1.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"

        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        ctlBarraMtoArticulos1.aceDuplicar.Visible = True


        ' Eliminar Bloqueo si estamos Editando
        objBloqueos.EliminaBloqueo("Articulos", txtReferencia.Text, objFunciones.UsuarioNum)

        txtReferencia.Enabled = True

        EnciendeBotones(False)
        EnciendeBotonesBarra(True)  ' boton de caja

        ' Reloads the record from the database, so a later EDITAR passes the saved values to
        ' ControlCambios.
        obRegistros = objFunciones.ConsultarRegistroNew("Articulos", txtReferencia.Tag, txtReferencia.Text, 1)
        picImage.ToolTipTitle = ""

    End Sub

    ''' <summary>
    ''' Nothing becomes an empty string, and each single quote is doubled; for example, O'Neil
    ''' becomes O''Neil, so the value stays inside its SQL string literal.
    ''' </summary>
    Private Shared Function TextoSql(ByVal sValor As String) As String
        Return If(sValor, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Walks every warehouse in ascending code order and calls AltaAlmacen for the current
    ''' reference. With no warehouses the loop does nothing.
    ''' </summary>
    Private Sub DarDeAltaRefEnAlmacen()

        '   Dar de Alta en Almacenes.

        Dim lSql As String = "SELECT numCdAlmacen FROM Almacenes ORDER BY numCdAlmacen"
        Dim dt As DataTable = objFunciones.LlenarDataTable(lSql)
        Dim dr As DataRow
        For Each dr In dt.Rows
            objFunciones.AltaAlmacen(dr.Item("numCdAlmacen"), txtReferencia.Text)
        Next

    End Sub

    ''' <summary>
    ''' Reads the lot lines whose strLote is sRefAntigua and inserts each one as a new line whose
    ''' strLote is the new reference. Each new line gets the new article's description and a fresh
    ''' nIdlote. If the source has no lines, nothing is inserted.
    ''' </summary>
    Private Sub DuplicarLote()
        '   LOTES

        '   copiamos las caracteristicas del lote duplicado
        Dim lSql As String = "SELECT strReferencia, strDescripcion, numCoste, numCdAlmacen, numCantidad, numDto, numPrecio, numImporte, numPrecioLote, numStock" & vbCrLf & _
                "                FROM  Lotes WHERE strLote='" & TextoSql(sRefAntigua) & "'"


        Dim dt As DataTable = objFunciones.LlenarDataTable(lSql)
        Dim dr As DataRow

        If dt.Rows.Count > 0 Then
            Dim sCampos, sValores As String
            Dim nId As Long
            For Each dr In dt.Rows

                sCampos = "strLote"
                sValores = "'" & TextoSql(txtReferencia.Text) & "'"

                ' A new identifier is requested for every copied row, so the copies never reuse
                ' the source line's nIdlote.
                nId = objFunciones.Contador("Lotes", "A")
                sCampos = sCampos & ",nIdlote"
                sValores = sValores & "," & nId

                sCampos = sCampos & ",strDescriLote"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(txtDescripcion.Text) & "'"

                sCampos = sCampos & ",strReferencia"
                sValores = sValores & ",'" & TextoSql(CStr(dr.Item("strReferencia"))) & "'"

                sCampos = sCampos & ",strDescripcion"
                sValores = sValores & ",'" & objFunciones.CaracterNoValido(dr.Item("strDescripcion")) & "'"

                sCampos = sCampos & ",numCdAlmacen"
                sValores = sValores & "," & CInt(dr.Item("numCdAlmacen"))

                sCampos = sCampos & ",numCantidad"
                ' Numeric columns are converted with CSng and passed through PuntosXComas before
                ' concatenation. A null value in one of them makes CSng throw, which leaves any
                ' rows already inserted in place.
                sValores = sValores & "," & objFunciones.PuntosXComas(CSng(dr.Item("numCantidad")), False)

                sCampos = sCampos & ",numPrecio"
                sValores = sValores & "," & objFunciones.PuntosXComas(CSng(dr.Item("numPrecio")), False)


                sCampos = sCampos & ",numDto"
                sValores = sValores & "," & objFunciones.PuntosXComas(CSng(dr.Item("numDto")), False)

                sCampos = sCampos & ",numImporte"
                sValores = sValores & "," & objFunciones.PuntosXComas(CSng(dr.Item("numImporte")), False)


                sCampos = sCampos & ",numCoste"
                sValores = sValores & "," & objFunciones.PuntosXComas(CSng(dr.Item("numCoste")), False)


                sCampos = sCampos & ",numPrecioLote"
                sValores = sValores & "," & objFunciones.PuntosXComas(CSng(dr.Item("numPrecioLote")), False)

                Dim sAuxSql As String = "INSERT INTO Lotes (" & sCampos & ") VALUES (" & sValores & ")"
                objFunciones.ExecuteSql(sAuxSql)

            Next
        End If

    End Sub


    Private Sub CtlBarraMtoArticulos1_ClickAdjuntos() Handles CtlBarraMtoArticulos1.ClickAdjuntos
        ' Attachments need a reference to hang from, so the handler does nothing while the field
        ' is empty.
        If txtReferencia.Text = "" Then Exit Sub
        objSuite.AdjuntarFicheros("Articulo", txtReferencia.Text, False)
    End Sub

    Private Sub CtlBarraMtoArticulos1_ClickValidar() Handles CtlBarraMtoArticulos1.ClickValidar
        Validar()
    End Sub

    Private Sub CtlBarraMtoArticulos1_ClickInformes() Handles CtlBarraMtoArticulos1.ClickInformes
        Informes()
    End Sub

    Private Sub Informes()
        objInformes.MuestraInformes("Articulos")
    End Sub

    Private Sub CtlBarraMtoArticulos1_ClickIncidencias() Handles CtlBarraMtoArticulos1.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMtoArticulos1_ClickF7() Handles CtlBarraMtoArticulos1.ClickF7
        ' Searching is only allowed in CONSULTAS, so an edit in progress is never replaced by
        ' another record.
        If ctlBarraMtoArticulos1.ModoBarra <> "CONSULTAS" Then Exit Sub

        Dim fBusqueda As New frmBusquedaArti
        fBusqueda.nbNuevo.Visible = False
        fBusqueda.ShowDialog()
        nbModoBarra.Caption = "CONSULTAS"

        ' A non-empty search key after the dialog closes means an item was chosen.
        ' CargarDatosVinculados resets the key to empty, so a stale key cannot trigger a second
        ' load.
        If clsFunciones.sItemBuscarKeyDown <> "" Then
            picImage.Image = Nothing

            CargarDocumento()
            txtReferencia.Focus()
        End If

    End Sub

    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs) Handles cmdRegAnterior.Click
        ' DESC ordering with the "<" comparison moves to the previous reference. The record is
        ' loaded only when the move succeeded, and DoEvents lets the form repaint before control
        ' returns.
        Dim bCorrecto As Boolean = objFunciones.MoverRegistrosBotones("Articulos", "strReferencia", "DESC", txtReferencia, cmdRegAnterior, cmdRegSiguiente, "<", "'")
        If bCorrecto Then
            CargarDocumento()
            Application.DoEvents()
        End If
    End Sub

    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs) Handles cmdRegSiguiente.Click
        ' ASC ordering with the ">" comparison moves to the next reference, mirroring
        ' cmdRegAnterior.
        Dim bCorrecto As Boolean = objFunciones.MoverRegistrosBotones("Articulos", "strReferencia", "ASC", txtReferencia, cmdRegAnterior, cmdRegSiguiente, ">", "'")
        If bCorrecto Then
            CargarDocumento()
            Application.DoEvents()
        End If
    End Sub

    Private Sub CtlBarraMtoArticulos1_ClickSeguimiento() Handles CtlBarraMtoArticulos1.ClickSeguimiento

        Dim fSeguimiento As New frmSeguimiento

        fSeguimiento.Text = "Referencia: " + txtReferencia.Text + " - " + txtDescripcion.Text

        fSeguimiento.MostrarSeguimiento(txtReferencia.Text, "Articulos")

        fSeguimiento.ShowDialog()

        ' Notifications are refreshed after the modal follow-up dialog closes, so changes made in
        ' it show on the bar.
        NotificacionesBarra()

    End Sub

    ''' <summary>
    ''' Enters DUPLICAR mode with the current record as source. sRefAntigua is kept for
    ''' DuplicarLote, and navigation is hidden until Validar restores it.
    ''' </summary>
    Private Sub CtlBarraMtoArticulos1_ClickDuplicarReg() Handles CtlBarraMtoArticulos1.ClickDuplicarReg
        If txtReferencia.Text = "" Then
            objMsgBoxVoz.Show("Seleccione una Referencia para Duplicar", False, False, False, "", "")
            txtReferencia.Focus()
            Exit Sub
        End If

        ctlBarraMtoArticulos1.ControlModo("DUPLICAR")
        nbModoBarra.Caption = "DUPLICAR Articulo"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        sRefAntigua = txtReferencia.Text

        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        ctlBarraMtoArticulos1.aceDuplicar.Visible = False

        EnciendeBotonesBarra(False)

        EnciendeBotones(True)
        txtReferencia.Focus()
    End Sub

    ''' <summary>
    ''' Each auxiliary-table button opens frmAuxiliar modally on its table, then reloads the
    ''' matching lookup so entries added or changed in the dialog appear.
    ''' </summary>
    Private Sub btnFamilias_Click() Handles btnFamilias.Click
        Dim fAuxiliar = New Auxiliares.frmAuxiliar
        fAuxiliar.sTabla = "Familias"
        fAuxiliar.ShowDialog()
        objSlueGrid.CargarFamilias(slueViewFamilias, slueFamilias)
    End Sub

    Private Sub btnSubFamilias_Click() Handles btnSubFamilias.Click
        Dim fAuxiliar = New Auxiliares.frmAuxiliar
        fAuxiliar.sTabla = "SubFamilias"
        fAuxiliar.ShowDialog()
        objSlueGrid.CargarSubFamilias(slueViewSubFamilias, slueSubFamilias)
    End Sub

    Private Sub btnPartEstad_Click() Handles btnPartEstad.Click
        Dim fAuxiliar = New Auxiliares.frmAuxiliar
        fAuxiliar.sTabla = "PartEstad"
        fAuxiliar.ShowDialog()
        objSlueGrid.CargarPartidasEstad(slueViewPartEstad, sluePartEstad)
    End Sub

    Private Sub btnGrupoRef_Click() Handles btnGrupoRef.Click
        Dim fAuxiliar = New Auxiliares.frmAuxiliar
        fAuxiliar.sTabla = "GrupoRef"
        fAuxiliar.ShowDialog()
        objSlueGrid.CargarGrupoRef(slueViewGrupoRef, slueGrupoRef, "strCdGrupoRef")
    End Sub

    Private Sub btnSubGrupoRef_Click() Handles btnSubGrupoRef.Click
        Dim fAuxiliar = New Auxiliares.frmAuxiliar
        fAuxiliar.sTabla = "SubGrupoRef"
        fAuxiliar.ShowDialog()
        objSlueGrid.CargarSubGrupoRef(slueViewSubGrupoRef, slueSubGrupoRef, "strCdSubGrupoRef")
    End Sub

    Private Sub btnTipoCli_Click() Handles btnTipoCli.Click
        Dim fAuxiliar = New Auxiliares.frmAuxiliar
        fAuxiliar.sTabla = "TiposCliPro"
        fAuxiliar.ShowDialog()
        objSlueGrid.CargarTipos(slueViewTipoCliente, slueTipoCliente)
    End Sub

    Private Sub btnTipoIva_Click() Handles btnTipoIva.Click
        Dim fAuxiliar = New Auxiliares.frmAuxiliar
        fAuxiliar.sTabla = "TiposIva"
        fAuxiliar.ShowDialog()
        objSlueGrid.CargarTipoIva(slueViewTipoIva, slueTipoIva)
    End Sub

    Private Sub cmdLote_Click(sender As Object, e As EventArgs) Handles cmdLote.Click
        ' Lot composition is refused in ALTAS. Otherwise the frmLotes default instance opens as an
        ' MDI child, searches the current reference and the composition lookup is reloaded.
        If ctlBarraMtoArticulos1.ModoBarra = "ALTAS" Then
            objMsgBoxVoz.Show("Para Ver ó Modificar la composición del Lote no puede estar en MODO ALTAS", False, False, False, "", "")
            Exit Sub
        End If

        frmLotes.MdiParent = frmPrincipal
        frmLotes.Show()
        frmLotes.ctlBuscar.Text = txtReferencia.Text
        objSlueGrid.CargarComposicionLote(slueLotesView, slueLotes, txtReferencia.Text)
        frmLotes.Focus()
    End Sub

    Private Sub btnAlias_Click() Handles btnAlias.Click
        ' Aliases need a reference and are refused in ALTAS. The dialog is filtered to this
        ' reference, and the alias lookup is reloaded after it closes.
        If txtReferencia.Text = "" Then Exit Sub
        If ctlBarraMtoArticulos1.ModoBarra = "ALTAS" Then
            objMsgBoxVoz.Show("No se pueden Crear Alias en MODO ALTAS", False, False, False, "", "")
            Exit Sub
        End If
        Dim fAuxiliar = New Auxiliares.frmAuxiliar
        fAuxiliar.sFiltro = " WHERE sReferencia='" & TextoSql(txtReferencia.Text) & "'"
        fAuxiliar.sTabla = "AliasRef"
        fAuxiliar.sCodigo = txtReferencia.Text
        fAuxiliar.sDescriNombre = txtDescripcion.Text
        fAuxiliar.ShowDialog()
        CargarAlias()
    End Sub

    ''' <summary>
    ''' The table name is built from the warehouse number; for example, nAlma 2 reads Almacen2 with
    ''' numIdAlmacen=2. Stock is reset to 0 first, so a reference with no row there shows 0.
    ''' </summary>
    Private Sub HistoricoAlma(nAlma As Integer, sRef As String)
        If nAlma = 0 Then Exit Sub

        txtStockReal.EditValue = 0.0

        Dim sSql As String = "SELECT * FROM Almacen" & nAlma & " WHERE numIdAlmacen=" & nAlma & " AND IdArticulo='" & TextoSql(sRef) & "'"
        Dim dt As DataTable = objFunciones.LlenarDataTable(sSql)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow = dt.Rows(0)
            txtStockReal.EditValue = objFunciones.QuitarNuloN(dr.Item("numStock"))
        End If

    End Sub

    Private Sub LlenarGrafico()

        ' The purchases and sales chart is drawn for the current year.
        ctlGraficoRef1.ComprasVentasRef(txtReferencia.Text, Year(Now), True, 1)

        If NavigationUtilidades.SelectedPageIndex = 3 Then   ' Rentabilidad
            ctlRentabilidad1.VentasRef(txtReferencia.Text)
        End If

    End Sub

    Private Sub Incidencias()
        If txtReferencia.Text = "" Then Exit Sub
        objAuxiliares.MostrarIncidenciasDoc(txtReferencia.Text, "Articulos", "Incidencias del Articulo " & txtReferencia.Text, "", False)
    End Sub

    Private Sub CargarAlias()

        Dim dis As DiseñoGrid

        ' Each design row gives a caption, a field, a column width and a data type. The alias text
        ' is used as both the display value and the stored value.
        lSql = "SELECT sAliasRefe, sReferencia FROM AliasRef WHERE sReferencia='" & TextoSql(txtReferencia.Text) & "'"
        '   Array con los datos
        dis.sDatosGridView = {{"Alias", "sAliasRefe", "100", "Texto"}, _
                              {"Referencia", "sReferencia", "200", "Texto"}}
        objDesignerGridBand.EnviarDiseñorComboSearch(dis, slueViewAlias, slueAlias, lSql, "AliasRef", "Alias de la Referencia", 600, 300)

        slueAlias.Properties.DisplayMember = "sAliasRefe"
        slueAlias.Properties.ValueMember = "sAliasRefe"
        slueAlias.Properties.ShowFooter = False

    End Sub
    ''' <summary>
    ''' Refreshes everything tied to the current reference. The movements and images are only loaded
    ''' when their page is selected, and the search key is cleared at the end.
    ''' </summary>
    Private Sub CargarDatosVinculados()

        If txtReferencia.Text <> "" Then
            HistoricoAlma(slueAlmacen.EditValue, txtReferencia.Text)
        End If

        CargarAlias()

        If NavigationUtilidades.SelectedPageIndex = 0 Then  ' Ultimos Movimientos
            ControlCargaMovimientos()
        End If

        objSlueGrid.CargarComposicionLote(slueLotesView, slueLotes, txtReferencia.Text)

        If TabPane.SelectedPageIndex = 1 Then
            CargarImagenes()
        End If

        NotificacionesBarra()

        LlenarGrafico()

        Application.DoEvents()
        clsFunciones.sItemBuscarKeyDown = ""

    End Sub

    Private Sub ControlCargaMovimientos()
        ' The selected document type is recognised by its button's LimeGreen back colour. If
        ' several buttons are green, the last match wins, so purchase invoices override the rest;
        ' if none is green, sFiltro keeps its previous value. For example, a green nbAlbV filters
        ' on ConAlbClientes.
        If ctlMovimientos1.nbPreV.Appearance.BackColor = Color.LimeGreen Then  'prepadido
            ctlMovimientos1.sFiltro = " WHERE ConPreClientes.strReferencia='" & TextoSql(txtReferencia.Text) & "'"
        End If

        If ctlMovimientos1.nbPedV.Appearance.BackColor = Color.LimeGreen Then  'Pedido de venta
            ctlMovimientos1.sFiltro = " WHERE ConPedClientes.strReferencia='" & TextoSql(txtReferencia.Text) & "'"
        End If

        If ctlMovimientos1.nbAlbV.Appearance.BackColor = Color.LimeGreen Then ' Albaran de vente
            ctlMovimientos1.sFiltro = " WHERE ConAlbClientes.strReferencia='" & TextoSql(txtReferencia.Text) & "'"
        End If

        If ctlMovimientos1.nbFacV.Appearance.BackColor = Color.LimeGreen Then '  Factura de Venta
            ctlMovimientos1.sFiltro = " WHERE ConFacClientes.strReferencia='" & TextoSql(txtReferencia.Text) & "'"
        End If

        If ctlMovimientos1.nbPreC.Appearance.BackColor = Color.LimeGreen Then ' Prepedido de compra
            ctlMovimientos1.sFiltro = " WHERE ConPreProveedores.strReferencia='" & TextoSql(txtReferencia.Text) & "'"
        End If

        If ctlMovimientos1.nbPedC.Appearance.BackColor = Color.LimeGreen Then '  Pedido de Compra
            ctlMovimientos1.sFiltro = " WHERE ConPedProveedores.strReferencia='" & TextoSql(txtReferencia.Text) & "'"
        End If

        If ctlMovimientos1.nbAlbC.Appearance.BackColor = Color.LimeGreen Then '   Albaran de Compra
            ctlMovimientos1.sFiltro = " WHERE ConAlbProveedores.strReferencia='" & TextoSql(txtReferencia.Text) & "'"
        End If

        If ctlMovimientos1.nbFacC.Appearance.BackColor = Color.LimeGreen Then  '  Factura de compra
            ctlMovimientos1.sFiltro = " WHERE ConFacProveedores.strReferencia='" & TextoSql(txtReferencia.Text) & "'"
        End If

        ctlMovimientos1.CargarMovimientos()

    End Sub

#End Region

End Class
