' Manages the supplier maintenance form: cancelling back to search mode, loading a supplier chosen
' by code, reloading the list, and opening the dialogs and side panels tied to the current
' supplier. Most branches read the bar's ModoBarra text (ALTAS, DUPLICAR, EDITAR, CONSULTAS). The
' shared key Funciones.clsFunciones.sItemBuscarKeyDown is read and then emptied by
' CargarDocumento. NavigationUtilidades pages are used as 0 for the default view, 1 for documents,
' 2 for treasury and 3 for movements. The nbMovimientos and nbDocumentos tabs use a LimeGreen back
' colour as their open flag, so every method that resets tab colours also decides whether the next
' click opens or closes a panel.
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports Google.Apis.Drive.v3.Data

Partial Public Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Rutinas Generales"

    ''' <summary>
    ''' Returns the form to its search state from any bar mode. It releases the lock, switches the
    ''' bar according to the old mode, restores the search visuals and tab colours, and reruns the
    ''' list through Buscar.
    ''' </summary>
    Private Sub Cancelar()

        ' The lock on the current code for this user is released first, before the mode changes,
        ' so it is dropped whatever mode the form was in.
        objBloqueos.EliminaBloqueo("Proveedores", Me.txtCodigo.EditValue, objFunciones.UsuarioNum)

        ' New or duplicated records are discarded and the screen is cleared. An edit drops back to
        ' consultation of the same record. A consultation clears the screen both before and after
        ' switching to CANCELAR.
        Select Case CtlBarraMto.ModoBarra
            Case "ALTAS", "DUPLICAR"
                CtlBarraMto.ControlModo("CANCELAR")
                Call objFunciones.BorrarPantalla(Me)
            Case "EDITAR"
                CtlBarraMto.ControlModo("CONSULTAS")
            Case "CONSULTAS"
                Call objFunciones.BorrarPantalla(Me)
                CtlBarraMto.ControlModo("CANCELAR")
                Call objFunciones.BorrarPantalla(Me)
        End Select

        ' Red with BÚSQUEDAS marks search state. CargarDocumento sets LimeGreen with CONSULTAS
        ' once a record is loaded.
        Me.nbModoBarra.Caption = "BÚSQUEDAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        Me.cmdRegAnterior.Visible = True
        Me.cmdRegSiguiente.Visible = True

        Me.CtlBarraMto.aceUtilidades.Visible = True

        ComprobarControlesObligados(True)
        Me.NavigationUtilidades.SelectedPageIndex = 0
        Call EnciendeBotones(False)
        Call EnciendeBotonesBarra(False)

        Me.cmdEtiquetasTrasnporte.Visible = True
        Me.txtCodigo.Enabled = True

        ' Under Calmness the unselected tabs are WhiteSmoke on black, and under Sharpness they are
        ' transparent on white; other palettes keep their current colours. Clearing LimeGreen here
        ' means the next click on nbMovimientos or nbDocumentos opens its panel instead of closing
        ' it.
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbTesoreria.Appearance.BackColor = Color.WhiteSmoke
            nbTesoreria.Appearance.ForeColor = Color.Black
            nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = Color.Black
            nbReferenciasProv.Appearance.BackColor = Color.WhiteSmoke
            nbReferenciasProv.Appearance.ForeColor = Color.Black
            nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
            nbDocumentos.Appearance.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbTesoreria.Appearance.BackColor = Color.Transparent
            nbTesoreria.Appearance.ForeColor = Color.White
            nbMovimientos.Appearance.BackColor = Color.Transparent
            nbMovimientos.Appearance.ForeColor = Color.White
            nbReferenciasProv.Appearance.BackColor = Color.Transparent
            nbReferenciasProv.Appearance.ForeColor = Color.White
            nbDocumentos.Appearance.BackColor = Color.Transparent
            nbDocumentos.Appearance.ForeColor = Color.White
        End If

        ' Buscar only acts if the bar reports CONSULTAS at this point; focus then goes to the
        ' search box.
        Call Buscar()
        CtlBusquedas1.scBuscar.Focus()

    End Sub

    ''' <summary>
    ''' Loads the supplier whose code was left in the shared search key, then empties that key. The
    ''' record is only loaded when the bar is in CONSULTAS mode. An empty key resets the form and
    ''' reloads the pending due items and the chart.
    ''' </summary>
    Private Sub CargarDocumento()

        If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then
            Me.txtCodigo.EditValue = Funciones.clsFunciones.sItemBuscarKeyDown
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                ' Both lookups are filled for this code before the record is loaded, so the
                ' GetRowByKeyValue calls below can find the rows for the bank and address values.
                objSlueGrid.CargarBancoCli(Me.slueViewIdBanco, Me.slueIdBanco, Me.txtCodigo.EditValue, "Proveedor", "BancosProveedores")
                objSlueGrid.CargarDomicilioCli(Me.slueViewDomicilio, Me.slueDomiEnvio, Me.txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
                ' The key must convert to a Long here. A Nothing dsDatos in the result means no
                ' supplier has that code.
                obRegistros = objFunciones.ConsultarRegistroNew("Proveedores", Me.txtCodigo.Tag, CLng(Me.txtCodigo.EditValue), 0)
                If Not obRegistros.dsDatos Is Nothing Then
                    ' The position of the found row in the Proveedores table tells CargarDatosNew
                    ' which row to copy into the controls.
                    iPos = obRegistros.dsDatos.Tables("Proveedores").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "Proveedores", obRegistros.dsDatos, iPos)
                    CtlBarraMto.ControlModo("CONSULTAS")
                    Me.nbModoBarra.Caption = "CONSULTAS"
                    nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

                    ' The rates come from the VAT lookup's focused row, so they follow whichever
                    ' row that view has focused after the record load.
                    Me.txtPorIva.Text = Me.slueViewTipoIva.GetFocusedRowCellValue("numTpcIva")
                    Me.txtPorRe.Text = Me.slueViewTipoIva.GetFocusedRowCellValue("numTpcRe")

                    ' The summary joins row columns 1 and 2 with three spaces, so values "A" and
                    ' "B" give "A   B". When no row matches the key, the text is emptied.
                    Dim hRowBanco As Object = Me.slueIdBanco.Properties.GetRowByKeyValue(Me.slueIdBanco.EditValue)
                    If hRowBanco Is Nothing Then
                        Me.txtInfoBanco.Text = ""
                    Else
                        Me.txtInfoBanco.Text = CType(hRowBanco, DataRowView).Row.ItemArray(1)
                        Me.txtInfoBanco.Text = Me.txtInfoBanco.Text & "   " & CType(hRowBanco, DataRowView).Row.ItemArray(2)
                    End If

                    ' The address summary uses row columns 1, 3, 4, 5 and 6 in that order, each
                    ' separated by three spaces, and skips column 2.
                    Dim hRowDomi As Object = Me.slueDomiEnvio.Properties.GetRowByKeyValue(Me.slueDomiEnvio.EditValue)
                    If hRowDomi Is Nothing Then
                        Me.txtInfoDomicilio.Text = ""
                    Else
                        Me.txtInfoDomicilio.Text = CType(hRowDomi, DataRowView).Row.ItemArray(1)
                        Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(hRowDomi, DataRowView).Row.ItemArray(3)
                        Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(hRowDomi, DataRowView).Row.ItemArray(4)
                        Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(hRowDomi, DataRowView).Row.ItemArray(5)
                        Me.txtInfoDomicilio.Text = Me.txtInfoDomicilio.Text & "   " & CType(hRowDomi, DataRowView).Row.ItemArray(6)
                    End If

                    Call EnciendeBotonesBarra(True)
                Else
                    objMsgBoxVoz.Show("El Código no Existe")
                    Call objFunciones.BorrarPantalla(Me)
                    txtCodigo.Focus()
                End If
                ' Runs in CONSULTAS mode whether or not the code was found.
                Call CargarDatosVinculados()
            End If
        Else
            If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then
                objMsgBoxVoz.Show("El Código no Existe")
            End If
            CtlBarraMto.ControlModo("CANCELAR")
            Call objFunciones.BorrarPantalla(Me)
            Call CargarVtosPendientes()
            Call LlenarGrafico()
        End If

        ' Emptied on every path, so the next call does not reload the same supplier from an old
        ' key.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""

    End Sub

    ''' <summary>
    ''' Only acts in CONSULTAS mode. It shows the first main page, reloads the list with an empty
    ''' filter, and switches the bar to CANCELAR while the caption still reads CONSULTAS.
    ''' </summary>
    Private Sub Buscar()
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            Me.NavigationMAIN.SelectedPageIndex = 0
            Call CargarFicheroProveedores("")
            CtlBarraMto.ControlModo("CANCELAR")
            Me.nbModoBarra.Caption = "CONSULTAS"
        End If
    End Sub

    ''' <summary>
    ''' Opens the treasury page (index 2) for the current supplier. The type and code are set on the
    ''' control before CargarVariablesPublicas passes the supplier-side table and field names, and
    ''' CompruebaDocSelec runs last.
    ''' </summary>
    Private Sub TesoreriaProveedor()
        NavigationUtilidades.SelectedPageIndex = 2
        CtlVencimientosII1.sTipoCliPro = "Proveedor"
        CtlVencimientosII1.nCodigo = Me.txtCodigo.EditValue
        CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores", "Proveedor", "VtosAgruCli", "Proveedores", "Proveedores", False)
        CtlVencimientosII1.CompruebaDocSelec(False)
    End Sub

    ''' <summary>
    ''' On Return, objFunciones.ConverMinusMayus is applied to the whole form, but only when the
    ''' configuration's Mayusculas option is on.
    ''' </summary>
    Private Sub frmProveedores_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress

        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            If objConfiguracion.struConfiGeneral.Mayusculas Then
                Call objFunciones.ConverMinusMayus(Me)
            End If
        End If

    End Sub

    Private Sub btnCondiEspDto_Click(sender As Object, e As EventArgs) Handles btnCondiEspDto.Click

        ' CInt of an empty (Nothing) code also gives 0, so the dialog only opens for a non-zero
        ' supplier code.
        If CInt(Me.txtCodigo.EditValue) = 0 Then Exit Sub

        Dim frmHijo As New frmDtoPrecioEspecial
        frmHijo.lblInfoCliente.Text = CStr(Me.txtCodigo.EditValue) & " " & Me.txtNombre.Text
        frmHijo.sTipo = "Proveedor"
        frmHijo.CargarRejilla(Me.txtCodigo.EditValue)
        ' Shown modally, so this form waits until the dialog closes.
        frmHijo.ShowDialog()

    End Sub

#End Region

#Region "Control de Vencimientos"

    ''' <summary>
    ''' Prefills the receipt dialog with the supplier's identity, address, payment form, bank and
    ''' collection days. The bank lookup is loaded for this supplier before its value is copied, so
    ''' the value can match a row.
    ''' </summary>
    Private Sub CtlVencimientos1_ReciboNuevo()

        Dim frmHijo As New frmGenRecibos

        frmHijo.nCdCodigo = Me.txtCodigo.EditValue
        frmHijo.txtNombre.Text = Me.txtNombre.Text
        frmHijo.txtNif.Text = Me.txtCif.Text
        frmHijo.txtDomicilio.Text = Me.txtDomicilio.Text
        frmHijo.txtCodPos.Text = Me.txtCodPos.Text
        frmHijo.txtPoblacion.Text = Me.txtPoblacion.Text
        frmHijo.txtPais.Text = Me.txtPais.Text
        objSlueGrid.CargarFormasPago(frmHijo.slueViewFormaPago, frmHijo.slueFormaPago)
        frmHijo.slueFormaPago.EditValue = Me.slueFormaPago.EditValue
        objSlueGrid.CargarBancoCli(frmHijo.slueViewIdBanco, frmHijo.slueIdBanco, Me.txtCodigo.EditValue, "Proveedor", "BancosProveedores")
        frmHijo.txtDiasCobro1.EditValue = Me.txtDiasCobro1.EditValue
        frmHijo.txtDiasCobro2.EditValue = Me.txtDiasCobro2.EditValue
        frmHijo.cboMesNcobro.Text = Me.cboMesNcobro.Text
        frmHijo.slueIdBanco.EditValue = Me.slueIdBanco.EditValue
        frmHijo.ShowDialog()

        ' After the modal dialog closes, the treasury grid is rebuilt only if that page (index 2)
        ' is the one showing.
        If Me.NavigationUtilidades.SelectedPageIndex = 2 Then
            Call TesoreriaProveedor()
        End If

    End Sub

