' Handles the supplier maintenance form: creating, editing and saving a supplier, filling related
' fields from lookups, and opening its contacts, prints, reports and charts. CtlBarraMto.ModoBarra
' ("ALTAS", "DUPLICAR", "EDITAR" or "CONSULTAS") decides what each handler may do and which branch
' Validar takes when saving. Editar stores the loaded dataset and row index in obRegistros and
' iPos, and Validar's EDITAR branch passes them to change control, so a record must be loaded
' through Editar before it is saved in that mode. Altas and Editar hide record navigation and
' utilities, and Validar shows them again, returns the form to CONSULTAS, calls EliminaBloqueo and
' reloads obRegistros.
#Region "Imports"

Imports System.ComponentModel
Imports Auxiliares.clsAuxiliares
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTab

#End Region

Partial Public Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Constructor"

#End Region
#Region "Declaraciones"

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below can bind to them. The postal lookup fills
    ''' txtPoblacion, txtProvincia and txtPais and passes each one's Tag as a column name. The
    ''' lookup close-up handlers write into txtInfoBanco, txtInfoDomicilio, txtPorIva and txtPorRe.
    ''' </summary>
    Private WithEvents txtWeb As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtInfoDomicilio As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPais As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtInfoBanco As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtCodPos As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtProvincia As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPoblacion As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPorRe As DevExpress.XtraEditors.TextEdit
    Private WithEvents txtPorIva As DevExpress.XtraEditors.TextEdit

#End Region
#Region "Métodos Personales"

    ''' <summary>
    ''' When the postal code field loses focus, town, province and country are read from the CodPos
    ''' table by matching strCodigo against the typed code. An empty code and read-only CONSULTAS
    ''' mode return early, so browsing a record never overwrites its loaded values.
    ''' </summary>
    Private Sub txtCodPos_LostFocus(sender As Object, e As EventArgs) Handles txtCodPos.LostFocus

        If txtCodPos.Text = "" Then Return
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then Return

