' Connects the customer-quote form's lookup dropdowns and its maintenance toolbar to the form's
' own routines. Every dropdown popup is handed to objFunciones.sluePopupIntro. Closing the bank or
' shipping-address dropdown copies fields of the focused row into an info box, and closing the
' customer dropdown loads that customer's data. Toolbar clicks go to routines such as Altas,
' Editar, Validar and Cancelar, and several of them are refused when the user configuration has a
' nonzero ClienteAsignado. The toolbar's ModoBarra string ("ALTAS", "CONSULTAS" and others) is the
' shared state that decides which actions run.
Partial Public Class frmPresupuestosClientes
  Inherits DevExpress.XtraEditors.XtraForm

#Region "Varaiables Locales"
#End Region

#Region "Cabecera"
  Private Sub slueNombre_Popup(sender As Object, e As EventArgs) Handles slueNombre.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  ''' <summary>
  ''' Runs only in ALTAS, DUPLICAR or CAMBIO CODIGO mode, and exits if the focused row has no
  ''' customer code. For code 42 the filter passed to MostrarDatosCliente is " WHERE numCdCliente
  ''' =42". DoEvents lets the form process pending messages before cmdAddRef runs, which happens in
  ''' ALTAS mode only.
  ''' </summary>
  Private Sub slueNombre_Closed(sender As Object, e As DevExpress.XtraEditors.Controls.ClosedEventArgs) Handles slueNombre.Closed
    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Or CtlBarraMtoGestion1.ModoBarra = "DUPLICAR" Or CtlBarraMtoGestion1.ModoBarra = "CAMBIO CODIGO" Then
      If IsNothing(slueViewNombre.GetFocusedRowCellValue("numCdCliente")) Then Exit Sub
      MostrarDatosCliente(" WHERE numCdCliente =" & slueViewNombre.GetFocusedRowCellValue("numCdCliente"))
      Application.DoEvents()
      If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
        cmdAddRef()
      End If
    End If
  End Sub

  Private Sub slueFormaPago_Popup(sender As Object, e As EventArgs) Handles slueFormaPago.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueRepresentante_Popup(sender As Object, e As EventArgs) Handles slueRepresentante.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueTransportista_Popup(sender As Object, e As EventArgs) Handles slueTransportista.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueTransportistaRec_Popup(sender As Object, e As EventArgs) Handles slueTransportistaRec.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueTipoIva_Popup(sender As Object, e As EventArgs) Handles slueTipoIva.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueSerie_Popup(sender As Object, e As EventArgs) Handles slueSerie.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueIdBanco_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueIdBanco.QueryCloseUp
    ' Each cell goes through objFunciones.QuitarNulo before the bank name and IBAN are joined with
    ' one space.
    txtInfoBanco.Text = objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strNomBan")) & " " & objFunciones.QuitarNulo(slueViewIdBanco.GetFocusedRowCellValue("strIBAN"))
  End Sub

  Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
    objFunciones.sluePopupIntro(sender, e)
  End Sub

  Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As ComponentModel.CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp
    ' An address id of 0 clears the info box. Otherwise name, street, postal code, town and
    ' province are joined with three spaces each.
    If slueViewDomicilio.GetFocusedRowCellValue("numIdDomEnvio") <> 0 Then
      txtInfoDomicilio.Text = objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strNombre")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strDomici")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strCodPos")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strPoblaci")) & "   " & objFunciones.QuitarNulo(slueViewDomicilio.GetFocusedRowCellValue("strProvinc"))
    Else
      txtInfoDomicilio.Text = ""
    End If
  End Sub
#End Region