#End Region

#Region "Uso de Etiquetadora"

    Private Sub cmdEtiquetasTrasnporte_Click(sender As Object, e As EventArgs) Handles cmdEtiquetasTrasnporte.Click

        ' Labels are not offered while a new supplier is being created.
        If CtlBarraMto.ModoBarra = "ALTAS" Then Exit Sub

        If Me.txtCodigo.EditValue = 0 Then
            objMsgBoxVoz.Show("Seleccione un Proveedor")
            Me.txtCodigo.Focus()
        Else
            ' Shown non-modally, so the supplier form stays usable while the label window is open.
            ' The code is passed both to CargarRegistros and to nCodigo.
            Dim frmHijo As New Auxiliares.frmEtiquetaTrans
            frmHijo.slueDomiEnvio.EditValue = Me.slueDomiEnvio.EditValue
            frmHijo.CargarRegistros(Me.txtCodigo.EditValue, "DomRecoProv", "Proveedor", "numIdDomReco", "numIdProve")
            frmHijo.slueTransportista.EditValue = Me.slueTransportista.EditValue
            frmHijo.nCodigo = Me.txtCodigo.EditValue
            frmHijo.Show()
        End If

    End Sub

#End Region

    ''' <summary>
    ''' On Enter outside CONSULTAS mode, checks whether any supplier already stores this NIF and
    ''' names that supplier in a warning. The entry is not blocked.
    ''' </summary>
    Private Sub txtCif_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCif.KeyDown

        If e.KeyCode = Keys.Enter Then
            If CtlBarraMto.ModoBarra <> "CONSULTAS" Then
                Dim sVincu As String = ""
                ' Two separate lookups are made: this first one only tests for a match, and the
                ' second fetches the owner's name.
                sVincu = objFunciones.Vinculo("Proveedores", "strNif", "strNif", Me.txtCif.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                If sVincu <> "" Then
                    Dim sNombre As String = ""
                    sNombre = objFunciones.Vinculo("Proveedores", "strNombre", "strNif", Me.txtCif.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                    objMsgBoxVoz.Show("Este CIF lo Utiliza el Proveedor:" & vbCrLf & sNombre)
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If

    End Sub

#Region "Información del Documento Contable"

    ''' <summary>
    ''' Toggles the movements panel (page 3). The other tabs are reset to the palette colours, and
    ''' this tab's LimeGreen back colour decides between opening and closing.
    ''' </summary>
    Private Sub nbMovimientos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbMovimientos.ElementClick

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbTesoreria.Appearance.BackColor = Color.WhiteSmoke
            nbTesoreria.Appearance.ForeColor = Color.Black
            nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
            nbDocumentos.Appearance.ForeColor = Color.Black
            nbReferenciasProv.Appearance.BackColor = Color.WhiteSmoke
            nbReferenciasProv.Appearance.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbTesoreria.Appearance.BackColor = Color.Transparent
            nbTesoreria.Appearance.ForeColor = Color.White
            nbDocumentos.Appearance.BackColor = Color.Transparent
            nbDocumentos.Appearance.ForeColor = Color.White
            nbReferenciasProv.Appearance.BackColor = Color.Transparent
            nbReferenciasProv.Appearance.ForeColor = Color.White
        End If

        ' The pcPro panel is shown and moved to Left 321 on every click, including the click that
        ' closes the page.
        Me.CtlMovimientos1.pcPro.Visible = True
        Me.CtlMovimientos1.pcPro.Left = 321

        ' First click: the tab is not green, so movements are loaded, page 3 is shown and the tab
        ' turns green. Next click: it is green, so page 0 is shown and the palette colours are
        ' restored.
        If nbMovimientos.Appearance.BackColor <> Color.LimeGreen Then
            Call ControlCargaMovimientos()
            NavigationUtilidades.SelectedPageIndex = 3
            nbMovimientos.Appearance.BackColor = Color.LimeGreen
            nbMovimientos.Appearance.ForeColor = Color.Transparent
        Else
            NavigationUtilidades.SelectedPageIndex = 0

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
                nbMovimientos.Appearance.ForeColor = Color.Black
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbMovimientos.Appearance.BackColor = Color.Transparent
                nbMovimientos.Appearance.ForeColor = Color.White
            End If
        End If

    End Sub

#End Region

#Region "Información de los Documentos"

    ''' <summary>
    ''' Same toggle as the movements tab, but for documents on page 1. It loads through
    ''' ControlCargaDocumentos and uses this tab's LimeGreen colour as the open flag.
    ''' </summary>
    Private Sub nbDocumentoss_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbDocumentos.ElementClick

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            nbTesoreria.Appearance.BackColor = Color.WhiteSmoke
            nbTesoreria.Appearance.ForeColor = Color.Black
            nbMovimientos.Appearance.BackColor = Color.WhiteSmoke
            nbMovimientos.Appearance.ForeColor = Color.Black
            nbReferenciasProv.Appearance.BackColor = Color.WhiteSmoke
            nbReferenciasProv.Appearance.ForeColor = Color.Black
        End If

        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            nbTesoreria.Appearance.BackColor = Color.Transparent
            nbTesoreria.Appearance.ForeColor = Color.White
            nbMovimientos.Appearance.BackColor = Color.Transparent
            nbMovimientos.Appearance.ForeColor = Color.White
            nbReferenciasProv.Appearance.BackColor = Color.Transparent
            nbReferenciasProv.Appearance.ForeColor = Color.White
        End If

        ' The pcPro panel is shown and moved to Left 321 before the toggle check, so this also
        ' happens on the closing click.
        Me.CtlDocumentosII1.pcPro.Visible = True
        Me.CtlDocumentosII1.pcPro.Left = 321

        ' Not green: load the documents, show page 1 and mark the tab green. Green: return to page
        ' 0 and restore the palette colours.
        If nbDocumentos.Appearance.BackColor <> Color.LimeGreen Then
            Call ControlCargaDocumentos()
            NavigationUtilidades.SelectedPageIndex = 1
            nbDocumentos.Appearance.BackColor = Color.LimeGreen
            nbDocumentos.Appearance.ForeColor = Color.Transparent
        Else
            NavigationUtilidades.SelectedPageIndex = 0

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                nbDocumentos.Appearance.BackColor = Color.WhiteSmoke
                nbDocumentos.Appearance.ForeColor = Color.Black
            End If

            If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                nbDocumentos.Appearance.BackColor = Color.Transparent
                nbDocumentos.Appearance.ForeColor = Color.White
            End If

        End If

    End Sub

#End Region

End Class