#Disable Warning BC42016 ' La conversión de "Integer" a otro tipo de datos puede provocar que se genere una excepción si no recibe atención previa.
        txtPoblacion.Text = objFunciones.Vinculo("CodPos", txtPoblacion.Tag, "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
        txtProvincia.Text = objFunciones.Vinculo("Codpos", txtProvincia.Tag, "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
        txtPais.Text = objFunciones.Vinculo("Codpos", txtPais.Tag, "strCodigo", txtCodPos.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
#Enable Warning BC42016 ' La conversión de "Integer" a otro tipo de datos puede provocar que se genere una excepción si no recibe atención previa.

        ' Error marks are cleared only on fields the lookup actually filled; a field left empty
        ' keeps its existing validation error until the user types a value.
        If txtPoblacion.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPoblacion)
        If txtProvincia.Text <> "" Then DxValidationProvider1.RemoveControlError(txtProvincia)
        If txtPais.Text <> "" Then DxValidationProvider1.RemoveControlError(txtPais)


    End Sub
    ''' <summary>
    ''' Opens the shared auxiliary form as a contact list for this supplier. It returns silently
    ''' while the code is 0. It refuses in ALTAS mode because the supplier row is only created
    ''' later, by Validar.
    ''' </summary>
    Private Sub btnContactos_Click(sender As Object, e As EventArgs) Handles btnContactos.Click

        If CInt(txtCodigo.EditValue) = 0 Then Return
        If CtlBarraMto.ModoBarra = "ALTAS" Then
            objMsgBoxVoz.Show("Para Crear un Contacto Nuevo debe estar en MODO EDICIÓN ó CONSULTAS", False, False, False, "", "")
            Exit Sub
        End If

        Dim fmContactos As New Auxiliares.frmAuxiliar
        fmContactos.sTabla = "ConProve"
        fmContactos.nCodigo = txtCodigo.EditValue
        fmContactos.sDescriNombre = txtNombre.Text
        ' The filter is built as plain SQL text with the code inserted directly; for code 17 it
        ' becomes " WHERE numCdProve=17 ORDER BY strNombre DESC".
        fmContactos.sFiltro = " WHERE numCdProve=" & txtCodigo.EditValue & " ORDER BY strNombre DESC"

        ' Shown modally, so this form waits until the contact list is closed.
        fmContactos.ShowDialog()

    End Sub
    ''' <summary>
    ''' Keeps the navigation item's caption in step with the web address as it is typed.
    ''' </summary>
    Private Sub txtWeb_EditValueChanged(sender As Object, e As EventArgs) Handles txtWeb.EditValueChanged
        nbWeb.Caption = txtWeb.Text
    End Sub

    ''' <summary>
    ''' Every lookup's Popup handler in this file delegates to the same shared routine, so popup
    ''' behaviour stays identical across lookups.
    ''' </summary>
    Private Sub slueIdBanco_Popup(sender As Object, e As EventArgs) Handles slueIdBanco.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' QueryCloseUp runs before the popup closes, so the focused row is the bank just picked; its
    ''' name and IBAN are joined with one space for the read-only summary.
    ''' </summary>
    Private Sub slueIdBanco_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueIdBanco.QueryCloseUp

        txtInfoBanco.Text = slueViewIdBanco.GetFocusedRowCellValue("strNomBan") & " " & slueViewIdBanco.GetFocusedRowCellValue("strIBAN")

    End Sub
    Private Sub slueDomiEnvio_Popup(sender As Object, e As EventArgs) Handles slueDomiEnvio.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueDomiEnvio_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueDomiEnvio.QueryCloseUp

        ' Five address columns of the chosen delivery address are joined with three spaces each
        ' into a single summary line.
        txtInfoDomicilio.Text = slueViewDomicilio.GetFocusedRowCellValue("strNombre") & "   " & slueViewDomicilio.GetFocusedRowCellValue("strDomici") & "   " & slueViewDomicilio.GetFocusedRowCellValue("strCodPos") & "   " & slueViewDomicilio.GetFocusedRowCellValue("strPoblaci") & "   " & slueViewDomicilio.GetFocusedRowCellValue("strProvinc")

    End Sub
    Private Sub slueBancoCobro_Popup(sender As Object, e As EventArgs) Handles slueBancoCobro.Popup
        objFunciones.sluePopupIntro(sender, e)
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
    Private Sub slueZona_Popup(sender As Object, e As EventArgs) Handles slueZona.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueRuta_Popup(sender As Object, e As EventArgs) Handles slueRuta.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueGrupos_Popup(sender As Object, e As EventArgs) Handles slueGrupos.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueTipoIva_Popup(sender As Object, e As EventArgs) Handles slueTipoIva.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' Copies the chosen VAT type's VAT and surcharge percentages into their fields, so the two
    ''' rates always follow the selection.
    ''' </summary>
    Private Sub slueTipoIva_QueryCloseUp(sender As Object, e As CancelEventArgs) Handles slueTipoIva.QueryCloseUp

        txtPorIva.EditValue = slueViewTipoIva.GetFocusedRowCellValue("numTpcIva")
        txtPorRe.EditValue = slueViewTipoIva.GetFocusedRowCellValue("numTpcRe")

    End Sub
    '-----------------
    Private Sub slueSeriePre_Popup(sender As Object, e As EventArgs) Handles slueSeriePre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueSeriePed_Popup(sender As Object, e As EventArgs) Handles slueSeriePed.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueSerieAlb_Popup(sender As Object, e As EventArgs) Handles slueSerieAlb.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueSerieFac_Popup(sender As Object, e As EventArgs) Handles slueSerieFac.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueFormatoPre_Popup(sender As Object, e As EventArgs) Handles slueFormatoPre.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueFormatoPed_Popup(sender As Object, e As EventArgs) Handles slueFormatoPed.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueFormatoAlb_Popup(sender As Object, e As EventArgs) Handles slueFormatoAlb.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    Private Sub slueFormatoFac_Popup(sender As Object, e As EventArgs) Handles slueFormatoFac.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub
    ''' <summary>
    ''' Prepares a blank form for a new supplier. The screen is cleared before any defaults are
    ''' assigned, otherwise BorrarPantalla would wipe them.
    ''' </summary>
    Public Sub Altas()

        objFunciones.BorrarPantalla(Me)
        AsignarValoresDefecto()
        NavigationUtilidades.SelectedPageIndex = 0

        CtlBarraMto.ControlModo("ALTAS")
        nbModoBarra.Caption = "ALTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.Red
        dtFechaAlta.EditValue = Now
        ' Fills series, formats, payment and the other lookups from the ValoresPorDefecto table.
        AsignaValoresDefecto()
        txtNombre.Focus()

        ' Validating at once makes every empty required field show its error mark from the start.
        ComprobarControlesObligados(False)
        DxValidationProvider1.Validate()

        ' Navigation and utilities are hidden so the user cannot leave an unsaved record; Validar
        ' shows them again.
        cmdRegAnterior.Visible = False
        cmdRegSiguiente.Visible = False
        CtlBarraMto.aceUtilidades.Visible = False


        ' Switches to the main data page so entry starts on the general tab.
        NavigationMAIN.SelectedPageIndex = 1
        EnciendeBotones(True)
        EnciendeBotonesBarra(False)

        dtFechaAlta.EditValue = Now

    End Sub
    ''' <summary>
    ''' Only the first row of ValoresPorDefecto is used; if the table is empty nothing is assigned
    ''' and the lookups keep whatever was there. Text columns pass through QuitarNulo and numeric
    ''' ones through QuitarNuloN.
    ''' </summary>
    Private Sub AsignaValoresDefecto()

        'Asignamos Los Valores Por Defecto

        Dim sSql As String = "SELECT * FROM ValoresPorDefecto"
        Dim drQ As DataRow
        Dim dtQ As DataTable

        dtQ = (objFunciones.LlenarDataTable(sSql))

        If dtQ.Rows.Count > 0 Then
            drQ = dtQ.Rows(0)

            cboRegiIva.SelectedItem = objFunciones.QuitarNulo(drQ.Item("strRegiIvaC"))
            slueFormatoPre.EditValue = objFunciones.QuitarNulo(drQ.Item("strFormatoPre"))
            ' Refresh after each EditValue so the lookup redraws its display text for the new key.
            slueFormatoPre.Refresh()
            slueFormatoPed.EditValue = objFunciones.QuitarNulo(drQ.Item("strFormatoPed"))
            slueFormatoPed.Refresh()
            slueFormatoAlb.EditValue = objFunciones.QuitarNulo(drQ.Item("strFormatoAlb"))
            slueFormatoAlb.Refresh()
            slueFormatoFac.EditValue = objFunciones.QuitarNulo(drQ.Item("strFormatoFac"))
            slueFormatoFac.Refresh()
            slueSeriePre.EditValue = objFunciones.QuitarNulo(drQ.Item("strSeriePre"))
            slueSeriePre.Refresh()
            slueSeriePed.EditValue = objFunciones.QuitarNulo(drQ.Item("strSeriePed"))
            slueSeriePed.Refresh()
            slueSerieAlb.EditValue = objFunciones.QuitarNulo(drQ.Item("strSerieAlb"))
            slueSerieAlb.Refresh()
            slueSerieFac.EditValue = objFunciones.QuitarNulo(drQ.Item("strSerieFac"))
            slueSerieFac.Refresh()

            slueFormaPago.EditValue = objFunciones.QuitarNuloN(drQ.Item("numFormaPagoC"))
            slueFormaPago.Refresh()
            slueRepresentante.EditValue = objFunciones.QuitarNuloN(drQ.Item("numRepresentanteC"))
            slueRepresentante.Refresh()
            slueTransportista.EditValue = objFunciones.QuitarNuloN(drQ.Item("numTransportistaC"))
            slueTransportista.Refresh()
            slueTipoIva.EditValue = objFunciones.QuitarNuloN(drQ.Item("numTipoIvaC"))
            slueTipoIva.Refresh()
            slueGrupos.EditValue = objFunciones.QuitarNuloN(drQ.Item("numGrupoC"))
            slueGrupos.Refresh()
            slueRuta.EditValue = objFunciones.QuitarNuloN(drQ.Item("numRutaC"))
            slueRuta.Refresh()
            slueZona.EditValue = objFunciones.QuitarNuloN(drQ.Item("numZonaC"))
            slueZona.Refresh()
            slueBancoCobro.EditValue = objFunciones.QuitarNuloN(drQ.Item("numBancoC"))
            slueBancoCobro.Refresh()

        End If


    End Sub
    ''' <summary>
    ''' Loads the current supplier by code, keeps the dataset and row index for Validar, then checks
    ''' whether another user holds the record.
    ''' </summary>
    Private Sub Editar()

        obRegistros = objFunciones.ConsultarRegistroNew("Proveedores", "numCdProveedor", txtCodigo.EditValue, 1)
        If obRegistros.dsDatos Is Nothing = False Then
            iPos = obRegistros.dsDatos.Tables("Proveedores").Rows.IndexOf(obRegistros.drFila)
            ' The form is filled before the lock check, so a locked supplier is still shown on
            ' screen but stays out of edit mode.
            objFunciones.CargarDatosNew(Me, "Proveedores", obRegistros.dsDatos, iPos)

            Dim Bloqueo = objBloqueos.BloqueoDeRegistro("Proveedores", txtCodigo.EditValue)
            ' When locked, the method returns before the mode changes, leaving the form in its
            ' previous mode.
            If Bloqueo = True Then
                objMsgBoxVoz.Show("Proveedor Bloqueado por otro Usuario", False, False, False, "", "")
                Return
            End If

            CtlBarraMto.ControlModo("EDITAR")
            nbModoBarra.Caption = "EDICIÓN"
            nbModoBarra.AppearanceDisabled.BackColor = Color.Red
            NavigationUtilidades.SelectedPageIndex = 0

            ComprobarControlesObligados(False)
            EnciendeBotones(True)
            EnciendeBotonesBarra(True)
            cmdRegAnterior.Visible = False
            cmdRegSiguiente.Visible = False
            CtlBarraMto.aceUtilidades.Visible = False
            DxValidationProvider1.Validate()
            ' The code is disabled during editing because Modificar_Registro locates the row by
            ' it.
            txtCodigo.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Saves according to the bar mode. When ControlForm returns True the save is abandoned and the
    ''' mode is left unchanged.
    ''' </summary>
    Private Sub Validar()
        AsignarValoresDefecto()
        If objFunciones.ControlForm(DxValidationProvider1) = True Then Exit Sub

        Dim sResultado As String
        Dim obRegistrosNuevo As Funciones.struDatos

        Select Case CtlBarraMto.ModoBarra
            Case "EDITAR"
                '------ Control Cambios -------
                objControlcambios.ControlCambios(Me, "Editar", "Proveedores", obRegistros.dsDatos, iPos, objFunciones.Usuario, "Proveedores", txtCodigo, True)

                AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                objFunciones.Modificar_Registro(Me, "Proveedores", "numCdProveedor", txtCodigo.EditValue, "")

            ' New and duplicated records share one path: NIF uniqueness, code assignment, code
            ' uniqueness, then insert.
            Case "ALTAS", "DUPLICAR"
                'Comprobamos si el dni no esta duplicado
                sResultado = objFunciones.Vinculo("Proveedores", "strNif", "strNif", txtCif.Text, Funciones.NumTipoDato.Texto, Funciones.NumTipoDato.Texto, "")
                ' Vinculo returns the matching NIF, so any non-empty result means the NIF is
                ' already used.
                If sResultado <> "" Then
                    objMsgBoxVoz.Show("El Cif ya existe, Introduzca otro", False, False, False, "", "")
                    txtCif.Focus()
                    Exit Sub
                End If

                ' A code of 0 means none was typed, so one is taken from ContadorPorMaximo over
                ' numCdProveedor.
                If CInt(txtCodigo.EditValue) = 0 Then
                    txtCodigo.EditValue = objFunciones.ContadorPorMaximo("Proveedores", "numCdProveedor")
                End If
                obRegistrosNuevo = objFunciones.ConsultarRegistroNew("Proveedores", txtCodigo.Tag, txtCodigo.EditValue, 0)

                ' A dataset coming back means that code is already taken.
                If obRegistrosNuevo.dsDatos Is Nothing = False Then
                    objMsgBoxVoz.Show("El Código ya existe, Introduzca otro", False, False, False, "", "")
                    txtCodigo.Focus()
                    Exit Sub

                Else

                    ' Audit text for a new supplier, e.g. "ALTA", a line break, then "25 Name
                    ' Fecha: " followed by the registration date.
                    Dim sTxt As String = "ALTA" & vbCrLf & txtCodigo.EditValue & " " & txtNombre.Text & "     Fecha: " & dtFechaAlta.EditValue
                    objControlcambios.IncidenciaDirecta(objFunciones.Usuario, "Proveedores", CStr(txtCodigo.EditValue), sTxt)

                    AltaSubCuenta(txtCodigo.EditValue, txtNombre.Text)
                    objFunciones.Crear_Registro(Me, "Proveedores")


                End If

        End Select
        ' Runs after either branch, so the delivery address is saved on both new and edited
        ' suppliers.
        AltaDomicilio()


        CtlBarraMto.ControlModo("CONSULTAS")
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.AppearanceDisabled.BackColor = Color.LimeGreen

        ' The image is stored after the row exists, since it is located by numCdProveedor.
        objFunciones.GuardarImagen("Proveedores", "numCdProveedor", "imgFoto", 0, picFoto.Image, txtCodigo.EditValue, "")

        txtCodigo.Enabled = True

        ComprobarControlesObligados(True)
        ' Releases the lock for this user so others can edit the supplier again.
        objBloqueos.EliminaBloqueo("Proveedores", txtCodigo.EditValue, objFunciones.UsuarioNum)

        ' Reloads the saved row so a later edit or navigation starts from stored data.
        obRegistros = objFunciones.ConsultarRegistroNew("Proveedores", txtCodigo.Tag, txtCodigo.EditValue, 0)
        cmdRegAnterior.Visible = True
        cmdRegSiguiente.Visible = True
        CtlBarraMto.aceUtilidades.Visible = True
        EnciendeBotones(False)
        EnciendeBotonesBarra(True)

        CargarDatosVinculados()

    End Sub
    Private Sub Imprimir()
        ' The report filter is built from the code, e.g. code 25 gives " WHERE numCdProveedor=25".
        objInformes.MuestraFormatos("Proveedores", "Proveedores", " WHERE numCdProveedor=" & CInt(txtCodigo.EditValue), False, "")
    End Sub
    Private Sub Informes()
        objInformes.MuestraInformes("Proveedores")
    End Sub
    Private Sub CargarVtosPendientes()
        ' Fills the pending-due-dates lookup for this supplier from VtosProveedores and sets the
        ' pending amount in txtImpoPend.
        objSlueGrid.CargarVencimientosPendientes(slueViewVtosPendientes, slueVtosPendientes, txtCodigo.EditValue, txtImpoPend, "numCdProveedor", "VtosProveedores")
    End Sub
    Private Sub LlenarGrafico()
        ' Charts purchases and sales for the current calendar year and fills the profitability
        ' control for the same supplier.
        CtlGraficoRef1.ComprasVentas(txtCodigo.EditValue, Year(Now), "Proveedor", 2)
        CtlRentabilidad1.ComprasVentas(txtCodigo.EditValue, "Proveedor")
    End Sub

#End Region
#Region "Menu Contextual Grid"

#End Region
End Class
