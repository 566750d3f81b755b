' Searches for a client quote and loads it into the form, locks or unlocks its editors, sets which
' fields are required, and refreshes the toolbar indicators and action buttons. Buscar acts on the
' toolbar mode held in CtlBarraMtoGestion1.ModoBarra ("CONSULTAS", "ALTAS" or "EDITAR"). In query
' mode it opens a modal search dialog and calls CargarDocumento only when the shared
' clsFunciones.sItemBuscarKeyDown was left non-empty. CargarDatosVinculados fills the
' client-linked fields, details, totals, counters and button visibility for the loaded quote, and
' clears that shared key at the end. The detail grid's row count and the quote number in
' txtNumeroDoc drive most of the decisions.
Imports Funciones
Imports DevExpress.XtraEditors
Imports System.Windows.Forms


Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Svg
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

Imports DevExpress.Utils.VisualEffects
Imports DevExpress.LookAndFeel.Helpers
Imports DevExpress.LookAndFeel.Design
Imports DevExpress.Skins.Info
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports System.Runtime.Remoting.Contexts
Imports System.Net.Mail
Imports System.Web.UI.WebControls
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraSpreadsheet.Commands
Imports DevExpress.CodeParser
Imports DevExpress.XtraSpreadsheet

Imports System.DirectoryServices