#Region "Control Barra Modos"
  ''' <summary>
  ''' The license check runs first, then the assigned-customer check, and either one aborts before
  ''' any state changes. After Altas(False), the last-number label reads the Contadores counter for
  ''' the chosen series, keyed by "PRESUPUESTOSVENTAS" followed by the year field as an integer.
  ''' </summary>
  Private Sub CtlBarraMtoGestion1_ClickAltas() Handles CtlBarraMtoGestion1.ClickAltas
    Dim RespuestaControl As Boolean = ControlLicencia()
    If RespuestaControl = False Then Exit Sub
    If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
    nbModoBarra.Caption = "ALTAS"
    Altas(False)
    NavigationFrameDetalle.SelectedPageIndex = 0
    lblUltimoNum.Caption = "Ultimo Número: " & CStr(objFunciones.Vinculo("Contadores", slueSerie.Text, "NomTabla", "PRESUPUESTOSVENTAS" & CInt(txtAño.EditValue), CType(1, Funciones.NumTipoDato), CType(0, Funciones.NumTipoDato), ""))
    MostrarDetalles()
    VisualizacionBotonesBarra("ALTAS")
    CtlBarraMtoGestion1.aceDetalles.Visible = True
    CtlBarraMtoGestion1.aceUtilidades.Visible = True
    ControlInfoModo()
    ' The add-reference page and the line-ordering hint are shown only if the bar actually ended
    ' up in ALTAS mode after the calls above.
    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
      NavigationAltasRef.SelectedPageIndex = 1
      tnpAñadir.Visible = True
      lblInfoOrganizarLineas.Visible = True
    End If
    chkGastosGenerales.Visible = True
    chkCalculoAvanzado.Visible = True
  End Sub

  ''' <summary>
  ''' After editing starts, the document-from-document action is hidden.
  ''' </summary>
  Private Sub CtlBarraMtoGestion1_ClickEditar() Handles CtlBarraMtoGestion1.ClickEditar
    If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
    Editar()
    CtlBarraMtoGestion1.aceDocDeDoc.Visible = False
  End Sub

  Private Sub CtlBarraMtoGestion1_ClickEliminar() Handles CtlBarraMtoGestion1.ClickEliminar
    If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
    Eliminar()
  End Sub

  Private Sub CtlBarraMtoGestion1_ClickCancelar() Handles CtlBarraMtoGestion1.ClickCancelar
    Cancelar()
  End Sub

  ''' <summary>
  ''' Validate and Save share Validar, and only the Boolean argument differs between them.
  ''' </summary>
  Private Sub CtlBarraMtoGestion1_ClickValidar() Handles CtlBarraMtoGestion1.ClickValidar
    If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
    Validar(False)
  End Sub

  Private Sub CtlBarraMtoGestion1_ClickGuardar() Handles CtlBarraMtoGestion1.ClickGuardar
    If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
    Validar(True)
  End Sub

  Private Sub CtlBarraMtoGestion1_ClickIncidencias() Handles CtlBarraMtoGestion1.ClickIncidencias
    Incidencias()
  End Sub

  Private Sub CtlBarraMtoGestion1_ClickF7() Handles CtlBarraMtoGestion1.ClickF7
    Buscar()
  End Sub

  Private Sub CtlBarraMtoGestion1_ClickImprimir() Handles CtlBarraMtoGestion1.ClickImprimir
    Imprimir()
  End Sub

  Private Sub CtlBarraMtoGestion1_ClickInformes() Handles CtlBarraMtoGestion1.ClickInformes
    If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
    Me.Informes()
  End Sub

  ''' <summary>
  ''' Runs only in CONSULTAS mode with a loaded document number, and only after an explicit Yes. It
  ''' logs an incident, then sets numServidas equal to numCantidad on every line of the quote.
  ''' Single quotes in the number are doubled so they stay inside the SQL string literal.
  ''' </summary>
  Private Sub CtlBarraMtoGestion1_ClickAnularPendientes() Handles CtlBarraMtoGestion1.ClickAnularPendientes
    If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub
    If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" And txtNumeroDoc.Text <> "" Then
      Dim AuxSN As MsgBoxResult
      AuxSN = objMsgBoxVoz.Show("¿Desea Anular las Pendientes?", False, True, False, "", "")
      If AuxSN <> vbYes Then Exit Sub
      objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "PRESUPUESTOS VENTAS", txtNumeroDoc.Text, "Pendientes Anuladas")
      objFunciones.ExecuteSql("UPDATE ConPreClientes SET numServidas=numCantidad WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
      ' The document number is stored in the shared search item before CargarDocumento reloads the
      ' quote.
      clsFunciones.sItemBuscarKeyDown = txtNumeroDoc.Text
      ' Availability entries are removed and sDispo is cleared only when availability control is
      ' enabled globally and the quote is marked as a rental.
      If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
        objDisponibilidad.EliminarDisponibilidad("Presupuesto", txtNumeroDoc.Text)
        objFunciones.ExecuteSql("UPDATE ConPreClientes SET sDispo='' WHERE strNumPresupuesto='" & Replace(txtNumeroDoc.Text, "'", "''") & "'")
      End If
      CargarDocumento()
    End If
  End Sub

  ''' <summary>
  ''' Needs at least one grid row and a mode other than CONSULTAS. In ALTAS, removing every line
  ''' shows nbCliPro again. bCrearVersion is set after any deletion attempt.
  ''' </summary>
  Private Sub CtlBarraMtoGestion1_ClickSuprimirReferencias() Handles CtlBarraMtoGestion1.ClickSuprimirReferencias
    If gridDetallesView.RowCount = 0 Then Exit Sub
    If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then Exit Sub
    EliminarLineasSeleccionadas()
    If CtlBarraMtoGestion1.ModoBarra = "ALTAS" And gridDetallesView.RowCount = 0 Then nbCliPro.Visible = True
    bCrearVersion = True
  End Sub

  ''' <summary>
  ''' Only an explicit No cancels, so any other answer goes ahead. Progress is shown on detail page
  ''' 6 of the navigation frame.
  ''' </summary>
  Private Sub CtlBarraMtoGestion1_ClickDuplicarLineas() Handles CtlBarraMtoGestion1.ClickDuplicarLineas
    Dim AuxSN As MsgBoxResult
    AuxSN = objMsgBoxVoz.Show("¿Desea Añadir de Nuevo las Referencias Seleccionadas?", False, True, False, "¡NOTA!", "Revise los COEFICIENTES una vez se haya hecho la Duplicación de las Líneas")
    If AuxSN = vbNo Then Exit Sub
    NavigationFrameDetalle.SelectedPageIndex = 6
    lstProcesos.Items.Clear()
    lstProcesos.Items.Add("Iniciando Proceso de Duplicar Referencias...")
    lstProcesos.SelectedIndex = lstProcesos.Items.Count - 1
    Application.DoEvents()
    Dim Filas As Integer
    Dim X As Long
    Dim SqlUpdate As String
    Dim bHayLineas As Boolean
    With gridDetallesView
      AbrirFrmEspere()
      For X = 0 To .SelectedRowsCount - 1
        ' Negative row handles are skipped, so only data rows are duplicated.
        If .GetSelectedRows()(X) >= 0 Then
          Filas = .GetSelectedRows()(X)
          ' Each selected row is copied into the line-entry controls, and AltasLineasDetalle then
          ' adds it as a new line from those values.
          txtReferencia.Text = .GetRowCellValue(Filas, "strReferencia")
          txtDescripcion.Text = objFunciones.QuitarNulo(.GetRowCellValue(Filas, "strDescripcion"))
          txtCantidad.Text = .GetRowCellValue(Filas, "numCantidad")
          txtPrecio.Text = .GetRowCellValue(Filas, "numPrecio")
          txtImporte.Text = .GetRowCellValue(Filas, "numImporte")
          txtPorDto.Text = .GetRowCellValue(Filas, "numDto")
          txtGrupoRef.Text = .GetRowCellValue(Filas, "strGrupoRef")
          txtSubGrupoRef.Text = .GetRowCellValue(Filas, "strSubGrupoRef")
          dtInicio.EditValue = .GetRowCellValue(Filas, "fecFechaInicio")
          dtFin.EditValue = .GetRowCellValue(Filas, "fecFechaFin")
          txtDiasAlq.EditValue = .GetRowCellValue(Filas, "numDiasAlq")
          slueCoeficientes.EditValue = .GetRowCellValue(Filas, "numCoeficiente")
          ' A coefficient that shows no text defaults to 1.
          If slueCoeficientes.Text = "" Then slueCoeficientes.EditValue = 1

          AltasLineasDetalle("", True)

          ' AltasLineasDetalle does not take the dates and font formatting from the entry
          ' controls, so this UPDATE copies them from the source row to the line with id
          ' nIdLineaUpdate. CLng turns a Boolean True into -1 and False into 0. PuntosXComas
          ' converts the numeric font size and colours before they are put into the SQL.
          SqlUpdate = "UPDATE ConPreClientes SET fecFechaInicio=" & FechaSql(.GetRowCellValue(Filas, "fecFechaInicio")) & ", fecFechaFin=" &
            FechaSql(.GetRowCellValue(Filas, "fecFechaFin")) & ", bolNegrita=" & CLng(.GetRowCellValue(Filas, "bolNegrita")) &
            ", bolItalica=" & CLng(.GetRowCellValue(Filas, "bolItalica")) & ", bolTachado=" & CLng(.GetRowCellValue(Filas, "bolTachado")) &
            ", bolSubRayado=" & CLng(.GetRowCellValue(Filas, "bolSubRayado")) & ", strFuenteDescri='" & Replace(objFunciones.QuitarNulo(.GetRowCellValue(Filas, "strFuenteDescri")), "'", "''") &
            "', numFuenteSize=" & objFunciones.PuntosXComas(.GetRowCellValue(Filas, "numFuenteSize"), False) & ", numColorFuente=" & objFunciones.PuntosXComas(.GetRowCellValue(Filas, "numColorFuente"), False) &
            ", numColorFondo=" & objFunciones.PuntosXComas(.GetRowCellValue(Filas, "numColorFondo"), False) & " WHERE nIdConPreCliente=" & nIdLineaUpdate
          objFunciones.ExecuteSql(SqlUpdate)
          bHayLineas = True
        End If
      Next
    End With
    ' MostrarDetalles runs before and after RenumerarLineas, so the renumbering works on the
    ' current lines and the grid then shows the new numbers.
    If bHayLineas = True Then
      MostrarTotales()
      MostrarDetalles()
      RenumerarLineas(False)
      MostrarDetalles()
      NotificacionesBarra()
      CtlBarraMtoGestion1.aceCopiarLineas.Visible = False
    Else
      ' The wait form is closed before the message box so the message is not hidden behind it.
      CerrarFrmEspere()
      objMsgBoxVoz.Show("Seleccione Una o Varias Referencias para Duplicar", False, False, False, "", "")
    End If
    NavigationFrameDetalle.SelectedPageIndex = 0
    ' Whether or not lines were duplicated, the detail frame returns to page 0 and bCrearVersion
    ' is set.
    bCrearVersion = True

    ' The wait form is closed again here on every path, including the one that already closed it.
    CerrarFrmEspere()
  End Sub

  ''' <summary>
  ''' Ordering mode needs a mode other than CONSULTAS and more than one line. It sets
  ''' bMoverLineasActivado, blocks drops on the grid, hides the add-reference panel and shows the
  ''' line-number column.
  ''' </summary>
  Private Sub CtlBarraMtoGestion1_ClickOrganizarLineas() Handles CtlBarraMtoGestion1.ClickOrganizarLineas
    If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
      objMsgBoxVoz.Show("Debe estar en MODO EDICION ó ALTAS para Cambiar las Líneas de Posición", False, False, False, "", "")
    Else
      If gridDetallesView.RowCount <= 1 Then
        objMsgBoxVoz.Show("Para Habilitar el MODO de Ordenar Líneas debe de haber MAS de una Línea", False, False, False, "", "")
      Else
        bMoverLineasActivado = True
        gridDetalles.AllowDrop = False
        CtlBarraMtoGestion1.aceMoverLineas.Visible = False
        tnpAñadir.Visible = False
        lblInfoOrganizarLineas.Visible = True
        gridDetallesView.Columns("nNumLineaDocumento").Visible = True
      End If
    End If
  End Sub
#End Region

End Class
