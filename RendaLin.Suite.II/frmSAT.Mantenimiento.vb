' Maintains SAT repair orders on this form: the maintenance toolbar's events dispatch to Altas,
' Editar, Eliminar, Cancelar and Validar, and each of these branches on the mode string held in
' CtlBarraMto.ModoBarra. Altas or Editar prepares the screen, and Validar then saves the order and
' returns the form to CONSULTAS. Editar and Validar share obRegistros and iPos so that change
' tracking can compare the screen with the loaded row. Creating or deleting an order also moves
' the nReparaciones stock counters in Articulos_Ean and the per-warehouse Almacen tables. The
' record lock is released through objBloqueos in Cancelar, Eliminar and Validar.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views.BandedGrid.ViewInfo
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid
Imports Funciones

Partial Public Class frmSAT
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' In CONSULTAS mode a typed document number is split back into its parts: the first character
    ''' is the series, characters 2 to 5 are the year and the last six are the number. For example,
    ''' "B" plus four year digits plus "000042" gives series B and number 42. CInt throws if the
    ''' last six characters are not numeric. Empty text exits before any split.
    ''' </summary>
    Private Sub txtNumeroDoc_EditValueChanged(sender As Object, e As EventArgs) Handles txtNumeroDoc.EditValueChanged
        If txtNumeroDoc.Text = "" Then Exit Sub
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            slueSerie.EditValue = Strings.Left(txtNumeroDoc.Text, 1)
            txtAño.EditValue = Mid(txtNumeroDoc.Text, 2, 4)
            txtNumero.EditValue = CInt(Strings.Right(txtNumeroDoc.Text, 6))
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the row's strLote is non-empty. Convert.ToString turns Nothing or DBNull
    ''' into "", so rows without a lot give False, and any exception while reading the cell also
    ''' gives False.
    ''' </summary>
    Private Function BloquearCeldaKit(view As BandedGridView, row As Integer) As Boolean
        Try
            Dim strLote As String = Convert.ToString(view.GetRowCellValue(row, "strLote"))
            Return (strLote <> "")
        Catch
            Return False
        End Try
    End Function

    Private Sub CtlBarraMto_ClickAltas() Handles CtlBarraMto.ClickAltas
        Altas()
    End Sub

    Private Sub CtlBarraMto_ClickEditar() Handles CtlBarraMto.ClickEditar
        Editar()
    End Sub

    Private Sub CtlBarraMto_ClickEliminar() Handles CtlBarraMto.ClickEliminar
        Eliminar()
    End Sub

    Private Sub CtlBarraMto_ClickCancelar() Handles CtlBarraMto.ClickCancelar
        Cancelar()
    End Sub

    Private Sub CtlBarraMto_ClickValidar() Handles CtlBarraMto.ClickValidar
        Validar()
    End Sub

    Private Sub CtlBarraMto_ClickIncidencias() Handles CtlBarraMto.ClickIncidencias
        Incidencias()
    End Sub

    Private Sub CtlBarraMto_ClickInformes() Handles CtlBarraMto.ClickInformes
        Informes()
    End Sub

    ''' <summary>
    ''' Opens the tracking window modally for the current document, then refreshes the bar
    ''' notifications only after it closes.
    ''' </summary>
    Private Sub CtlBarraMto_ClickSeguimiento() Handles CtlBarraMto.ClickSeguimiento
        Dim frmSegui As New frmSeguimiento
        frmSegui.Text = "Traspaso Almacen Nº: " & txtNumeroDoc.Text
        frmSegui.MostrarSeguimiento(txtNumeroDoc.Text, sTipoDoc)
        frmSegui.ShowDialog()
        NotificacionesBarra()
    End Sub

    Private Sub Informes()
        objInformes.MuestraInformes("Ordenes de Reparación SAT")
    End Sub

    Private Sub Imprimir()
        SetDefaultPrinter(objConfiguracion.struConfiUsuarios.strRestoDocu)

        objInformes.struDatosEnvioEmail.sNumDoc = txtNumeroDoc.Text
        objInformes.struDatosEnvioEmail.sTablaDoc = "OrdenReparacion"
        ' The document number is embedded in the WHERE clause with single quotes doubled so it
        ' stays a valid SQL literal.
        objInformes.MuestraFormatos("Orden Reparación", "S.A.T.", " WHERE " & sTabla & "." & sNombreCampoDoc & "='" & Replace(txtNumeroDoc.Text, "'", "''") & "' ", False, "")
    End Sub

    ''' <summary>
    ''' Clears the screen and sets the new-order defaults: series A, warehouse 1, current year and
    ''' state Pendiente. txtNumero is left as BorrarPantalla leaves it, and Validar asks the counter
    ''' for a number only when it is 0.
    ''' </summary>
    Friend Sub Altas()
        objFunciones.BorrarPantalla(Me)
        slueSerie.Text = "A"
        slueAlmacen.EditValue = 1
        AsignarValoresDefecto()
        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMto.aceDuplicar.Visible = False
        EnciendeBotones(True)
        EnciendeBotonesBarra(False)
        dtFecha.EditValue = Now
        DxValidationProvider1.Validate()
        slueEan.Enabled = True
        slueRef.Enabled = True
        txtNumSerie.Enabled = True
        cboEstado.Enabled = True
        cboEstado.Text = "Pendiente"

        CargaReparacionesRef()
        CtlBarraMto.aceImprimir.Visible = False
        ' Jumps to the detail page and opens the reference popup so the article is chosen first.
        NavigationMAIN.SelectedPageIndex = 1
        slueRef.ShowPopup()
    End Sub

    Private Sub Editar()
        ' Reloads the record into obRegistros before anything else, because Validar later uses
        ' obRegistros.drFila and iPos to log changes. The Realizado check reads the state shown on
        ' screen.
        obRegistros = objFunciones.ConsultarRegistroNew(sTabla, sNombreCampoDoc, txtNumeroDoc.Text, 1)
        If cboEstado.Text = "Realizado" Then
            objMsgBoxVoz.Show("Esta Orden de Reparación está realizada y no se puede Modificar", False, False, False, "", "")
            Exit Sub
        End If
        cboEstado.Enabled = True
        ' When no record matches the number, nothing below runs and the form stays in its current
        ' mode.
        If obRegistros.dsDatos IsNot Nothing Then
            iPos = obRegistros.dsDatos.Tables(sTabla).Rows.IndexOf(obRegistros.drFila)
            objFunciones.CargarDatosNew(Me, sTabla, obRegistros.dsDatos, iPos)
            ' The lock check happens after the data is loaded, so a locked order is still
            ' displayed but the form never enters EDITAR.
            Dim bBloqueo As Boolean = objBloqueos.BloqueoDeRegistro(sTabla, txtNumeroDoc.Text)
            If bBloqueo Then
                objMsgBoxVoz.Show("Orden Bloqueada por el Usuario " & objFunciones.Usuario, False, False, False, "", "")
                Exit Sub
            End If
            CtlBarraMto.ControlModo("EDITAR")
            nbModoBarra.Caption = "EDICIÓN"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red
            EnciendeBotones(True)
            EnciendeBotonesBarra(True)
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False
            CtlBarraMto.aceDuplicar.Visible = False
            DxValidationProvider1.Validate()
            BloquearDesbloquear(True)
            picFoto.Image = objFunciones.Vinculo("ArticulosImagen", "imgFoto", "strReferencia", slueRef.Text, NumTipoDato.Texto, NumTipoDato.Imagen, "")

            ' Article, EAN and serial number stay fixed while editing, so the nReparaciones counts
            ' raised in Validar and lowered in Eliminar keep pointing at the same article and EAN.
            slueEan.Enabled = False
            slueRef.Enabled = False
            txtNumSerie.Enabled = False
        End If
    End Sub


    Private Sub Cancelar()
        ' ALTAS simply discards the screen. EDITAR cannot be cancelled and must be closed with
        ' Validar. CONSULTAS also drops this user's lock.
        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS"
                CtlBarraMto.ControlModo("CANCELAR")
                objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                'Ha emtrado a editar y no ha entrado en ubo registro con el find
                objMsgBoxVoz.Show("El Documento se encuentra en MODO " & CtlBarraMto.ModoBarra & vbCrLf & "No se puede Cancelar. Pulse F6 para Validar.", False, False, False, "", "")
                Exit Sub
            Case "CONSULTAS"
                objBloqueos.EliminaBloqueo(sTabla, txtNumeroDoc.Text, objFunciones.UsuarioNum)
                CtlBarraMto.ControlModo("CANCELAR")
        End Select
        CargaReparacionesRef()
        nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceImprimir.Visible = False
        CtlBarraMto.aceDuplicar.Visible = True
        EnciendeBotones(False)
        EnciendeBotonesBarra(False)
        ' The lock is removed here for every mode that reaches this point, before the screen is
        ' cleared and txtNumeroDoc loses its value.
        objBloqueos.EliminaBloqueo(sTabla, txtNumeroDoc.Text, objFunciones.UsuarioNum)

        objFunciones.BorrarPantalla(Me)
        BloquearDesbloquear(False)
        ' Resets the number fields to current year, series A and number 0 so the next search or
        ' entry starts from a known state.
        txtAño.EditValue = Year(Now)
        slueSerie.EditValue = "A"
        txtNumero.EditValue = 0
    End Sub

    Private Sub Eliminar()
        ' Realized orders and orders locked by someone else are rejected before the confirmation
        ' prompt.
        If cboEstado.Text = "Realizado" Then
            objMsgBoxVoz.Show("Esta Orden de Reparación está realizada y no se puede Eliminar", False, False, False, "", "")
            Exit Sub
        End If
        Dim bBloqueo As Boolean = objBloqueos.BloqueoDeRegistro(sTabla, txtNumeroDoc.Text)
        If bBloqueo Then
            objMsgBoxVoz.Show("Orden Bloqueada por el Usuario " & objFunciones.Usuario, False, False, False, "", "")
            Exit Sub
        End If
        CtlBarraMto.ControlModo("ELIMINAR")
        nbModoBarra.Caption = "ELIMINAR"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        Dim retVal As MsgBoxResult
        retVal = objMsgBoxVoz.Show("Desea eliminar el Registro seleccionado?", False, True, False, "", "")
        Dim sCadena As String
        If retVal = vbYes Then
            sCadena = sTipoDoc & "Nº: " & txtNumeroDoc.Text & " ELIMINADO" & vbCrLf & "COPOSICIÓN:" & vbCrLf & sCadena
            ' The incidence is written before the row is deleted, while txtNumeroDoc still holds
            ' the number.
            objControlcambios.IncidenciaDirecta(objFunciones.Usuario, sNombreDocIncidencia, txtNumeroDoc.Text, sCadena)
            objFunciones.Eliminar_Registro(sTabla, sNombreCampoDoc, txtNumeroDoc.Text, "'", "", "")

            ' Reverses the increments made in Validar for a new order. With EAN usage, the
            ' warehouse also gets one available EAN unit back.
            If objConfiguracion.struConfiGeneral.UtilEan Then
                objFunciones.ExecuteSql("UPDATE Articulos_Ean SET nReparaciones=nReparaciones-1 WHERE strReferencia='" & Replace(slueRef.Text, "'", "''") & "' AND strEan='" & Replace(slueEan.Text, "'", "''") & "'")
                objFunciones.ExecuteSql("UPDATE Almacen" & slueAlmacen.EditValue & " SET nReparaciones=nReparaciones-1, nDisponibleEans=nDisponibleEans+1 WHERE IdArticulo='" & Replace(slueRef.Text, "'", "''") & "'")
            Else
                objFunciones.ExecuteSql("UPDATE Almacen" & slueAlmacen.EditValue & " SET nReparaciones=nReparaciones-1 WHERE IdArticulo='" & Replace(slueRef.Text, "'", "''") & "'")
            End If

            objFunciones.BorrarPantalla(Me)
            slueSerie.EditValue = "A"
            txtAño.EditValue = Year(Now)
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            EnciendeBotones(False)
            EnciendeBotonesBarra(False)
            CargarOrdenesPendientes("")

        Else
            ' On a No answer, returns to CONSULTAS, re-enables the number fields and drops the
            ' lock.
            BloquearDesbloquear(False)
            CtlBarraMto.ControlModo("CONSULTAS")
            nbModoBarra.Caption = "CONSULTAS"
            nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
            objBloqueos.EliminaBloqueo(sTabla, txtNumeroDoc.Text, objFunciones.UsuarioNum)
            CargarOrdenesPendientes("")
        End If
    End Sub

    Private Sub Validar()
        Dim drFila As DataRow
        Dim dt As DataTable

        Dim sCadena As String
        Dim oDatos As struDatos


        If CtlBarraMto.ModoBarra = "ALTAS" Then
            ' With EAN usage a new order cannot be saved without a barcode, and the popup is
            ' opened for choosing one.
            If objConfiguracion.struConfiGeneral.UtilEan And slueEan.Text = "" Then
                objMsgBoxVoz.Show("Seleccione un Código de Barras", False, False, False, "", "")
                slueEan.ShowPopup()
                Exit Sub
            End If
        End If


        If cboEstado.Text = "" Then cboEstado.Text = "Pendiente"

        AsignarValoresDefecto()
        ' AsignarValoresDefecto runs first so a year of 0 never reaches validation; the save is
        ' abandoned when ControlForm returns True.
        If objFunciones.ControlForm(DxValidationProvider1) Then Exit Sub

        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                ' iPos is recomputed from the row loaded in Editar so ControlCambios compares the
                ' screen against it before Modificar_Registro writes the new values.
                iPos = obRegistros.dsDatos.Tables(sTabla).Rows.IndexOf(obRegistros.drFila)
                objControlcambios.ControlCambios(Me, "Editar", sTabla, obRegistros.dsDatos, iPos, objFunciones.Usuario, sNombreDocIncidencia, txtNumeroDoc, True)
                objFunciones.Modificar_Registro(Me, sTabla, sNombreCampoDoc, txtNumeroDoc.Text, "'")

            Case "ALTAS"
                If objConfiguracion.struConfiGeneral.UtilEan Then
                    ' At most one Pendiente order may exist per reference and EAN; an existing one
                    ' is shown by its number and the save stops.
                    lSql = "SELECT strReferencia, strEan, strNumOrden FROM OrdenReparacion WHERE strReferencia = '" & Replace(slueRef.Text, "'", "''") & "' AND strEan = '" & Replace(slueEan.Text, "'", "''") & "' AND strEstado='Pendiente'"
                    dt = objFunciones.LlenarDataTable(lSql)
                    If dt.Rows.Count > 0 Then
                        drFila = dt.Rows(0)
                        objMsgBoxVoz.Show("Ya existe una Orden de Reparación para este Código de Barras" & vbCrLf & vbCrLf & "Orden de Reparación Nº " & drFila("strNumOrden"), False, False, False, "", "")
                        Exit Sub
                    End If
                End If
                txtRealizadoPor.Text = objFunciones.Usuario
                iPos = 0
                ' A number of 0 asks the counter for the next value, keyed by sNombreContador
                ' followed by the year and by the series. If the counter also returns 0, the save
                ' is abandoned.
                If CInt(txtNumero.EditValue) = 0 Then
                    txtNumero.EditValue = objFunciones.Contador(sNombreContador & CInt(txtAño.EditValue), CStr(slueSerie.EditValue))
                    If CInt(txtNumero.EditValue) = 0 Then Exit Sub
                End If

                txtNumeroDoc.Text = objFunciones.ComponerNumeroDoc(CStr(slueSerie.EditValue), CInt(txtAño.EditValue), CStr(txtNumero.EditValue))

                ' Rejects a composed number that already exists and reopens txtNumero so the user
                ' can type another one.
                oDatos = objFunciones.ConsultarRegistroNew(sTabla, sNombreCampoDoc, txtNumeroDoc.Text, 1)
                If oDatos.dsDatos IsNot Nothing Then
                    objMsgBoxVoz.Show("El Número para Crear este Documento ya existe, Introduzca otro Número", False, False, False, "", "")
                    txtNumero.Enabled = True
                    txtNumero.Focus()
                    Exit Sub
                End If

                ' The stock counters and the ALTA incidence are written before Crear_Registro
                ' inserts the order.
                If objConfiguracion.struConfiGeneral.UtilEan Then
                    If slueEan.Text <> "" Then objFunciones.ExecuteSql("UPDATE Articulos_Ean SET nReparaciones=nReparaciones+1 WHERE strReferencia='" & Replace(slueRef.Text, "'", "''") & "' AND strEan='" & Replace(slueEan.Text, "'", "''") & "' AND numCdAlmacen=" & slueAlmacen.EditValue)
                    objFunciones.ExecuteSql("UPDATE Almacen" & slueAlmacen.EditValue & " SET nDisponibleEans=nDisponibleEans-1, nReparaciones=nReparaciones+1 WHERE IdArticulo='" & Replace(slueRef.Text, "'", "''") & "'")
                Else
                    objFunciones.ExecuteSql("UPDATE Almacen" & slueAlmacen.EditValue & " SET nReparaciones=nReparaciones+1 WHERE IdArticulo='" & Replace(slueRef.Text, "'", "''") & "'")
                End If

                sCadena = "ALTA" & vbCrLf & sTipoDoc & " Nº: " & txtNumeroDoc.Text & "     Fecha: " & objFunciones.QuitarNulo(dtFecha.EditValue)
                objControlcambios.IncidenciaDirecta(objFunciones.Usuario, sNombreDocIncidencia, txtNumeroDoc.Text, sCadena)

                objFunciones.Crear_Registro(Me, sTabla)
        End Select

        ' FinalizarOrden runs after the save in both modes whenever the state is Realizado.
        If cboEstado.Text = "Realizado" Then FinalizarOrden()
        ' Incidences recorded under the user's number while the document had no number are moved
        ' to the final document number.
        objFunciones.ExecuteSql("UPDATE Inciden SET nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' WHERE nNumDocumento='" & objFunciones.UsuarioNum & "'")
        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceDuplicar.Visible = True
        EnciendeBotones(False)
        EnciendeBotonesBarra(True)


        ' Reloads the saved record so that a following Editar or Eliminar works on what was just
        ' stored, then drops the lock and clears the pending cell edits.
        obRegistros = objFunciones.ConsultarRegistroNew(sTabla, sNombreCampoDoc, txtNumeroDoc.Text, 1)
        objBloqueos.EliminaBloqueo(sTabla, txtNumeroDoc.Text, objFunciones.UsuarioNum)
        modifiedCells.Clear()
        'Bloquea los Detalles
        objFunciones.BloquearDesbloquearTodo(Me, True)
        slueEan.Enabled = False
        slueRef.Enabled = False
        txtNumSerie.Enabled = False

        CtlBarraMto.aceImprimir.Visible = True
        cboEstado.Enabled = False

    End Sub

    ''' <summary>
    ''' True disables the series, year, number and composed-number fields so the order's identity
    ''' cannot change while it is being edited. False re-enables them for searching.
    ''' </summary>
    Private Sub BloquearDesbloquear(bBloquear As Boolean)
        If bBloquear Then
            slueSerie.Enabled = False
            txtAño.Enabled = False
            txtNumeroDoc.Enabled = False
            txtNumero.Enabled = False
        Else
            slueSerie.Enabled = True
            txtAño.Enabled = True
            txtNumeroDoc.Enabled = True
            txtNumero.Enabled = True
        End If
    End Sub


    Private Sub Incidencias()
        objAuxiliares.MostrarIncidenciasDoc(txtNumeroDoc.Text, sNombreDocIncidencia, "Incidencias de la Orden Número: " & txtNumeroDoc.Text, "", False)
    End Sub

    Private Sub AsignarValoresDefecto()
        ' A year of 0 is replaced by the current year, so the counter key and the composed number
        ' never carry year 0.
        If CInt(txtAño.EditValue) = 0 Then txtAño.EditValue = Year(Now)
    End Sub

End Class