Partial Public Class frmPresupuestosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Dispatches on the exact mode string of the toolbar. Any mode other than the three tested
    ''' does nothing.
    ''' </summary>
    Private Sub Buscar()
        ' Se pulsó el botón buscar documento
        If CtlBarraMtoGestion1.ModoBarra = "CONSULTAS" Then
            ' The search dialog is set up for sales quotes and its "new" button is hidden before
            ' it is shown modally, so the code below runs only after it closes.
            Dim FrmBusquedasDocs As New frmBusquedasDocs
            FrmBusquedasDocs.PresupuestoV()
            FrmBusquedasDocs.nbNuevo.Caption = "PRESUPUESTOS CLIENTES"
            FrmBusquedasDocs.nbNuevo.Visible = False
            FrmBusquedasDocs.ShowDialog()
            ' An empty shared search key after the dialog closes means nothing is loaded, and the
            ' quote already on screen stays as it is.
            If Funciones.clsFunciones.sItemBuscarKeyDown <> "" Then
                CargarDocumento()
            End If
        ElseIf CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
            ' Pulsó el botón Alta de documento , hay que comprobar si el doc que se está visualizando esta vacio o tiene documento,
            ' ya que en estos dos casos no seria necesario preguntar si se quiere anular . Si se pregunto al pulsar el botón alta
            If gridDetallesView.RowCount = 0 Then
                Cancelar()
                Exit Sub
            Else
                If gridDetallesView.RowCount > 0 Then
                    If Cancelar() Then Exit Sub
                End If
            End If

        ElseIf CtlBarraMtoGestion1.ModoBarra = "EDITAR" Then
            'Pulsó botón editar documento
            If (CtlBarraMtoGestion1.ModoBarra = "EDITAR") And gridDetallesView.RowCount > 0 Then
                ' In edit mode Validar(False) runs before Cancelar, but only when the grid has
                ' rows. With an empty grid an edit-mode search does nothing.
                Validar(False)
                Cancelar()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The argument is assigned straight to Enabled, so True makes the header, footer and clause
    ''' editors editable and False locks them. BloquearDesbloquear reads its flag the other way
    ''' round. The quote's series, year and number fields are not touched here.
    ''' </summary>
    Private Sub BloquearControlesCONSULTA(bBloquear As Boolean)
        slueNombre.Enabled = bBloquear
        dtFecha.Enabled = bBloquear
        dtFechaDevol.Enabled = bBloquear
        dtFechaInicio.Enabled = bBloquear
        dtFechaMontaje.Enabled = bBloquear
        dtFechaDesmontaje.Enabled = bBloquear
        deFRecogida.Enabled = bBloquear
        deFDevolucion.Enabled = bBloquear
        txtInfoDomicilio.Enabled = bBloquear
        txtEnvio.Enabled = bBloquear
        txtRecogida.Enabled = bBloquear
        slueDomiEnvio.Enabled = bBloquear
        slueIdBanco.Enabled = bBloquear
        chkCalculoAvanzado.Enabled = bBloquear
        chkAsistenciaTecnica.Enabled = bBloquear
        txtSolicitadoPor.Enabled = bBloquear
        cboGrupoDoc.Enabled = bBloquear
        cboEstado.Enabled = bBloquear
        dtFConfirmado.Enabled = bBloquear
        dtFContratoFirmado.Enabled = bBloquear
        cboEstadoContrato.Enabled = bBloquear
        txtDiasValidez.Enabled = bBloquear
        txtSuDocumento.Enabled = bBloquear
        sluePreparadoPor.Enabled = bBloquear
        memNotas.Enabled = bBloquear
        memObservaciones.Enabled = bBloquear
        slueEvento.Enabled = bBloquear
        slueFormaPago.Enabled = bBloquear
        slueTransportista.Enabled = bBloquear
        slueTransportistaRec.Enabled = bBloquear
        slueRepresentante.Enabled = bBloquear
        txtBenefMB.Enabled = bBloquear
        txtComiRepre.Enabled = bBloquear
        txtPorDtoComerial.Enabled = bBloquear
        txtImpDtoComercial.Enabled = bBloquear
        txtPortes.Enabled = bBloquear
        slueTipoIva.Enabled = bBloquear
        chkMonoIva.Enabled = bBloquear
        cboRegiIva.Enabled = bBloquear
        chkPortesPagados.Enabled = bBloquear
        txtNumeroAux.Enabled = bBloquear


        'PIE
        CtlResumenIva1.txtPorRetencion.Enabled = bBloquear
        CtlResumenIva1.txtImpRetencion.Enabled = bBloquear
        CtlResumenIva1.txtPorRecargoFin.Enabled = bBloquear
        CtlResumenIva1.txtImpRecargoFin.Enabled = bBloquear

        ' Special-price block. chkUtilPREesp also decides, in CargarDatosVinculados, which footer
        ' page is shown and how the special-prices button is coloured.
        dtFechaAux.Enabled = bBloquear
        txtImpoMATesp.Enabled = bBloquear
        txtImpoPEResp.Enabled = bBloquear
        txtImpoTRANSesp.Enabled = bBloquear
        chkUtilPREesp.Enabled = bBloquear

        slueBancoCobro.Enabled = bBloquear
        memNotasInfo.Enabled = bBloquear
        chkGastosGenerales.Enabled = bBloquear
        cboTiporRodajeRO.Enabled = bBloquear
        txtDirectorRO.Enabled = bBloquear
        txtDopRO.Enabled = bBloquear
        txtGafferRO.Enabled = bBloquear


        ' Free-text clause memos and the discount and sending checkboxes follow the same flag as
        ' the rest.
        memExtraordiarias.Enabled = bBloquear
        memEspeciales.Enabled = bBloquear
        memAdicionales.Enabled = bBloquear
        memGenerales.Enabled = bBloquear
        memRepreLegal.Enabled = bBloquear
        chkDtoPorImp.Enabled = bBloquear
        chkEnviamos.Enabled = bBloquear
    End Sub
    ''' <summary>
    ''' True disables the key fields (series, client, year, quote numbers). False re-enables all of
    ''' them except slueNombre, which keeps whatever state BloquearControlesCONSULTA or an earlier
    ''' call gave it.
    ''' </summary>
    Private Sub BloquearDesbloquear(bBloquear As Boolean)
        If bBloquear = True Then
            slueSerie.Enabled = False
            slueNombre.Enabled = False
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

    ''' <summary>
    ''' False installs a single IsNotBlank warning rule on the date, payment method, carrier and
    ''' representative editors, in Auto mode so each is checked as it is edited. True switches to
    ''' Manual mode and clears the error marks on the same editors, so no warnings are left after a
    ''' cancel.
    ''' </summary>
    Private Sub ComprobarControlesObligados(ByVal bCancelar As Boolean)
        Dim oValidationRule As New DXErrorProvider.ConditionValidationRule
        If bCancelar = False Then
            With oValidationRule
                .ConditionOperator = ConditionOperator.IsNotBlank
                .ErrorText = "Este campo no puede estar vacío"
                .ErrorType = ErrorType.Warning
            End With
            ' The one rule object is shared by every control registered below, so a change to its
            ' text or type applies to all of them.
            Me.DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Auto
            Me.DxValidationProvider1.SetValidationRule(dtFecha, oValidationRule)
            Me.DxValidationProvider1.SetValidationRule(slueFormaPago, oValidationRule)

            Me.DxValidationProvider1.SetValidationRule(slueTransportista, oValidationRule)
            Me.DxValidationProvider1.SetValidationRule(slueRepresentante, oValidationRule)
            Me.DxValidationProvider1.SetValidationRule(slueFormaPago, oValidationRule)


        Else
            Me.DxValidationProvider1.ValidationMode = DevExpress.XtraEditors.DXErrorProvider.ValidationMode.Manual
            Me.DxValidationProvider1.RemoveControlError(dtFecha)
            Me.DxValidationProvider1.RemoveControlError(slueFormaPago)
            Me.DxValidationProvider1.RemoveControlError(slueTransportista)
            Me.DxValidationProvider1.RemoveControlError(slueRepresentante)
            Me.DxValidationProvider1.RemoveControlError(slueFormaPago)
        End If
    End Sub

    ''' <summary>
    ''' Appends every group name from Grupos, in alphabetical order, to the group combo. The items
    ''' are added to whatever the combo already holds, so each call adds the full list again.
    ''' </summary>
    Private Sub CargarGrupos()
        Dim Sql As String = "SELECT strNombre FROM Grupos ORDER BY strNombre"
        Dim dtDatos As DataTable = objFunciones.LlenarDataTable(Sql)
        Dim Row As DataRow
        Dim it As System.Collections.IEnumerator
        ' An empty Grupos table leaves the combo list unchanged.
        If dtDatos.Rows.Count > 0 Then
            it = dtDatos.Rows.GetEnumerator

            While it.MoveNext = True
                Row = it.Current
                Me.cboGrupoDoc.Properties.Items.Add(Row("strNombre"))
            End While
        End If

    End Sub

    ''' <summary>
    ''' A client code of 0 means no client is loaded, and the incidence list is not opened.
    ''' </summary>
    Private Sub Incidencias()
        If CInt(txtCodigo.EditValue) = 0 Then Exit Sub

        ' Incidences are keyed by the quote number and the category "PRESUPUESTOS VENTAS", the
        ' same pair that NotificacionesBarra counts in Inciden. The title joins the quote number
        ' and client name with fixed runs of spaces.
        objAuxiliares.MostrarIncidenciasDoc(txtNumeroDoc.Text, "PRESUPUESTOS VENTAS", "Listado de Incidencias           Presupuesto " & txtNumeroDoc.Text & "     Cliente " & slueNombre.Text, "", True)
    End Sub


    ''' <summary>
    ''' Fills everything that depends on the loaded quote and its client, in this order: client
    ''' payment data, address and bank lookups, details and totals, page and colour resets,
    ''' statistics, buttons, counters and company-specific fields. Last, it clears the shared search
    ''' key and hides the grid's grouping columns.
    ''' </summary>
    Private Sub CargarDatosVinculados()
        Dim Sql As String
        Dim Row As DataRow
        Dim dtDatos As DataTable
        ' The client code is converted with CInt before it goes into the SQL. If no client row
        ' comes back, the payment fields keep the values they held before.
        Sql = "SELECT strCtaContable, numDiasCobro1, numDiasCobro2, strMesNcobro, strWeb FROM Clientes WHERE numCdCliente=" & CInt(txtCodigo.EditValue)
        dtDatos = objFunciones.LlenarDataTable(Sql)
        If dtDatos.Rows.Count > 0 Then
            Row = dtDatos.Rows(0)
            txtCtaContable.Text = objFunciones.QuitarNulo(Row("strCtaContable"))
            txtDiasCobro1.EditValue = objFunciones.QuitarNuloN(Row("numDiasCobro1"))
            txtDiasCobro2.EditValue = objFunciones.QuitarNuloN(Row("numDiasCobro2"))
            cboMesNcobro.Text = objFunciones.QuitarNulo(Row("strMesNcobro"))
            nbWeb.Caption = objFunciones.QuitarNulo(Row("strWeb"))

        End If
        ' The address and bank lookups are filtered by the same client code, here converted with
        ' CLng.
        objSlueGrid.CargarDomicilioCli(slueViewDomicilio, slueDomiEnvio, CLng(txtCodigo.EditValue), "DomEnvioClien", "Cliente", "numIdDomEnvio", "numIdCliente")
        objSlueGrid.CargarBancoCli(slueViewIdBanco, slueIdBanco, CLng(txtCodigo.EditValue), "Cliente", "BancosClientes")
        MostrarDetalles()                   ' Mostramos los detalles
        MostrarTotales()                    ' Mostramos los totales
        ' Only when the detail frame is on page 3 are the buttons greyed and the frame returned to
        ' page 0. Any other page is left as it is.
        If NavigationFrameDetalle.SelectedPageIndex = 3 Then
            BotonesGris()
            NavigationFrameDetalle.SelectedPageIndex = 0            'Pasamos a la página del primer grupo 
        End If
        ' With special prices in use, the footer shows page 1 and the special-prices button turns
        ' green with white text. Otherwise footer page 0 is shown and the button colours are
        ' reset.
        If chkUtilPREesp.Checked = True Then

            NavigationFramePie.SelectedPageIndex = 1
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White


        Else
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
        ' Statistics are computed from the quote number in txtNumeroDoc, so it must already hold
        ' the loaded quote.
        CalcularPartidasEstadisticas(txtNumeroDoc.Text)
        ComprobarBotonDoc()
        NotificacionesBarra()
        CapturarEvento()
        ' Only for the two configured company tax IDs listed here are the category fields read,
        ' each through a separate Vinculo lookup on PreClientes keyed by strNumPresupuesto. For
        ' every other company these fields are left untouched.
        Select Case objConfiguracion.struConfiGeneral.CifEmp
            Case "B03507647", "B54590831"
                txtNumPresuCat.Text = CStr(objFunciones.Vinculo("PreClientes", "strNumPresuCat", "strNumPresupuesto", txtNumeroDoc.Text, NumTipoDato.Cadena, NumTipoDato.Cadena, ""))
                cboCategoria.Text = CStr(objFunciones.Vinculo("PreClientes", "strCategoria", "strNumPresupuesto", txtNumeroDoc.Text, NumTipoDato.Cadena, NumTipoDato.Cadena, ""))
                txtBiCat.EditValue = objFunciones.Vinculo("PreClientes", "numBiCat", "strNumPresupuesto", txtNumeroDoc.Text, NumTipoDato.Cadena, NumTipoDato.Numerico, "")

                NavigationAltasRef.SelectedPageIndex = 0
            Case Else
                Exit Select
        End Select

        ' The stored signature image is loaded and shown only when the user setting enables
        ' digital signatures. Otherwise picVerFirma keeps its visibility and image.
        If objConfiguracion.struConfiUsuarios.UsarFirmaDig = True Then
            picVerFirma.Visible = True
            picVerFirma.Image = objFunciones.Vinculo("PreClientes", "picFirma", "strNumPresupuesto", txtNumeroDoc.Text, NumTipoDato.Cadena, NumTipoDato.BLOB, "")
        End If

        ' Clearing the shared key here matters for Buscar. If the search dialog leaves the key
        ' untouched, a later search closed without a choice would otherwise still find a value and
        ' load this quote again.
        Funciones.clsFunciones.sItemBuscarKeyDown = ""

        ' The three grouping columns are hidden again after every load.
        gridDetallesView.Columns("GrupoRef").Visible = False
        gridDetallesView.Columns("SubGrupoRef").Visible = False
        gridDetallesView.Columns("imgGrupoRef").Visible = False
    End Sub

    Private Sub CapturarEvento()

    End Sub

    ''' <summary>
    ''' Counts the rows linked to the quote number in three tables: attachments in Docu_Fotos,
    ''' conversations in Documentos_Seg and incidences in Inciden. Each count is shown on its
    ''' toolbar button. A non-zero count turns the button red with white text and puts the count in
    ''' its caption, so 2 attachment rows give "Adjuntos (2)". A zero count resets the colours and
    ''' the plain caption.
    ''' </summary>
    Private Sub NotificacionesBarra()
        Dim sqlBuscar As String
        Dim dtDatos As DataTable

        ' Single quotes in the quote number are doubled so the value can sit inside the SQL string
        ' literal.
        sqlBuscar = "SELECT strNumDoc FROM Docu_Fotos  WHERE strTipoDoc='Presupuesto Venta' AND strNumDoc='" & Replace(txtNumeroDoc.Text, "'", "''") & "' "
        dtDatos = objFunciones.LlenarDataTable(sqlBuscar)
        If dtDatos.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceAdjuntos.Text = "Adjuntos (" & CStr(dtDatos.Rows.Count) & ")"
        Else
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.Empty
            'SVG Paletas color icono
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceAdjuntos.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMtoGestion1.aceAdjuntos.Text = "Adjuntos"
        End If

        'CONVERSACIONES 
        sqlBuscar = "SELECT numId FROM Documentos_Seg WHERE strNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND strTipoDoc='Presupuesto Venta' "
        dtDatos = objFunciones.LlenarDataTable(sqlBuscar)
        If dtDatos.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceConversaciones.Text = "Conversaciones (" & CStr(dtDatos.Rows.Count) & ")"
        Else
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.Empty
            'SVG Paletas color icono
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceConversaciones.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMtoGestion1.aceConversaciones.Text = "Conversaciones"
        End If
        'INCIDENCIAS
        sqlBuscar = "SELECT  nNumDocumento FROM Inciden WHERE nNumDocumento='" & Replace(txtNumeroDoc.Text, "'", "''") & "' AND strTipoDocumento='PRESUPUESTOS VENTAS' "
        dtDatos = objFunciones.LlenarDataTable(sqlBuscar)
        If dtDatos.Rows.Count > 0 Then
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Red
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceIncidencias.Text = "Incidencias (" & CStr(dtDatos.Rows.Count) & ")"
        Else
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Empty
            CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.Empty
            'SVG Paletas color icono
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
                CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.Black
            End If
            If UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
                CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.BackColor = Color.Transparent
                CtlBarraMtoGestion1.aceIncidencias.Appearance.Normal.ForeColor = Color.White
            End If
            CtlBarraMtoGestion1.aceIncidencias.Text = "Incidencias"
        End If
    End Sub

    ''' <summary>
    ''' Walks the detail rows, comparing the served quantity with the ordered quantity as Single
    ''' values. The first row where they differ shows the order and invoicing controls, sets the
    ''' caption to "Crear Pedido" and stops the loop. Rows that match run the Else branch, which
    ''' hides the order controls, so the last row checked decides the final state.
    ''' </summary>
    Private Sub ComprobarBotonDoc()
        Dim nPos As Integer
        For nPos = 0 To gridDetallesView.RowCount
            ' For example, quantity 10 with 4 served differs, so the quote still has something to
            ' order. Quantity 10 with 10 served falls to the Else branch.
            If CSng(gridDetallesView.GetRowCellValue(nPos, "numServidas")) <> CSng(gridDetallesView.GetRowCellValue(nPos, "numCantidad")) Then
                nbCrearVariosPed.Visible = True
                cmdFacturarDoc.Visible = True
                cmdCrearFacDePresu.Visible = True
                slueSerieElegida.Visible = True
                chkSeleccionLineas.Visible = True
                ' The multiple-orders button was made visible just above, but this check overrides
                ' it, so it stays visible only for rental quotes.
                If chkAlquiler.Checked = True Then
                    nbCrearVariosPed.Visible = True
                Else
                    nbCrearVariosPed.Visible = False
                End If

                ' Once an invoice number is recorded, its label and box are shown and the
                ' invoice-from-quote buttons are hidden. Without one, the reverse holds, and the
                ' categorised-invoice button appears only for the two configured company tax IDs.
                If txtNumFactuPresu.Text <> "" Then
                    lblNumFactuPresu.Visible = True
                    txtNumFactuPresu.Visible = True
                    cmdCrearFacDePresu.Visible = False
                    slueSerieElegida.Visible = False

                    nbCategorizar.Visible = False ' crea factura categorizada
                    cmdCrear2FacDePresu.Visible = False

                Else
                    lblNumFactuPresu.Visible = False
                    txtNumFactuPresu.Visible = False
                    cmdCrearFacDePresu.Visible = True
                    slueSerieElegida.Visible = True
                    cmdCrear2FacDePresu.Visible = True

                    Select Case objConfiguracion.struConfiGeneral.CifEmp
                        Case "B03507647", "B54590831"
                            nbCategorizar.Visible = True ' crea factura categorizada
                        Case Else
                            Exit Select
                    End Select
                End If

                cmdFacturarDoc.Caption = "Crear Pedido"
                ' Rows after the first pending one are not examined.
                Exit For

            Else
                ' Same invoice-number rule as the pending branch, repeated for a fully served row.
                ' After it, the ordering and line-selection controls are hidden.
                If txtNumFactuPresu.Text <> "" Then
                    lblNumFactuPresu.Visible = True
                    txtNumFactuPresu.Visible = True
                    cmdCrearFacDePresu.Visible = False
                    slueSerieElegida.Visible = False
                    nbCategorizar.Visible = False
                    cmdCrear2FacDePresu.Visible = False

                Else
                    lblNumFactuPresu.Visible = False
                    txtNumFactuPresu.Visible = False
                    cmdCrearFacDePresu.Visible = True
                    slueSerieElegida.Visible = True
                    cmdCrear2FacDePresu.Visible = True
                    Select Case objConfiguracion.struConfiGeneral.CifEmp
                        Case "B03507647", "B54590831"
                            nbCategorizar.Visible = True ' crea factura categorizada
                        Case Else
                            Exit Select
                    End Select
                End If
                nbCrearVariosPed.Visible = False
                cmdFacturarDoc.Visible = False
                chkSeleccionLineas.Visible = False
            End If
        Next

    End Sub

End Class
