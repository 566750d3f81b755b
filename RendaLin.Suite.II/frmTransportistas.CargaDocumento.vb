' Drives the Transportistas maintenance form, from the search grid to the loaded record and the
' counters on its bar. A double click or key-down in the grid leaves a code in the shared
' sItemBuscarKeyDown, and CargarDocumento reads that code and then clears it. In CONSULTAS mode
' that code loads the matching record, and CargarDatosVinculados refreshes the chart, the bank
' lookup and the bar counters. NotificacionesBarra counts attachments, conversations and incidents
' for the current code and marks each bar button red with the count, or restores the palette's
' look. ComprobarControlesObligados turns the required-field checks on or off, and AltaSubCuenta
' rebuilds the record's ledger subaccount.
Imports System.Data.SqlClient
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frmTransportistas
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub LlenarGrafico()
        'SI ES NUEVO REGISTRO NO CONTINUAMOS
        If txtCodigo.EditValue = 0 Then
            Exit Sub
        End If

        AbrirFrmEspere()
        ' The wait form stays open only while the sales chart is filled for this code and name.
        CtlRentabilidad1.VentasTransportista(CType(txtCodigo.EditValue, Long), txtNombre.Text)

        CerrarFrmEspere()
    End Sub
    ''' <summary>
    ''' With bCancelar False, one IsNotBlank rule goes on seven controls in Manual mode, so nothing
    ''' is checked until the provider is asked to validate. With True, the mode drops to None and
    ''' any error icons already shown are removed, so a cancelled edit leaves no warnings behind.
    ''' </summary>
    Private Sub ComprobarControlesObligados(bCancelar As Boolean)
        ' This single rule instance is shared by all seven controls, so changing its text or type
        ' changes it for every field.
        Dim Rule As New ConditionValidationRule

        If bCancelar = False Then
            'CAMPOS OBLIGATORIOS
            With Rule
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With

            DxValidationProvider1.ValidationMode = ValidationMode.Manual
            DxValidationProvider1.SetValidationRule(txtNombre, Rule)
            DxValidationProvider1.SetValidationRule(txtCif, Rule)
            DxValidationProvider1.SetValidationRule(dtFechaAlta, Rule)
            DxValidationProvider1.SetValidationRule(txtDomicilio, Rule)
            DxValidationProvider1.SetValidationRule(txtCodPos, Rule)
            DxValidationProvider1.SetValidationRule(txtPoblacion, Rule)
            DxValidationProvider1.SetValidationRule(txtProvincia, Rule)
        Else
            DxValidationProvider1.ValidationMode = ValidationMode.None
            DxValidationProvider1.RemoveControlError(txtNombre)
            DxValidationProvider1.RemoveControlError(txtCif)
            DxValidationProvider1.RemoveControlError(dtFechaAlta)
            DxValidationProvider1.RemoveControlError(txtDomicilio)
            DxValidationProvider1.RemoveControlError(txtCodPos)
            DxValidationProvider1.RemoveControlError(txtPoblacion)
            DxValidationProvider1.RemoveControlError(txtProvincia)
        End If
    End Sub
    Private Sub Incidencias()
        'SI ES NUEVO REGISTRO NO CONTINUAMOS
        If txtCodigo.EditValue = 0 Then
            Exit Sub
        End If
        ' Incidents are keyed by the code as a string with type "TRANSPORTISTAS". The bar is
        ' refreshed afterwards so the incident counter reflects changes made in that window.
        objAuxiliares.MostrarIncidenciasDoc(CStr(txtCodigo.EditValue), "TRANSPORTISTAS", "Incidencias del Transportista " & txtNombre.Text, "", False)
        NotificacionesBarra()
    End Sub
    ''' <summary>
    ''' The sales chart loads only when page 0 is the selected page. The bank lookup always reloads
    ''' for the current code.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        If NavigationMAIN.SelectedPageIndex = 0 Then
            LlenarGrafico()
        End If

        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, CType(txtCodigo.EditValue, Long), "Transportista", "BancosTransportistas")
        NotificacionesBarra()
        ' Clears the pending code so a later CargarDocumento does not load the same record again.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""
    End Sub
    ''' <summary>
    ''' Three queries run in turn, each keyed on the current code with single quotes doubled. The
    ''' row count of each query sets one button. For example, two Docu_Fotos rows turn the
    ''' attachments button red with white text reading "Adjuntos (2)".
    ''' </summary>
    Private Sub NotificacionesBarra()
        lSql = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Transportista' AND strNumDoc='" & Replace(CStr(txtCodigo.EditValue), "'", "''") & "' "
        Dim data As DataTable = objFunciones.LlenarDataTable(lSql)

        If data.Rows.Count > 0 Then
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = System.Drawing.Color.Red
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = System.Drawing.Color.White
            CtlBarraMto.aceAdjuntos.Text = "Adjuntos (" & data.Rows.Count & ")"
        Else
            CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
            ' Colours go back to the skin's defaults; the Calmness and Sharpness palettes then set their own.
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = System.Drawing.Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceAdjuntos.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
                CtlBarraMto.aceAdjuntos.Appearance.Normal.ForeColor = System.Drawing.Color.White
            End If

            CtlBarraMto.aceAdjuntos.Text = "Adjuntos"
        End If

        lSql = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Replace(CStr(txtCodigo.EditValue), "'", "''") & "' AND strTipoDoc='Transportista' "
        data = objFunciones.LlenarDataTable(lSql)

        If data.Rows.Count > 0 Then
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = System.Drawing.Color.Red
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = System.Drawing.Color.White
            CtlBarraMto.aceConversaciones.Text = "Conversaciones (" & data.Rows.Count & ")"
        Else
            ' This is the same reset to palette colours as the attachments button.
            CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = Color.Empty
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = System.Drawing.Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceConversaciones.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
                CtlBarraMto.aceConversaciones.Appearance.Normal.ForeColor = System.Drawing.Color.White
            End If
            CtlBarraMto.aceConversaciones.Text = "Conversaciones"
        End If

        ' Incidents use the type 'TRANSPORTISTAS', the same value Incidencias passes, while the
        ' other two tables use 'Transportista'.
        lSql = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(CStr(txtCodigo.EditValue), "'", "''") & "' AND strTipoDocumento='TRANSPORTISTAS' "
        data = objFunciones.LlenarDataTable(lSql)

        If data.Rows.Count > 0 Then
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = System.Drawing.Color.Red
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = System.Drawing.Color.White
            CtlBarraMto.aceIncidencias.Text = "Incidencias (" & data.Rows.Count & ")"
        Else
            CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = Color.Empty
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = System.Drawing.Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMto.aceIncidencias.Appearance.Normal.BackColor = System.Drawing.Color.Transparent
                CtlBarraMto.aceIncidencias.Appearance.Normal.ForeColor = System.Drawing.Color.White
            End If
            CtlBarraMto.aceIncidencias.Text = "Incidencias"
        End If

    End Sub
    ''' <summary>
    ''' The account is "624" plus zeros plus Codigo, with a total length of DigitosConta. With
    ''' DigitosConta 10 and Codigo "15", 10-3-2 gives 5 zeros, so the account is "6240000015".
    ''' Codigo longer than DigitosConta-3 gives a negative width, and PadRight then throws.
    ''' </summary>
    Public Sub AltaSubCuenta(Codigo As String, Titulo As String)
        Dim sSql As String

        ' Clearing the text first makes PadRight produce only zeros, whatever the box held before.
        txtCtaContable.Text = ""

        txtCtaContable.Text = "624" & txtCtaContable.Text.PadRight(objConfiguracion.struConfiGeneral.DigitosConta - 3 - Len(Codigo), "0"c) & Codigo

        ' The existing row is deleted first, so calling this again replaces the subaccount instead
        ' of adding a second row with the same code.
        sSql = "DELETE FROM SubCuentas WHERE strCodigo='" & Replace(txtCtaContable.Text, "'", "''") & "'"
        objFunciones.ExecuteSql(sSql)


        ' The epigraph is the first two characters of the account.
        sSql = "INSERT INTO SubCuentas (strCodigo,strTitulo,bolNoEditar,strEpigrafe) VALUES ('" & Replace(txtCtaContable.Text, "'", "''") & "','" & objFunciones.CaracterNoValido(Titulo) & "',1,'" & Replace(Microsoft.VisualBasic.Left(txtCtaContable.Text, 2), "'", "''") & "')"
        objFunciones.ExecuteSql(sSql)

    End Sub
    ''' <summary>
    ''' Runs only on the pending code in sItemBuscarKeyDown. Outside CONSULTAS mode the code is just
    ''' placed in txtCodigo. In CONSULTAS mode the record is looked up through the field named in
    ''' txtCodigo.Tag. When no match is found, the user is told and the form is cleared, and linked
    ''' data is reloaded in either case.
    ''' </summary>
    Private Sub CargarDocumento()
        If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then
            txtCodigo.EditValue = Funciones.clsFunciones.sItemBuscarKeyDown
            If CtlBarraMto.ModoBarra = "CONSULTAS" Then
                obRegistros = objFunciones.ConsultarRegistroNew("Transportistas", txtCodigo.Tag, txtCodigo.EditValue, 0)
                If Not obRegistros.dsDatos Is Nothing Then
                    ' The position of the found row in the returned table tells CargarDatosNew
                    ' which row to put on the form.
                    iPos = obRegistros.dsDatos.Tables("Transportistas").Rows.IndexOf(obRegistros.drFila)
                    objFunciones.CargarDatosNew(Me, "Transportistas", obRegistros.dsDatos, iPos)
                    CtlBarraMto.ControlModo("CONSULTAS")
                    tnpCBarraForm.Enabled = True
                Else
                    objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
                    objFunciones.BorrarPantalla(Me)
                    txtCodigo.Focus()
                End If
                CargarDatosVinculados()
            End If
        Else
            If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then
                objMsgBoxVoz.Show("El Código no Existe", False, False, False, "", "")
            End If

            ' With no pending code, the bar goes back to CANCELAR and the form is emptied.
            CtlBarraMto.ControlModo("CANCELAR")
            objFunciones.BorrarPantalla(Me)
            LlenarGrafico()
        End If
        ' Each selection is used once; clearing it here stops a later call from acting on a stale
        ' code.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""
    End Sub
    ''' <summary>
    ''' Acts only in CONSULTAS mode: it shows the list page and reloads the grid. The bar is then
    ''' reset while its caption still reads CONSULTAS.
    ''' </summary>
    Private Sub Buscar()
        If CtlBarraMto.ModoBarra = "CONSULTAS" Then
            NavigationMAIN.SelectedPageIndex = 0
            Call CargarFicheroTransportistas()
            CtlBarraMto.ControlModo("CANCELAR")
            nbModoBarra.Caption = "CONSULTAS"
        End If
    End Sub
    Private Sub frmTransportistas_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter converts the form's text to upper case when the Mayusculas setting is on.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            If objConfiguracion.struConfiGeneral.Mayusculas = True Then
                objFunciones.ConverMinusMayus(Me)
            End If
        End If
    End Sub
    ''' <summary>
    ''' sFiltro goes verbatim between the table name and ORDER BY, so it must be empty or a full
    ''' clause such as a WHERE condition.
    ''' </summary>
    Private Sub CargarFicheroTransportistas(Optional sFiltro As String = "")
        Dim struDisenoGrid As New Funciones.DiseñoGrid
        Dim sSQL As String

        CtlBusquedas1.sTabla = "Transportistas"
        CtlBusquedas1.sCampoCodigo = "numCodigo"

        sSQL = "SELECT * FROM Transportistas " & sFiltro & " ORDER BY numCdTransportista"

        With struDisenoGrid
            ' Each row gives a column's caption, field, width and data type, in that order.
            .sDatosGridView = {{"Código", "numCdTransportista", "100", "Entero"},
                {"Nombre", "strNombre", "300", "Texto"},
                {"Contacto", "strContacto", "120", "Texto"},
                {"C.I.F.", "strNif", "95", "Texto"},
                {"Domicilio", "strDomici", "150", "Texto"},
                {"C.P.", "strCodPos", "70", "Texto"},
                {"Población", "strPoblaci", "150", "Texto"},
                {"Provincia", "strProvinc", "100", "Texto"},
                {"País", "strPais", "100", "Texto"},
                {"Teléfono", "strTelefo", "90", "Texto"},
                {"E-mail", "strEmail", "150", "Texto"}}
        End With

        CtlBusquedas1.grdBuscar.DataSource = objDesignerGridBand.CrearColumnasGrid(CtlBusquedas1.grdBuscar, CtlBusquedas1.grdBuscarView, "Transportistas", struDisenoGrid.sDatosGridView, "Listado de Transportistas", "Transportistas", sSQL, False, bGridSoloconsulta, False, False, False, Nothing)
        ' The first load gets whatever value bGridSoloconsulta held before; every load after that
        ' gets True.
        bGridSoloconsulta = True
    End Sub
    ''' <summary>
    ''' Turns editing of the whole view on or off. Of the columns, only strEmail has its AllowEdit
    ''' changed here.
    ''' </summary>
    Private Sub EditarColumnas(ByVal bEditar As Boolean)
        'CAMPOS EDITABLES
        CtlBusquedas1.grdBuscarView.OptionsBehavior.Editable = bEditar
        CtlBusquedas1.grdBuscarView.Columns("strEmail").OptionsColumn.AllowEdit = bEditar
    End Sub
    Private Sub CtlBusquedas1_EventoEditarRejilla() Handles CtlBusquedas1.EventoEditarRejilla
        ' The caption still offering to activate edit mode is taken to mean editing is being
        ' switched on.
        If CtlBusquedas1.cmdEditarRejilla.Caption = "Activar Modo Edición Rejilla" Then
            EditarColumnas(True)
        Else
            EditarColumnas(False)
        End If
    End Sub
    Private Sub CtlBusquedas1_EventoRecargarRejilla() Handles CtlBusquedas1.EventoRecargarRejilla
        CargarFicheroTransportistas()
    End Sub
    Private Sub CtlBusquedas1_EventoDobleClick() Handles CtlBusquedas1.EventoDobleClick
        ' A focused row whose code comes back as 0 from QuitarNuloN, such as an empty row, opens
        ' nothing.
        If objFunciones.QuitarNuloN(CtlBusquedas1.grdBuscarView.GetFocusedRowCellDisplayText("numCdTransportista")) = 0 Then
            Exit Sub
        End If

        ' This handler shows the record page before loading it; the key-down handler loads first
        ' and switches page afterwards.
        NavigationMAIN.SelectedPageIndex = 1
        CargarDocumento()
    End Sub
    Private Sub CtlBusquedas1_EventoKeyDowm() Handles CtlBusquedas1.EventoKeyDowm
        CargarDocumento()
        NavigationMAIN.SelectedPageIndex = 1
    End Sub
    ''' <summary>
    ''' Only nbMapa follows bMostrar; the profitability button is hidden whatever value is passed.
    ''' </summary>
    Private Sub EnciendeBotonesBarra(bMostrar As Boolean)
        nbMapa.Visible = bMostrar
        CtlBarraMto.aceRentabilidad.Visible = False
    End Sub
End Class
