' Handles the maintenance toolbar of the customer order form and builds the grid of order lines.
' The current order number in txtNumeroDoc.Text is the key for every SQL filter, dialog and
' service call here, and its single quotes are doubled wherever it is put inside SQL text. The
' panel buttons share one pattern: BotonesGris first resets every highlight, then the chosen
' button is painted LimeGreen with white text. MostrarDetallesDOCUMENTOS defines the grid columns,
' hides columns based on configuration and form checkboxes, and uses bPrimeraVez so that the saved
' column layout is applied on only one call.
Imports DevExpress.Tutorials
Imports DevExpress.Utils
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports Funciones.clsFunciones
Imports Informes.clsInformes
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraSpreadsheet.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Office.History
Imports Informes

Partial Public Class frmPedidosClientes
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Shows the sub-rent dialog modally with the order number and the rental dates. When it
    ''' closes, the handler rebuilds the availability of every line still marked unavailable, then
    ''' refreshes the grid.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickSubAlquilar() Handles CtlBarraMtoGestion1.ClickSubAlquilar
        Dim objSubalqui As New frmSubAlquilar
        objSubalqui.strNumPedido = txtNumeroDoc.Text
        objSubalqui.dtFechaInicio.EditValue = dtFechaInicio.EditValue
        objSubalqui.dtFechaFin.EditValue = dtFechaDevol.EditValue
        objSubalqui.ShowDialog()

        ' Paired with CerrarFrmEspere at the end, which runs whether or not any rows are found.
        AbrirFrmEspere()

        Dim strSql As String
        ' Only lines flagged sDispo='NO' are read, so the availability rebuild touches just the
        ' lines that were unavailable before the dialog.
        strSql = "SELECT strReferencia, nIdConPedCliente, numCdAlmacen, numCantidad, numServidas, fecFechaInicio, fecFechaFin FROM ConPedClientes WHERE sDispo='NO' AND strNumPedido='" & txtNumeroDoc.Text.Replace("'", "''") & "'"

        Dim data4 As DataTable = objFunciones.LlenarDataTable(strSql)
        Dim filas4 As DataRow

        Dim precAux As Date
        Dim ultFecha As Date

        Dim fecFechaInicioDisp As Date
        Dim fecFechaFinDisp As Date

        Dim dFecha As Long
        Dim dIni As Long
        Dim dFin As Long
        Dim dtDia As Long
        Dim TimDValor As Date

        If data4.Rows.Count > 0 Then
            filas4 = data4.Rows(0)

            For Each row As DataRow In data4.Rows
                'Recupero los valores de cantidades servidas para pasar al procedimiento DISPONIBILIDAD                        
                fecFechaInicioDisp = Format(row.Item("fecFechaInicio"), "dd/MM/yyyy")
                fecFechaFinDisp = Format(row.Item("fecFechaFin"), "dd/MM/yyyy")

                'Sacar matriz de disponibilidad por días 
                precAux = fecFechaInicioDisp
                ultFecha = fecFechaFinDisp

                ' dtDia is the length of one day in ticks (864,000,000,000), used as the loop
                ' step.
                dIni = fecFechaInicioDisp.Ticks
                dFin = fecFechaInicioDisp.AddDays(1).Ticks
                dtDia = dFin - dIni

                ' The loop is inclusive, so a line running from 1 March to 3 March gives three
                ' passes. If the end date is before the start date, the loop body never runs.
                For dFecha = precAux.Ticks To ultFecha.Ticks Step dtDia
                    TimDValor = New Date(dFecha)
                    ' Each pass sends the line's reference, line id, warehouse, start and end
                    ' dates and its pending quantity in "MODIFICAR" mode. For example, 10 ordered
                    ' and 4 served gives 6.
                    objDisponibilidad.CrearDisponibilidad("Pedido", txtNumeroDoc.Text, row.Item("strReferencia"), row.Item("nIdConPedCliente"), row.Item("numCdAlmacen"), fecFechaInicioDisp, fecFechaFinDisp, (row.Item("numCantidad") - row.Item("numServidas")), "MODIFICAR", lstProcesos)
                Next
            Next

            ' The grid is reloaded only when at least one unavailable line was processed.
            MostrarDetalles()
        End If

        CerrarFrmEspere()
    End Sub
    Private Sub cmdRegAnterior_Click(sender As Object, e As EventArgs) Handles cmdRegAnterior.Click
        Dim CargarDatos As Boolean
        ' Users tied to a specific customer (ClienteAsignado non-zero) cannot browse to other
        ' orders.
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        ' Moves in descending order using "<" with a quote delimiter for the text key. The
        ' document is reloaded only when the helper returns True.
        CargarDatos = objFunciones.MoverRegistrosBotones("PedClientes", "strNumPedido", "DESC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, "<", "'")
        If CargarDatos Then
            CargarDocumento()
        End If
    End Sub
    Private Sub cmdRegSiguiente_Click(sender As Object, e As EventArgs) Handles cmdRegSiguiente.Click
        Dim CargarDatos As Boolean
        If objConfiguracion.struConfiUsuarios.ClienteAsignado <> 0 Then Exit Sub

        ' Mirror of the previous button, using ascending order and ">".
        CargarDatos = objFunciones.MoverRegistrosBotones("PedClientes", "strNumPedido", "ASC", txtNumeroDoc, cmdRegAnterior, cmdRegSiguiente, ">", "'")
        If CargarDatos Then
            CargarDocumento()
        End If
    End Sub
    ''' <summary>
    ''' Clears the LimeGreen highlight from the three panel buttons and restores their text colour
    ''' for the active palette: black for Calmness, white for Sharpness. Any other palette keeps its
    ''' current forecolor. aceVinculos gets only its text colour reset.
    ''' </summary>
    Private Sub BotonesGris()
        CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.BackColor = Color.Transparent
        CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.BackColor = Color.Transparent
        CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.Transparent
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Calmness" Then
            CtlBarraMtoGestion1.aceVinculos.Appearance.Normal.ForeColor = Color.Black
            CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.ForeColor = Color.Black
            CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.ForeColor = Color.Black
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.Black
        End If
        If DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveSvgPaletteName = "Sharpness" Then
            CtlBarraMtoGestion1.aceVinculos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceVencimientos.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.ForeColor = Color.White
            CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
        End If
    End Sub
    ''' <summary>
    ''' Toggles the detail frame between the lines page (0) and the VAT summary page (1). Users
    ''' flagged bNoVerPrecios get only a message.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickResumenIva() Handles CtlBarraMtoGestion1.ClickResumenIva
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar el Resumen de I.V.A.", False, False, False, "", "")
        Else
            BotonesGris()
            ' Closing the summary: if special prices are in use (chkUtilPREesp), the special
            ' prices footer page is shown and highlighted again.
            If NavigationFrameDetalle.SelectedPageIndex = 1 Then
                NavigationFrameDetalle.SelectedPageIndex = 0

                If chkUtilPREesp.Checked = True Then
                    BotonesGris()
                    NavigationFramePie.SelectedPageIndex = 1

                    CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
                    CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
                End If
            Else
                ' Opening the summary puts the footer on page 0, hides the reference entry panel
                ' and leaves only its "show" button visible.
                NavigationFrameDetalle.SelectedPageIndex = 1

                CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.BackColor = Color.LimeGreen
                CtlBarraMtoGestion1.aceResumenIva.Appearance.Normal.ForeColor = Color.White

                NavigationFramePie.SelectedPageIndex = 0
                cmdOcultarPanelAltas.Visible = False
                cmdMostrarPanelAltas.Visible = True
                NavigationAltasRef.Visible = False

            End If
        End If
    End Sub
    ''' <summary>
    ''' Toggles the footer between page 0 and the special prices page (1). Opening it sends the
    ''' detail frame back to the lines page, so the two panels are never highlighted together.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickPreciosEspeciales() Handles CtlBarraMtoGestion1.ClickPreciosEspeciales
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            objMsgBoxVoz.Show("No tiene Permisos para Consultar Precios Especiales", False, False, False, "", "")
        Else
            BotonesGris()
            If NavigationFramePie.SelectedPageIndex = 1 Then
                NavigationFramePie.SelectedPageIndex = 0
            Else
                NavigationFramePie.SelectedPageIndex = 1

                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.BackColor = Color.LimeGreen
                CtlBarraMtoGestion1.acePreciosEspeciales.Appearance.Normal.ForeColor = Color.White
                NavigationFrameDetalle.SelectedPageIndex = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the linked documents dialog limited to the current order. The controls for archived
    ''' items, customer and supplier panels, pending filter and adding links are hidden, so the
    ''' dialog only shows data.
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickVinculos() Handles CtlBarraMtoGestion1.ClickVinculos
        AbrirFrmEspere()

        Dim frm As New frmDocVinculados
        frm.CtlDocumentosVinculos.chkArchivados.Visible = False
        frm.CtlDocumentosVinculos.pcCli.Visible = False
        frm.CtlDocumentosVinculos.pcPro.Visible = False
        frm.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.BackColor = Color.LimeGreen
        frm.CtlDocumentosVinculos.cmdIncluirVinculos.Appearance.ForeColor = Color.White
        frm.CtlDocumentosVinculos.tnpDocCliente.Visible = False
        frm.CtlDocumentosVinculos.lblInfoDoc.Text = "    DOCUMENTOS VINCULADOS "
        ' The filter is assigned before InicializaRejillaPedidoV is called, which loads the linked
        ' documents grid.
        frm.CtlDocumentosVinculos.sFiltro = " WHERE PedClientes.strNumPedido='" & txtNumeroDoc.Text.Replace("'", "''") & "'"
        frm.CtlDocumentosVinculos.InicializaRejillaPedidoV()
        frm.CtlDocumentosVinculos.cmdSoloPend.Visible = False
        frm.CtlDocumentosVinculos.cmdIncluirVinculos.Visible = False
        ' The wait form is closed before ShowDialog, because ShowDialog blocks until the user
        ' closes the dialog.
        CerrarFrmEspere()
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Shows the follow-up history of this order, titled with the order number and the customer
    ''' name (QuitarNulo keeps a null name from reaching the concatenation).
    ''' </summary>
    Private Sub CtlBarraMtoGestion1_ClickSeguimiento() Handles CtlBarraMtoGestion1.ClickSeguimiento
        Dim objSeguimiento As New frmSeguimiento
        objSeguimiento.Text = "Pedido Nº: " & txtNumeroDoc.Text & "            Cliente: " & objFunciones.QuitarNulo(slueNombre.EditValue)
        objSeguimiento.MostrarSeguimiento(txtNumeroDoc.Text, "Pedido Venta")
        objSeguimiento.ShowDialog()

        ' Only when the dialog reports changes on a rental order are the rental alerts refreshed
        ' and a control line logged with the current user and toolbar mode. NotificacionesBarra
        ' runs on every close.
        If objSeguimiento.bHayCambios = True Then
            If chkAlquiler.Checked = True Then
                objAvisosAlquiler.PedidosClientes(txtNumeroDoc.Text, False)

                InsertarLineaControlAlquiler(txtNumeroDoc.Text, "Pedido Venta", objFunciones.Usuario, CtlBarraMtoGestion1.ModoBarra)
            End If
        End If
        NotificacionesBarra()
    End Sub
    Private Sub CtlBarraMtoGestion1_ClickAdjuntos() Handles CtlBarraMtoGestion1.ClickAdjuntos
        ' An order without a number has no key to attach files to.
        If txtNumeroDoc.Text = "" Then
            Exit Sub
        End If
        objSuite.AdjuntarFicheros("Pedido Venta", txtNumeroDoc.Text, False)
    End Sub
    ''' <summary>
    ''' Fills GridDetalles from the query in lSql and then shapes its columns. sNomCaptionServ sets
    ''' the caption of the served-quantity column, sIdLineaDoc names the line id field, and sTipoDoc
    ''' switches the delivery-note rules.
    ''' </summary>
    Public Sub MostrarDetallesDOCUMENTOS(lSql As String, ByRef sTipoCliProRef As String, sTablaCon As String, sIdLineaDoc As String, sNomCaptionServ As String, sNombreDocVin As String, sNombreIdLinVin As String, sTipoDoc As String, sNombrePrecio As String)

        Dim objDesignerGrid As New Funciones.DiseñoGrid
        Dim dts As New DataSet()

        'Datos para las columnas del grid
        objDesignerGrid.sDatosGridView = {{"Nº", OrderFieldName, "70", "Entero"},
                                          {" ", "imgImagenes", "25", "Object"},
                                          {"DISPONIBLES", "sDispo", "90", "Texto"},
                                          {"Referencia", "strReferencia", "100", "Texto"},
                                          {" ", "imgNoDisponibles", "25", "Object"},
                                          {"Descripción", "strDescripcion", "200", "Memo"},
                                          {"Cantidad", "numCantidad", "90", "Cantidad"},
                                          {" ", "imgImagen", "25", "Object"},
                                          {sNomCaptionServ, "numServidas", "110", "Cantidad"},
                                          {"Leídas", "numLeidas", "85", "Cantidad"},
                                          {"Precio", "numPrecio", "80", "Precio"},
                                          {"% Dto.", "numDto", "80", "Porcentaje"},
                                          {"% Gastos 1", "numPorDtoGasto1", "90", "Porcentaje"},
                                          {"% Gastos 2", "numPorDtoGasto2", "90", "Porcentaje"},
                                          {"Importe", "numImporte", "90", "Importe"},
                                          {"Días", "numDiasAlq", "70", "Entero"},
                                          {"Coef.", "numCoeficiente", "80", "Cantidad"},
                                          {"F. Inicio", "fecFechaInicio", "80", "Fecha"},
                                          {"F. Fin", "fecFechaFin", "80", "Fecha"},
                                          {"L", "bolLote", "30", "CheckBox"},
                                          {"ID Lote", "nIdLoteCon", "70", "Entero"},
                                          {"ID Línea", sIdLineaDoc, "30", "Entero"},
                                          {" ", "bNoImprimirLinea", "40", "CheckBox"},
                                          {"ↆ", "GrupoRef", "20", "Memo"},
                                          {"Grupo Referencia", "strGrupoRef", "150", "Memo"},
                                          {" ", "imgGrupoRef", "25", "Object"},
                                          {"ↆ", "SubGrupoRef", "20", "Memo"},
                                          {"SubGrupo Referencia", "strSubGrupoRef", "150", "Memo"},
                                          {"Nº Presupuesto", "sNumPresupuesto", "120", "Texto"},
                                          {"Lote", "strLote", "80", "Texto"},
                                          {"Almacen", "numCdAlmacen", "120", "Entero"},
                                          {"Nº Pedido", "strNumPedido", "90", "Texto"},
                                          {"nIdConPreCliente", "nIdConPreCliente", "70", "Entero"},
                                          {"N", "bolNegrita", "30", "CheckBox"},
                                          {"S", "bolSubRayado", "30", "CheckBox"},
                                          {"I", "bolItalica", "30", "CheckBox"},
                                          {"T", "bolTachado", "30", "CheckBox"},
                                          {"Fuente", "strFuenteDescri", "90", "Texto"},
                                          {"FuenteSize", "numFuenteSize", "70", "Cantidad"},
                                          {"ColorFuente", "numColorFuente", "70", "Entero"},
                                          {"ColorFondo", "numColorFondo", "70", "Entero"},
                                          {"Ref. Proveedor", "strRefFabricante", "120", "Texto"},
                                          {"Formula Dto.", "strFormulaDto", "120", "Texto"}
        }
        ' The definitions built on objDesignerGrid are applied through objDesignerGridBand against
        ' table ConPedClientes. bPrimeraVez is passed along with them.
        GridDetalles.DataSource = objDesignerGridBand.CrearColumnasGrid(GridDetalles, GridDetallesView, "", objDesignerGrid.sDatosGridView, "", "ConPedClientes", lSql, True, bPrimeraVez, False, False, False, Nothing)

        CtlBarraMtoGestion1.aceDisponibilidad.Expanded = False
        CtlBarraMtoGestion1.cmdComprobarDispo.Visible = False

        ' lSql is passed ByVal, so reusing it for the lookup queries leaves the caller's string
        ' unchanged.
        lSql = "SELECT strCdGrupoRef, strDescripcion FROM GrupoRef"
        ' Adds search lookups to the group, subgroup and warehouse columns. The warehouse lookup
        ' shows strNomAlmacen while storing numCdAlmacen.
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "GrupoRef", True, False, False, "", "", 0, False, Nothing)

        lSql = "SELECT strCdSubGrupoRef, strDescripcion FROM SubGrupoRef"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "strDescripcion", "Descripción", 60, "strDescripcion", "Descripción", 150, "SubGrupoRef", True, False, False, "", "", 0, False, Nothing)

        lSql = "SELECT numCdAlmacen, strNomAlmacen FROM Almacenes"
        objDesignerGridBand.LlenarSlueEnGrid(lSql, GridDetallesView, "numCdAlmacen", "Almacen", 60, "strNomAlmacen", "Almacen", 150, "numCdAlmacen", False, False, False, "", "", 0, False, Nothing)

        ' Style and technical columns stay bound but are always hidden.
        GridDetallesView.Columns.Item("bolLote").Visible = False
        GridDetallesView.Columns.Item("nIdConPreCliente").Visible = False
        GridDetallesView.Columns.Item("strRefFabricante").Visible = False
        GridDetallesView.Columns.Item("nIdLoteCon").Visible = False
        GridDetallesView.Columns.Item("bolNegrita").Visible = False
        GridDetallesView.Columns.Item("bolSubRayado").Visible = False
        GridDetallesView.Columns.Item("bolItalica").Visible = False
        GridDetallesView.Columns.Item("bolTachado").Visible = False
        GridDetallesView.Columns.Item("strFuenteDescri").Visible = False
        GridDetallesView.Columns.Item("numFuenteSize").Visible = False
        GridDetallesView.Columns.Item("numColorFuente").Visible = False
        GridDetallesView.Columns.Item("numColorFondo").Visible = False
        GridDetallesView.Columns.Item(OrderFieldName).Visible = False

        ' The no-print checkbox column shows a printer icon in its header, aligned to the far
        ' side.
        GridDetallesView.Columns.Item("bNoImprimirLinea").ImageOptions.Image = My.Resources.PrintDialog_16x16
        GridDetallesView.Columns.Item("bNoImprimirLinea").AppearanceHeader.Options.UseImage = True
        GridDetallesView.Columns.Item("bNoImprimirLinea").ImageOptions.Alignment = StringAlignment.Far

        If objConfiguracion.struConfiGeneral.UtilEan = False Then
            GridDetallesView.Columns.Item("numLeidas").Visible = False
        End If

        ' The return columns are only adjusted for delivery notes, where they follow the rental
        ' checkbox.
        If sTipoDoc = "Albarán Venta" Or sTipoDoc = "Albarán Compra" Then
            If chkAlquiler.Checked = False Then
                GridDetallesView.Columns.Item("numDevAlq").Visible = False
                GridDetallesView.Columns.Item("imgDevAlq").Visible = False
            Else
                GridDetallesView.Columns.Item("numDevAlq").Visible = True
                GridDetallesView.Columns.Item("imgDevAlq").Visible = True
            End If
        End If
        ' Runs after the previous block, so on a sales delivery note with EAN enabled the return
        ' columns are hidden even when the note is a rental.
        If sTipoDoc = "Albarán Venta" Then
            If objConfiguracion.struConfiGeneral.UtilEan = True Then
                GridDetallesView.Columns.Item("numDevAlq").Visible = False
                GridDetallesView.Columns.Item("imgDevAlq").Visible = False
            End If
        End If
        ' Coefficient, days and date columns only make sense for rentals, so their visibility
        ' follows chkAlquiler on every call.
        If chkAlquiler.Checked = False Then
            GridDetallesView.Columns.Item("numCoeficiente").Visible = False
            GridDetallesView.Columns.Item("numDiasAlq").Visible = False
            GridDetallesView.Columns.Item("fecFechaFin").Visible = False
            GridDetallesView.Columns.Item("fecFechaInicio").Visible = False

        Else
            GridDetallesView.Columns.Item("numCoeficiente").Visible = True
            GridDetallesView.Columns.Item("numDiasAlq").Visible = True
            GridDetallesView.Columns.Item("fecFechaFin").Visible = True
            GridDetallesView.Columns.Item("fecFechaInicio").Visible = True

        End If

        ' Expense percentage columns follow chkGastosGenerales only for users who may see prices.
        ' For the others, ApagarColumnasPrecios below handles the price columns.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = False Then
            If chkGastosGenerales.Checked = True Then
                GridDetallesView.Columns.Item("numPorDtoGasto1").Visible = True
                GridDetallesView.Columns.Item("numPorDtoGasto2").Visible = True
            Else
                GridDetallesView.Columns.Item("numPorDtoGasto1").Visible = False
                GridDetallesView.Columns.Item("numPorDtoGasto2").Visible = False
            End If
        End If

        ' The raw sDispo text is always hidden. Availability is shown instead by the
        ' imgNoDisponibles icon, and only when availability control is configured and the order is
        ' a rental.
        GridDetallesView.Columns.Item("sDispo").Visible = False

        If objConfiguracion.struConfiGeneral.ControlDisponibilidad = True And chkAlquiler.Checked = True Then
            GridDetallesView.Columns.Item("imgNoDisponibles").Visible = True
        Else
            GridDetallesView.Columns.Item("imgNoDisponibles").Visible = False
        End If

        GridDetallesView.Columns.Item("strNumPedido").Visible = False
        GridDetallesView.Columns.Item("nIdConPedCliente").Visible = False

        With GridDetallesView.OptionsView
            .ShowFooter = False
        End With
        GridDetallesView.OptionsSelection.EnableAppearanceFocusedCell = True

        GridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        ' Users who may not see prices also lose the whole footer frame, which holds the special
        ' prices page.
        If objConfiguracion.struConfiUsuarios.bNoVerPrecios = True Then
            objDesignerGridBand.ApagarColumnasPrecios(GridDetalles)
            NavigationFramePie.Visible = False
        End If

        ' The saved column positions and editable marks are applied only while bPrimeraVez is
        ' False. Setting the flag to True afterwards keeps later reloads from overwriting the
        ' layout the user is working with.
        If bPrimeraVez = False Then
            objBuscarGrid.CargaConfiguracionPosicionColGrid(GridDetalles, GridDetallesView)
            MarcarColumnasEditables()
        End If
        bPrimeraVez = True

        GridDetallesView.OptionsView.ShowVerticalLines = DefaultBoolean.False
    End Sub
End Class
